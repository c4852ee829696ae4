''' <summary>
''' Lets the user assign training sessions from TN_Patern__Course to the person whose PersonID is
''' percombbb, or take them away. Every change is staged in the shared DataSet and written only on
''' save. On load, the person's current sessions fill GridEX2 from table Grid4, and their column-4
''' values become an exclusion list. The open sessions (Trainstatus 0) that are not excluded fill
''' GridEX1. While CheckBox1 is ticked, the group, course and session combos cascade to narrow
''' GridEX1. The add buttons move GridEX1 rows into Grid4 and the remove buttons return GridEX2 rows
''' to the available list. Button1 then turns Grid4's added and deleted row states into inserts and
''' deletes on TN_TrainPerson.
''' </summary>
Public Class frmEmpAddCourse
    Dim sql As String
    ''' <summary>
    ''' da and dapa are separate Mydata instances on the same connection; dapa is used only for the
    ''' duplicate-name check in Button27_Click.
    ''' </summary>
    Dim da As New Mydata(adoConn)
    Dim dapa As New Mydata(adoConn)
    ''' <summary>
    ''' ds holds every table the form binds: TN_GroupCourse, TN_Course, Grid4, patern, paterncombo,
    ''' patbo and chkppp, each created by its first load.
    ''' </summary>
    Dim ds As New DataSet
    Dim chksss As String
    ''' <summary>
    ''' GraidstrToTal is the comma-separated list that gridcount builds from GridEX2 and that is
    ''' spliced into NOT IN clauses; an empty string means nothing is excluded.
    ''' </summary>
    Dim N, Graidstr1, Graidstr2, GraidstrToTal As String
    ''' <summary>
    ''' dt_temp to dt_temp4 hold the trimmed text of GridEX1 columns 0 to 4, copied into Grid4 as
    ''' Patern_Name, Patern_N, Patern_Date, Patern_End and Patern_ID.
    ''' </summary>
    Dim dt_temp As String
    Dim dt_temp1 As String
    Dim dt_temp2 As String
    Dim dt_temp3 As String
    Dim dt_temp4 As String
    ''' <summary>
    ''' b1 is "s" right after load and becomes "f" once any row has been moved; Button6_Click picks
    ''' its removal mode from it.
    ''' </summary>
    Dim b1 As String
    Dim sql2 As String
    Dim GetMasterData As New GetMasterData

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub GridEX2_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
    End Sub
    Private Sub getgroup()
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo2.DataSource = ds.Tables("TN_GroupCourse")
    End Sub
    Private Sub getcourse()
        ' Val turns an empty or non-numeric combo value into 0, so with no group picked the query
        ' asks for Group_ID 0.
        Dim grouid As Integer = Val(MultiColumnCombo2.Value)
        Dim N As Integer
        ' When Mixsud is True, courses of every company are listed; otherwise only those of
        ' CompanyID.
        If Mixsud = True Then
            sql = "select *  from TN_Course Where Group_ID = '" & grouid & "'"
        Else
            sql = "select *  from TN_Course Where Group_ID = '" & grouid & "' and companyid = " & CompanyID & " "
        End If
        Try

        Catch ex As Exception

        End Try

        Try
            ' On the first call the table does not exist yet, so Tables returns Nothing and Clear
            ' throws; the empty Catch swallows that. The other loaders use the same pattern.
            ds.Tables("TN_Course").Clear()

        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "TN_Course")
        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub

    Private Sub getgridjanus()

        Call getgroup()
        Call getcourse()

    End Sub

    Private Sub frmEmpAddCourse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: getgrid4 binds GridEX2 before gridcount reads it, and gridcount must
        ' build the exclusion list before getpatern uses it.
        Call getgrid4()
        Call gridcount()
        Call getgridjanus()
        Call getpatern()
        ' lock leaves the three combos disabled until CheckBox1 is ticked.
        Call lock()

        b1 = "s"
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1, GroupBox2, GroupBox3)
            MultiColumnCombo2.DropDownList.Columns(0).Caption = "Group Training"
            MccCourse.DropDownList.Columns(0).Caption = "Course Code"
            MccCourse.DropDownList.Columns(1).Caption = "Course Name"
            MccCourse.DropDownList.Columns(2).Caption = "Course Detail"
        End If

    End Sub

    Private Sub getgrid4()
        ' Inner join of sessions with TN_TrainPerson, limited to the company and to the person
        ' percombbb, so Grid4 holds only that person's assigned sessions; Trainstatus comes along
        ' for the removal checks.
        sql = "select TN_Patern__Course.Patern_ID,TN_Patern__Course.Patern_Date,TN_Patern__Course.Patern_End,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Point,TN_Patern__Course.Patern_Time,TN_Patern__Course.Patern_EndTime,TN_Patern__Course.Type_CourseID,TN_Patern__Course.Group_ID,TN_Patern__Course.Course_ID,TN_Patern__Course.Patern_Code,TN_TrainPerson.Tmp_PersonID,TN_Patern__Course.Trainstatus from TN_Patern__Course,TN_TrainPerson where TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID and TN_Patern__Course.CompanyID = " & CompanyID & " and TN_TrainPerson.PersonID =    " & percombbb & "  "
        Try
            ds.Tables("Grid4").Clear()

        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "Grid4")
        GridEX2.DataSource = ds.Tables("Grid4")
    End Sub

    Private Sub lock()

        MultiColumnCombo1.Enabled = False
        MccCourse.Enabled = False
        MultiColumnCombo2.Enabled = False

    End Sub
    Private Sub MultiColumnCombo2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo2.ValueChanged
        Call getcourse()
    End Sub


    Private Sub getpatern()

        ' With an exclusion list such as "7,9" only open sessions outside it are shown; with an
        ' empty list every open session of the company is loaded.
        If GraidstrToTal <> "" Then
            sql = "select Patern_Name,Patern_ID,Patern_N,Patern_Date,Patern_End from TN_Patern__Course where CompanyID = " & CompanyID & "  and Trainstatus = 0 and Patern_ID not in (" & GraidstrToTal & ")"

        Else
            sql = "select * from TN_Patern__Course where CompanyID = " & CompanyID & "  and Trainstatus = 0     "
        End If
        Try
            ds.Tables("patern").Clear()

        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "patern")
        GridEX1.DataSource = ds.Tables("patern")
        ' A list holding exactly "1" is cleared after loading, so the later filters in
        ' getpaterncombo and getgridpatbo drop their NOT IN clause.
        If GraidstrToTal = "1" Then GraidstrToTal = ""

    End Sub
    Private Sub gridcount()
        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        Dim N, i As Integer
        ' Walks GridEX2 through its row cursor and reads column 4 of each row; the last row gets
        ' no trailing comma because i then equals RowCount. For example, rows holding 7, 9 and 12
        ' give "7,9,12".
        GridEX2.MoveFirst()
        N = GridEX2.RowCount
        For i = 1 To N
            Graidstr1 = ""
            If i < GridEX2.RowCount Then
                Graidstr1 = GridEX2.GetValue(4) & ","
                GraidstrToTal = GraidstrToTal + Graidstr1
            Else
                Graidstr1 = GridEX2.GetValue(4)
                GraidstrToTal = GraidstrToTal + Graidstr1
            End If
            GridEX2.MoveNext()
        Next

    End Sub
    Private Sub getpaterncombo()
        Dim N As Integer
        ' Course filtering applies only while CheckBox1 is ticked; otherwise GridEX1 keeps its
        ' current list.
        If CheckBox1.Checked = True Then
            chksss = "S"


        Else
            Exit Sub

        End If

        ' Lists open sessions of the chosen course; the NOT IN clause is appended only when the
        ' exclusion list has entries.
        sql = "select Patern_Name,Patern_ID,Patern_N,Patern_Date,Patern_End from TN_Patern__Course where CompanyID = " & CompanyID & " and Course_ID ='" & Val(MccCourse.Value) & "' and Trainstatus = 0" & IIf(GraidstrToTal <> "", " and Patern_ID not in (" & GraidstrToTal & ")", "") & "     "

        Try
            ds.Tables("paterncombo").Clear()

        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "paterncombo")
        MultiColumnCombo1.DataSource = ds.Tables("paterncombo")
        ' Also rebinds GridEX1, so the available grid shows only this course's sessions.
        If chksss = "S" Then
            GridEX1.DataSource = ds.Tables("paterncombo")
        End If

    End Sub

    Private Sub getgridpatbo()
        Dim N As Integer
        ' Narrows GridEX1 to the single session picked in MultiColumnCombo1, still honouring the
        ' exclusion list.
        sql = "select Patern_Name,Patern_ID,Patern_N,Patern_Date,Patern_End from TN_Patern__Course where CompanyID = " & CompanyID & " and Patern_ID ='" & Val(MultiColumnCombo1.Value) & "' and Trainstatus = 0" & IIf(GraidstrToTal <> "", "  and Patern_ID not in (" & GraidstrToTal & ")", "") & "  "

        Try
            ds.Tables("patbo").Clear()

        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "patbo")

        GridEX1.DataSource = ds.Tables("patbo")
    End Sub
    Private Sub MultiColumnCombo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo2.Click
        ' Picking a group empties the previous course list and unlocks the course combo, the
        ' second step of the cascade.
        ds.Tables("TN_Course").Clear()
        MccCourse.Enabled = True
    End Sub



    Private Sub MultiColumnCombo1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MultiColumnCombo1.Click


    End Sub

    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        ' The session combo filters the grid only while filtering is switched on.
        If CheckBox1.Checked = True Then
            Call getgridpatbo()

        End If
    End Sub

    Private Sub MccCourse_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MccCourse.ValueChanged
        Call getpaterncombo()

    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        ' Ticking the box unlocks only the group combo; unticking locks all three again.
        If CheckBox1.Checked = True Then
            MultiColumnCombo2.Enabled = True

        Else
            Call lock()
        End If
    End Sub

    Private Sub MccCourse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MccCourse.Click
        ' Choosing a course unlocks the session combo, the last step of the cascade.
        MultiColumnCombo1.Enabled = True

    End Sub

    Private Sub Button27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim k As Integer
        Dim row As DataRow
        Dim tb As DataTable
        k = GridEX1.RowCount
        tb = GridEX1.DataSource

        ' Looks for sessions already assigned to the person with the same name as the selected
        ' GridEX1 row, doubling quotes for the literal; a match means the person already has
        ' another run of that course.
        sql = " SELECT     TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N" & _
        " FROM         TN_Patern__Course LEFT OUTER JOIN" & _
        "                      TN_TrainPerson ON TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID " & _
        " where TN_TrainPerson.personid = " & percombbb & " and TN_Patern__Course.Patern_Name = '" & Replace(GridEX1.GetValue(0) & "", "'", "''") & "' "
        Try
            ds.Tables("chkppp").Clear()
        Catch ex As Exception

        End Try
        dapa.GetDataset(ds, sql, "chkppp")
        ' No match: the selected row is copied straight into Grid4, with each empty cell stored as
        ' DBNull.
        If ds.Tables("chkppp").Rows.Count = 0 Then
            Try
                dt_temp = Trim(GridEX1.GetValue(0) & "")
                dt_temp1 = Trim(GridEX1.GetValue(1) & "")
                dt_temp2 = Trim(GridEX1.GetValue(2) & "")
                dt_temp3 = Trim(GridEX1.GetValue(3) & "")
                dt_temp4 = Trim(GridEX1.GetValue(4) & "")


            Catch ex As Exception
            End Try

            If dt_temp1 = "" Then

            Else
            End If
            row = ds.Tables("Grid4").NewRow()
            If dt_temp4 = "" Then
                row("Patern_ID") = System.DBNull.Value
            Else
                row("Patern_ID") = dt_temp4
            End If
            ' Here Patern_End is assigned without an empty check, inside a Try, so a failed
            ' assignment leaves the column unset instead of stopping the add.
            Try

                row("Patern_End") = dt_temp3
            Catch ex As Exception

            End Try

            If dt_temp1 = "" Then
                row("Patern_N") = System.DBNull.Value
            Else
                row("Patern_N") = dt_temp1
            End If
            If dt_temp2 = "" Then
                row("Patern_Date") = System.DBNull.Value
            Else
                row("Patern_Date") = dt_temp2
            End If
            If dt_temp = "" Then
                row("Patern_Name") = System.DBNull.Value
            Else
                row("Patern_Name") = dt_temp
            End If

            ds.Tables("Grid4").Rows.Add(row)
            ' AllowDelete is switched on only around Delete, which removes the moved row from
            ' GridEX1 so it cannot be added twice, and then switched off so users cannot delete
            ' rows directly.
            GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            GridEX1.Delete()
            GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            b1 = "f"
            ' Refetch redraws GridEX2 from Grid4 so the new row appears.
            GridEX2.Refetch()

        Else
            sqlnone = ""
            ' Builds sqlnone from each matching session's name and run number before asking for
            ' confirmation.
            For Each row1 As DataRow In ds.Tables("chkppp").Rows

                sqlnone = "    " & sqlnone & "       ชื่อหลักสูตร " & row1("Patern_Name") & "  ครั้งที่  " & row1("Patern_N") & ""

            Next
            ' Only after confirmation does the same copy run; in this branch an empty Patern_End
            ' also becomes DBNull.
            If App.msgBoxNew.msgChkaddpat() = True Then
                Try
                    dt_temp = Trim(GridEX1.GetValue(0) & "")
                    dt_temp1 = Trim(GridEX1.GetValue(1) & "")
                    dt_temp2 = Trim(GridEX1.GetValue(2) & "")
                    dt_temp3 = Trim(GridEX1.GetValue(3) & "")
                    dt_temp4 = Trim(GridEX1.GetValue(4) & "")


                Catch ex As Exception
                End Try

                If dt_temp1 = "" Then

                Else
                End If

                row = ds.Tables("Grid4").NewRow()
                If dt_temp4 = "" Then
                    row("Patern_ID") = System.DBNull.Value
                Else
                    row("Patern_ID") = dt_temp4
                End If

                If dt_temp3 = "" Then
                    row("Patern_End") = System.DBNull.Value
                Else
                    row("Patern_End") = dt_temp3
                End If
                If dt_temp1 = "" Then
                    row("Patern_N") = System.DBNull.Value
                Else
                    row("Patern_N") = dt_temp1
                End If
                If dt_temp2 = "" Then
                    row("Patern_Date") = System.DBNull.Value
                Else
                    row("Patern_Date") = dt_temp2
                End If
                If dt_temp = "" Then
                    row("Patern_Name") = System.DBNull.Value
                Else
                    row("Patern_Name") = dt_temp
                End If

                ds.Tables("Grid4").Rows.Add(row)
                GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX1.Delete()
                GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                b1 = "f"
                GridEX2.Refetch()
            Else
            End If

        End If


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim k As Integer
        Dim row As DataRow
        Dim tb As DataTable

        ' With nothing available there is nothing to move.
        If GridEX1.RowCount = 0 Then
            Exit Sub
        End If

        k = GridEX1.RowCount
        tb = GridEX1.DataSource
        ' Copies every live row of whatever table GridEX1 is bound to (patern, paterncombo or
        ' patbo) into Grid4, skipping rows already deleted by Button27_Click.
        For Each r As DataRow In tb.Rows
            If Not r.RowState = DataRowState.Deleted Then
                row = ds.Tables("Grid4").NewRow()
                row("Patern_ID") = r.Item("Patern_ID")
                row("Patern_End") = r.Item("Patern_End")
                row("Patern_N") = r.Item("Patern_N")
                row("Patern_Date") = r.Item("Patern_Date")
                row("Patern_Name") = r.Item("Patern_Name")


                ds.Tables("Grid4").Rows.Add(row)
            End If
        Next
        GridEX1.Refetch()
        b1 = "f"

        ' Clearing the source empties GridEX1, since all its rows now sit in Grid4.
        tb.Clear()


    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim k As Integer
        Dim ii As Integer
        Dim row As DataRow
        Dim Trainstatuss As Boolean

        If b1 = "s" Then


            ' First mode: each Grid4 row is marked deleted. A row with Trainstatus True stops the
            ' loop with a message, and the rows before it stay marked deleted.
            For Each row In ds.Tables("Grid4").Rows
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                If Not row.RowState = DataRowState.Deleted Then
                    If row("Trainstatus") = True Then
                        If LangRe = "E" Then
                            MsgBox("Can not delete this course!!!")
                        Else
                            MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!")
                        End If

                        Exit Sub
                    End If
                    row.Delete()
                End If
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
            ' An empty list makes getpatern show every open session.
            GraidstrToTal = ""

            ' Reloads the available list with no exclusion, so every open session reappears.
            Call getpatern()

        Else

            ' Second mode: walks GridEX2 row by row. Each row whose column 5 is not true is copied
            ' back to patern and removed from the grid; the first true row stops with a message.
            k = GridEX2.RowCount

            For ii = 1 To k

                ' An empty column-5 cell counts as not trained, so its row can be removed.
                Trainstatuss = Trim(GridEX2.GetValue(5) & "") <> "" AndAlso CBool(GridEX2.GetValue(5))
                If Trainstatuss = False Then
                    row = ds.Tables("patern").NewRow()
                    row("Patern_ID") = GridEX2.GetValue("Column5")
                    row("Patern_End") = GridEX2.GetValue("Column4")
                    row("Patern_N") = GridEX2.GetValue("Column2")
                    row("Patern_Date") = GridEX2.GetValue("Column3")
                    row("Patern_Name") = GridEX2.GetValue("Column1")
                    ds.Tables("patern").Rows.Add(row)
                    GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                    GridEX2.Delete()
                    GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False


                Else
                    If LangRe = "E" Then
                        MsgBox("Can not delete this course!!!")
                    Else
                        MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!")
                    End If
                    Exit Sub
                End If


            Next

        End If

        b1 = "f"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim row As DataRow

        Dim Trainstatuss As Boolean
        Dim chkdele As Boolean


        ' Only an explicit True in Column6 blocks removal; an empty or False value allows it.
        If Trim(GridEX2.GetValue("Column6") & "") <> "" Then
            chkdele = True
            If GridEX2.GetValue("Column6") = False Then
                chkdele = False
            End If
        Else
            chkdele = False
        End If




        If chkdele = False Then
            ' Moves the current GridEX2 row back into patern so it shows as available again, then
            ' deletes it from the grid, which marks its Grid4 row deleted for updatedata.
            row = ds.Tables("patern").NewRow()
            row("Patern_ID") = GridEX2.GetValue("Column5")
            row("Patern_End") = GridEX2.GetValue("Column4")
            row("Patern_N") = GridEX2.GetValue("Column2")
            row("Patern_Date") = GridEX2.GetValue("Column3")
            row("Patern_Name") = GridEX2.GetValue("Column1")
            ds.Tables("patern").Rows.Add(row)
            GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            GridEX2.Delete()
            GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        Else
            If LangRe = "E" Then
                MsgBox("Can not delete this course!!!")
            Else
                MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!")
            End If
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Writes the staged changes: deleted Grid4 rows become deletes and added rows become inserts
    ''' in TN_TrainPerson. Modified rows are not written.
    ''' </summary>
    Private Sub updatedata()


        cExecute = New connExecute
        Dim patid As Integer
        Dim row As DataRow
        For Each row In ds.Tables("Grid4").Rows
            If row.RowState = DataRowState.Deleted Then
                ' A deleted row's current values cannot be read, so the session ID comes from its
                ' Original version.
                patid = row("Patern_ID", DataRowVersion.Original)
                ' Each delete runs and commits in its own transaction, so an earlier delete stays
                ' saved if a later statement fails.
                cExecute.BeginTransaction()
                sql2 = "Delete from TN_TrainPerson Where Patern_ID='" & patid & "' and PersonID =  '" & percombbb & "'"
                cExecute.sqlStr = sql2
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()

            ElseIf row.RowState = DataRowState.Added Then
                ' New assignments are inserted with the person, the session ID and a Tmp_status of
                ' 0.
                patid = CInt(row("Patern_ID", DataRowVersion.Current))
                cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status)   values (?,?,?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", percombbb & "")
                cExecute.sqlParameter_Value("@p2", "NM", patid & "")
                cExecute.sqlParameter_Value("@p3", "B", 0)
                cExecute.ExecuteNonQuery()
            End If
        Next
        ' AcceptChanges removes the deleted rows and marks the added ones unchanged, so the next
        ' save does not repeat them.
        ds.Tables("Grid4").AcceptChanges()
        App.msgBoxNew.msgSaveComplete()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Nothing reaches the database until this button runs updatedata.
        Call updatedata()
    End Sub
End Class
