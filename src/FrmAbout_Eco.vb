' The about box of ECOTraining (frmMainEco TR3_1): program name, version and modify date.
Public Class FrmAbout_Eco
    Private Sub FrmAbout_Eco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label2.Text = "Version " & My.Application.Info.Version.ToString() & "  (" & ModifyDate & ")"
        If LangRe = "E" Then
            Me.Text = "About the program"
            Button1.Text = "OK"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
