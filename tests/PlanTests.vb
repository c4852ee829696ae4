Imports WindowsApplication1
Imports Janus.Windows.GridEX

''' <summary>Annual plan (FrmPlanning, Form1), training needs of new employees (FrmApporch), courses per position (FrmAddTraining).</summary>
Public Class PlanTests
    Const Co As Integer = 7007, P As Integer = 7101
    Private Shared ready As Boolean

    ''' <summary>What the login's DDL (UpdateSybase, addf) makes and these forms read, as the login writes it.</summary>
    Private Shared ReadOnly LoginDdl() As String = {
        "CREATE VIEW DataSet33 as select Cmb1ID+100000 as ID,Cmb1Code as Code,Cmb1NameT as name from  DBA.PNM_Cmb1 union  select Cmb2ID+200000 as ID,Cmb2Code as Code,Cmb2NameT as name from  DBA.PNM_Cmb2 union  select Cmb3ID+300000 as ID,Cmb3Code as Code,Cmb3NameT as name from  DBA.PNM_Cmb3 union  select Cmb4ID+400000 as ID,Cmb4Code as Code,Cmb4NameT as name from  DBA.PNM_Cmb4 union  select Cmb5ID+500000 as ID,Cmb5Code as Code,Cmb5NameT as name from  DBA.PNM_Cmb5 union  select Cmb6ID+600000 as ID,Cmb6Code as Code,Cmb6NameT as name from  DBA.PNM_Cmb6; ",
        "create table TN_6Combo_couse (Cm numeric(18) null,IDCm numeric(18) null,Course_id numeric(18) null,Cm_ID numeric(18) null,ID numeric(18) identity,constraint PK_Test1 primary key clustered (ID)      );",
        "alter table TN_Course add Companyid numeric(18) null;",
        "create table TN_Newapp (newid numeric(18) identity,personid numeric(18) null,bang bit null,tamgroup bit null,auto bit null,copyt bit null,constraint PK_TN_Newapp primary key clustered (newid) );",
        "create table TN_Newbang (Tnewid numeric(18) identity,patern_id numeric(18) null,course_id numeric(18) null,personid numeric(18) null,cT bit null,pT bit null,copyT bit null,constraint PK_TN_Newbang primary key clustered (Tnewid) );",
        " CREATE TABLE TN_Planposition (	planposiid numeric(18,0) NOT NULL DEFAULT autoincrement ,	PositionID numeric(18, 0) NULL ,	Patern_ID numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL,	PRIMARY KEY ( planposiid )) ",
        " ALTER TABLE  TN_TrainPersonAllow  Add Plan_n   float NULL ", " ALTER TABLE  TN_TrainpersonAllow  Add one12  Numeric   NULL ",
        " ALTER TABLE  TN_Planbudget  Add Plan_n   float NULL ", " ALTER TABLE  TN_Icom  Add chknewneed    float  ",
        " ALTER TABLE  TN_Patern__Course  Add Chkretrain  bit  default 0   ", " ALTER TABLE  TN_Patern__Course  Add reday  Numeric  NULL ",
        " ALTER TABLE  TN_Patern__Course  Add redate  datetime  NULL ", " ALTER TABLE  TN_Patern__Course  Add writeby  varchar (200)  NULL ",
        " ALTER TABLE  TN_Patern__Course  Add writeby6  varchar (200)  NULL ", " ALTER TABLE  TN_Patern__Course  Add writeby7  varchar (200)  NULL ",
        " ALTER TABLE  TN_Patern__Course  Add writeby8 Numeric  NULL ", " ALTER TABLE  TN_Patern__Course  Add Trainpasspoint  varchar (20)  NULL ",
        " ALTER TABLE  TN_Patern__Course  Add Checkby  varchar (200)  NULL ", " ALTER TABLE  TN_Patern__Course  Add pergg Numeric  NULL ",
        " ALTER TABLE  TN_Patern__Course  Add showweb  bit  default 0   ", " ALTER TABLE  TN_Patern__Course  Add Ftfy1  bit  default 0   ",
        " ALTER TABLE  TN_Patern__Course  Add Ftfy2  bit  default 0  ", " ALTER TABLE  TN_Patern__Course  Add mixsee  bit  default 0   ",
        " ALTER TABLE  TN_Patern__Course  Add bid numeric  NULL ",
        " ALTER TABLE  TN_Professor  Add Comeout bit  NULL ",
        "create table TN_Rsit (rsit_id numeric(18) identity,rsit_name1 varchar(200) null,rsit_name2 varchar(200) null,rsit_namereal varchar(200) null,constraint PK_TN_Rsit primary key clustered (rsit_id));"}

    Public Sub New()
        TestDb.Connect()
        If Not ready Then
            For Each s As String In LoginDdl
                Try
                    Exec(s)
                Catch ex As Exception
                End Try
            Next
            ready = True
        End If
        CompanyID = Co : Company = "h7" : LangRe = "T" : cExecute = New connExecute
        Exec("delete from PNT_Person where PersonID in (?, ?)", P, P + 1)
        For Each id As Integer In {P, P + 1}
            For Each c As String In {"Cmb1", "Cmb2", "Cmb3", "Cmb4", "Cmb5", "Cmb6", "Position"}
                Exec("delete from PNM_" & c & " where " & c & "ID = ?", id)
                Exec("insert into PNM_" & c & " (" & c & "ID, " & c & "Code, " & c & "NameT) values (?, 'h7', ?)", id, "h7 " & c & " " & id)
            Next
            Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID, FnameT, LnameT, PositionID, Cmb1ID, Cmb2ID, Cmb3ID, Cmb4ID, Cmb5ID, Cmb6ID, PassDate, ResignStatus) " &
                 "values (?, ?, ?, ?, 'h7', ?, ?, ?, ?, ?, ?, ?, current_date + 30, true)", id, "H7-" & id, Co, "n" & id, id, id, id, id, id, id, id)
        Next
        For Each t As String In {"TN_Newapp", "TN_Newbang", "TN_TrainPerson", "TN_TrainPersonAllow"}
            Exec("delete from " & t & " where personid in (?, ?)", P, P + 1)
        Next
        Exec("delete from TN_6Combo_couse where Course_id in (select Course_ID from TN_Course where Companyid = ?)", Co)
        Exec("delete from TN_Planposition where CompanyID = ?", Co)
        Exec("delete from TN_SQweb where companyid = ?", Co)
        Exec("delete from TN_RQweb where Companyid = ?", Co)
        Exec("delete from TN_Planbudget where Course_ID1 in (select Course_ID from TN_Course where Companyid = ?)", Co)
        Exec("delete from TN_Patern__Course where CompanyID = ?", Co)
        Exec("delete from TN_Course where Companyid = ?", Co)
    End Sub

    Private Shared Function NewCourse(ByVal name As String) As Integer
        Dim g As String = Scalar("select min(Group_ID) from TN_GroupCourse")
        If g = "" Then g = Scalar("insert into TN_GroupCourse (Group_Code, Group_Name) values ('h7', 'h7 group') returning Group_ID")
        Return CInt(Scalar("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values (?, ?, ?, ?) returning Course_ID", name, name, CInt(g), Co))
    End Function

    Private Shared Function NewRun(ByVal course As Integer, ByVal name As String) As Integer
        Return CInt(Scalar("insert into TN_Patern__Course (Patern_Name, Patern_N, Course_ID, Group_ID, CompanyID, Trainstatus, Patern_Date, Patern_End) " &
                           "select ?, 1, Course_ID, Group_ID, ?, false, current_date, current_date from TN_Course where Course_ID = ? returning Patern_ID", name, Co, course))
    End Function

    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Sub Pick(ByVal g As GridEX, ByVal key As String, ByVal v As Object)
        Assert.True(g.Find(g.RootTable.Columns(key), ConditionOperator.Equal, v, 0, 1), "no row " & key & "=" & v.ToString())
    End Sub

    ''' <summary>Each menu mode ticks its own flag of the chosen new employee and saves it (a new TN_Newapp row, or an update of one).</summary>
    <Theory>
    <InlineData("1", "bang", False)>
    <InlineData("2", "tamgroup", True)>
    <InlineData("3", "auto", True)>
    Public Sub Apporch_EachMode_SavesItsFlag_ForPeopleTheRulesList(ByVal mode As String, ByVal flag As String, ByVal existing As Boolean)
        Dim c As Integer = NewCourse("h7 c1")
        Exec("insert into TN_6Combo_couse (Cm, Course_id, Cm_ID) values (2, ?, ?)", c, P + 200000)
        If existing Then Exec("insert into TN_Newapp (personid, bang, tamgroup, auto) values (?, false, false, false)", P)
        appchk = mode
        Using d As New Dialogs("OK")
            Using f As New FrmApporch
                f.Show()
                Assert.False(f.GridEX1.Find(f.GridEX1.RootTable.Columns("Column10"), ConditionOperator.Equal, P + 1, 0, 1))
                Pick(f.GridEX1, "Column10", P)
                Click(f.CheckBox4)
                f.Button1.PerformClick()
            End Using
        End Using
        Assert.Equal("True", Scalar("select " & flag & " from TN_Newapp where personid = ?", P))
        Assert.Equal("1", Scalar("select count(*) from TN_Newapp where personid = ?", P))
    End Sub

    ''' <summary>Mode 1: courses set for one person (TN_Newbang), then copied into the course runs (TN_TrainPerson).</summary>
    <Fact>
    Public Sub Apporch_Mode1_CourseRules_CopiedIntoRuns()
        Dim c As Integer = NewCourse("h7 c1")
        Dim r As Integer = NewRun(c, "h7 run")
        Exec("insert into TN_6Combo_couse (Cm, Course_id, Cm_ID) values (3, ?, ?)", c, P + 300000)
        Exec("insert into TN_Newapp (personid, bang) values (?, true)", P)
        appchk = "1"
        Using d As New Dialogs("OK", "Yes", "OK")
            Using f As New FrmApporch
                f.Show()
                Pick(f.GridEX1, "Column10", P)
                f.Button4.PerformClick()
                f.CheckBox2.Checked = True
                Pick(f.GridEX4, "Column2", c)
                Dim t As DataTable = f.GridEX5.DataSource
                t.Select("Patern_ID = " & r)(0)("pT") = True
                f.Button3.PerformClick()
                Assert.Equal("1", Scalar("select count(*) from TN_Newbang where personid = ? and patern_id = ? and copyt = false", P, r))
                f.TabControl1.SelectedIndex = 1 : f.TabControl1.SelectedIndex = 0
                f.Button5.PerformClick()
            End Using
        End Using
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPerson where personid = ? and patern_id = ?", P, r))
        Assert.Equal("True", Scalar("select copyt from TN_Newbang where personid = ?", P))
    End Sub

    ''' <summary>Tab 2: a run whose re-training date falls within 30 days gets a next run, its people are copied, and it leaves the list; a next run the database refuses leaves it in the list.</summary>
    <Fact>
    Public Sub Apporch_Tab2_Retraining_CopiesRunAndPeople()
        Dim c As Integer = NewCourse("h7 c1")
        Dim r As Integer = NewRun(c, "h7 retrain")
        Exec("update TN_Patern__Course set redate = current_date + 10, Chkretrain = 0, Patern_Hour = 6 where Patern_ID = ?", r)
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, false)", P, r)
        appchk = ""
        Using d As New Dialogs("OK", "Yes")
            Using f As New FrmApporch
                f.Show()
                Assert.Equal(1, f.TabControl1.SelectedIndex)
                f.Button9.PerformClick()
                f.TextBox4.Text = New String("x"c, 300)
                f.Button8.PerformClick()
                Assert.Equal("False", Scalar("select Chkretrain from TN_Patern__Course where Patern_ID = ?", r))
                Assert.Empty(d.Messages)
                f.TextBox4.Text = "h7 retrain"
                f.Button8.PerformClick()
                Assert.Equal(0, f.GridEX6.RowCount)
                f.Button2.PerformClick()
                Assert.True(f.IsDisposed)
            End Using
        End Using
        Dim n As String = Scalar("select max(Patern_ID) from TN_Patern__Course where Patern_Name = 'h7 retrain' and Patern_N = 2 and Patern_Hour = 6 and CompanyID = ?", Co)
        Assert.NotEqual("", n)
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPerson where PersonID = ? and Patern_ID = ?", P, CInt(n)))
        Assert.Equal("True", Scalar("select Chkretrain from TN_Patern__Course where Patern_ID = ?", r))
    End Sub

    Private Shared Function WebRequest(ByVal name As String) As Integer
        Dim rnum As Integer = CInt(Scalar("select coalesce(max(Rnum), 0) + 1 from TN_RQweb"))
        Exec("insert into TN_SQweb (patname, Rnum, sday, personid, companyid, cret) values (?, ?, current_date, ?, ?, false)", name, rnum, P, Co)
        Exec("insert into TN_RQweb (Rnum, Rperson, Lperson, personid, Companyid, patname, hour1, Patern_Date, Patern_End, RQ1, RQ0, RQ02, RQ2, Ap0, Ap111, Ap02, Ap2, Personf1, Personf01, Personf02, b4) " &
             "values (?, ?, ?, ?, ?, ?, '6', current_date, current_date, true, true, true, true, 'ok', 'ok', 'ok', 'ok', ?, ?, ?, 500)", rnum, P, P + 1, P, Co, name, P + 1, P + 1, P + 1)
        Return rnum
    End Function

    ''' <summary>Tab 3: a web request becomes a course run with the requester in it; the Crystal report shows the request.</summary>
    <Fact>
    Public Sub Apporch_Tab3_WebRequest_BecomesRun()
        Dim c As Integer = NewCourse("h7 c1")
        Dim rnum As Integer = WebRequest("h7 web")
        Dim o As Integer = CInt(Scalar("insert into TN_Organize (Organize_NameT) values ('h7') returning Organize_ID"))
        Dim i As Integer = CInt(Scalar("insert into TN_InstitueTrain (InstitueTrainNameT) values ('h7') returning InstitueTrainID"))
        Dim t As Integer = CInt(Scalar("insert into TN_Type_Course (Type_CourseNameT) values ('h7') returning Type_CourseID"))
        Dim tp As Integer = CInt(Scalar("insert into TN_Type_Patern (TN_Type_PaternName) values ('h7') returning TN_Type_PaternID"))
        appchk = ""
        Using d As New Dialogs("Yes", "OK")
            Using f As New FrmApporch
                f.Show()
                f.TabControl1.SelectedIndex = 2
                Pick(f.GridEX7, "Column1", rnum)
                Click(f.GridEX7)
                f.Button14.PerformClick()
                f.Button13.PerformClick()
                Assert.EndsWith("Rptweldazo.rpt", CrystalDecisions.ReportWindow.LastShown.ReportFileName)
                Assert.Contains("TN_RQweb.Rnum = " & rnum, CrystalDecisions.ReportWindow.LastShown.SqlText)
                f.MultiColumnCombo3.Value = CInt(Scalar("select Group_ID from TN_Course where Course_ID = ?", c))
                f.MultiColumnCombo4.Value = c
                f.MultiColumnCombo6.Value = o : f.MultiColumnCombo7.Value = i : f.MultiColumnCombo8.Value = t : f.MultiColumnCombo5.Value = tp
                f.CalendarCombo8.Value = Today : f.CalendarCombo7.Value = Today : f.CalendarCombo11.Value = Today
                f.TextBox8.Text = "10" : f.TextBox9.Text = "500" : f.TextBox10.Text = "1"
                f.Button11.PerformClick()
            End Using
        End Using
        Dim r As String = Scalar("select Patern_ID from TN_Patern__Course where Patern_Name = 'h7 web' and CompanyID = ?", Co)
        Assert.NotEqual("", r)
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPerson where PersonID = ? and Patern_ID = ?", P, CInt(r)))
        Assert.Equal("True", Scalar("select cret from TN_SQweb where Rnum = ?", rnum))
    End Sub

    Private Shared Sub SetPlan(ByVal f As FrmPlanning, ByVal c As Integer, ByVal month As Integer)
        f.MultiColumnCombo1.Value = CInt(Scalar("select Group_ID from TN_Course where Course_ID = ?", c))
        f.MccCourse.Value = c
        f.TextBox1.Text = "2031"
        f.MultiColumnCombo2.Value = month
        f.TextBox2.Text = "1"
    End Sub

    ''' <summary>The annual plan, opened as frmMainEco's TR1_2 opens it: an employee is put into round 1 of March 2031 for a topic, read back, and taken out.</summary>
    <Fact>
    Public Sub Planning_SavesEmployeeInPlan_ReadsItBack_AndRemovesIt()
        Dim c As Integer = NewCourse("h7 plan")
        Using d As New Dialogs("OK", "OK")
            Using f As New FrmPlanning
                f.TabControl1.Controls.Remove(f.TabPage2)
                f.MenuItem6.Visible = False
                f.Show()
                SetPlan(f, c, 3)
                f.Button1.PerformClick()
                Pick(f.GridEX1, "Column5", P)
                f.Button27.PerformClick()
                f.Button2.PerformClick()
                Assert.Equal(1, f.GridEX2.RowCount)
            End Using
        End Using
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPersonAllow where PersonID = ? and Course_ID = ? and Year = 2031 and one12 = 3 and Mounth = 'มีนาคม' and Plan_n = 1", P, c))
        Using d As New Dialogs("OK")
            Using f As New FrmPlanning
                f.Show()
                SetPlan(f, c, 3)
                f.Button1.PerformClick()
                Assert.Equal(P, CInt(f.GridEX2.GetValue("Column5")))
                Assert.False(f.GridEX1.Find(f.GridEX1.RootTable.Columns("Column5"), ConditionOperator.Equal, P, 0, 1))
                f.Button5.PerformClick()
                f.Button2.PerformClick()
            End Using
        End Using
        Assert.Equal("0", Scalar("select count(*) from TN_TrainPersonAllow where PersonID = ?", P))
    End Sub

    <Fact>
    Public Sub Planning_RefusesPlanWithoutMonth()
        Dim c As Integer = NewCourse("h7 plan")
        Using d As New Dialogs("OK")
            Using f As New FrmPlanning
                f.Show()
                SetPlan(f, c, 3)
                f.MultiColumnCombo2.Value = Nothing
                f.Button1.PerformClick()
                Assert.Null(f.GridEX2.DataSource)
            End Using
            Assert.Equal({"กำหนดเดือนการอบรม!!!"}, d.Messages)
        End Using
    End Sub

    ''' <summary>The plan's type and costs: refused at a zero total, then written once and updated in place.</summary>
    <Fact>
    Public Sub Planning_Budget_RefusesZero_SavesAndUpdates()
        Dim c As Integer = NewCourse("h7 plan")
        Dim t As Integer = CInt(Scalar("insert into TN_Type_Course (Type_CourseNameT) values ('h7') returning Type_CourseID"))
        Using d As New Dialogs("OK", "OK", "OK")
            Using f As New FrmPlanning
                f.Show()
                SetPlan(f, c, 4)
                f.TabControl1.SelectedTab = f.TabPage2
                f.Mcctype1.Value = t
                f.Button4.PerformClick()
                f.TextBox3.Text = "1000" : f.TextBox4.Text = "500"
                f.Button4.PerformClick()
                f.TextBox7.Text = "250"
                f.Button4.PerformClick()
            End Using
            Assert.Equal({"กำหนดค่าใช่จ่ายการอบรม!!!", "บันทึกเรียบร้อย", "บันทึกเรียบร้อย"}, d.Messages)
        End Using
        Assert.Equal("1750|1", Scalar("select max(BinTotal) || '|' || count(*) from TN_Planbudget where Course_ID1 = ? and Year1 = 2031 and one121 = 4 and Plan_n = 1 and Type_CourseID = ?", c, t))
    End Sub

    ''' <summary>MenuItem6 opens Form1 for an employee of the plan; Form1 puts them into an open run of a planned topic.</summary>
    <Fact>
    Public Sub Planning_MenuItem6_Form1_EnrolsEmployeeInPlannedRun()
        Dim c As Integer = NewCourse("h7 plan")
        Dim r As Integer = NewRun(c, "h7 planned run")
        Exec("insert into TN_TrainPersonAllow (PersonID, Course_ID, Year, Mounth, one12, Plan_n) values (?, ?, 2031, 'มีนาคม', 3, 1)", P, c)
        Using d As New Dialogs("OK")
            d.OnForm(Of Form1)(Sub(f1)
                                   f1.RadioButton4.Checked = True
                                   Pick(f1.GridEX1, "Column7", r)
                                   f1.Button27.PerformClick()
                                   f1.BeginInvoke(New MethodInvoker(Sub()
                                                                        f1.Button1.PerformClick()
                                                                        f1.Close()
                                                                    End Sub))
                               End Sub)
            Using f As New FrmPlanning
                f.Show()
                SetPlan(f, c, 3)
                f.Button1.PerformClick()
                f.MenuItem6.PerformClick()
            End Using
        End Using
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPerson where PersonID = ? and Patern_ID = ?", P, r))
    End Sub

    ''' <summary>Form1's Button2 (a run held already, taken by a colleague of the same position) opens Frminsertpatern, which makes the next round with the employee in it.</summary>
    <Fact>
    Public Sub Form1_Frminsertpatern_NewRoundForEmployee()
        Dim c As Integer = NewCourse("h7 c1")
        Dim r As Integer = NewRun(c, "h7 held run")
        Exec("update TN_Patern__Course set Trainstatus = true, Patern_Hour = 3 where Patern_ID = ?", r)
        Exec("update PNT_Person set PositionID = ? where PersonID = ?", P, P + 1)
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, false)", P + 1, r)
        empaddpersonid = P : empaddpo = P : empname = "n" & P : empsubname = "h7"
        Using d As New Dialogs("OK")
            d.OnForm(Of Frminsertpatern)(Sub(f2) f2.BeginInvoke(New MethodInvoker(AddressOf f2.Button2.PerformClick)))
            Using f As New Form1
                f.Show()
                f.RadioButton6.Checked = True
                Pick(f.GridEX1, "Column7", r)
                Click(f.GridEX1)
                f.Button2.PerformClick()
                Assert.Equal(1, f.GridEX2.RowCount)
            End Using
        End Using
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPerson t join TN_Patern__Course p on p.Patern_ID = t.Patern_ID where t.PersonID = ? and p.Patern_Name = 'h7 held run' and p.Patern_N = 2 and p.Patern_Hour = 3 and p.Trainstatus = false", P))
    End Sub

    ''' <summary>Form1's delete-all (Button6) takes out a saved course and one just moved in, whichever row is current; saving deletes the saved one.</summary>
    <Fact>
    Public Sub Form1_DeleteAll_TakesOutSavedAndMovedInCourses()
        Dim c As Integer = NewCourse("h7 c1")
        Dim saved As Integer = NewRun(c, "h7 saved run"), moved As Integer = NewRun(c, "h7 moved run")
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, false)", P, saved)
        Exec("update PNT_Person set PositionID = ? where PersonID = ?", P, P + 1)
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, false)", P + 1, moved)
        empaddpersonid = P : empaddpo = P : empname = "n" & P : empsubname = "h7"
        Using d As New Dialogs("OK")
            Using f As New Form1
                f.Show()
                f.RadioButton6.Checked = True
                Pick(f.GridEX1, "Column7", moved)
                f.Button27.PerformClick()
                f.GridEX2.Row = 1
                f.Button6.PerformClick()
                Assert.Equal(0, f.GridEX2.RowCount)
                f.Button1.PerformClick()
            End Using
        End Using
        Assert.Equal("0", Scalar("select count(*) from TN_TrainPerson where PersonID = ?", P))
    End Sub

    ''' <summary>A run planned for a position (refused until a position is chosen), read back and taken out again.</summary>
    <Fact>
    Public Sub AddTraining_PlansRunForPosition()
        Dim r As Integer = NewRun(NewCourse("h7 c1"), "h7 position run")
        Using d As New Dialogs("OK", "OK", "OK")
            Using f As New FrmAddTraining
                f.Show()
                f.Button1.PerformClick()
                f.MultiColumnCombo1.Value = P
                Pick(f.GridEX1, "Column4", r)
                f.Button27.PerformClick()
                f.Button1.PerformClick()
                Assert.Equal("1", Scalar("select count(*) from TN_Planposition where PositionID = ? and Patern_ID = ? and CompanyID = ?", P, r, Co))
                f.MultiColumnCombo1.Value = P + 1
                f.MultiColumnCombo1.Value = P
                Assert.Equal(r, CInt(f.GridEX2.GetValue("Column4")))
                f.Button5.PerformClick()
                f.Button1.PerformClick()
            End Using
            Assert.Equal({"กำหนด ลำดับ,ตำแหน่งที่ต้องการ", "บันทึกเรียบร้อย", "บันทึกเรียบร้อย"}, d.Messages)
        End Using
        Assert.Equal("0", Scalar("select count(*) from TN_Planposition where CompanyID = ?", Co))
    End Sub

    ''' <summary>Tab 3 lists a request no one has approved yet, and refuses to save it while a required field is empty.</summary>
    <Fact>
    Public Sub Apporch_Tab3_RefusesEmptyField()
        Dim rnum As Integer = WebRequest("h7 web")
        ' A request no one has approved yet
        Exec("update TN_RQweb set Lperson = null where Rnum = ?", rnum)
        appchk = ""
        Using d As New Dialogs("OK")
            Using f As New FrmApporch
                f.Show()
                f.TabControl1.SelectedIndex = 2
                Pick(f.GridEX7, "Column1", rnum)
                f.Button11.PerformClick()
            End Using
            Assert.Equal({"กรุณากำหนดข้อมูล!!!"}, d.Messages)
        End Using
        Assert.Equal("False", Scalar("select cret from TN_SQweb where Rnum = ?", rnum))
        Assert.Equal("0", Scalar("select count(*) from TN_Patern__Course where Patern_Name = 'h7 web'"))
    End Sub

    ''' <summary>FrmMain's start opens FrmApporch when exactly one TN_Icom row asks for it; closing it goes on into the program.</summary>
    <Fact>
    Public Sub MainWindow_StartupAlert_OpensApporch()
        Exec("update TN_Icom set chknewneed = 0 where chknewneed = 1")
        Dim id As Integer = CInt(Scalar("insert into TN_Icom (icom, chknewneed) values ('h7', 1) returning icom_id"))
        UserID = "1" : appchk = Nothing
        Dim shown As Boolean
        Try
            Using d As New Dialogs()
                d.OnForm(Of FrmApporch)(Sub(a)
                                            shown = True
                                            a.BeginInvoke(New MethodInvoker(AddressOf a.Button2.PerformClick))
                                        End Sub)
                Using m As New FrmMain
                    m.Show()
                    Assert.True(m.Visible)
                End Using
            End Using
        Finally
            Exec("delete from TN_Icom where icom_id = ?", id)
        End Try
        Assert.True(shown)
    End Sub
End Class
