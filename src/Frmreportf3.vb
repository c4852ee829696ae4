''' <summary>
''' Launches training-course reports, with the shared ft222 value as a mode string. That mode
''' decides which controls the load handler shows, which course list f3 binds to MultiColumnCombo3,
''' and which .rpt file, formulas and query Button1_Click gives to cry1, cry2 or cry3. Lists are
''' read through da into named tables of ds (f3, f32, oo, persf, iso, ffe), and each is emptied
''' inside a Try before it is refilled; daw and dsw are used only for the Tn_ftfy1text table that
''' holds the ISO code text. The load handler sets the default date ranges and calls getpo before
''' f3, the date pickers and the course combo reload their lists on CloseUp, and Button1 builds the
''' chosen report from whatever is selected at that moment. The report handler switches the thread
''' culture to th-TH when it starts as en-US, and puts the captured culture back after the report is
''' triggered.
''' </summary>
Public Class Frmreportf3
    ''' <summary>
    ''' Shared reader for every ds table in the form; each lookup names its own table so that
    ''' results do not overwrite each other.
    ''' </summary>
    Dim da As Mydata = New Mydata(adoConn, "")
    Dim ds As New System.Data.DataSet
    ''' <summary>
    ''' Second reader and dataset, used only by ftfy1text for Tn_ftfy1text, so that table is kept
    ''' apart from the lists held in ds.
    ''' </summary>
    Dim daw As Mydata = New Mydata(adoConn, "")
    Dim dsw As New System.Data.DataSet
    ''' <summary>
    ''' menf3 and wof3 are concatenated without quotes into the con3 and con4 formulas of the "Y"
    ''' report, so their text must already be a valid formula value.
    ''' </summary>
    Dim menf3 As Object
    Dim wof3 As Object
    ''' <summary>
    ''' Save-mode flag for Button3: 0 means only rows whose tiso is still null get updated, while 2
    ''' (set once a row has been read or updated) means every row gets updated.
    ''' </summary>
    Dim chktext As Integer
    ''' <summary>
    ''' Receives the person's title text from TextBox2_TextChanged and is reset to an empty string
    ''' at the end of every Button1 run.
    ''' </summary>
    Dim pintai As String
    ''' <summary>
    ''' WHERE fragment for the Fdate to enddate range, built in the "Y" branch of Button1_Click and
    ''' spliced into the cry2 query.
    ''' </summary>
    Dim dChkpaty1 As String
    Dim GetMasterData As New GetMasterData
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills MultiColumnCombo3 for the current mode. The five year-based modes list every course of
    ''' the company whose Patern_Date falls in ccmYear1's year; for example, with ccmYear1 in 2024
    ''' the query compares DATEPART(year) with '2024'.
    ''' </summary>
    Private Sub f3()
        If ft222 = "Y55" Then
            sql = "select * from TN_Patern__Course where companyid = " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear1.Value.Year & "'   "
            Try
                ' DataSet.Tables(name) returns Nothing when no table of that name exists yet, so
                ' on the first call Clear throws and the empty Catch lets the fill go ahead; on
                ' later calls the old rows are emptied before the refill.
                ds.Tables("f3").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "f3")
            MultiColumnCombo3.DataSource = ds.Tables("f3")
        ElseIf ft222 = "Y551" Or ft222 = "Y5514" Then
            sql = "select * from TN_Patern__Course where companyid = " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear1.Value.Year & "'   "
            Try
                ds.Tables("f3").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "f3")
            MultiColumnCombo3.DataSource = ds.Tables("f3")
        ElseIf ft222 = "Y551spst" Then
            sql = "select * from TN_Patern__Course where companyid = " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear1.Value.Year & "'   "
            Try
                ds.Tables("f3").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "f3")
            MultiColumnCombo3.DataSource = ds.Tables("f3")
        ElseIf ft222 = "Y551aka" Then
            ' This mode always resets the year to today before querying, so the list starts on the
            ' current year's courses whatever the picker showed before.
            ccmYear1.Value = Today
            ccmYear1.Visible = True

            sql = "select * from TN_Patern__Course where companyid = " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear1.Value.Year & "'   "
            Try
                ds.Tables("f3").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "f3")
            MultiColumnCombo3.DataSource = ds.Tables("f3")
        ElseIf ft222 = "Y5588" Then
            sql = "select * from TN_Patern__Course where companyid = " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear1.Value.Year & "'   "
            Try
                ds.Tables("f3").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "f3")
            MultiColumnCombo3.DataSource = ds.Tables("f3")
            ' The ISO mode locks GroupBox2 and shows the ISO code editor (TextBox3, its save
            ' button Button3, and CheckBox3, which loads the stored code).
            GroupBox2.Enabled = False
            Button3.Visible = True
            TextBox3.Visible = True
            CheckBox3.Visible = True
        Else
            ' "Y" mode lists courses joined to their type name, leaving out type 1 and
            ' Type_CourseID 2; the RIGHT OUTER JOIN keeps courses that have no type row.
            If ft222 = "Y" Then
                sql = " SELECT    TN_Patern__Course.Patern_ID  ,  TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Type_Patern.TN_Type_PaternName FROM         TN_Type_Patern RIGHT OUTER JOIN                      TN_Patern__Course ON TN_Type_Patern.TN_Type_PaternID = TN_Patern__Course.TN_Type_PaternID  where TN_Patern__Course.TN_Type_PaternID <> 1  and TN_Patern__Course.Type_CourseID  = 2 and companyid = " & CompanyID & ""
                Label9.Text = "ไม่แสดงหลักสูตรเตรียมเข้าทำงาน"
            End If
            ' With an empty mode the list comes from LoadF3's date-range query instead; any other
            ' non-empty mode runs whatever sql currently holds.
            If ft222 = "" Then
                LoadF3()
            Else
                Try
                    ds.Tables("f3").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, sql, "f3")
                MultiColumnCombo3.DataSource = ds.Tables("f3")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lists the distinct names of Type_CourseID 1 courses with both ftfy flags set that lie
    ''' entirely within cmb1 to cmb2. A course must start on or after cmb1 and end on or before
    ''' cmb2, so with the range 1 Jan to 31 Dec, a course running 20 Dec to 5 Jan is left out.
    ''' </summary>
    Sub LoadF3()
        Try
            ds.Tables("f3").Clear()
        Catch ex As Exception
        End Try
        ' Both combo texts are cleared because the name list is being replaced, and any earlier
        ' name and number selection may no longer be in range.
        MultiColumnCombo3.Text = ""
        MultiColumnCombo2.Text = ""
        sql = ""
        ' The date filter is built first in sql and then appended to the SELECT on the next line;
        ' ConvertDate formats the picker values for the comparison.
        sql = " and TN_Patern__Course.Patern_Date >= '" & ConvertDate(cmb1.Value) & "'  and  TN_Patern__Course.Patern_end <= '" & ConvertDate(cmb2.Value) & "' "
        sql = " select   DISTINCT Patern_Name from TN_Patern__Course where Type_CourseID = 1 and  ftfy1 = 1 and ftfy2 =1 and companyid = " & CompanyID & sql
        da.GetDataset(ds, sql, "f3")
        MultiColumnCombo3.DataSource = ds.Tables("f3")
    End Sub

    ''' <summary>
    ''' Loads the IDs and numbers of the courses that carry the name chosen in MultiColumnCombo3,
    ''' within the same date range and flags as LoadF3, into table f32 for MultiColumnCombo2.
    ''' </summary>
    Sub LoadF32()
        Try
            ds.Tables("f32").Clear()
        Catch ex As Exception
        End Try
        sql = ""
        ' Apostrophes in the course name are doubled so that a name such as O'Neil stays inside
        ' the SQL string literal.
        sql = " and  TN_Patern__Course.Patern_Name='" & Replace(MultiColumnCombo3.Text, "'", "''") & "'  and TN_Patern__Course.Patern_Date >= '" & ConvertDate(cmb1.Value) & "'  and  TN_Patern__Course.Patern_end <= '" & ConvertDate(cmb2.Value) & "' "
        sql = " select  Patern_ID ,Patern_N  from TN_Patern__Course where Type_CourseID = 1 and  ftfy1 = 1 and ftfy2 =1 and companyid = " & CompanyID & sql
        da.GetDataset(ds, sql, "f32")
        MultiColumnCombo2.DataSource = ds.Tables("f32")
    End Sub


    ''' <summary>
    ''' Sets the default dates to the current calendar year, then shapes the form for the ft222 mode
    ''' and calls f3 last, so that the course list is built after the controls and ccmYear1 have
    ''' their values.
    ''' </summary>
    Private Sub Frmreportf3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmb1.Value = New Date(Today.Year, 1, 1)
        cmb2.Value = New Date(Today.Year, 12, 31)
        ' "Y" mode hides the course combo and uses Fdate and enddate with CheckBox1 and CheckBox2
        ' instead of the year picker.
        If ft222 = "Y" Then
            Me.Text = "ฝย/ฝป 2-2 เฉพาะประเภทการฝึกอบรมภาย (Public)"
            MultiColumnCombo3.Visible = False
            CheckBox1.Visible = True
            CheckBox2.Visible = True
            Fdate.Visible = True
            enddate.Visible = True
            Fdate.Value = New Date(Today.Year, 1, 1)
            enddate.Value = New Date(Today.Year, 12, 31)
            Label1.Visible = True
            getpo()
        Else
            If ft222 = "Y55" Then
                Fdate.Visible = False
                enddate.Visible = False
                Button7.Visible = True
                ccmYear1.Visible = True
                Label7.Visible = True
                ccmYear1.Value = Today
                MultiColumnCombo3.Visible = True
                ' With English labels chosen, App.SetCtrl is applied to the form and GroupBox1,
                ' and the caption is replaced; the same block repeats in each year-based mode.
                If LangRe = "E" Then
                    App.SetCtrl(Me, GroupBox1)
                    Me.Text = "Report for employees' training confirmation"
                End If
            End If
            If ft222 = "Y551" Then
                TextBox6.Visible = True
                TextBox5.Visible = True
                Fdate.Visible = False
                enddate.Visible = False
                Button7.Visible = True
                ccmYear1.Visible = True
                Label7.Visible = True
                ccmYear1.Value = Today
                MultiColumnCombo3.Visible = True
                If LangRe = "E" Then
                    App.SetCtrl(Me, GroupBox1)
                    Me.Text = "Report for employees' training confirmation"
                End If
            End If
            If ft222 = "Y551spst" Then
                TextBox6.Visible = True
                TextBox5.Visible = True
                Fdate.Visible = False
                enddate.Visible = False
                Button7.Visible = True
                ccmYear1.Visible = True
                Label7.Visible = True
                ccmYear1.Value = Today
                MultiColumnCombo3.Visible = True
                If LangRe = "E" Then
                    App.SetCtrl(Me, GroupBox1)
                    Me.Text = "Report for employees' training confirmation"
                End If
            End If
            ' Y5514 also shows TextBox7 and Label4, because its report takes an extra date1
            ' formula from TextBox7.
            If ft222 = "Y5514" Then
                TextBox6.Visible = True
                TextBox5.Visible = True
                Fdate.Visible = False
                enddate.Visible = False
                Button7.Visible = True
                ccmYear1.Visible = True
                Label7.Visible = True
                ccmYear1.Value = Today
                TextBox7.Visible = True
                MultiColumnCombo3.Visible = True
                Label4.Visible = True
                If LangRe = "E" Then
                    App.SetCtrl(Me, GroupBox1)
                    Me.Text = "Report for employees' training confirmation"
                End If
            End If
            If ft222 = "Y5588" Then
                Fdate.Visible = False
                enddate.Visible = False
                Button7.Visible = True
                ccmYear1.Visible = True
                Label7.Visible = True
                ccmYear1.Value = Today
                MultiColumnCombo3.Visible = True
                If LangRe = "E" Then
                    App.SetCtrl(Me, GroupBox1)
                    Me.Text = "Report for employees' training confirmation"
                End If
                ' Prefills TextBox3 with the stored ISO code before the user edits it.
                getitso()
            End If
            ' The empty mode moves GroupBox4 onto GroupBox3's position and hides GroupBox3, so
            ' that one box takes the place of the other.
            If ft222 = "" Then
                Label3.Visible = True
                GroupBox4.Visible = True
                GroupBox3.Visible = False
                GroupBox4.Top = GroupBox3.Top
                GroupBox4.Left = GroupBox3.Left
            End If
            ' Every non-"Y" mode also loads the position list, so MultiColumnCombo1 is filled
            ' before f3 runs.
            getpo()
        End If
        f3()

    End Sub

    ''' <summary>
    ''' Builds and triggers one report for the current mode from the chosen course
    ''' (MultiColumnCombo3.Value, used as a numeric Patern_ID) and the form fields. Each branch sets
    ''' Connect, ReportFileName, its Formulas and SQLQuery, and sets Action = 1 last.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The starting culture name is kept so that it can be restored after the report; an en-US
        ' thread is switched to th-TH, so ToLongDateString uses the Thai calendar, for example
        ' 2024 prints as 2567.
        Dim south As String = System.Globalization.CultureInfo.CurrentCulture.Name
        If south = "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
        End If
        If ft222 = "Y5588" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass
            If CheckBox3.Checked = True Then
                objfr._ReportFile = New ReportClass
                cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
                cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "ftfp31isosc.rpt"
                Dim cc As String
                ' Reads the chosen course row into table oo; the formulas are set inside the loop,
                ' so no course row means these formulas keep whatever values they had before.
                cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
                Try
                    ds.Tables("oo").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, cc, "oo")
                For Each dr As DataRow In ds.Tables("oo").Rows
                    Try
                        ' Formula values are wrapped in single quotes with inner apostrophes
                        ' doubled, so that company names and ISO codes stay valid string literals.
                        cry1.Formulas(16) = "TXT_ReportName =  '" & Replace(Company, "'", "''") & "'   "
                        cry1.Formulas(17) = "codeiso =  '" & TextBox3.Text.Replace("'", "''") & "'   "
                    Catch ex As Exception
                    End Try
                Next
                ' The query string holds only FROM, WHERE and ORDER BY, written in ODBC { oj ... }
                ' join syntax; this ISO variant adds the Cmb2 join and sorts trainees by Cmb2 name
                ' and then by person code.
                sql = " FROM    { oj ((((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                       "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                       "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN PNM_Initial PNM_Initial ON " & _
                       "       PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                       "       PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)     INNER JOIN PNM_Position PNM_Position ON " & _
                       "       PNT_Person.PositionID = PNM_Position.PositionID} where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "        ORDER BY     TN_Patern__Course.Patern_ID ASC, " & _
                       "   PNM_Cmb2.Cmb2NameT ASC,    PNT_Person.PersonCode ASC"
                cry1.SQLQuery = sql
                cry1.Action = 1
                If south = "th-TH" Then
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                End If
                ' Whatever the branch did before, this assignment returns the thread to the
                ' culture captured in south.
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)
            Else
                cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
                cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp31sc.rpt"
                Dim cc As String
                cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
                Try
                    ds.Tables("oo").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, cc, "oo")
                For Each dr As DataRow In ds.Tables("oo").Rows
                    Try
                        cry1.Formulas(16) = "TXT_ReportName =  '" & Replace(Company, "'", "''") & "'   "
                        ' The course start date goes into y1 as a long date string in the culture
                        ' now in force.
                        cry1.Formulas(15) = "y1 =  '" & dr("Patern_Date").ToLongDateString & "'   "
                    Catch ex As Exception
                    End Try
                Next
                'ประกาศนียบัตร, ไม่ได้ดูภาษา
                sql = " FROM    { oj (((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                       "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                       "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN CyberHRMmmmm.dbo.PNM_Initial PNM_Initial ON " & _
                       "       PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN PNM_Position PNM_Position ON " & _
                       "       PNT_Person.PositionID = PNM_Position.PositionID} where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "        ORDER BY    TN_Patern__Course.Patern_ID ASC,    PNT_Person.FnameT ASC"

                cry1.SQLQuery = sql
                cry1.Action = 1
                If south = "th-TH" Then
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                End If
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)

            End If
        ElseIf ft222 = "Y55" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp31.rpt"
            Dim cc As String
            cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
            Try
                ds.Tables("oo").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, cc, "oo")
            For Each dr As DataRow In ds.Tables("oo").Rows
                Try
                    cry1.Formulas(15) = "y1 =  '" & dr("Patern_Date").ToLongDateString & "'   "
                Catch ex As Exception
                End Try
            Next
            'ประกาศนียบัตร, ไม่ได้ดูภาษา
            sql = " FROM    { oj (((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                   "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                   "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN CyberHRMmmmm.dbo.PNM_Initial PNM_Initial ON " & _
                   "       PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN PNM_Position PNM_Position ON " & _
                   "       PNT_Person.PositionID = PNM_Position.PositionID} where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "        ORDER BY    TN_Patern__Course.Patern_ID ASC,    PNT_Person.FnameT ASC"

            cry1.SQLQuery = sql
            cry1.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)

        ElseIf ft222 = "Y5514" Then

            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp314.rpt"
            Dim cc As String
            cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
            Try
                ds.Tables("oo").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, cc, "oo")
            For Each dr As DataRow In ds.Tables("oo").Rows
                Try
                    cry1.Formulas(19) = "y1 =  '" & dr("Patern_Date").ToLongDateString & "'   "
                Catch ex As Exception
                End Try
            Next
            ' Y5514 passes three free-text fields: date1 from TextBox7, Rev from TextBox6 and
            ' frper from TextBox5.
            cry1.Formulas(99) = "date1 =  '" & TextBox7.Text.Replace("'", "''") & "'   "
            cry1.Formulas(65) = "Rev =  '" & TextBox6.Text.Replace("'", "''") & "'   "
            cry1.Formulas(16) = "frper =  '" & TextBox5.Text.Replace("'", "''") & "'   "
            'ประกาศนียบัตร, ไม่ได้ดูภาษา
            sql = " FROM    { oj (((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                   "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                   "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN PNM_Initial PNM_Initial ON " & _
                   "       PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN PNM_Position PNM_Position ON " & _
                   "       PNT_Person.PositionID = PNM_Position.PositionID} where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "        ORDER BY   TN_Patern__Course.Patern_ID ASC ,    PNT_Person.FnameT ASC"


            cry1.SQLQuery = sql
            cry1.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)

        ElseIf ft222 = "Y551spst" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            ' The spst and Y551 modes use cry3 instead of cry1, with the same sequence of steps.
            cry3.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry3.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp312SPST.rpt"
            Dim cc As String
            cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
            Try
                ds.Tables("oo").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, cc, "oo")
            For Each dr As DataRow In ds.Tables("oo").Rows
                Try
                    cry3.Formulas(19) = "y1 =  '" & dr("Patern_Date").ToLongDateString & "'   "
                Catch ex As Exception
                End Try
            Next
            cry3.Formulas(15) = "Rev =  '" & TextBox6.Text.Replace("'", "''") & "'   "
            cry3.Formulas(16) = "ti =  '" & TextBox5.Text.Replace("'", "''") & "'   "
            'ประกาศนียบัตร, ไม่ได้ดูภาษา
            sql = "  FROM   { oj ((((((((TN_TrainPerson TN_TrainPerson INNER JOIN PNT_Person PNT_Person ON " & _
                   "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     LEFT OUTER JOIN TN_Patern_Professor TN_Patern_Professor ON " & _
                   "       TN_TrainPerson.Patern_ID = TN_Patern_Professor.Patern_ID)     LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                   "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN COM_Company COM_Company ON " & _
                   "       PNT_Person.CompanyID = COM_Company.ID_Company)     INNER JOIN PNM_Initial PNM_Initial ON " & _
                   "       PNT_Person.InitialID = PNM_Initial.InitialID)     LEFT OUTER JOIN TN_Professor TN_Professor ON " & _
                   "       TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID)     INNER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                   "       PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)     INNER JOIN PNM_Position PNM_Position ON " & _
                   "       PNT_Person.PositionID = PNM_Position.PositionID)     LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
                   "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID} " & _
                   " where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "  ORDER BY    TN_Patern__Course.Patern_ID ASC,	    PNT_Person.Fnamet ASC"
            cry3.SQLQuery = sql
            cry3.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)

        ElseIf ft222 = "Y551" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            cry3.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry3.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp312.rpt"
            Dim cc As String
            cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
            Try
                ds.Tables("oo").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, cc, "oo")
            For Each dr As DataRow In ds.Tables("oo").Rows
                Try
                    cry3.Formulas(19) = "y1 =  '" & dr("Patern_Date").ToLongDateString & "'   "
                Catch ex As Exception
                End Try
            Next
            cry3.Formulas(15) = "Rev =  '" & TextBox6.Text.Replace("'", "''") & "'   "
            cry3.Formulas(16) = "ti =  '" & TextBox5.Text.Replace("'", "''") & "'   "
            'ประกาศนียบัตร, ไม่ได้ดูภาษา
            sql = "FROM    { oj (((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                   "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                   "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN PNM_Initial PNM_Initial ON " & _
                   "       PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN PNM_Position PNM_Position ON " & _
                   "       PNT_Person.PositionID = PNM_Position.PositionID} where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "        ORDER BY   TN_Patern__Course.Patern_ID ASC ,    PNT_Person.FnameT ASC "
            cry3.SQLQuery = sql
            cry3.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)
        ElseIf ft222 = "Y551aka" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp311.rpt"
            Dim cc As String
            cc = "select  * from TN_Patern__Course where patern_id = " & MultiColumnCombo3.Value & ""
            Try
                ds.Tables("oo").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, cc, "oo")
            For Each dr As DataRow In ds.Tables("oo").Rows
                Try
                    cry1.Formulas(15) = "y1 =  '" & dr("Patern_Date").ToLongDateString & "'   "
                Catch ex As Exception
                End Try
            Next

            ' The ti formula takes its text from ADM_tblLabel row 2; this needs that row to exist,
            ' because Rows(0) on an empty result throws outside any Catch.
            cc = "select  * from ADM_tblLabel where id =  2"

            Try
                ds.Tables("oo").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, cc, "oo")
            cry1.Formulas(16) = "ti =  '" & ds.Tables("oo").Rows(0)("tblLabelT") & "'   "
            'ประกาศนียบัตร, ไม่ได้ดูภาษา
            sql = "FROM    { oj ((((((TN_TrainPerson TN_TrainPerson INNER JOIN PNT_Person PNT_Person ON " & _
                 "       TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                 "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNM_Position PNM_Position ON " & _
                 "       PNT_Person.PositionID = PNM_Position.PositionID)     INNER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                 "       PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)     INNER JOIN PNM_Initial PNM_Initial ON " & _
                 "       PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
                 "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID)     LEFT OUTER JOIN COM_Company COM_Company ON " & _
                 "       PNT_Person.CompanyID = COM_Company.ID_Company} where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "   and TN_TrainPerson.Tmp_status = 1      ORDER BY    TN_Patern__Course.Patern_Name ASC, " & _
                 "   TN_Patern__Course.Patern_ID ASC,    COM_Company.Company_NameT ASC," & _
                 "    PNT_Person.PersonCode ASC"


            cry1.SQLQuery = sql
            cry1.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)
        ElseIf ft222 = "Y" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "F2-2.rpt"
            cry1.Formulas(3) = "con3 =  " & menf3 & "   "
            cry1.Formulas(4) = "con4 =  " & wof3 & "   "
            sql = "FROM    { oj (COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                  "   COM_Company.ID_Company = TN_Patern__Course.CompanyID)     INNER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
                  "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID}  " & _
                  "    where TN_Patern__Course.Patern_ID = " & MultiColumnCombo3.Value & "        ORDER BY            TN_Patern__Course.Patern_Name ASC"

            Dim objfr2 As New FrmReportView
            objfr2._ReportFile = New ReportClass

            ' The "Y" report runs through cry2 over every non-Type 1 course of the company with
            ' both ftfy flags inside Fdate to enddate, joined to oldyear and sorted by date and
            ' name.
            cry2.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry2.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "f2-21.rpt"
            dChkpaty1 = " and  TN_Patern__Course.Patern_Date >= '" & ConvertDate(Fdate.Value) & "'  and  TN_Patern__Course.Patern_end <= '" & ConvertDate(enddate.Value) & "' "
            cry2.Formulas(55) = "fn1 ='" & TextBox1.Text.Replace("'", "''") & "'"
            cry2.Formulas(56) = "fn2 ='" & MultiColumnCombo1.Text.Replace("'", "''") & "'"

            ' CheckBox1 becomes the numeric formula xcll1 (1 when checked, otherwise 0) for the
            ' report to test.
            If CheckBox1.Checked = True Then
                cry2.Formulas(63) = "xcll1 =1"
            Else
                cry2.Formulas(63) = "xcll1 =0"
            End If


            sql = " FROM { oj ((((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                "        TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                "        TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN PNM_Position PNM_Position ON " & _
                "        PNT_Person.PositionID = PNM_Position.PositionID)     INNER JOIN oldyear oldyear ON " & _
                "        PNT_Person.PersonID = oldyear.PersonID)     INNER JOIN PNM_Initial PNM_Initial ON " & _
                "        PNT_Person.InitialID = PNM_Initial.InitialID}    where TN_Patern__Course.ftfy1 = 1 and " & _
                "     TN_Patern__Course.ftfy2 = 1  " & dChkpaty1 & "  and TN_Patern__Course.Type_CourseID <> 1 " & _
                "    and TN_Patern__Course.CompanyID = " & CompanyID & "    ORDER BY    TN_Patern__Course.patern_date, " & _
                " TN_Patern__Course.Patern_Name  ASC"

            cry2.SQLQuery = sql
            cry2.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)
        End If
        ' The empty mode matches none of the ElseIf branches above, so it is handled by this
        ' separate If.
        If ft222 = "" Then
            Dim objfr As New FrmReportView
            objfr._ReportFile = New ReportClass

            cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
            cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Ftfp3.rpt"

            cry1.Formulas(26) = "po =  '" & MultiColumnCombo1.Text.Replace("'", "''") & "' "
            cry1.Formulas(36) = "Fname =  '" & TextBox1.Text.Replace("'", "''") & "' "
            sql = ""
            ' The WHERE body is built first without the word where, then wrapped in the FROM
            ' clause below. For example, with MultiColumnCombo3 "Safety" and MultiColumnCombo2
            ' blank, only the name filter is added to the fixed flag, company and date conditions.
            sql = "  TN_Patern__Course.Type_CourseID = 1 and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 =1 and   " & _
                "TN_Patern__Course.companyid = " & CompanyID & " and TN_Patern__Course.Patern_Date >= '" & ConvertDate(cmb1.Value) & "'  and  TN_Patern__Course.Patern_end <= '" & ConvertDate(cmb2.Value) & "' "
            If MultiColumnCombo2.Text <> "" Then
                sql = sql & " and  TN_Patern__Course.Patern_N = '" & Replace(MultiColumnCombo2.Text, "'", "''") & "'   "
            End If
            If MultiColumnCombo3.Text <> "" Then
                sql = sql & " and  TN_Patern__Course.Patern_Name = '" & Replace(MultiColumnCombo3.Text, "'", "''") & "'   "
            End If
            sql = " FROM    { oj (((TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                "        TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     INNER JOIN PNT_Person PNT_Person ON " & _
                "        TN_TrainPerson.PersonID = PNT_Person.PersonID)     INNER JOIN CyberHRMmmmm.dbo.PNM_Initial PNM_Initial ON " & _
                "        PNT_Person.InitialID = PNM_Initial.InitialID)     INNER JOIN PNM_Position PNM_Position ON " & _
                "        PNT_Person.PositionID = PNM_Position.PositionID} where  " & sql & "    ORDER BY    TN_Patern__Course.Patern_ID ASC,    PNT_Person.FnameT ASC"

            cry1.SQLQuery = sql
            cry1.Action = 1
            If south = "th-TH" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(south)
        End If
        ' Cleared after every run in every mode, so a person's title text never carries over to
        ' the next report.
        pintai = ""
    End Sub


    ''' <summary>
    ''' Refresh button for the year-based modes: the selected text is cleared and f3 reloads the
    ''' course list for ccmYear1's current year.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        MultiColumnCombo3.Text = ""
        MultiColumnCombo3.Visible = True
        f3()
    End Sub
    ''' <summary>
    ''' Reads the institute name of the chosen course into table ffe; an empty selection returns at
    ''' once, because the ID is concatenated as a bare number.
    ''' </summary>
    Private Sub getfiint()
        If Trim(MultiColumnCombo3.Value) = "" Then Exit Sub
        sql = "SELECT " & _
                        "    TN_InstitueTrain.InstitueTrainNameT " & _
                        "FROM " & _
                        "        TN_Patern__Course LEFT OUTER JOIN " & _
                        " TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID " & _
                        "where TN_Patern__Course.patern_id = " & MultiColumnCombo3.Value & " " & _
                        ""
        Try
            ds.Tables("ffe").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "ffe")
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' CheckBox1 and CheckBox2 exclude each other: checking one unchecks the other, and since
        ' only a change to True acts, the handlers do not loop and both boxes may be left
        ' unchecked.
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' GetMasterData fills the Position table of the same ds, which is then bound to
    ''' MultiColumnCombo1.
    ''' </summary>
    Private Sub getpo()
        GetMasterData.GetPosition(ds, da)
        MultiColumnCombo1.DataSource = ds.Tables("Position")
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub TextBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Enter

    End Sub

    ''' <summary>
    ''' Looks up the typed person code on every change and fills the name, position and title; until
    ''' a code matches, Rows(0) throws and the empty Catch leaves the earlier values in place.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Button1.Enabled = True
        sql = "SELECT     PNM_Initial.InitialT, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.PositionID FROM         PNT_Person INNER JOIN                     PNM_Initial ON PNT_Person.InitialID = PNM_Initial.InitialID  where pnt_person.personcode = '" & Replace(TextBox2.Text, "'", "''") & "'"
        Try
            ds.Tables("persf").Clear()
        Catch ex As Exception
        End Try
        Try
            da.GetDataset(ds, sql, "persf")
            ' First and last names are joined with three spaces; the "" & ... & "" wrapping makes
            ' a null column give an empty string.
            TextBox1.Text = "" & ds.Tables("persf").Rows(0)("fnamet") & "   " & ds.Tables("persf").Rows(0)("lnamet") & ""
            MultiColumnCombo1.Value = ds.Tables("persf").Rows(0)("positionid")
            pintai = "" & ds.Tables("persf").Rows(0)("InitialT") & ""
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Puts the first column of the first Tn_ftfy1text row whose tt1 is null into TextBox3; if
    ''' there is no such row, the error is swallowed and TextBox3 stays unchanged.
    ''' </summary>
    Private Sub getitso()
        sql = "select * from Tn_ftfy1text where tt1 is null"
        Try
            ds.Tables("iso").Clear()
        Catch ex As Exception
        End Try
        Try
            da.GetDataset(ds, sql, "iso")
            TextBox3.Text = ds.Tables("iso").Rows(0).Item(0)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Saves TextBox3 as the ISO code. In mode 0 it fills only rows whose tiso is still null, and
    ''' it switches chktext to 2 when at least one row changed; otherwise it overwrites tiso on
    ''' every row.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cExecute = New connExecute
        If chktext = 0 Then
            Try
                ' Steps follow the connExecute order used here: begin, set sqlStr, cmdConnection,
                ' Transaction, execute, commit. An exception skips the confirmation message
                ' without any notice.
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set tiso =  '" & Replace(TextBox3.Text, "'", "''") & "' where tiso is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()
                MsgBox("บันทึกเรียบร้อย")
            Catch ex As Exception
            End Try
        Else
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set tiso =  '" & Replace(TextBox3.Text, "'", "''") & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
                MsgBox("บันทึกเรียบร้อย")
            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Loads all Tn_ftfy1text rows and sets chktext. An empty table gets one seed row with tt1 =
    ''' "Test", but dsw is not reread, so the loop below finds no rows and chktext stays 0.
    ''' </summary>
    Private Sub ftfy1text()
        sql = "select * from Tn_ftfy1text"
        Try
            dsw.Tables("Tn_ftfy1text").Clear()
        Catch ex As Exception
        End Try

        Try
            daw.GetDataset(dsw, sql, "Tn_ftfy1text")
            If dsw.Tables("Tn_ftfy1text").Rows.Count = 0 Then
                cExecute = New connExecute
                chktext = 0
                cmdsqlStr = " insert into Tn_ftfy1text ( tt1)   values (?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                ' The insert passes its value as parameter @p1, marked "NV", for the ?
                ' placeholder.
                cExecute.sqlParameter_Value("@p1", "NV", "Test")
                cExecute.ExecuteNonQuery()

            End If
        Catch ex As Exception
        End Try
        Try
            ' Each row overwrites TextBox3, so the last row's tiso wins, and any row read sets
            ' chktext to 2; a missing tiso column makes the Catch fall back to 0.
            For Each dr As DataRow In dsw.Tables("Tn_ftfy1text").Rows
                TextBox3.Text = "" & dr("tiso") & ""
                chktext = 2
            Next
        Catch ex As Exception
            chktext = 0
        End Try
    End Sub

    ''' <summary>
    ''' Every check or uncheck rereads the stored ISO text and unlocks the editor and the save
    ''' button.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ftfy1text()
        Button3.Enabled = True
        TextBox3.Enabled = True
    End Sub

    ''' <summary>
    ''' Only Y551aka reloads the course list when the year changes; the other year-based modes wait
    ''' for Button7.
    ''' </summary>
    Private Sub ccmYear1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccmYear1.ValueChanged

        If ft222 = "Y551aka" Then
            ccmYear1.Visible = True


            sql = "select * from TN_Patern__Course where companyid = " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear1.Value.Year & "'   "
            Try
                ds.Tables("f3").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "f3")
            MultiColumnCombo3.DataSource = ds.Tables("f3")
        Else

        End If
    End Sub

    ''' <summary>
    ''' Changing either end of the date range rebuilds the course name list, and the text of both
    ''' combos is cleared.
    ''' </summary>
    Private Sub cmb2_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb2.CloseUp
        LoadF3()
    End Sub

    Private Sub cmb1_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb1.CloseUp
        LoadF3()
    End Sub

    ''' <summary>
    ''' Picking a course name fills MultiColumnCombo2 with the matching course numbers.
    ''' </summary>
    Private Sub MultiColumnCombo3_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.CloseUp
        LoadF32()
    End Sub

    Private Sub MultiColumnCombo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.Click
    End Sub
End Class
