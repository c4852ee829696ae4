' Imports the rows of a loaded spreadsheet into TN_Patern__Course as training course runs, one
' insert per data row. For each row after the header, the start and end dates are parsed from
' columns 4 and 6, and a run with the same name and dates is looked up. Only when none exists are
' the group, course, type, venue, organizer, service type and company ids resolved and the run
' inserted, with a sequence number one past the highest for that name. Missing venue and organizer
' rows are created on the fly, each in its own committed transaction. All lookups share the form's
' ds/ds2 DataSet, data adapters and cExecute helper, and each named table is cleared before it is
' refilled. Progress goes to XtraProgressBar1, and transferred and failed counts go to Error.txt,
' which opens in Notepad when it is not empty.
Imports CrystalDecisions.CrystalReports.Engine
Imports Janus.Windows.GridEX
Imports System.IO
Imports System.Text
Imports System.Math
Imports ProgressBar_Wait
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Walks result.Tables(0) rather than the grid; GridEX1 is only checked for emptiness and used
    ''' for the total count. Each insert commits on its own, so any early exit leaves every row
    ''' before it in the database.
    ''' </summary>
    Private Sub ing3standard()
        ' Nothing is opened or written when the grid has no rows.
        If GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' FileMode.Create truncates the report left by any previous run, and FileShare.Read lets
        ' another program read it while the writer holds it open. Each Exit Sub below closes sw
        ' first.
        Dim fs As New FileStream((Application.StartupPath & "\Error.txt"), FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim sw As New StreamWriter(fs)
        Dim ListErrors As New List(Of ListError)
        ' Only "xlsx" and ".xls" run the import loop; any other value of name goes straight to the
        ' cleanup after End Select.
        Select Case name
            Case "xlsx", ".xls"
                Dim intColumn As Integer = result.Tables(0).Columns.Count - 1
                Dim Colstr(intColumn) As String
                Dim intCol As Integer = 0
                ' rat(0) holds the sheet's total row count, header included, and rat(1) holds the
                ' number of data rows processed so far; these two drive the progress percentage.
                Dim rat(2) As Long
                '''''คำนวณหากลุ่ม
                rat(0) = 0
                rat(1) = 0
                rat(2) = 0
                XtraProgressBar1.BarValue = 0
                rat(0) = result.Tables(0).Rows.Count
                xgp1.Visible = True
                xgp2.Visible = True
                ' chkrow is 0 only for the first row, which is skipped as the header. NewSumrow
                ' and NewnonSumrow are the transferred and failed counts written to the report.
                Dim chkrow As Integer = 0
                Dim NewSumrow As Integer = 0
                Dim NewnonSumrow As Integer = 0
                ' new.xls is overwritten on every run with a single line in the system default
                ' encoding.
                Dim deletefileName As String = Application.StartupPath & "\new.xls"
                Dim dat As New DataTable
                cExecute = New connExecute
                Dim sw1 As New StreamWriter(deletefileName, False, System.Text.Encoding.Default)
                sw1.WriteLine("วันที่")
                sw1.Close()
                Dim sum As Integer = 0
                ' patid is the sequence number for the next insert. It falls back to 1 when no
                ' earlier run of the same name exists and is reset to 1 after every insert
                ' attempt. coid is never changed in this method.
                Dim patid As Integer = 1
                Dim coid As Integer = 1
                ' The total subtracts one, matching the single header row the loop skips.
                sw.WriteLine("จำนวนหลักสูตรที่โอนทั้งหมด :" & GridEX1.RowCount - 1 & " ข้อมูล")
                For Each dr As Object In result.Tables(0).Rows
                    If chkrow > 0 Then
                        ' When the grid reports no records, the row is counted as transferred
                        ' without any database work.
                        If Val(GridEX1.RecordCount) > 0 Then
                            Dim datetimp As DateTime = Nothing, datetimp2 As DateTime = Nothing
                            Dim ddp As String
                            Dim patsperattime As String
                            Dim strError As String
                            Dim datestr() As String
                            '''''ช่วงวันอบรม 
                            Try
                                ' Column 4 holds the start date as day/month/year text. An empty
                                ' cell leaves datetimp at its default, DateTime.MinValue, and that
                                ' value is then used in the duplicate query and in the insert.
                                ddp = dr(4) & ""
                                patsperattime = ""
                                If ddp <> "" Then
                                    datestr = ddp.Split("/")
                                    Try

                                        ' Anything past four characters in the year part is cut
                                        ' off, so "15/3/2566 0:00:00" splits into "15", "3" and
                                        ' "2566 0:00:00" and keeps the year "2566".
                                        If datestr(2).Length > 4 Then
                                            datestr(2) = datestr(2).Substring(0, 4)
                                        End If
                                        ' The year string is compared and adjusted through VB's
                                        ' implicit numeric conversion: 2566 becomes 2023, 66
                                        ' becomes 2066, and years from 100 through 2500 are kept
                                        ' as written.
                                        If datestr(2) > 2500 Then
                                            datestr(2) = datestr(2) - 543
                                        ElseIf datestr(2) < 100 Then
                                            datestr(2) = datestr(2) + 2000
                                        End If
                                        ' The DateTime constructor takes year, month, day, so the
                                        ' parts are passed in reverse order of the text. A month
                                        ' of 13 or a missing part throws into the Catch below.
                                        datetimp = New DateTime(datestr(2), datestr(1), datestr(0))
                                        patsperattime = datestr(0) & "/" & datestr(1) & "/" & datestr(2)
                                    Catch ex As Exception
                                        ' The failure is flagged on row coid - 1 of dat and
                                        ' counted in sum. An exception raised inside this handler
                                        ' is not caught here; it goes to the outer Catch.
                                        dat.Rows(coid - 1).SetColumnError(0, "วันที่ผิด")
                                        strError = strError & CStr(coid) & " : " & ex.Message
                                        sum = sum + 1
                                    End Try
                                Else
                                    patsperattime = ""
                                End If
                            Catch ex As Exception
                                ' Fallback when the text path throws: a cell that reads as a date is
                                ' converted with CDate and passed through ConvertDate instead.
                                If IsDate(dr(4)) Then
                                    datetimp = ConvertDate(CDate(dr(4)))
                                End If
                            End Try
                            ' The end date in column 6 follows the same parsing rules into
                            ' datetimp2, with the same fallback.
                            Try
                                ddp = dr(6) & ""
                                patsperattime = ""
                                If ddp <> "" Then
                                    datestr = ddp.Split("/")
                                    Try

                                        If datestr(2).Length > 4 Then
                                            datestr(2) = datestr(2).Substring(0, 4)
                                        End If
                                        If datestr(2) > 2500 Then
                                            datestr(2) = datestr(2) - 543
                                        ElseIf datestr(2) < 100 Then
                                            datestr(2) = datestr(2) + 2000
                                        End If
                                        datetimp2 = New DateTime(datestr(2), datestr(1), datestr(0))
                                        patsperattime = datestr(0) & "/" & datestr(1) & "/" & datestr(2)
                                    Catch ex As Exception
                                        dat.Rows(coid - 1).SetColumnError(0, "วันที่ผิด")
                                        strError = strError & CStr(coid) & " : " & ex.Message
                                        sum = sum + 1
                                    End Try
                                Else
                                    patsperattime = ""
                                End If
                            Catch ex As Exception
                                If IsDate(dr(6)) Then
                                    datetimp2 = ConvertDate(CDate(dr(6)))
                                End If
                            End Try
                            ' A run counts as already imported only when its name (column 3),
                            ' start date and end date all match. Quotes in the name are doubled to
                            ' keep the SQL literal intact, and the dates are formatted through
                            ' ConvertDate.
                            sqlStr = "SELECT   patern_id,patern_N FROM   TN_Patern__Course where patern_Name =  '" & CStr(dr(3)).Replace("'", "''") & "' and Patern_date = '" & ConvertDate(datetimp) _
                                    & "' and Patern_End = '" & ConvertDate(datetimp2) & "' "
                            Try
                                ' When the table does not exist yet, Tables returns Nothing and
                                ' the exception from Clear is ignored. Clearing keeps Rows(0) and
                                ' Rows.Count tied to this query; every lookup below repeats this
                                ' pattern.
                                ds.Tables("ckH").Clear()
                            Catch ex As Exception

                            End Try

                            da.GetDataset(ds, sqlStr, "ckH")
                            ' A matching run falls to the empty Else, so a duplicate is counted
                            ' neither as transferred nor as failed, but it still advances the
                            ' progress bar.
                            If ds.Tables("ckH").Rows.Count = 0 Then
                                sqlStr = "SELECT  max(patern_N)  FROM   TN_Patern__Course where patern_Name = '" & CStr(dr(3)).Replace("'", "''") & "' "
                                Try
                                    ds.Tables("gggm").Clear()
                                Catch ex As Exception

                                End Try
                                da.GetDataset(ds, sqlStr, "gggm")
                                Try
                                    ' max(patern_N) is NULL for a name that is new, so CInt throws
                                    ' and patid keeps its current value of 1. If existing runs are
                                    ' numbered 1 to 3, patid becomes 4.
                                    patid = CInt(ds.Tables("gggm").Rows(0)(0))
                                    patid = patid + 1
                                Catch ex As Exception

                                End Try
                                ' The row is counted as transferred before the insert; the
                                ' insert's Catch moves it to the failed count if the insert fails.
                                NewSumrow = NewSumrow + 1

                                ' The group code (column 13) and the course code (column 14) must
                                ' already exist. A missing one stops the whole import, and rows
                                ' committed earlier stay in place.
                                sql = "SELECT   Group_id FROM   TN_GroupCourse where group_Code = '" & CStr(dr(13) & "").Replace("'", "''") & "' "
                                ' These locals are declared inside the loop without initializers.
                                ' VB keeps such values between iterations, so a lookup whose
                                ' failure is ignored below leaves the previous row's id, or 0 on
                                ' the first row.
                                Dim cidn As Integer
                                Dim courseid As Integer
                                Dim PublicID As Integer
                                Dim CityID As Integer
                                Dim InstitueTrainID As Integer
                                Dim SchoolLater As Integer
                                Dim Organize_ID As Integer
                                Try
                                    ds.Tables("gid").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "gid")
                                    cidn = CInt(ds.Tables("gid").Rows(0)(0))
                                Catch ex As Exception
                                    MsgBox("รหัสหมวดไม่มี!!!")
                                    sw.Close()
                                    Exit Sub
                                End Try

                                sql = "select course_id from TN_Course where  Course_Code = '" & CStr(dr(14) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("ID_Company1").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "ID_Company1")
                                    courseid = CInt(ds.Tables("ID_Company1").Rows(0)(0))
                                Catch ex As Exception
                                    MsgBox("รหัสหัวข้อไม่มี!!!")
                                    sw.Close()
                                    Exit Sub
                                End Try
                                '' ประเภท
                                If Trim$(dr(9) & "") = "" Or Trim$(dr(9) & "") = "Public" Then
                                    ' A blank column 9 or the text "Public" maps to the id of the
                                    ' "Public" type row; any other text gets id 1 without a
                                    ' lookup.
                                    sql = "select Type_CourseID from TN_Type_Course where  Type_CourseNameT = 'Public'"
                                    Try
                                        ds.Tables("Type_CourseNameT").Clear()
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        da_Find.GetDataset(ds, sql, "Type_CourseNameT")
                                        PublicID = CInt(ds.Tables("Type_CourseNameT").Rows(0)(0))
                                    Catch ex As Exception

                                    End Try
                                Else
                                    PublicID = 1
                                End If

                                Try

                                Catch ex As Exception

                                End Try

                                ''''''ที่ตั้งจัด
                                sql = "select InstitueTrainID from TN_InstitueTrain where  InstitueTrainNameT = '" & CStr(dr(10) & "").Replace("'", "''") & "'"
                                ' The venue is matched on the exact text of column 10.
                                Try
                                    ds.Tables("InstitueTrainNameT").Clear()
                                Catch ex As Exception

                                End Try

                                Try
                                    da_Find.GetDataset(ds, sql, "InstitueTrainNameT")
                                    InstitueTrainID = CInt(ds.Tables("InstitueTrainNameT").Rows(0)(0))
                                Catch ex As Exception

                                End Try
                                Try
                                    ' When no venue matches, one is inserted using the column 10
                                    ' text. Its id is then read back as max(InstitueTrainID), the
                                    ' highest id in the table after the commit.
                                    If ds.Tables("InstitueTrainNameT").Rows.Count = 0 Then
                                        Try
                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "insert into TN_InstitueTrain (InstitueTrainNameT)values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", dr(10) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                            sqlStr = "select max(InstitueTrainID) from TN_InstitueTrain "
                                            Try
                                                ds2.Tables("InstitueTrainNameT").Clear()
                                            Catch ex As Exception

                                            End Try
                                            da2.GetDataset(ds2, sqlStr, "InstitueTrainNameT")
                                            InstitueTrainID = CInt(ds2.Tables("InstitueTrainNameT").Rows(0)(0))
                                        Catch ex As Exception
                                            ' If creating the venue fails, the transaction is
                                            ' rolled back, delePat is called and the import stops.
                                            cExecute.RollbackTransaction()

                                            MsgBox("ไม่สามารถบันทึก InstitueTrainNameT = " & dr(10) & " ได้!!!กรุณาตรวจสอบ")
                                            delePat()
                                            sw.Close()
                                            Exit Sub
                                        End Try

                                    End If
                                Catch ex As Exception

                                End Try



                                ' The organizer lookup is always for the row named "-", not for
                                ' the sheet value. Only when that row is absent is a new organizer
                                ' inserted using the column 12 text, with its id again read back
                                ' through max.
                                sql = "select Organize_ID from TN_Organize where  Organize_NameT = '-'"
                                Try
                                    ds.Tables("Organize_NameT").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "Organize_NameT")
                                    Organize_ID = CInt(ds.Tables("Organize_NameT").Rows(0)(0))
                                Catch ex As Exception

                                End Try
                                Try
                                    If ds.Tables("Organize_NameT").Rows.Count = 0 Then
                                        Try
                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "insert into TN_Organize (Organize_NameT)values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", dr(12) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                            sqlStr = "select max(Organize_ID) from TN_Organize "
                                            Try
                                                ds2.Tables("Organize_NameT").Clear()
                                            Catch ex As Exception

                                            End Try
                                            da2.GetDataset(ds2, sqlStr, "Organize_NameT")
                                            Organize_ID = CInt(ds2.Tables("Organize_NameT").Rows(0)(0))
                                        Catch ex As Exception
                                            cExecute.RollbackTransaction()

                                            MsgBox("ไม่สามารถบันทึก Organize_NameT = " & dr(12) & " ได้!!!กรุณาตรวจสอบ")
                                            delePat()
                                            sw.Close()
                                            Exit Sub
                                        End Try

                                    End If
                                Catch ex As Exception

                                End Try
                                ''บริการ
                                sql = "select TN_Type_PaternID from TN_Type_Patern where  TN_Type_PaternName = 'ฝึกยกระดับฝีมือแรงงาน'"
                                ' The service type is fixed by name for every row; if it is not
                                ' found, delePat is called and the import stops.
                                Try
                                    ds.Tables("TN_Type_PaternName").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "TN_Type_PaternName")
                                    SchoolLater = CInt(ds.Tables("TN_Type_PaternName").Rows(0)(0))
                                Catch ex As Exception
                                    MsgBox("ไม่มี TN_Type_PaternName = " & dr(13) & " ได้!!!กรุณาตรวจสอบ")
                                    delePat()
                                    sw.Close()
                                    Exit Sub
                                End Try

                                ' Column 15 is a company code. Its ID_Company is kept in CityID
                                ' and written to Companyid by the insert.
                                sql = "select ID_Company from COM_Company where  Company_Code = '" & CStr(dr(15) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("Company_Name").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "Company_Name")

                                    CityID = CInt(ds.Tables("Company_Name").Rows(0)(0))
                                Catch ex As Exception
                                    ' Unlike the other stops, this one writes the running counts
                                    ' to Error.txt and opens it. The total line written before the
                                    ' loop makes the file non-empty, so Notepad always opens on
                                    ' this path.
                                    MsgBox("ไม่สามารถบันทึก Company_Name = " & dr(15) & " ได้!!!กรุณาตรวจสอบ")
                                    sw.WriteLine("จำนวนหลักสูตรที่โอนได้ :" & NewSumrow & " ข้อมูล")
                                    sw.WriteLine("จำนวนหลักสูตรที่โอนไม่ได้ :" & NewnonSumrow & " ข้อมูล")
                                    For Each rsoke As ListError In ListErrors
                                        sw.WriteLine(rsoke.Person)
                                    Next
                                    xgp1.Visible = False
                                    xgp2.Visible = False
                                    sw.Close()
                                    fs.Close()
                                    Dim file As New FileInfo(Application.StartupPath & "\Error.txt")
                                    If file.Length > 0 Then
                                        System.Diagnostics.Process.Start("notepad.exe", (Application.StartupPath & "\Error.txt"))
                                    End If
                                    Exit Sub
                                End Try

                                ' Each insert runs in its own transaction, so every row commits
                                ' independently of the others.
                                Try
                                    cExecute.BeginTransaction()
                                    ' The parameter calls below follow this column list one for
                                    ' one, @p1 for patern_Code through @p27 for b17. When adding a
                                    ' column, keep the calls in the same order.
                                    cmdsqlStr = "Insert Into TN_Patern__Course(patern_Code,Course_id,Group_id,Patern_N,Patern_Date,Patern_Time,Patern_End,Patern_EndTime,Patern_Hour,Patern_Datealarm,Type_CourseID," _
                                                                                 & "InstitueTrainID,Organize_ID,TN_Type_PaternID,Patern_Point,Patern_Budget,daywrite,Ftfy1,Ftfy2,Patern_name,Stastusposi,showweb,mixsee,Patern_descrition,Companyid,Trainstatus,b17)" _
                                                & "values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

                                    cExecute.sqlStr = cmdsqlStr
                                    cExecute.cmdConnection()
                                    cExecute.sqlParameter_Value("@p1", "NV", dr(2) & "")
                                    cExecute.sqlParameter_Value("@p2", "NM", courseid)
                                    cExecute.sqlParameter_Value("@p3", "NM", cidn)
                                    cExecute.sqlParameter_Value("@p4", "NM", patid)
                                    ' The start and end dates come from the parsed values. The
                                    ' times in columns 5 and 7 are converted straight from the
                                    ' cells with CDate, which throws on a blank or non-date cell
                                    ' and sends the row to the Catch.
                                    cExecute.sqlParameter_Value("@p5", "D", CDate(datetimp))
                                    cExecute.sqlParameter_Value("@p6", "D", CDate(dr(5)))
                                    cExecute.sqlParameter_Value("@p7", "D", CDate(datetimp2))
                                    cExecute.sqlParameter_Value("@p8", "D", CDate(dr(7)))
                                    ' Column 16 supplies Patern_Hour and column 17 supplies
                                    ' Patern_Budget, both passed as raw cell values.
                                    cExecute.sqlParameter_Value("@p9", "FL", dr(16))
                                    ' The parsed start date is also written as Patern_Datealarm
                                    ' and, below, as daywrite.
                                    cExecute.sqlParameter_Value("@p10", "D", CDate(datetimp)) '''วันลงบิล
                                    cExecute.sqlParameter_Value("@p11", "NM", PublicID)
                                    cExecute.sqlParameter_Value("@p12", "NM", InstitueTrainID)
                                    cExecute.sqlParameter_Value("@p13", "NM", Organize_ID)
                                    cExecute.sqlParameter_Value("@p14", "NM", SchoolLater)
                                    cExecute.sqlParameter_Value("@p15", "FL", 0)
                                    cExecute.sqlParameter_Value("@p16", "FL", dr(17))
                                    cExecute.sqlParameter_Value("@p17", "D", CDate(datetimp))
                                    Dim sar1 As Double = 0
                                    Dim sar2 As Double = 0
                                    ' Ftfy1, Ftfy2, Stastusposi, showweb, mixsee, Trainstatus and
                                    ' b17 are written as zero, Patern_Point as 0, and
                                    ' Patern_descrition as an empty string.
                                    cExecute.sqlParameter_Value("@p18", "B", CDbl(sar1))
                                    cExecute.sqlParameter_Value("@p19", "B", CDbl(sar2))
                                    cExecute.sqlParameter_Value("@p20", "NV", CStr(dr(3)) & "")
                                    Dim sar11 As Double = 0
                                    Dim sar12 As Double = 0
                                    Dim sar13 As Double = 0
                                    Dim sar14 As Double = 0
                                    cExecute.sqlParameter_Value("@p21", "B", CDbl(sar11))
                                    cExecute.sqlParameter_Value("@p22", "B", CDbl(sar12))
                                    cExecute.sqlParameter_Value("@p23", "B", CDbl(sar13))
                                    cExecute.sqlParameter_Value("@p24", "NV", "")
                                    cExecute.sqlParameter_Value("@p25", "NM", (CityID))
                                    cExecute.sqlParameter_Value("@p26", "B", CDbl(sar14))
                                    Dim sars As Double = 0
                                    cExecute.sqlParameter_Value("@p27", "FL", sars)
                                    cExecute.Transaction()
                                    cExecute.ExecuteNonQuery()
                                    cExecute.CommitTransaction()
                                    ' Resetting patid means the next row starts from 1 if its own
                                    ' max lookup finds nothing.
                                    patid = 1
                                Catch ex As Exception

                                    MsgBox("มีข้อมูลที่ผิดพลาด " & ex.Message & "!!!")
                                    ' msgChkout decides whether to stop. When it returns True, the
                                    ' transaction is rolled back and the method leaves without
                                    ' writing counts or opening the report. Otherwise the row is
                                    ' rolled back, moved from the transferred count to the failed
                                    ' count, and the loop goes on.
                                    If App.msgBoxNew.msgChkout() = True Then
                                        cExecute.RollbackTransaction()
                                        xgp1.Visible = False
                                        xgp2.Visible = False
                                        sw.Close()
                                        fs.Close()
                                        Exit Sub
                                    End If
                                    cExecute.RollbackTransaction()
                                    NewSumrow = NewSumrow - 1
                                    NewnonSumrow = NewnonSumrow + 1
                                    patid = 1
                                End Try
                            Else
                            End If
                        Else
                            NewSumrow = NewSumrow + 1
                        End If
                        rat(1) += 1

                        If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                            ' rat(0) includes the header while rat(1) counts only data rows, and
                            ' Int truncates. With 11 sheet rows, the last data row gives Int(10 /
                            ' 11 * 100) = 90. The bar stops updating once BarValue reaches BarMax.
                            XtraProgressBar1.BarValue = Int((rat(1) / rat(0)) * 100)
                            ' intCol stays 0, so the label shows the row's first column.
                            XtraProgressBar1.TextBegin = dr(intCol) & "... "
                            XtraProgressBar1.BarPerformStep(False)
                        End If

                        ' DoEvents lets pending window messages, such as repaints of the progress
                        ' bar, be handled between rows.
                        Application.DoEvents()

                    Else
                        ' Only the first row reaches this branch; after it, chkrow is 1 and every
                        ' later row is processed.
                        chkrow = chkrow + 1
                    End If

                Next
                ' The final counts are written after the loop, followed by each entry in
                ' ListErrors.
                sw.WriteLine("จำนวนหลักสูตรที่โอนได้ :" & NewSumrow & " ข้อมูล")
                sw.WriteLine("จำนวนหลักสูตรที่โอนไม่ได้ :" & NewnonSumrow & " ข้อมูล")
                For Each rsoke As ListError In ListErrors
                    sw.WriteLine(rsoke.Person)
                Next
        End Select
        ' This is reached on normal completion and also when name matched neither case. In the
        ' second case nothing was written, so the file is empty, Notepad is not opened, and the
        ' completion message below still shows.
        xgp1.Visible = False
        xgp2.Visible = False
        sw.Close()
        fs.Close()
        Dim file1 As New FileInfo(Application.StartupPath & "\Error.txt")
        If file1.Length > 0 Then
            System.Diagnostics.Process.Start("notepad.exe", (Application.StartupPath & "\Error.txt"))
        End If
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


End Class
