''' <summary>The notice FrmMain.ShowUpdateForm shows when the update check finds a new version.</summary>
Public Class frmWebTiger
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim lbl As New Label
        Dim ok As New Button
        lbl.Text = If(LangRe = "E", "A new version of the program is available.", "มีโปรแกรมรุ่นใหม่ให้ปรับปรุง")
        lbl.SetBounds(12, 12, 300, 40)
        ok.Text = "OK"
        ok.SetBounds(237, 60, 75, 25)
        AddHandler ok.Click, Sub() Close()
        Controls.AddRange(New Control() {lbl, ok})
        ClientSize = New Size(324, 97)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Text = "Update"
    End Sub
End Class
