' Imports the rows of result.Tables(0) into database tables when name is "xlsx" or ".xls". ing5
' adds instructors and links them to course patterns, and ing2 adds courses tied to a group and a
' company. Both skip the first table row as a header and look up existing records through da or
' da_Find into named tables of the shared dataset ds. Each insert goes through connExecute in its
' own transaction, while a progress bar is stepped and Application.DoEvents keeps the form
' responsive. Afterwards each writes total, imported and failed counts to Error.txt in the startup
' folder, opens that file in Notepad when it has content, and shows a completion message.
#Region " Imports "
Imports System.IO
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports System.Threading.Thread

#End Region

Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each data row, every pattern whose code matches column 0 is handled. The method makes
    ''' sure a professor with the code and name in columns 1 and 2 exists, inserting one from
    ''' columns 1 to 8 if not. It then links that professor to the pattern in TN_Patern_Professor
    ''' unless the pair is already there. no counts pattern passes handled and ik counts failed
    ''' professor inserts.
    ''' </summary>
    Private Sub ing5()
        ' Returning here happens before Error.txt is opened, so the report from an earlier import
        ' stays as it was.
        If GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' One connExecute serves every insert of this import; each insert begins and then commits
        ' or rolls back its own transaction on it.
        cExecute = New connExecute
        ' FileMode.Create truncates any report left by an earlier import.
        Dim Myfile As New FileStream(Application.StartupPath & "\Error.txt", FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim Mywrite As New StreamWriter(Myfile)
        Dim lstError As New List(Of ListError)

        ' For any other value of name nothing is imported or written, Notepad is not opened, and
        ' the completion message still appears.
        Select Case name
            Case "xlsx", ".xls"

                Dim ncol As Integer = result.Tables(0).Columns.Count - 1
                Dim array(ncol) As String
                Dim n As Integer = 0

                Dim T(2) As Long
                T(0) = 0 : T(1) = 0 : T(2) = 0
                XtraProgressBar1.BarValue = 0
                ' T(0) counts every table row, header included, and is the divisor for the
                ' progress percentage.
                T(0) = result.Tables(0).Rows.Count

                xgp1.Visible = True
                xgp2.Visible = True

                Dim i As Integer = 0
                Dim ik As Integer = 0
                Dim no As Integer = 0

                ' The reported total leaves out the header row; for example, 11 grid rows are
                ' reported as 10.
                Mywrite.WriteLine("จำนวนหัวข้อที่โอนทั้งหมด :" & (GridEX1.RowCount - 1) & " ข้อมูล")

                For Each dr2 As Object In result.Tables(0).Rows
                    ' i is 0 only for the first row, which is skipped as a header; the Else branch
                    ' raises i, so every later row is processed.
                    If i > 0 Then
                        ' This is checked per row; with no grid records a row gets no lookup and
                        ' no progress step.
                        If Val(GridEX1.RecordCount) > 0 Then
                            Dim Pattern_id As Integer
                            ' Appending "" turns DBNull into an empty string, and doubling single
                            ' quotes keeps a code such as O'B intact as O''B inside the SQL
                            ' literal.
                            sql = "select patern_id from TN_Patern__Course where  Patern_Code = '" & Replace(dr2(0) & "", "'", "''") & "'"
                            ' On the first call the table may not yet exist in ds, so ds.Tables
                            ' returns Nothing and Clear throws; the empty Catch absorbs that.
                            ' Clearing stops rows from the previous row's query from lingering.
                            Try
                                ds.Tables("ID_Company1").Clear()
                            Catch ex As Exception

                            End Try
                            Try
                                da_Find.GetDataset(ds, sql, "ID_Company1")
                                ' This throws when no pattern matches; when a match exists,
                                ' Pattern_id is set again from each row in the loop below.
                                Pattern_id = ds.Tables("ID_Company1").Rows(0).Item("patern_id")
                            Catch ex As Exception

                            End Try

                            ' The body runs once per matching pattern. With no match it never
                            ' runs, so the row adds to neither no nor ik, although progress still
                            ' advances.
                            For Each _dr As DataRow In ds.Tables("ID_Company1").Rows
                                Pattern_id = _dr("patern_id")


                                ' p stays 0 when no professor matches, and the link step below
                                ' reads that as a professor inserted in this pass.
                                Dim p As Integer = 0
                                sqlStr = "select Professor_ID from TN_Professor  where Professor_Code = '" & Replace(dr2(1) & "", "'", "''") & "' and Professor_NameT = '" & Replace(dr2(2) & "", "'", "''") & "' "
                                Try
                                    ds.Tables("ckH").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da.GetDataset(ds, sqlStr, "ckH")
                                    p = ds.Tables("ckH").Rows(0).Item("Professor_ID")
                                Catch ex As Exception

                                End Try
                                ' A professor is treated as missing unless both the code and the
                                ' exact name match, so the same code with another name also leads
                                ' to an insert.
                                If ds.Tables("ckH").Rows.Count = 0 Then
                                    no += 1
                                    Dim f As Double
                                    ' Comeout is 0 when column 3 is blank after trimming, DBNull
                                    ' included, and 1 otherwise; for example, "x" gives 1 and "  "
                                    ' gives 0.
                                    If Trim(dr2(3) & "") = "" Then
                                        f = 0
                                    Else
                                        f = 1
                                    End If

                                    Try


                                        cExecute.BeginTransaction()
                                        ' Values are added in the column list's order to match the
                                        ' positional ? markers: code, name, the Comeout flag, then
                                        ' columns 4 to 8 as telephone, education, fax, position
                                        ' and skill.
                                        cmdsqlStr = "Insert Into TN_Professor(Professor_Code,Professor_NameT,Comeout,Professor_Tel,Professor_Education,Professor_Fax,Professor_Position,Professor_Skill)" _
                                                        & "values(?,?,?,?,?,?,?,?)"

                                        cExecute.sqlStr = cmdsqlStr
                                        cExecute.cmdConnection()
                                        cExecute.sqlParameter_Value("@p1", "NV", dr2(1) & "")
                                        cExecute.sqlParameter_Value("@p2", "NV", dr2(2) & "")
                                        cExecute.sqlParameter_Value("@p3", "B", f)
                                        cExecute.sqlParameter_Value("@p4", "NV", dr2(4) & "")
                                        cExecute.sqlParameter_Value("@p5", "NV", dr2(5) & "")
                                        cExecute.sqlParameter_Value("@p6", "NV", dr2(6) & "")
                                        cExecute.sqlParameter_Value("@p7", "NV", dr2(7) & "")
                                        cExecute.sqlParameter_Value("@p8", "NV", dr2(8) & "")

                                        ' Every insert here follows the same call order:
                                        ' BeginTransaction, sqlStr, cmdConnection, the parameters,
                                        ' Transaction, ExecuteNonQuery, then CommitTransaction.
                                        cExecute.Transaction()
                                        cExecute.ExecuteNonQuery()
                                        cExecute.CommitTransaction()

                                    Catch ex As Exception
                                        ' The earlier no += 1 is undone and the failure counted in
                                        ' ik. Continue For moves to the next pattern of the inner
                                        ' loop, so no link is attempted for this one.
                                        cExecute.RollbackTransaction()
                                        ik += 1
                                        no -= 1
                                        Continue For
                                    End Try
                                Else
                                    ' A professor who already exists still counts as handled for
                                    ' this pattern.
                                    no += 1
                                End If
                                ' After an insert p is still 0 here, so this checks for a link
                                ' with Professor_ID 0; the real ID is only fetched inside the
                                ' insert branch below.
                                sql = "select Patern_Professor_ID  from TN_Patern_Professor where Patern_id = " & Pattern_id & _
                                                         "  and Professor_ID = " & p & " "
                                Try
                                    ds.Tables("gid").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "gid")

                                    ' When the link already exists nothing is inserted, so
                                    ' importing the same row again adds no duplicate link.
                                    If ds.Tables("gid").Rows.Count = 0 Then
                                        Try

                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "Insert Into TN_Patern_Professor(Patern_ID,Professor_ID)" _
                                                            & "values(?,?)"

                                            ' The highest Professor_ID is taken as the professor
                                            ' inserted above, so this depends on that insert
                                            ' having produced the largest ID.
                                            If p = 0 Then
                                                sql = "select max (Professor_ID) as ho from TN_Professor "
                                                Try
                                                    ds.Tables("gid222").Clear()
                                                Catch ex As Exception

                                                End Try
                                                da_Find.GetDataset(ds, sql, "gid222")
                                                p = ds.Tables("gid222").Rows(0).Item("ho")
                                            End If

                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            ' Pattern first, professor second, matching the order
                                            ' of (Patern_ID,Professor_ID).
                                            cExecute.sqlParameter_Value("@p1", "NM", Pattern_id)
                                            cExecute.sqlParameter_Value("@p2", "NM", CInt(p))

                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()

                                        Catch ex As Exception
                                            ' A failed link insert is rolled back without touching
                                            ' no or ik, so the professor still counts as imported.
                                            cExecute.RollbackTransaction()
                                        End Try

                                    End If

                                Catch ex As Exception

                                End Try


                            Next

                            ' T(1) advances once per Excel row, after all its patterns. For 101
                            ' table rows (a header plus 100 data rows), the 50th data row gives
                            ' Int(50 / 101 * 100) = Int(49.50) = 49.
                            T(1) = T(1) + 1
                            If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                                XtraProgressBar1.BarValue = Int(T(1) / T(0) * 100)

                                ' n stays 0, so the label shows the row's first column.
                                XtraProgressBar1.TextBegin = dr2(n) & "... "

                                XtraProgressBar1.BarPerformStep(False)
                            End If
                            ' Letting queued window messages run keeps the form repainting during
                            ' the synchronous loop.
                            Application.DoEvents()
                        End If
                    Else
                        i = i + 1
                    End If
                Next

                Mywrite.WriteLine("จำนวนหัวข้อที่โอนได้ :" & no & " ข้อมูล")
                Mywrite.WriteLine("จำนวนหัวข้อที่โอนไม่ได้ :" & ik & " ข้อมูล")

                For Each str As ListError In lstError
                    Mywrite.WriteLine(str.Person)
                Next


        End Select

        xgp1.Visible = False
        xgp2.Visible = False

        'ตรวจสอบความยาวของไฟล์
        Mywrite.Close()
        Myfile.Close()

        ' The writer was closed above first, so buffered text has reached disk before Length is
        ' read.
        Dim file1 As New FileInfo(Application.StartupPath & "\Error.txt")
        If file1.Length > 0 Then
            Process.Start("notepad.exe", Application.StartupPath & "\Error.txt")
        End If

        ' This message is shown whatever the counts, even when no row was imported.
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Columns are read as 0 course code, 1 name, 2 group code, 3 detail and 4 company code. The
    ''' group and company IDs are resolved first, then a TN_Course row is inserted when no course
    ''' has the same code and name. For an existing course the user is asked, and a confirmation
    ''' inserts another row with that code and name rather than updating the old one.
    ''' </summary>
    Private Sub ing2()
        If GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' FileMode.Create truncates any earlier report here as well.
        Dim Myfile As New FileStream(Application.StartupPath & "\Error.txt", FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim Mywrite As New StreamWriter(Myfile)
        Dim lstError As New List(Of ListError)

        Select Case name
            Case "xlsx", ".xls"

                Dim ncol As Integer = result.Tables(0).Columns.Count - 1
                Dim array(ncol) As String
                Dim n As Integer = 0

                Dim T(2) As Long
                T(0) = 0 : T(1) = 0 : T(2) = 0
                XtraProgressBar1.BarValue = 0
                T(0) = result.Tables(0).Rows.Count

                xgp1.Visible = True
                xgp2.Visible = True

                Dim i As Integer = 0
                Dim ik As Integer = 0
                Dim no As Integer = 0

                Mywrite.WriteLine("จำนวนหัวข้อที่โอนทั้งหมด :" & (GridEX1.RowCount - 1) & " ข้อมูล")

                For Each dr2 As Object In result.Tables(0).Rows
                    If i > 0 Then
                        If Val(GridEX1.RecordCount) > 0 Then
                            ' These are declared without an initializer inside the loop, so VB
                            ' keeps their values from the previous row. A failed group or company
                            ' lookup marks the row as failed, so no course is inserted with a
                            ' stale ID.
                            Dim Group_ID As Integer
                            Dim get_id_org As Integer
                            ' Only the number of rows this returns is used, to tell a new course
                            ' from an existing one.
                            sqlStr = "select * from TN_Course  where Course_Code = '" & Replace(dr2(0) & "", "'", "''") & "' and Course_Name = '" & Replace(dr2(1) & "", "'", "''") & "' "
                            Try
                                ds.Tables("ckH").Clear()
                            Catch ex As Exception

                            End Try

                            da.GetDataset(ds, sqlStr, "ckH")
                            ' The flag is reset for each row, so one row's failed lookup does not
                            ' block the next.
                            Dim lookupFailed As Boolean = False
                                sql = "select Group_ID  from TN_GroupCourse where Group_code = '" & Replace(dr2(2) & "", "'", "''") & "'  "
                                Try
                                    ds.Tables("gid").Clear()
                                Catch ex As Exception

                                End Try
                                Try

                                    da_Find.GetDataset(ds, sql, "gid")
                                    ' When no group has this code, Rows(0) throws and the row is
                                    ' marked failed.
                                    Group_ID = ds.Tables("gid").Rows(0).Item(0)
                                Catch ex As Exception
                                    lookupFailed = True

                                End Try
                                sql = "select ID_Company from COM_Company where  Company_code = '" & Replace(dr2(4) & "", "'", "''") & "'"
                                Try
                                    ds.Tables("ID_Company1").Clear()
                                Catch ex As Exception

                                End Try
                                Try

                                    da_Find.GetDataset(ds, sql, "ID_Company1")
                                    ' A company code with no match fails the same way and also
                                    ' marks the row.
                                    get_id_org = ds.Tables("ID_Company1").Rows(0).Item(0)


                                Catch ex As Exception
                                    lookupFailed = True
                                End Try

                            ' Each processed row lands in exactly one counter. A failed lookup
                            ' adds to ik, a new course or a confirmed duplicate adds to no, and a
                            ' declined duplicate moves to ik. For example, 10 data rows with 2
                            ' unknown groups and 1 declined duplicate give no = 7 and ik = 3.
                            If lookupFailed Then
                                ik += 1
                            ElseIf ds.Tables("ckH").Rows.Count = 0 Then
                                no += 1
                                Try

                                    ' A fresh connExecute is created for each course insert.
                                    cExecute = New connExecute
                                    cExecute.BeginTransaction()
                                    cmdsqlStr = "Insert Into TN_Course(Course_Code,Course_Name,Course_Detail,Group_ID,Companyid)" _
                                                    & "values(?,?,?,?,?)"

                                    cExecute.sqlStr = cmdsqlStr
                                    cExecute.cmdConnection()
                                    cExecute.sqlParameter_Value("@p1", "NV", dr2(0) & "")
                                    cExecute.sqlParameter_Value("@p2", "NV", dr2(1) & "")
                                    cExecute.sqlParameter_Value("@p3", "NV", dr2(3) & "")
                                    cExecute.sqlParameter_Value("@p4", "NM", Group_ID)
                                    cExecute.sqlParameter_Value("@p5", "NM", get_id_org)

                                    cExecute.Transaction()
                                    cExecute.ExecuteNonQuery()
                                    cExecute.CommitTransaction()

                                Catch ex As Exception
                                    ' The rollback leaves no already raised, so a failed insert
                                    ' still counts as imported.
                                    cExecute.RollbackTransaction()
                                End Try
                            Else
                                no += 1
                                ' The question is asked once for every row whose course already
                                ' exists.
                                If App.msgBoxNew.msgChktranfertr() Then
                                    Try

                                        cExecute = New connExecute
                                        cExecute.BeginTransaction()
                                        cmdsqlStr = "Insert Into TN_Course(Course_Code,Course_Name,Course_Detail,Group_ID,Companyid)" _
                                                        & "values(?,?,?,?,?)"

                                        cExecute.sqlStr = cmdsqlStr
                                        cExecute.cmdConnection()
                                        cExecute.sqlParameter_Value("@p1", "NV", dr2(0) & "")
                                        cExecute.sqlParameter_Value("@p2", "NV", dr2(1) & "")
                                        cExecute.sqlParameter_Value("@p3", "NV", dr2(3) & "")
                                        ' Group_ID and get_id_org hold this row's own lookups made
                                        ' above.
                                        cExecute.sqlParameter_Value("@p4", "NM", Group_ID)
                                        cExecute.sqlParameter_Value("@p5", "NM", get_id_org)

                                        cExecute.Transaction()
                                        cExecute.ExecuteNonQuery()
                                        cExecute.CommitTransaction()

                                    Catch ex As Exception
                                        cExecute.RollbackTransaction()
                                    End Try
                                Else
                                    ' This undoes the no += 1 above, so a declined duplicate
                                    ' counts only as a failure.
                                    ik += 1
                                    no -= 1
                                End If
                            End If

                            T(1) = T(1) + 1
                            If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                                ' The percentage is derived the same way as in ing5, with T(0)
                                ' including the header row.
                                XtraProgressBar1.BarValue = Int(T(1) / T(0) * 100)

                                XtraProgressBar1.TextBegin = dr2(n) & "... "

                                XtraProgressBar1.BarPerformStep(False)
                            End If
                            Application.DoEvents()
                        End If
                    Else
                        i = i + 1
                    End If
                Next

                Mywrite.WriteLine("จำนวนหัวข้อที่โอนได้ :" & no & " ข้อมูล")
                Mywrite.WriteLine("จำนวนหัวข้อที่โอนไม่ได้ :" & ik & " ข้อมูล")

                For Each str As ListError In lstError
                    Mywrite.WriteLine(str.Person)
                Next


        End Select

        ' The progress panels are hidden even when name matched neither extension.
        xgp1.Visible = False
        xgp2.Visible = False

        'ตรวจสอบความยาวของไฟล์
        Mywrite.Close()
        Myfile.Close()

        ' The report opens in Notepad only when something was written, which happens only for a
        ' handled extension.
        Dim file1 As New FileInfo(Application.StartupPath & "\Error.txt")
        If file1.Length > 0 Then
            Process.Start("notepad.exe", Application.StartupPath & "\Error.txt")
        End If

        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
