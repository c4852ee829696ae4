' Backs several main-form tasks: deciding whether to show an update notice fetched from the
' vendor's site, filling in the bid grouping for training patterns, auto-enrolling flagged staff
' into open training sessions, opening the back form, and flagging whether the chosen month has
' any enrolments. The data methods share the form-level ds DataSet, where each query result lives
' under a fixed table name. They also share the sql string, the da and daapp adapters, cExecute
' and CompanyID. Every Clear is wrapped in Try because a named table does not exist until its
' first fill.
Imports COMMON.CommonFunc
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports TaloWatermark
Imports System.IO.Ports
Imports System.Net
Imports Microsoft.Office.Interop

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Decides whether to call ShowUpdateForm from a one-line notice and the markers kept under the
    ''' Tiger HR registry key; any failure, including the download, ends silently without showing
    ''' anything.
    ''' </summary>
    Public Sub ShowUpdateNew()
        Dim w As New System.Net.WebClient
        Try
            Dim sWhatsNew As String

            ' The whole downloaded body is the marker, so a body such as "A" followed by a newline
            ' does not match Case "A" and falls to Case Else.
            Dim u As New Uri("http://www.vendor.example/update.txt")
            sWhatsNew = w.DownloadString(u)
            If sWhatsNew <> "" Then
                Dim last As String = sWhatsNew
                Dim lastup As String = "0"
                Try
                    Dim registrykey As Microsoft.Win32.RegistryKey
                    ' OpenSubKey opens read-only and returns Nothing when the key is absent;
                    ' GetValue then throws into the empty Catch and lastup stays "0".
                    registrykey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Tiger\HR\NewTiger")
                    ' When the value is absent, lastup keeps its "0" default, so with
                    ' nothing stored the marker branch below compares against "0".
                    lastup = registrykey.GetValue("Lastupdate", lastup)
                    registrykey.Close()
                
                Catch ex As Exception

                End Try
                Select Case last
                    Case "A"
                        ' "A" shows the form on every call and writes nothing to the registry.
                        ShowUpdateForm()
                    Case "D"

                        Try
                            Dim registrykey As Microsoft.Win32.RegistryKey
                            registrykey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Tiger\HR\NewTiger")
                            ' The default is last, which is "D" here, so a missing day marker
                            ' never equals today's date and the form shows. If this read throws,
                            ' lastup keeps the value from the first read.
                            lastup = registrykey.GetValue("LastupdatebyDay", last)
                            registrykey.Close()

                        Catch ex As Exception
                        End Try
                        ' Today is formatted as two-digit day, two-digit month and four-digit year
                        ' with no separators, the same text written below, so the form appears at
                        ' most once per day while the write succeeds.
                        If lastup <> Format(Now.Date, "ddMMyyyy") Then
                            Try
                                Dim registrykey As Microsoft.Win32.RegistryKey
                                ' CreateSubKey opens the key writable and creates it if needed; if
                                ' writing under LocalMachine fails, the error is swallowed and the
                                ' form still shows on every call.
                                registrykey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Tiger\HR\NewTiger")
                                registrykey.SetValue("LastupdatebyDay", Format(Now.Date, "ddMMyyyy"))
                                registrykey.Close()
                            Catch ex As Exception
                            End Try
                            ShowUpdateForm()
                        End If
                    Case Else
                        ' The comparison is between strings, not numbers: "9" > "10" is True and
                        ' "12" > "9" is False, because characters are compared left to right.
                        If last > lastup Then
                            Try
                                Dim registrykey As Microsoft.Win32.RegistryKey
                                registrykey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Tiger\HR\NewTiger")
                                ' Storing the marker means the same notice text is not shown again
                                ' on later calls.
                                registrykey.SetValue("Lastupdate", last)
                                registrykey.Close()
                            Catch ex As Exception
                            End Try

                            ShowUpdateForm()
                        End If
                End Select
            End If
        Catch ex As Exception
        Finally
            w.Dispose()
            w = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Gives every training pattern with a null bid the lowest patern_id among rows of the same
    ''' company that share its Patern_Name, so same-named patterns end up grouped under one id. For
    ''' example, ids 4 and 7 both named X both get bid 4.
    ''' </summary>
    Private Sub insertbid()
        Dim bd As Integer
        cExecute = New connExecute
        sql = "select distinct Patern_Name,bid,patern_id from TN_Patern__Course where bid is null and companyid = " & CompanyID & ""
        Try
            ds.Tables("1b").Clear()
        Catch ex As Exception

        End Try
        ' This fill is not wrapped, so a query failure here reaches the caller.
        da.GetDataset(ds, sql, "1b")
        If ds.Tables("1b").Rows.Count = 0 Then Exit Sub
        For Each r As DataRow In ds.Tables("1b").Rows
            ' Single quotes in the name are doubled so the value stays inside the SQL literal.
            sql = "select min(patern_id) from TN_Patern__Course where Patern_Name = '" & Replace(r("Patern_Name") & "", "'", "''") & "' and companyid = " & CompanyID & " "
            Try
                ds.Tables("pmin").Clear()
            Catch ex As Exception
            End Try
            Try
                da.GetDataset(ds, sql, "pmin")
            Catch ex As Exception
                ' A failed lookup abandons all remaining names, not just this one.
                Exit Sub
            End Try
            If ds.Tables("pmin").Rows.Count = 0 Then
                Continue For
            End If
            Try
                ' MIN returns NULL when nothing matches, and assigning that to an Integer throws,
                ' which leads to Exit Sub below.
                bd = ds.Tables("pmin").Rows(0).Item(0)
                ' Each name is updated and committed in its own transaction, so names handled
                ' before a failure stay updated.
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set bid = " & bd & " where Patern_Name = '" & Replace(r("Patern_Name") & "", "'", "''") & "' and companyid = " & CompanyID & " "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception
                Exit Sub

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Enrols each active person flagged auto into every open session of courses linked to that
    ''' person's six org-unit names or position name, skipping enrolments that already exist.
    ''' </summary>
    Private Sub getcopyauto()
        ' The WHERE on TN_Newapp.auto = 1 discards people with no TN_Newapp row, so the outer join
        ' behaves like an inner one.
        sql = "SELECT     PNM_Cmb1.Cmb1NameT, PNM_Cmb2.Cmb2NameT, PNM_Cmb3.Cmb3NameT, PNM_Cmb4.Cmb4NameT, " & _
              "                     PNM_Cmb5.Cmb5NameT, PNM_Cmb6.Cmb6NameT, PNT_Person.PassDate, PNT_Person.PersonCode, PNT_Person.FnameT, " & _
              "                     PNT_Person.LnameT, PNT_Person.PersonID, TN_Newapp.bang, TN_Newapp.tamgroup, TN_Newapp.auto, " & _
              "                     PNM_Position.PositionNameT" & _
              " FROM         PNT_Person INNER JOIN  " & _
              "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID INNER JOIN" & _
              "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID INNER JOIN" & _
              "                     PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID INNER JOIN" & _
              "                     PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID INNER JOIN" & _
              "                     PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID INNER JOIN" & _
              "                     PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID INNER JOIN" & _
              "                     PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID LEFT OUTER JOIN" & _
              "                     TN_Newapp ON PNT_Person.PersonID = TN_Newapp.personid where PNT_Person.ResignStatus= 1  and   TN_Newapp.auto = 1 "
        Try
            ds.Tables("TrainPerson").Clear()
        Catch ex As Exception
        End Try
        daapp.GetDataset(ds, sql, "TrainPerson")
        If ds.Tables("TrainPerson").Rows.Count = 0 Then Exit Sub
        ' Enrolment and the save message happen only when both msgBoxNew flags are True.
        If App.msgBoxNew.msgagainLo = True Then
            If App.msgBoxNew.msgagainlast = True Then
                For Each r As DataRow In ds.Tables("TrainPerson").Rows
                    Dim sqlp As String
                    ' AND binds tighter than OR, so each line is its own pair: for example, a row
                    ' with cm = 7 matches only when its name equals the person's position name.
                    sqlp = " TN_6Combo_couse.cm = 1 and  DataSet33.name =  '" & Replace(r("Cmb1NameT") & "", "'", "''") & "'" & _
                           " or TN_6Combo_couse.cm = 2 and  DataSet33.name =  '" & Replace(r("Cmb2NameT") & "", "'", "''") & "' " & _
                           " or TN_6Combo_couse.cm = 3 and  DataSet33.name =  '" & Replace(r("Cmb3NameT") & "", "'", "''") & "'" & _
                           " or    TN_6Combo_couse.cm = 4 and  DataSet33.name =  '" & Replace(r("Cmb4NameT") & "", "'", "''") & "'" & _
                           " or  TN_6Combo_couse.cm = 5 and  DataSet33.name =  '" & Replace(r("Cmb5NameT") & "", "'", "''") & "'" & _
                           " or TN_6Combo_couse.cm = 6 and  DataSet33.name =  '" & Replace(r("Cmb6NameT") & "", "'", "''") & "' " & _
                           "   or  TN_6Combo_couse.cm = 7 and  DataSet33.name =  '" & Replace(r("PositionNameT") & "", "'", "''") & "'  "
                    ' DISTINCT keeps a course linked through several matching units from being
                    ' processed twice.
                    sql = " SELECT  distinct TN_Course.Course_id, TN_Course.Course_code,  TN_Course.Course_Name " & _
                          " FROM         DataSet33 INNER JOIN " & _
                          "                      TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN" & _
                          "                      ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID INNER JOIN" & _
                          "                      TN_Course ON TN_6Combo_couse.Course_id = TN_Course.Course_ID where " & sqlp
                    Try
                        ds.Tables("g333").Clear()
                    Catch ex As Exception
                    End Try
                    Try
                        da.GetDataset(ds, sql, "g333")
                    Catch ex As Exception
                        ' Continue For moves on to the next person, so the remaining staff are
                        ' still handled and the save message still shows.
                        Continue For
                    End Try
                    For Each rr As DataRow In ds.Tables("g333").Rows
                        ' Only sessions with Trainstatus = 0 for this company receive new
                        ' enrolments.
                        sql = "select * from TN_Patern__Course where course_id =  " & rr("course_id") & "  And CompanyID = " & CompanyID & " And  Trainstatus = 0 "
                        Try
                            ds.Tables("pa").Clear()
                        Catch ex As Exception
                        End Try
                        Try
                            da.GetDataset(ds, sql, "pa")
                        Catch ex As Exception
                            ' A failed session query skips the remaining courses for this person
                            ' and moves on to the next person.
                            Exit For
                        End Try
                        For Each rp As DataRow In ds.Tables("pa").Rows
                            ' Checking for an existing person and pattern row before inserting
                            ' makes repeated runs add no duplicates.
                            sql = "select * from TN_TrainPerson where personid = " & r("personid") & " and patern_id = " & rp("patern_id") & " "
                            Try
                                ds.Tables("cc").Clear()
                            Catch ex As Exception
                            End Try
                            Try
                                da.GetDataset(ds, sql, "cc")
                            Catch ex As Exception
                                ' A failed check skips the remaining sessions of this course only.
                                Exit For
                            End Try
                            If ds.Tables("cc").Rows.Count = 0 Then
                                ' OleDb binds ? placeholders by position, so the three parameters
                                ' must be added in this exact order. The names @p1 to @p3 do not
                                ' decide the binding.
                                cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status)" & _
                                                        "   values (?,?,?)"

                                ' Uses cExecute without creating it, so it relies on an instance
                                ' already being assigned, as insertbid does.
                                cExecute.sqlStr = cmdsqlStr
                                cExecute.cmdConnection()

                                cExecute.sqlParameter_Value("@p1", "NM", r("personid") & "")
                                cExecute.sqlParameter_Value("@p2", "NM", rp("patern_id") & "")
                                cExecute.sqlParameter_Value("@p3", "B", 0)
                                cExecute.ExecuteNonQuery()
                            End If
                        Next
                    Next
                Next
                ' Shown after all people are processed, whether or not any row was inserted.
                App.msgBoxNew.msgSaveComplete()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens FrmBack as an MDI child that fills the main form's client area.
    ''' </summary>
    Private Sub back()
        Dim f As New FrmBack
        f.MdiParent = Me
        f.Show()
        f.Dock = DockStyle.Fill
    End Sub
    Private Sub chkwait()
        ' The inner joins count only enrolments whose pattern has every lookup row present. The
        ' month and year come from CalendarCombo1, so a value in March filters on month 3 of that
        ' year.
        sql = "SELECT    TN_TrainPerson.PersonTrainID, TN_TrainPerson.PersonID" & _
                    " FROM  TN_TrainPerson TN_TrainPerson INNER JOIN" & _
                    " TN_Patern__Course TN_Patern__Course ON" & _
                    "        TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID" & _
                    "     INNER JOIN PNT_Person PNT_Person ON" & _
                    "        TN_TrainPerson.PersonID = PNT_Person.PersonID" & _
                    "     INNER JOIN TN_Organize TN_Organize ON" & _
                    "        TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID" & _
                    "     INNER JOIN TN_Type_Course TN_Type_Course ON" & _
                    "        TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID" & _
                    "     INNER JOIN TN_InstitueTrain TN_InstitueTrain ON" & _
                    "        TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID" & _
                    "     INNER JOIN TN_Type_Patern TN_Type_Patern ON" & _
                    "        TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID" & _
                    "     INNER JOIN PNM_Position PNM_Position ON" & _
                    "        PNT_Person.PositionID = PNM_Position.PositionID" & _
                    "     INNER JOIN TN_Course TN_Course ON" & _
                    "        TN_Patern__Course.Course_ID = TN_Course.Course_ID AND" & _
                    "    TN_Patern__Course.Group_ID = TN_Course.Group_ID" & _
                    "     INNER JOIN TN_GroupCourse TN_GroupCourse ON" & _
                    "        TN_Course.Group_ID = TN_GroupCourse.Group_ID where   PNT_Person.CompanyID = " & CompanyID & "  and  datepart(Month,TN_Patern__Course.Patern_Date) = '" & CalendarCombo1.Value.Month() & "' and datepart(year,TN_Patern__Course.Patern_Date) = '" & CalendarCombo1.Value.Year() & "'  "
        Try
            ds.Tables("chklldate").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "chklldate")
        ' chkd becomes "S" when at least one enrolment falls in the selected month and "N"
        ' otherwise.
        If ds.Tables("chklldate").Rows.Count = 0 Then
            chkd = "N"
        Else
            chkd = "S"
        End If
    End Sub
End Class
