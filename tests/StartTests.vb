Imports WindowsApplication1
Imports Microsoft.Win32
Imports System.Linq

''' <summary>The saved settings, both log-ins with the login's schema upgrade, and the menu rights of both main windows.</summary>
Public Class StartTests
    Implements IDisposable
    ' HKLM keys a start writes (settings, language, the ODBC source of SetODBC): kept and put back.
    Private Shared ReadOnly Keys() As String = {"Software\Tiger\Hr", "Software\ODBC\ODBC.INI\Trcyberhrm", "Software\ODBC\ODBC.INI\ODBC Data Sources"}
    Private ReadOnly saved As New Dictionary(Of String, Dictionary(Of String, Object))

    Public Sub New()
        For Each k As String In Keys
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(k)
            saved(k) = If(rk Is Nothing, Nothing, rk.GetValueNames().ToDictionary(Function(n) n, Function(n) rk.GetValue(n)))
            If rk IsNot Nothing Then rk.Close()
        Next
        TestDb.Connect()
        trlang = "1"
        Exec("delete from ADM_User where ID_User in (501, 502)")
        Exec("insert into ADM_User (ID_User, UserName, Pwd, Wh_Person, Finger1) values (501, 'h5_limited', 'p501', '1=1', 'FP-h5-501'), (502, 'h5_noright', 'p502', '1=1', null)")
        Exec("insert into ADM_ckCompany (ID_User, ID_Company) values (501, 1), (502, 1) on conflict do nothing")
        Exec("insert into ADM_CkProgram (UserID, ProCode) values (501, 'TR'), (501, 'TRRE') on conflict do nothing")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Exec("delete from ADM_User where ID_User in (501, 502)")
        Exec("delete from ADM_ckCompany where ID_User in (501, 502)")
        Exec("delete from ADM_CkProgram where UserID = 501")
        Exec("delete from ADM_ckMenu_Eco where ID_User = 501")
        Exec("delete from ADM_ckReport_Eco where ID_User = 501")
        Exec("delete from ADM_Menu_Eco where Menu_NameT = 'h5'")
        Exec("delete from ADM_Report_Eco where Report_NameT = 'h5'")
        For Each k As String In Keys
            If saved(k) Is Nothing Then
                Registry.LocalMachine.DeleteSubKeyTree(k, False)
                Continue For
            End If
            Dim rk As RegistryKey = Registry.LocalMachine.CreateSubKey(k)
            For Each n As String In rk.GetValueNames()
                If Not saved(k).ContainsKey(n) Then rk.DeleteValue(n)
            Next
            For Each kv In saved(k)
                rk.SetValue(kv.Key, kv.Value)
            Next
            rk.Close()
        Next
    End Sub

    ''' <summary>Shows the form as Sub main does (ShowDialog), runs act on it while it is open, then closes it if act left it open.</summary>
    Private Shared Function RunDialog(Of T As Form)(ByVal f As T, ByVal act As Action(Of T), ParamArray answers() As String) As List(Of String)
        Using d As New Dialogs(answers)
            d.OnForm(Of T)(Sub(x)
                               act(x)
                               If x.Visible Then x.Close()
                           End Sub)
            ckLogin = False
            f.ShowDialog()
            Return d.Messages
        End Using
    End Function

    ''' <summary>A user with the TR right logs in to a company through frmLogin_Eco, as a start does; the user's rows and the registry keys it writes go again.</summary>
    Friend Shared Sub LogIn(ByVal company As Integer)
        Using New StartTests
            Exec("insert into ADM_ckCompany (ID_User, ID_Company) values (501, ?) on conflict do nothing", company)
            RunDialog(New frmLogin_Eco, Sub(f)
                                               f.mcc_Company.Value = company : f.txtId_emp.Text = "h5_limited" : f.txtPass.Text = "p501" : f.Button1.PerformClick()
                                           End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SavedByFrmConfig_AreReadBackByLoadRegisty()
        Registry.LocalMachine.CreateSubKey("Software\Tiger\Hr").SetValue("DatabaseName", "before")
        Dim shown As String = Nothing
        RunDialog(New frmConfig, Sub(f)
                                      shown = f.txtDatabase.Text
                                      f.txtServer.Text = "srv" : f.txtDatabase.Text = "hr_x" : f.txtUser.Text = "u1"
                                      f.txtPassword.Text = "pw" : f.txtIP.Text = "10.0.0.9" : f.cmbType.SelectedIndex = 1 : f.cmbLang.SelectedIndex = 1
                                      f.Button1.PerformClick()
                                  End Sub)
        LoadRegisty()
        Assert.Equal("before", shown)
        Assert.Equal(2, CInt(adoConn))
        Assert.Equal("2", trlang)
        Assert.Equal("eng=srv;dbn=hr_x; uid=u1;pwd=pw;commlinks=tcpip(host = 10.0.0.9);Charset=CP874", sycon)
    End Sub

    <Fact>
    Public Sub EcoLogin_RefusesWrongPassword_AcceptsRightOne_AndTheFingerprint_AfterTheUpgrade()
        Dim msgs = RunDialog(New frmLogin_Eco, Sub(f)
                                                   f.mcc_Company.Value = 1 : f.txtId_emp.Text = "admin" : f.txtPass.Text = "wrong" : f.Button1.PerformClick()
                                                   f.txtPass.Text = "admin" : f.Button1.PerformClick()
                                               End Sub)
        Assert.Equal({"ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง ไม่สามารถเข้าระบบได้"}, msgs)
        Assert.True(ckLogin)
        Assert.Equal("1", UserID)
        Assert.Equal(1, CompanyID)
        Assert.Equal(1, LoginTime.ID_Company)
        Assert.Equal("T", LangRe)
        Assert.Equal("ฝ่าย", LoginTime.L_Cmb1)
        ' Tables and columns the upgrade (addf, UpdateSybase, upftfy12) makes on the SQL Anywhere path.
        Assert.Equal("7", Scalar("select count(*) from information_schema.tables where table_name in ('tn_newapp', 'tn_rsit', 'tn_typeperson', 'tn_6combo_couse', 'tn_vt', 'tn_alert', 'tn_lastpersontest')"))
        Assert.Equal("2", Scalar("select count(*) from information_schema.columns where table_name = 'tn_icom' and column_name in ('chknewneed', 'point2')"))
        Assert.NotEqual("0", Scalar("select count(*) from TN_Typeperson"))

        RunDialog(New frmLogin_Eco, Sub(f)
                                           f.mcc_Company.Value = 1
                                           f.ZKFPEngX1.RaiseOnCapture(New AxZKFPEngXControl.IZKFPEngXEvents_OnCaptureEvent("FP-h5-501"))
                                       End Sub)
        Assert.True(ckLogin)
        Assert.Equal("501", UserID)
    End Sub

    <Fact>
    Public Sub Login_NeedsTheTRRight_AndKeepsTheLanguageInHKLM()
        Dim msgs = RunDialog(New frmLogin, Sub(f)
                                               f.mcc_Company.Value = 1 : f.txtId_emp.Text = "h5_noright" : f.txtPass.Text = "p502" : f.Button1.PerformClick()
                                           End Sub)
        Assert.False(ckLogin)
        Assert.Equal({TMsg.ตรวจสอบเรื่องสิทธิ์}, msgs)

        RunDialog(New frmLogin, Sub(f)
                                    f.mcc_Company.Value = 1 : f.txtId_emp.Text = "admin" : f.txtPass.Text = "admin" : f.RadioButton2.Checked = True
                                    f.Button1.PerformClick()
                                End Sub)
        Assert.True(ckLogin)
        Assert.Equal("1", UserID)
        Assert.Equal(1, LoginTime.ID_Company)
        Assert.Equal("E", LangRe)
        Assert.Equal("Division", LoginTime.L_Cmb1e)
        Using rk As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Tiger\Hr")
            Assert.Equal("2", rk.GetValue("Langtr"))
        End Using
    End Sub

    <Fact>
    Public Sub MainWindows_ApplyARestrictedUsersRights()
        For Each m In {"TR1:1", "TR1_1:0", "TR1_2:1", "TR3:1", "TR3_1:1"}
            Exec("insert into ADM_Menu_Eco (Menu_Prog, Menu_Code, Menu_NameT) values ('TR', ?, 'h5')", m.Split(":"c)(0))
            Exec("insert into ADM_ckMenu_Eco (ID_Menu, ID_User, ckView) select ID_Menu, 501, " & m.Split(":"c)(1) & " = 1 from ADM_Menu_Eco where Menu_Code = ? and Menu_NameT = 'h5'", m.Split(":"c)(0))
        Next
        For Each r In {"TRR1_1:1", "TRR1_2:0"}
            Exec("insert into ADM_Report_Eco (Report_Prog, Report_Code, Report_NameT) values ('TR', ?, 'h5')", r.Split(":"c)(0))
            Exec("insert into ADM_ckReport_Eco (ID_User, ID_Report, View_Report) select 501, ID_Report, " & r.Split(":"c)(1) & " = 1 from ADM_Report_Eco where Report_Code = ? and Report_NameT = 'h5'", r.Split(":"c)(0))
        Next
        RunDialog(New frmLogin, Sub(f)
                                    f.mcc_Company.Value = 1 : f.txtId_emp.Text = "h5_limited" : f.txtPass.Text = "p501" : f.Button1.PerformClick()
                                End Sub)
        Assert.Equal("501", UserID)

        Using eco As New frmMainEco
            eco.Show()
            Assert.Equal({False, True, True, True, False}, {eco.TR1_1.Available, eco.TR1_2.Available, eco.TR3_1.Available, eco.TRR1_1.Available, eco.TRR1_2.Available})
        End Using
        ' FrmMain_Load may ask about other tests' rows (new-employee needs, auto enrolment): answered No.
        Using d As New Dialogs("No", "No"), main As New FrmMain
            d.OnForm(Of FrmApporch)(Sub(a) a.Close())
            main.Show()
            Assert.Equal("RE", MainTRRe)
            Assert.False(main.ขอมลการฝกอบรมToolStripMenuItem.Enabled)
            Assert.False(main.การตงคาToolStripMenuItem.Enabled)
            Assert.True(main.รายงานToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CyberMenuBar_Click_WithACourseRun_RecordsTheAlert()
        RunDialog(New frmLogin, Sub(f)
                                    f.mcc_Company.Value = 1 : f.txtId_emp.Text = "admin" : f.txtPass.Text = "admin" : f.Button1.PerformClick()
                                End Sub)
        Exec("delete from TN_Alert where CompanyID = 1")
        Exec("insert into TN_Patern__Course (Patern_Name, CompanyID) values ('h5 alert run', 1)")
        Try
            Using d As New Dialogs("No", "No"), main As New FrmMain
                d.OnForm(Of FrmApporch)(Sub(a) a.Close())
                main.Show()
                User.Click(main.MenuStrip1, New Drawing.Point(main.MenuStrip1.Width - 5, 5))
                Assert.Equal("1", Scalar("select count(*) from TN_Alert where CompanyID = 1 and Vad = '1' and Vt_N = 1"))
            End Using
        Finally
            Exec("delete from TN_Patern__Course where Patern_Name = 'h5 alert run'")
        End Try
    End Sub
End Class
