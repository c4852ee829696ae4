''' <summary>Shows the report a caller loads into _ReportFile (its file, formulas and tables) in the report viewer.</summary>
Public Class FrmReportView
    Public _ReportFile As ReportClass

    Private Sub FrmReportView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CrystalReportViewer1.ReportSource = _ReportFile
    End Sub
End Class
