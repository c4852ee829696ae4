''' <summary>
''' The annual training plan: which employees should take which topic in which month of the year, as
''' round n of the plan (TN_TrainPersonAllow: PersonID, Course_ID, Year, Mounth, one12, Plan_n), and the
''' type and costs of that planned round (TN_Planbudget). Opened by FrmMain's data menu and by
''' frmMainEco TR1_2, which removes TabPage2 and hides MenuItem6. MenuItem6 opens Form1 for the chosen
''' employee.
''' </summary>
Public Class FrmPlanning

    Dim da As New Mydata(adoConn, "")
    Dim daplan As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim GetMasterData As New GetMasterData
    Dim sqlp As String
    ' The plan shown: topic, year, month (1-12 and its name) and round, taken when Button1 is pressed.
    Dim pCourse, pYear, pMonth, pPlan As Integer
    Dim pMonthName As String

    Private Sub FrmPlanning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Today.Year
        getmccselect()
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo1.DataSource = ds.Tables("TN_GroupCourse")
        GetMasterData.GetTypetrain(ds, da)
        Mcctype1.DataSource = ds.Tables("TN_Type_Course")
        da.GetDataset(ds, "select * from PNM_Position order by PositionNameT", "PNM_Position")
        MultiColumnCombo3.DataSource = ds.Tables("PNM_Position")
        sqlp = "select PNT_Person.PersonID, PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE, " & _
               "PNT_Person.PositionID, PNM_Position.PositionNameT, PNM_Position.PositionNameE from PNT_Person left outer join PNM_Position " & _
               "on PNT_Person.PositionID = PNM_Position.PositionID where PNT_Person.CompanyID = " & CompanyID & " and PNT_Person.ResignStatus = 1"
        da.GetDataset(ds, sqlp, "emp")
        If LangRe = "E" Then
            Me.Text = "Set training plan"
            GroupBox1.Text = "Training plan" : Label1.Text = "Training group" : Label2.Text = "Training topics"
            Label3.Text = "Year" : Label4.Text = "Month" : Label5.Text = "Plan No." : Button1.Text = "Show"
            TabPage1.Text = "Employees in plan" : GroupBox2.Text = "Employee" : Label6.Text = "Position"
            GroupBox3.Text = "Employees in plan" : TabPage2.Text = "Plan budget" : GroupBox4.Text = "Expense"
            Label7.Text = "Type of training" : Label8.Text = "Instructor" : Label9.Text = "Food" : Label10.Text = "Documents"
            Label11.Text = "Place" : Label12.Text = "Others" : Label13.Text = "Total"
            Button2.Text = "Save" : Button4.Text = "Save" : Button7.Text = "Exit"
            MenuItem6.Text = "Check plan and position courses of the employee"
            MultiColumnCombo3.DisplayMember = "PositionNameE" : Mcctype1.DisplayMember = "Type_CourseNameE"
            For Each g As Janus.Windows.GridEX.GridEX In {GridEX1, GridEX2}
                g.RootTable.Columns("Column1").Caption = "Code"
                g.RootTable.Columns("Column2").Caption = "Name" : g.RootTable.Columns("Column2").DataMember = "FnameE"
                g.RootTable.Columns("Column3").Caption = "Surname" : g.RootTable.Columns("Column3").DataMember = "LnameE"
                g.RootTable.Columns("Column4").Caption = "Position" : g.RootTable.Columns("Column4").DataMember = "PositionNameE"
            Next
        End If
        getpool()
    End Sub

    ''' <summary>The twelve months, numbered 1 to 12 (one12) with their names (Mounth) in the chosen language.</summary>
    Private Sub getmccselect()
        Dim strTHM() As String = {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม" _
                                , "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
        Dim strENM() As String = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
        Dim t As New DataTable("Select")
        t.Columns.Add("ID", GetType(Integer))
        t.Columns.Add("ColName", GetType(String))
        For i As Integer = 0 To 11
            t.Rows.Add(i + 1, If(LangRe = "E", strENM(i), strTHM(i)))
        Next
        ds.Tables.Add(t)
        MultiColumnCombo2.DataSource = t
    End Sub

    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        sqlp = "select * from TN_Course where Group_ID = " & Val(MultiColumnCombo1.Value & "") & " and Companyid = " & CompanyID & " "
        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sqlp, "TN_Course")
        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub

    Private Sub MultiColumnCombo3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.ValueChanged
        getpool()
    End Sub

    ''' <summary>Takes the plan from the top fields, refusing a missing group, topic, year, month or round.</summary>
    Private Function getkey() As Boolean
        If MultiColumnCombo1.Text = "" Then
            App.msgBoxNew.msggroup()
        ElseIf MccCourse.Text = "" Then
            App.msgBoxNew.msgcourse()
        ElseIf Not IsNumeric(TextBox1.Text) Then
            App.msgBoxNew.msgyear()
        ElseIf MultiColumnCombo2.Text = "" Then
            App.msgBoxNew.msgmount()
        ElseIf Not IsNumeric(TextBox2.Text) Then
            App.msgBoxNew.msgplan()
        Else
            pCourse = MccCourse.Value
            pYear = CInt(TextBox1.Text)
            pMonth = MultiColumnCombo2.Value
            pMonthName = MultiColumnCombo2.Text
            pPlan = CInt(TextBox2.Text)
            Return True
        End If
        Return False
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If getkey() Then
            showplan()
            getbudget()
        End If
    End Sub

    ''' <summary>The employees in the plan shown. The topic's rows are read; year, month and round, typed by the user, filter them.</summary>
    Private Sub showplan()
        sqlp = "select TN_TrainPersonAllow.*, PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE, " & _
               "PNT_Person.PositionID, PNM_Position.PositionNameT, PNM_Position.PositionNameE from TN_TrainPersonAllow inner join PNT_Person " & _
               "on TN_TrainPersonAllow.PersonID = PNT_Person.PersonID left outer join PNM_Position on PNT_Person.PositionID = PNM_Position.PositionID " & _
               "where TN_TrainPersonAllow.Course_ID = " & pCourse
        Try
            ds.Tables("plan").Clear()
        Catch ex As Exception
        End Try
        daplan.GetDataset(ds, sqlp, "plan")
        GridEX2.DataSource = New DataView(ds.Tables("plan"), "Year = " & pYear & " and one12 = " & pMonth & " and Plan_n = " & pPlan, "PersonCode", DataViewRowState.CurrentRows)
        getpool()
    End Sub

    ''' <summary>The employees not yet in the plan shown, of the chosen position if one is chosen.</summary>
    Private Sub getpool()
        Dim f As String = "PersonID not in (0"
        If GridEX2.DataSource IsNot Nothing Then
            For Each r As DataRowView In CType(GridEX2.DataSource, DataView)
                f &= "," & r("PersonID")
            Next
        End If
        f &= ")"
        If MultiColumnCombo3.Text <> "" Then f &= " and PositionID = " & Val(MultiColumnCombo3.Value & "")
        GridEX1.DataSource = New DataView(ds.Tables("emp"), f, "PersonCode", DataViewRowState.CurrentRows)
    End Sub

    Private Sub addplan(ByVal e As DataRowView)
        Dim r As DataRow = ds.Tables("plan").NewRow
        r("PersonID") = e("PersonID")
        r("Course_ID") = pCourse
        r("Year") = pYear
        r("Mounth") = pMonthName
        r("one12") = pMonth
        r("Plan_n") = pPlan
        For Each c As String In {"PersonCode", "FnameT", "LnameT", "FnameE", "LnameE", "PositionID", "PositionNameT", "PositionNameE"}
            r(c) = e(c)
        Next
        ds.Tables("plan").Rows.Add(r)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If GridEX2.DataSource Is Nothing OrElse GridEX1.RowCount = 0 Then Exit Sub
        For Each r As DataRowView In CType(GridEX1.DataSource, DataView)
            If r("PersonID") = GridEX1.GetValue("Column5") Then addplan(r) : Exit For
        Next
        getpool()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If GridEX2.DataSource Is Nothing Then Exit Sub
        For Each r As DataRowView In CType(GridEX1.DataSource, DataView)
            addplan(r)
        Next
        getpool()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If GridEX2.RowCount = 0 Then Exit Sub
        For Each r As DataRowView In CType(GridEX2.DataSource, DataView)
            If r("PersonID") = GridEX2.GetValue("Column5") Then r.Row.Delete() : Exit For
        Next
        getpool()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If GridEX2.DataSource Is Nothing Then Exit Sub
        Dim rows As New List(Of DataRow)
        For Each r As DataRowView In CType(GridEX2.DataSource, DataView)
            rows.Add(r.Row)
        Next
        For Each r As DataRow In rows
            r.Delete()
        Next
        getpool()
    End Sub

    ''' <summary>Writes the employees added to and removed from the plan shown.</summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If GridEX2.DataSource Is Nothing Then Exit Sub
        Dim c As New connExecute
        For Each r As DataRow In ds.Tables("plan").Rows
            If r.RowState = DataRowState.Added Then
                c.sqlStr = "insert into TN_TrainPersonAllow (PersonID, Course_ID, Year, Mounth, one12, Plan_n) values (?, ?, ?, ?, ?, ?)"
                c.cmdConnection()
                c.sqlParameter_Value("@p1", "NM", CDec(r("PersonID")))
                c.sqlParameter_Value("@p2", "NM", CDec(pCourse))
                c.sqlParameter_Value("@p3", "NM", CDec(r("Year")))
                c.sqlParameter_Value("@p4", "NV", r("Mounth") & "")
                c.sqlParameter_Value("@p5", "NM", CDec(r("one12")))
                c.sqlParameter_Value("@p6", "NM", CDec(r("Plan_n")))
                c.ExecuteNonQuery()
            ElseIf r.RowState = DataRowState.Deleted Then
                c.sqlStr = "delete from TN_TrainPersonAllow where PersonID = ? and Course_ID = ? and Year = ? and one12 = ? and Plan_n = ?"
                c.cmdConnection()
                c.sqlParameter_Value("@p1", "NM", CDec(r("PersonID", DataRowVersion.Original)))
                c.sqlParameter_Value("@p2", "NM", CDec(pCourse))
                c.sqlParameter_Value("@p3", "NM", CDec(r("Year", DataRowVersion.Original)))
                c.sqlParameter_Value("@p4", "NM", CDec(r("one12", DataRowVersion.Original)))
                c.sqlParameter_Value("@p5", "NM", CDec(r("Plan_n", DataRowVersion.Original)))
                c.ExecuteNonQuery()
            End If
        Next
        App.msgBoxNew.msgSaveComplete()
        showplan()
    End Sub

    ''' <summary>The TN_Planbudget row of the plan in the top fields, or Nothing.</summary>
    Private Function findbud() As DataRow
        Try
            ds.Tables("bud").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, "select * from TN_Planbudget where Course_ID1 = " & pCourse, "bud")
        Dim rs() As DataRow = ds.Tables("bud").Select("Year1 = " & pYear & " and one121 = " & pMonth & " and Plan_n = " & pPlan)
        If rs.Length = 0 Then Return Nothing
        Return rs(0)
    End Function

    Private Sub getbudget()
        Dim r As DataRow = findbud()
        Dim t() As TextBox = {TextBox3, TextBox4, TextBox5, TextBox6, TextBox7}
        Dim c() As String = {"Binprosessor", "Binfood", "BinDoc", "BinOnside", "BinOther"}
        Mcctype1.Value = If(r Is Nothing, Nothing, r("Type_CourseID"))
        For i As Integer = 0 To 4
            t(i).Text = If(r Is Nothing, "", r(c(i)) & "")
        Next
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged, TextBox7.TextChanged
        TextBox8.Text = Val(TextBox3.Text) + Val(TextBox4.Text) + Val(TextBox5.Text) + Val(TextBox6.Text) + Val(TextBox7.Text)
    End Sub

    ''' <summary>Writes the type and costs of the plan in the top fields, refusing a missing type or a zero total.</summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Not getkey() Then Exit Sub
        If Mcctype1.Text = "" Then
            App.msgBoxNew.msgtype()
            Exit Sub
        End If
        If Val(TextBox8.Text) = 0 Then
            App.msgBoxNew.msgbudget()
            Exit Sub
        End If
        Dim r As DataRow = findbud()
        Dim c As New connExecute
        If r Is Nothing Then
            c.sqlStr = "insert into TN_Planbudget (Type_CourseID, Binprosessor, Binfood, BinDoc, BinOnside, BinOther, BinTotal, Course_ID1, one121, Year1, Plan_n) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Else
            c.sqlStr = "update TN_Planbudget set Type_CourseID = ?, Binprosessor = ?, Binfood = ?, BinDoc = ?, BinOnside = ?, BinOther = ?, BinTotal = ? where Bud_id = ?"
        End If
        c.cmdConnection()
        c.sqlParameter_Value("@p1", "NM", CDec(Mcctype1.Value))
        Dim n As Integer = 2
        For Each t As TextBox In {TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8}
            c.sqlParameter_Value("@p" & n, "NM", CDec(Val(t.Text)))
            n += 1
        Next
        If r Is Nothing Then
            c.sqlParameter_Value("@p8", "NM", CDec(pCourse))
            c.sqlParameter_Value("@p9", "NM", CDec(pMonth))
            c.sqlParameter_Value("@p10", "NM", CDec(pYear))
            c.sqlParameter_Value("@p11", "NM", CDec(pPlan))
        Else
            c.sqlParameter_Value("@p8", "NM", CDec(r("Bud_id")))
        End If
        c.ExecuteNonQuery()
        App.msgBoxNew.msgSaveComplete()
    End Sub

    ''' <summary>Opens Form1 for the employee chosen in the grid the menu was opened on (the plan's grid by default).</summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim g As Janus.Windows.GridEX.GridEX = If(TryCast(ContextMenu1.SourceControl, Janus.Windows.GridEX.GridEX), GridEX2)
        If g.RowCount = 0 Then Exit Sub
        empaddpersonid = g.GetValue("Column5")
        empaddpo = Val(g.GetValue("Column6") & "")
        empname = g.GetValue("Column2") & ""
        empsubname = g.GetValue("Column3") & ""
        Dim frm As New Form1
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Close()
    End Sub
End Class
