' Imports a sheet of course groups from an Excel file into TN_GroupCourse, shows the records
' already stored for the chosen category, and deletes again whatever a file lists. The file's data
' sits in the shared `result`, with its type in `name`. getolddata clears both whenever the
' category changes, so ing1 and deleRows act only on a file read after the last category choice.
' ing1 writes its counts and failures to Error.txt beside the executable and opens that file in
' Notepad. Button4 sends each delete to one helper per category, and each helper passes deleRows a
' parameterised statement and the column indices to bind.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dialog that Button5 uses to pick an archive to open.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

#Region "Import Detail Checkup"

    ''' <summary>
    ''' Adds each data row of the file (column 0 as code, column 1 as name) to TN_GroupCourse. It
    ''' counts rows that went in and rows that did not, and reports both in Error.txt.
    ''' </summary>
    Private Sub ing1()
        If GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If mccHealthType.Text = "" Then
            MessageBox.Show("กรุณาเลือกประเภทการตรวจ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' FileMode.Create empties any earlier Error.txt, so the log holds only this run.
        ' FileShare.Read lets other programs read the file while it is being written.
        Dim fsstic As New FileStream(Application.StartupPath & "\Error.txt", FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim sw As New StreamWriter(fsstic)
        Try
        Dim LE As New List(Of ListError)
        ' Only a file whose `name` is "xlsx" or ".xls" is imported. Any other value skips the loop
        ' and writes nothing to the log.
        Select Case name
            Case "xlsx", ".xls"
                Dim J As Integer = result.Tables(0).Columns.Count() - 1
                Dim ary(J) As String
                Dim i As Integer = 0
                ' total(0) is the row count including the heading row, and total(1) is the number
                ' of data rows handled so far; together they drive the progress bar.
                Dim total(2) As Long
                total(0) = 0 : total(1) = 0 : total(2) = 0
                XtraProgressBar1.BarValue = 0
                total(0) = result.Tables(0).Rows.Count
                xgp1.Visible = True
                xgp2.Visible = True
                ' No moves from 0 to 1 on the first row, so that heading row is skipped. No_ok and
                ' No_No count rows transferred and rows not transferred.
                Dim No As Integer = 0
                Dim No_ok As Integer = 0
                Dim No_No As Integer = 0
                sw.WriteLine("จำนวนหมวดที่โอนทั้งหมด :" & GridEX1.RowCount - 1 & " ข้อมูล")
                For Each dt As Object In result.Tables(0).Rows
                    If No > 0 Then
                        ' Data rows are processed only while the grid holds records; otherwise
                        ' they pass without counting or progress.
                        If Val(GridEX1.RecordCount) > 0 Then
                            ' check เช็คดุว่ามีการเพิ Q นี้ยัง
                            Sqlstr = "select * from TN_GroupCourse  where Group_Code = '" & Replace(dt(0) & "", "'", "''") & "' and Group_Name = '" & Replace(dt(1) & "", "'", "''") & "' "
                            Try
                                ' Clear throws if "ckH" does not exist yet, as on the first row,
                                ' and the error is ignored.
                                ds.Tables("ckH").Clear()
                            Catch ex As Exception

                            End Try
                            da.GetDataset(ds, Sqlstr, "ckH")
                            ' No group with this exact code and name exists, so the row is
                            ' inserted. The ? placeholders are positional, so @p1 carries the code
                            ' and @p2 the name.
                            If ds.Tables("ckH").Rows.Count = 0 Then
                                No_ok += 1
                                Try
                                    cExecute = New connExecute
                                    cExecute.BeginTransaction()
                                    cmdSqlStr = "Insert Into TN_GroupCourse(Group_Code,Group_Name)values(?,?)"
                                    cExecute.sqlStr = cmdSqlStr
                                    cExecute.cmdConnection()
                                    cExecute.sqlParameter_Value("@p1", "NV", dt(0) & "")
                                    cExecute.sqlParameter_Value("@p2", "NV", dt(1) & "")
                                    cExecute.Transaction()
                                    cExecute.ExecuteNonQuery()
                                    cExecute.CommitTransaction()

                                Catch ex As Exception
                                    ' The failed insert is undone, the row moves from the
                                    ' transferred count to the failed count, and its code and
                                    ' error message go to the log.
                                    cExecute.RollbackTransaction()
                                    No_ok -= 1
                                    No_No += 1
                                    sw.WriteLine(dt(0) & " : " & ex.Message)
                                End Try
                            Else
                                ' An existing match is counted as transferred first. If
                                ' msgChktranfertr returns True, the same code and name are
                                ' inserted again, and any error is rolled back without logging.
                                ' Otherwise the row is counted as failed.
                                No_ok += 1
                                If App.msgBoxNew.msgChktranfertr = True Then
                                    Try
                                        cExecute = New connExecute
                                        cExecute.BeginTransaction()

                                        cmdSqlStr = "Insert Into TN_GroupCourse(Group_Code,Group_Name)values(?,?)"
                                        cExecute.sqlStr = cmdSqlStr
                                        cExecute.cmdConnection()
                                        cExecute.sqlParameter_Value("@p1", "NV", dt(0) & "")
                                        cExecute.sqlParameter_Value("@p2", "NV", dt(1) & "")
                                        cExecute.Transaction()
                                        cExecute.ExecuteNonQuery()
                                        cExecute.CommitTransaction()

                                    Catch ex As Exception
                                        cExecute.RollbackTransaction()
                                    End Try
                                Else
                                    No_No += 1
                                    No_ok -= 1
                                End If
                            End If

                            total(1) += 1
                            If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                                ' Percentage of rows handled. For example, with 11 rows (heading
                                ' plus 10) and 5 handled, Int(5 / 11 * 100) = 45.
                                XtraProgressBar1.BarValue = Int(total(1) / total(0) * 100)
                                ' i stays 0, so the bar shows the row's first column, the group
                                ' code.
                                XtraProgressBar1.TextBegin = dt(i) & "... "
                                XtraProgressBar1.BarPerformStep(False)
                            End If
                            ' Lets the form repaint and respond between rows during a long import.
                            Application.DoEvents()
                        End If
                    Else
                        No += 1
                    End If
                Next
                sw.WriteLine("จำนวนหมวดที่โอนได้ :" & No_ok & " ข้อมูล")
                sw.WriteLine("จำนวนหมวดที่โอนไม่ได้ :" & No_No & " ข้อมูล")
                For Each Error1 As ListError In LE
                    sw.WriteLine(Error1.Person)
                Next
        End Select
        xgp1.Visible = False
        xgp2.Visible = False
        Finally
        ' Closing the writer before its stream flushes the buffered text. This runs even on an
        ' exception, but the exception still leaves the sub before the report and message below.
        sw.Close()
        fsstic.Close()
        End Try
        Dim finfo As New System.IO.FileInfo(Application.StartupPath & "\Error.txt")
        ' Whenever the import branch ran, the summary lines make the file non-empty, so the report
        ' opens after each import.
        If finfo.Length > 0 Then
            System.Diagnostics.Process.Start("notepad.exe", Application.StartupPath & "\Error.txt")
        End If
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Returns the PersonID of an active, undeleted person with code p in the current CompanyID, or
    ''' 0 when none matches. The apostrophe doubling keeps a code such as O'Neil inside the SQL
    ''' literal.
    ''' </summary>
    Public Function ckPerson(ByVal p As String)

        Try
            ds.Tables("PNT_Person").Clear()
        Catch ex As Exception

        End Try
        sqlStr = "select PersonID,PersonCode from PNT_Person where PersonCode = '" & Replace(p & "", "'", "''") & "' and CompanyID = " & CompanyID & " and resignstatus = 1 and chkdeletePerson =1"
        da.GetDataset(ds, sqlStr, "PNT_Person")
        Dim PersonID As Integer
        Try
            ' Rows(0) throws when no person matched, and the catch turns that into 0.
            PersonID = ds.Tables("PNT_Person").Rows(0)("PersonID") & ""
        Catch ex As Exception
            PersonID = 0
        End Try

        Return PersonID
    End Function
#End Region

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub GridEX1_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles GridEX1.DropDownHide
        ' Takes the column's caption and Tag from the first two values of the drop-down chosen for
        ' that column.
        GridEX1.Tables(0).Columns(sender.col).Caption = GridEX1.DropDowns(0).GetValue(0)
        GridEX1.Tables(0).Columns(sender.col).Tag = GridEX1.DropDowns(0).GetValue(1)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Runs the delete for the chosen category; any other text does nothing.
        Select Case mccHealthType.Text
            Case "หมวด"
                Call delegroup()
            Case "หัวข้อ"
                Call delecourse()
            Case "หลักสูตร"
                Call delePat()
            Case "พนักงานและหลักสูตร"
                Call delePer()
            Case "วิทยากรและหลักสูตร"
                Call deleprof()
        End Select

    End Sub

    Private Sub GetHealthType()

    End Sub

    Private Sub mccHealthType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mccHealthType.ValueChanged
        Call getolddata()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Limits the dialog to .rar files, starting in the program folder.
        OpenFileDialog1.Filter = "Picture|*.Rar"
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\"
        OpenFileDialog1.DefaultExt = "RaR"
        Dim arr As Array
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim filen2 = System.IO.Path.GetFileName(OpenFileDialog1.FileName) 'Only Name File
            ' Opens the chosen file with the program Windows associates with it.
            System.Diagnostics.Process.Start(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Mefor_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mefor.CloseUp
        TextBox2.Text = Mefor.Text
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Call ing3standard()
    End Sub

    ''' <summary>
    ''' Shows the records the chosen category already holds in GridEX1. A file read for another category is let go,
    ''' so an import reads its file again for this one.
    ''' </summary>
    Private Sub getolddata()
        ' Clearing these stops an import or delete from acting on a file read for the previous
        ' category.
        result = Nothing
        name = ""
        Select Case mccHealthType.Text
            Case "หมวด"
                sqlStr = "select Group_Code, Group_Name from TN_GroupCourse order by Group_Code"
            Case "หัวข้อ"
                sqlStr = "select TN_Course.Course_Code, TN_Course.Course_Name, TN_GroupCourse.Group_Code, TN_Course.Course_Detail " & _
                         "from TN_Course left outer join TN_GroupCourse on TN_Course.Group_ID = TN_GroupCourse.Group_ID order by TN_Course.Course_Code"
            Case "หลักสูตร"
                sqlStr = "select TN_Patern__Course.Patern_Code, TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Date, " & _
                         "TN_Patern__Course.Patern_End, COM_Company.Company_Code from TN_Patern__Course left outer join COM_Company " & _
                         "on TN_Patern__Course.Companyid = COM_Company.ID_Company order by TN_Patern__Course.Patern_Date"
            Case "พนักงานและหลักสูตร"
                sqlStr = "select TN_Patern__Course.Patern_Code, PNT_Person.PersonCode, TN_Patern__Course.Patern_Name from TN_TrainPerson " & _
                         "inner join PNT_Person on TN_TrainPerson.PersonID = PNT_Person.PersonID inner join TN_Patern__Course " & _
                         "on TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID order by TN_Patern__Course.Patern_Code, PNT_Person.PersonCode"
            Case "วิทยากรและหลักสูตร"
                sqlStr = "select TN_Patern__Course.Patern_Code, TN_Professor.Professor_Code, TN_Professor.Professor_NameT from TN_Patern_Professor " & _
                         "inner join TN_Professor on TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID inner join TN_Patern__Course " & _
                         "on TN_Patern_Professor.Patern_ID = TN_Patern__Course.Patern_ID order by TN_Patern__Course.Patern_Code"
            ' An unknown category leaves the grid as it was, although the file has already been
            ' let go.
            Case Else
                Exit Sub
        End Select
        ' A new DataSet each time keeps an earlier category's table out of the binding.
        ds_ = New DataSet
        da2.GetDataset(ds_, sqlStr, "olddata")
        GridEX1.SetDataBinding(ds_, "olddata")
        ' Rebuilds the grid columns to match the new query's columns.
        GridEX1.RetrieveStructure()
    End Sub

    ''' <summary>
    ''' Takes back from the database what the file read lists: sqlDelete runs for each row after the first (the row
    ''' the imports skip), with the row's columns cols as its values. Records still in use elsewhere stay.
    ''' </summary>
    Private Sub deleRows(ByVal sqlDelete As String, ByVal ParamArray cols() As Integer)
        ' Nothing happens until a file has been read for the current category.
        If result Is Nothing Then Exit Sub
        ' The user must confirm before any row is removed.
        If Not App.msgBoxNew.msgChkDelete() Then Exit Sub
        Dim cn As New connExecute
        Dim first As Boolean = True
        For Each dr As DataRow In result.Tables(0).Rows
            ' Skips the heading row, the same row the imports skip.
            If first Then
                first = False
            Else
                cn.sqlStr = sqlDelete
                cn.cmdConnection()
                ' Binds the listed columns in order to the ? placeholders. For deleprof, cols 0,
                ' 1, 2 give @p1 = dr(0), @p2 = dr(1) and @p3 = dr(2).
                For i As Integer = 0 To cols.Length - 1
                    cn.sqlParameter_Value("@p" & (i + 1), "NV", dr(cols(i)) & "")
                Next
                ' Each delete runs on its own, without a transaction. An exception stops the loop,
                ' but rows already deleted stay deleted and no message is shown.
                cn.ExecuteNonQuery()
            End If
        Next
        MessageBox.Show(TMsg.เสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub delegroup()
        ' A group still referenced by any TN_Course row is kept. The "is not null" filter matters
        ' because a NULL inside NOT IN makes the condition match no row.
        deleRows("delete from TN_GroupCourse where Group_Code = ? and Group_Name = ? " & _
                 "and Group_ID not in (select Group_ID from TN_Course where Group_ID is not null)", 0, 1)
    End Sub

    Private Sub delecourse()
        ' A course still referenced by a TN_Patern__Course row is kept; the null filter works as
        ' in delegroup.
        deleRows("delete from TN_Course where Course_Code = ? and Course_Name = ? " & _
                 "and Course_ID not in (select Course_ID from TN_Patern__Course where Course_ID is not null)", 0, 1)
    End Sub

    ''' <summary>Code and name are columns 0 and 19 of the course file, 2 and 3 of the standard one (CheckBox1).</summary>
    Private Sub delePat()
        Dim code As Integer = If(CheckBox1.Checked, 2, 0)
        Dim pname As Integer = If(CheckBox1.Checked, 3, 19)
        ' A pattern that any TN_TrainPerson row still uses is kept.
        deleRows("delete from TN_Patern__Course where Patern_Code = ? and Patern_Name = ? " & _
                 "and Patern_ID not in (select Patern_ID from TN_TrainPerson where Patern_ID is not null)", code, pname)
    End Sub

    Private Sub delePer()
        ' Removes every enrolment link between the pattern with the code in column 0 and the
        ' person with the code in column 1.
        deleRows("delete from TN_TrainPerson where Patern_ID in (select Patern_ID from TN_Patern__Course where Patern_Code = ?) " & _
                 "and PersonID in (select PersonID from PNT_Person where PersonCode = ?)", 0, 1)
    End Sub

    Private Sub deleprof()
        ' Matches the professor by both code (column 1) and Professor_NameT (column 2) before
        ' removing the link to the pattern in column 0.
        deleRows("delete from TN_Patern_Professor where Patern_ID in (select Patern_ID from TN_Patern__Course where Patern_Code = ?) " & _
                 "and Professor_ID in (select Professor_ID from TN_Professor where Professor_Code = ? and Professor_NameT = ?)", 0, 1, 2)
    End Sub
End Class
