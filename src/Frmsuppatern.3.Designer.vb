Partial Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmsuppatern))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.cry3 = New AxCrystal.AxCrystalReport
        Me.Button11 = New System.Windows.Forms.Button
        Me.XpGradientPanel2 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Label22 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.CalendarCombo2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label24 = New System.Windows.Forms.Label
        Me.mccSelect = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ccmYear1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label13 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CalendarCombo1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo3 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.cry2 = New AxCrystal.AxCrystalReport
        Me.cry1 = New AxCrystal.AxCrystalReport
        Me.Button12 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.XpGradientPanel1.SuspendLayout()
        CType(Me.cry3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel2.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cry2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.Button14)
        Me.XpGradientPanel1.Controls.Add(Me.Label25)
        Me.XpGradientPanel1.Controls.Add(Me.cry3)
        Me.XpGradientPanel1.Controls.Add(Me.Button11)
        Me.XpGradientPanel1.Controls.Add(Me.XpGradientPanel2)
        Me.XpGradientPanel1.Controls.Add(Me.CalendarCombo1)
        Me.XpGradientPanel1.Controls.Add(Me.CalendarCombo3)
        Me.XpGradientPanel1.Controls.Add(Me.Label10)
        Me.XpGradientPanel1.Controls.Add(Me.Label9)
        Me.XpGradientPanel1.Controls.Add(Me.Label8)
        Me.XpGradientPanel1.Controls.Add(Me.TextBox8)
        Me.XpGradientPanel1.Controls.Add(Me.GridEX2)
        Me.XpGradientPanel1.Controls.Add(Me.Button27)
        Me.XpGradientPanel1.Controls.Add(Me.Button6)
        Me.XpGradientPanel1.Controls.Add(Me.Button5)
        Me.XpGradientPanel1.Controls.Add(Me.Button3)
        Me.XpGradientPanel1.Controls.Add(Me.GridEX1)
        Me.XpGradientPanel1.Controls.Add(Me.Button9)
        Me.XpGradientPanel1.Controls.Add(Me.Button4)
        Me.XpGradientPanel1.Controls.Add(Me.Button1)
        Me.XpGradientPanel1.Controls.Add(Me.cry2)
        Me.XpGradientPanel1.Controls.Add(Me.cry1)
        Me.XpGradientPanel1.Controls.Add(Me.Button12)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(652, 630)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.Location = New System.Drawing.Point(181, 589)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(163, 37)
        Me.Button14.TabIndex = 461
        Me.Button14.Text = "พิมพ์เอกสารแนบ รายการฝึกเปลี่ยนสาขาอาชีพ"
        Me.Button14.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.Brown
        Me.Label25.Location = New System.Drawing.Point(656, 515)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(448, 16)
        Me.Label25.TabIndex = 456
        Me.Label25.Text = "กำหนดเลือกเป็นช่วงเดือนเหลักสูตรที่จะแสดงต้องมี ชื่อเดียวกันมากกว่า1 หลักสูตรขึ" & _
            "้นไป ในตารางข้างล่าง"
        '
        'cry3
        '
        Me.cry3.Enabled = True
        Me.cry3.Location = New System.Drawing.Point(1281, 153)
        Me.cry3.Name = "cry3"
        Me.cry3.OcxState = CType(resources.GetObject("cry3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry3.Size = New System.Drawing.Size(28, 28)
        Me.cry3.TabIndex = 455
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.Location = New System.Drawing.Point(866, 443)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(184, 24)
        Me.Button11.TabIndex = 425
        Me.Button11.Text = "ยืนยันเมื่อยื่น สท2 เรียบร้อย"
        Me.Button11.Visible = False
        '
        'XpGradientPanel2
        '
        Me.XpGradientPanel2.Controls.Add(Me.Label22)
        Me.XpGradientPanel2.Controls.Add(Me.RadioButton2)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox28)
        Me.XpGradientPanel2.Controls.Add(Me.RadioButton1)
        Me.XpGradientPanel2.Controls.Add(Me.Label29)
        Me.XpGradientPanel2.Controls.Add(Me.Label21)
        Me.XpGradientPanel2.Controls.Add(Me.Label32)
        Me.XpGradientPanel2.Controls.Add(Me.Label20)
        Me.XpGradientPanel2.Controls.Add(Me.Label28)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox24)
        Me.XpGradientPanel2.Controls.Add(Me.Label31)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox23)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox27)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox30)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox22)
        Me.XpGradientPanel2.Controls.Add(Me.Label30)
        Me.XpGradientPanel2.Controls.Add(Me.CalendarCombo2)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox29)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox21)
        Me.XpGradientPanel2.Controls.Add(Me.Button13)
        Me.XpGradientPanel2.Controls.Add(Me.Label17)
        Me.XpGradientPanel2.Controls.Add(Me.Label12)
        Me.XpGradientPanel2.Controls.Add(Me.Label27)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox20)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox13)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox26)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox12)
        Me.XpGradientPanel2.Controls.Add(Me.Label26)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox11)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox25)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox10)
        Me.XpGradientPanel2.Controls.Add(Me.Button10)
        Me.XpGradientPanel2.Controls.Add(Me.Button8)
        Me.XpGradientPanel2.Controls.Add(Me.MultiColumnCombo1)
        Me.XpGradientPanel2.Controls.Add(Me.Label24)
        Me.XpGradientPanel2.Controls.Add(Me.mccSelect)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox9)
        Me.XpGradientPanel2.Controls.Add(Me.Label23)
        Me.XpGradientPanel2.Controls.Add(Me.Label16)
        Me.XpGradientPanel2.Controls.Add(Me.MultiColumnCombo3)
        Me.XpGradientPanel2.Controls.Add(Me.Button7)
        Me.XpGradientPanel2.Controls.Add(Me.Label15)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox14)
        Me.XpGradientPanel2.Controls.Add(Me.Label18)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox13)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox12)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox11)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox10)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox15)
        Me.XpGradientPanel2.Controls.Add(Me.Label14)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox16)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox2)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox1)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox17)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox3)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox18)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox19)
        Me.XpGradientPanel2.Controls.Add(Me.Label11)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox4)
        Me.XpGradientPanel2.Controls.Add(Me.ccmYear1)
        Me.XpGradientPanel2.Controls.Add(Me.Label13)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox5)
        Me.XpGradientPanel2.Controls.Add(Me.Label7)
        Me.XpGradientPanel2.Controls.Add(Me.TextBox7)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox6)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox8)
        Me.XpGradientPanel2.Controls.Add(Me.CheckBox7)
        Me.XpGradientPanel2.Controls.Add(Me.Label19)
        Me.XpGradientPanel2.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel2.Location = New System.Drawing.Point(5, 1)
        Me.XpGradientPanel2.Name = "XpGradientPanel2"
        Me.XpGradientPanel2.Size = New System.Drawing.Size(641, 479)
        Me.XpGradientPanel2.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel2.TabIndex = 438
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(349, 386)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 13)
        Me.Label22.TabIndex = 469
        Me.Label22.Text = ")"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Location = New System.Drawing.Point(15, 190)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton2.TabIndex = 468
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(129, 384)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(217, 20)
        Me.TextBox28.TabIndex = 460
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Location = New System.Drawing.Point(15, 170)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 467
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(116, 387)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(10, 13)
        Me.Label29.TabIndex = 459
        Me.Label29.Text = "("
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(359, 440)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 450
        Me.Label21.Text = "โทรสารติดต่อ"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(34, 189)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(121, 13)
        Me.Label32.TabIndex = 466
        Me.Label32.Text = "นำส่งแบบเลือกช่วงเดือน"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(359, 410)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 449
        Me.Label20.Text = "เบอร์โทรติดต่อ"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(591, 265)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 16)
        Me.Label28.TabIndex = 457
        Me.Label28.Text = "ฉบับ"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(490, 431)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(136, 20)
        Me.TextBox24.TabIndex = 448
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(11, 119)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 16)
        Me.Label31.TabIndex = 465
        Me.Label31.Text = "ที่อยู่บริษัท"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(489, 408)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(136, 20)
        Me.TextBox23.TabIndex = 447
        '
        'TextBox27
        '
        Me.TextBox27.Enabled = False
        Me.TextBox27.Location = New System.Drawing.Point(551, 264)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(40, 20)
        Me.TextBox27.TabIndex = 458
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox30.Enabled = False
        Me.TextBox30.Location = New System.Drawing.Point(129, 117)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(393, 47)
        Me.TextBox30.TabIndex = 464
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(489, 385)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(136, 20)
        Me.TextBox22.TabIndex = 445
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(528, 119)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 23)
        Me.Label30.TabIndex = 463
        Me.Label30.Text = "หมู่ที่"
        '
        'CalendarCombo2
        '
        Me.CalendarCombo2.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo2.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo2.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo2.DropDownCalendar.Name = ""
        Me.CalendarCombo2.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo2.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo2.Location = New System.Drawing.Point(128, 454)
        Me.CalendarCombo2.Name = "CalendarCombo2"
        Me.CalendarCombo2.Nullable = True
        Me.CalendarCombo2.ShowNullButton = True
        Me.CalendarCombo2.Size = New System.Drawing.Size(120, 20)
        Me.CalendarCombo2.TabIndex = 444
        Me.CalendarCombo2.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(568, 119)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(53, 20)
        Me.TextBox29.TabIndex = 462
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(128, 431)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(215, 20)
        Me.TextBox21.TabIndex = 443
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button13.ImageIndex = 0
        Me.Button13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button13.Location = New System.Drawing.Point(482, 39)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(118, 24)
        Me.Button13.TabIndex = 461
        Me.Button13.Text = "บันทึก"
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(41, 435)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 441
        Me.Label17.Text = "สถานที่ยื่น"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(359, 364)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 440
        Me.Label12.Text = "เรียนเสนอ(บุคคล)"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(591, 322)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 16)
        Me.Label27.TabIndex = 453
        Me.Label27.Text = "ฉบับ"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(490, 362)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(136, 20)
        Me.TextBox20.TabIndex = 26
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox13.Location = New System.Drawing.Point(373, 25)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(260, 17)
        Me.CheckBox13.TabIndex = 438
        Me.CheckBox13.Text = "ส่งไปฝึกอบรมกับสถานศึกษา/สถานฝึกฝีมือแรงงาน"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'TextBox26
        '
        Me.TextBox26.Enabled = False
        Me.TextBox26.Location = New System.Drawing.Point(551, 320)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(40, 20)
        Me.TextBox26.TabIndex = 454
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(129, 26)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox12.TabIndex = 437
        Me.CheckBox12.Text = "ดำเนินการฝึกเอง"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(591, 298)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 16)
        Me.Label26.TabIndex = 425
        Me.Label26.Text = "ฉบับ"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox11.Location = New System.Drawing.Point(373, 8)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(263, 17)
        Me.CheckBox11.TabIndex = 436
        Me.CheckBox11.Text = "ยื่นขอรับความเห็นชอบภายหลังการฝึกอบรมเสร็จสิ้น"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'TextBox25
        '
        Me.TextBox25.Enabled = False
        Me.TextBox25.Location = New System.Drawing.Point(551, 297)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(40, 20)
        Me.TextBox25.TabIndex = 452
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.Location = New System.Drawing.Point(129, 8)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(243, 17)
        Me.CheckBox10.TabIndex = 435
        Me.CheckBox10.Text = "ยื่นขอรับความเห็นชอบก่อนดำเนินการฝึกอบรม"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button10.ImageIndex = 0
        Me.Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button10.Location = New System.Drawing.Point(498, 38)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 24)
        Me.Button10.TabIndex = 434
        Me.Button10.Text = "บันทึก"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button8.ImageIndex = 0
        Me.Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button8.Location = New System.Drawing.Point(331, 92)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(56, 24)
        Me.Button8.TabIndex = 433
        Me.Button8.Text = "บันทึก"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.MultiColumnCombo1.DesignTimeLayout = GridEXLayout1
        Me.MultiColumnCombo1.DisplayMember = "ColName"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(306, 190)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(88, 20)
        Me.MultiColumnCombo1.TabIndex = 431
        Me.MultiColumnCombo1.ValueMember = "colname"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(256, 190)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 16)
        Me.Label24.TabIndex = 430
        Me.Label24.Text = "ถึง"
        '
        'mccSelect
        '
        Me.mccSelect.BackColor = System.Drawing.SystemColors.Window
        Me.mccSelect.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.mccSelect.DesignTimeLayout = GridEXLayout2
        Me.mccSelect.DisplayMember = "ColName"
        Me.mccSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccSelect.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.mccSelect.Location = New System.Drawing.Point(306, 168)
        Me.mccSelect.Name = "mccSelect"
        Me.mccSelect.Size = New System.Drawing.Size(88, 20)
        Me.mccSelect.TabIndex = 429
        Me.mccSelect.ValueMember = "colname"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(129, 362)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(217, 20)
        Me.TextBox9.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(256, 168)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 428
        Me.Label23.Text = "เดือน"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(41, 362)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 427
        Me.Label16.Text = "ผู้ยื่นคำขอ"
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.MultiColumnCombo3.DesignTimeLayout = GridEXLayout3
        Me.MultiColumnCombo3.DisplayMember = "PositionNameT"
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(129, 407)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(214, 20)
        Me.MultiColumnCombo3.TabIndex = 17
        Me.MultiColumnCombo3.ValueMember = "PositionID"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button7.ImageIndex = 0
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(417, 166)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 20)
        Me.Button7.TabIndex = 427
        Me.Button7.Text = "!"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(41, 407)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 425
        Me.Label15.Text = "ตำแหน่ง"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(309, 94)
        Me.TextBox14.MaxLength = 1
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox14.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(41, 460)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 442
        Me.Label18.Text = "วันที่ยื่น"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(289, 94)
        Me.TextBox13.MaxLength = 1
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox13.TabIndex = 14
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(269, 94)
        Me.TextBox12.MaxLength = 1
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(16, 20)
        Me.TextBox12.TabIndex = 13
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(249, 94)
        Me.TextBox11.MaxLength = 1
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(16, 20)
        Me.TextBox11.TabIndex = 12
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(229, 94)
        Me.TextBox10.MaxLength = 1
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(16, 20)
        Me.TextBox10.TabIndex = 11
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(209, 94)
        Me.TextBox15.MaxLength = 1
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox15.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(147, 210)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 16)
        Me.Label14.TabIndex = 437
        Me.Label14.Text = "สำเนาบัตรประชาชนของผู้ยื่นคำขอ"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(189, 94)
        Me.TextBox16.MaxLength = 1
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(16, 20)
        Me.TextBox16.TabIndex = 9
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(130, 225)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(401, 20)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "สำเนาหนังสือรับรองการจดทะเบียนนิติบุคคล(กรณีเป็นนิติบุคคล)"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(130, 205)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(16, 24)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(169, 94)
        Me.TextBox17.MaxLength = 1
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(16, 20)
        Me.TextBox17.TabIndex = 8
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Location = New System.Drawing.Point(130, 243)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(449, 20)
        Me.CheckBox3.TabIndex = 20
        Me.CheckBox3.Text = "หนังสือมอบอำนาจ(กรณีมอบอำนาจ)พร้อมสำเนาบัตรประจำตัวประชาชนของผู้มอบและรับมอบ"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(149, 94)
        Me.TextBox18.MaxLength = 1
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(16, 20)
        Me.TextBox18.TabIndex = 7
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(129, 94)
        Me.TextBox19.MaxLength = 1
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(16, 20)
        Me.TextBox19.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(11, 94)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "เลขที่บัญชีของผู้ประกอบการ"
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Location = New System.Drawing.Point(130, 262)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(421, 20)
        Me.CheckBox4.TabIndex = 21
        Me.CheckBox4.Text = "รายละเอียดเกี่ยวกับหลักสูตรและค่าใช่จ่าย(กรณีจัดฝึกอบรมเองหรือจ้างจัดฝึกอบรม)"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'ccmYear1
        '
        Me.ccmYear1.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.ccmYear1.CustomFormat = "yyyy"
        Me.ccmYear1.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.ccmYear1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ccmYear1.DropDownCalendar.Name = ""
        Me.ccmYear1.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.ccmYear1.DropDownCalendar.TabIndex = 0
        Me.ccmYear1.Location = New System.Drawing.Point(171, 168)
        Me.ccmYear1.Name = "ccmYear1"
        Me.ccmYear1.ShowDropDown = False
        Me.ccmYear1.ShowUpDown = True
        Me.ccmYear1.Size = New System.Drawing.Size(76, 20)
        Me.ccmYear1.TabIndex = 3
        Me.ccmYear1.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(31, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "นำส่งแบบช่วงทั้งปี"
        '
        'CheckBox5
        '
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Location = New System.Drawing.Point(130, 281)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(420, 20)
        Me.CheckBox5.TabIndex = 22
        Me.CheckBox5.Text = "สำเนาหลักฐานหลักสูตรหรือหัวข้อการฝึกอบรมของสถานศึกษาหรือสถานฝึกอบรม   "
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(11, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "ประเภทธุรกิจ"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(129, 44)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(492, 47)
        Me.TextBox7.TabIndex = 1
        '
        'CheckBox6
        '
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.Location = New System.Drawing.Point(130, 300)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(240, 20)
        Me.CheckBox6.TabIndex = 23
        Me.CheckBox6.Text = "รายชื่อผู้รับการฝึกอบรม"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Location = New System.Drawing.Point(130, 336)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(112, 20)
        Me.CheckBox8.TabIndex = 25
        Me.CheckBox8.Text = "อื่นๆ"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.Location = New System.Drawing.Point(130, 318)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(240, 20)
        Me.CheckBox7.TabIndex = 24
        Me.CheckBox7.Text = "สำเนาหลักฐานค่าใช้จ่ายในการฝึกอบรม"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(359, 387)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 13)
        Me.Label19.TabIndex = 446
        Me.Label19.Text = "บุคคลที่สามารถติดต่อได้"
        '
        'CalendarCombo1
        '
        Me.CalendarCombo1.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo1.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Short
        Me.CalendarCombo1.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo1.DropDownCalendar.Name = ""
        Me.CalendarCombo1.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo1.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo1.Location = New System.Drawing.Point(1120, 28)
        Me.CalendarCombo1.Name = "CalendarCombo1"
        Me.CalendarCombo1.Nullable = True
        Me.CalendarCombo1.ShowNullButton = True
        Me.CalendarCombo1.Size = New System.Drawing.Size(216, 20)
        Me.CalendarCombo1.TabIndex = 5
        Me.CalendarCombo1.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'CalendarCombo3
        '
        Me.CalendarCombo3.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo3.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Short
        Me.CalendarCombo3.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo3.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo3.DropDownCalendar.Name = ""
        Me.CalendarCombo3.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo3.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo3.Location = New System.Drawing.Point(1120, 4)
        Me.CalendarCombo3.Name = "CalendarCombo3"
        Me.CalendarCombo3.Nullable = True
        Me.CalendarCombo3.ShowNullButton = True
        Me.CalendarCombo3.Size = New System.Drawing.Size(216, 20)
        Me.CalendarCombo3.TabIndex = 4
        Me.CalendarCombo3.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(1064, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "สิ้นสุด"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(1048, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "เริ่มตั้งแต่"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(896, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "รอบปีภาษี"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(984, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(56, 20)
        Me.TextBox8.TabIndex = 2
        '
        'GridEX2
        '
        Me.GridEX2.AlternatingColors = True
        Me.GridEX2.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.GridEX2.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEXLayout4
        Me.GridEX2.EmptyRows = True
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.Location = New System.Drawing.Point(1303, 76)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.RecordNavigator = True
        Me.GridEX2.Size = New System.Drawing.Size(192, 224)
        Me.GridEX2.TabIndex = 420
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.LightBlue
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button27.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button27.ImageIndex = 0
        Me.Button27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button27.Location = New System.Drawing.Point(1257, 78)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(32, 24)
        Me.Button27.TabIndex = 421
        Me.Button27.Text = ">"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button6.ImageIndex = 0
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(1257, 142)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 24)
        Me.Button6.TabIndex = 422
        Me.Button6.Text = "<<"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button5.ImageIndex = 0
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(1257, 174)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 24)
        Me.Button5.TabIndex = 423
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LightBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button3.ImageIndex = 0
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(1257, 110)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 24)
        Me.Button3.TabIndex = 424
        Me.Button3.Text = ">>"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GridEX1
        '
        Me.GridEX1.AlternatingColors = True
        Me.GridEX1.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEX1.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEXLayout5
        Me.GridEX1.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX1.EmptyRows = True
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(919, 78)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.RecordNavigator = True
        Me.GridEX1.Size = New System.Drawing.Size(324, 226)
        Me.GridEX1.TabIndex = 409
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Location = New System.Drawing.Point(1249, 268)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(48, 32)
        Me.Button9.TabIndex = 13
        Me.Button9.Text = "บันทึก"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(9, 589)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(163, 37)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "พิมพ์เอกสาร ฝยฝป1"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(556, 589)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 37)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "ออก"
        '
        'cry2
        '
        Me.cry2.Enabled = True
        Me.cry2.Location = New System.Drawing.Point(709, 385)
        Me.cry2.Name = "cry2"
        Me.cry2.OcxState = CType(resources.GetObject("cry2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry2.Size = New System.Drawing.Size(28, 28)
        Me.cry2.TabIndex = 423
        '
        'cry1
        '
        Me.cry1.Enabled = True
        Me.cry1.Location = New System.Drawing.Point(709, 419)
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry1.Size = New System.Drawing.Size(28, 28)
        Me.cry1.TabIndex = 422
        '
        'Button12
        '
        Me.Button12.Enabled = False
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.Location = New System.Drawing.Point(354, 589)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(163, 37)
        Me.Button12.TabIndex = 425
        Me.Button12.Text = "รายงานตรวจสอบพนักงานที่สามารถนำส่งกรมพัฒฯ ผ่าน "
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 485)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(638, 98)
        Me.GroupBox1.TabIndex = 462
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ฝึกยกระดับฝีมือแรงงาน ต้องรวมชั่วโมงมากว่าหรือเท่ากับ 6 ชม และ ฝึกเปลี่ยนสาขาอา" & _
            "ชีพ รวมมากกว่าหรือเท่ากับ 18 ชม ขี้นไป"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(561, 26)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 16)
        Me.Label37.TabIndex = 458
        Me.Label37.Text = "คน"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(561, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 16)
        Me.Label36.TabIndex = 457
        Me.Label36.Text = "คน"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(201, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 16)
        Me.Label35.TabIndex = 456
        Me.Label35.Text = "คน"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(201, 47)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 16)
        Me.Label34.TabIndex = 455
        Me.Label34.Text = "คน"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(201, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 16)
        Me.Label33.TabIndex = 454
        Me.Label33.Text = "คน"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ฝึกเตรียมเข้าทำงาน"
        Me.Label1.Visible = False
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(528, 68)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 24)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "แสดงผลจำนวนพนักงานที่นำส่ง"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ฝึกยกระดับฝีมือแรงงาน"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(125, 72)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(57, 20)
        Me.TextBox6.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(6, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ฝึกเปลี่ยนสาขาอาชีพ"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(490, 47)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(57, 20)
        Me.TextBox5.TabIndex = 10
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(490, 26)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(57, 20)
        Me.TextBox4.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(315, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "จำนวนที่กำหนดให้ผ่าน"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(126, 47)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(57, 20)
        Me.TextBox3.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "รวมจำนวนพนักงาน"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(126, 26)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(57, 20)
        Me.TextBox2.TabIndex = 7
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(127, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(315, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(169, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "จำนวนทั้งหมด(รวมพนักงานลาออก)"
        '
        'Frmsuppatern
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(652, 630)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmsuppatern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานเอกสารนำส่ง ฝยฝป1  (ฝึกยกระดับฝีมือแรงงาน/ฝึกเปลี่ยนสาขาอาชีพ)"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.XpGradientPanel1.PerformLayout()
        CType(Me.cry3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGradientPanel2.ResumeLayout(False)
        Me.XpGradientPanel2.PerformLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cry2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
