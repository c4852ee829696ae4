Partial Class Frmfind
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents mccSelect As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCase As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bttFind As System.Windows.Forms.Button
    Friend WithEvents gexfind As Janus.Windows.GridEX.GridEX
    Friend WithEvents CalendarCombo1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Caltime As Janus.Windows.CalendarCombo.CalendarCombo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmfind))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.gexfind = New Janus.Windows.GridEX.GridEX
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Caltime = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.mccSelect = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.rdoCase = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.bttFind = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        CType(Me.gexfind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.gexfind)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(520, 351)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'gexfind
        '
        Me.gexfind.AlternatingColors = True
        Me.gexfind.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.gexfind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.gexfind.BorderStyle = Janus.Windows.GridEX.BorderStyle.Etched
        Me.gexfind.ColumnAutoResize = True
        Me.gexfind.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.gexfind.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.gexfind.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.gexfind.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.gexfind.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.gexfind.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout1.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.Image", CType(resources.GetObject("GridEXLayout1.LayoutReferences"), Object))})
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.gexfind.DesignTimeLayout = GridEXLayout1
        Me.gexfind.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.gexfind.EmptyRows = True
        Me.gexfind.FlatBorderColor = System.Drawing.Color.Aqua
        Me.gexfind.FlatBorderInHeaders = False
        Me.gexfind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gexfind.GridLineColor = System.Drawing.Color.Goldenrod
        Me.gexfind.GridLines = Janus.Windows.GridEX.GridLines.Both
        Me.gexfind.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.gexfind.GroupByBoxVisible = False
        Me.gexfind.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.gexfind.HasEditorsControlStyle = True
        Me.gexfind.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
        Me.gexfind.HeaderFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gexfind.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.gexfind.Location = New System.Drawing.Point(7, 88)
        Me.gexfind.Name = "gexfind"
        Me.gexfind.RowFormatStyle.BackColor = System.Drawing.Color.White
        Me.gexfind.RowFormatStyle.Blend = CType(0.7!, Single)
        Me.gexfind.SelectedFormatStyle.Blend = CType(0.0!, Single)
        Me.gexfind.Size = New System.Drawing.Size(505, 257)
        Me.gexfind.TabIndex = 24
        Me.gexfind.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Caltime)
        Me.GroupBox1.Controls.Add(Me.CalendarCombo1)
        Me.GroupBox1.Controls.Add(Me.txtFind)
        Me.GroupBox1.Controls.Add(Me.mccSelect)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.rdoCase)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.bttFind)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 72)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'Caltime
        '
        Me.Caltime.BackColor = System.Drawing.Color.White
        Me.Caltime.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.Caltime.CustomFormat = "HH:mm"
        Me.Caltime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.TimeOnly
        Me.Caltime.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltime.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Caltime.DropDownCalendar.Name = ""
        Me.Caltime.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltime.DropDownCalendar.TabIndex = 0
        Me.Caltime.Location = New System.Drawing.Point(112, 16)
        Me.Caltime.Name = "Caltime"
        Me.Caltime.Nullable = True
        Me.Caltime.Size = New System.Drawing.Size(112, 20)
        Me.Caltime.TabIndex = 10
        Me.Caltime.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.Caltime.Visible = False
        '
        'CalendarCombo1
        '
        Me.CalendarCombo1.BackColor = System.Drawing.Color.White
        Me.CalendarCombo1.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo1.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo1.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Long
        Me.CalendarCombo1.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo1.DropDownCalendar.Name = ""
        Me.CalendarCombo1.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo1.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo1.Location = New System.Drawing.Point(112, 16)
        Me.CalendarCombo1.Name = "CalendarCombo1"
        Me.CalendarCombo1.Nullable = True
        Me.CalendarCombo1.ShowNullButton = True
        Me.CalendarCombo1.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo1.TabIndex = 9
        Me.CalendarCombo1.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo1.Visible = False
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(112, 16)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(144, 20)
        Me.txtFind.TabIndex = 8
        '
        'mccSelect
        '
        Me.mccSelect.BackColor = System.Drawing.SystemColors.Window
        Me.mccSelect.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.mccSelect.DesignTimeLayout = GridEXLayout2
        Me.mccSelect.DisplayMember = "ColName"
        Me.mccSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccSelect.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.mccSelect.Location = New System.Drawing.Point(112, 40)
        Me.mccSelect.Name = "mccSelect"
        Me.mccSelect.Size = New System.Drawing.Size(136, 20)
        Me.mccSelect.TabIndex = 7
        Me.mccSelect.ValueMember = "ID"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(265, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(96, 16)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "ใกล้เคียง"
        '
        'rdoCase
        '
        Me.rdoCase.Location = New System.Drawing.Point(265, 20)
        Me.rdoCase.Name = "rdoCase"
        Me.rdoCase.Size = New System.Drawing.Size(96, 16)
        Me.rdoCase.TabIndex = 4
        Me.rdoCase.Text = "ตรงเงื่อนไข"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "สิ่งที่ค้นหา"
        '
        'bttFind
        '
        Me.bttFind.BackColor = System.Drawing.SystemColors.Control
        Me.bttFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bttFind.Location = New System.Drawing.Point(392, 32)
        Me.bttFind.Name = "bttFind"
        Me.bttFind.Size = New System.Drawing.Size(104, 32)
        Me.bttFind.TabIndex = 1
        Me.bttFind.Text = "ค้นหา"
        Me.bttFind.UseVisualStyleBackColor = False
        '
        'Frmfind
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 351)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Name = "Frmfind"
        Me.Text = "ค้นหา"
        Me.XpGradientPanel1.ResumeLayout(False)
        CType(Me.gexfind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
