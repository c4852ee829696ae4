''' <summary>
''' Year dialog opened before FrmPlanndet (training schedule of the year). The year chosen here
''' goes into Chkpaty1, which FrmPlanndet and Frmfind use to list that year's course runs.
''' </summary>
Public Class Frmyyydet

    Private Sub Frmyyydet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ccmYear.Value = Today
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>Both menus open FrmPlanndet however this dialog is closed, so the year is kept on every close.</summary>
    Private Sub Frmyyydet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Chkpaty1 = Trim(ccmYear.Value.Year)
    End Sub
End Class
