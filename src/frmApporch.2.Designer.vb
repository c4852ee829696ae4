Partial Class FrmApporch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmApporch))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout10 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout11 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout12 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout13 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout14 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout15 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout16 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout17 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout18 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout19 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout20 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout21 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GridEX4 = New Janus.Windows.GridEX.GridEX
        Me.GridEX5 = New Janus.Windows.GridEX.GridEX
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX
        Me.Label61 = New System.Windows.Forms.Label
        Me.CalendarCombo1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CalendarCombo5 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label39 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CalendarCombo2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo3 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Button8 = New System.Windows.Forms.Button
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.MccCourse = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.MccOrga = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.MccInstitue = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Mcctype1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label25 = New System.Windows.Forms.Label
        Me.Caltimeend = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Caltime = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPatern_ID = New System.Windows.Forms.TextBox
        Me.CalendarCombo4 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GridEX6 = New Janus.Windows.GridEX.GridEX
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.GridEX8 = New Janus.Windows.GridEX.GridEX
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Button12 = New System.Windows.Forms.Button
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.MultiColumnCombo9 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Tp2 = New System.Windows.Forms.TextBox
        Me.fp2 = New System.Windows.Forms.CheckBox
        Me.trp2 = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Th2 = New System.Windows.Forms.TextBox
        Me.fh2 = New System.Windows.Forms.CheckBox
        Me.trh2 = New System.Windows.Forms.CheckBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Tp1 = New System.Windows.Forms.TextBox
        Me.fp1 = New System.Windows.Forms.CheckBox
        Me.trp1 = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.TH1 = New System.Windows.Forms.TextBox
        Me.fh1 = New System.Windows.Forms.CheckBox
        Me.trh1 = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CalendarCombo6 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CalendarCombo7 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo8 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Button11 = New System.Windows.Forms.Button
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo5 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.MultiColumnCombo6 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.MultiColumnCombo7 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo8 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label29 = New System.Windows.Forms.Label
        Me.CalendarCombo9 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo10 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.CalendarCombo11 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label38 = New System.Windows.Forms.Label
        Me.GridEX7 = New Janus.Windows.GridEX.GridEX
        Me.cry1 = New AxCrystal.AxCrystalReport
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridEX4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridEX6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.GridEX8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.GridEX7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(790, 502)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.MistyRose
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.GridEX3)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.CalendarCombo1)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.GridEX2)
        Me.TabPage1.Controls.Add(Me.GridEX1)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(782, 476)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "พนักงานเข้าใหม่ที่ยังไม่ผ่านการทดลองงาน "
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.GridEX4)
        Me.GroupBox2.Controls.Add(Me.GridEX5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(166, 43)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 320)
        Me.GroupBox2.TabIndex = 390
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กำหนดหลักสูตร"
        Me.GroupBox2.Visible = False
        '
        'Button17
        '
        Me.Button17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button17.Location = New System.Drawing.Point(437, 9)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(33, 23)
        Me.Button17.TabIndex = 393
        Me.Button17.Text = "X"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(384, 282)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 32)
        Me.Button3.TabIndex = 392
        Me.Button3.Text = "บันทึก"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GridEX4
        '
        Me.GridEX4.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.GridEX4.DesignTimeLayout = GridEXLayout1
        Me.GridEX4.GroupByBoxVisible = False
        Me.GridEX4.Location = New System.Drawing.Point(8, 48)
        Me.GridEX4.Name = "GridEX4"
        Me.GridEX4.RecordNavigator = True
        Me.GridEX4.Size = New System.Drawing.Size(456, 112)
        Me.GridEX4.TabIndex = 391
        '
        'GridEX5
        '
        Me.GridEX5.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX5.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.GridEX5.DesignTimeLayout = GridEXLayout2
        Me.GridEX5.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.GridEX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX5.GroupByBoxVisible = False
        Me.GridEX5.Location = New System.Drawing.Point(8, 166)
        Me.GridEX5.Name = "GridEX5"
        Me.GridEX5.RecordNavigator = True
        Me.GridEX5.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX5.Size = New System.Drawing.Size(456, 112)
        Me.GridEX5.TabIndex = 390
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(96, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(8, 24)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(136, 24)
        Me.CheckBox2.TabIndex = 394
        Me.CheckBox2.Text = "เพิ่มหลักสูตร"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(336, 159)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 396
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GridEX3
        '
        Me.GridEX3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEX3.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.GridEX3.DesignTimeLayout = GridEXLayout3
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.Location = New System.Drawing.Point(336, 46)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.RecordNavigator = True
        Me.GridEX3.Size = New System.Drawing.Size(316, 101)
        Me.GridEX3.TabIndex = 389
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(360, 22)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(120, 16)
        Me.Label61.TabIndex = 395
        Me.Label61.Text = "วันพ้นทดลองงานย้อนหลัง"
        '
        'CalendarCombo1
        '
        Me.CalendarCombo1.BindableValue = New Date(2005, 3, 30, 0, 0, 0, 0)
        '
        'CalendarCombo1.DropDownCalendar
        '
        Me.CalendarCombo1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo1.DropDownCalendar.Name = ""
        Me.CalendarCombo1.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo1.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo1.Enabled = False
        Me.CalendarCombo1.Location = New System.Drawing.Point(482, 20)
        Me.CalendarCombo1.Name = "CalendarCombo1"
        Me.CalendarCombo1.Size = New System.Drawing.Size(120, 20)
        Me.CalendarCombo1.TabIndex = 393
        Me.CalendarCombo1.Value = New Date(2005, 3, 30, 0, 0, 0, 0)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(345, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox1.TabIndex = 392
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Tan
        Me.Button4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button4.Location = New System.Drawing.Point(594, 182)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(160, 24)
        Me.Button4.TabIndex = 391
        Me.Button4.Text = "จัดหลักสูตร"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'GridEX2
        '
        Me.GridEX2.AlternatingColors = True
        Me.GridEX2.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEX2.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEXLayout4
        Me.GridEX2.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.GridEX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.Location = New System.Drawing.Point(337, 212)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.RecordNavigator = True
        Me.GridEX2.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX2.Size = New System.Drawing.Size(431, 238)
        Me.GridEX2.TabIndex = 388
        '
        'GridEX1
        '
        Me.GridEX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridEX1.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEXLayout5
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(8, 46)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.RecordNavigator = True
        Me.GridEX1.Size = New System.Drawing.Size(251, 410)
        Me.GridEX1.TabIndex = 0
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(576, 152)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(192, 24)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Tan
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(336, 182)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(256, 24)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.OldLace
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(782, 476)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "หลักสูตรที่มีการกำหนดวันหมดอายุ"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.AntiqueWhite
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.GroupBox9)
        Me.GroupBox4.Controls.Add(Me.CheckBox6)
        Me.GroupBox4.Controls.Add(Me.CalendarCombo2)
        Me.GroupBox4.Controls.Add(Me.CalendarCombo3)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.MultiColumnCombo2)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.MccCourse)
        Me.GroupBox4.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox4.Controls.Add(Me.TextBox12)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.MccOrga)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.MccInstitue)
        Me.GroupBox4.Controls.Add(Me.Mcctype1)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Caltimeend)
        Me.GroupBox4.Controls.Add(Me.Caltime)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txtPatern_ID)
        Me.GroupBox4.Controls.Add(Me.CalendarCombo4)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 206)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(766, 264)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "หลักสูตรใหม่"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Location = New System.Drawing.Point(488, 161)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(88, 40)
        Me.Button9.TabIndex = 400
        Me.Button9.Text = "<เพิ่มหลักสูตร>"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CalendarCombo5)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Controls.Add(Me.TextBox17)
        Me.GroupBox9.Location = New System.Drawing.Point(283, 156)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(198, 48)
        Me.GroupBox9.TabIndex = 399
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "ReTraining"
        '
        'CalendarCombo5
        '
        Me.CalendarCombo5.BackColor = System.Drawing.Color.White
        Me.CalendarCombo5.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo5.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo5.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.CalendarCombo5.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo5.DropDownCalendar.Location = New System.Drawing.Point(15, 35)
        Me.CalendarCombo5.DropDownCalendar.Name = ""
        Me.CalendarCombo5.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo5.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo5.Enabled = False
        Me.CalendarCombo5.Location = New System.Drawing.Point(89, 19)
        Me.CalendarCombo5.Name = "CalendarCombo5"
        Me.CalendarCombo5.Nullable = True
        Me.CalendarCombo5.ShowDropDown = False
        Me.CalendarCombo5.ShowNullButton = True
        Me.CalendarCombo5.Size = New System.Drawing.Size(103, 20)
        Me.CalendarCombo5.TabIndex = 274
        Me.CalendarCombo5.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(55, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(21, 13)
        Me.Label39.TabIndex = 273
        Me.Label39.Text = "วัน"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(8, 20)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(40, 20)
        Me.TextBox17.TabIndex = 0
        '
        'CheckBox6
        '
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(176, 20)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(392, 16)
        Me.CheckBox6.TabIndex = 398
        Me.CheckBox6.Text = "มองเห็นหลักสูตรนี้ในเข้าWeb"
        '
        'CalendarCombo2
        '
        Me.CalendarCombo2.BackColor = System.Drawing.Color.White
        Me.CalendarCombo2.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo2.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo2.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo2.DropDownCalendar.Name = ""
        Me.CalendarCombo2.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo2.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo2.Location = New System.Drawing.Point(248, 63)
        Me.CalendarCombo2.Name = "CalendarCombo2"
        Me.CalendarCombo2.Nullable = True
        Me.CalendarCombo2.ShowNullButton = True
        Me.CalendarCombo2.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo2.TabIndex = 397
        Me.CalendarCombo2.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'CalendarCombo3
        '
        Me.CalendarCombo3.BackColor = System.Drawing.Color.White
        Me.CalendarCombo3.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo3.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo3.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo3.DropDownCalendar.Name = ""
        Me.CalendarCombo3.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo3.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo3.Location = New System.Drawing.Point(96, 63)
        Me.CalendarCombo3.Name = "CalendarCombo3"
        Me.CalendarCombo3.Nullable = True
        Me.CalendarCombo3.ShowNullButton = True
        Me.CalendarCombo3.Size = New System.Drawing.Size(104, 20)
        Me.CalendarCombo3.TabIndex = 396
        Me.CalendarCombo3.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button8.Location = New System.Drawing.Point(488, 216)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(88, 40)
        Me.Button8.TabIndex = 395
        Me.Button8.Text = "บันทึก"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MultiColumnCombo2.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.MultiColumnCombo2.DesignTimeLayout = GridEXLayout6
        Me.MultiColumnCombo2.DisplayMember = "Group_Name"
        Me.MultiColumnCombo2.Enabled = False
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(448, 39)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(310, 20)
        Me.MultiColumnCombo2.TabIndex = 390
        Me.MultiColumnCombo2.ValueMember = "Group_ID"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(360, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 393
        Me.Label10.Text = "หัวข้อการอบรม "
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(360, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 392
        Me.Label15.Text = "หมวดการอบรม "
        '
        'MccCourse
        '
        Me.MccCourse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MccCourse.BackColor = System.Drawing.Color.White
        Me.MccCourse.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.MccCourse.DesignTimeLayout = GridEXLayout7
        Me.MccCourse.DisplayMember = "Course_Name"
        Me.MccCourse.Enabled = False
        Me.MccCourse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccCourse.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MccCourse.Location = New System.Drawing.Point(448, 63)
        Me.MccCourse.Name = "MccCourse"
        Me.MccCourse.Size = New System.Drawing.Size(310, 20)
        Me.MccCourse.TabIndex = 391
        Me.MccCourse.ValueMember = "Course_ID"
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.MultiColumnCombo1.DesignTimeLayout = GridEXLayout8
        Me.MultiColumnCombo1.DisplayMember = "TN_Type_PaternName"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(144, 232)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(136, 20)
        Me.MultiColumnCombo1.TabIndex = 302
        Me.MultiColumnCombo1.ValueMember = "TN_Type_PaternID"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(424, 216)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(40, 20)
        Me.TextBox12.TabIndex = 301
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(288, 218)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 13)
        Me.Label31.TabIndex = 300
        Me.Label31.Text = "คะแนนเต็มการอบรม"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(424, 238)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox1.TabIndex = 293
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(288, 241)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 13)
        Me.Label20.TabIndex = 299
        Me.Label20.Text = "คะแนนเต็ม Defult 100"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(8, 236)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 13)
        Me.Label19.TabIndex = 298
        Me.Label19.Text = "ชนิดของการฝึก"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(8, 187)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 297
        Me.Label14.Text = "Type of Training"
        '
        'MccOrga
        '
        Me.MccOrga.BackColor = System.Drawing.Color.White
        Me.MccOrga.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout9.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
        Me.MccOrga.DesignTimeLayout = GridEXLayout9
        Me.MccOrga.DisplayMember = "Organize_NameT"
        Me.MccOrga.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccOrga.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MccOrga.Location = New System.Drawing.Point(144, 136)
        Me.MccOrga.Name = "MccOrga"
        Me.MccOrga.Size = New System.Drawing.Size(344, 20)
        Me.MccOrga.TabIndex = 289
        Me.MccOrga.ValueMember = "Organize_ID"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(144, 208)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(136, 20)
        Me.TextBox6.TabIndex = 292
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 296
        Me.Label12.Text = "ค่าใช้จ่าย"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 13)
        Me.Label8.TabIndex = 294
        Me.Label8.Text = "หน่วยงานที่จัดฝึกการอบรม"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(8, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 13)
        Me.Label9.TabIndex = 295
        Me.Label9.Text = "สถานที่จัดฝึกการอบรม"
        '
        'MccInstitue
        '
        Me.MccInstitue.BackColor = System.Drawing.Color.White
        Me.MccInstitue.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout10.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
        Me.MccInstitue.DesignTimeLayout = GridEXLayout10
        Me.MccInstitue.DisplayMember = "InstitueTrainNameT"
        Me.MccInstitue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccInstitue.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MccInstitue.Location = New System.Drawing.Point(144, 160)
        Me.MccInstitue.Name = "MccInstitue"
        Me.MccInstitue.Size = New System.Drawing.Size(136, 20)
        Me.MccInstitue.TabIndex = 290
        Me.MccInstitue.ValueMember = "InstitueTrainID"
        '
        'Mcctype1
        '
        Me.Mcctype1.BackColor = System.Drawing.Color.White
        Me.Mcctype1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout11.LayoutString = resources.GetString("GridEXLayout11.LayoutString")
        Me.Mcctype1.DesignTimeLayout = GridEXLayout11
        Me.Mcctype1.DisplayMember = "Type_CourseNameT"
        Me.Mcctype1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mcctype1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.Mcctype1.Location = New System.Drawing.Point(144, 184)
        Me.Mcctype1.Name = "Mcctype1"
        Me.Mcctype1.Size = New System.Drawing.Size(136, 20)
        Me.Mcctype1.TabIndex = 291
        Me.Mcctype1.ValueMember = "Type_CourseID"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(8, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 288
        Me.Label25.Text = "ครั้งที่"
        '
        'Caltimeend
        '
        Me.Caltimeend.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.Caltimeend.CustomFormat = "HH:mm"
        Me.Caltimeend.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.Caltimeend.DropDownCalendar.Enabled = False
        Me.Caltimeend.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltimeend.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Caltimeend.DropDownCalendar.Name = ""
        Me.Caltimeend.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltimeend.DropDownCalendar.TabIndex = 0
        Me.Caltimeend.Location = New System.Drawing.Point(280, 87)
        Me.Caltimeend.Name = "Caltimeend"
        Me.Caltimeend.Nullable = True
        Me.Caltimeend.Size = New System.Drawing.Size(80, 20)
        Me.Caltimeend.TabIndex = 278
        Me.Caltimeend.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'Caltime
        '
        Me.Caltime.BackColor = System.Drawing.Color.White
        Me.Caltime.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.Caltime.CustomFormat = "HH:mm"
        Me.Caltime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.Caltime.DropDownCalendar.Enabled = False
        Me.Caltime.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltime.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Caltime.DropDownCalendar.Name = ""
        Me.Caltime.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltime.DropDownCalendar.TabIndex = 0
        Me.Caltime.Location = New System.Drawing.Point(96, 87)
        Me.Caltime.Name = "Caltime"
        Me.Caltime.Nullable = True
        Me.Caltime.Size = New System.Drawing.Size(80, 20)
        Me.Caltime.TabIndex = 277
        Me.Caltime.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(96, 16)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(72, 20)
        Me.TextBox7.TabIndex = 287
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(96, 39)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(248, 20)
        Me.TextBox4.TabIndex = 274
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(8, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 286
        Me.Label16.Text = "ชื่อหลักสูตร"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(131, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "ชั่วโมง"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 282
        Me.Label5.Text = "เวลาเริ่ม"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(96, 113)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(32, 20)
        Me.TextBox3.TabIndex = 279
        Me.TextBox3.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(200, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "ถึงวันที่"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 284
        Me.Label7.Text = "จำนวนชั่วโมง"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(200, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 283
        Me.Label6.Text = "ถึงเวลา"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 280
        Me.Label4.Text = "วันที่เริ่มต้น"
        '
        'txtPatern_ID
        '
        Me.txtPatern_ID.BackColor = System.Drawing.Color.White
        Me.txtPatern_ID.Enabled = False
        Me.txtPatern_ID.Location = New System.Drawing.Point(344, 39)
        Me.txtPatern_ID.Name = "txtPatern_ID"
        Me.txtPatern_ID.Size = New System.Drawing.Size(16, 20)
        Me.txtPatern_ID.TabIndex = 266
        '
        'CalendarCombo4
        '
        Me.CalendarCombo4.BackColor = System.Drawing.Color.White
        Me.CalendarCombo4.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo4.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo4.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo4.DropDownCalendar.Name = ""
        Me.CalendarCombo4.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo4.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo4.Location = New System.Drawing.Point(368, 113)
        Me.CalendarCombo4.Name = "CalendarCombo4"
        Me.CalendarCombo4.Nullable = True
        Me.CalendarCombo4.Size = New System.Drawing.Size(120, 20)
        Me.CalendarCombo4.TabIndex = 223
        Me.CalendarCombo4.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(200, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 13)
        Me.Label11.TabIndex = 224
        Me.Label11.Text = "วันที่เตือน/ลงทะเบียนในเว็ป"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.GridEX6)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(766, 206)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "หลักสูตรที่มีการกำหนดวันหมดอายุในช่วง 30 วันนับจากวันที่ปัจุบัน"
        '
        'GridEX6
        '
        Me.GridEX6.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEX6.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout12.LayoutString = resources.GetString("GridEXLayout12.LayoutString")
        Me.GridEX6.DesignTimeLayout = GridEXLayout12
        Me.GridEX6.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.GridEX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX6.GroupByBoxVisible = False
        Me.GridEX6.Location = New System.Drawing.Point(8, 16)
        Me.GridEX6.Name = "GridEX6"
        Me.GridEX6.RecordNavigator = True
        Me.GridEX6.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX6.Size = New System.Drawing.Size(750, 182)
        Me.GridEX6.TabIndex = 391
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Tan
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(782, 476)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.GridEX7)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(766, 462)
        Me.GroupBox5.TabIndex = 393
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "หลักสูตรที่ได้รับการอนุมัติ"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CalendarCombo7)
        Me.GroupBox6.Controls.Add(Me.CalendarCombo8)
        Me.GroupBox6.Controls.Add(Me.Button11)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo3)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo4)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo5)
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.TextBox8)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo6)
        Me.GroupBox6.Controls.Add(Me.TextBox9)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo7)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo8)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.CalendarCombo9)
        Me.GroupBox6.Controls.Add(Me.CalendarCombo10)
        Me.GroupBox6.Controls.Add(Me.TextBox10)
        Me.GroupBox6.Controls.Add(Me.TextBox11)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.TextBox13)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.TextBox14)
        Me.GroupBox6.Controls.Add(Me.CalendarCombo11)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 205)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(766, 262)
        Me.GroupBox6.TabIndex = 392
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "หลักสูตรใหม่"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.GroupBox8.Controls.Add(Me.GroupBox14)
        Me.GroupBox8.Controls.Add(Me.Button14)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.MultiColumnCombo9)
        Me.GroupBox8.Controls.Add(Me.Button10)
        Me.GroupBox8.Controls.Add(Me.GroupBox13)
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.GroupBox11)
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Location = New System.Drawing.Point(13, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(552, 245)
        Me.GroupBox8.TabIndex = 400
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "รายละเอียดรายการเสนอการฝึกอบรมของพนักงาน"
        Me.GroupBox8.Visible = False
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.Wheat
        Me.GroupBox14.Controls.Add(Me.Button13)
        Me.GroupBox14.Controls.Add(Me.GridEX8)
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.Label59)
        Me.GroupBox14.Controls.Add(Me.Label58)
        Me.GroupBox14.Controls.Add(Me.Label57)
        Me.GroupBox14.Controls.Add(Me.Label56)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.TextBox21)
        Me.GroupBox14.Controls.Add(Me.TextBox16)
        Me.GroupBox14.Controls.Add(Me.TextBox20)
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Controls.Add(Me.Button12)
        Me.GroupBox14.Controls.Add(Me.TextBox19)
        Me.GroupBox14.Controls.Add(Me.TextBox18)
        Me.GroupBox14.Controls.Add(Me.TextBox15)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Location = New System.Drawing.Point(31, 13)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(480, 208)
        Me.GroupBox14.TabIndex = 319
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "รายละเอียดเพิ่มเติม"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.Location = New System.Drawing.Point(392, 72)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(80, 32)
        Me.Button13.TabIndex = 393
        Me.Button13.Text = "ดูรายงาน"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'GridEX8
        '
        Me.GridEX8.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX8.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout13.LayoutString = resources.GetString("GridEXLayout13.LayoutString")
        Me.GridEX8.DesignTimeLayout = GridEXLayout13
        Me.GridEX8.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.GridEX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX8.GroupByBoxVisible = False
        Me.GridEX8.Location = New System.Drawing.Point(16, 112)
        Me.GridEX8.Name = "GridEX8"
        Me.GridEX8.RecordNavigator = True
        Me.GridEX8.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX8.Size = New System.Drawing.Size(456, 88)
        Me.GridEX8.TabIndex = 392
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(168, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 16)
        Me.Label60.TabIndex = 336
        Me.Label60.Text = "วัน"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(168, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 16)
        Me.Label59.TabIndex = 335
        Me.Label59.Text = "ชม"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(360, 88)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(37, 16)
        Me.Label58.TabIndex = 334
        Me.Label58.Text = "บาท"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(168, 88)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(28, 16)
        Me.Label57.TabIndex = 333
        Me.Label57.Text = "บาท"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(360, 56)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(37, 16)
        Me.Label56.TabIndex = 332
        Me.Label56.Text = "บาท"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(360, 24)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(37, 16)
        Me.Label55.TabIndex = 331
        Me.Label55.Text = "บาท"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 48)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 16)
        Me.Label53.TabIndex = 330
        Me.Label53.Text = "จำนวนชั่วโมงฝึกอบรม:"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(8, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 16)
        Me.Label52.TabIndex = 329
        Me.Label52.Text = "จำนวนวันที่ฝึกอบรม:"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(104, 8)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(64, 32)
        Me.TextBox21.TabIndex = 328
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(104, 40)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(64, 32)
        Me.TextBox16.TabIndex = 327
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(296, 8)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(64, 32)
        Me.TextBox20.TabIndex = 326
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(8, 80)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 16)
        Me.Label51.TabIndex = 324
        Me.Label51.Text = "ค่าฝึกอบรม(ต่อคน):"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(192, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(98, 16)
        Me.Label50.TabIndex = 323
        Me.Label50.Text = "ค่าพาหนะ(ต่อคน):"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(192, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 16)
        Me.Label49.TabIndex = 322
        Me.Label49.Text = "ค่าที่พัก(ต่อคน):"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.Location = New System.Drawing.Point(448, 8)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 16)
        Me.Button12.TabIndex = 321
        Me.Button12.Text = "ปิด"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox19.Location = New System.Drawing.Point(296, 72)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(64, 32)
        Me.TextBox19.TabIndex = 320
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(104, 72)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(64, 32)
        Me.TextBox18.TabIndex = 319
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(296, 40)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(64, 32)
        Me.TextBox15.TabIndex = 317
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(192, 88)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(120, 16)
        Me.Label54.TabIndex = 325
        Me.Label54.Text = "รวมค่าฝึกอบรม(ต่อคน):"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.Location = New System.Drawing.Point(376, 208)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(160, 32)
        Me.Button14.TabIndex = 321
        Me.Button14.Text = "รายละเอียดเพิ่มเติม"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(13, 203)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(159, 13)
        Me.Label48.TabIndex = 315
        Me.Label48.Text = "ระดับความสำคัญของการฝึกอบรม"
        '
        'MultiColumnCombo9
        '
        Me.MultiColumnCombo9.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo9.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout14.LayoutString = resources.GetString("GridEXLayout14.LayoutString")
        Me.MultiColumnCombo9.DesignTimeLayout = GridEXLayout14
        Me.MultiColumnCombo9.DisplayMember = "importtantName"
        Me.MultiColumnCombo9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo9.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo9.Location = New System.Drawing.Point(16, 220)
        Me.MultiColumnCombo9.Name = "MultiColumnCombo9"
        Me.MultiColumnCombo9.Size = New System.Drawing.Size(256, 20)
        Me.MultiColumnCombo9.TabIndex = 316
        Me.MultiColumnCombo9.ValueMember = "importtantid"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.Location = New System.Drawing.Point(516, 8)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(32, 24)
        Me.Button10.TabIndex = 4
        Me.Button10.Text = "ปิด"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.Tp2)
        Me.GroupBox13.Controls.Add(Me.fp2)
        Me.GroupBox13.Controls.Add(Me.trp2)
        Me.GroupBox13.Location = New System.Drawing.Point(280, 112)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(256, 88)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "ผู้ประเมินที่2"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 64)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(240, 16)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "วันที่อนุมัติ"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(136, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(112, 16)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Label43"
        '
        'Tp2
        '
        Me.Tp2.Location = New System.Drawing.Point(4, 32)
        Me.Tp2.Multiline = True
        Me.Tp2.Name = "Tp2"
        Me.Tp2.Size = New System.Drawing.Size(248, 32)
        Me.Tp2.TabIndex = 5
        '
        'fp2
        '
        Me.fp2.Location = New System.Drawing.Point(76, 12)
        Me.fp2.Name = "fp2"
        Me.fp2.Size = New System.Drawing.Size(72, 24)
        Me.fp2.TabIndex = 4
        Me.fp2.Text = "ไม่อนุมัติ"
        '
        'trp2
        '
        Me.trp2.Location = New System.Drawing.Point(4, 12)
        Me.trp2.Name = "trp2"
        Me.trp2.Size = New System.Drawing.Size(64, 24)
        Me.trp2.TabIndex = 3
        Me.trp2.Text = "อนุมัติ"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.Controls.Add(Me.Th2)
        Me.GroupBox12.Controls.Add(Me.fh2)
        Me.GroupBox12.Controls.Add(Me.trh2)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(264, 88)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "ผู้แสดงความคิดเห็นที่2"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(144, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(112, 16)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Label42"
        '
        'Th2
        '
        Me.Th2.Location = New System.Drawing.Point(8, 32)
        Me.Th2.Multiline = True
        Me.Th2.Name = "Th2"
        Me.Th2.Size = New System.Drawing.Size(248, 32)
        Me.Th2.TabIndex = 5
        '
        'fh2
        '
        Me.fh2.Location = New System.Drawing.Point(80, 12)
        Me.fh2.Name = "fh2"
        Me.fh2.Size = New System.Drawing.Size(72, 24)
        Me.fh2.TabIndex = 4
        Me.fh2.Text = "ไม่อนุมัติ"
        '
        'trh2
        '
        Me.trh2.Location = New System.Drawing.Point(8, 12)
        Me.trh2.Name = "trh2"
        Me.trh2.Size = New System.Drawing.Size(64, 24)
        Me.trh2.TabIndex = 3
        Me.trh2.Text = "อนุมัติ"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.Location = New System.Drawing.Point(8, 64)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(240, 16)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "วันที่อนุมัติ"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label45)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Tp1)
        Me.GroupBox11.Controls.Add(Me.fp1)
        Me.GroupBox11.Controls.Add(Me.trp1)
        Me.GroupBox11.Location = New System.Drawing.Point(280, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(256, 96)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "ผู้ประเมินที่1"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(240, 24)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "วันที่อนุมัติ"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(136, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(112, 16)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "Label41"
        '
        'Tp1
        '
        Me.Tp1.Location = New System.Drawing.Point(4, 32)
        Me.Tp1.Multiline = True
        Me.Tp1.Name = "Tp1"
        Me.Tp1.Size = New System.Drawing.Size(248, 32)
        Me.Tp1.TabIndex = 5
        '
        'fp1
        '
        Me.fp1.Location = New System.Drawing.Point(76, 16)
        Me.fp1.Name = "fp1"
        Me.fp1.Size = New System.Drawing.Size(72, 20)
        Me.fp1.TabIndex = 4
        Me.fp1.Text = "ไม่อนุมัติ"
        '
        'trp1
        '
        Me.trp1.Location = New System.Drawing.Point(4, 16)
        Me.trp1.Name = "trp1"
        Me.trp1.Size = New System.Drawing.Size(64, 20)
        Me.trp1.TabIndex = 3
        Me.trp1.Text = "อนุมัติ"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label44)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.TH1)
        Me.GroupBox10.Controls.Add(Me.fh1)
        Me.GroupBox10.Controls.Add(Me.trh1)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(264, 96)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "ผู้แสดงความคิดเห็นที่1"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 64)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(240, 24)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "วันที่อนุมัติ"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(144, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(112, 16)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Label40"
        '
        'TH1
        '
        Me.TH1.Location = New System.Drawing.Point(8, 32)
        Me.TH1.Multiline = True
        Me.TH1.Name = "TH1"
        Me.TH1.Size = New System.Drawing.Size(248, 32)
        Me.TH1.TabIndex = 2
        '
        'fh1
        '
        Me.fh1.Location = New System.Drawing.Point(80, 16)
        Me.fh1.Name = "fh1"
        Me.fh1.Size = New System.Drawing.Size(72, 16)
        Me.fh1.TabIndex = 1
        Me.fh1.Text = "ไม่อนุมัติ"
        '
        'trh1
        '
        Me.trh1.Location = New System.Drawing.Point(8, 16)
        Me.trh1.Name = "trh1"
        Me.trh1.Size = New System.Drawing.Size(64, 16)
        Me.trh1.TabIndex = 0
        Me.trh1.Text = "อนุมัติ"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CalendarCombo6)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.TextBox2)
        Me.GroupBox7.Location = New System.Drawing.Point(280, 156)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(200, 48)
        Me.GroupBox7.TabIndex = 399
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ReTraining"
        '
        'CalendarCombo6
        '
        Me.CalendarCombo6.BackColor = System.Drawing.Color.White
        Me.CalendarCombo6.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo6.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo6.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.CalendarCombo6.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo6.DropDownCalendar.Location = New System.Drawing.Point(15, 35)
        Me.CalendarCombo6.DropDownCalendar.Name = ""
        Me.CalendarCombo6.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo6.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo6.Enabled = False
        Me.CalendarCombo6.Location = New System.Drawing.Point(88, 16)
        Me.CalendarCombo6.Name = "CalendarCombo6"
        Me.CalendarCombo6.Nullable = True
        Me.CalendarCombo6.ShowDropDown = False
        Me.CalendarCombo6.ShowNullButton = True
        Me.CalendarCombo6.Size = New System.Drawing.Size(96, 20)
        Me.CalendarCombo6.TabIndex = 274
        Me.CalendarCombo6.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(54, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 13)
        Me.Label13.TabIndex = 273
        Me.Label13.Text = "วัน"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(8, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(40, 20)
        Me.TextBox2.TabIndex = 0
        '
        'CheckBox3
        '
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(168, 15)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(400, 24)
        Me.CheckBox3.TabIndex = 398
        Me.CheckBox3.Text = "มองเห็นหลักสูตรนี้ในเข้าWeb"
        '
        'CalendarCombo7
        '
        Me.CalendarCombo7.BackColor = System.Drawing.Color.White
        Me.CalendarCombo7.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo7.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo7.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo7.DropDownCalendar.Name = ""
        Me.CalendarCombo7.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo7.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo7.Location = New System.Drawing.Point(248, 63)
        Me.CalendarCombo7.Name = "CalendarCombo7"
        Me.CalendarCombo7.Nullable = True
        Me.CalendarCombo7.ShowNullButton = True
        Me.CalendarCombo7.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo7.TabIndex = 397
        Me.CalendarCombo7.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'CalendarCombo8
        '
        Me.CalendarCombo8.BackColor = System.Drawing.Color.White
        Me.CalendarCombo8.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo8.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo8.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo8.DropDownCalendar.Name = ""
        Me.CalendarCombo8.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo8.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo8.Location = New System.Drawing.Point(80, 63)
        Me.CalendarCombo8.Name = "CalendarCombo8"
        Me.CalendarCombo8.Nullable = True
        Me.CalendarCombo8.ShowNullButton = True
        Me.CalendarCombo8.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo8.TabIndex = 396
        Me.CalendarCombo8.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.Location = New System.Drawing.Point(487, 207)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(88, 43)
        Me.Button11.TabIndex = 395
        Me.Button11.Text = "บันทึก"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MultiColumnCombo3.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout15.LayoutString = resources.GetString("GridEXLayout15.LayoutString")
        Me.MultiColumnCombo3.DesignTimeLayout = GridEXLayout15
        Me.MultiColumnCombo3.DisplayMember = "Group_Name"
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(448, 39)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(302, 20)
        Me.MultiColumnCombo3.TabIndex = 390
        Me.MultiColumnCombo3.ValueMember = "Group_ID"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(360, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 16)
        Me.Label17.TabIndex = 393
        Me.Label17.Text = "หัวข้อการอบรม"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(360, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 16)
        Me.Label18.TabIndex = 392
        Me.Label18.Text = "หมวดการอบรม"
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MultiColumnCombo4.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo4.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout16.LayoutString = resources.GetString("GridEXLayout16.LayoutString")
        Me.MultiColumnCombo4.DesignTimeLayout = GridEXLayout16
        Me.MultiColumnCombo4.DisplayMember = "Course_Name"
        Me.MultiColumnCombo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo4.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(448, 63)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(302, 20)
        Me.MultiColumnCombo4.TabIndex = 391
        Me.MultiColumnCombo4.ValueMember = "Course_ID"
        '
        'MultiColumnCombo5
        '
        Me.MultiColumnCombo5.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo5.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout17.LayoutString = resources.GetString("GridEXLayout17.LayoutString")
        Me.MultiColumnCombo5.DesignTimeLayout = GridEXLayout17
        Me.MultiColumnCombo5.DisplayMember = "TN_Type_PaternName"
        Me.MultiColumnCombo5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo5.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo5.Location = New System.Drawing.Point(144, 230)
        Me.MultiColumnCombo5.Name = "MultiColumnCombo5"
        Me.MultiColumnCombo5.Size = New System.Drawing.Size(128, 20)
        Me.MultiColumnCombo5.TabIndex = 302
        Me.MultiColumnCombo5.ValueMember = "TN_Type_PaternID"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(440, 207)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(40, 20)
        Me.TextBox5.TabIndex = 301
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(280, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 13)
        Me.Label21.TabIndex = 300
        Me.Label21.Text = "คะแนนเต็มการอบรม"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(440, 231)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(40, 20)
        Me.TextBox8.TabIndex = 293
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(280, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(114, 13)
        Me.Label22.TabIndex = 299
        Me.Label22.Text = "คะแนนเต็ม Defult 100"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(8, 232)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 13)
        Me.Label23.TabIndex = 298
        Me.Label23.Text = "ชนิดของการฝึก"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(8, 188)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 13)
        Me.Label24.TabIndex = 297
        Me.Label24.Text = "Type of Training"
        '
        'MultiColumnCombo6
        '
        Me.MultiColumnCombo6.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo6.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout18.LayoutString = resources.GetString("GridEXLayout18.LayoutString")
        Me.MultiColumnCombo6.DesignTimeLayout = GridEXLayout18
        Me.MultiColumnCombo6.DisplayMember = "Organize_NameT"
        Me.MultiColumnCombo6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo6.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo6.Location = New System.Drawing.Point(144, 136)
        Me.MultiColumnCombo6.Name = "MultiColumnCombo6"
        Me.MultiColumnCombo6.Size = New System.Drawing.Size(336, 20)
        Me.MultiColumnCombo6.TabIndex = 289
        Me.MultiColumnCombo6.ValueMember = "Organize_ID"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(144, 206)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(128, 20)
        Me.TextBox9.TabIndex = 292
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(8, 210)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 13)
        Me.Label26.TabIndex = 296
        Me.Label26.Text = "ค่าใช้จ่าย"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(8, 142)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(131, 13)
        Me.Label27.TabIndex = 294
        Me.Label27.Text = "หน่วยงานที่จัดฝึกการอบรม"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(8, 166)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(111, 13)
        Me.Label28.TabIndex = 295
        Me.Label28.Text = "สถานที่จัดฝึกการอบรม"
        '
        'MultiColumnCombo7
        '
        Me.MultiColumnCombo7.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo7.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout19.LayoutString = resources.GetString("GridEXLayout19.LayoutString")
        Me.MultiColumnCombo7.DesignTimeLayout = GridEXLayout19
        Me.MultiColumnCombo7.DisplayMember = "InstitueTrainNameT"
        Me.MultiColumnCombo7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo7.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo7.Location = New System.Drawing.Point(144, 160)
        Me.MultiColumnCombo7.Name = "MultiColumnCombo7"
        Me.MultiColumnCombo7.Size = New System.Drawing.Size(128, 20)
        Me.MultiColumnCombo7.TabIndex = 290
        Me.MultiColumnCombo7.ValueMember = "InstitueTrainID"
        '
        'MultiColumnCombo8
        '
        Me.MultiColumnCombo8.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo8.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        GridEXLayout20.LayoutString = resources.GetString("GridEXLayout20.LayoutString")
        Me.MultiColumnCombo8.DesignTimeLayout = GridEXLayout20
        Me.MultiColumnCombo8.DisplayMember = "Type_CourseNameT"
        Me.MultiColumnCombo8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo8.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo8.Location = New System.Drawing.Point(144, 184)
        Me.MultiColumnCombo8.Name = "MultiColumnCombo8"
        Me.MultiColumnCombo8.Size = New System.Drawing.Size(128, 20)
        Me.MultiColumnCombo8.TabIndex = 291
        Me.MultiColumnCombo8.ValueMember = "Type_CourseID"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(8, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 16)
        Me.Label29.TabIndex = 288
        Me.Label29.Text = "ครั้งที่"
        '
        'CalendarCombo9
        '
        Me.CalendarCombo9.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.CalendarCombo9.CustomFormat = "HH:mm"
        Me.CalendarCombo9.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.CalendarCombo9.DropDownCalendar.Enabled = False
        Me.CalendarCombo9.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo9.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo9.DropDownCalendar.Name = ""
        Me.CalendarCombo9.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo9.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo9.Location = New System.Drawing.Point(288, 87)
        Me.CalendarCombo9.Name = "CalendarCombo9"
        Me.CalendarCombo9.Nullable = True
        Me.CalendarCombo9.Size = New System.Drawing.Size(72, 20)
        Me.CalendarCombo9.TabIndex = 278
        Me.CalendarCombo9.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'CalendarCombo10
        '
        Me.CalendarCombo10.BackColor = System.Drawing.Color.White
        Me.CalendarCombo10.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.CalendarCombo10.CustomFormat = "HH:mm"
        Me.CalendarCombo10.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.CalendarCombo10.DropDownCalendar.Enabled = False
        Me.CalendarCombo10.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo10.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo10.DropDownCalendar.Name = ""
        Me.CalendarCombo10.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo10.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo10.Location = New System.Drawing.Point(80, 87)
        Me.CalendarCombo10.Name = "CalendarCombo10"
        Me.CalendarCombo10.Nullable = True
        Me.CalendarCombo10.Size = New System.Drawing.Size(88, 20)
        Me.CalendarCombo10.TabIndex = 277
        Me.CalendarCombo10.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.Location = New System.Drawing.Point(80, 15)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 287
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.Location = New System.Drawing.Point(80, 39)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(264, 20)
        Me.TextBox11.TabIndex = 274
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(8, 45)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 13)
        Me.Label30.TabIndex = 286
        Me.Label30.Text = "ชื่อหลักสูตร"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(136, 118)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 13)
        Me.Label32.TabIndex = 285
        Me.Label32.Text = "ชั่วโมง"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(8, 93)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 13)
        Me.Label33.TabIndex = 282
        Me.Label33.Text = "เวลาเริ่ม"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.Location = New System.Drawing.Point(80, 112)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(40, 20)
        Me.TextBox13.TabIndex = 279
        Me.TextBox13.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(200, 70)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 281
        Me.Label34.Text = "ถึงวันที่"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(8, 118)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 13)
        Me.Label35.TabIndex = 284
        Me.Label35.Text = "จำนวนชั่วโมง"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(200, 94)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 13)
        Me.Label36.TabIndex = 283
        Me.Label36.Text = "ถึงเวลา"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(8, 70)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 13)
        Me.Label37.TabIndex = 280
        Me.Label37.Text = "วันที่เริ่มต้น"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.White
        Me.TextBox14.Enabled = False
        Me.TextBox14.Location = New System.Drawing.Point(344, 39)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox14.TabIndex = 266
        '
        'CalendarCombo11
        '
        Me.CalendarCombo11.BackColor = System.Drawing.Color.White
        Me.CalendarCombo11.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo11.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo11.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo11.DropDownCalendar.Name = ""
        Me.CalendarCombo11.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo11.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo11.Location = New System.Drawing.Point(366, 111)
        Me.CalendarCombo11.Name = "CalendarCombo11"
        Me.CalendarCombo11.Nullable = True
        Me.CalendarCombo11.Size = New System.Drawing.Size(113, 20)
        Me.CalendarCombo11.TabIndex = 223
        Me.CalendarCombo11.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(200, 117)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(141, 13)
        Me.Label38.TabIndex = 224
        Me.Label38.Text = "วันที่เตือน/ลงทะเบียนในเว็ป"
        '
        'GridEX7
        '
        Me.GridEX7.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEX7.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout21.LayoutString = resources.GetString("GridEXLayout21.LayoutString")
        Me.GridEX7.DesignTimeLayout = GridEXLayout21
        Me.GridEX7.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.GridEX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX7.GroupByBoxVisible = False
        Me.GridEX7.Location = New System.Drawing.Point(8, 15)
        Me.GridEX7.Name = "GridEX7"
        Me.GridEX7.RecordNavigator = True
        Me.GridEX7.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX7.Size = New System.Drawing.Size(750, 190)
        Me.GridEX7.TabIndex = 391
        '
        'cry1
        '
        Me.cry1.Enabled = True
        Me.cry1.Location = New System.Drawing.Point(8, 16)
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry1.Size = New System.Drawing.Size(28, 28)
        Me.cry1.TabIndex = 423
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.TabControl1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(792, 557)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 424
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.cry1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 507)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(782, 48)
        Me.GroupBox1.TabIndex = 424
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(586, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 32)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "บันทึก"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(684, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 32)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "เข้าสู่โปรแกรม"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'FrmApporch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(792, 557)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmApporch"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridEX4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridEX6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.GridEX8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.GridEX7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
