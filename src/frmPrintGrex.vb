' Shows a maximized print preview of the grid in Ojb, using HStr_ as the left page header.
Imports Janus.Windows.GridEX
Public Class frmPrintGrex
    Public Ojb As Object, HStr_ As String

    Public Sub Show_()
        With GridEXPrintDocument1
            .GridEX = Ojb
            .PageHeaderLeft = HStr_ & "   "

        End With
        ' Sizes the preview to this form's bounds before maximizing it.
        PrintPreviewDialog1.SetBounds(Me.Bounds.Left, Me.Bounds.Top, Me.Bounds.Width, Me.Bounds.Height)
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.ShowDialog()

    End Sub
End Class
