Imports Microsoft.Win32

''' <summary>The document storage paths Path_Server and Path_Server2, kept beside the connection settings in HKLM\Software\Tiger\Hr.</summary>
Public Class FrmSavepath
    Private Const KeyPath As String = "Software\Tiger\Hr"

    Private Sub FrmSavepath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then
            Text = "Document storage path"
            Label1.Text = "Document path" : Label2.Text = "Second path"
            Button1.Text = "Save" : Button2.Text = "Exit"
        End If
        Dim RK As RegistryKey = Registry.LocalMachine.OpenSubKey(KeyPath)
        If RK IsNot Nothing Then
            Path_Server = RK.GetValue("Path_Server", "") & ""
            Path_Server2 = RK.GetValue("Path_Server2", "") & ""
            RK.Close()
        End If
        TextBox1.Text = Path_Server
        TextBox2.Text = Path_Server2
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Path_Server = TextBox1.Text
        Path_Server2 = TextBox2.Text
        Dim RK As RegistryKey = Registry.LocalMachine.CreateSubKey(KeyPath)
        RK.SetValue("Path_Server", Path_Server)
        RK.SetValue("Path_Server2", Path_Server2)
        RK.Close()
        App.msgBoxNew.msgSaveComplete()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click
        Dim box As TextBox = If(sender Is Button3, TextBox1, TextBox2)
        FolderBrowserDialog1.SelectedPath = box.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then box.Text = FolderBrowserDialog1.SelectedPath
    End Sub
End Class
