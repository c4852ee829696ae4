''' <summary>
''' Year dialog opened before FrmTrainingPass (record employees after training). The year chosen
''' here goes into Chkpaty1, which FrmTrainingPass and Frmfind use to list that year's course runs.
''' </summary>
Public Class Frmyyypass

    Private Sub Frmyyypass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ccmYear.Value = Today
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>The menu opens FrmTrainingPass however this dialog is closed, so the year is kept on every close.</summary>
    Private Sub Frmyyypass_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Chkpaty1 = Trim(ccmYear.Value.Year)
    End Sub
End Class
