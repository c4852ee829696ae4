<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportNew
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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents mcc_GroupReport As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cknewp1 As System.Windows.Forms.CheckBox
    Friend WithEvents cknewp2 As System.Windows.Forms.CheckBox
    Friend WithEvents cknewp3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTorE As System.Windows.Forms.RadioButton
    Public WithEvents cry1 As AxCrystal.AxCrystalReport
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTimeBreak As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTH As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTDay As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents gexLoanDetail As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ccb2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccb1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportNew))
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.mcc_GroupReport = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button3 = New System.Windows.Forms.Button
        Me.cknewp1 = New System.Windows.Forms.CheckBox
        Me.cknewp2 = New System.Windows.Forms.CheckBox
        Me.cknewp3 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.rdoTorE = New System.Windows.Forms.RadioButton
        Me.cry1 = New AxCrystal.AxCrystalReport
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTimeBreak = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTH = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTDay = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.gexLoanDetail = New Janus.Windows.GridEX.GridEX
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ccb2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.ccb1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.gexLoanDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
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
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.mcc_GroupReport.DesignTimeLayout = GridEXLayout1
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
        'cknewp1
        '
        Me.cknewp1.BackColor = System.Drawing.Color.Transparent
        Me.cknewp1.Location = New System.Drawing.Point(8, 192)
        Me.cknewp1.Name = "cknewp1"
        Me.cknewp1.Size = New System.Drawing.Size(176, 32)
        Me.cknewp1.TabIndex = 32
        Me.cknewp1.Text = "ขึ้นหน้าใหม่ กลุ่ม 1"
        Me.cknewp1.UseVisualStyleBackColor = False
        Me.cknewp1.Visible = False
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
        Me.cknewp2.Visible = False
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
        Me.cknewp3.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.RadioButton2)
        Me.GroupBox5.Controls.Add(Me.rdoTorE)
        Me.GroupBox5.Location = New System.Drawing.Point(85, 387)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(222, 55)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "รายงานภาษา"
        Me.GroupBox5.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(120, 22)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(72, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "อังกฤษ"
        '
        'rdoTorE
        '
        Me.rdoTorE.Checked = True
        Me.rdoTorE.Location = New System.Drawing.Point(24, 22)
        Me.rdoTorE.Name = "rdoTorE"
        Me.rdoTorE.Size = New System.Drawing.Size(72, 16)
        Me.rdoTorE.TabIndex = 0
        Me.rdoTorE.TabStop = True
        Me.rdoTorE.Text = "ไทย"
        '
        'cry1
        '
        Me.cry1.Enabled = True
        Me.cry1.Location = New System.Drawing.Point(178, 206)
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry1.Size = New System.Drawing.Size(28, 28)
        Me.cry1.TabIndex = 421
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
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.MccCourse.DesignTimeLayout = GridEXLayout2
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
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.MultiColumnCombo3.DesignTimeLayout = GridEXLayout3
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
        Me.gexLoanDetail.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gexLoanDetail.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gexLoanDetail.BorderStyle = Janus.Windows.GridEX.BorderStyle.FixedSingle
        Me.gexLoanDetail.ColumnAutoResize = True
        Me.gexLoanDetail.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Office2007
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
        Me.gexLoanDetail.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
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
        Me.gexLoanDetail.SelectedFormatStyle.Blend = 0!
        Me.gexLoanDetail.Size = New System.Drawing.Size(532, 102)
        Me.gexLoanDetail.TabIndex = 420
        Me.gexLoanDetail.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.Button1)
        Me.GroupBox11.Controls.Add(Me.Button2)
        Me.GroupBox11.Location = New System.Drawing.Point(320, 258)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(241, 55)
        Me.GroupBox11.TabIndex = 428
        Me.GroupBox11.TabStop = False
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
        'CheckBox10
        '
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.Location = New System.Drawing.Point(8, 168)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(176, 32)
        Me.CheckBox10.TabIndex = 440
        Me.CheckBox10.Text = "แสดงพนักงานลาออก"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox4)
        Me.XpGradientPanel1.Controls.Add(Me.CheckBox1)
        Me.XpGradientPanel1.Controls.Add(Me.CheckBox10)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox11)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox10)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox8)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.cry1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox5)
        Me.XpGradientPanel1.Controls.Add(Me.cknewp3)
        Me.XpGradientPanel1.Controls.Add(Me.cknewp2)
        Me.XpGradientPanel1.Controls.Add(Me.cknewp1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox3)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(569, 319)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.ccb2)
        Me.GroupBox4.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox4.Controls.Add(Me.ccb1)
        Me.GroupBox4.Location = New System.Drawing.Point(320, 172)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(241, 89)
        Me.GroupBox4.TabIndex = 442
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ช่วงวันที่การฝึกอบรม"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(10, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 444
        Me.Label2.Text = "ชื่อหลักสูตร"
        '
        'ccb2
        '
        Me.ccb2.BindableValue = New Date(2004, 12, 2, 0, 0, 0, 0)
        '
        '
        '
        Me.ccb2.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccb2.DropDownCalendar.Name = ""
        Me.ccb2.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccb2.DropDownCalendar.TabIndex = 0
        Me.ccb2.Location = New System.Drawing.Point(124, 22)
        Me.ccb2.Name = "ccb2"
        Me.ccb2.Size = New System.Drawing.Size(109, 20)
        Me.ccb2.TabIndex = 1
        Me.ccb2.Value = New Date(2004, 12, 2, 0, 0, 0, 0)
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.MultiColumnCombo1.DesignTimeLayout = GridEXLayout5
        Me.MultiColumnCombo1.DisplayMember = "Patern_Name"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(9, 64)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(224, 20)
        Me.MultiColumnCombo1.TabIndex = 443
        Me.MultiColumnCombo1.ValueMember = "Patern_Name"
        '
        'ccb1
        '
        Me.ccb1.BindableValue = New Date(2004, 12, 2, 0, 0, 0, 0)
        '
        '
        '
        Me.ccb1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccb1.DropDownCalendar.Name = ""
        Me.ccb1.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccb1.DropDownCalendar.TabIndex = 0
        Me.ccb1.Location = New System.Drawing.Point(11, 22)
        Me.ccb1.Name = "ccb1"
        Me.ccb1.Size = New System.Drawing.Size(109, 20)
        Me.ccb1.TabIndex = 0
        Me.ccb1.Value = New Date(2004, 12, 2, 0, 0, 0, 0)
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(8, 265)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(176, 32)
        Me.CheckBox1.TabIndex = 441
        Me.CheckBox1.Text = "ขึ้นหน้าใหม่ ตามพนักงาน"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'FrmReportNew
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(569, 319)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.MaximizeBox = False
        Me.Name = "FrmReportNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดเงือนไขรายงาน"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.gexLoanDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
