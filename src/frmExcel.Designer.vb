<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btt3 As System.Windows.Forms.Button
    Friend WithEvents btt1 As System.Windows.Forms.Button
    Friend WithEvents grd_Excel As Janus.Windows.GridEX.GridEX
    Friend WithEvents grd_Select As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents gexCase As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtCase As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEXLayout16 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim GridEXLayout17 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout18 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout19 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout20 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.txtCase = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.gexCase = New Janus.Windows.GridEX.GridEX
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.grd_Select = New Janus.Windows.GridEX.GridEX
        Me.grd_Excel = New Janus.Windows.GridEX.GridEX
        Me.btt3 = New System.Windows.Forms.Button
        Me.btt1 = New System.Windows.Forms.Button
        Me.GridEXPrintDocument1 = New Janus.Windows.GridEX.GridEXPrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Button7 = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gexCase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grd_Select, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_Excel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.txtCase)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox3)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(738, 536)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'txtCase
        '
        Me.txtCase.Location = New System.Drawing.Point(18, 400)
        Me.txtCase.Multiline = True
        Me.txtCase.Name = "txtCase"
        Me.txtCase.Size = New System.Drawing.Size(692, 88)
        Me.txtCase.TabIndex = 28
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.GridEX3)
        Me.GroupBox1.Controls.Add(Me.GridEX1)
        Me.GroupBox1.Controls.Add(Me.gexCase)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 213)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 315)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เลือก Columns ที่ต้องการส่งออก"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(161, 280)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(103, 23)
        Me.Button6.TabIndex = 331
        Me.Button6.Text = "ตรวจสอบข้อมูลซ้ำซ้อน"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(88, 280)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 24)
        Me.Button5.TabIndex = 330
        Me.Button5.Text = "เปิดไฟล์"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(16, 280)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 24)
        Me.Button4.TabIndex = 329
        Me.Button4.Text = "บันทึกไฟล์"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(563, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 24)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "ต่อไป >>"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(635, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 24)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "ยกเลิก"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(491, 280)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 24)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "ลบ"
        '
        'GridEX3
        '
        Me.GridEX3.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.GridEX3.BackColor = System.Drawing.Color.Honeydew
        Me.GridEX3.BorderStyle = Janus.Windows.GridEX.BorderStyle.SunkenLight3D
        Me.GridEX3.ColumnAutoResize = True
        Me.GridEX3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.PopUp
        Me.GridEX3.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.GridEX3.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.GridEX3.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.GridEX3.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.GridEX3.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout16.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.Image", CType(resources.GetObject("GridEXLayout16.LayoutReferences"), Object))})
        GridEXLayout16.LayoutString = resources.GetString("GridEXLayout16.LayoutString")
        Me.GridEX3.DesignTimeLayout = GridEXLayout16
        Me.GridEX3.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX3.EmptyRows = True
        Me.GridEX3.FlatBorderColor = System.Drawing.Color.Empty
        Me.GridEX3.FlatBorderInHeaders = False
        Me.GridEX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX3.GridLineColor = System.Drawing.Color.Goldenrod
        Me.GridEX3.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GridEX3.HasEditorsControlStyle = True
        Me.GridEX3.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Default
        Me.GridEX3.HeaderFormatStyle.BackColor = System.Drawing.Color.Tan
        Me.GridEX3.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridEX3.Location = New System.Drawing.Point(453, 16)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.RecordNavigator = True
        Me.GridEX3.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.GridEX3.SelectedFormatStyle.Blend = 0.0!
        Me.GridEX3.Size = New System.Drawing.Size(256, 160)
        Me.GridEX3.TabIndex = 326
        Me.GridEX3.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'GridEX1
        '
        Me.GridEX1.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.GridEX1.BackColor = System.Drawing.Color.Honeydew
        Me.GridEX1.BorderStyle = Janus.Windows.GridEX.BorderStyle.SunkenLight3D
        Me.GridEX1.ColumnAutoResize = True
        Me.GridEX1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.PopUp
        Me.GridEX1.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.GridEX1.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.GridEX1.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.GridEX1.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.GridEX1.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout17.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.Image", CType(resources.GetObject("GridEXLayout17.LayoutReferences"), Object))})
        GridEXLayout17.LayoutString = resources.GetString("GridEXLayout17.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEXLayout17
        Me.GridEX1.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX1.EmptyRows = True
        Me.GridEX1.FlatBorderColor = System.Drawing.Color.Empty
        Me.GridEX1.FlatBorderInHeaders = False
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.GridLineColor = System.Drawing.Color.Goldenrod
        Me.GridEX1.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GridEX1.HasEditorsControlStyle = True
        Me.GridEX1.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Default
        Me.GridEX1.HeaderFormatStyle.BackColor = System.Drawing.Color.Tan
        Me.GridEX1.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridEX1.Location = New System.Drawing.Point(278, 16)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.RecordNavigator = True
        Me.GridEX1.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.GridEX1.SelectedFormatStyle.Blend = 0.0!
        Me.GridEX1.Size = New System.Drawing.Size(161, 160)
        Me.GridEX1.TabIndex = 325
        Me.GridEX1.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'gexCase
        '
        Me.gexCase.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gexCase.BackColor = System.Drawing.Color.Honeydew
        Me.gexCase.BorderStyle = Janus.Windows.GridEX.BorderStyle.SunkenLight3D
        Me.gexCase.ColumnAutoResize = True
        Me.gexCase.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.PopUp
        Me.gexCase.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.gexCase.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.gexCase.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.gexCase.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.gexCase.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout18.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.Image", CType(resources.GetObject("GridEXLayout18.LayoutReferences"), Object))})
        GridEXLayout18.LayoutString = resources.GetString("GridEXLayout18.LayoutString")
        Me.gexCase.DesignTimeLayout = GridEXLayout18
        Me.gexCase.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.gexCase.EmptyRows = True
        Me.gexCase.FlatBorderColor = System.Drawing.Color.Empty
        Me.gexCase.FlatBorderInHeaders = False
        Me.gexCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gexCase.GridLineColor = System.Drawing.Color.Goldenrod
        Me.gexCase.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gexCase.GroupByBoxVisible = False
        Me.gexCase.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.gexCase.HasEditorsControlStyle = True
        Me.gexCase.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Default
        Me.gexCase.HeaderFormatStyle.BackColor = System.Drawing.Color.Tan
        Me.gexCase.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.gexCase.Location = New System.Drawing.Point(8, 16)
        Me.gexCase.Name = "gexCase"
        Me.gexCase.RecordNavigator = True
        Me.gexCase.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.gexCase.SelectedFormatStyle.Blend = 0.0!
        Me.gexCase.Size = New System.Drawing.Size(256, 160)
        Me.gexCase.TabIndex = 324
        Me.gexCase.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.grd_Select)
        Me.GroupBox3.Controls.Add(Me.grd_Excel)
        Me.GroupBox3.Controls.Add(Me.btt3)
        Me.GroupBox3.Controls.Add(Me.btt1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(720, 208)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "เลือก Columns ที่ต้องการส่งออก"
        '
        'grd_Select
        '
        Me.grd_Select.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.grd_Select.BackColor = System.Drawing.Color.Honeydew
        Me.grd_Select.BorderStyle = Janus.Windows.GridEX.BorderStyle.SunkenLight3D
        Me.grd_Select.ColumnAutoResize = True
        Me.grd_Select.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.PopUp
        Me.grd_Select.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.grd_Select.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.grd_Select.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.grd_Select.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.grd_Select.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout19.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.Image", CType(resources.GetObject("GridEXLayout19.LayoutReferences"), Object))})
        GridEXLayout19.LayoutString = resources.GetString("GridEXLayout19.LayoutString")
        Me.grd_Select.DesignTimeLayout = GridEXLayout19
        Me.grd_Select.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.grd_Select.EmptyRows = True
        Me.grd_Select.FlatBorderColor = System.Drawing.Color.Empty
        Me.grd_Select.FlatBorderInHeaders = False
        Me.grd_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grd_Select.GridLineColor = System.Drawing.Color.Goldenrod
        Me.grd_Select.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.grd_Select.GroupByBoxVisible = False
        Me.grd_Select.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.grd_Select.HasEditorsControlStyle = True
        Me.grd_Select.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Default
        Me.grd_Select.HeaderFormatStyle.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.grd_Select.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grd_Select.Location = New System.Drawing.Point(391, 16)
        Me.grd_Select.Name = "grd_Select"
        Me.grd_Select.RecordNavigator = True
        Me.grd_Select.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.grd_Select.SelectedFormatStyle.Blend = 0.0!
        Me.grd_Select.Size = New System.Drawing.Size(320, 184)
        Me.grd_Select.TabIndex = 325
        Me.grd_Select.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'grd_Excel
        '
        Me.grd_Excel.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.grd_Excel.BackColor = System.Drawing.Color.Honeydew
        Me.grd_Excel.BorderStyle = Janus.Windows.GridEX.BorderStyle.SunkenLight3D
        Me.grd_Excel.ColumnAutoResize = True
        Me.grd_Excel.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.PopUp
        Me.grd_Excel.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.grd_Excel.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.grd_Excel.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.grd_Excel.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.grd_Excel.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout20.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.Image", CType(resources.GetObject("GridEXLayout20.LayoutReferences"), Object))})
        GridEXLayout20.LayoutString = resources.GetString("GridEXLayout20.LayoutString")
        Me.grd_Excel.DesignTimeLayout = GridEXLayout20
        Me.grd_Excel.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.grd_Excel.EmptyRows = True
        Me.grd_Excel.FlatBorderColor = System.Drawing.Color.Empty
        Me.grd_Excel.FlatBorderInHeaders = False
        Me.grd_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grd_Excel.GridLineColor = System.Drawing.Color.Goldenrod
        Me.grd_Excel.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.grd_Excel.GroupByBoxVisible = False
        Me.grd_Excel.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.grd_Excel.HasEditorsControlStyle = True
        Me.grd_Excel.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Default
        Me.grd_Excel.HeaderFormatStyle.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.grd_Excel.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grd_Excel.Location = New System.Drawing.Point(8, 16)
        Me.grd_Excel.Name = "grd_Excel"
        Me.grd_Excel.RecordNavigator = True
        Me.grd_Excel.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.grd_Excel.SelectedFormatStyle.Blend = 0.0!
        Me.grd_Excel.Size = New System.Drawing.Size(320, 184)
        Me.grd_Excel.TabIndex = 324
        Me.grd_Excel.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'btt3
        '
        Me.btt3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btt3.Location = New System.Drawing.Point(334, 128)
        Me.btt3.Name = "btt3"
        Me.btt3.Size = New System.Drawing.Size(48, 32)
        Me.btt3.TabIndex = 24
        Me.btt3.Text = "<"
        '
        'btt1
        '
        Me.btt1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btt1.Location = New System.Drawing.Point(334, 72)
        Me.btt1.Name = "btt1"
        Me.btt1.Size = New System.Drawing.Size(48, 32)
        Me.btt1.TabIndex = 2
        Me.btt1.Text = ">"
        '
        'GridEXPrintDocument1
        '
        Me.GridEXPrintDocument1.CardColumnsPerPage = 2
        Me.GridEXPrintDocument1.DocumentName = "GridEX Printed Document"
        Me.GridEXPrintDocument1.ExpandFarColumn = True
        Me.GridEXPrintDocument1.FitColumns = Janus.Windows.GridEX.FitColumnsMode.NoFit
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
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(279, 280)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(160, 23)
        Me.Button7.TabIndex = 332
        Me.Button7.Text = "ตรวจสอบคนซ้ำในหลักสูตร"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'frmExcel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(738, 536)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ส่งออก Excel"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.XpGradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gexCase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.grd_Select, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_Excel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
