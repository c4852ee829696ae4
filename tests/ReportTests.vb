Imports System.Linq
Imports CrystalDecisions
Imports WindowsApplication1

''' <summary>Rows and steps the report tests share: their own company, people, runs and topics, and the report window.</summary>
Friend NotInheritable Class ReportRows
    Friend Shared Function Company(ByVal id As Integer) As Integer
        TestDb.Connect()
        Try
            Exec("alter table TN_Course add Companyid numeric(18) null;")
        Catch ex As Exception
        End Try
        Exec("delete from TN_TrainPerson where PersonID in (select PersonID from PNT_Person where CompanyID = ?)", id)
        Exec("delete from TN_Patern__Course where CompanyID = ?", id)
        Exec("delete from PNT_Person where CompanyID = ?", id)
        Exec("delete from TN_Course where Companyid = ?", id)
        Module1.CompanyID = id
        Module1.Company = "บริษัท" & id
        Module1.MixSud = False
        Module1.TUID = "dba"
        Module1.TPW = "sql"
        Return id
    End Function

    Friend Shared Sub Person(ByVal id As Integer, ByVal co As Integer, Optional ByVal cmb As Integer = 0, Optional ByVal working As Boolean = True)
        Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID, FnameT, LnameT, FnameE, LnameE, Cmb1ID, Cmb2ID, Cmb3ID, Cmb4ID, Cmb5ID, Cmb6ID, PositionID, ResignStatus, ChkDeletePerson) " &
             "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & If(working, "true", "false") & ", true)",
             id, "P" & id, co, "ชื่อ" & id, "สกุล" & id, "N" & id, "S" & id, cmb, cmb, cmb, cmb, cmb, cmb, cmb)
    End Sub

    ''' <summary>A run on the day given, with the people given enrolled (attended or not).</summary>
    Friend Shared Function Run(ByVal co As Integer, ByVal name As String, ByVal day As Date, ByVal attended As Boolean, ParamArray people() As Integer) As Integer
        Exec("insert into TN_Patern__Course (Patern_Name, Patern_N, Patern_Date, CompanyID) values (?, 1, '" & day.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "', ?)", name, co)
        Dim id As Integer = CInt(Scalar("select max(Patern_ID) from TN_Patern__Course where CompanyID = ?", co))
        For Each p As Integer In people
            Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, " & If(attended, "true", "false") & ")", p, id)
        Next
        Return id
    End Function

    ''' <summary>The first column of what the report's SQL (its FROM … part) selects, in order.</summary>
    Friend Shared Function Rows(ByVal column As String, ByVal w As ReportWindow) As String()
        Dim t As DataTable = New Mydata(Module1.adoConn, "").GetDataTable("select " & column & " " & w.SqlText, "r")
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    Friend Shared Function Formula(ByVal w As ReportWindow, ByVal name As String) As String
        Return w.Formulas.FirstOrDefault(Function(f) f.Replace(" ", "").StartsWith(name & "=", StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Clicks a menu item; a FrmReportView it opens is closed once its report window is up.</summary>
    Friend Shared Function Click(ByVal item As ToolStripMenuItem) As ReportWindow
        Dim before As ReportWindow = ReportWindow.LastShown
        Using d As New Dialogs()
            d.OnForm(Of FrmReportView)(Sub(v)
                                           Dialogs.WaitFor(Function() ReportWindow.LastShown IsNot before)
                                           v.Close()
                                       End Sub)
            item.PerformClick()
        End Using
        Assert.NotSame(before, ReportWindow.LastShown)
        ReportWindow.LastShown.Close()
        Return ReportWindow.LastShown
    End Function
End Class

''' <summary>The training-topics report (Eco TRR1_12 → frmReporCourse).</summary>
Public Class TopicReportTests
    <Fact>
    Public Sub TopicsOfTheChosenCategory_OfTheCompany_AreReported()
        Dim co As Integer = ReportRows.Company(9128)
        Exec("delete from TN_GroupCourse where Group_Name like 'H13%'")
        Exec("insert into TN_GroupCourse (Group_Code, Group_Name) values ('H13A', 'H13 หมวดความปลอดภัย'), ('H13B', 'H13 หมวดภาษา')")
        Dim g As Integer = CInt(Scalar("select Group_ID from TN_GroupCourse where Group_Code = 'H13A'"))
        Exec("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values ('T1', 'H13 ดับเพลิง', ?, ?), ('T2', 'H13 ปฐมพยาบาล', ?, ?), ('T3', 'H13 อื่น', ?, 9199)", g, co, g, co, g)
        Exec("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) select 'T4', 'H13 อังกฤษ', Group_ID, ? from TN_GroupCourse where Group_Code = 'H13B'", co)
        ' As frmMainEco's TRR1_12 opens it in Thai
        Module1.LangRe = "T"
        Module1.rptTR = "รายงานหัวข้อการฝึกอบรม"
        Using f As New frmReporCourse
            f.Show()
            Assert.Equal("รายงานหัวข้อการฝึกอบรม", f.Text)
            f.MultiColumnCombo1.Value = g
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        w.Close()
        Assert.EndsWith("\Report\reporttraining\RptReporCourse.rpt", w.ReportFileName)
        Assert.Equal("TXT_ReportName = 'รายงานหัวข้อการฝึกอบรม'   ", ReportRows.Formula(w, "TXT_ReportName"))
        Assert.Equal({"H13 ดับเพลิง", "H13 ปฐมพยาบาล"}, ReportRows.Rows("TN_Course.Course_Name", w))
    End Sub
End Class

''' <summary>The yearly trained / not-trained summaries (Reportsum, chkref T/F) and the summary by level-1 group (Formsumpaterm).</summary>
Public Class YearSummaryTests
    <Fact>
    Public Sub TrainedAndNotTrainedInTheYear_AreTheTwoSidesOfTheStaff()
        Dim co As Integer = ReportRows.Company(9130)
        For i As Integer = 1 To 5
            ReportRows.Person(913000 + i, co, working:=i <> 5)
        Next
        ReportRows.Run(co, "H13 ปีนี้", New Date(2032, 6, 1), True, 913001)
        ReportRows.Run(co, "H13 ปีนี้ไม่มา", New Date(2032, 7, 1), False, 913002)
        ReportRows.Run(co, "H13 ปีก่อน", New Date(2031, 6, 1), True, 913003)
        Module1.LangRe = "T"
        Dim listed As New Dictionary(Of String, String())
        For Each ref As String In {"T", "F"}
            Module1.chkref = ref
            Using f As New Reportsum
                f.Show()
                f.ccmYear.Value = New Date(2032, 1, 1)
                f.Button1.PerformClick()
            End Using
            ReportWindow.LastShown.Close()
            Assert.EndsWith("Rptsum" & ref & ".rpt", ReportWindow.LastShown.ReportFileName)
            listed(ref) = ReportRows.Rows("PNT_Person.PersonCode", ReportWindow.LastShown)
        Next
        Assert.Equal({"P913001"}, listed("T"))
        Assert.Equal({"P913002", "P913003", "P913004"}, listed("F"))
        Assert.Equal("TXT_ReportName = 'รายงานพนักงานที่ไม่ได้เข้าอบรมในหลักสูตรในรอบปี'   ", ReportRows.Formula(ReportWindow.LastShown, "TXT_ReportName"))
    End Sub

    <Fact>
    Public Sub TrainingOfOneLevel1Group_InTheYear_IsSummed()
        Dim co As Integer = ReportRows.Company(9131)
        Exec("delete from PNM_Cmb1 where Cmb1ID in (9131, 9132)")
        Exec("insert into PNM_Cmb1 (Cmb1ID, Cmb1Code, Cmb1NameT) values (9131, 'H13A', 'H13 ฝ่ายผลิต'), (9132, 'H13B', 'H13 ฝ่ายบัญชี')")
        ReportRows.Person(913101, co, 9131)
        ReportRows.Person(913102, co, 9132)
        ReportRows.Run(co, "H13 ก", New Date(2032, 3, 1), True, 913101, 913102)
        ReportRows.Run(co, "H13 ข", New Date(2032, 4, 1), True, 913101)
        ReportRows.Run(co, "H13 ค", New Date(2032, 5, 1), False, 913101)
        ReportRows.Run(co, "H13 ง", New Date(2033, 5, 1), True, 913101)
        Module1.LangRe = "T"
        Using f As New Formsumpaterm
            f.Show()
            Assert.Equal("ฝ่าย", f.Label1.Text)
            f.ccmYear.Value = New Date(2032, 1, 1)
            f.MultiColumnCombo1.Value = 9131
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        w.Close()
        Assert.EndsWith("Rptsumpaterm.rpt", w.ReportFileName)
        Assert.Equal("y1 = 'ฝ่าย'   ", ReportRows.Formula(w, "y1"))
        Assert.Equal({"H13 ก", "H13 ข"}, ReportRows.Rows("TN_Patern__Course.Patern_Name", w))
    End Sub
End Class

''' <summary>The roadmap for one employee (Frmpersoncode).</summary>
Public Class PersonRoadmapTests
    <Fact>
    Public Sub RoadmapOfAnEmployee_TakesTheGroupsOfThatEmployee_AndAnUnknownCodeIsRefused()
        Dim co As Integer = ReportRows.Company(9133)
        For Each t As String In {"PNM_Cmb1", "PNM_Cmb2", "PNM_Cmb3", "PNM_Cmb4", "PNM_Cmb5", "PNM_Cmb6"}
            Dim n As String = t.Substring(4)
            Exec("delete from " & t & " where " & n & "ID = 9133")
            Exec("insert into " & t & " (" & n & "ID, " & n & "NameT) values (9133, ?)", "H13 " & n)
        Next
        Exec("delete from PNM_Position where PositionID = 9133")
        Exec("insert into PNM_Position (PositionID, PositionNameT) values (9133, 'H13 ช่าง')")
        ReportRows.Person(913301, co, 9133)
        Module1.LangRe = "T"
        Using f As New Frmpersoncode
            f.Show()
            Using d As New Dialogs()
                f.TextBox1.Text = "P913399"
                f.Button1.PerformClick()
                Assert.Equal({"ไม่มีรหัสพนักงานคนนี้!!!"}, d.Messages.ToArray())
            End Using
            f.TextBox1.Text = "P913301"
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        w.Close()
        Assert.EndsWith("Rpttrainroadmapper.rpt", w.ReportFileName)
        Assert.Equal("p1 =  'H13 ช่าง'   ", ReportRows.Formula(w, "p1"))
        Assert.Contains("(TN_6Combo_couse.cm = 1 and DataSet33.name = 'H13 Cmb1')", w.SqlText)
        Assert.Contains("(TN_6Combo_couse.cm = 6 and DataSet33.name = 'H13 Cmb6')", w.SqlText)
    End Sub
End Class

''' <summary>The web evaluation report (Frmproweb).</summary>
Public Class WebEvaluationReportTests
    <Fact>
    Public Sub EvaluationsOfOneEmployeeInOneRun_AreAskedFor_ThroughTheReportDsn()
        Dim co As Integer = ReportRows.Company(9134)
        ReportRows.Person(913401, co)
        Dim run As Integer = ReportRows.Run(co, "H13 ประเมินเว็บ", New Date(2032, 2, 1), True, 913401)
        Module1.LangRe = "T"
        Using f As New Frmproweb
            f.Show()
            f.TextBox1.Text = "P913401"
            f.MultiColumnCombo3.Value = run
            f.Button1.PerformClick()
        End Using
        Dim w As ReportWindow = ReportWindow.LastShown
        w.Close()
        Assert.Equal("dsn=Trcyberhrm;uid=dba;pwd=sql", w.Connect)
        Assert.EndsWith("Rptproper.rpt", w.ReportFileName)
        Assert.Contains("TN_ProfResult.personid= '913401' and PNT_Person.Companyid= 9134  and TN_ProfResult.patern_id= " & run & " ", w.SqlText)
    End Sub
End Class

''' <summary>Lecturers and their courses (Frmchkprofes).</summary>
Public Class LecturerReportTests
    <Fact>
    Public Sub CoursesOfTheChosenLecturer_AreReported_AndExitCloses()
        Dim co As Integer = ReportRows.Company(9135)
        Exec("delete from TN_Patern_Professor where Professor_ID in (select Professor_ID from TN_Professor where Professor_Code like 'H13%')")
        Exec("delete from TN_Professor where Professor_Code like 'H13%'")
        Exec("insert into TN_Professor (Professor_Code, Professor_NameT) values ('H13A', 'H13 อาจารย์ก'), ('H13B', 'H13 อาจารย์ข')")
        Dim a As Integer = CInt(Scalar("select Professor_ID from TN_Professor where Professor_Code = 'H13A'"))
        Dim b As Integer = CInt(Scalar("select Professor_ID from TN_Professor where Professor_Code = 'H13B'"))
        Exec("insert into TN_Patern_Professor (Patern_ID, Professor_ID) values (?, ?), (?, ?), (?, ?)",
             ReportRows.Run(co, "H13 ก", Today, False), a, ReportRows.Run(co, "H13 ข", Today, False), a, ReportRows.Run(co, "H13 ค", Today, False), b)
        Dim f As New Frmchkprofes
        f.Show()
        f.MultiColumnCombo1.Value = a
        f.Button3.PerformClick()
        Dim w As ReportWindow = ReportWindow.LastShown
        w.Close()
        Assert.EndsWith("Rptprofessor2.rpt", w.ReportFileName)
        Assert.Equal({"H13 ก", "H13 ข"}, ReportRows.Rows("TN_Patern__Course.Patern_Name", w).OrderBy(Function(s) s).ToArray())
        f.Button4.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class

''' <summary>
''' The report menus' own handlers (FrmMain.PersonSyncAndTrainingMenus.vb, FrmMain.ReportToolAndSettingMenus.vb, frmMainEco): settings reports, roadmap by data group,
''' evaluation reports, web request reports, position plan.
''' </summary>
Public Class MenuReportTests
    Private Shared Function NewMain() As FrmMain
        TestDb.Connect()
        Module1.Company = "H13 บริษัท"
        Module1.TUID = "dba"
        Module1.TPW = "sql"
        Return New FrmMain
    End Function

    <Fact>
    Public Sub SettingsReports_ShowTheirTable_FromBothEditions()
        Dim m As FrmMain = NewMain()
        Dim e As New frmMainEco
        Dim reports = {
            ({m.สถานทฝกอบรมToolStripMenuItem, e.TRR1_2_6}, "Rptinstitue", "Tn_InstitueTrain"),
            ({m.หนวยงานทอบรมToolStripMenuItem, e.TRR1_2_7}, "Rptorga", "TN_Organize"),
            ({m.วทยากรToolStripMenuItem, e.TRR1_2_8}, "Rptprofessor", "Tn_Professor"),
            ({m.ประเภทการฝกอบรมToolStripMenuItem, e.TRR1_2_4}, "RptTp", "TN_Type_Patern"),
            ({m.TypeOfTrainingToolStripMenuItem, e.TRR1_2_5}, "RptToT", "TN_Type_Course"),
            ({m.หมวดToolStripMenuItem, e.TRR1_2_1}, "Rptgroup", "TN_GroupCourse"),
            ({m.หวขอToolStripMenuItem, e.TRR1_2_2}, "Rptcourse", "TN_Course"),
            ({m.หลกสตรToolStripMenuItem, e.TRR1_2_3}, "Patern", "TN_Patern__Course")}
        For Each r In reports
            ' FrmMain in Thai, frmMainEco in English (its layouts end in 1)
            For i As Integer = 0 To 1
                Module1.LangRe = If(i = 0, "T", "E")
                Dim w As ReportWindow = ReportRows.Click(r.Item1(i))
                Assert.EndsWith("\Report\reporttraining\" & r.Item2 & If(i = 0, "", "1") & ".rpt", w.ReportFileName)
                Assert.Equal(r.Item3, w.Tables.Single().TableName)
                Assert.Equal(Scalar("select count(*) from " & r.Item3), CStr(w.Tables(0).Rows.Count))
                If i = 1 Then Assert.Equal({"TXT_Company='H13 บริษัท'"}, w.Formulas.ToArray())
            Next
        Next
        m.Dispose()
        e.Dispose()
    End Sub

    <Fact>
    Public Sub RoadmapByDataGroup_IsTitledByItsMenu()
        Dim m As FrmMain = NewMain()
        ' In English, with the caption FrmMain's Load gives the item
        Module1.LangRe = "E"
        m.ตามกลมขอมลToolStripMenuItem.Text = "By data group"
        Dim w As ReportWindow = ReportRows.Click(m.ตามกลมขอมลToolStripMenuItem)
        Assert.EndsWith("Rpttrainroadmap1.rpt", w.ReportFileName)
        Assert.Equal({"TXT_ReportName = 'Report By data group '   ", "TXT_Company =  'H13 บริษัท'   ", "Langtr = 'E'   "}, w.Formulas.ToArray())
        Assert.Contains("ORDER BY    DataSet33.name ASC", w.SqlText)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub AutoGradingAndSetsInUse_RunTheGradeReport_AndQAndA_TheQuestionReport()
        Dim m As FrmMain = NewMain()
        Module1.LangRe = "T"
        Dim w As ReportWindow = ReportRows.Click(m.การประเมนเกรดอตโนมตToolStripMenuItem1)
        Assert.EndsWith("Rptgrade.rpt", w.ReportFileName)
        Assert.Equal("TXT_ReportName = 'การประเมินเกรดอัตโนมัติ'   ", ReportRows.Formula(w, "TXT_ReportName"))
        w = ReportRows.Click(m.ชดประเมนตองใชแลวเทานนToolStripMenuItem)
        Assert.EndsWith("Rptgrade.rpt", w.ReportFileName)
        Assert.Equal("TXT_ReportName = 'ชุดประเมิน(ต้องใช้แล้วเท่านั้น)'   ", ReportRows.Formula(w, "TXT_ReportName"))
        w = ReportRows.Click(m.โจทยคำตอบทใชประเมนToolStripMenuItem)
        Assert.EndsWith("Rptproperjot.rpt", w.ReportFileName)
        Assert.EndsWith("where TN_Proftest.userp = 1  ", w.SqlText)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub WebRequestItems_OpenTheirReport_InBothLanguages()
        Dim m As FrmMain = NewMain()
        Module1.CompanyID = 1
        ' Item, the English caption FrmMain's Load gives it, and the report FrmReQ runs for it
        Dim items = {(m.การเขารบการฝกอบรมToolStripMenuItem, "In Schedule", "RptweldazoReport"),
                     (m.การขอยกเลกการฝกอบรมToolStripMenuItem, "Cancel Schedule training Request", "Rptweldazocancel"),
                     (m.ผลการดำเนนงานหลงการอบรมToolStripMenuItem, "Training feedback evaluation", "RptweldazoRefeed"),
                     (m.ผลการเสนอขออบรมผานเวปToolStripMenuItem, "Requistsition On Web Record", "Rptweldazo"),
                     (m.ตวแทนขออนมตToolStripMenuItem, "Approval", "Rptreq")}
        For Each lang As String In {"T", "E"}
            Module1.LangRe = lang
            For Each it In items
                If lang = "E" Then it.Item1.Text = it.Item2
                Dim before As ReportWindow = ReportWindow.LastShown
                Using d As New Dialogs()
                    d.OnForm(Of FrmReQ)(Sub(f)
                                            f.Button1.PerformClick()
                                            f.Close()
                                        End Sub)
                    it.Item1.PerformClick()
                End Using
                Dim w As ReportWindow = ReportWindow.LastShown
                Assert.NotSame(before, w)
                w.Close()
                Assert.EndsWith("\Report\reporttraining\" & it.Item3 & ".rpt", w.ReportFileName)
            Next
        Next
        Assert.Equal("TXT_ReportName = 'Approval'   ", ReportRows.Formula(ReportWindow.LastShown, "TXT_ReportName"))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub PositionPlanReport_RunsForTheClickedItem()
        Dim m As FrmMain = NewMain()
        Module1.LangRe = "T"
        Dim w As ReportWindow = ReportRows.Click(m.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2)
        Assert.EndsWith("Rptplanposi.rpt", w.ReportFileName)
        Assert.Equal("TXT_ReportName = 'รายงานตำแหน่งที่มีตารางฝึกอบรม'   ", ReportRows.Formula(w, "TXT_ReportName"))
        Assert.Contains("TN_Planposition.CompanyID = TN_Patern__Course.CompanyID", w.SqlText)
        m.Dispose()
    End Sub
End Class
