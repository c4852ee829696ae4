Imports System.Linq
Imports CrystalDecisions
Imports WindowsApplication1

''' <summary>Rows the DSD/ST form tests share: company 9212 (and 9213 beside it), its people and course runs, and the report windows.</summary>
Public MustInherit Class DsdRows
    Protected Const Co As Integer = 9212
    Protected Shared ReadOnly Y As Integer = Now.Year

    ''' <summary>The login's DDL these forms read (frmLogin.SchemaUpgrade.vb addf, both engines), the globals a login sets, and the two companies emptied.</summary>
    Protected Shared Sub Reset(Optional ByVal eco As Integer = 2)
        TestDb.Connect()
        For Each s As String In {"TN_Patern__Course Add Ftfy1 bit default 0", "TN_Patern__Course Add Ftfy2 bit default 0",
                                 "TN_Patern__Course Add F12 numeric NULL", "TN_Patern__Course Add pergg Numeric NULL",
                                 "TN_Patern__Course Add b17 numeric NULL", "TN_Patern__Course Add bid numeric NULL",
                                 "TN_Patern__Course Add writeby varchar (200) NULL", "TN_Patern__Course Add Checkbyposi varchar (200) NULL",
                                 "TN_TrainPerson Add noapp varchar (200) NULL", "Tn_ftfy1text Add Tiso varchar (200) NULL"}
            Try
                Exec(" ALTER TABLE  " & s)
            Catch ex As Exception
            End Try
        Next
        For Each c As Integer In {Co, Co + 1}
            Exec("delete from TN_TrainPerson where Patern_ID in (select Patern_ID from TN_Patern__Course where CompanyID = ?)", c)
            Exec("delete from TN_Patern__Course where CompanyID = ?", c)
            Exec("delete from PNT_Person where CompanyID = ?", c)
        Next
        Exec("insert into PNM_Position (PositionID, PositionNameT) values (9212, 'หัวหน้า h12') on conflict do nothing")
        Exec("insert into PNM_Initial (InitialID, InitialT) values (9212, 'นาย') on conflict do nothing")
        Exec("delete from COM_Company where ID_Company = ?", Co)
        Exec("insert into COM_Company (ID_Company, Company_Code, Company_NameT) values (?, 'H12', 'บริษัท h12')", Co)
        Module1.CompanyID = Co
        Module1.Company = "บริษัท h12"
        Module1.TUID = "dba"
        Module1.TPW = "sql"
        Module1.LangRe = "T"
        Module1.cExecute = New connExecute
        Module_Eco.Ck_TypeProgram_Eco = eco
    End Sub

    ''' <summary>A person of company co: sex 1 man / 2 woman; working, or resigned on the day given.</summary>
    Protected Shared Sub Person(ByVal id As Integer, ByVal co As Integer, ByVal sex As Integer, Optional ByVal left As Date = Nothing)
        Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID, FnameT, LnameT, SexID, PositionID, InitialID, StartDate, EndDate, ResignStatus, ChkDeletePerson) " &
             "values (?, ?, ?, ?, 'h12', ?, 9212, 9212, '2015-01-01', " & If(left = Nothing, "null, true", "'" & left.ToString("yyyy-MM-dd") & "', false") & ", true)",
             id, "H" & id, co, "คน" & id, sex)
    End Sub

    ''' <summary>A course run of the year: DSD type (1/2/3), hours, flagged for the forms (ftfy1/ftfy2) or not, with its attendees.</summary>
    Protected Shared Function Run(ByVal co As Integer, ByVal name As String, ByVal type As Integer, ByVal hours As Integer, ByVal month As Integer,
                        ByVal flagged As Boolean, ParamArray people() As Integer) As Integer
        Dim f As String = If(flagged, "true", "false")
        Exec("insert into TN_Patern__Course (Patern_Name, Patern_N, Patern_Date, Patern_End, Patern_Hour, Patern_Budget, b17, TN_Type_PaternID, Type_CourseID, bid, Ftfy1, Ftfy2, F12, CompanyID) " &
             "values (?, 1, '" & Y & "-" & month & "-10', '" & Y & "-" & month & "-11', ?, 1000, 100, ?, 1, 1, " & f & ", " & f & ", " & If(flagged, 1, 0) & ", ?)", name, hours, type, co)
        Dim id As Integer = CInt(Scalar("select max(Patern_ID) from TN_Patern__Course where CompanyID = ?", co))
        For Each p As Integer In people
            Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, true)", p, id)
        Next
        Return id
    End Function

    ''' <summary>Runs a click and returns the report windows it opened (closed again), oldest first; a FrmReportView it opens is closed too.</summary>
    Protected Shared Function Reports(ByVal act As Action) As List(Of ReportWindow)
        Dim before = Application.OpenForms.OfType(Of ReportWindow)().ToList()
        Using d As New Dialogs()
            d.OnForm(Of FrmReportView)(Sub(v)
                                           Dialogs.WaitFor(Function() Application.OpenForms.OfType(Of ReportWindow)().Count() > before.Count)
                                           v.Close()
                                       End Sub)
            act()
            Dialogs.WaitFor(Function() Application.OpenForms.OfType(Of ReportWindow)().Count() > before.Count, 2000)
        End Using
        Dim opened = Application.OpenForms.OfType(Of ReportWindow)().Except(before).ToList()
        For Each w In opened
            w.Close()
        Next
        Return opened
    End Function

    ''' <summary>Makes the grid row whose first column holds the text current, as a click on it does.</summary>
    Protected Shared Sub Pick(ByVal g As Janus.Windows.GridEX.GridEX, ByVal text As String)
        For i As Integer = 0 To g.RowCount - 1
            g.Row = i
            If CStr(g.GetValue(0) & "") = text Then Return
        Next
        Throw New Xunit.Sdk.XunitException(text & " is not listed")
    End Sub

    ''' <summary>What closing a combo's list or a calendar's drop-down raises (the CloseUp the forms handle).</summary>
    Protected Shared Sub CloseUp(ByVal c As Control)
        Dim t As Type = If(TypeOf c Is ComboBox, GetType(ComboBox), GetType(DateTimePicker))
        t.GetMethod(If(TypeOf c Is ComboBox, "OnDropDownClosed", "OnCloseUp"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Protected Shared Function Flags(ByVal co As Integer, ByVal name As String) As String
        Return Scalar("select cast(Ftfy1 as varchar) || cast(Ftfy2 as varchar) || cast(F12 as varchar) from TN_Patern__Course where CompanyID = ? and Patern_Name = ?", co, name)
    End Function

    Protected Shared Function Formula(ByVal w As ReportWindow, ByVal name As String) As String
        Dim f As String = w.Formulas.LastOrDefault(Function(x) x.Replace(" ", "").StartsWith(name & "=", StringComparison.OrdinalIgnoreCase))
        Return If(f Is Nothing, Nothing, f.Substring(f.IndexOf("="c) + 1).Trim().Trim("'"c))
    End Function

    ''' <summary>The first column the report's SQL (its FROM … part) selects, sorted.</summary>
    Protected Shared Function Rows(ByVal column As String, ByVal w As ReportWindow) As String()
        Dim t As DataTable = New Mydata(Module1.adoConn, "").GetDataTable("select " & column & " " & w.SqlText, "r")
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).OrderBy(Function(s) s).ToArray()
    End Function
End Class

''' <summary>DSD form 1 (ฝย/ฝป1): FrmreportF1 (E1) and Frmsuppatern (E1 from FrmreportF1, E2 TRR1_3).</summary>
Public Class DsdForm1Tests
    Inherits DsdRows
    Private Sub Company()
        Person(921201, Co, 1) : Person(921202, Co, 2) : Person(921203, Co, 1)
        Person(921204, Co, 2, New Date(Y, 3, 1))
        Person(921301, Co + 1, 1)
        Run(Co, "H12 เตรียม", 1, 6, 2, True, 921201, 921202)
        Run(Co, "H12 เตรียมยาว", 1, 8, 2, True, 921201)
        Run(Co, "H12 ยกระดับ", 2, 6, 3, True, 921201, 921203)
        Run(Co, "H12 เปลี่ยนสาขา", 3, 18, 4, True, 921202)
        Run(Co, "H12 ไม่ส่ง", 2, 6, 5, False, 921204)
        Run(Co + 1, "H12 ยกระดับ", 2, 6, 3, True, 921301)
    End Sub

    <Fact>
    Public Sub Eco_CountsTheFlaggedTrainees_AndPrintsForm1()
        Reset(2)
        Company()
        ' As frmMainEco's TRR1_3 opens it
        Using f As New Frmsuppatern
            f.Button14.Visible = True
            f.Show()
            Assert.Equal({"2", "1", "1", "4"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox6.Text})
            Assert.Equal({"4", "2"}, {f.TextBox4.Text, f.TextBox5.Text})
            Dim chk = Reports(Sub() f.Button12.PerformClick()).Single()
            Assert.Equal({921201, 921202, 921203}, chk.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("PersonID"))).OrderBy(Function(i) i).ToArray())
            Dim w = Reports(Sub() f.Button4.PerformClick())
            Assert.Equal(1, w.Count)
            Assert.EndsWith("Fyfp1.rpt", w(0).ReportFileName)
            Assert.Equal("4", Formula(w(0), "con8"))
            ' The two courses of types 2 and 3, the type-3 one counted once
            Assert.Equal("2", Formula(w(0), "con11"))
            Assert.Equal({"H12 ยกระดับ"}, Rows("TN_Patern__Course.Patern_Name", w(0)))
            w = Reports(Sub() f.Button14.PerformClick())
            Assert.EndsWith("Fyfp13.rpt", w.Single().ReportFileName)
            Assert.Equal({"H12 เปลี่ยนสาขา"}, Rows("TN_Patern__Course.Patern_Name", w(0)))
        End Using
    End Sub

    <Fact>
    Public Sub E1_ChoosingRunsFlagsThemInTheCompany_AndForm1PrintsBothParts()
        Reset(1)
        Company()
        Run(Co + 1, "H12 ไม่ส่ง", 2, 6, 5, False)
        ' As FrmMain's ฝย/ฝป1 item opens it
        Using f As New FrmreportF1, d As New Dialogs()
            f.Show()
            Pick(f.GridEX1, "H12 ไม่ส่ง")
            f.Button27.PerformClick()
            f.Button1.PerformClick()
            Assert.Equal("truetrue1", Flags(Co, "H12 ไม่ส่ง"))
            Assert.Equal("falsefalse0", Flags(Co + 1, "H12 ไม่ส่ง"))
            Pick(f.GridEX2, "H12 ไม่ส่ง")
            f.Button5.PerformClick()
            f.Button1.PerformClick()
            Assert.Equal("falsefalse0", Flags(Co, "H12 ไม่ส่ง"))
            f.Button3.PerformClick()
            f.Button1.PerformClick()
            Assert.Equal("truetrue1", Flags(Co, "H12 ไม่ส่ง"))
            f.Button2.PerformClick()
            Assert.Equal({"2", "2", "0", "4"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox6.Text})
            Dim w As List(Of ReportWindow) = Nothing
            d.OnForm(Of Frmsuppatern)(Sub(s)
                                          s.Button2.PerformClick()
                                          w = Reports(Sub() s.Button4.PerformClick())
                                          s.Close()
                                      End Sub)
            f.Button9.PerformClick()
            Assert.Equal({"Fyfp1.rpt", "Fyfp13.rpt"}, w.Select(Function(x) IO.Path.GetFileName(x.ReportFileName.Replace("\", "/"))).ToArray())
            Assert.Equal("5", Formula(w(0), "con8"))
        End Using
    End Sub

    <Fact>
    Public Sub MonthRange_CountsOnlyItsMonths_AndWholeYearClearsIt()
        Reset(2)
        Company()
        Using f As New Frmsuppatern
            f.Show()
            Assert.False(f.MultiColumnCombo1.Enabled)
            f.RadioButton2.PerformClick()
            f.mccSelect.Text = "มีนาคม"
            f.MultiColumnCombo1.Text = "มีนาคม"
            Assert.Equal({"0", "2", "0", "2"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox6.Text})
            f.RadioButton1.PerformClick()
            Assert.Equal("", f.MultiColumnCombo1.Text)
            Assert.Equal({"2", "1", "1", "4"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox6.Text})
        End Using
        Module1.LangRe = "E"
        Using f As New Frmsuppatern
            f.Show()
            f.RadioButton2.PerformClick()
            f.MultiColumnCombo1.Text = "March"
            ' The start month chosen last
            f.mccSelect.Text = "March"
            Assert.Equal({"0", "2", "0", "2"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox6.Text})
        End Using
    End Sub

    ''' <summary>The type-3 cost adds each qualifying trainee's budgets once, however many qualifying runs list the trainee.</summary>
    <Fact>
    Public Sub Type3Cost_CountsATraineeOfTwoQualifyingRunsOnce()
        Reset(2)
        Person(921202, Co, 2)
        Run(Co, "H12 เปลี่ยนสาขา", 3, 18, 4, True, 921202)
        Run(Co, "H12 ย้ายสาขา", 3, 18, 6, True, 921202)
        Using f As New Frmsuppatern
            f.Show()
            ' Two budgets of 1000 and two b17 of 100
            Assert.Equal("2200", Formula(Reports(Sub() f.Button4.PerformClick())(0), "mixs"))
        End Using
    End Sub

    <Fact>
    Public Sub Header_IsSavedAsTyped_AndPrintedWithTheTickedOptions()
        Reset(2)
        Exec("delete from Tn_ftfy1text")
        Using f As New Frmsuppatern, d As New Dialogs()
            f.Show()
            f.TextBox19.Text = "1"
            f.TextBox10.Text = "6"
            Assert.Equal("1|6", Scalar("select t1 || '|' || t6 from Tn_ftfy1text"))
            f.TextBox9.Text = "ผู้ยื่น h12"
            f.MultiColumnCombo3.Value = 9212
            f.CheckBox11.Checked = True
            f.CheckBox13.Checked = True
            f.CheckBox6.Checked = True
            Assert.True(f.TextBox25.Enabled)
            f.TextBox25.Text = "2"
            Dim w = Reports(Sub() f.Button4.PerformClick()).Single()
            Assert.Equal("ผู้ยื่น h12|9212", Scalar("select tl1 || '|' || cast(c3 as integer) from Tn_ftfy1text"))
            Assert.Equal({"", "X", "", "X", "1", "6", "2"}, {"A1", "A3", "A2", "A4", "ten1", "ten6", "kl2"}.Select(Function(n) Formula(w, n)).ToArray())
        End Using
    End Sub
End Class

''' <summary>DSD form 2-1 (frmf2_1, E1 and E2 TRR1_4) with its course topics (FrmTN_vitopic) and recorder (Frmedit21).</summary>
Public Class DsdForm21Tests
    Inherits DsdRows
    <Fact>
    Public Sub WholeYear_PrintsTheCompanysInHouseRuns_WithThisMachinesTicks()
        Reset()
        Dim a = Run(Co, "H12 ภายใน", 2, 6, 3, True), b = Run(Co, "H12 ภายใน", 2, 3, 4, True)
        Run(Co + 1, "H12 ภายใน", 2, 6, 3, True)
        Exec("delete from TN_tmpReportF21 where Patern_Name = 'H12 ภายใน'")
        For Each pc As String In {Environment.MachineName, "OTHER-PC"}
            Exec("insert into TN_tmpReportF21 (Patern_Name, Q1, Q2, Q3, Q4, Q5, Q6, Num, ComName) values ('H12 ภายใน', false, true, false, false, false, false, '0', ?)", pc)
        Next
        Using f As New frmf2_1
            f.Show()
            ' The course's checklist shows under it; a click ticks its first item.
            Dim items As DataGridView = f.GridEX3.Controls.OfType(Of DataGridView)().Single()
            Application.DoEvents()
            Dim cell As Drawing.Rectangle = items.GetCellDisplayRectangle(items.Columns("Q1").Index, 0, False)
            User.Click(items, New Drawing.Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2))
            f.MultiColumnCombo3.Text = "H12 ภายใน"
            Dim w = Reports(Sub() f.Button2.PerformClick()).Single()
            Assert.EndsWith("f2-1year.rpt", w.ReportFileName)
            Assert.Equal({"9", CStr(Y * 100), CStr(Y * 100 + 12)}, {Formula(w, "Hour"), Formula(w, "TestSM"), Formula(w, "TestEM")})
            Assert.Equal({CStr(a), CStr(b)}, Rows("TN_Patern__Course.Patern_ID", w))
        End Using
        Assert.Equal("truetrue", Scalar("select cast(Q1 as varchar) || cast(Q2 as varchar) from TN_tmpReportF21 where Patern_Name = 'H12 ภายใน' and ComName = ?", Environment.MachineName))
    End Sub

    <Fact>
    Public Sub MonthRange_ListsAndPrintsItsMonthsOnly()
        Reset()
        Dim a = Run(Co, "H12 มีนา", 2, 6, 3, True)
        Run(Co, "H12 เมษา", 2, 6, 4, True)
        Run(Co, "H12 กุมภา", 2, 6, 2, True)
        Using f As New frmf2_1
            f.Show()
            f.mccSelect.Text = "มกราคม"
            f.MultiColumnCombo1.Text = "มีนาคม"
            Assert.True(f.RadioButton4.Checked)
            Assert.Equal(2, f.MultiColumnCombo3.Items.Count)
            ' A start month chosen after the end month
            f.mccSelect.Text = "มีนาคม"
            Assert.Equal({"H12 มีนา"}, f.MultiColumnCombo3.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray())
            f.MultiColumnCombo3.Text = "H12 มีนา"
            Dim w = Reports(Sub() f.Button2.PerformClick()).Single()
            Assert.Equal({CStr(Y * 100 + 3), CStr(Y * 100 + 3)}, {Formula(w, "TestSM"), Formula(w, "TestEM")})
            Assert.Equal({CStr(a)}, Rows("TN_Patern__Course.Patern_ID", w))
        End Using
        Module1.LangRe = "E"
        Using f As New frmf2_1
            f.Show()
            f.mccSelect.Text = "March"
            f.MultiColumnCombo1.Text = "March"
            Assert.Equal({"H12 มีนา"}, f.MultiColumnCombo3.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Topics_AreNumberedAndSavedForTheRun()
        Reset()
        Dim id = Run(Co, "H12 หัวข้อ", 2, 6, 3, True)
        ' As frmf2_1's Button4 opens it, with the chosen run in tvt8
        Module1.tvt8 = id
        Using f As New FrmTN_vitopic
            f.Show()
            For Each t As String In {"หัวข้อ ก", "หัวข้อ ข"}
                f.GridEX1.MoveToNewRecord()
                f.GridEX1.SetValue(1, t)
                f.GridEX1.UpdateData()
            Next
        End Using
        Assert.Equal("2 หัวข้อ ก|3 หัวข้อ ข", Scalar("select string_agg(Vttopic_N || ' ' || Vttopic_name, '|' order by Vttopic_N) from TN_Vttopic where Patern_ID = ? and CompanyID = ?", id, Co))
    End Sub

    <Fact>
    Public Sub Recorder_IsSavedOnTheRun_OrOnEveryFlaggedRun()
        Reset()
        Dim a = Run(Co, "H12 บันทึก", 2, 6, 3, True), b = Run(Co, "H12 อื่น", 2, 6, 3, True)
        ' As frmf2_1's Button3 opens it, with the chosen course in edit21
        Module1.edit21 = "H12 บันทึก"
        Using f As New Frmedit21, d As New Dialogs()
            f.Show()
            f.GridEX1.SetValue("Column1", "ผู้ดำเนินการ h12")
            f.GridEX1.UpdateData()
            Assert.Equal("ผู้ดำเนินการ h12", Scalar("select writeby from TN_Patern__Course where Patern_ID = ?", a))
            Assert.Equal("", Scalar("select writeby from TN_Patern__Course where Patern_ID = ?", b))
            f.CheckBox1.Checked = True
            f.TextBox1.Text = "ผู้บันทึก h12"
            f.TextBox2.Text = "ตำแหน่ง h12"
            f.Button2.PerformClick()
        End Using
        Assert.Equal("ผู้บันทึก h12 ตำแหน่ง h12", Scalar("select writeby || ' ' || Checkbyposi from TN_Patern__Course where Patern_ID = ?", b))
    End Sub
End Class

''' <summary>DSD forms 2-2 and 3, confirmation, ISO and exam reports: Frmreportf3 in each ft222 mode its menu items set.</summary>
Public Class DsdForm3Tests
    Inherits DsdRows
    Private Shared Function Open(ByVal mode As String) As Frmreportf3
        Module1.ft222 = mode
        Dim f As New Frmreportf3
        f.Show()
        Return f
    End Function

    <Theory>
    <InlineData("Y55", "Ftfp31.rpt")>
    <InlineData("Y551", "Ftfp312.rpt")>
    <InlineData("Y551spst", "Ftfp312SPST.rpt")>
    <InlineData("Y551aka", "Ftfp311.rpt")>
    <InlineData("Y5514", "Ftfp314.rpt")>
    <InlineData("Y5588", "Ftfp31sc.rpt")>
    Public Sub RunReports_PrintTheChosenRunOfTheYear(ByVal mode As String, ByVal file As String)
        Reset()
        Person(921201, Co, 1)
        Dim id = Run(Co, "H12 รับรอง", 2, 6, 3, True, 921201)
        Using f = Open(mode)
            f.MultiColumnCombo3.Text = "H12 รับรอง"
            Assert.Equal(id, CInt(f.MultiColumnCombo3.Value))
            f.TextBox5.Text = "ti h12"
            f.TextBox6.Text = "Rev h12"
            Dim w = Reports(Sub() f.Button1.PerformClick()).Single()
            Assert.EndsWith(file, w.ReportFileName)
            Assert.Contains("TN_Patern__Course.Patern_ID = " & id & " ", w.SqlText)
            ' Printed as the form prints it: an en-US thread is switched to th-TH for the report.
            Dim c As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
            Assert.Equal(New Date(Y, 3, 10).ToString("D", If(c.Name = "en-US", New Globalization.CultureInfo("th-TH"), c)), Formula(w, "y1"))
            If mode = "Y551" OrElse mode = "Y551spst" Then Assert.Equal({"Rev h12", "ti h12"}, {Formula(w, "Rev"), Formula(w, "ti")})
            If mode = "Y551aka" Then Assert.Equal("แผนก", Formula(w, "ti"))
        End Using
    End Sub

    ''' <summary>The report joins the log-in's view oldyear for the trainees' work age.</summary>
    <Fact>
    Public Sub Form22_PrintsThePeriodsOutsideTraining_WithTheSigner()
        Reset()
        StartTests.LogIn(Co)
        Person(921201, Co, 1)
        Exec("update TN_Patern__Course set Type_CourseID = 2 where Patern_ID = ?", Run(Co, "H12 แบบ 2-2", 2, 6, 3, True, 921201))
        Using f = Open("Y")
            f.TextBox1.Text = "ผู้รับรอง h12"
            f.MultiColumnCombo1.Value = 9212
            f.CheckBox1.Checked = True
            Dim w = Reports(Sub() f.Button1.PerformClick()).Single()
            Assert.EndsWith("f2-21.rpt", w.ReportFileName)
            Assert.Equal({"ผู้รับรอง h12", "หัวหน้า h12", "1"}, {Formula(w, "fn1"), Formula(w, "fn2"), Formula(w, "xcll1")})
            Assert.Contains("TN_Patern__Course.CompanyID = " & Co, w.SqlText)
            Assert.Equal({CStr(Y - 2015)}, Rows("oldyear.oo", w))
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationForm_PrintsTheChosenInHouseRun_ForTheEmployee()
        Reset()
        Person(921201, Co, 1)
        Run(Co, "H12 ลงทะเบียน", 2, 6, 3, True, 921201)
        Using f = Open("")
            f.MultiColumnCombo3.Text = "H12 ลงทะเบียน"
            CloseUp(f.MultiColumnCombo3)
            f.MultiColumnCombo2.Text = "1"
            f.TextBox2.Text = "H921201"
            Assert.Equal("หัวหน้า h12", f.MultiColumnCombo1.Text)
            Dim w = Reports(Sub() f.Button1.PerformClick()).Single()
            Assert.EndsWith("Ftfp3.rpt", w.ReportFileName)
            Assert.Equal({"หัวหน้า h12", "คน921201   h12"}, {Formula(w, "po"), Formula(w, "Fname")})
            Assert.Contains("TN_Patern__Course.Patern_N = '1'", w.SqlText)
            Assert.Contains("TN_Patern__Course.Patern_Name = 'H12 ลงทะเบียน'", w.SqlText)
        End Using
    End Sub

    <Fact>
    Public Sub Iso_NumberIsSaved_AndPrintedOnTheCertificate()
        Reset()
        Exec("delete from Tn_ftfy1text")
        Run(Co, "H12 ISO", 2, 6, 3, True)
        Using f = Open("Y5588"), d As New Dialogs()
            f.CheckBox3.Checked = True
            f.TextBox3.Text = "FR-H12"
            f.Button3.PerformClick()
            Assert.Equal("FR-H12", Scalar("select tiso from Tn_ftfy1text"))
            ' A number corrected and saved again in the same sitting
            f.TextBox3.Text = "FR-H13"
            f.Button3.PerformClick()
            Assert.Equal("FR-H13", Scalar("select tiso from Tn_ftfy1text"))
            f.MultiColumnCombo3.Text = "H12 ISO"
            Dim w = Reports(Sub() f.Button1.PerformClick()).Single()
            Assert.EndsWith("ftfp31isosc.rpt", w.ReportFileName)
            Assert.Equal({"FR-H13", "บริษัท h12"}, {Formula(w, "codeiso"), Formula(w, "TXT_ReportName")})
        End Using
    End Sub
End Class

''' <summary>ST 2 and ST 2-2 (FrmST2: E1, E2 TRR1_7 and TRR1_9) and confirming the ST 2 filing (Frmsuppatern Button11 → Frmcomst2).</summary>
Public Class St2Tests
    Inherits DsdRows
    ''' <summary>Three people working all year and one who left on 1 March: month ends 4, 4, then 3.</summary>
    Private Sub Staff()
        Reset()
        Person(921201, Co, 1) : Person(921202, Co, 2) : Person(921203, Co, 1)
        Person(921204, Co, 2, New Date(Y, 3, 1))
        Person(921301, Co + 1, 1)
    End Sub

    <Fact>
    Public Sub St2_CountsTheMonthEnds_AndPrintsTheFormAndItsDetails()
        Staff()
        ' As frmMainEco's TRR1_7 opens it
        Using f As New FrmST2, d As New Dialogs()
            f.Button9.Top = f.Button2.Top
            f.Button8.Top = f.Button2.Top
            f.Button10.Visible = False
            f.Show()
            Assert.Equal({"4", "4", "3", "3"}, {f.TextBox16.Text, f.TextBox17.Text, f.TextBox18.Text, f.TextBox27.Text})
            ' An emptied override box counts as no override.
            f.TextBox30.Text = ""
            f.Button4.PerformClick()
            Dim w = Reports(Sub() f.Button9.PerformClick()).Single()
            Assert.EndsWith("stl2.rpt", w.ReportFileName)
            Assert.Equal({"4", "3", "38", "1"}, {"j1", "j3", "Numper", "Numtotal"}.Select(Function(n) Formula(w, n)).ToArray())
            f.CheckBox2.Checked = True
            w = Reports(Sub() f.Button8.PerformClick()).Single()
            Assert.EndsWith("st2.rpt", w.ReportFileName)
            Assert.Equal({"5", "1", "บริษัท h12", "X", ""}, {"N1", "N2", "outh", "chk2", "chk3"}.Select(Function(n) Formula(w, n)).ToArray())
            ' Refused with a message and no report (only this test's Dialogs answers it)
            f.Button1.PerformClick()
            Assert.Equal("กรุณากำหนดข้อมูล", d.Messages.Last())
            Assert.False(Dialogs.WaitFor(Function() Application.OpenForms.OfType(Of ReportWindow)().Any(), 2000))
        End Using
    End Sub

    <Fact>
    Public Sub St22_PrintsTheCompanysCertifiedTrainees()
        Staff()
        Dim a = Run(Co, "H12 สท22", 2, 6, 3, True, 921201, 921202)
        Run(Co + 1, "H12 สท22", 2, 6, 3, True, 921301)
        Exec("update TN_TrainPerson set noapp = 'N1' where PersonID in (921201, 921301)")
        ' As frmMainEco's TRR1_9 opens it
        Using f As New FrmST2
            f.Button9.Visible = False
            f.Button8.Visible = False
            f.GroupBox1.Visible = False
            f.GroupBox2.Top = f.GroupBox1.Top
            f.Show()
            Dim w = Reports(Sub() f.Button10.PerformClick()).Single()
            Assert.EndsWith("st2-2.rpt", w.ReportFileName)
            Assert.Equal({"1", "3"}, {Formula(w, "h13"), Formula(w, "g1")})
            Assert.Equal({"921201"}, Rows("PNT_Person.PersonID", w))
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyCounts_AreRecalculatedSavedRecountedAndLoaded()
        Staff()
        Exec("delete from TN_sTsave where Yearst2 = ?", Y)
        ' As FrmMain's ST 2 item opens it
        Using f As New FrmST2, d As New Dialogs()
            f.Show()
            f.TextBox16.Text = "10"
            f.Button4.PerformClick()
            Assert.Equal(44 / 12, CDbl(f.TextBox29.Text), 6)
            f.Button6.PerformClick()
            Assert.Equal("10 3", Scalar("select m1 || ' ' || m12 from TN_sTsave where Yearst2 = ?", Y))
            f.Button3.PerformClick()
            Assert.Equal("4", f.TextBox16.Text)
            f.Button7.PerformClick()
            Assert.Equal("10", f.TextBox16.Text)
            Assert.Equal(44 / 12, CDbl(f.TextBox29.Text), 6)
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmingTheFiling_StampsTheCompanysFlaggedRuns_AndClearsTheirFlags()
        Staff()
        Dim a = Run(Co, "H12 ยื่นแล้ว", 2, 6, 3, True), b = Run(Co + 1, "H12 ยื่นแล้ว", 2, 6, 3, True)
        Try
            Exec(" ALTER TABLE  TN_Patern__Course  Add comst2  numeric  NULL ")
        Catch ex As Exception
        End Try
        Dim batch As Integer = CInt(Val(Scalar("select max(comst2) from TN_Patern__Course"))) + 1
        Using f As New Frmsuppatern, d As New Dialogs("Yes")
            ' The designer hides Button11; shown here to reach its handler.
            f.Button11.Visible = True
            d.OnForm(Of Frmcomst2)(Sub(c)
                                       c.Button4.PerformClick()
                                       c.Close()
                                   End Sub)
            f.Show()
            f.Button11.PerformClick()
        End Using
        Assert.Equal(batch & " falsefalse0", Scalar("select comst2 || ' ' || cast(Ftfy1 as varchar) || cast(Ftfy2 as varchar) || cast(F12 as varchar) from TN_Patern__Course where Patern_ID = ?", a))
        Assert.Equal("truetrue1", Flags(Co + 1, "H12 ยื่นแล้ว"))
    End Sub
End Class

''' <summary>The ST 2-1 print (E2 TRR1_8 → Formst2_1r).</summary>
Public Class St21Tests
    Inherits DsdRows
    <Fact>
    Public Sub St21_PrintsTheCompanysCertifiedTraineesOfTheYear()
        Reset()
        Exec("delete from Tn_ftfy1text")
        Exec("insert into Tn_ftfy1text (tt1, t1, t2) values ('ผลิต h12', '1', '2')")
        Person(921201, Co, 1) : Person(921202, Co, 2) : Person(921301, Co + 1, 1)
        Run(Co, "H12 สท21", 2, 6, 3, True, 921201, 921202)
        Run(Co + 1, "H12 สท21", 2, 6, 3, True, 921301)
        Exec("update TN_TrainPerson set noapp = 'N1' where PersonID in (921201, 921301)")
        ' As frmMainEco's TRR1_8 opens it
        Using f As New Formst2_1r
            f.Show()
            f.Textuser.Text = "เจ้าหน้าที่ h12"
            f.MultiColumnCombo1.Value = 9212
            Dim w = Reports(Sub() f.Button4.PerformClick()).Single()
            Assert.EndsWith("st2-1.rpt", w.ReportFileName)
            Assert.Equal({"ผลิต h12", "เจ้าหน้าที่ h12", "หัวหน้า h12", "1", "2"}, {"outh", "J2", "J3", "ten1", "ten2"}.Select(Function(n) Formula(w, n)).ToArray())
            Assert.Equal({"921201"}, Rows("PNT_Person.PersonID", w))
        End Using
    End Sub
End Class
