Imports Microsoft.Win32

''' <summary>
''' The connection settings that Module1.LoadRegisty reads from HKLM\Software\Tiger\Hr. Save writes them back, so
''' the next start uses them. Langtr "1" is Thai, "2" English.
''' </summary>
Public Class frmConfig
    Private Const KeyPath As String = "Software\Tiger\Hr"

    Private Sub frmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If trlang = "2" Or LangRe = "E" Then
            Text = "Database connection"
            Label1.Text = "Server name" : Label2.Text = "Database name" : Label3.Text = "User name"
            Label4.Text = "Password" : Label6.Text = "Database type" : Label7.Text = "Language"
            Button1.Text = "Save" : Button2.Text = "Cancel"
        End If
        Dim RK As RegistryKey = Registry.LocalMachine.OpenSubKey(KeyPath)
        cmbType.SelectedIndex = 1
        cmbLang.SelectedIndex = 0
        If RK Is Nothing Then Exit Sub
        txtServer.Text = RK.GetValue("ServerName", "") & ""
        txtDatabase.Text = RK.GetValue("DatabaseName", "") & ""
        txtUser.Text = RK.GetValue("UserID", "") & ""
        txtPassword.Text = RK.GetValue("Password", "") & ""
        txtIP.Text = RK.GetValue("IPAddress", "") & ""
        If Val(RK.GetValue("TypeDatabase", "2") & "") = 1 Then cmbType.SelectedIndex = 0
        If RK.GetValue("Langtr", "1") & "" = "2" Then cmbLang.SelectedIndex = 1
        RK.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim RK As RegistryKey = Registry.LocalMachine.CreateSubKey(KeyPath)
        RK.SetValue("ServerName", txtServer.Text)
        RK.SetValue("DatabaseName", txtDatabase.Text)
        RK.SetValue("UserID", txtUser.Text)
        RK.SetValue("Password", txtPassword.Text)
        RK.SetValue("IPAddress", txtIP.Text)
        RK.SetValue("TypeDatabase", CStr(cmbType.SelectedIndex + 1))
        RK.SetValue("Langtr", CStr(cmbLang.SelectedIndex + 1))
        RK.Close()
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
