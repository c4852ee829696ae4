<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGbud
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGbud))
        Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.XpGradientPanel2 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Fdate = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Button5 = New System.Windows.Forms.Button
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Caltimeend = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Caltime = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CalendarCombo2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.ccmYear = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.mccMonth = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.fdateend = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.XpGradientPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.fdateend)
        Me.XpGradientPanel1.Controls.Add(Me.Button5)
        Me.XpGradientPanel1.Controls.Add(Me.Fdate)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(405, 228)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.MediumPurple
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.XpGradientPanel2)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo2)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox1.Controls.Add(Me.ccmYear)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.mccMonth)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(394, 225)
        Me.GroupBox1.TabIndex = 427
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label8.Location = New System.Drawing.Point(2, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(383, 22)
        Me.Label8.TabIndex = 437
        Me.Label8.Text = "ข้อมูลการฝึกอบรม,จำนวนผู้อบรม,การรับรองหลักสูตรจากกรมพัฒนาฝีมือแรงงาน"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'XpGradientPanel2
        '
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox6)
        Me.XpGradientPanel2.Controls.Add(Me.Caltimeend)
        Me.XpGradientPanel2.Controls.Add(Me.Caltime)
        Me.XpGradientPanel2.Controls.Add(Me.Label5)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox5)
        Me.XpGradientPanel2.Controls.Add(Me.Label4)
        Me.XpGradientPanel2.Controls.Add(Me.CalendarCombo2)
        Me.XpGradientPanel2.Controls.Add(Me.CalendarCombo1)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox4)
        Me.XpGradientPanel2.Controls.Add(Me.Button3)
        Me.XpGradientPanel2.Controls.Add(Me.Button4)
        Me.XpGradientPanel2.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel2.Location = New System.Drawing.Point(-5, 86)
        Me.XpGradientPanel2.Name = "XpGradientPanel2"
        Me.XpGradientPanel2.Size = New System.Drawing.Size(402, 145)
        Me.XpGradientPanel2.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel2.TabIndex = 436
        Me.XpGradientPanel2.Visible = False
        '
        'Fdate
        '
        Me.Fdate.BackColor = System.Drawing.Color.White
        Me.Fdate.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.Fdate.CustomFormat = "dd/MMM/yyyy"
        Me.Fdate.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.Fdate.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Fdate.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Fdate.DropDownCalendar.Name = ""
        Me.Fdate.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.Fdate.DropDownCalendar.TabIndex = 0
        Me.Fdate.Location = New System.Drawing.Point(17, 275)
        Me.Fdate.Name = "Fdate"
        Me.Fdate.Nullable = True
        Me.Fdate.Size = New System.Drawing.Size(120, 20)
        Me.Fdate.TabIndex = 449
        Me.Fdate.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(298, 275)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 24)
        Me.Button5.TabIndex = 448
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.Location = New System.Drawing.Point(9, 67)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(299, 22)
        Me.CheckBox6.TabIndex = 447
        Me.CheckBox6.Text = "เฉพาะหลักสูตรที่นำส่งกรมพัฒนาฝีมือแรงงาน"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'Caltimeend
        '
        Me.Caltimeend.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.Caltimeend.CustomFormat = "HH:mm"
        Me.Caltimeend.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.Caltimeend.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltimeend.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Caltimeend.DropDownCalendar.Name = ""
        Me.Caltimeend.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltimeend.DropDownCalendar.TabIndex = 0
        Me.Caltimeend.Enabled = False
        Me.Caltimeend.Location = New System.Drawing.Point(225, 39)
        Me.Caltimeend.Name = "Caltimeend"
        Me.Caltimeend.Nullable = True
        Me.Caltimeend.ShowDropDown = False
        Me.Caltimeend.Size = New System.Drawing.Size(48, 20)
        Me.Caltimeend.TabIndex = 445
        Me.Caltimeend.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'Caltime
        '
        Me.Caltime.BackColor = System.Drawing.Color.White
        Me.Caltime.BindableValue = New Date(2005, 1, 7, 0, 0, 0, 0)
        Me.Caltime.CustomFormat = "HH:mm"
        Me.Caltime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.Caltime.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltime.DropDownCalendar.Location = New System.Drawing.Point(15, 35)
        Me.Caltime.DropDownCalendar.Name = ""
        Me.Caltime.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltime.DropDownCalendar.TabIndex = 0
        Me.Caltime.Enabled = False
        Me.Caltime.Location = New System.Drawing.Point(121, 39)
        Me.Caltime.Name = "Caltime"
        Me.Caltime.Nullable = True
        Me.Caltime.ShowDropDown = False
        Me.Caltime.Size = New System.Drawing.Size(48, 20)
        Me.Caltime.TabIndex = 444
        Me.Caltime.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(177, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 446
        Me.Label5.Text = "ถึงเวลา"
        '
        'CheckBox5
        '
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Location = New System.Drawing.Point(9, 39)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(114, 22)
        Me.CheckBox5.TabIndex = 443
        Me.CheckBox5.Text = "ช่วงเวลาเริ่มอบรม"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(187, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 18)
        Me.Label4.TabIndex = 442
        Me.Label4.Text = "ถึง"
        '
        'CalendarCombo2
        '
        Me.CalendarCombo2.BindableValue = New Date(2004, 12, 14, 0, 0, 0, 0)
        Me.CalendarCombo2.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo2.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.CalendarCombo2.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo2.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo2.DropDownCalendar.Name = ""
        Me.CalendarCombo2.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo2.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo2.Enabled = False
        Me.CalendarCombo2.Location = New System.Drawing.Point(221, 13)
        Me.CalendarCombo2.Name = "CalendarCombo2"
        Me.CalendarCombo2.Nullable = True
        Me.CalendarCombo2.ShowNullButton = True
        Me.CalendarCombo2.ShowTodayButton = False
        Me.CalendarCombo2.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo2.TabIndex = 441
        Me.CalendarCombo2.Value = New Date(2004, 12, 14, 0, 0, 0, 0)
        '
        'CalendarCombo1
        '
        Me.CalendarCombo1.BindableValue = New Date(2004, 12, 14, 0, 0, 0, 0)
        Me.CalendarCombo1.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo1.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.CalendarCombo1.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo1.DropDownCalendar.Name = ""
        Me.CalendarCombo1.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo1.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo1.Enabled = False
        Me.CalendarCombo1.Location = New System.Drawing.Point(74, 13)
        Me.CalendarCombo1.Name = "CalendarCombo1"
        Me.CalendarCombo1.Nullable = True
        Me.CalendarCombo1.ShowNullButton = True
        Me.CalendarCombo1.Size = New System.Drawing.Size(107, 20)
        Me.CalendarCombo1.TabIndex = 440
        Me.CalendarCombo1.Value = New Date(2004, 12, 14, 0, 0, 0, 0)
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Location = New System.Drawing.Point(9, 11)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(59, 22)
        Me.CheckBox4.TabIndex = 439
        Me.CheckBox4.Text = "ช่วงวัน"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(119, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 32)
        Me.Button3.TabIndex = 53
        Me.Button3.Text = "ดูก่อนพิมพ์"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(225, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(86, 32)
        Me.Button4.TabIndex = 54
        Me.Button4.Text = "ออก"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 168)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 432
        Me.Label15.Text = "ครั้งที่"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Goldenrod
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(324, 28)
        Me.GroupBox2.TabIndex = 435
        Me.GroupBox2.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Location = New System.Drawing.Point(215, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(96, 22)
        Me.CheckBox3.TabIndex = 434
        Me.CheckBox3.Text = "เฉพาะหลักสูตร"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(105, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(104, 24)
        Me.CheckBox2.TabIndex = 50
        Me.CheckBox2.Text = "เฉพาะเดือน"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(2, 6)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox1.TabIndex = 424
        Me.CheckBox1.Text = "รวมทั้งหมด"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 429
        Me.Label3.Text = "หลักสูตร"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(113, 168)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(40, 20)
        Me.TextBox3.TabIndex = 433
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 426
        Me.Label1.Text = "งบประมาณปี"
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.MultiColumnCombo3.DesignTimeLayout = GridEXLayout5
        Me.MultiColumnCombo3.DisplayMember = "Patern_Name"
        Me.MultiColumnCombo3.Enabled = False
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(113, 142)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(192, 20)
        Me.MultiColumnCombo3.TabIndex = 430
        Me.MultiColumnCombo3.ValueMember = "patern_name"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 428
        Me.Label2.Text = "เลือกข้อมูล"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.MultiColumnCombo2.DesignTimeLayout = GridEXLayout6
        Me.MultiColumnCombo2.DisplayMember = "tblLabelT"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(112, 5)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(192, 20)
        Me.MultiColumnCombo2.TabIndex = 427
        Me.MultiColumnCombo2.ValueMember = "id"
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.MultiColumnCombo1.DesignTimeLayout = GridEXLayout7
        Me.MultiColumnCombo1.DisplayMember = "oy"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(114, 86)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(192, 20)
        Me.MultiColumnCombo1.TabIndex = 425
        Me.MultiColumnCombo1.ValueMember = "oy"
        '
        'ccmYear
        '
        Me.ccmYear.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccmYear.CustomFormat = "yyyy"
        Me.ccmYear.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.ccmYear.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccmYear.DropDownCalendar.Name = ""
        Me.ccmYear.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccmYear.DropDownCalendar.TabIndex = 0
        Me.ccmYear.Location = New System.Drawing.Point(112, 30)
        Me.ccmYear.Name = "ccmYear"
        Me.ccmYear.ShowDropDown = False
        Me.ccmYear.ShowUpDown = True
        Me.ccmYear.Size = New System.Drawing.Size(192, 20)
        Me.ccmYear.TabIndex = 46
        Me.ccmYear.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(111, 190)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "ดูก่อนพิมพ์"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(8, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "ปีที่อบรม"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(217, 190)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 32)
        Me.Button2.TabIndex = 52
        Me.Button2.Text = "ออก"
        '
        'mccMonth
        '
        Me.mccMonth.BackColor = System.Drawing.SystemColors.Window
        Me.mccMonth.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.mccMonth.DesignTimeLayout = GridEXLayout8
        Me.mccMonth.DisplayMember = "M_Name"
        Me.mccMonth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccMonth.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.mccMonth.Location = New System.Drawing.Point(112, 57)
        Me.mccMonth.Name = "mccMonth"
        Me.mccMonth.Size = New System.Drawing.Size(192, 20)
        Me.mccMonth.TabIndex = 47
        Me.mccMonth.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(8, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "เดือน"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fdateend
        '
        Me.fdateend.BackColor = System.Drawing.Color.White
        Me.fdateend.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.fdateend.CustomFormat = "dd/MMM/yyyy"
        Me.fdateend.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.fdateend.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.fdateend.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.fdateend.DropDownCalendar.Name = ""
        Me.fdateend.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.fdateend.DropDownCalendar.TabIndex = 0
        Me.fdateend.Location = New System.Drawing.Point(156, 275)
        Me.fdateend.Name = "fdateend"
        Me.fdateend.Nullable = True
        Me.fdateend.Size = New System.Drawing.Size(120, 20)
        Me.fdateend.TabIndex = 450
        Me.fdateend.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'FrmGbud
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 228)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.MaximizeBox = False
        Me.Name = "FrmGbud"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.XpGradientPanel2.ResumeLayout(False)
        Me.XpGradientPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ccmYear As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents mccMonth As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents XpGradientPanel2 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CalendarCombo1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Caltimeend As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Caltime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Fdate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents fdateend As Janus.Windows.CalendarCombo.CalendarCombo
End Class
