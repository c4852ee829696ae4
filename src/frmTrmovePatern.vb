''' <summary>
''' Lets the user move TN_Patern__Course rows from one course to another and then writes the new
''' group and course ids to the database. The left side (group MultiColumnCombo2, course MccCourse)
''' loads the "paterncombo" table and shows it in GridEX2. The right side (group MultiColumnCombo1,
''' course MultiColumnCombo3) loads "paterncombo1" and shows it in GridEX1. Each move adds a copy of
''' the row to the other table and deletes it from the current one, so the pending work is held in
''' the row states of "paterncombo1". Saving walks that table, then accepts its changes. Both
''' courses have to be picked before moving, because a course's table exists in ds only after it is
''' loaded.
''' </summary>
Public Class FrmTrmovePatern
    Inherits System.Windows.Forms.Form
    Dim sql As String
    ''' <summary>
    ''' Loader used for every lookup and grid query; each result is filled into the shared DataSet
    ''' ds under its own table name.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    Dim dapa As New Mydata(adoConn, "")
    ''' <summary>
    ''' One DataSet holds every table by name, and a table is absent until its first load, so
    ''' ds.Tables(name) can return Nothing before then.
    ''' </summary>
    Dim ds As New DataSet
    Dim chksss As String
    Dim N As String
    Dim Graidstr1 As String
    Dim Graidstr2 As String
    Dim GraidstrToTal As String
    Dim dt_temp As String
    Dim dt_temp1 As String
    Dim dt_temp2 As String
    Dim dt_temp3 As String
    Dim dt_temp4 As String
    ''' <summary>
    ''' Set to "f" after each move or delete; Button6_Click branches on it.
    ''' </summary>
    Dim b1 As String
    Dim sql2 As String

    Private GetMasterData As New GetMasterData
    Private Sub getgroup()
        ' Fills TN_GroupCourse, and both group combos bind to this same DataTable, so they offer
        ' the same groups.
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo2.DataSource = ds.Tables("TN_GroupCourse")
        MultiColumnCombo1.DataSource = ds.Tables("TN_GroupCourse")
    End Sub
    Private Sub getcourse()
        Dim groupid As Integer
        ' Val parses the leading number of the selected value, so a value that is not numeric
        ' yields 0.
        groupid = Val(MultiColumnCombo2.Value)
        ' MixSud drops the company filter so courses from every company are listed; otherwise only
        ' courses for the current CompanyID are listed.
        If MixSud = True Then
            sql = "select *  from TN_Course Where Group_ID = '" & groupid & "'"
        Else
            sql = "select *  from TN_Course Where Group_ID = '" & groupid & "' and companyid = " & CompanyID & " "
        End If
        Try
        Catch ex As Exception

        End Try
        Try
            ' On the first call TN_Course is not yet in ds, so this throws and the error is
            ' swallowed; later calls empty the table before the reload.
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TN_Course")
        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub
    ''' <summary>
    ''' Same as getcourse but for the right-hand group combo, loaded into its own table TN_Course1
    ''' so the two course lists stay independent.
    ''' </summary>
    Private Sub getcourse1()
        Dim groupid As Integer
        groupid = Val(MultiColumnCombo1.Value)
        If MixSud = True Then
            sql = "select *  from TN_Course Where Group_ID = '" & groupid & "'"
        Else
            sql = "select *  from TN_Course Where Group_ID = '" & groupid & "' and companyid = " & CompanyID & " "
        End If
        Try
        Catch ex As Exception

        End Try
        Try
            ds.Tables("TN_Course1").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TN_Course1")
        MultiColumnCombo3.DataSource = ds.Tables("TN_Course1")
    End Sub

    ''' <summary>
    ''' Groups load first, because both course loads read the group combos' current values.
    ''' </summary>
    Private Sub getgridjanus()
        getgroup()
        getcourse()
        getcourse1()
    End Sub

    Private Sub FrmTrmovePatern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getgridjanus()
        ' English captions are set by column index after the lists are bound, so they depend on
        ' the dropdown column order.
        If LangRe = "E" Then
            App.SetCtrl(Me, Me.GroupBox1, Me.GroupBox2)
            Me.MultiColumnCombo2.DropDownList.Columns(0).Caption = "Group Training"
            Me.MccCourse.DropDownList.Columns(0).Caption = "Course Code"
            Me.MccCourse.DropDownList.Columns(1).Caption = "Course Name"
            Me.MccCourse.DropDownList.Columns(2).Caption = "Course Detail"
            Me.MultiColumnCombo1.DropDownList.Columns(0).Caption = "Group Training"
            Me.MultiColumnCombo3.DropDownList.Columns(0).Caption = "Course Code"
            Me.MultiColumnCombo3.DropDownList.Columns(1).Caption = "Course Name"
            Me.MultiColumnCombo3.DropDownList.Columns(2).Caption = "Course Detail"
        End If
    End Sub


    ''' <summary>
    ''' Moves the current GridEX2 row to the right-hand grid: reads its cells, builds a new row in
    ''' paterncombo1, then deletes the source row.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim selectrow1 As Integer
        Dim dtgridpaternt As DataTable
        Dim rnewpaternt As DataRow
        selectrow1 = GridEX1.RowCount
        dtgridpaternt = GridEX2.DataSource
        Try
            ' Cells are read by position (0 name, 1 N, 2 date, 3 end, 4 ID) and trimmed; a blank
            ' cell becomes an empty string, which is stored as DBNull below.
            dt_temp = Trim(GridEX2.GetValue(0) & "")
            dt_temp1 = Trim(GridEX2.GetValue(1) & "")
            dt_temp2 = Trim(GridEX2.GetValue(2) & "")
            dt_temp3 = Trim(GridEX2.GetValue(3) & "")
            dt_temp4 = Trim(GridEX2.GetValue(4) & "")
        Catch ex As Exception
        End Try
        If dt_temp1 = "" Then

        Else

        End If
        Try
            ' paterncombo1 exists only after a right-hand course is picked; until then this throws
            ' and the user gets a message instead of a move.
            rnewpaternt = ds.Tables("paterncombo1").NewRow
        Catch ex As Exception
            MsgBox("กรุณาเลือกหมวด-หัวข้อที่ต้องการโอนย้าย!!!")
            Exit Sub
        End Try
        If dt_temp4 = "" Then
            rnewpaternt("Patern_ID") = DBNull.Value
        Else
            rnewpaternt("Patern_ID") = dt_temp4
        End If
        Try
            ' Patern_End gets the raw string even when it is empty; if the assignment fails, the
            ' error is ignored and the column keeps its default.
            rnewpaternt("Patern_End") = dt_temp3
        Catch ex As Exception
        End Try
        If dt_temp1 = "" Then
            rnewpaternt("Patern_N") = DBNull.Value
        Else
            rnewpaternt("Patern_N") = dt_temp1
        End If
        If dt_temp2 = "" Then
            rnewpaternt("Patern_Date") = DBNull.Value
        Else
            rnewpaternt("Patern_Date") = dt_temp2
        End If

        If dt_temp = "" Then
            rnewpaternt("Patern_Name") = DBNull.Value
        Else
            rnewpaternt("Patern_Name") = dt_temp
        End If

        ' This is an Added row, so updatepatern later gives it the right-hand group and course.
        ds.Tables("paterncombo1").Rows.Add(rnewpaternt)

        ' Deletion is switched on only for this one call, so the user cannot delete grid rows
        ' directly.
        GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEX2.Delete()
        GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        b1 = "f"
        ' Refetch makes GridEX1 show the row just added to its table.
        GridEX1.Refetch()
    End Sub


    Private Sub MultiColumnCombo2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo2.ValueChanged
        getcourse()
    End Sub
    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        getcourse1()
    End Sub


    ''' <summary>
    ''' Moves every remaining GridEX2 row into paterncombo1 at once, copying the five shared columns
    ''' (Patern_code is not copied), then empties the source table.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim selectrow1 As Integer
        Dim dtgridpaternt As DataTable
        Dim ct As System.Data.DataRow
        Dim rnewpaternt As DataRow
        If GridEX2.RowCount = 0 Then
        Else
            selectrow1 = GridEX2.RowCount
            dtgridpaternt = GridEX2.DataSource
            For Each ct In dtgridpaternt.Rows
                ' Rows already moved out one at a time are Deleted and have no current values to
                ' copy, so they are skipped.
                If ct.RowState <> DataRowState.Deleted Then
                    Try
                        rnewpaternt = ds.Tables("paterncombo1").NewRow
                    Catch ex As Exception
                        MsgBox("กรุณาเลือกหมวด-หัวข้ออบรมที่ต้องการ")
                        Exit Sub
                    End Try
                    rnewpaternt("Patern_ID") = ct("Patern_ID")
                    rnewpaternt("Patern_End") = ct("Patern_End")
                    rnewpaternt("Patern_N") = ct("Patern_N")
                    rnewpaternt("Patern_Date") = ct("Patern_Date")
                    rnewpaternt("Patern_Name") = ct("Patern_Name")
                    ds.Tables("paterncombo1").Rows.Add(rnewpaternt)
                End If
            Next
            GridEX2.Refetch()
            b1 = "f"
            ' Clear removes the rows instead of marking them Deleted; the save reads only the row
            ' states of paterncombo1.
            dtgridpaternt.Clear()
        End If
    End Sub
    Private Sub getpatern()
        If GraidstrToTal <> "" Then
            sql = "select Patern_Name,Patern_ID,Patern_N,Patern_Date,Patern_End from TN_Patern__Course where CompanyID = " & CompanyID & " " & " and Trainstatus = 0" & " and Patern_ID not in (" & GraidstrToTal & ")"
        Else
            sql = "select * from TN_Patern__Course where CompanyID = " & CompanyID & " " & " and Trainstatus = 0 " & "    "
        End If
        Try
            ds.Tables("patern").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "patern")
        GridEX1.DataSource = ds.Tables("patern")
        If GraidstrToTal = "1" Then
            GraidstrToTal = ""
        End If
    End Sub

    ''' <summary>
    ''' Removes rows from the right-hand grid without adding them anywhere. A removed row that was
    ''' loaded from the database becomes Deleted in paterncombo1, so saving still gives it the
    ''' left-hand course even though it never appears in GridEX2.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim selectrow1 As Integer
        Dim dr As System.Data.DataRow
        Dim iRow As Integer
        If b1 = "s" Then
            For Each dr In ds.Tables("paterncombo1").Rows
                GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                If dr.RowState <> DataRowState.Deleted Then
                    If dr("Trainstatus") = True Then
                        If LangRe = "E" Then
                            MsgBox("Can not delete this course!!!")
                        Else
                            MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!")
                        End If

                        Exit Sub
                    End If
                End If
                GridEX1.Delete()
                GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
            GraidstrToTal = "1"
            getpaterncombo()
        Else


            ' Delete acts on GridEX1's current row, so it is called once for each row counted
            ' before the loop starts; for example, 4 rows give 4 Delete calls.
            selectrow1 = GridEX1.RowCount
            For iRow = 1 To selectrow1
                Dim ttt As Boolean
                If ttt <> True Then
                    GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                    GridEX1.Delete()
                    GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                Else
                    If LangRe = "E" Then
                        MsgBox("Can not delete this course!!!")
                    Else
                        MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!")
                    End If
                    Exit Sub
                End If
            Next iRow
        End If
        b1 = "f"
    End Sub

    ''' <summary>
    ''' Moves the current GridEX1 row back to the left-hand grid, reading cells by column key
    ''' (Column1 to Column4) rather than by field name.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim rnewpatern As DataRow
        Dim xstr As Boolean
        xstr = Nothing
        xstr = False
        xstr = False
        If xstr <> True Then

            ' Patern_ID is copied so the row can be moved back to the target. The save never
            ' reads "paterncombo".
            rnewpatern = ds.Tables("paterncombo").NewRow
            rnewpatern("Patern_ID") = GridEX1.GetValue("Patern_ID")
            rnewpatern("Patern_End") = GridEX1.GetValue("Column4")
            rnewpatern("Patern_N") = GridEX1.GetValue("Column2")
            rnewpatern("Patern_Date") = GridEX1.GetValue("Column3")
            rnewpatern("Patern_Name") = GridEX1.GetValue("Column1")
            ds.Tables("paterncombo").Rows.Add(rnewpatern)
            GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            ' A loaded row becomes Deleted in paterncombo1 and gets the left-hand course on save.
            ' A row that Button27 or Button3 added earlier is discarded instead, so no update is
            ' sent for it.
            GridEX1.Delete()
            GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        Else
            If LangRe = "E" Then
                MsgBox("Can not delete this course!!!")
            Else
                MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!")
            End If
            Exit Sub
        End If
    End Sub
    Private Sub updatedata()
        Dim p As Integer
        cExecute = New connExecute
        For Each dr As DataRow In ds.Tables("Grid4").Rows
            If dr.RowState = DataRowState.Deleted Then
                p = dr("Patern_ID", DataRowVersion.Original)
                cExecute.BeginTransaction()
                sql2 = "Delete from TN_TrainPerson Where Patern_ID = ? and PersonID = ?"
                cExecute.sqlStr = sql2
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", "" & p & "")
                cExecute.sqlParameter_Value("@p2", "NM", "" & percombbb & "")
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            ElseIf dr.RowState = DataRowState.Added Then
                p = dr("Patern_ID", DataRowVersion.Current)
                cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status) " & _
                            "  values (?,?,?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", "" & percombbb & "")
                cExecute.sqlParameter_Value("@p2", "NM", "" & p & "")
                cExecute.sqlParameter_Value("@p3", "B", 0)
                cExecute.ExecuteNonQuery()
            End If
        Next
        App.msgBoxNew.msgSaveComplete()
    End Sub


    ''' <summary>
    ''' Loads the left-hand course's rows, including Patern_code, into paterncombo and binds them to
    ''' GridEX2.
    ''' </summary>
    Private Sub getpaterncombo()
        sql = "select Patern_Name,Patern_ID,Patern_N,Patern_Date,Patern_End,Patern_code from TN_Patern__Course where CompanyID = " & CompanyID & " and Course_ID ='" & Val(MccCourse.Value) & "'" & "  "
        Try
            ds.Tables("paterncombo").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "paterncombo")
        GridEX2.DataSource = ds.Tables("paterncombo")

    End Sub
    ''' <summary>
    ''' Feeds GridEX1 for the right-hand course; reloading clears paterncombo1, which drops its
    ''' pending Added and Deleted rows, so moves not yet saved are lost.
    ''' </summary>
    Private Sub getpaterncombo1()

        sql = "select Patern_Name,Patern_ID,Patern_N,Patern_Date,Patern_End from TN_Patern__Course where CompanyID = " & CompanyID & " and Course_ID ='" & Val(MultiColumnCombo3.Value) & "'" & "     "
        Try
            ds.Tables("paterncombo1").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "paterncombo1")
        GridEX1.DataSource = ds.Tables("paterncombo1")
    End Sub
    Private Sub MccCourse_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MccCourse.ValueChanged
        ' Picking the same course on both sides only shows a message, and the grid keeps the rows
        ' of its previous course.
        If MccCourse.Value = MultiColumnCombo3.Value Then
            MsgBox("หัวข้ออบรมเดียวกัน !!!กรุณาเลือกหัวข้ออบรมใหม่")
        Else
            getpaterncombo()
        End If
    End Sub
    Private Sub MultiColumnCombo3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.ValueChanged
        If MccCourse.Value = MultiColumnCombo3.Value Then
            MsgBox("หัวข้ออบรมเดียวกัน !!!กรุณาเลือกหัวข้ออบรมใหม่")
        Else
            getpaterncombo1()
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        updatepatern()
    End Sub
    ''' <summary>
    ''' Writes the moves held in paterncombo1: each Deleted row's Patern_ID gets the left-hand group
    ''' and course, and each Added row's gets the right-hand ones. For example, Patern_ID 5 loaded
    ''' under the right course and moved left is Deleted and gets MultiColumnCombo2 and MccCourse;
    ''' Patern_ID 7 moved right is Added and gets MultiColumnCombo1 and MultiColumnCombo3.
    ''' </summary>
    Private Sub updatepatern()
        Dim strT As String
        If MccCourse.Value = MultiColumnCombo3.Value Then
            MsgBox("หัวข้ออบรมเดียวกัน !!!กรุณาเลือกหัวข้ออบรมใหม่")
            Exit Sub
        End If
        ' Nothing is written unless this prompt returns True.
        If App.msgBoxNew.msgChkTranpaterncourse = True Then
            cExecute = New connExecute
            For Each dr As DataRow In ds.Tables("paterncombo1").Rows
                If dr.RowState = DataRowState.Deleted Then
                    Try
                        ' Parameters are positional, so @p1 to @p3 must be added in the order of
                        ' the ? marks.
                        strT = "update  TN_Patern__Course set Group_id = ? ,course_id = ? Where patern_id  = ?"
                        cExecute.sqlStr = strT
                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", "" & MultiColumnCombo2.Value & "")
                        cExecute.sqlParameter_Value("@p2", "NM", "" & MccCourse.Value & "")
                        ' A Deleted row has only its Original version; reading Current would
                        ' throw.
                        cExecute.sqlParameter_Value("@p3", "NM", "" & dr("Patern_ID", DataRowVersion.Original) & "")
                        cExecute.Transaction()
                        cExecute.ExecuteNonQuery()
                    Catch ex As Exception
                        ' On an error the loop stops before AcceptChanges, so rows already updated
                        ' stay written while the table keeps all its pending states.
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                ElseIf dr.RowState = DataRowState.Added Then
                    Try
                        strT = "update  TN_Patern__Course set Group_id = ? ,course_id = ? Where patern_id  = ?"
                        cExecute.sqlStr = strT
                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", "" & MultiColumnCombo1.Value & "")
                        cExecute.sqlParameter_Value("@p2", "NM", "" & MultiColumnCombo3.Value & "")
                        cExecute.sqlParameter_Value("@p3", "NM", "" & dr("Patern_ID", DataRowVersion.Current) & "")
                        cExecute.Transaction()
                        cExecute.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                End If
            Next
            ' Accepting removes the Deleted rows and marks Added ones Unchanged, so a second save
            ' sends no repeated updates.
            ds.Tables("paterncombo1").AcceptChanges()
            MsgBox("โอนข้อมูลเรียบร้อย")
        Else
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
