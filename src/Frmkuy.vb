''' <summary>
''' Clicking Button1 opens a new FrmPlanndet docked to fill, but only while Kuyclose is True.
''' </summary>
Public Class Frmkuy

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Kuyclose = True Then
            ' Each qualifying click creates and shows a separate form instance.
            Dim s As New FrmPlanndet
            s.Show()
            s.Dock = DockStyle.Fill
        End If
    End Sub
End Class
