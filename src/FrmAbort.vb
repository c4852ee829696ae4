' The about box of CyberTraining (FrmMain settings > about): program name, version and modify date.
Public Class FrmAbort
    Private Sub FrmAbort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label2.Text = "Version " & Application.ProductVersion & "  (" & ModifyDate & ")"
        If LangRe = "E" Then
            Me.Text = "About the program"
            Button1.Text = "OK"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
