Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

    ' The data objects and arrays the other parts declare without creating, then the controls.
    Public Sub New()
        MyBase.New()
        ds = New DataSet : da = New Mydata(adoConn, "")
        ds_Table = New DataSet : da_Table = New Mydata(adoConn, "")
        ds_ = New DataSet
        LoadTableMaster = New ConnLoadTableMaster
        GetMasterData = New GetMasterData
        ReDim ck(20), S_W(30, 4), _Group(3), _NGroup(3), _SGroup(3)
        InitializeComponent()
    End Sub

    Dim ds_Find As New DataSet

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim GridEXLayout1 As New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReport))
        Dim GridEXLayout2 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout5 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout6 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout7 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout8 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout9 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout10 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout11 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout12 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout13 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout14 As New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout15 As New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Button4 = New System.Windows.Forms.Button
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.MultiColumnCombo6 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo5 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Mcctype1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.gexLoanDetail = New Janus.Windows.GridEX.GridEX
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.XpGradientPanel2 = New mdobler.XPCommonControls.XPGradientPanel
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.mccSelect = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.MccCourse = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTimeBreak = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTH = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTDay = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ccbSelect = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.cry1 = New AxCrystal.AxCrystalReport
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ccbYear = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.txtReportName = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.rdoTorE = New System.Windows.Forms.RadioButton
        Me.cknewp3 = New System.Windows.Forms.CheckBox
        Me.cknewp2 = New System.Windows.Forms.CheckBox
        Me.cknewp1 = New System.Windows.Forms.CheckBox
        Me.ck_Detail = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.mcc_GroupReport = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.MultiColumnCombo7 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Mcccaserpt = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.ccb2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label22 = New System.Windows.Forms.Label
        Me.ccb1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.mccMonth1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.ccmYear1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.ccmPeriod1 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.mccMonth = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.ccmYear = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.ccmPeriod = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.gexLoanDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.XpGradientPanel2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.Button4)
        Me.XpGradientPanel1.Controls.Add(Me.CheckBox11)
        Me.XpGradientPanel1.Controls.Add(Me.CheckBox10)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo6)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo5)
        Me.XpGradientPanel1.Controls.Add(Me.Label24)
        Me.XpGradientPanel1.Controls.Add(Me.Label26)
        Me.XpGradientPanel1.Controls.Add(Me.Mcctype1)
        Me.XpGradientPanel1.Controls.Add(Me.Label21)
        Me.XpGradientPanel1.Controls.Add(Me.Label25)
        Me.XpGradientPanel1.Controls.Add(Me.Label20)
        Me.XpGradientPanel1.Controls.Add(Me.TextBox5)
        Me.XpGradientPanel1.Controls.Add(Me.TextBox4)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox11)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox10)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox9)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox8)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.ccbSelect)
        Me.XpGradientPanel1.Controls.Add(Me.cry1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox6)
        Me.XpGradientPanel1.Controls.Add(Me.txtReportName)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox5)
        Me.XpGradientPanel1.Controls.Add(Me.cknewp3)
        Me.XpGradientPanel1.Controls.Add(Me.cknewp2)
        Me.XpGradientPanel1.Controls.Add(Me.cknewp1)
        Me.XpGradientPanel1.Controls.Add(Me.ck_Detail)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox2)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox3)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox4)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(571, 350)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(168, 314)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(13, 23)
        Me.Button4.TabIndex = 442
        Me.Button4.Text = "!"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox11.Location = New System.Drawing.Point(8, 306)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(217, 17)
        Me.CheckBox11.TabIndex = 441
        Me.CheckBox11.Text = "ดูหลักสูตรทั้งหมด(กรณีหลักสูตรต่างบริษัท)"
        Me.CheckBox11.UseVisualStyleBackColor = False
        Me.CheckBox11.Visible = False
        '
        'CheckBox10
        '
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.Location = New System.Drawing.Point(8, 168)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(176, 32)
        Me.CheckBox10.TabIndex = 440
        Me.CheckBox10.Text = "ขึ้นหน้าใหม่ ตามพนักงาน"
        Me.CheckBox10.UseVisualStyleBackColor = False
        Me.CheckBox10.Visible = False
        '
        'MultiColumnCombo6
        '
        Me.MultiColumnCombo6.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo6.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.MultiColumnCombo6.DesignTimeLayout = GridEXLayout1
        Me.MultiColumnCombo6.DisplayMember = "M_Name"
        Me.MultiColumnCombo6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo6.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo6.Location = New System.Drawing.Point(411, 264)
        Me.MultiColumnCombo6.Name = "MultiColumnCombo6"
        Me.MultiColumnCombo6.Size = New System.Drawing.Size(112, 20)
        Me.MultiColumnCombo6.TabIndex = 439
        Me.MultiColumnCombo6.ValueMember = "ID"
        Me.MultiColumnCombo6.Visible = False
        '
        'MultiColumnCombo5
        '
        Me.MultiColumnCombo5.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo5.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.MultiColumnCombo5.DesignTimeLayout = GridEXLayout2
        Me.MultiColumnCombo5.DisplayMember = "year"
        Me.MultiColumnCombo5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo5.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo5.Location = New System.Drawing.Point(303, 264)
        Me.MultiColumnCombo5.Name = "MultiColumnCombo5"
        Me.MultiColumnCombo5.Size = New System.Drawing.Size(72, 20)
        Me.MultiColumnCombo5.TabIndex = 436
        Me.MultiColumnCombo5.ValueMember = "year"
        Me.MultiColumnCombo5.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(-1, 216)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 16)
        Me.Label24.TabIndex = 435
        Me.Label24.Text = "Type of Traininng"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(379, 267)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 16)
        Me.Label26.TabIndex = 438
        Me.Label26.Text = "เดือน"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Visible = False
        '
        'Mcctype1
        '
        Me.Mcctype1.BackColor = System.Drawing.Color.White
        Me.Mcctype1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.Mcctype1.DesignTimeLayout = GridEXLayout3
        Me.Mcctype1.DisplayMember = "Type_CourseNameT"
        Me.Mcctype1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mcctype1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.Mcctype1.Location = New System.Drawing.Point(92, 216)
        Me.Mcctype1.Name = "Mcctype1"
        Me.Mcctype1.Size = New System.Drawing.Size(104, 20)
        Me.Mcctype1.TabIndex = 434
        Me.Mcctype1.ValueMember = "Type_CourseID"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(173, 319)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 16)
        Me.Label21.TabIndex = 432
        Me.Label21.Text = "เลขที่ฟอร์ม"
        Me.Label21.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(288, 267)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 16)
        Me.Label25.TabIndex = 437
        Me.Label25.Text = "ปี"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(3, 319)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 16)
        Me.Label20.TabIndex = 431
        Me.Label20.Text = "เลขที่รายงาน"
        Me.Label20.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(236, 316)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(74, 20)
        Me.TextBox5.TabIndex = 430
        Me.TextBox5.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(92, 316)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(75, 20)
        Me.TextBox4.TabIndex = 429
        Me.TextBox4.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.CheckBox12)
        Me.GroupBox11.Controls.Add(Me.Button1)
        Me.GroupBox11.Controls.Add(Me.Button2)
        Me.GroupBox11.Location = New System.Drawing.Point(320, 287)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(241, 55)
        Me.GroupBox11.TabIndex = 428
        Me.GroupBox11.TabStop = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(222, 19)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 28
        Me.CheckBox12.UseVisualStyleBackColor = True
        Me.CheckBox12.Visible = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(13, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "ภาพก่อนพิมพ์"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(124, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 32)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "ออก"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.gexLoanDetail)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(553, 120)
        Me.GroupBox10.TabIndex = 427
        Me.GroupBox10.TabStop = False
        '
        'gexLoanDetail
        '
        Me.gexLoanDetail.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gexLoanDetail.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gexLoanDetail.BorderStyle = Janus.Windows.GridEX.BorderStyle.SystemThemed
        Me.gexLoanDetail.ColumnAutoResize = True
        Me.gexLoanDetail.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Style2
        Me.gexLoanDetail.ControlStyle.ControlColor = System.Drawing.Color.SteelBlue
        Me.gexLoanDetail.ControlStyle.ControlTextColor = System.Drawing.Color.WhiteSmoke
        Me.gexLoanDetail.ControlStyle.HoverBaseColor = System.Drawing.Color.Yellow
        Me.gexLoanDetail.ControlStyle.ScrollBarColor = System.Drawing.Color.LightSteelBlue
        Me.gexLoanDetail.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.gexLoanDetail.DesignTimeLayout = GridEXLayout4
        Me.gexLoanDetail.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.gexLoanDetail.EmptyRows = True
        Me.gexLoanDetail.FlatBorderColor = System.Drawing.Color.Aqua
        Me.gexLoanDetail.FlatBorderInHeaders = False
        Me.gexLoanDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gexLoanDetail.GridLineColor = System.Drawing.Color.Goldenrod
        Me.gexLoanDetail.GridLines = Janus.Windows.GridEX.GridLines.Both
        Me.gexLoanDetail.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dot
        Me.gexLoanDetail.GroupByBoxVisible = False
        Me.gexLoanDetail.GroupRowFormatStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.gexLoanDetail.HasEditorsControlStyle = True
        Me.gexLoanDetail.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
        Me.gexLoanDetail.HeaderFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gexLoanDetail.HeaderFormatStyle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.gexLoanDetail.Location = New System.Drawing.Point(6, 12)
        Me.gexLoanDetail.Name = "gexLoanDetail"
        Me.gexLoanDetail.RowFormatStyle.BackColor = System.Drawing.Color.Azure
        Me.gexLoanDetail.RowFormatStyle.Blend = 0.7!
        Me.gexLoanDetail.RowWithErrorsFormatStyle.ForeColor = System.Drawing.Color.Azure
        Me.gexLoanDetail.SelectedFormatStyle.Blend = 0.0!
        Me.gexLoanDetail.Size = New System.Drawing.Size(532, 102)
        Me.gexLoanDetail.TabIndex = 420
        Me.gexLoanDetail.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.XpGradientPanel2)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.CheckBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(444, 533)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(272, 119)
        Me.GroupBox9.TabIndex = 426
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "แผนฝึกอบรม"
        '
        'XpGradientPanel2
        '
        Me.XpGradientPanel2.Controls.Add(Me.MultiColumnCombo2)
        Me.XpGradientPanel2.Controls.Add(Me.mccSelect)
        Me.XpGradientPanel2.Controls.Add(Me.MultiColumnCombo4)
        Me.XpGradientPanel2.EndColor = System.Drawing.Color.Empty
        Me.XpGradientPanel2.Location = New System.Drawing.Point(111, 11)
        Me.XpGradientPanel2.Name = "XpGradientPanel2"
        Me.XpGradientPanel2.Size = New System.Drawing.Size(179, 81)
        Me.XpGradientPanel2.StartColor = System.Drawing.Color.Empty
        Me.XpGradientPanel2.TabIndex = 436
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.MultiColumnCombo2.DesignTimeLayout = GridEXLayout5
        Me.MultiColumnCombo2.DisplayMember = "Course_Name"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(4, 52)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(149, 20)
        Me.MultiColumnCombo2.TabIndex = 392
        Me.MultiColumnCombo2.ValueMember = "Course_ID"
        '
        'mccSelect
        '
        Me.mccSelect.BackColor = System.Drawing.SystemColors.Window
        Me.mccSelect.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.mccSelect.DesignTimeLayout = GridEXLayout6
        Me.mccSelect.DisplayMember = "ColName"
        Me.mccSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccSelect.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.mccSelect.Location = New System.Drawing.Point(4, 30)
        Me.mccSelect.Name = "mccSelect"
        Me.mccSelect.Size = New System.Drawing.Size(87, 20)
        Me.mccSelect.TabIndex = 405
        Me.mccSelect.ValueMember = "colname"
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo4.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.MultiColumnCombo4.DesignTimeLayout = GridEXLayout7
        Me.MultiColumnCombo4.DisplayMember = "year"
        Me.MultiColumnCombo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo4.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(4, 6)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(87, 20)
        Me.MultiColumnCombo4.TabIndex = 406
        Me.MultiColumnCombo4.ValueMember = "year"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(9, 41)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 404
        Me.Label18.Text = "เดือน"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(10, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 403
        Me.Label19.Text = "ปี"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 16)
        Me.Label17.TabIndex = 393
        Me.Label17.Text = "หัวข้อการอบรม"
        '
        'CheckBox8
        '
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Location = New System.Drawing.Point(117, 95)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(135, 24)
        Me.CheckBox8.TabIndex = 435
        Me.CheckBox8.Text = "รายงานรูปแบบพิเศษ1"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.TextBox3)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.GroupBox7)
        Me.GroupBox8.Location = New System.Drawing.Point(32, 504)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(376, 64)
        Me.GroupBox8.TabIndex = 425
        Me.GroupBox8.TabStop = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.MccCourse)
        Me.GroupBox12.Controls.Add(Me.MultiColumnCombo3)
        Me.GroupBox12.Controls.Add(Me.CheckBox6)
        Me.GroupBox12.Location = New System.Drawing.Point(88, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(208, 64)
        Me.GroupBox12.TabIndex = 397
        Me.GroupBox12.TabStop = False
        '
        'MccCourse
        '
        Me.MccCourse.BackColor = System.Drawing.Color.White
        Me.MccCourse.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.MccCourse.DesignTimeLayout = GridEXLayout8
        Me.MccCourse.DisplayMember = "Course_Name"
        Me.MccCourse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccCourse.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MccCourse.Location = New System.Drawing.Point(8, 16)
        Me.MccCourse.Name = "MccCourse"
        Me.MccCourse.Size = New System.Drawing.Size(192, 20)
        Me.MccCourse.TabIndex = 390
        Me.MccCourse.ValueMember = "Course_ID"
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout9.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
        Me.MultiColumnCombo3.DesignTimeLayout = GridEXLayout9
        Me.MultiColumnCombo3.DisplayMember = "Patern_Name"
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(8, 40)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(192, 20)
        Me.MultiColumnCombo3.TabIndex = 392
        Me.MultiColumnCombo3.ValueMember = "Patern_ID"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(-98, -8)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(184, 24)
        Me.CheckBox6.TabIndex = 429
        Me.CheckBox6.Text = "ดูทั้งหมดและกรองคนได้"
        Me.CheckBox6.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(328, 40)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(40, 20)
        Me.TextBox3.TabIndex = 396
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(296, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 395
        Me.Label15.Text = "ครั้งที่"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(8, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 393
        Me.Label16.Text = "ชื่อหลักสูตร"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(8, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 391
        Me.Label14.Text = "หัวข้อการอบรม"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.CheckBox3)
        Me.GroupBox7.Location = New System.Drawing.Point(40, 44)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(408, 40)
        Me.GroupBox7.TabIndex = 424
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ชื่อหลักสูตร-หมายเหตุ"
        Me.GroupBox7.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(340, 18)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(56, 16)
        Me.CheckBox3.TabIndex = 4
        Me.CheckBox3.Text = "ปิด"
        Me.CheckBox3.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtTimeBreak)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtTH)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtTDay)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 520)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 40)
        Me.GroupBox1.TabIndex = 423
        Me.GroupBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(272, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "นาที"
        '
        'txtTimeBreak
        '
        Me.txtTimeBreak.Location = New System.Drawing.Point(232, 14)
        Me.txtTimeBreak.Name = "txtTimeBreak"
        Me.txtTimeBreak.Size = New System.Drawing.Size(32, 20)
        Me.txtTimeBreak.TabIndex = 5
        Me.txtTimeBreak.Text = "60"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(200, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "พัก"
        '
        'txtTH
        '
        Me.txtTH.Location = New System.Drawing.Point(160, 14)
        Me.txtTH.Name = "txtTH"
        Me.txtTH.Size = New System.Drawing.Size(32, 20)
        Me.txtTH.TabIndex = 3
        Me.txtTH.Text = "8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(104, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ชม.ทำงาน"
        '
        'txtTDay
        '
        Me.txtTDay.Location = New System.Drawing.Point(64, 13)
        Me.txtTDay.Name = "txtTDay"
        Me.txtTDay.Size = New System.Drawing.Size(32, 20)
        Me.txtTDay.TabIndex = 1
        Me.txtTDay.Text = "26"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "วันทำงาน"
        '
        'ccbSelect
        '
        Me.ccbSelect.BindableValue = New Date(2005, 2, 14, 0, 0, 0, 0)
        '
        'ccbSelect.DropDownCalendar
        '
        Me.ccbSelect.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccbSelect.DropDownCalendar.Name = ""
        Me.ccbSelect.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccbSelect.DropDownCalendar.TabIndex = 0
        Me.ccbSelect.Location = New System.Drawing.Point(160, 357)
        Me.ccbSelect.Name = "ccbSelect"
        Me.ccbSelect.Size = New System.Drawing.Size(136, 20)
        Me.ccbSelect.TabIndex = 422
        Me.ccbSelect.Value = New Date(2005, 2, 14, 0, 0, 0, 0)
        '
        'cry1
        '
        Me.cry1.Enabled = True
        Me.cry1.Location = New System.Drawing.Point(160, 192)
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry1.Size = New System.Drawing.Size(28, 28)
        Me.cry1.TabIndex = 421
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.ccbYear)
        Me.GroupBox6.Location = New System.Drawing.Point(328, 480)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(304, 40)
        Me.GroupBox6.TabIndex = 37
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "เลือกช่วงวันที่"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "ปี"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ccbYear
        '
        Me.ccbYear.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccbYear.CustomFormat = "yyyy"
        Me.ccbYear.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        'ccbYear.DropDownCalendar
        '
        Me.ccbYear.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccbYear.DropDownCalendar.Name = ""
        Me.ccbYear.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccbYear.DropDownCalendar.TabIndex = 0
        Me.ccbYear.Location = New System.Drawing.Point(40, 15)
        Me.ccbYear.Name = "ccbYear"
        Me.ccbYear.ShowDropDown = False
        Me.ccbYear.ShowUpDown = True
        Me.ccbYear.Size = New System.Drawing.Size(72, 20)
        Me.ccbYear.TabIndex = 31
        Me.ccbYear.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'txtReportName
        '
        Me.txtReportName.Location = New System.Drawing.Point(8, 376)
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New System.Drawing.Size(536, 20)
        Me.txtReportName.TabIndex = 36
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.RadioButton2)
        Me.GroupBox5.Controls.Add(Me.rdoTorE)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 344)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 46)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "รายงานภาษา"
        Me.GroupBox5.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(120, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(72, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "อังกฤษ"
        '
        'rdoTorE
        '
        Me.rdoTorE.Checked = True
        Me.rdoTorE.Location = New System.Drawing.Point(32, 16)
        Me.rdoTorE.Name = "rdoTorE"
        Me.rdoTorE.Size = New System.Drawing.Size(72, 16)
        Me.rdoTorE.TabIndex = 0
        Me.rdoTorE.TabStop = True
        Me.rdoTorE.Text = "ไทย"
        '
        'cknewp3
        '
        Me.cknewp3.BackColor = System.Drawing.Color.Transparent
        Me.cknewp3.Location = New System.Drawing.Point(8, 240)
        Me.cknewp3.Name = "cknewp3"
        Me.cknewp3.Size = New System.Drawing.Size(192, 28)
        Me.cknewp3.TabIndex = 34
        Me.cknewp3.Text = "ขึ้นหน้าใหม่ กลุ่ม 3"
        Me.cknewp3.UseVisualStyleBackColor = False
        '
        'cknewp2
        '
        Me.cknewp2.BackColor = System.Drawing.Color.Transparent
        Me.cknewp2.Location = New System.Drawing.Point(8, 216)
        Me.cknewp2.Name = "cknewp2"
        Me.cknewp2.Size = New System.Drawing.Size(184, 33)
        Me.cknewp2.TabIndex = 33
        Me.cknewp2.Text = "ขึ้นหน้าใหม่ กลุ่ม 2"
        Me.cknewp2.UseVisualStyleBackColor = False
        '
        'cknewp1
        '
        Me.cknewp1.BackColor = System.Drawing.Color.Transparent
        Me.cknewp1.Location = New System.Drawing.Point(8, 192)
        Me.cknewp1.Name = "cknewp1"
        Me.cknewp1.Size = New System.Drawing.Size(176, 32)
        Me.cknewp1.TabIndex = 32
        Me.cknewp1.Text = "ขึ้นหน้าใหม่ กลุ่ม 1"
        Me.cknewp1.UseVisualStyleBackColor = False
        '
        'ck_Detail
        '
        Me.ck_Detail.BackColor = System.Drawing.Color.Transparent
        Me.ck_Detail.Location = New System.Drawing.Point(224, 288)
        Me.ck_Detail.Name = "ck_Detail"
        Me.ck_Detail.Size = New System.Drawing.Size(104, 32)
        Me.ck_Detail.TabIndex = 30
        Me.ck_Detail.Text = "แสดงรายละเอียด"
        Me.ck_Detail.UseVisualStyleBackColor = False
        Me.ck_Detail.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Location = New System.Drawing.Point(328, 408)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 56)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "เลือกช่วงวันที่"
        Me.GroupBox2.Visible = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(8, 12)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(115, 17)
        Me.CheckBox9.TabIndex = 2
        Me.CheckBox9.Text = "เลือกช่วงวันที่อบรม"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.mcc_GroupReport)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 120)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(553, 46)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "การจัดกลุ่มข้อมูล"
        '
        'mcc_GroupReport
        '
        Me.mcc_GroupReport.BackColor = System.Drawing.SystemColors.Window
        Me.mcc_GroupReport.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout10.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
        Me.mcc_GroupReport.DesignTimeLayout = GridEXLayout10
        Me.mcc_GroupReport.DisplayMember = "P_Name"
        Me.mcc_GroupReport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mcc_GroupReport.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.mcc_GroupReport.Location = New System.Drawing.Point(8, 16)
        Me.mcc_GroupReport.Name = "mcc_GroupReport"
        Me.mcc_GroupReport.Size = New System.Drawing.Size(508, 20)
        Me.mcc_GroupReport.TabIndex = 28
        Me.mcc_GroupReport.ValueMember = "ID_GroupReport"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(521, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 20)
        Me.Button3.TabIndex = 27
        Me.Button3.Text = "..."
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.MultiColumnCombo7)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.CheckBox7)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Mcccaserpt)
        Me.GroupBox4.Controls.Add(Me.ccb2)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.ccb1)
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox13)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.mccMonth1)
        Me.GroupBox4.Controls.Add(Me.ccmYear1)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.ccmPeriod1)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.mccMonth)
        Me.GroupBox4.Controls.Add(Me.ccmYear)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.ccmPeriod)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 376)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 112)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        '
        'MultiColumnCombo7
        '
        Me.MultiColumnCombo7.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo7.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout11.LayoutString = resources.GetString("GridEXLayout11.LayoutString")
        Me.MultiColumnCombo7.DesignTimeLayout = GridEXLayout11
        Me.MultiColumnCombo7.DisplayMember = "patern_name"
        Me.MultiColumnCombo7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo7.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo7.Location = New System.Drawing.Point(274, 49)
        Me.MultiColumnCombo7.Name = "MultiColumnCombo7"
        Me.MultiColumnCombo7.Size = New System.Drawing.Size(19, 20)
        Me.MultiColumnCombo7.TabIndex = 435
        Me.MultiColumnCombo7.ValueMember = "patern_name"
        Me.MultiColumnCombo7.Visible = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(146, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(113, 16)
        Me.Label23.TabIndex = 431
        Me.Label23.Text = "เลือกช่วงวันที่อบรม"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(94, 75)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(201, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(9, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 16)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "หมายเหตุ"
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(6, 68)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(112, 24)
        Me.CheckBox7.TabIndex = 433
        Me.CheckBox7.Text = "Type of Traininng"
        Me.CheckBox7.UseVisualStyleBackColor = False
        Me.CheckBox7.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(6, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 23)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "ชื่อหลักสูตร"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(94, 50)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(201, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Mcccaserpt
        '
        Me.Mcccaserpt.BackColor = System.Drawing.SystemColors.Window
        Me.Mcccaserpt.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout12.LayoutString = resources.GetString("GridEXLayout12.LayoutString")
        Me.Mcccaserpt.DesignTimeLayout = GridEXLayout12
        Me.Mcccaserpt.DisplayMember = "M_Name"
        Me.Mcccaserpt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mcccaserpt.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.Mcccaserpt.Location = New System.Drawing.Point(11, 24)
        Me.Mcccaserpt.Name = "Mcccaserpt"
        Me.Mcccaserpt.Size = New System.Drawing.Size(73, 20)
        Me.Mcccaserpt.TabIndex = 430
        Me.Mcccaserpt.ValueMember = "ID"
        '
        'ccb2
        '
        Me.ccb2.BindableValue = New Date(2004, 12, 2, 0, 0, 0, 0)
        '
        'ccb2.DropDownCalendar
        '
        Me.ccb2.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccb2.DropDownCalendar.Name = ""
        Me.ccb2.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccb2.DropDownCalendar.TabIndex = 0
        Me.ccb2.Enabled = False
        Me.ccb2.Location = New System.Drawing.Point(195, 24)
        Me.ccb2.Name = "ccb2"
        Me.ccb2.Size = New System.Drawing.Size(102, 20)
        Me.ccb2.TabIndex = 1
        Me.ccb2.Value = New Date(2004, 12, 2, 0, 0, 0, 0)
        Me.ccb2.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(13, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 430
        Me.Label22.Text = "เงื่อนไข"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ccb1
        '
        Me.ccb1.BindableValue = New Date(2004, 12, 2, 0, 0, 0, 0)
        '
        'ccb1.DropDownCalendar
        '
        Me.ccb1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccb1.DropDownCalendar.Name = ""
        Me.ccb1.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccb1.DropDownCalendar.TabIndex = 0
        Me.ccb1.Enabled = False
        Me.ccb1.Location = New System.Drawing.Point(94, 24)
        Me.ccb1.Name = "ccb1"
        Me.ccb1.Size = New System.Drawing.Size(98, 20)
        Me.ccb1.TabIndex = 0
        Me.ccb1.Value = New Date(2004, 12, 2, 0, 0, 0, 0)
        Me.ccb1.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(16, 50)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(53, 24)
        Me.CheckBox5.TabIndex = 428
        Me.CheckBox5.Text = "เฉพาะคนลาออก"
        Me.CheckBox5.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 90)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(88, 32)
        Me.GroupBox13.TabIndex = 427
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Visible = False
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout13.LayoutString = resources.GetString("GridEXLayout13.LayoutString")
        Me.MultiColumnCombo1.DesignTimeLayout = GridEXLayout13
        Me.MultiColumnCombo1.DisplayMember = "year"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(3, 4)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(72, 20)
        Me.MultiColumnCombo1.TabIndex = 426
        Me.MultiColumnCombo1.ValueMember = "year"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(200, 88)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(104, 16)
        Me.CheckBox1.TabIndex = 46
        Me.CheckBox1.Text = "ค้นหาตามตัวอักษร"
        Me.CheckBox1.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(210, 52)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(104, 24)
        Me.CheckBox2.TabIndex = 45
        Me.CheckBox2.Text = "เฉพาะเดือน"
        Me.CheckBox2.UseVisualStyleBackColor = False
        Me.CheckBox2.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(104, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "เดือน"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "ปี"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'mccMonth1
        '
        Me.mccMonth1.BackColor = System.Drawing.SystemColors.Window
        Me.mccMonth1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout14.LayoutString = resources.GetString("GridEXLayout14.LayoutString")
        Me.mccMonth1.DesignTimeLayout = GridEXLayout14
        Me.mccMonth1.DisplayMember = "M_Name"
        Me.mccMonth1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccMonth1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.mccMonth1.Location = New System.Drawing.Point(104, 88)
        Me.mccMonth1.Name = "mccMonth1"
        Me.mccMonth1.Size = New System.Drawing.Size(112, 20)
        Me.mccMonth1.TabIndex = 39
        Me.mccMonth1.ValueMember = "ID"
        Me.mccMonth1.Visible = False
        '
        'ccmYear1
        '
        Me.ccmYear1.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccmYear1.CustomFormat = "yyyy"
        Me.ccmYear1.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        'ccmYear1.DropDownCalendar
        '
        Me.ccmYear1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccmYear1.DropDownCalendar.Name = ""
        Me.ccmYear1.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccmYear1.DropDownCalendar.TabIndex = 0
        Me.ccmYear1.Location = New System.Drawing.Point(32, 88)
        Me.ccmYear1.Name = "ccmYear1"
        Me.ccmYear1.ShowDropDown = False
        Me.ccmYear1.ShowUpDown = True
        Me.ccmYear1.Size = New System.Drawing.Size(64, 20)
        Me.ccmYear1.TabIndex = 38
        Me.ccmYear1.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccmYear1.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(216, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "งวด"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'ccmPeriod1
        '
        Me.ccmPeriod1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ccmPeriod1.Location = New System.Drawing.Point(224, 76)
        Me.ccmPeriod1.Name = "ccmPeriod1"
        Me.ccmPeriod1.Size = New System.Drawing.Size(72, 21)
        Me.ccmPeriod1.TabIndex = 43
        Me.ccmPeriod1.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(178, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "เดือน"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(101, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "ปี"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'mccMonth
        '
        Me.mccMonth.BackColor = System.Drawing.SystemColors.Window
        Me.mccMonth.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout15.LayoutString = resources.GetString("GridEXLayout15.LayoutString")
        Me.mccMonth.DesignTimeLayout = GridEXLayout15
        Me.mccMonth.DisplayMember = "M_Name"
        Me.mccMonth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccMonth.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.mccMonth.Location = New System.Drawing.Point(181, 24)
        Me.mccMonth.Name = "mccMonth"
        Me.mccMonth.Size = New System.Drawing.Size(112, 20)
        Me.mccMonth.TabIndex = 2
        Me.mccMonth.ValueMember = "ID"
        Me.mccMonth.Visible = False
        '
        'ccmYear
        '
        Me.ccmYear.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccmYear.CustomFormat = "yyyy"
        Me.ccmYear.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        'ccmYear.DropDownCalendar
        '
        Me.ccmYear.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccmYear.DropDownCalendar.Name = ""
        Me.ccmYear.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccmYear.DropDownCalendar.TabIndex = 0
        Me.ccmYear.Location = New System.Drawing.Point(94, 24)
        Me.ccmYear.Name = "ccmYear"
        Me.ccmYear.ShowDropDown = False
        Me.ccmYear.ShowUpDown = True
        Me.ccmYear.Size = New System.Drawing.Size(64, 20)
        Me.ccmYear.TabIndex = 1
        Me.ccmYear.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccmYear.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(217, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "งวด"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'ccmPeriod
        '
        Me.ccmPeriod.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ccmPeriod.Location = New System.Drawing.Point(221, 36)
        Me.ccmPeriod.Name = "ccmPeriod"
        Me.ccmPeriod.Size = New System.Drawing.Size(72, 21)
        Me.ccmPeriod.TabIndex = 37
        Me.ccmPeriod.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Location = New System.Drawing.Point(32, 64)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(64, 32)
        Me.CheckBox4.TabIndex = 425
        Me.CheckBox4.Text = "เข้าอบรมแล้ว"
        Me.CheckBox4.UseVisualStyleBackColor = False
        Me.CheckBox4.Visible = False
        '
        'FrmReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(571, 350)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.MaximizeBox = False
        Me.Name = "FrmReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดเงือนไขรายงาน"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.XpGradientPanel1.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.gexLoanDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.XpGradientPanel2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents XpGradientPanel2 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents ccbSelect As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccbYear As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccmPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents ck_Detail As System.Windows.Forms.CheckBox
    Friend WithEvents cknewp1 As System.Windows.Forms.CheckBox
    Friend WithEvents cknewp2 As System.Windows.Forms.CheckBox
    Friend WithEvents cknewp3 As System.Windows.Forms.CheckBox
    Friend WithEvents mccSelect As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents rdoTorE As System.Windows.Forms.RadioButton
    Friend WithEvents txtReportName As System.Windows.Forms.TextBox
    Friend WithEvents txtTDay As System.Windows.Forms.TextBox
    Friend WithEvents txtTH As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeBreak As System.Windows.Forms.TextBox
End Class
