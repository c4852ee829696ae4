' Imports course-run rows from a sheet already loaded into result.Tables(0) into
' TN_Patern__Course, creating missing course type, institute and organisation rows along the way.
' ing3 walks the sheet row by row. It skips the first row, parses the start and end dates, and
' skips rows whose name and dates already exist. For each remaining row it resolves foreign keys
' by code or name, then inserts the run inside a cExecute transaction. Each lookup refills a named
' table in ds or ds2 after clearing it. Totals go to Error.txt in the startup folder, which is
' opened in Notepad at the end when it is not empty.
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports App.msgBoxNew


Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole import in one pass. It returns early, without the completion message, in four
    ''' cases: the grid is empty, a lookup row cannot be created, a pattern type or company code is
    ''' not found, or the user chooses to stop after a failed insert.
    ''' </summary>
    Private Sub ing3()

        Dim sql_login As String
        Dim format_msg As String
        Dim nerror As Integer

        ' Checked before Error.txt is opened, so an empty grid leaves the previous log untouched.
        If Me.GridEX1.RowCount = 0 Then
            MessageBox.Show("กรุณาเลือกไฟล์ Excel ที่ต้องการโอน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' FileMode.Create truncates any earlier log, and FileShare.Read lets other readers open it
        ' while it is written. Every exit after this point closes sw and fs1.
        Dim fs1 As New FileStream(Application.StartupPath & "\Error.txt", FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim sw As New StreamWriter(fs1)
        Dim lst As New List(Of ListError)
        ' Only the values "xlsx" and ".xls" run the import. Any other value falls to Case Else:
        ' the log stays empty, Notepad is not started, and the completion message still appears.
        Select Case Me.name
            Case "xlsx", ".xls"
                Dim count As Integer
                count = result.Tables(0).Columns.Count - 1
                Dim FiledArray(count) As String
                Dim I As Integer = 0

                ' ArrData(0) holds the sheet's total row count, header included, and ArrData(1)
                ' the number of data rows handled so far. Together they drive the progress
                ' percentage.
                Dim ArrData(2) As Long
                ArrData(0) = 0
                ArrData(1) = 0
                ArrData(2) = 0

                ' initial progress bar
                XtraProgressBar1.BarValue = 0
                ' Sum all row in the excel file
                ArrData(0) = result.Tables(0).Rows.Count
                ' Show progress bar
                Me.xgp1.Visible = True
                Me.xgp2.Visible = True

                ' Cnt_None counts skipped header rows, which is only the first row. Cnt_Have
                ' counts rows reported as moved, and Cnt_Error counts rows whose insert failed and
                ' was rolled back.
                Dim Cnt_None As Integer = 0
                Dim Cnt_Have As Integer = 0
                Dim Cnt_Error As Integer = 0
                Dim FilePath As String
                ' new.xls in the startup folder is recreated with one line written in the system
                ' default encoding and closed at once; nothing later in this method writes to it.
                FilePath = Application.StartupPath & "\new.xls"
                Dim myTable As New DataTable
                cExecute = New connExecute
                Dim objWriterStatus As New System.IO.StreamWriter(FilePath, False, System.Text.Encoding.Default)
                objWriterStatus.WriteLine("วันที่")
                objWriterStatus.Close()
                Dim icolno As Integer = 0
                Dim cell As Integer = 1
                Dim Sheet As Integer = 1
                ' The reported total is the grid row count minus one, matching the loop, which
                ' treats the first sheet row as a header.
                sw.WriteLine("จำนวนหลักสูตรที่โอนทั้งหมด :" & GridEX1.RowCount - 1 & " ข้อมูล")
                ' Cells are read by position, so the sheet's column order is fixed: 0 run code, 1
                ' course code, 2 group code, 3 Patern_N, 4 to 7 start and end date and time, 8
                ' Patern_Hour, 10 course type, 11 institute, 12 organisation, 13 pattern type, 19
                ' run name, 23 description, 24 company code.
                For Each delRow As Object In result.Tables(0).Rows

                    ' On the first pass Cnt_None is 0, so the first row is only counted and
                    ' skipped; every later row goes through the import.
                    If Cnt_None > 0 Then
                        ' When the grid reports no records, the row is not imported but is still
                        ' counted in Cnt_Have.
                        If Val(Me.GridEX1.RecordCount) > 0 Then
                            Dim str As String
                            Dim a As Double
                            Dim strdate As String
                            Dim dayStart As DateTime = Nothing
                            Dim dayEnd As DateTime = Nothing
                            Dim strArray As String()
                            Dim strdate1 As String
                            Try

                                ' Column 4 holds the start date as day/month/year text. An empty
                                ' cell leaves dayStart at the default DateTime value it was
                                ' declared with.
                                strdate = delRow(4) & ""
                                strdate1 = ""
                                If Not (strdate = "") Then
                                    strArray = strdate.Split("/")
                                    Try
                                        ' Years above 2500 are shifted down by 543 and years below
                                        ' 100 get 2000 added, so 15/3/2565 becomes 15 March 2022
                                        ' and 15/3/65 becomes 15 March 2065. Four-digit years up
                                        ' to 2500 are used as given, and the text parts are
                                        ' converted to numbers implicitly.
                                        If strArray(2) > 2500 Then
                                            strArray(2) = strArray(2) - 543
                                        ElseIf strArray(2) < 100 Then
                                            strArray(2) = strArray(2) + 2000
                                        End If
                                        ' Text with fewer than three parts, non-numeric parts or
                                        ' an impossible day or month throws here. The handler
                                        ' below then appends the message to format_msg and counts
                                        ' it in icolno.
                                        dayStart = New Date(strArray(2), strArray(1), strArray(0))
                                        strdate1 = strArray(0) & "/" & strArray(1) & "/" & strArray(2)
                                    Catch ex As Exception
                                        myTable.Rows(Sheet - 1).SetColumnError(0, "วันที่ผิด")
                                        format_msg = format_msg & CStr(Sheet) & " : " & ex.Message
                                        icolno = icolno + 1
                                    End Try
                                Else
                                    strdate1 = ""
                                End If

                            Catch ex As Exception
                                ' Reached when the text path throws out of its own handler. The
                                ' raw cell is then accepted if IsDate recognises it and is
                                ' converted through ConvertDate; otherwise dayStart keeps the
                                ' value it already had.
                                If IsDate(delRow(4)) Then dayStart = CDate(ConvertDate(delRow(4)))

                            End Try
                            Try

                                ' The end date in column 6 goes through the same parsing and
                                ' fallback steps into dayEnd.
                                strdate = delRow(6) & ""
                                strdate1 = ""
                                If Not (strdate = "") Then
                                    strArray = strdate.Split("/")
                                    Try
                                        If strArray(2) > 2500 Then
                                            strArray(2) = strArray(2) - 543
                                        ElseIf strArray(2) < 100 Then
                                            strArray(2) = strArray(2) + 2000
                                        End If
                                        dayEnd = New Date(strArray(2), strArray(1), strArray(0))
                                        strdate1 = strArray(0) & "/" & strArray(1) & "/" & strArray(2)
                                    Catch ex As Exception
                                        myTable.Rows(Sheet - 1).SetColumnError(0, "วันที่ผิด")
                                        format_msg = format_msg & CStr(Sheet) & " : " & ex.Message
                                        icolno = icolno + 1
                                    End Try
                                Else
                                    strdate1 = ""
                                End If
                            Catch ex As Exception
                                If IsDate(delRow(6)) Then dayEnd = CDate(ConvertDate(delRow(6)))
                            End Try
                            ' A row counts as a duplicate when a run with the same name from
                            ' column 19 and the same start and end dates already exists. Single
                            ' quotes in the name are doubled so the text literal stays intact.
                            sqlStr = "SELECT   patern_id ,patern_n" & _
                                                                " FROM   TN_Patern__Course where patern_name = '" & _
                                                               CStr(delRow(19) & "").Replace("'", "''") & "' and Patern_date = '" & ConvertDate(dayStart) & "' and Patern_end = '" & ConvertDate(dayEnd) & "'  "
                            Try
                                ' On the first pass the named table does not exist yet, so the
                                ' lookup by name returns Nothing and Clear throws. The empty
                                ' handler absorbs that, and the same pattern precedes every lookup
                                ' below.
                                ds.Tables("ckH").Clear()
                            Catch ex As Exception

                            End Try
                            da.GetDataset(ds, sqlStr, "ckH")
                            ' Only rows without a match are imported. A duplicate falls to the
                            ' empty Else: it is counted neither as moved nor as failed, but it
                            ' still advances the progress bar.
                            If ds.Tables("ckH").Rows.Count = 0 Then
                                ' Counted as moved before the insert runs; a failed insert that
                                ' the user lets continue takes this back.
                                Cnt_Have = Cnt_Have + 1
                                Dim strGroupID As Integer = 0
                                ' The group id comes from the group code in column 2 and stays 0
                                ' when no group matches.
                                sql = "SELECT   Group_id" & _
                                                              " FROM   TN_GroupCourse where group_Code = '" & CStr(delRow(2) & "").Replace("'", "''") & "' "
                                Try
                                    ds.Tables("gid").Clear()
                                Catch ex As Exception

                                End Try
                                ' A group code with no match is tolerated. The error is swallowed,
                                ' the group stays 0 and the insert below still runs.
                                Try
                                    da_Find.GetDataset(ds, sql, "gid")
                                    strGroupID = CInt(ds.Tables("gid").Rows(0)(0))
                                Catch ex As Exception

                                End Try

                                Dim CourseID As Integer = 0
                                ' The course id comes from an exact match on the course code in
                                ' column 1.
                                sql = "select course_id from TN_Course where  Course_Code = '" & CStr(delRow(1) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("ID_Company1").Clear()
                                Catch ex As Exception

                                End Try
                                ' A course code with no match is tolerated in the same way (course
                                ' 0), and the insert still runs.
                                Try
                                    da_Find.GetDataset(ds, sql, "ID_Company1")
                                    CourseID = CInt(ds.Tables("ID_Company1").Rows(0)(0))
                                Catch ex As Exception

                                End Try
                                Dim Type_CourseID As Integer
                                sql = "select Type_CourseID from TN_Type_Course where  Type_CourseNameT = '" & CStr(delRow(10) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("Type_CourseNameT").Clear()
                                Catch ex As Exception

                                End Try
                                ' A course type name with no match leaves Type_CourseID at 0,
                                ' because reading Rows(0) throws into the empty handler; the next
                                ' block then creates the type.
                                Try
                                    da_Find.GetDataset(ds, sql, "Type_CourseNameT")
                                    Type_CourseID = CInt(ds.Tables("Type_CourseNameT").Rows(0)(0))
                                Catch ex As Exception

                                End Try


                                Try


                                    ' Runs only when the lookup returned no rows. Every write in
                                    ' this method calls cExecute in the same order:
                                    ' BeginTransaction, set sqlStr, cmdConnection, add parameters,
                                    ' Transaction, ExecuteNonQuery, CommitTransaction.
                                    If ds.Tables("Type_CourseNameT").Rows.Count = 0 Then
                                        Try
                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "insert into TN_Type_Course (Type_CourseNameT)values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", delRow(10) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                            ' The new type's id is taken as the largest
                                            ' Type_CourseID in the table, read after the commit.
                                            sqlStr = "select max(Type_CourseID) from TN_Type_Course "
                                            Try
                                                ds2.Tables("TN_Type_Course").Clear()
                                            Catch ex As Exception

                                            End Try
                                            da2.GetDataset(ds2, sqlStr, "TN_Type_Course")
                                            Type_CourseID = CInt(ds2.Tables("TN_Type_Course").Rows(0)(0))
                                        Catch ex As Exception
                                            ' A failure while creating a lookup row rolls back,
                                            ' calls delePat, closes the log and ends the whole
                                            ' import, so later sheet rows are not processed.
                                            cExecute.RollbackTransaction()

                                            MsgBox("ไม่สามารถบันทึก Type_CourseNameT = " & delRow(10) & " ได้!!!กรุณาตรวจสอบ")
                                            Me.delePat()
                                            sw.Close()
                                            fs1.Close()
                                            Exit Sub
                                        End Try
                                    End If
                                Catch ex As Exception

                                End Try
                                Dim InstitueTrainID1 As Integer

                                ' The institute from column 11 follows the same find-or-create
                                ' steps as the course type, using its own named tables in ds and
                                ' ds2.
                                sql = "select InstitueTrainID from TN_InstitueTrain where  InstitueTrainNameT = '" & CStr(delRow(11) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("InstitueTrainNameT").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "InstitueTrainNameT")
                                    InstitueTrainID1 = CInt(ds.Tables("InstitueTrainNameT").Rows(0)(0))
                                Catch ex As Exception

                                End Try
                                Try

                                    If ds.Tables("InstitueTrainNameT").Rows.Count = 0 Then
                                        Try
                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "insert into TN_InstitueTrain (InstitueTrainNameT)values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", delRow(11) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                            sqlStr = "select max(InstitueTrainID) from TN_InstitueTrain "
                                            Try
                                                ds2.Tables("InstitueTrainNameT").Clear()
                                            Catch ex As Exception

                                            End Try
                                            da2.GetDataset(ds2, sqlStr, "InstitueTrainNameT")
                                            InstitueTrainID1 = CInt(ds2.Tables("InstitueTrainNameT").Rows(0)(0))
                                        Catch ex As Exception
                                            cExecute.RollbackTransaction()

                                            MsgBox("ไม่สามารถบันทึก InstitueTrainNameT = " & delRow(11) & " ได้!!!กรุณาตรวจสอบ")
                                            Me.delePat()
                                            sw.Close()
                                            fs1.Close()
                                            Exit Sub
                                        End Try
                                    End If
                                Catch ex As Exception

                                End Try
                                Dim Organize_ID1 As Integer

                                ' The organisation from column 12 uses the same find-or-create
                                ' sequence; its new id is again read back as the table's largest
                                ' Organize_ID.
                                sql = "select Organize_ID from TN_Organize where  Organize_NameT = '" & CStr(delRow(12) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("Organize_NameT").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "Organize_NameT")
                                    Organize_ID1 = CInt(ds.Tables("Organize_NameT").Rows(0)(0))
                                Catch ex As Exception

                                End Try
                                Try

                                    If ds.Tables("Organize_NameT").Rows.Count = 0 Then
                                        Try
                                            cExecute.BeginTransaction()
                                            cmdsqlStr = "insert into TN_Organize (Organize_NameT)values(?)"
                                            cExecute.sqlStr = cmdsqlStr
                                            cExecute.cmdConnection()
                                            cExecute.sqlParameter_Value("@p1", "NV", delRow(12) & "")
                                            cExecute.Transaction()
                                            cExecute.ExecuteNonQuery()
                                            cExecute.CommitTransaction()
                                            sqlStr = "select max(Organize_ID) from TN_Organize "
                                            Try
                                                ds2.Tables("Organize_NameT").Clear()
                                            Catch ex As Exception

                                            End Try
                                            da2.GetDataset(ds2, sqlStr, "Organize_NameT")
                                            Organize_ID1 = CInt(ds2.Tables("Organize_NameT").Rows(0)(0))
                                        Catch ex As Exception
                                            cExecute.RollbackTransaction()

                                            MsgBox("ไม่สามารถบันทึก Organize_NameT = " & delRow(12) & " ได้!!!กรุณาตรวจสอบ")
                                            Me.delePat()
                                            sw.Close()
                                            fs1.Close()
                                            Exit Sub
                                        End Try
                                    End If
                                Catch ex As Exception

                                End Try
                                Dim TN_Type_PaternName As Integer
                                Dim InstitueTrainID As Integer
                                ' Unlike the three lookups above, the pattern type from column 13
                                ' is never created; a missing name ends the whole import.
                                sql = "select TN_Type_PaternID from TN_Type_Patern where  TN_Type_PaternName = '" & CStr(delRow(13) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("TN_Type_PaternName").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "TN_Type_PaternName")
                                    TN_Type_PaternName = CInt(ds.Tables("TN_Type_PaternName").Rows(0)(0))
                                Catch ex As Exception
                                    MsgBox("ไม่มี TN_Type_PaternName =  ได้!!!กรุณาตรวจสอบ")
                                    Me.delePat()
                                    sw.Close()
                                    fs1.Close()
                                    Exit Sub
                                End Try
                                Dim Company_Name As Integer
                                ' The company is matched by the code in column 24 and, like the
                                ' pattern type, must already exist or the import stops.
                                sql = "select ID_Company from COM_Company where  Company_Code = '" & CStr(delRow(24) & "").Replace("'", "''") & "'"
                                Try
                                    ds.Tables("Company_Name").Clear()
                                Catch ex As Exception

                                End Try
                                Try
                                    da_Find.GetDataset(ds, sql, "Company_Name")
                                    Company_Name = CInt(ds.Tables("Company_Name").Rows(0)(0))
                                Catch ex As Exception
                                    MsgBox("ไม่สามารถบันทึก Company_Name =  ได้!!!กรุณาตรวจสอบ")
                                    Me.delePat()
                                    sw.Close()
                                    fs1.Close()
                                    Exit Sub
                                End Try
                                Try
                                    cExecute.BeginTransaction()
                                    ' The 27 question-mark markers line up with the column list in
                                    ' order, so the sqlParameter_Value calls below must keep
                                    ' exactly the same order as the columns.
                                    cmdsqlStr = "Insert Into TN_Patern__Course(patern_Code,Course_id,Group_id,Patern_N,Patern_Date,Patern_Time,Patern_End,Patern_EndTime,Patern_Hour,Patern_Datealarm,Type_CourseID,InstitueTrainID,Organize_ID,TN_Type_PaternID,Patern_Point,Patern_Budget,daywrite,Ftfy1,Ftfy2,Patern_name,Stastusposi,showweb,mixsee,Patern_descrition,Companyid,Trainstatus,b17)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                                    cExecute.sqlStr = cmdsqlStr
                                    cExecute.cmdConnection()
                                    ' Column 0 supplies patern_Code. The looked-up ids fill
                                    ' Course_id and Group_id, and each is 0 when its lookup found
                                    ' nothing.
                                    cExecute.sqlParameter_Value("@p1", "NV", delRow(0) & "")
                                    cExecute.sqlParameter_Value("@p2", "NM", CourseID)
                                    cExecute.sqlParameter_Value("@p3", "NM", strGroupID)
                                    cExecute.sqlParameter_Value("@p4", "NM", delRow(3)) 'train_name
                                    cExecute.sqlParameter_Value("@p5", "D", dayStart) 'Date
                                    ' Columns 5 and 7 hold the start and end times. CDate throws
                                    ' on an empty or non-date cell, which sends the row to the
                                    ' insert failure handler below.
                                    cExecute.sqlParameter_Value("@p6", "D", CDate(delRow(5))) 'time
                                    cExecute.sqlParameter_Value("@p7", "D", dayEnd)
                                    cExecute.sqlParameter_Value("@p8", "D", CDate(delRow(7)))
                                    ' Column 8 is passed as text for Patern_Hour under the FL type
                                    ' code.
                                    cExecute.sqlParameter_Value("@p9", "FL", CStr(delRow(8)))
                                    ' Patern_Datealarm takes the start date, as does daywrite
                                    ' further down.
                                    cExecute.sqlParameter_Value("@p10", "D", dayStart)
                                    cExecute.sqlParameter_Value("@p11", "NM", Type_CourseID)
                                    cExecute.sqlParameter_Value("@p12", "NM", InstitueTrainID1)
                                    cExecute.sqlParameter_Value("@p13", "NM", Organize_ID1) 'organize
                                    cExecute.sqlParameter_Value("@p14", "NM", TN_Type_PaternName)
                                    ' Patern_Point and Patern_Budget are written as 0, as are all
                                    ' the flag columns set below.
                                    cExecute.sqlParameter_Value("@p15", "FL", 0)
                                    cExecute.sqlParameter_Value("@p16", "FL", 0)
                                    cExecute.sqlParameter_Value("@p17", "D", dayStart)
                                    Dim ftf As Double = 0
                                    Dim ftfe As Double = 0
                                    cExecute.sqlParameter_Value("@p18", "B", ftf)
                                    cExecute.sqlParameter_Value("@p19", "B", ftfe)
                                    ' Column 19 fills Patern_name, the same value the duplicate
                                    ' check searched for.
                                    cExecute.sqlParameter_Value("@p20", "NV", delRow(19) & "")
                                    Dim showweb As Double = 0
                                    Dim mixsee As Double = 0
                                    Dim ftfe1 As Double = 0
                                    Dim compa As Double = 0

                                    cExecute.sqlParameter_Value("@p21", "B", showweb)
                                    cExecute.sqlParameter_Value("@p22", "B", mixsee)
                                    cExecute.sqlParameter_Value("@p23", "B", ftfe1)
                                    ' Column 23 fills Patern_descrition.
                                    cExecute.sqlParameter_Value("@p24", "NV", delRow(23) & "")
                                    cExecute.sqlParameter_Value("@p25", "NM", Company_Name)
                                    cExecute.sqlParameter_Value("@p26", "B", compa)
                                    a = 0
                                    cExecute.sqlParameter_Value("@p27", "FL", a)
                                    cExecute.Transaction()
                                    cExecute.ExecuteNonQuery()
                                    cExecute.CommitTransaction()
                                Catch ex As Exception
                                    MsgBox("มีข้อมูลที่ผิดพลาด " & ex.Message & "!!!")
                                    ' When msgChkout returns True, the whole import stops after
                                    ' rolling back this row. Otherwise only this row is rolled
                                    ' back, counted as not moved, and the loop goes on with the next one.
                                    If App.msgBoxNew.msgChkout() Then
                                        cExecute.RollbackTransaction()
                                        Me.xgp1.Visible = False
                                        Me.xgp2.Visible = False
                                        sw.Close()
                                        fs1.Close()
                                        Exit Sub
                                    Else
                                        cExecute.RollbackTransaction()
                                        ' Takes back the increment made when the row passed the
                                        ' duplicate check, so the row counts only as failed.
                                        Cnt_Have = Cnt_Have - 1
                                        Cnt_Error = Cnt_Error + 1
                                    End If
                                End Try

                            Else

                            End If

                        Else
                            ' Counted as moved even though nothing was written, because the grid
                            ' reported no records.
                            Cnt_Have = Cnt_Have + 1
                        End If
                        ' Counts every data row, whether imported, duplicate or failed, for the
                        ' progress bar.
                        ArrData(1) = ArrData(1) + 1

                        If Me.XtraProgressBar1.BarValue < Me.XtraProgressBar1.BarMax Then
                            ' ArrData(0) includes the header row, so the bar stops short of 100.
                            ' With 10 sheet rows, the ninth and last data row gives Int(9 / 10 *
                            ' 100) = 90. Updates stop once BarValue reaches BarMax.
                            XtraProgressBar1.BarValue = Int(ArrData(1) / ArrData(0) * 100)
                            XtraProgressBar1.TextBegin = delRow(I) & "... "
                            XtraProgressBar1.BarPerformStep(False)
                        End If
                        ' Lets the form repaint and the bar move between rows while the loop runs.
                        Application.DoEvents()
                    Else
                        Cnt_None = Cnt_None + 1
                    End If
                Next
                ' The log ends with the moved and failed counts; rows skipped as duplicates appear
                ' in neither. The entries of lst follow, one Person per line.
                sw.WriteLine("จำนวนหลักสูตรที่โอนได้ :" & Cnt_Have & " ข้อมูล")
                sw.WriteLine("จำนวนหลักสูตรที่โอนไม่ได้ :" & Cnt_Error & " ข้อมูล")
                For Each nstr As ListError In lst
                    sw.WriteLine(nstr.Person)
                Next

            Case Else
        End Select
        ' Reached after a completed loop or for a name outside the Case list. The progress groups
        ' are hidden and the log is closed before its length is read.
        Me.xgp1.Visible = False
        Me.xgp2.Visible = False
        sw.Close()
        fs1.Close()
        Dim fi As New FileInfo(Application.StartupPath & "\Error.txt")
        ' Notepad opens the log only when something was written, which after the Excel branch is
        ' always the case because of the count lines.
        If fi.Length > 0 Then
            System.Diagnostics.Process.Start("notepad.exe", Application.StartupPath & "\Error.txt")
        End If
        ' The completion message shows on every path that reaches here, including runs where rows
        ' failed or nothing was imported.
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Exit Sub

    End Sub
End Class
