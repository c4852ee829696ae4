Imports System.Linq
Imports WindowsApplication1

''' <summary>Answers the next Open/Save file dialog (Mono's own dialog form) with a path, as a user picks a file and presses Open or Save.</summary>
Friend Module FileDialogs
    Friend Sub Answer(ByVal path As String)
        ' Mono's dialog opens in the folder it was last in and makes thumbnails of the pictures there on a thread that
        ' can deadlock with closing it: it starts in the file's own folder instead.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", IO.Path.GetDirectoryName(path)})
        Dim t As New Timer With {.Interval = 200}
        Dim seen As Integer = 0
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                               If f Is Nothing Then Return
                               seen += 1
                               If seen < 2 Then Return ' lets it settle (it fills in the last file it was given)
                               t.Dispose()
                               Dim box As ComboBox = f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                               box.SelectedIndex = -1
                               box.Text = path
                               f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                           End Sub
        t.Start()
    End Sub
End Module

''' <summary>Settings and import (CyberTraining tools menu, FrmMain.ReportToolAndSettingMenus.vb).</summary>
Public Class SettingsTests
    Private ReadOnly tag As String = "h" & (Now.Ticks \ 10000000 Mod 100000)

    Public Sub New()
        TestDb.Connect()
        Module1.CompanyID = 1
        Module1.UserID = 1
        ' What the login's DDL (frmLogin.SchemaUpgrade.vb addf, frmLogin.vb UpdateSybase, FrmMain.StartupLoad.vb) adds on the SQL Anywhere path.
        For Each ddl As String In {"TN_Patern__Course Add daywrite datetime NULL", "TN_Patern__Course Add Stastusposi bit NULL",
                                   "TN_Patern__Course Add showweb bit default 0", "TN_Patern__Course Add mixsee bit default 0",
                                   "TN_Patern__Course Add b17 numeric NULL", "TN_Patern__Course Add Ftfy1 bit default 0",
                                   "TN_Patern__Course Add Ftfy2 bit default 0", "TN_TrainPerson Add Chkweb bit default 0",
                                   "TN_TrainPerson Add Hweb bit default 0", "TN_Professor Add Comeout bit NULL",
                                   "TN_Course Add Companyid numeric(18) null", "COM_Company Add TN_con bit NULL",
                                   "TN_Icom Add chknewneed float", "TAM_SETUPCompany Add smtpSendmailForTrainingCancel bit"}
            Try
                Exec("ALTER TABLE " & ddl)
            Catch ex As Exception
            End Try
        Next
        For Each ddl As String In {"create table TN_Rsit (rsit_id numeric(18) identity, rsit_name1 varchar(200) null, rsit_name2 varchar(200) null, rsit_namereal varchar(200) null, constraint PK_TN_Rsit primary key clustered (rsit_id));",
                                   "CREATE VIEW DataSet33 as select Cmb1ID+100000 as ID,Cmb1Code as Code,Cmb1NameT as name from  DBA.PNM_Cmb1 union  select Cmb2ID+200000 as ID,Cmb2Code as Code,Cmb2NameT as name from  DBA.PNM_Cmb2 union  select Cmb3ID+300000 as ID,Cmb3Code as Code,Cmb3NameT as name from  DBA.PNM_Cmb3 union  select Cmb4ID+400000 as ID,Cmb4Code as Code,Cmb4NameT as name from  DBA.PNM_Cmb4 union  select Cmb5ID+500000 as ID,Cmb5Code as Code,Cmb5NameT as name from  DBA.PNM_Cmb5 union  select Cmb6ID+600000 as ID,Cmb6Code as Code,Cmb6NameT as name from  DBA.PNM_Cmb6; "}
            Try
                Exec(ddl)
            Catch ex As Exception
            End Try
        Next
        ' frmImportCheckup opens its Error.txt log with notepad.exe, a Windows program: a stand-in on PATH that does nothing.
        Dim bin As String = IO.Path.Combine(IO.Path.GetTempPath(), "SettingsTestsBin")
        IO.Directory.CreateDirectory(bin)
        If Not IO.File.Exists(IO.Path.Combine(bin, "notepad.exe")) Then IO.File.Copy("/bin/true", IO.Path.Combine(bin, "notepad.exe"))
        If Not Environment.GetEnvironmentVariable("PATH").Contains(bin) Then Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>Reads a CSV file for the category (Button1) and imports it (Button2, or the button given), as the user does; returns the messages shown.</summary>
    Private Function Import(ByVal f As frmImportCheckup, ByVal category As String, ByVal ParamArray lines() As String) As List(Of String)
        Return Import(f, category, f.Button2, lines)
    End Function

    Private Function Import(ByVal f As frmImportCheckup, ByVal category As String, ByVal button As Button, ByVal ParamArray lines() As String) As List(Of String)
        ' A file of its own each time: Button1 leaves the file it read open.
        Dim file As String = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "SettingsTests")).FullName, Guid.NewGuid().ToString("N") & ".csv")
        IO.File.WriteAllLines(file, lines)
        f.mccHealthType.Text = category
        Using d As New Dialogs("Yes", "Yes")
            FileDialogs.Answer(file)
            f.Button1.PerformClick()
            button.PerformClick()
            IO.File.Delete(file)
            Return d.Messages
        End Using
    End Function

    <Fact>
    Public Sub Import_EachCategoryFromCsv_AndTakesItBack()
        Dim t As String = tag
        Exec("delete from COM_Company where ID_Company = 9150")
        Exec("insert into COM_Company (ID_Company, Company_Code) values (9150, ?)", "CC" & t)
        Exec("insert into TN_Type_Patern (TN_Type_PaternName) values (?)", "TP" & t)
        Exec("delete from PNT_Person where PersonID = 9150")
        Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID) values (9150, ?, 9150)", "E" & t)
        Dim run As String = "P" & t & ",C" & t & ",G" & t & ",1,15/03/2024,2024-03-15 09:00,16/03/2024,2024-03-16 16:00,6,,ประเภท" & t &
                            ",สถาบัน" & t & ",ผู้จัด" & t & ",TP" & t & ",0,0,,0,0,หลักสูตร" & t & ",0,0,0,รายละเอียด,CC" & t & ",0,0"
        Using f As New frmImportCheckup
            f.StartPosition = FormStartPosition.CenterScreen
            f.Show()
            Assert.Contains("บันทึกเสร็จเรียบร้อย", Import(f, "หมวด", "G" & t & ",หมวด" & t))
            Assert.Contains("จำนวนหมวดที่โอนได้ :1 ข้อมูล", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Error.txt")))
            Import(f, "หัวข้อ", "C" & t & ",หัวข้อ" & t & ",G" & t & ",รายละเอียด,CC" & t)
            Import(f, "หลักสูตร", run)
            Import(f, "หลักสูตร", run)
            ' A row after another, with codes that match nothing and no dates, takes nothing from the row before
            Import(f, "หลักสูตร", "PA" & run.Substring(1).Replace("หลักสูตร" & t, "ก่อน" & t),
                   "PB" & run.Substring(1).Replace(",C" & t & ",G" & t & ",", ",CX,GX,").Replace("15/03/2024,", ",").Replace("16/03/2024,", ",").Replace("หลักสูตร" & t, "ไม่มีหมวด" & t))
            Assert.Equal("0|0|0001|0001", Scalar("select Group_ID || '|' || Course_ID || '|' || to_char(Patern_Date, 'YYYY') || '|' || to_char(Patern_End, 'YYYY') from TN_Patern__Course where Patern_Code = ?", "PB" & t))
            ' A start date that is no date does not stop the import; a row whose insert fails, the import going on, is counted as not moved.
            Assert.Contains("บันทึกเสร็จเรียบร้อย", Import(f, "หลักสูตร", "PD" & run.Substring(1).Replace("15/03/2024,", "15/13/2024,").Replace("หลักสูตร" & t, "วันผิด" & t)))
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "SettingsTests", "time" & t & ".csv")
            IO.File.WriteAllLines(file, {"PT" & run.Substring(1).Replace("2024-03-15 09:00", "").Replace("หลักสูตร" & t, "เวลาว่าง" & t)})
            Using d As New Dialogs("Yes", "OK", "No")
                FileDialogs.Answer(file)
                f.Button1.PerformClick()
                f.Button2.PerformClick()
            End Using
            Assert.Contains("จำนวนหลักสูตรที่โอนได้ :0 ข้อมูล" & vbCrLf & "จำนวนหลักสูตรที่โอนไม่ได้ :1 ข้อมูล", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Error.txt")).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
            Import(f, "พนักงานและหลักสูตร", "P" & t & ",E" & t & ",1,,,A,ผ่าน" & t & ",เหตุผล")
            Import(f, "วิทยากรและหลักสูตร", "P" & t & ",PR" & t & ",อาจารย์" & t & ",x,02,ป.โท,03,ที่ปรึกษา,บริหาร")

            Dim group As String = Scalar("select Group_ID from TN_GroupCourse where Group_Code = ? and Group_Name = ?", "G" & t, "หมวด" & t)
            Assert.Equal(group, Scalar("select Group_ID from TN_Course where Course_Code = ? and Companyid = 9150", "C" & t))
            Assert.Equal("1", Scalar("select count(*) from TN_Patern__Course where Patern_Code = ?", "P" & t))
            Assert.Equal(group & "|9150|2024-03-15|6|ประเภท" & t, Scalar("select p.Group_ID || '|' || p.CompanyID || '|' || to_char(p.Patern_Date, 'YYYY-MM-DD') || '|' || p.Patern_Hour || '|' || c.Type_CourseNameT " &
                                                                     "from TN_Patern__Course p join TN_Type_Course c on c.Type_CourseID = p.Type_CourseID where p.Patern_Code = ?", "P" & t))
            Assert.Equal("A|ผ่าน" & t, Scalar("select t.PersonTrain_Grade || '|' || s.Tmp_PassName from TN_TrainPerson t join TN_Patern__Course p on p.Patern_ID = t.Patern_ID " &
                                              "join TN_Tmppass s on s.Tmp_PersonID = t.Tmp_PersonID where t.PersonID = 9150 and p.Patern_Code = ? and t.Tmp_status", "P" & t))
            Dim link As String = "select count(*) from TN_Patern_Professor l join TN_Professor r on r.Professor_ID = l.Professor_ID join TN_Patern__Course p on p.Patern_ID = l.Patern_ID " &
                                 "where r.Professor_Code = ? and r.Professor_NameT = ? and p.Patern_Code = ?"
            Assert.Equal("1", Scalar(link, "PR" & t, "อาจารย์" & t, "P" & t))

            Using d As New Dialogs("Yes")
                f.Button4.PerformClick()
            End Using
            Assert.Equal("0", Scalar(link, "PR" & t, "อาจารย์" & t, "P" & t))
            f.Close()
        End Using
    End Sub

    ''' <summary>The standard file layouts: runs (Button6), enrolments with their lecturer (Button7), and renamed codes (Button8).</summary>
    <Fact>
    Public Sub Import_StandardLayouts_AndRenamedCodes()
        Dim t As String = "s" & tag
        Exec("insert into TN_Type_Patern (TN_Type_PaternName) select 'ฝึกยกระดับฝีมือแรงงาน' where not exists (select 1 from TN_Type_Patern where TN_Type_PaternName = 'ฝึกยกระดับฝีมือแรงงาน')")
        Exec("delete from COM_Company where ID_Company = 9151")
        Exec("insert into COM_Company (ID_Company, Company_Code) values (9151, ?)", "CS" & t)
        Dim g As Integer = CInt(Scalar("insert into TN_GroupCourse (Group_Code, Group_Name) values (?, 'หมวดมาตรฐาน') returning Group_ID", "GS" & t))
        Dim c As String = Scalar("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values (?, 'หัวข้อมาตรฐาน', ?, 9151) returning Course_ID", "CS" & t, g)
        Exec("delete from PNT_Person where PersonID = 9151")
        Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID) values (9151, ?, 9151)", "ES" & t)
        Using f As New frmImportCheckup
            f.Show()
            f.CheckBox1.Checked = True
            Import(f, "หลักสูตร", f.Button6, "1,x,PS" & t & ",มาตรฐาน" & t & ",15/03/2024,2024-03-15 09:00,16/03/2024,2024-03-16 16:00,,,สถาบัน" & t & ",,-,GS" & t & ",CS" & t & ",CS" & t & ",6,1200")
            Import(f, "พนักงานและหลักสูตร", f.Button7, "ES" & t & ",,,มาตรฐาน" & t & ",15/03/2024,,16/03/2024,,,,,อาจารย์" & t)
            Import(f, "หมวด", f.Button8, "GS" & t & ",GR" & t & ",,,CS" & t & ",CR" & t)
        End Using
        Assert.Equal(c & "|" & g & "|9151|1|6|1200", Scalar("select Course_ID || '|' || Group_ID || '|' || CompanyID || '|' || Patern_N || '|' || Patern_Hour || '|' || Patern_Budget from TN_Patern__Course where Patern_Code = ?", "PS" & t))
        Assert.Equal("1|1", Scalar("select count(distinct t.PersonTrainID) || '|' || count(distinct l.Patern_Professor_ID) from TN_Patern__Course p join TN_TrainPerson t on t.Patern_ID = p.Patern_ID and t.PersonID = 9151 " &
                                   "join TN_Patern_Professor l on l.Patern_ID = p.Patern_ID join TN_Professor r on r.Professor_ID = l.Professor_ID and r.Professor_NameT = ? where p.Patern_Code = ?", "อาจารย์" & t, "PS" & t))
        Assert.Equal("GR" & t & "|CR" & t, Scalar("select g.Group_Code || '|' || c.Course_Code from TN_GroupCourse g join TN_Course c on c.Group_ID = g.Group_ID where g.Group_ID = ?", g))
    End Sub

    ''' <summary>As the tools menu opens it (FrmMain.ReportToolAndSettingMenus.vb); shown here so the test can act on it.</summary>
    Private Shared Function OpenConfig() As Frmconfigtool
        Dim a As New Frmconfigtool
        a.StartPosition = FormStartPosition.CenterParent
        a.Show()
        Return a
    End Function

    <Fact>
    Public Sub ConfigOptions_AreSaved_AndShownWhenReopened_WithoutSettingRowsAddedSince()
        Exec("delete from TN_Icom where icom in ('h15', 'h15b')")
        Exec("update TN_Icom set chknewneed = 0")
        Exec("insert into TN_Icom (icom, dateevo) values ('h15', 3)")
        Exec("delete from TAM_SETUPCompany where ID_Company in (9150, 9151)")
        Exec("insert into TAM_SETUPCompany (ID_Company) values (9150)")
        Module1.MixSud = False : Module1.Mixcompany = False
        Try
            Using f As Frmconfigtool = OpenConfig()
                Assert.Equal("3", f.TextBox1.Text)
                f.CheckBox5.Checked = True
                f.CheckBox6.Checked = True
                f.TextBox1.Text = "7"
                f.Button6.PerformClick()
                f.CheckBox2.Checked = True
                f.CheckBox3.Checked = True
                f.CheckBox4.Checked = True
                f.Button1.PerformClick()
            End Using
            Assert.True(Module1.MixSud AndAlso Module1.Mixcompany)
            Assert.Equal(" (PNT_Person.Companyid  in (1)) ", Module1.str_Login)
            Assert.Equal("True", Scalar("select Tn_Con from COM_Company where ID_Company = 1"))
            ' Rows added since, with the options off, keep them off when the form only shows the options.
            Exec("insert into TAM_SETUPCompany (ID_Company, smtpSendmailForTrainingCancel) values (9151, false)")
            Exec("insert into TN_Icom (icom, chknewneed) values ('h15b', 0)")
            Using f As Frmconfigtool = OpenConfig()
                Assert.Equal({True, True, True, True, True, False}, {f.CheckBox2.Checked, f.CheckBox3.Checked, f.CheckBox4.Checked, f.CheckBox5.Checked, f.CheckBox6.Checked, f.CheckBox1.Checked})
                Assert.Equal("0|false", Scalar("select i.chknewneed || '|' || s.smtpSendmailForTrainingCancel from TN_Icom i, TAM_SETUPCompany s where i.icom = 'h15b' and s.ID_Company = 9151"))
                Assert.Equal("7", f.TextBox1.Text)
                f.CheckBox1.Checked = True
                f.CheckBox3.Checked = False
                f.CheckBox4.Checked = False
                f.CheckBox5.Checked = False
                f.CheckBox6.Checked = False
                f.Button1.PerformClick()
            End Using
            Assert.Equal("false|0|false", Scalar("select c.Tn_Con || '|' || i.chknewneed || '|' || s.smtpSendmailForTrainingCancel from COM_Company c, TN_Icom i, TAM_SETUPCompany s " &
                                                 "where c.ID_Company = 1 and i.icom = 'h15' and s.ID_Company = 9150"))
            Assert.False(Module1.MixSud OrElse Module1.Mixcompany)
        Finally
            Exec("delete from TN_Icom where icom in ('h15', 'h15b')")
            Exec("delete from TAM_SETUPCompany where ID_Company in (9150, 9151)")
            Module1.MixSud = False : Module1.Mixcompany = False : Module1.str_Login = ""
        End Try
    End Sub

    ''' <summary>The first role in Thai, the second in English (where App.SetCtrl reads the item lists' columns).</summary>
    <Fact>
    Public Sub WebRoles_TakeTheChosenGroupAndItem_AndAreSaved()
        Exec("delete from TN_rsit")
        For Each r As String In {"ระดับตัวแทน", "ระดับผู้ประเมิน", "ข้อมูลที่เลือก"}
            Exec("insert into TN_rsit (rsit_namereal) values (?)", r)
        Next
        Exec("delete from PNM_Cmb1 where Cmb1ID = 9150")
        Exec("insert into PNM_Cmb1 (Cmb1ID, Cmb1Code, Cmb1NameT, Cmb1NameE) values (9150, 'H15', 'ฝ่ายทดสอบ', 'Test dept')")
        For Each role In {New With {.Row = 0, .Lang = "T", .Item = "ฝ่ายทดสอบ"}, New With {.Row = 1, .Lang = "E", .Item = "Test dept"}}
            LangRe = role.Lang
            Using f As Frmconfigtool = OpenConfig(), d As New Dialogs()
                f.GridEX3.Row = role.Row
                f.cmbGroup.Value = 1
                f.cmbLimit1.Text = role.Item
                f.Button2.PerformClick()
                f.Button8.PerformClick()
                Assert.Empty(d.Messages)
            End Using
        Next
        Assert.Equal(Scalar("select tblLabelT from ADM_tblLabel where ID = 1") & "|ฝ่ายทดสอบ", Scalar("select rsit_name1 || '|' || rsit_name2 from TN_rsit where rsit_namereal = 'ระดับตัวแทน'"))
        Assert.Equal(Scalar("select tblLabelE from ADM_tblLabel where ID = 1") & "|Test dept", Scalar("select rsit_name1 || '|' || rsit_name2 from TN_rsit where rsit_namereal = 'ระดับผู้ประเมิน'"))
        Assert.Equal("", Scalar("select rsit_name1 from TN_rsit where rsit_namereal = 'ข้อมูลที่เลือก'"))
    End Sub

    <Fact>
    Public Sub ExportCatalogue_IsRebuilt_AndViewsTakePositions()
        Exec("delete from PNM_Position where PositionID = 9150")
        Exec("insert into PNM_Position (PositionID, PositionCode, PositionNameT) values (9150, 'H15', 'ตำแหน่งทดสอบ')")
        Using f As Frmconfigtool = OpenConfig(), d As New Dialogs()
            f.Button4.PerformClick()
            Dim n As String = Scalar("select count(*) from ADM_ExcelTN")
            Assert.True(CInt(n) > 200)
            f.Button4.PerformClick()
            Assert.Equal(n, Scalar("select count(*) from ADM_ExcelTN"))
            Assert.Equal("รหัสพนักงาน|Emp.Code|true", Scalar("select Columns_T || '|' || Columns_E || '|' || TN from ADM_ExcelTN where Code_L = 0 and Columns_Excel = 'PNT_Person.PersonCode'"))
            f.Button7.PerformClick()
            Assert.False(f.Button7.Enabled)
            Assert.Equal({"บันทึกเรียบร้อย", "บันทึกเรียบร้อย"}, d.Messages)
        End Using
        Assert.Equal("ตำแหน่งทดสอบ", Scalar("select name from DataSet33 where ID = 709150"))
    End Sub

    <Fact>
    Public Sub WebTrainingModules_AreAddedOnce()
        Exec("delete from ADM_Program where ProCode in ('TNW', 'TRRE')")
        Try
            Using d As New Dialogs()
                Using f As New FrmWebcode
                    f.StartPosition = FormStartPosition.CenterParent
                    f.Show()
                    Assert.True(f.Button1.Enabled AndAlso f.Button3.Enabled)
                    f.Button1.PerformClick()
                    Assert.False(f.Button1.Enabled)
                End Using
                Using f As New FrmWebcode
                    f.Show()
                    Assert.False(f.Button1.Enabled)
                    f.Button3.PerformClick()
                End Using
                Using f As New FrmWebcode
                    f.Show()
                    Assert.False(f.Button1.Enabled OrElse f.Button3.Enabled)
                End Using
            End Using
            Assert.Equal("TNW=ฝึกอบรมผ่านWEB,TRRE=ใช้ Trainingได้เฉพาะ เมนูรายงาน", Scalar("select string_agg(ProCode || '=' || ProName, ',' order by ProCode) from ADM_Program where ProCode in ('TNW', 'TRRE')"))
        Finally
            Exec("delete from ADM_Program where ProCode in ('TNW', 'TRRE')")
        End Try
    End Sub
End Class
