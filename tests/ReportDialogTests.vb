Imports WindowsApplication1
Imports CrystalDecisions

''' <summary>The report-conditions dialogs (FrmReport, FrmReportNew, FrmBReport), opened as their menu items open them; each run is read from the report window.</summary>
Public Class ReportDialogTests
    Implements IDisposable
    Const Co As Integer = 11

    Public Sub New()
        TestDb.Connect()
        CompanyID = Co : companygao = Co : Mixcompany = False
        Company = "บริษัท h"
        WhereUser = "" : wheregenforcom = "" : rptTR1 = ""
        ' What the login's SQL Anywhere DDL makes for these dialogs.
        For Each s As String In New String() {
                "CREATE TABLE TN_GroupReport ( ID_GroupReport numeric(18,0) NOT NULL DEFAULT autoincrement,ID_Company numeric(18,0) NULL, Group1 varchar(50) NULL, Group2 varchar(50) NULL, Group3 varchar(50) NULL, PRIMARY KEY ( ID_GroupReport ))",
                " ALTER TABLE  TN_TrainpersonAllow  Add one12  Numeric   NULL ",
                " ALTER TABLE  TN_Budget1  Add oy  Numeric   NULL ", " ALTER TABLE  TN_Budget2  Add oy  Numeric   NULL "}
            Try
                Exec(s)
            Catch ex As Exception
            End Try
        Next
        Exec("delete from TN_GroupReport where ID_Company = ?", Co)
        ReportWindow.LastShown = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If ReportWindow.LastShown IsNot Nothing Then ReportWindow.LastShown.Close()
    End Sub

    ''' <summary>FrmReport for a rptTR key, made as the menu handlers make it (frmMainEco's plan items also hide CheckBox8 and cknewp1-3), shown.</summary>
    Private Shared Function OpenReport(ByVal key As String, Optional ByVal eco As Boolean = False) As FrmReport
        rptTR = key
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        If eco Then
            frm.CheckBox8.Visible = False
            frm.cknewp1.Visible = False : frm.cknewp2.Visible = False : frm.cknewp3.Visible = False
        End If
        frm.Show()
        Return frm
    End Function

    Private Shared Function Id(ByVal sql As String, ByVal v As Object) As Integer
        Return CInt(Scalar(sql, v))
    End Function

    <Fact>
    Public Sub FrmReport_PersonRecords_GridPeriodCourseTypeAndAllCompanies()
        Exec("insert into TN_Type_Course (Type_CourseNameT) values (?)", "ภายใน h11")
        Dim typeId As Integer = Id("select max(Type_CourseID) from TN_Type_Course where Type_CourseNameT = ?", "ภายใน h11")
        wheregenforcom = "100"
        Using f As FrmReport = OpenReport("Training attendance2")
            Assert.True(f.CheckBox11.Visible)
            f.CheckBox11.Checked = True
            f.gexLoanDetail.MoveToNewRecord()
            f.gexLoanDetail.SetValue("Col", 3)
            f.gexLoanDetail.SetValue("Begin", "D1")
            f.gexLoanDetail.UpdateData()
            f.Mcccaserpt.Value = 3
            f.ccb1.Value = New Date(2024, 1, 1) : f.ccb2.Value = New Date(2024, 6, 30)
            f.TextBox1.Text = "Excel O'Neil"
            f.Mcctype1.Value = typeId
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\Report\reporttraining\RptTrainingattendance2.rpt", w.ReportFileName)
        Assert.Contains("TXT_ReportName = 'Training attendance2'", w.Formulas)
        Assert.StartsWith("FROM TN_TrainPerson AS TN_TrainPerson INNER JOIN PNT_Person", w.SqlText)
        Assert.Contains(" Where PNT_Person.CompanyID = 11 and ( PNM_Cmb1.Cmb1code = 'D1' )", w.SqlText)
        Assert.Contains("( TN_Patern__Course.Patern_Date BETWEEN '2024-Jan-01' AND '2024-Jun-30')", w.SqlText)
        Assert.Contains("TN_Patern__Course.Patern_Name = 'Excel O''Neil'", w.SqlText)
        Assert.Contains("TN_Patern__Course.Type_CourseID = " & typeId, w.SqlText)
        Assert.DoesNotContain("TN_Patern__Course.CompanyID", w.SqlText)
    End Sub

    ''' <summary>A condition row started and dropped takes P_ID 1: the one row left still starts the condition.</summary>
    <Fact>
    Public Sub FrmReport_OnlyConditionRowAfterADroppedOne_IsInTheReport()
        Using f As FrmReport = OpenReport("Training attendance2")
            Dim g As Janus.Windows.GridEX.GridEX = f.gexLoanDetail
            User.Press(g, Keys.Insert)
            User.Click(g, New Drawing.Point(g.RowHeadersWidth + 5, 5))
            User.Press(g, Keys.Insert)
            g.SetValue("Col", 3)
            g.SetValue("Begin", "D1")
            g.UpdateData()
            f.Mcccaserpt.Value = 1
            f.Button1.PerformClick()
        End Using
        Assert.Contains(" Where PNT_Person.CompanyID = 11 and ( PNM_Cmb1.Cmb1code = 'D1' )", ReportWindow.LastShown.SqlText)
    End Sub

    ''' <summary>The company chosen at the log-in heads the report.</summary>
    <Fact>
    Public Sub FrmReport_NamesTheCompanyChosenAtTheLogIn()
        Exec("delete from COM_Company where ID_Company = ?", Co)
        Exec("insert into COM_Company (ID_Company, Company_Code, Company_NameT) values (?, 'H11', 'บริษัท h11')", Co)
        StartTests.LogIn(Co)
        Using f As FrmReport = OpenReport("Training attendance2")
            f.Mcccaserpt.Value = 1
            f.Button1.PerformClick()
        End Using
        Assert.Contains("TXT_Company = 'บริษัท h11'", ReportWindow.LastShown.Formulas)
    End Sub

    <Fact>
    Public Sub FrmReport_GroupButton_SavesAGroup_ThatGroupsTheYearlyCourseReport()
        Using f As FrmReport = OpenReport("รายงานหลักสูตรการอบรมประจำปี")
            Using d As New Dialogs()
                ' The first group of the empty list is added by Enter, the next by Up to the row above.
                d.OnForm(Of FrmGroupReport)(Sub(g)
                                               For Each k As Keys In {Keys.Enter, Keys.Up}
                                                   User.Press(g.GridEX1, Keys.Insert)
                                                   User.TypeIn(g.GridEX1, "Group1", If(k = Keys.Enter, "2", "3"))
                                                   User.TypeIn(g.GridEX1, "Group2", "1")
                                                   User.Press(g.GridEX1.EditingControl, k)
                                               Next
                                               g.Close()
                                           End Sub)
                f.Button3.PerformClick()
            End Using
            f.mcc_GroupReport.SelectedIndex = 0
            f.Mcccaserpt.Value = 1
            f.ccmYear.Value = New Date(2023, 5, 1)
            f.Button1.PerformClick()
        End Using
        Assert.Equal("2 3", Scalar("select string_agg(Group1, ' ' order by ID_GroupReport) from TN_GroupReport where ID_Company = ? and Group2 = '1'", Co))
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\RptPaternyear.rpt", w.ReportFileName)
        Assert.Contains("_Group1 ='' &  {PNM_Cmb2.Cmb2Code} & ' : " & LoginTime.L_Cmb2 & " : ' & {PNM_Cmb2.Cmb2NameT}", w.Formulas)
        Assert.Contains("_Group3 ='' &  {PNM_Cmb1.Cmb1Code} & ' : " & LoginTime.L_Cmb1 & " : ' & {PNM_Cmb1.Cmb1NameT}", w.Formulas)
        Assert.Contains("_SGroup3 =2", w.Formulas)
        Assert.StartsWith("FROM TN_Patern__Course AS TN_Patern__Course LEFT OUTER JOIN TN_TrainPerson", w.SqlText)
        Assert.EndsWith(" Where TN_Patern__Course.CompanyID = 11 and DATEPART ( year , TN_Patern__Course.Patern_Date ) = 2023", w.SqlText)
    End Sub

    ''' <summary>frmMainEco TRR1_1: the plan by employee, with the plan's year, month name and topic.</summary>
    <Fact>
    Public Sub FrmReport_Plan_YearMonthAndTopic()
        Exec("insert into TN_Course (Course_Name) values (?)", "แผน h11")
        Dim courseId As Integer = Id("select max(Course_ID) from TN_Course where Course_Name = ?", "แผน h11")
        Exec("insert into TN_TrainPersonAllow (PersonID, Course_ID, Year, Mounth) values (1, ?, 2030, 'มีนาคม')", courseId)
        Using f As FrmReport = OpenReport("รายงานวางแผนการอบรม", True)
            f.MultiColumnCombo4.Value = 2030
            f.mccSelect.Value = "มีนาคม"
            f.MultiColumnCombo2.Value = courseId
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\RptPlanperson.rpt", w.ReportFileName)
        Assert.Contains("TXT_ReportName = 'รายงานการจัดทำแผนการฝึกอบรม  แยกตามพนักงาน'", w.Formulas)
        Assert.StartsWith("FROM TN_TrainPersonAllow AS TN_TrainPersonAllow INNER JOIN PNT_Person", w.SqlText)
        Assert.EndsWith(" Where PNT_Person.CompanyID = 11 and TN_TrainPersonAllow.Year = 2030 and TN_TrainPersonAllow.Mounth = 'มีนาคม' and TN_TrainPersonAllow.Course_ID = " & courseId, w.SqlText)
    End Sub

    ''' <summary>FrmMain.BudgetReportsAndDailyAlert.vb "ไม่เข้าอบรม": printing stays off until the plan month is picked; then the planned staff not among the run's trainees.</summary>
    <Fact>
    Public Sub FrmReport_PlannedNotTrained_PrintsOnlyOnceTheMonthIsPicked()
        Exec("insert into TN_Course (Course_Name) values (?)", "ขาด h11")
        Dim courseId As Integer = Id("select max(Course_ID) from TN_Course where Course_Name = ?", "ขาด h11")
        Exec("insert into TN_Patern__Course (Patern_Name, Patern_N, Course_ID, CompanyID) values ('รุ่น h11', 3, ?, 11)", courseId)
        Dim paternId As Integer = Id("select max(Patern_ID) from TN_Patern__Course where Course_ID = ?", courseId)
        Exec("insert into TN_TrainPersonAllow (PersonID, Course_ID, Year, one12) values (1, ?, 2031, 4)", courseId)
        Using f As FrmReport = OpenReport("ตรวจสอบพนักงานที่อยู่ในแผนยังไม่ได้เข้าอบรมในหัวข้อหลักสูตรตามที่มีรายชื่อในการอบรม(ไม่เข้าอบรม)")
            ' A click on the topic list comes first; only then does picking a topic load its runs.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.MccCourse, New Object() {EventArgs.Empty})
            f.MccCourse.Value = courseId
            f.MultiColumnCombo3.Value = paternId
            Assert.Equal("3", f.TextBox3.Text)
            f.MultiColumnCombo5.Value = 2031
            f.Button1.PerformClick()
            Assert.Null(ReportWindow.LastShown)
            f.MultiColumnCombo6.Value = 4
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\RptPlanpersonAbsent.rpt", w.ReportFileName)
        Assert.EndsWith(" Where PNT_Person.CompanyID = 11 and TN_TrainPersonAllow.Course_ID = " & courseId & " and TN_TrainPersonAllow.Year = 2031 and TN_TrainPersonAllow.one12 = 4 and TN_TrainPersonAllow.PersonID not in ( select PersonID from TN_TrainPerson where Patern_ID = " & paternId & " ) ", w.SqlText)
    End Sub

    ''' <summary>frmMainEco TRR1_10: a code range (its operator ignored, as Ckcol does), staff who left included, the date window, a report group with no third level.</summary>
    <Fact>
    Public Sub FrmReportNew_HistoryByEmployee()
        rptTR = "รายงานประวัติการฝึกอบรม แยกตามพนักงาน"
        Exec("insert into TN_GroupReport (ID_Company, Group1, Group2) values (?, '1,4', '6')", Co)
        Using f As New FrmReportNew
            f.Show()
            f.mcc_GroupReport.SelectedIndex = 0
            ' A click below the rows starts a condition; its lists are picked, its operator typed; then a click on print.
            User.Click(f.gexLoanDetail, New Drawing.Point(20, f.gexLoanDetail.Height - 20))
            f.gexLoanDetail.SetValue("Col", 1)
            f.gexLoanDetail.SetValue("Begin", "E001")
            f.gexLoanDetail.SetValue("End", "E009")
            User.TypeIn(f.gexLoanDetail, "Select2", "<")
            f.CheckBox10.Checked = True
            f.ccb1.Value = New Date(2024, 2, 1) : f.ccb2.Value = New Date(2024, 2, 29)
            f.Button1.Focus()
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\Report\reporttraining\rptdraberoEco.rpt", w.ReportFileName)
        Assert.Contains("TXT_Reportname =  'รายงานประวัติการฝึกอบรม แยกตามพนักงาน'   ", w.Formulas)
        Assert.EndsWith(" Where PNT_Person.CompanyID = 11 and (   PNT_Person.PersonCode  Between 'E001' And  'E009' ) and PNT_Person.chkDeletePerson=1    and ( TN_Patern__Course.Patern_Date BETWEEN '2024-Feb-01' AND '2024-Feb-29') ", w.SqlText)
    End Sub

    ''' <summary>FrmMain.BudgetReportsAndDailyAlert.vb / frmMainEco TRR1_1_2: the section budget of one budget year and month.</summary>
    <Fact>
    Public Sub FrmBReport_SectionBudget_YearAndMonth()
        Exec("insert into TN_Budget1 (Cmb2ID, Budget_Value, oy) values (1, 1000, 2032)")
        budgettr = "งบประมาณ2"
        Using f As New FrmBReport
            f.StartPosition = FormStartPosition.CenterParent
            f.Show()
            f.MultiColumnCombo1.Value = 2032
            f.CheckBox2.Checked = True
            f.mccMonth.Value = 6
            f.ccmYear.Value = New Date(2032, 1, 1)
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\Report\reporttraining\Budget2.rpt", w.ReportFileName)
        Assert.Contains("TXT_ReportName = 'รายงานงบประมาณแผนก'   ", w.Formulas)
        Assert.Contains("y1 = 'แผนก'   ", w.Formulas)
        Assert.Contains("DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '2032'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '6'   and TN_Patern__Course.companyid = 11 and TN_Budget1.oy = 2032", w.SqlText)
    End Sub

    ''' <summary>Without a budget year the report is refused; "all" runs it by company alone.</summary>
    <Fact>
    Public Sub FrmBReport_RefusesWithoutBudgetYear_UnlessAll()
        budgettr = "งบประมาณ3"
        Using f As New FrmBReport, d As New Dialogs()
            f.Show()
            f.Button1.PerformClick()
            Assert.Equal(New String() {"กรุณาระบุปีงบประมาณ!!!"}, d.Messages.ToArray())
            Assert.Null(ReportWindow.LastShown)
            f.CheckBox1.Checked = True
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        Assert.EndsWith("\Budget3.rpt", w.ReportFileName)
        Assert.Contains("where  TN_Patern__Course.companyid = 11 ", w.SqlText)
        Assert.DoesNotContain("TN_Budget2.oy", w.SqlText)
    End Sub
End Class
