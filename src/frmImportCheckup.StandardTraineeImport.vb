' Imports trainee enrolments from a loaded Excel sheet: each data row after the first gives a
' person code, a course name, start and end dates and optionally a lecturer name. For each row the
' code rebuilds the two dates, skips people already enrolled in that course with those dates,
' finds the existing course and the person, inserts a TN_TrainPerson row, then makes sure the
' lecturer exists and is linked to the course. All queries reuse the shared ds dataset, the da and
' da_Find adapters and one cExecute. The counts go to Error.txt beside the executable, which opens
' in Notepad when it has content.
Imports System.IO
Imports System.Text
Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Text picks how the person code from column 0 is formatted before the person lookup:
    ''' "spsc" and "sus" have their own padding rules, and any other value uses the trimmed code.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Works only on the "xlsx" or ".xls" branch of name, reading rows from result.Tables(0); the
    ''' grid is only checked so that something has been loaded.
    ''' </summary>
    Private Sub ing4standard()
        If GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' FileMode.Create empties the log from the previous run, and FileShare.Read lets Notepad
        ' or another reader open it while it is still being written.
        Dim sw As FileStream = New FileStream(Application.StartupPath & "\Error.txt", FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim writer As StreamWriter = New StreamWriter(sw)
        Dim dataE As New List(Of ListError) 'List

        Try
        Select Case name
            ' Any other value of name skips the import entirely, leaving Error.txt empty, so no
            ' Notepad window opens at the end.
            Case "xlsx", ".xls"
                Dim col As Integer
                col = result.Tables(0).Columns.Count - 1
                Dim columnName(col) As String
                Dim i As Integer = 0
                ' Index 0 holds the total row count including the header row, and index 1 counts
                ' the rows processed so far; together they drive the progress bar.
                Dim percenPB(2) As Long

                percenPB(0) = 0
                percenPB(1) = 0
                percenPB(2) = 0
                XtraProgressBar1.BarValue = 0

                percenPB(0) = result.Tables(0).Rows.Count

                xgp1.Visible = True
                xgp2.Visible = True

                ' a only tells the header row apart, b counts rows treated as transferred, and c
                ' counts rows that could not be transferred because the course or the person was
                ' not found.
                Dim a As Integer = 0
                Dim b As Integer = 0
                Dim c As Integer = 0
                Dim tempPath As String = Application.StartupPath & "\new.xls"
                Dim dtt As New DataTable
                ' One connExecute instance is shared by every insert in the loop, and each insert
                ' opens and closes its own transaction on it.
                cExecute = New connExecute
                Try
                    ' Rewrites new.xls with a single heading line (append is False); any I/O error
                    ' here is ignored and does not stop the import.
                    Dim writejx As New StreamWriter(tempPath, False, Encoding.Default)
                    writejx.WriteLine("วันที่")
                    writejx.Close()
                Catch ex As Exception
                End Try

                Dim countdatewrong As Integer = 0

                Dim countRow As Integer = 1
                Dim jkl As Integer = 1
                Dim lsError As String
                Dim p1_p As Integer
                Dim p1_id As Integer
                ' The total is the grid row count minus one, leaving out the header row.
                writer.WriteLine("จำนวนหลักสูตรที่โอนทั้งหมด :" & GridEX1.RowCount - 1 & " ข้อมูล")
                Dim countTclass, countPcourse As Integer
                For Each row As Object In result.Tables(0).Rows
                    ' The first row is taken as the sheet's header. It only increments a, so every
                    ' later row goes through the import branch.
                    If a > 0 Then

                        ' When the grid reports no records, the row is counted as transferred
                        ' without touching the database.
                        If Val(GridEX1.RecordCount) > 0 Then

                            Dim check() As String
                            Dim YearIN As Date = Nothing
                            Dim YearIN2 As Date = Nothing
                            Dim lsYearIN As String
                            Dim lsYearIN2 As String
                            Try
                                ' Column 4 holds the start date as d/m/y text. For example,
                                ' "12/5/2563" has a year above 2500 and becomes 2020, while
                                ' "12/5/63" is below 100 and becomes 2063, before New Date(2020,
                                ' 5, 12) is built.
                                lsYearIN = row(4) & ""
                                lsYearIN2 = ""

                                If lsYearIN <> "" Then
                                    check = lsYearIN.Split("/")
                                    Try
                                        Select Case True
                                            ' check(2) is a string, so VB converts it to a number
                                            ' for these comparisons. Years from 100 to 2500 pass
                                            ' through unchanged.
                                            Case check(2) > 2500
                                                check(2) = check(2) - 543
                                            Case check(2) < 100
                                                check(2) = check(2) + 2000
                                        End Select
                                        YearIN = New Date(check(2), check(1), check(0))

                                        lsYearIN2 = check(0) & "/" & check(1) & "/" & check(2)
                                    Catch ex As Exception
                                        ' A bad date (too few parts or an impossible day or month)
                                        ' is recorded in lsError and countdatewrong, and YearIN
                                        ' keeps its Nothing value, so the queries below compare
                                        ' against the converted default date.
                                        If dtt.Rows.Count >= jkl Then dtt.Rows(jkl - 1).SetColumnError(0, "วันที่ผิด")
                                        lsError = lsError + CStr(jkl) & " : " & ex.Message
                                        countdatewrong += 1
                                    End Try
                                Else
                                    lsYearIN2 = ""
                                End If
                            Catch ex As Exception
                                ' Only reached if reading the cell as text throws; the raw cell
                                ' value is then handed to ConvertDate instead.
                                YearIN = ConvertDate(row(4))
                            End Try
                            Try
                                ' Column 6 holds the end date and goes through the same year rules
                                ' as the start date, giving YearIN2.
                                lsYearIN = row(6) & ""
                                lsYearIN2 = ""

                                If lsYearIN <> "" Then
                                    check = lsYearIN.Split("/")
                                    Try
                                        Select Case True
                                            Case check(2) > 2500
                                                check(2) = check(2) - 543
                                            Case check(2) < 100
                                                check(2) = check(2) + 2000
                                        End Select
                                        YearIN2 = New Date(check(2), check(1), check(0))

                                        lsYearIN2 = check(0) & "/" & check(1) & "/" & check(2)
                                    Catch ex As Exception
                                        If dtt.Rows.Count >= jkl Then dtt.Rows(jkl - 1).SetColumnError(0, "วันที่ผิด")
                                        lsError = lsError + CStr(jkl) & " : " & ex.Message
                                        countdatewrong += 1
                                    End Try
                                Else
                                    lsYearIN2 = ""
                                End If
                            Catch ex As Exception
                                YearIN2 = ConvertDate(row(6))
                            End Try

                            ' Looks for an existing enrolment that matches on person code, course
                            ' name and both dates. Quotes in the cell values are doubled so the
                            ' text stays inside the SQL literals.
                            sqlStr = "SELECT     PNT_Person.PersonCode, TN_Patern__Course.Patern_Code, TN_TrainPerson.Patern_ID, TN_TrainPerson.PersonID " &
                            "FROM         TN_TrainPerson LEFT OUTER JOIN                      " & _
                                                  "PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN                      " & _
                                                  "TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " &
                            "where PNT_Person.PersonCode = '" & Trim(CStr(row(0)).Replace("'", "''") & "") & "' " &
                            "and TN_Patern__Course.patern_Name = '" & CStr(row(3)).Replace("'", "''") & "'" &
                            " and TN_Patern__Course.Patern_date = '" & ConvertDate(YearIN) & "'" &
                            " and TN_Patern__Course.Patern_End = '" & ConvertDate(YearIN2) & "' "

                            Try
                                ' Clearing the named table before each fill stops rows from
                                ' earlier iterations from building up. The empty Catch covers the
                                ' first pass, when the table does not exist yet.
                                ds.Tables("ckH").Clear()
                            Catch : End Try
                            da.GetDataset(ds, sqlStr, "ckH")
                            ' Only people not yet enrolled in this course with these dates are
                            ' imported. Rows that already match fall through without adding to b
                            ' or c.
                            If ds.Tables("ckH").Rows.Count = 0 Then
                                Try
                                    p1_p = ds.Tables("ckH").Rows(0)("patern_id")
                                Catch : End Try
                                '********************ไม่ซ้ำ หลักสูตร,ID คน เพิ่มข้อมูล

                                'นี่คือเช็ค หลักสูตรซ้ำมั่ย
                                sqlStr = "SELECT   patern_id,patern_N FROM   TN_Patern__Course where TN_Patern__Course.patern_Name = '" & CStr(row(3)).Replace("'", "''") & "' and TN_Patern__Course.Patern_date = '" & ConvertDate(YearIN) & "' and TN_Patern__Course.Patern_End = '" & ConvertDate(YearIN2) & "' "
                                ' The course itself is never created here; it has to exist already
                                ' with the same name and dates to receive the trainee.
                                Try
                                    ds.Tables("ckHee").Clear()
                                Catch : End Try
                                da.GetDataset(ds, sqlStr, "ckHee")
                                ' If no course matches, the row is counted as not transferred
                                ' and skipped.
                                Try
                                    p1_p = ds.Tables("ckHee").Rows(0)("patern_id")
                                Catch
                                    c = c + 1
                                    Continue For
                                End Try

                                If TextBox3.Text = "spsc" Then
                                    ' With "spsc" the raw code is left-padded with zeros to 5
                                    ' characters, for example "1234" becomes "01234"; it is not
                                    ' trimmed first.
                                    sql = "select personID ,CompanyID  from PNT_Person where PersonCode = '" & CStr(row(0)).PadLeft(5, "0"c).Replace("'", "''") & "'  "
                                Else
                                    sql = "select personID ,CompanyID  from PNT_Person where PersonCode = '" & Trim(row(0)).Replace("'", "''") & "'  "
                                    If TextBox3.Text = "sus" Then
                                        ' With "sus", a 7-character code is padded to 8 and an
                                        ' 8-character code to 9, for example "1234567" becomes
                                        ' "01234567". Other lengths keep the trimmed code from the
                                        ' line above.
                                        If CStr(row(0)).Length = 7 Then
                                            sql = "select personID ,CompanyID  from PNT_Person where PersonCode = '" & CStr(row(0)).PadLeft(8, "0"c).Replace("'", "''") & "'  "
                                        End If
                                        If CStr(row(0)).Length = 8 Then
                                            sql = "select personID ,CompanyID  from PNT_Person where PersonCode = '" & CStr(row(0)).PadLeft(9, "0"c).Replace("'", "''") & "'  "
                                        End If
                                    End If
                                End If

                                Try
                                    ds.Tables("gid").Clear()
                                Catch : End Try
                                Try
                                    ' If the person code matches nobody, Rows(0) throws, the row
                                    ' counts as not transferred, and the loop moves to the next
                                    ' row.
                                    da_Find.GetDataset(ds, sql, "gid")
                                    p1_id = ds.Tables("gid").Rows(0)("personID")
                                Catch ex As Exception
                                    c = c + 1
                                    p1_id = 0
                                    Continue For
                                End Try

                                Try
                                    cExecute.BeginTransaction()

                                    ' The placeholders are positional, so the sqlParameter_Value
                                    ' calls below must stay in the same order as the column list;
                                    ' the "@pN" names do not decide the binding.
                                    cmdsqlStr = "Insert Into TN_TrainPerson ( Patern_id,Personid,Tmp_status,Chkweb,Hweb,PersonTrain_Grade,tmp_personid,Reason)" _
                                                & "values(?,?,?,?,?,?,?,?)"
                                    cExecute.sqlStr = cmdsqlStr
                                    cExecute.cmdConnection()
                                    cExecute.sqlParameter_Value("@p1", "NM", p1_p)
                                    cExecute.sqlParameter_Value("@p2", "NM", p1_id)
                                    cExecute.sqlParameter_Value("@p3", "B", 1) ' Tmp_status คำนวณ checkup
                                    cExecute.sqlParameter_Value("@p4", "B", 0) ' chkweb
                                    cExecute.sqlParameter_Value("@p5", "B", 0)
                                    cExecute.sqlParameter_Value("@p6", "NV", "")
                                    cExecute.sqlParameter_Value("@p7", "NM", 0) ' tmp_personid
                                    cExecute.sqlParameter_Value("@p8", "NV", "") ' reason
                                    ' Every insert in this method uses the same call order:
                                    ' BeginTransaction, set sqlStr, cmdConnection, add parameters,
                                    ' Transaction, ExecuteNonQuery, CommitTransaction.
                                    cExecute.Transaction()
                                    cExecute.ExecuteNonQuery()
                                    cExecute.CommitTransaction()
                                    countRow = 1
                                    b += 1
                                Catch ex As Exception
                                    MsgBox("มีข้อมูลที่ผิดพลาด " & ex.Message & "!!!")
                                    ' After the error message, msgChkout decides whether to stop.
                                    ' True rolls back, hides the progress panels, closes the log
                                    ' and leaves without the summary or Notepad. False rolls back
                                    ' and carries on, and the lecturer step below still runs for
                                    ' this row.
                                    If App.msgBoxNew.msgChkout() = True Then
                                        cExecute.RollbackTransaction()
                                        xgp1.Visible = False
                                        xgp2.Visible = False
                                        writer.Close()
                                        sw.Close()
                                        Exit Sub
                                    Else
                                        cExecute.RollbackTransaction()
                                    End If
                                End Try

                                ' เพิ่มข้อมูลวิทยากร
                                If Trim(row(11) & "") = "" Then
                                Else
                                    ' Column 11 is the lecturer's name. It is looked up by exact
                                    ' name in TN_Professor, and a hit leaves that lecturer's ID in
                                    ' p1_id.
                                    sqlStr = "select Professor_ID " &
                                "from TN_Professor " &
                                " where Professor_NameT = '" & CStr(row(11)).Replace("'", "''") & "'  "
                                    Try
                                        ds.Tables("ckH").Clear()
                                    Catch : End Try
                                    Try
                                        da.GetDataset(ds, sqlStr, "ckH")
                                        p1_id = ds.Tables("ckH").Rows(0)("Professor_ID")
                                    Catch : End Try

                                    If ds.Tables("ckH").Rows.Count = 0 Then


                                        Try
                                            ' Adds the unknown lecturer. A failure is rolled back
                                            ' silently, and the link step below runs regardless.
                                            cExecute.BeginTransaction()

                                            cmdsqlStr = "Insert Into TN_Professor(Professor_NameT)" _
                                                        & "values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", row(11) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                        Catch ex As Exception
                                            cExecute.RollbackTransaction()
                                        End Try
                                        Try
                                            cExecute.BeginTransaction()

                                            cmdsqlStr = "Insert Into TN_Patern_Professor(Patern_ID,Professor_ID)" _
                                                        & "values(?,?)"

                                            ' The new lecturer's ID is taken as the largest
                                            ' Professor_ID, so this assumes the row just inserted
                                            ' holds the highest ID in the table.
                                            sql = "select max (Professor_ID) as ho from TN_Professor "
                                            Try
                                                ds.Tables("gid222").Clear()
                                            Catch : End Try
                                            da_Find.GetDataset(ds, sql, "gid222")
                                            p1_id = ds.Tables("gid222").Rows(0)("ho")

                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NM", p1_p)
                                            cExecute.sqlParameter_Value("@p2", "NM", p1_id)
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                        Catch ex As Exception
                                            cExecute.RollbackTransaction()
                                        End Try
                                    Else
                                        ''#################### Patern_Professor
                                        sqlStr = "select Professor_ID " &
                                        "from TN_Patern_Professor " &
                                        " where patern_id = " & p1_p & " and Professor_ID = " & p1_id & " "
                                        Try
                                            ds.Tables("ckH").Clear()
                                        Catch : End Try
                                        Try
                                            da.GetDataset(ds, sqlStr, "ckH")
                                            p1_id = ds.Tables("ckH").Rows(0)("Professor_ID")
                                        Catch : End Try

                                        ' No existing link was found, so one is inserted with the
                                        ' course ID from p1_p and the lecturer ID still held in
                                        ' p1_id.
                                        If ds.Tables("ckH").Rows.Count = 0 Then
                                            Try
                                                cExecute.BeginTransaction()

                                                cmdsqlStr = "Insert Into TN_Patern_Professor(Patern_ID,Professor_ID)" _
                                                            & "values(?,?)"
                                                cExecute.sqlStr = cmdsqlStr
                                                cExecute.cmdConnection()
                                                cExecute.sqlParameter_Value("@p1", "NM", p1_p)
                                                cExecute.sqlParameter_Value("@p2", "NM", p1_id)
                                                cExecute.Transaction()
                                                cExecute.ExecuteNonQuery()
                                                cExecute.CommitTransaction()
                                            Catch ex As Exception
                                                cExecute.RollbackTransaction()
                                            End Try

                                        End If
                                    End If
                                End If
                            End If
                        Else
                            b += 1
                        End If
                        ' Worked example: with 101 rows (header included), after 50 data rows the
                        ' bar shows Int(50 / 101 * 100) = 49. The bar stops updating once it
                        ' reaches BarMax.
                        percenPB(1) = percenPB(1) + 1
                        If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                            XtraProgressBar1.BarValue = Int(percenPB(1) / percenPB(0) * 100)
                            ' i stays 0, so the label shows the row's first column, the person
                            ' code.
                            XtraProgressBar1.TextBegin = row(i) & "... "
                            XtraProgressBar1.BarPerformStep(False)
                        End If
                        ' Lets the form repaint the bar and handle input during a long import; the
                        ' user can also interact with the form while the loop is running.
                        Application.DoEvents()
                    Else
                        a += 1
                    End If

                Next
                ' These counts, together with the total written before the loop, are the summary
                ' that makes Error.txt non-empty.
                writer.WriteLine("จำนวนหลักสูตรที่โอนได้ :" & b & " ข้อมูล")
                writer.WriteLine("จำนวนหลักสูตรที่โอนไม่ได้ :" & c & " ข้อมูล")
                For Each e As ListError In dataE
                    writer.WriteLine(e.Person)
                Next

        End Select
        Catch
            ' The log writer and stream are closed before the exception is rethrown, so the file
            ' is released even when the import fails.
            writer.Close()
            sw.Close()
            Throw
        End Try
        xgp1.Visible = False
        xgp2.Visible = False
        writer.Close()
        sw.Close()
        Dim infotr As New FileInfo(Application.StartupPath & "\Error.txt")
        ' The summary lines are written whenever the spreadsheet branch ran, so Notepad opens
        ' after every completed import of that kind.
        If infotr.Length > 0 Then
            System.Diagnostics.Process.Start("notepad.exe", Application.StartupPath & "\Error.txt")
        End If
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
