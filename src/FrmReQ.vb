' Builds and launches Crystal Reports for training records, with the shared rptTR value choosing
' the report, and lets the user narrow each report by a numeric ID range, by one person's code, or
' by both. Button1_Click picks a report file and a FROM clause joined across many tables. It then
' turns the two check boxes and three text boxes into an extra filter string Per, appends it to
' that clause and runs the report through cry1. When a person filter is used, the person code is
' first resolved to a numeric personid through da. The check-box handlers only enable or disable
' their text boxes, and the load handler adjusts controls when LangRe is "E".
Imports System.Data.OleDb
Public Class FrmReQ
    ''' <summary>
    ''' Data helper built on the shared adoConn; in this form GetDataTable is used only to turn a
    ''' person code into its personid before a report runs.
    ''' </summary>
    Private da As New Mydata(adoConn, "")
    Private ds As New DataSet
    Private Sub getper1()

    End Sub
    ''' <summary>
    ''' Each of the five arms follows the same order: set the connection, report file and company
    ''' formula on cry1, build Per, build the base clause in sql, assign SQLQuery, then set Action.
    ''' The first four arms expect Per to start with " and" because their base clause already ends
    ''' in a WHERE. The last arm's base clause has none, so its Per starts with " where".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Extra filter placed after the base query; an empty string or a single space leaves the
        ' base query unchanged.
        Dim Per As String
        ' rptTR is compared with four exact titles; any other value, including an empty one, falls
        ' through to the final arm.
        If rptTR = "การเข้ารับการฝึกอบรม" Then
            ' Connects through the named ODBC data source, with the user id and password taken
            ' from TUID and TPW.
            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            cry1.ReportFileName = Application.StartupPath + "\Report\reporttraining\RptweldazoReport.rpt"
            ' Doubling single quotes keeps the company name a valid string literal inside the
            ' report formula; for example A'B becomes 'A''B'.
            cry1.Formulas(1) = "1 =  '" & Replace(Company, "'", "''") & "'   "

            ' CheckBox1 adds an ID range from TextBox1 to TextBox2, and CheckBox2 adds a single
            ' person; the four combinations give the four Per values below.
            If CheckBox1.Checked = True Then
                If CheckBox2.Checked = True Then
                    Dim dt As DataTable
                    Dim personid As Integer
                    ' Resolves the typed person code to its numeric personid, because the report
                    ' filters on the ID column rather than on the code.
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'   "
                    dt = da.GetDataTable(sqlStr, "table1")
                    ' A code with no match shows a message and returns before Action is set, so no
                    ' report runs; if several people share the code, the first returned row is
                    ' used.
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    ' If the personid value can't be converted, the exception is ignored and
                    ' personid keeps its default of 0.
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try

                    ' Val reads the leading number of each box, so "12abc" gives 12 and an empty
                    ' box gives 0. The range is inclusive at both ends: 5 and 9 keep patern_id 5
                    ' through 9, and a low value above the high one matches nothing.
                    Per = " and TN_Patern__Course.patern_id >=  " & Val(TextBox1.Text) & "   and TN_Patern__Course.patern_id <= " & Val(TextBox2.Text) & " and  PNT_Person.personid = " & personid & "     "
                Else
                    ' Range only; the same inclusive Val rule applies with no person condition.
                    Per = " and TN_Patern__Course.patern_id>=  " & Val(TextBox1.Text) & "   and TN_Patern__Course.patern_id <= " & Val(TextBox2.Text) & "  "
                End If

            Else
                If CheckBox2.Checked = True Then
                    Dim dt As DataTable

                    Dim personid As Integer
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'  "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try
                    ' Without a range, the person is matched on TN_TrainPerson.personid; the INNER
                    ' JOIN ties that column to PNT_Person.PersonID, so this selects the same rows
                    ' as a PNT_Person.personid test.
                    Per = " and   TN_TrainPerson.personid = " & personid & "    "

                Else
                    ' A single space keeps sql & Per a complete statement with no extra condition.
                    Per = " "
                End If

            End If
            ' The ODBC { oj ... } escape wraps the join chain. Each join before the last ends in
            ' ')' matched by one '(' after oj, so adding or removing a join means changing that
            ' run of parentheses. The RIGHT OUTER JOIN keeps every course, but the later INNER
            ' JOIN from TN_TrainPerson to PNT_Person drops rows without a trainee. FnameT <> ''
            ' also excludes people whose first name is empty or null.
            sql = "FROM    { oj (((((((((((((((((((((TN_RQweb TN_RQweb LEFT OUTER JOIN TN_TrainImporttant TN_TrainImporttant ON " & _
        "       TN_RQweb.importtantID = TN_TrainImporttant.importtantID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_4 ON " & _
        "       TN_RQweb.Lperson = PNT_Person_4.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_2 ON " & _
        "       TN_RQweb.Personf1 = PNT_Person_2.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_1 ON " & _
        "       TN_RQweb.Personf01 = PNT_Person_1.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_3 ON " & _
        "       TN_RQweb.Personf02 = PNT_Person_3.PersonID) " & _
        "    LEFT OUTER JOIN TN_RefeedBack TN_RefeedBack ON " & _
        "       TN_RQweb.Rnum = TN_RefeedBack.rnum) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_4 ON " & _
        "       PNT_Person_4.PositionID = PNM_Position_4.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_2 ON " & _
        "       PNT_Person_2.PositionID = PNM_Position_2.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_3 ON " & _
        "       PNT_Person_3.PositionID = PNM_Position_3.PositionID) " & _
        "    RIGHT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
        "       TN_RefeedBack.patern_id = TN_Patern__Course.Patern_ID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_1 ON " & _
        "       PNT_Person_1.PositionID = PNM_Position_1.PositionID) " & _
        "    LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON " & _
        "       TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID) " & _
        "    LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
        "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID) " & _
        "    LEFT OUTER JOIN TN_Patern_Professor TN_Patern_Professor ON " & _
        "       TN_Patern__Course.Patern_ID = TN_Patern_Professor.Patern_ID) " & _
        "    LEFT OUTER JOIN TN_TrainPerson TN_TrainPerson ON " & _
        "      TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID) " & _
        "    LEFT OUTER JOIN TN_Organize TN_Organize ON " & _
        "       TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID) " & _
        "    INNER JOIN PNT_Person PNT_Person ON " & _
        "       TN_TrainPerson.PersonID = PNT_Person.PersonID) " & _
        "    LEFT OUTER JOIN TN_Professor TN_Professor ON " & _
        "       TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID) " & _
        "    INNER JOIN PNM_Initial PNM_Initial ON " & _
        "       PNT_Person.InitialID = PNM_Initial.InitialID) " & _
        "    LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
        "       PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID) " & _
        "    INNER JOIN PNM_Position PNM_Position ON " & _
        "      PNT_Person.PositionID = PNM_Position.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Cmb4 PNM_Cmb4 ON " & _
        "       PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID} WHERE    PNT_Person.FnameT <> '' and  PNT_Person.companyid =  " & CompanyID & ""
            ' Setting Action to 1 starts the report with whatever properties are in place at that
            ' moment, so SQLQuery and the formulas must be assigned first.
            cry1.SQLQuery = sql & Per
            cry1.Action = 1


        ElseIf rptTR = "การขอยกเลิกการฝึกอบรม" Then
            ' Cancellation arm: the steps are the same as above, but the filters run against
            ' TN_CancelQweb, whose Idk column is the range key and whose personid is matched
            ' directly.
            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            cry1.ReportFileName = Application.StartupPath + "\Report\reporttraining\Rptweldazocancel.rpt"
            cry1.Formulas(1) = "1 =  '" & Replace(Company, "'", "''") & "'   "
            If CheckBox1.Checked = True Then

                If CheckBox2.Checked = True Then
                    Dim dt As DataTable
                    Dim personid As Integer
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'   "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try

                    ' Inclusive Idk range combined with the resolved person; for example, 3 and 3
                    ' selects only the record with Idk 3.
                    Per = " and  TN_CancelQweb.Idk >=  " & Val(TextBox1.Text) & "   and TN_CancelQweb.Idk <= " & Val(TextBox2.Text) & " and  PNT_Person.personid = " & personid & "     "
                Else
                    Per = " and TN_CancelQweb.Idk >=  " & Val(TextBox1.Text) & "   and TN_CancelQweb.Idk <= " & Val(TextBox2.Text) & "  "
                End If

            Else
                If CheckBox2.Checked = True Then
                    Dim dt As DataTable
                    Dim personid As Integer
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'  "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try
                    ' Matching TN_CancelQweb.personid gives the same rows as matching
                    ' PNT_Person.personid, because the INNER JOIN links those two columns.
                    Per = " and   TN_CancelQweb.personid = " & personid & "    "

                Else
                    Per = " "
                End If
            End If
            ' The INNER JOINs to PNM_Initial, PNM_Position, TN_CancelQweb and TN_Patern__Course
            ' drop any row missing one of those matches. The other joins are outer and only add
            ' descriptive columns from related people, positions, course types, institutes,
            ' organizers and professors.
            sql = "FROM   { oj ((((((((((((((((((PNT_Person PNT_Person INNER JOIN PNM_Initial PNM_Initial ON " & _
        "       PNT_Person.InitialID = PNM_Initial.InitialID) " & _
        "    INNER JOIN PNM_Position PNM_Position ON " & _
        "       PNT_Person.PositionID = PNM_Position.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Cmb4 PNM_Cmb4 ON " & _
        "       PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID) " & _
        "    INNER JOIN TN_CancelQweb TN_CancelQweb ON " & _
        "       PNT_Person.PersonID = TN_CancelQweb.personid) " & _
        "    LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
        "       PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID) " & _
        "    INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
        "       TN_CancelQweb.Patern_id = TN_Patern__Course.Patern_ID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_3 ON " & _
        "       TN_CancelQweb.Personf02 = PNT_Person_3.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_1 ON " & _
        "       TN_CancelQweb.Personf01 = PNT_Person_1.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_2 ON " & _
        "       TN_CancelQweb.Personf1 = PNT_Person_2.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_4 ON " & _
        "       TN_CancelQweb.Lperson = PNT_Person_4.PersonID) " & _
        "    LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON " & _
        "       TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID) " & _
        "    LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
        "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID) " & _
        "    LEFT OUTER JOIN TN_Organize TN_Organize ON " & _
        "       TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_4 ON " & _
        "       PNT_Person_4.PositionID = PNM_Position_4.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_2 ON " & _
        "       PNT_Person_2.PositionID = PNM_Position_2.PositionID) " & _
        "    LEFT OUTER JOIN TN_Patern_Professor TN_Patern_Professor ON " & _
        "       TN_Patern__Course.Patern_ID = TN_Patern_Professor.Patern_ID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_1 ON " & _
        "       PNT_Person_1.PositionID = PNM_Position_1.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_3 ON " & _
        "       PNT_Person_3.PositionID = PNM_Position_3.PositionID) " & _
        "    LEFT OUTER JOIN TN_Professor TN_Professor ON " & _
        "       TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID} WHERE    PNT_Person.FnameT <> '' and  PNT_Person.companyid =  " & CompanyID & ""
            cry1.SQLQuery = sql & Per
            cry1.Action = 1

        ElseIf rptTR = "ผลการดำเนินงานหลังการอบรม" Then

            ' Post-training results arm: every Per here that filters also carries a test that
            ' TN_RQweb.rnum is not null.
            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            cry1.ReportFileName = Application.StartupPath + "\Report\reporttraining\RptweldazoRefeed.rpt"
            cry1.Formulas(1) = "1 =  '" & Replace(Company, "'", "''") & "'   "

            If CheckBox1.Checked = True Then
                If CheckBox2.Checked = True Then
                    Dim dt As DataTable
                    Dim personid As Integer
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'   "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try

                    ' Inclusive rnum range using the same Val rule as the other arms, combined
                    ' with the resolved person.
                    Per = " and  TN_RQweb.rnum >=  " & Val(TextBox1.Text) & "   and TN_RQweb.rnum <= " & Val(TextBox2.Text) & " and  PNT_Person.personid = " & personid & "  and  TN_RQweb.rnum is not null    "
                Else
                    Per = " and TN_RQweb.rnum >=  " & Val(TextBox1.Text) & "   and TN_RQweb.rnum <= " & Val(TextBox2.Text) & "  and  TN_RQweb.rnum is not null  "
                End If
            Else

                If CheckBox2.Checked = True Then
                    Dim dt As DataTable
                    Dim personid As Integer
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'  "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try

                    ' Person only: matched on PNT_Person.personid, which the RIGHT OUTER JOIN
                    ' links to TN_RQweb.Rperson.
                    Per = " and   PNT_Person.personid = " & personid & "  and  TN_RQweb.rnum is not null  "

                Else
                    Per = " "
                End If
            End If

            ' Two RIGHT OUTER JOINs, first to TN_RQweb and later to TN_Patern__Course, would keep
            ' request and course rows that have no person. However, the WHERE on PNT_Person.FnameT
            ' rejects rows whose person columns are null, because comparing null with '' is never
            ' true.
            sql = " FROM    { oj (((((((((((((((((((((PNT_Person PNT_Person INNER JOIN PNM_Initial PNM_Initial ON " & _
        "       PNT_Person.InitialID = PNM_Initial.InitialID) " & _
        "    INNER JOIN PNM_Position PNM_Position ON " & _
        "       PNT_Person.PositionID = PNM_Position.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
        "       PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID) " & _
        "    LEFT OUTER JOIN PNM_Cmb4 PNM_Cmb4 ON " & _
        "       PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID) " & _
        "    RIGHT OUTER JOIN TN_RQweb TN_RQweb ON " & _
        "       PNT_Person.PersonID = TN_RQweb.Rperson) " & _
        "    LEFT OUTER JOIN TN_TrainImporttant TN_TrainImporttant ON " & _
        "       TN_RQweb.importtantID = TN_TrainImporttant.importtantID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_4 ON " & _
        "       TN_RQweb.Lperson = PNT_Person_4.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_2 ON " & _
        "       TN_RQweb.Personf1 = PNT_Person_2.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_1 ON " & _
        "       TN_RQweb.Personf01 = PNT_Person_1.PersonID) " & _
        "    LEFT OUTER JOIN PNT_Person PNT_Person_3 ON " & _
        "       TN_RQweb.Personf02 = PNT_Person_3.PersonID) " & _
        "    LEFT OUTER JOIN TN_RefeedBack TN_RefeedBack ON " & _
        "       TN_RQweb.Rnum = TN_RefeedBack.rnum) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_4 ON " & _
        "       PNT_Person_4.PositionID = PNM_Position_4.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_2 ON " & _
        "       PNT_Person_2.PositionID = PNM_Position_2.PositionID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_3 ON " & _
        "       PNT_Person_3.PositionID = PNM_Position_3.PositionID) " & _
        "    RIGHT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
        "       TN_RefeedBack.patern_id = TN_Patern__Course.Patern_ID) " & _
        "    LEFT OUTER JOIN PNM_Position PNM_Position_1 ON " & _
        "       PNT_Person_1.PositionID = PNM_Position_1.PositionID) " & _
        "    LEFT OUTER JOIN TN_Patern_Professor TN_Patern_Professor ON " & _
        "       TN_Patern__Course.Patern_ID = TN_Patern_Professor.Patern_ID) " & _
        "    LEFT OUTER JOIN TN_TrainPerson TN_TrainPerson ON " & _
        "       TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID) " & _
        "    LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
        "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID) " & _
        "    LEFT OUTER JOIN TN_Organize TN_Organize ON " & _
        "       TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID) " & _
        "    LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON " & _
        "       TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID) " & _
        "    LEFT OUTER JOIN TN_Professor TN_Professor ON " & _
        "       TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID} " & _
        "           WHERE    PNT_Person.FnameT <> ''"
            cry1.SQLQuery = sql & Per
            cry1.Action = 1


        ElseIf rptTR = "ผลการเสนอขออบรมผ่านเว็ป" Then

            ' Web request arm: unlike the others, it builds sql before the filter, and it declares
            ' dt and personid once for both lookup paths.
            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            cry1.ReportFileName = Application.StartupPath + "\Report\reporttraining\Rptweldazo.rpt"
            cry1.Formulas(1) = "1 =  '" & Replace(Company, "'", "''") & "'   "
            sql = ""
            Dim dt As DataTable
            Dim personid As Integer
            ' Organizer, course type and institute come straight from TN_RQweb here rather than
            ' through TN_Patern__Course; the WHERE keeps only requests whose hour1 is neither
            ' empty nor null.
            sql = " FROM  { oj (((((((((((((((((PNT_Person PNT_Person INNER JOIN PNM_Initial PNM_Initial ON " & _
       "       PNT_Person.InitialID = PNM_Initial.InitialID) " & _
       "   INNER JOIN PNM_Position PNM_Position ON " & _
       "       PNT_Person.PositionID = PNM_Position.PositionID) " & _
       "    LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
       "      PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID) " & _
       "    LEFT OUTER JOIN PNM_Cmb4 PNM_Cmb4 ON " & _
       "PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID) " & _
       "    RIGHT OUTER JOIN TN_RQweb TN_RQweb ON " & _
       "       PNT_Person.PersonID = TN_RQweb.Rperson) " & _
       "    LEFT OUTER JOIN TN_Organize TN_Organize ON " & _
       "       TN_RQweb.Organize_ID = TN_Organize.Organize_ID) " & _
       "   LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON " & _
       "       TN_RQweb.Type_CourseID = TN_Type_Course.Type_CourseID) " & _
       "    LEFT OUTER JOIN TN_TrainImporttant TN_TrainImporttant ON " & _
       "       TN_RQweb.importtantID = TN_TrainImporttant.importtantID) " & _
       "    LEFT OUTER JOIN PNT_Person PNT_Person_4 ON " & _
       "       TN_RQweb.Lperson = PNT_Person_4.PersonID) " & _
       "    LEFT OUTER JOIN PNT_Person PNT_Person_2 ON " & _
       "      TN_RQweb.Personf1 = PNT_Person_2.PersonID) " & _
       "    LEFT OUTER JOIN PNT_Person PNT_Person_1 ON " & _
       "       TN_RQweb.Personf01 = PNT_Person_1.PersonID) " & _
       "    LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
       "       TN_RQweb.InstitueTrainID = TN_InstitueTrain.InstitueTrainID) " & _
       "    LEFT OUTER JOIN PNT_Person PNT_Person_3 ON " & _
       "       TN_RQweb.Personf02 = PNT_Person_3.PersonID) " & _
       "    LEFT OUTER JOIN TN_RefeedBack TN_RefeedBack ON " & _
       "       TN_RQweb.Rnum = TN_RefeedBack.rnum) " & _
       "    LEFT OUTER JOIN PNM_Position PNM_Position_3 ON " & _
       "       PNT_Person_3.PositionID = PNM_Position_3.PositionID) " & _
       "    LEFT OUTER JOIN PNM_Position PNM_Position_1 ON " & _
       "       PNT_Person_1.PositionID = PNM_Position_1.PositionID) " & _
       "    LEFT OUTER JOIN PNM_Position PNM_Position_4 ON " & _
       "       PNT_Person_4.PositionID = PNM_Position_4.PositionID) " & _
       "    LEFT OUTER JOIN PNM_Position PNM_Position_2 ON " & _
       "       PNT_Person_2.PositionID = PNM_Position_2.PositionID} " & _
       "           WHERE    TN_RQweb.hour1 <> ''"
            If CheckBox1.Checked = True Then
                If CheckBox2.Checked = True Then
                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'  "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try

                    ' The same inclusive rnum range as in the other arms, plus the resolved
                    ' person.
                    Per = " and TN_RQweb.rnum >=  " & Val(TextBox1.Text) & "   and TN_RQweb.rnum <= " & Val(TextBox2.Text) & " and   PNT_Person.personid = " & personid & " "
                Else
                    Per = " and TN_RQweb.rnum >=  " & Val(TextBox1.Text) & "   and TN_RQweb.rnum <= " & Val(TextBox2.Text) & "  "
                End If
            Else
                If CheckBox2.Checked = True Then

                    sqlStr = " SELECT personid  from  pnt_person where personcode = '" & Replace(TextBox3.Text, "'", "''") & "'  "
                    dt = da.GetDataTable(sqlStr, "table1")
                    If dt.Rows.Count = 0 Then
                        MsgBox("ไม่มีรหัสพนักงานนี้")
                        Exit Sub
                    End If
                    Try
                        personid = CInt(dt.Rows(0)("personid"))
                    Catch ex As Exception
                    End Try
                    ' Person only, matched on PNT_Person.personid, which the RIGHT OUTER JOIN
                    ' links to TN_RQweb.Rperson.
                    Per = " and   PNT_Person.personid = " & personid & "    "
                Else
                    ' Empty rather than a space; either way the base query runs unfiltered.
                    Per = ""
                End If

            End If
            cry1.SQLQuery = sql & Per
            cry1.Action = 1

        Else
            ' Default arm, used for any other rptTR value: it uses Rptreq.rpt and passes named
            ' formulas for TXT_Company, TXT_ReportName and Langtr.
            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            cry1.ReportFileName = Application.StartupPath + "\Report\reporttraining\Rptreq.rpt"
            cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
            ' LangRe sets both the language flag sent to the report and which title, rptTR1 or
            ' rptTR, becomes TXT_ReportName.
            If LangRe = "E" Then
                cry1.Formulas(6) = "Langtr = 'E'   "
                cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
            Else
                cry1.Formulas(6) = "Langtr = 'T'   "
                cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
            End If

            ' In this arm the person is matched by personcode inside the report query itself, so
            ' there is no personid lookup and no message for an unknown code; an unknown code
            ' simply yields an empty report.
            If CheckBox1.Checked = True Then


                If CheckBox2.Checked = True Then
                    Per = " where TN_RQweb.rnum >=  " & Val(TextBox1.Text) & "   and TN_RQweb.rnum <= " & Val(TextBox2.Text) & " and pnt_person.personcode = '" & Replace(TextBox3.Text, "'", "''") & " '   "
                Else
                    Per = " where TN_RQweb.rnum >=  " & Val(TextBox1.Text) & "   and TN_RQweb.rnum <= " & Val(TextBox2.Text) & "  "
                End If
            Else
                If CheckBox2.Checked = True Then
                    Per = " where pnt_person.personcode = '" & Replace(TextBox3.Text, "'", "''") & " '   "
                Else
                    Per = ""
                End If
            End If
            ' TN_SQweb is joined on both Rnum and personid. The INNER JOINs to PNM_Cmb1 and
            ' PNM_Position drop requests whose person has no Cmb1 or position match, including
            ' requests with no person at all.
            sql = "  FROM    { oj (((TN_RQweb TN_RQweb LEFT OUTER JOIN TN_SQweb TN_SQweb ON " & _
              "       TN_RQweb.Rnum = TN_SQweb.Rnum AND    TN_RQweb.personid = TN_SQweb.personid) " & _
              "    LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
              "       TN_RQweb.personid = PNT_Person.PersonID) " & _
              "    INNER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
              "       PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID) " & _
              "    INNER JOIN PNM_Position PNM_Position ON " & _
              "       PNT_Person.PositionID = PNM_Position.PositionID}"
            ' Per comes after the closing brace, so its where clause filters the fully joined
            ' result.
            cry1.SQLQuery = sql & Per
            cry1.Action = 1
        End If

    End Sub

    ''' <summary>
    ''' Enables the range boxes only while CheckBox1 is ticked; Button1_Click reads TextBox1 and
    ''' TextBox2 only in that state, so text left in disabled boxes has no effect.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            TextBox2.Enabled = True
        Else
            TextBox1.Enabled = False
            TextBox2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without running a report.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' When LangRe is "E", passes the form and GroupBox1 to App.SetCtrl; for any other value the
    ''' controls stay as designed.
    ''' </summary>
    Private Sub FrmReQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then
            App.SetCtrl(Me, Me.GroupBox1)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1_CheckedChanged for the person-code box, which Button1_Click reads
    ''' only when CheckBox2 is ticked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            TextBox3.Enabled = True
        Else
            TextBox3.Enabled = False
        End If
    End Sub
End Class
