' Imports training records from a spreadsheet already loaded into result, adding each row to
' TN_TrainPerson, and writes a summary log to Error.txt beside the executable. ing4 skips the
' header row and rejects rows whose person and course pair already exists. For each other row it
' resolves the person id, the course id and a TN_Tmppass id, inserting a new pass name when none
' matches, then inserts the record in its own transaction. Most lookups share the ds dataset
' through named tables that are cleared before each reuse. Progress panels show while the loop
' runs, and Notepad opens the log afterwards if it has content.
Imports iAnywhere.Data.AsaClient
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports System.IO

Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scratch dataset whose named tables (ckH, gid, ID_Company1, Organize_NameT) are cleared and
    ''' refilled for every spreadsheet row.
    ''' </summary>
    Private ds As DataSet
    Private da As Mydata
    ''' <summary>
    ''' Spreadsheet contents; only Tables(0) is read, and its first row is treated as a header.
    ''' </summary>
    Dim result As DataSet
    Dim da_Find As Mydata
    ''' <summary>
    ''' File extension of the chosen spreadsheet; only the two values in the Select Case below lead
    ''' to any import.
    ''' </summary>
    Dim name As String

    Friend WithEvents xgp1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents XtraProgressBar1 As GotXtraCC.XtraProgressBar
    Friend WithEvents xgp2 As mdobler.XPCommonControls.XPGradientPanel

    Private Sub ing4()
        cExecute = New connExecute

        ' An empty grid means no spreadsheet has been loaded, so the method stops before Error.txt
        ' is created or overwritten.
        If GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' FileMode.Create truncates any previous log, so Error.txt only ever holds the latest run.
        Dim fsOut As New FileStream(Application.StartupPath & "\Error.txt", FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim swOut As New StreamWriter(fsOut)

        Dim ListErrors As New List(Of ListError)


        Select Case name
            ' Any other value of name skips the whole import, but the log is still closed and the
            ' completion message is still shown.
            Case "xlsx", ".xls"
                Dim col1 As Integer = result.Tables(0).Columns.Count - 1
                Dim colcount(col1) As String
                Dim row As Integer = 0
                Dim ar_Tmp(2) As Long
                ar_Tmp(0) = 0 ' count 
                ar_Tmp(1) = 0 'Value 
                ar_Tmp(2) = 0 'Value 
                XtraProgressBar1.BarValue = 0
                ' The total includes the header row, so the progress percentage is computed
                ' against one more row than is actually imported.
                ar_Tmp(0) = result.Tables(0).Rows.Count
                xgp1.Visible = True
                xgp2.Visible = True
                Dim i As Integer = 0
                Dim XX As Integer = 0
                Dim Error_Count As Integer = 0
                ' These two strings start with a prompt and collect the failing codes, each
                ' followed by a comma, for the log summary.
                Dim Out_Personcode As String = " กรุณาตรวจสอบรหัสหลักสูตร = "
                Dim Out_tmp_personid As String = " กรุณาตรวจสอบรหัสพนักงาน = "
                Dim Opp As Integer
                Dim ValueC1 As Integer
                Dim ValueC2 As Double
                Dim Check1 As Double
                Dim CheckH As Double
                Dim check As Double
                Dim tmppassid As Integer
                Dim CompanyId As Integer


                ' The count subtracts one for the header row that the loop skips.
                swOut.WriteLine("จำนวนพนักงานและหลักสูตรที่โอนทั้งหมด :" & GridEX1.RowCount - 1 & " ข้อมูล")
                For Each dr In result.Tables(0).Rows

                    check = 0
                    ' i only moves from 0 to 1, so exactly the first row is skipped and every
                    ' later row is imported.
                    If i > 0 Then

                        If Val(GridEX1.RecordCount) > 0 Then

                            ' Duplicate check: it looks for an existing TN_TrainPerson record
                            ' joining this person code (dr(1), with tabs removed and trimmed) and
                            ' course code (dr(0)). Single quotes are doubled so that the values
                            ' fit inside the SQL literals.
                            sqlStr = "SELECT     PNT_Person.PersonCode, TN_Patern__Course.Patern_Code, TN_TrainPerson.Patern_ID, TN_TrainPerson.PersonID " _
                                     & "FROM         TN_TrainPerson LEFT OUTER JOIN " _
                                     & "                      PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " _
                                     & "                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " _
                                     & "where PNT_Person.PersonCode = '" & Trim(CStr(dr(1) & "").Replace(vbTab, "") & "").Replace("'", "''") _
                                     & "' and TN_Patern__Course.Patern_Code = '" & CStr(dr(0) & "").Replace("'", "''") & "' "

                            Try
                                ' Clear sits in an empty Try because the named table may not exist
                                ' yet on the first row; any error here is ignored.
                                ds.Tables("ckH").Clear()
                            Catch ex As Exception

                            End Try


                            da.GetDataset(ds, sqlStr, "ckH")

                            ' Only rows with no existing record are imported; a duplicate lands in
                            ' the Else branch and is counted as an error.
                            If ds.Tables("ckH").Rows.Count = 0 Then

                                sql = "select personID ,CompanyID  from PNT_Person where PersonCode = '" & Trim(CStr(dr(1) & "").Replace(vbTab, "") & "").Replace("'", "''") & "'  "
                                Try
                                    ds.Tables("gid").Clear()
                                Catch ex As Exception

                                End Try
                                Try


                                    da_Find.GetDataset(ds, sql, "gid")
                                    ' If the person code matches no row, Rows(0) throws, so the
                                    ' catch records the code and sets check to 100, which stops
                                    ' the course lookup and the insert for this row.
                                    tmppassid = ds.Tables("gid").Rows(0).Item("personID")
                                    CompanyId = ds.Tables("gid").Rows(0).Item("CompanyID")
                                Catch ex As Exception
                                    Out_tmp_personid &= " " & Trim(CStr(dr(1) & "").Replace(vbTab, "") & "") & ","
                                    check = 100
                                    Error_Count += 1
                                End Try


                                ' The course id is looked up only when the person was found, so
                                ' each row adds at most one to Error_Count.
                                If check = 0 Then

                                    sql = "select patern_id from TN_Patern__Course where  Patern_Code = '" & CStr(dr(0) & "").Replace("'", "''") & "' "
                                    Try
                                        ds.Tables("ID_Company1").Clear()
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        da_Find.GetDataset(ds, sql, "ID_Company1")
                                        Opp = ds.Tables("ID_Company1").Rows(0).Item("patern_id")
                                    Catch ex As Exception
                                        Out_Personcode &= "" & " " & dr(0) & ","
                                        check = 100
                                        Error_Count += 1
                                    End Try
                                End If


                                ' Runs even when check is 100, so a pass name from dr(6) may be
                                ' inserted into TN_Tmppass for a row that is never imported.
                                sql = "select Tmp_PersonID from TN_Tmppass where  Tmp_PassName = '" & CStr(dr(6) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("Organize_NameT").Clear()
                                Catch ex As Exception

                                End Try
                                Try

                                    da_Find.GetDataset(ds, sql, "Organize_NameT")
                                    ' When no pass name matches, Rows(0) throws and ValueC1 keeps
                                    ' its previous value; the insert below then supplies the new
                                    ' id.
                                    ValueC1 = ds.Tables("Organize_NameT").Rows(0).Item(0)

                                Catch ex As Exception
                                End Try

                                Try
                                    ' An empty result means the name in dr(6) is new, so it is
                                    ' inserted in its own committed transaction before its id is
                                    ' read back.
                                    If ds.Tables("Organize_NameT").Rows.Count = 0 Then
                                        Try
                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "insert into TN_Tmppass (Tmp_PassName)values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", dr(6) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()

                                            ' The new id is taken as the largest Tmp_PersonID,
                                            ' which relies on ids increasing with each insert.
                                            sqlStr = "select max(Tmp_PersonID) from TN_Tmppass "

                                            Try
                                                ds2.Tables("Organize_NameT").Clear()
                                            Catch ex As Exception

                                            End Try
                                            da2.GetDataset(ds2, sqlStr, "Organize_NameT")
                                            ValueC1 = ds2.Tables("Organize_NameT").Rows(0).Item(0)


                                        Catch ex As Exception
                                            ' A failed pass-name insert aborts the whole import:
                                            ' the panels are hidden and the log is closed without
                                            ' its summary, and Notepad is not opened.
                                            cExecute.RollbackTransaction()
                                            MsgBox("ไม่สามารถบันทึก Tmp_PassName = " & dr(6) & " ได้!!!กรุณาตรวจสอบ")
                                            xgp1.Visible = False
                                            xgp2.Visible = False
                                            swOut.Close()
                                            fsOut.Close()
                                            Exit Sub
                                        End Try
                                    End If
                                Catch ex As Exception
                                End Try

                                ' Columns 2 to 4 act as yes/no marks: any non-blank text gives 1
                                ' and a blank gives 0, stored as Tmp_status, Chkweb and Hweb.
                                If Trim(dr(2) & "") = "" Then
                                    ValueC2 = 0
                                Else
                                    ValueC2 = 1
                                End If
                                If Trim(dr(3) & "") = "" Then
                                    Check1 = 0
                                Else
                                    Check1 = 1
                                End If

                                If Trim(dr(4) & "") = "" Then
                                    CheckH = 0

                                Else
                                    CheckH = 1
                                End If

                                ' Opp and tmppassid are set on this row only when check is still
                                ' 0, so the insert never reuses ids from an earlier row.
                                If check = 0 Then
                                    Try
                                        cExecute.BeginTransaction()
                                        cmdsqlStr = "Insert Into TN_TrainPerson ( Patern_id,Personid,Tmp_status,Chkweb,Hweb,PersonTrain_Grade,tmp_personid,Reason)values(?,?,?,?,?,?,?,?)"
                                        cExecute.sqlStr = cmdsqlStr
                                        cExecute.cmdConnection()
                                        cExecute.sqlParameter_Value("@p1", "NM", Opp)
                                        cExecute.sqlParameter_Value("@p2", "NM", tmppassid)
                                        cExecute.sqlParameter_Value("@p3", "B", ValueC2)
                                        cExecute.sqlParameter_Value("@p4", "B", Check1)
                                        cExecute.sqlParameter_Value("@p5", "B", CheckH)
                                        cExecute.sqlParameter_Value("@p6", "NV", dr(5) & "")
                                        cExecute.sqlParameter_Value("@p7", "NM", ValueC1)
                                        cExecute.sqlParameter_Value("@p8", "NV", dr(7) & "")
                                        cExecute.Transaction()
                                        cExecute.ExecuteNonQuery()
                                        cExecute.CommitTransaction()
                                        ' Raised only after the insert commits.
                                        XX += 1

                                    Catch ex As Exception
                                        ' A failed insert is rolled back and only counted; the
                                        ' loop continues with the next row.
                                        cExecute.RollbackTransaction()
                                        Error_Count += 1
                                    End Try
                                End If
                            Else
                                Error_Count += 1
                            End If

                            ' Progress advances for each data row, whether it was imported,
                            ' duplicated or failed. Example: with 11 rows in the table (10 data),
                            ' after the 5th data row the bar shows Int(5 / 11 * 100) = 45.
                            ar_Tmp(1) += 1
                            If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                                XtraProgressBar1.BarValue = Int(ar_Tmp(1) / ar_Tmp(0) * 100)
                                ' row is always 0, so the label shows the course code of the
                                ' current row.
                                XtraProgressBar1.TextBegin = dr(row) & "... "
                                XtraProgressBar1.BarPerformStep(False)
                            End If
                            ' Lets the form repaint the progress bar during this long loop on the
                            ' UI thread.
                            Application.DoEvents()
                        End If
                    Else
                        i += 1
                    End If

                Next

                ' XX counts only committed inserts, and Error_Count counts duplicates, missing
                ' persons, missing courses and failed inserts.
                swOut.WriteLine("จำนวนพนักงานและหลักสูตรที่โอนได้ :" & XX & " ข้อมูล")
                swOut.WriteLine("จำนวนพนักงานและหลักสูตรที่โอนไม่ได้ :" & Error_Count & " ข้อมูล")

                swOut.WriteLine("" & Out_tmp_personid & " ข้อมูล")
                swOut.WriteLine("" & Out_Personcode & " ข้อมูล")


                ' Nothing in this method adds to ListErrors, so the loop writes lines only if
                ' entries come from elsewhere.
                For Each sk As ListError In ListErrors
                    swOut.WriteLine(sk.Person)

                Next

        End Select
        xgp1.Visible = False
        xgp2.Visible = False

        swOut.Close()
        fsOut.Close()
        Dim info As FileInfo

        info = New FileInfo(Application.StartupPath & "\Error.txt")
        ' The import branch always writes at least the summary lines, so after a full import
        ' Notepad opens; when no import branch ran, the file stays empty.
        If info.Length > 0 Then
            System.Diagnostics.Process.Start("notepad.exe", Application.StartupPath & "\Error.txt")
        End If
        ' The completion message is shown even when some or all rows failed; the counts appear
        ' only in the log.
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


End Class
