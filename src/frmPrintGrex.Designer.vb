<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintGrex
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintGrex))
        Me.GridEXPrintDocument1 = New Janus.Windows.GridEX.GridEXPrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'GridEXPrintDocument1
        '
        Me.GridEXPrintDocument1.CardColumnsPerPage = 2
        Me.GridEXPrintDocument1.DocumentName = "GridEX Printed Document"
        Me.GridEXPrintDocument1.ExpandFarColumn = True
        Me.GridEXPrintDocument1.FitColumns = Janus.Windows.GridEX.FitColumnsMode.None
        Me.GridEXPrintDocument1.GridEX = Nothing
        Me.GridEXPrintDocument1.PageFooterCenter = ""
        Me.GridEXPrintDocument1.PageFooterLeft = ""
        Me.GridEXPrintDocument1.PageFooterRight = ""
        Me.GridEXPrintDocument1.PageHeaderCenter = ""
        Me.GridEXPrintDocument1.PageHeaderLeft = ""
        Me.GridEXPrintDocument1.PageHeaderRight = ""
        Me.GridEXPrintDocument1.PrintBackgroundImage = False
        Me.GridEXPrintDocument1.PrintCollapsedRows = True
        Me.GridEXPrintDocument1.PrintHierarchical = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.GridEXPrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(28, 19)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(72, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 72)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        '
        'frmPrintGrex
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmPrintGrex"
        Me.Text = "frmPrintGrex"
        Me.ResumeLayout(False)

    End Sub

End Class
