<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formst2_1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formst2_1))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.CalendarCombo3 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Button7 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.CalendarCombo4 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.GridEX5 = New Janus.Windows.GridEX.GridEX
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        Me.cry1 = New AxCrystal.AxCrystalReport
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox2)
        Me.XpGradientPanel1.Controls.Add(Me.PictureBox1)
        Me.XpGradientPanel1.Controls.Add(Me.Button4)
        Me.XpGradientPanel1.Controls.Add(Me.CalendarCombo4)
        Me.XpGradientPanel1.Controls.Add(Me.GridEX5)
        Me.XpGradientPanel1.Controls.Add(Me.Label4)
        Me.XpGradientPanel1.Controls.Add(Me.Button3)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(496, 568)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.CalendarCombo3)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Location = New System.Drawing.Point(72, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 132)
        Me.GroupBox2.TabIndex = 406
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ตัวช่วยตั้งค่า"
        Me.GroupBox2.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(182, 94)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(62, 26)
        Me.Button5.TabIndex = 405
        Me.Button5.Text = "ปิด"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(114, 94)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 26)
        Me.Button2.TabIndex = 403
        Me.Button2.Text = "ตั้งค่า"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(108, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(136, 20)
        Me.TextBox2.TabIndex = 400
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(7, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 396
        Me.Label5.Text = "เลขที่หนังสือรับรอง"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(7, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 399
        Me.Label6.Text = "หน่วยงานที่รับรอง"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(7, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 404
        Me.Label7.Text = "วันที่รับรอง"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(250, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(16, 20)
        Me.Button1.TabIndex = 401
        Me.Button1.Text = "!"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(108, 42)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(136, 20)
        Me.TextBox3.TabIndex = 397
        '
        'CalendarCombo3
        '
        Me.CalendarCombo3.BackColor = System.Drawing.Color.White
        Me.CalendarCombo3.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo3.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo3.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        'CalendarCombo3.DropDownCalendar
        '
        Me.CalendarCombo3.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo3.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo3.DropDownCalendar.Name = ""
        Me.CalendarCombo3.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo3.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo3.Location = New System.Drawing.Point(108, 68)
        Me.CalendarCombo3.Name = "CalendarCombo3"
        Me.CalendarCombo3.Nullable = True
        Me.CalendarCombo3.ShowNullButton = True
        Me.CalendarCombo3.Size = New System.Drawing.Size(136, 20)
        Me.CalendarCombo3.TabIndex = 402
        Me.CalendarCombo3.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(250, 42)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(16, 20)
        Me.Button7.TabIndex = 398
        Me.Button7.Text = "!"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Location = New System.Drawing.Point(106, 138)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(254, 139)
        Me.PictureBox1.TabIndex = 408
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(408, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 31)
        Me.Button4.TabIndex = 407
        Me.Button4.Text = "ออก"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'CalendarCombo4
        '
        Me.CalendarCombo4.BindableValue = New Date(2005, 9, 7, 0, 0, 0, 0)
        Me.CalendarCombo4.CustomFormat = "yyyy"
        Me.CalendarCombo4.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        'CalendarCombo4.DropDownCalendar
        '
        Me.CalendarCombo4.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo4.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo4.DropDownCalendar.Name = ""
        Me.CalendarCombo4.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo4.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo4.Location = New System.Drawing.Point(82, 12)
        Me.CalendarCombo4.Name = "CalendarCombo4"
        Me.CalendarCombo4.ShowDropDown = False
        Me.CalendarCombo4.ShowUpDown = True
        Me.CalendarCombo4.Size = New System.Drawing.Size(80, 20)
        Me.CalendarCombo4.TabIndex = 394
        Me.CalendarCombo4.Value = New Date(2005, 9, 7, 0, 0, 0, 0)
        '
        'GridEX5
        '
        Me.GridEX5.AlternatingColors = True
        Me.GridEX5.AlternatingRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GridEX5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridEX5.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.GridEX5.DesignTimeLayout = GridEXLayout1
        Me.GridEX5.EmptyRows = True
        Me.GridEX5.GridLineColor = System.Drawing.Color.Orange
        Me.GridEX5.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.GridEX5.GroupByBoxVisible = False
        Me.GridEX5.Location = New System.Drawing.Point(11, 43)
        Me.GridEX5.Name = "GridEX5"
        Me.GridEX5.RecordNavigator = True
        Me.GridEX5.Size = New System.Drawing.Size(473, 522)
        Me.GridEX5.TabIndex = 392
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 395
        Me.Label4.Text = "เลือกปี"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(326, 6)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(76, 31)
        Me.Button3.TabIndex = 405
        Me.Button3.Text = "บันทึก"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Lavender
        Me.GroupBox1.Controls.Add(Me.GridEX2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 568)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'GridEX2
        '
        Me.GridEX2.AlternatingColors = True
        Me.GridEX2.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.GridEX2.AlternatingRowFormatStyle.BackColorGradient = System.Drawing.Color.MediumPurple
        Me.GridEX2.AlternatingRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.GridEX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridEX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridEX2.CardSpacing = 5
        Me.GridEX2.ColumnAutoResize = True
        Me.GridEX2.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEXLayout2
        Me.GridEX2.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX2.EmptyRows = True
        Me.GridEX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.GridEX2.GridLineColor = System.Drawing.Color.Salmon
        Me.GridEX2.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.GroupRowFormatStyle.BackColor = System.Drawing.Color.LightBlue
        Me.GridEX2.GroupTotalRowFormatStyle.BackColor = System.Drawing.Color.White
        Me.GridEX2.Location = New System.Drawing.Point(6, 16)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.NewRowFormatStyle.BackColor = System.Drawing.Color.Aquamarine
        Me.GridEX2.PreviewRowFormatStyle.BackColor = System.Drawing.Color.PaleGreen
        Me.GridEX2.RecordNavigator = True
        Me.GridEX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GridEX2.RowFormatStyle.BackColor = System.Drawing.Color.White
        Me.GridEX2.RowFormatStyle.BackColorGradient = System.Drawing.Color.White
        Me.GridEX2.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridEX2.Size = New System.Drawing.Size(236, 549)
        Me.GridEX2.TabIndex = 7
        Me.GridEX2.TotalRowFormatStyle.BackColor = System.Drawing.Color.White
        '
        'cry1
        '
        Me.cry1.Enabled = True
        Me.cry1.Location = New System.Drawing.Point(326, 201)
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry1.RightToLeft = False
        Me.cry1.Size = New System.Drawing.Size(28, 28)
        Me.cry1.TabIndex = 424
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.XpGradientPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(750, 568)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 425
        '
        'Formst2_1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(750, 568)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.cry1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Formst2_1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สท2-1"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX5 As Janus.Windows.GridEX.GridEX
    Public WithEvents cry1 As AxCrystal.AxCrystalReport
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo4 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CalendarCombo3 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
