' The about box of CyberTraining (FrmMain settings > about): FrmAbout_Eco with this edition's name.
Public Class FrmAbort
    Inherits FrmAbout_Eco

    Public Sub New()
        Name = "FrmAbort"
        Label1.Text = "CyberTraining"
        StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
