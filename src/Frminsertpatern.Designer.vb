<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frminsertpatern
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Caltimeend As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Caltime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPatern_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CalendarCombo2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CalendarCombo1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CalendarCombo3 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Mcctype1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MccInstitue As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MccOrga As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frminsertpatern))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MccCourse = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Mcctype1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MccInstitue = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MccOrga = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CalendarCombo2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CalendarCombo1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Caltimeend = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Caltime = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPatern_ID = New System.Windows.Forms.TextBox
        Me.CalendarCombo3 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.XpGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Mcctype1)
        Me.GroupBox1.Controls.Add(Me.MccInstitue)
        Me.GroupBox1.Controls.Add(Me.MccOrga)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CalendarCombo2)
        Me.GroupBox1.Controls.Add(Me.CalendarCombo1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Caltimeend)
        Me.GroupBox1.Controls.Add(Me.Caltime)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtPatern_ID)
        Me.GroupBox1.Controls.Add(Me.CalendarCombo3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(520, 320)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "หลักสูตรใหม่"
        '
        'MccCourse
        '
        Me.MccCourse.BackColor = System.Drawing.Color.White
        Me.MccCourse.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MccCourse.DisplayMember = "Course_Name"
        Me.MccCourse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccCourse.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MccCourse.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column3""><Caption>รหัสหัวข้อการอบรม</Caption><DataMember>Course_Code</DataMember><Key>Column3</Key><Position>0</Position></Column0><Column1 ID=""Column1""><Caption>ชื่อหัวข้อการอบรม</Caption><DataMember>Course_Name</DataMember><Key>Column1</Key><Position>1</Position></Column1><Column2 ID=""Column2""><Caption>รายละเอียด</Caption><DataMember>Course_Detail</DataMember><Key>Column2</Key><Position>2</Position></Column2></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropDownLayout>"
        Me.MccCourse.Location = New System.Drawing.Point(101, 32)
        Me.MccCourse.Name = "MccCourse"
        Me.MccCourse.Size = New System.Drawing.Size(387, 20)
        Me.MccCourse.TabIndex = 400
        Me.MccCourse.Value = ""
        Me.MccCourse.ValueMember = "Course_ID"
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo2.DisplayMember = "Group_Name"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo2.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ชื่อหมวด</Caption><DataMember>Group_Name</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Group_Name</DisplayMember><ValueMember>Group_ID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(101, 9)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(387, 20)
        Me.MultiColumnCombo2.TabIndex = 399
        Me.MultiColumnCombo2.Value = ""
        Me.MultiColumnCombo2.ValueMember = "Group_ID"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.MccCourse)
        Me.GroupBox2.Controls.Add(Me.MultiColumnCombo2)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 56)
        Me.GroupBox2.TabIndex = 407
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DeepPink
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(8, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 393
        Me.Label10.Text = "หัวข้อการอบรม"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DeepPink
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 392
        Me.Label15.Text = "หมวดการอบรม"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DeepPink
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(9, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 16)
        Me.Label8.TabIndex = 405
        Me.Label8.Text = "หน่วยงานที่จัดฝึกการอบรม"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.DeepPink
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(9, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 406
        Me.Label9.Text = "สถานที่จัดฝึกการอบรม"
        '
        'Mcctype1
        '
        Me.Mcctype1.BackColor = System.Drawing.Color.White
        Me.Mcctype1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.Mcctype1.DisplayMember = "Type_CourseNameT"
        Me.Mcctype1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mcctype1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.Mcctype1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Type_CourseNameT""><Caption>ชื่อประเภทการอบรม(ไทย)</Caption><DataMember>Type_CourseNameT</DataMember><Key>Type_CourseNameT</Key><Position>0</Position></Column0><Column1 ID=""Type_CourseNameE""><Caption>ชื่อประเภทการอบรม(อังกฤษ)</Caption><DataMember>Type_CourseNameE</DataMember><Key>Type_CourseNameE</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Type_CourseNameT</DisplayMember><ValueMember>Type_CourseID</ValueMember></DropDownLayout>"
        Me.Mcctype1.Location = New System.Drawing.Point(144, 240)
        Me.Mcctype1.Name = "Mcctype1"
        Me.Mcctype1.Size = New System.Drawing.Size(120, 20)
        Me.Mcctype1.TabIndex = 404
        Me.Mcctype1.Value = ""
        Me.Mcctype1.ValueMember = "Type_CourseID"
        '
        'MccInstitue
        '
        Me.MccInstitue.BackColor = System.Drawing.Color.White
        Me.MccInstitue.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MccInstitue.DisplayMember = "InstitueTrainNameT"
        Me.MccInstitue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccInstitue.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MccInstitue.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""InstitueTrainNameT""><Caption>ชื่อสถานที่อบรม(ไทย)</Caption><DataMember>InstitueTrainNameT</DataMember><Key>InstitueTrainNameT</Key><Position>0</Position></Column0><Column1 ID=""InstitueTrainNameE""><Caption>ชื่อสถานที่อบรม(อังกฤษ)</Caption><DataMember>InstitueTrainNameE</DataMember><Key>InstitueTrainNameE</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>InstitueTrainNameT</DisplayMember><ValueMember>InstitueTrainID</ValueMember></DropDownLayout>"
        Me.MccInstitue.Location = New System.Drawing.Point(144, 216)
        Me.MccInstitue.Name = "MccInstitue"
        Me.MccInstitue.Size = New System.Drawing.Size(120, 20)
        Me.MccInstitue.TabIndex = 403
        Me.MccInstitue.Value = ""
        Me.MccInstitue.ValueMember = "InstitueTrainID"
        '
        'MccOrga
        '
        Me.MccOrga.BackColor = System.Drawing.Color.White
        Me.MccOrga.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MccOrga.DisplayMember = "Organize_NameT"
        Me.MccOrga.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccOrga.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MccOrga.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Organize_NameT""><Caption>หน่วยงานที่อบรม(ไทย)</Caption><DataMember>Organize_NameT</DataMember><Key>Organize_NameT</Key><Position>0</Position></Column0><Column1 ID=""Organize_NameE""><Caption>หน่วยงานที่อบรม(อังกฤษ)</Caption><DataMember>Organize_NameE</DataMember><Key>Organize_NameE</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Organize_NameT</DisplayMember><ValueMember>Organize_ID</ValueMember></DropDownLayout>"
        Me.MccOrga.Location = New System.Drawing.Point(144, 192)
        Me.MccOrga.Name = "MccOrga"
        Me.MccOrga.Size = New System.Drawing.Size(120, 20)
        Me.MccOrga.TabIndex = 402
        Me.MccOrga.Value = ""
        Me.MccOrga.ValueMember = "Organize_ID"
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo1.DisplayMember = "TN_Type_PaternName"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ชื่อชนิดการฝึก(ไทย)</Caption><DataMember>TN_Type_PaternName</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>TN_Type_PaternName</DisplayMember><ValueMember>TN_Type_PaternID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(144, 288)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(184, 20)
        Me.MultiColumnCombo1.TabIndex = 15
        Me.MultiColumnCombo1.Value = ""
        Me.MultiColumnCombo1.ValueMember = "TN_Type_PaternID"
        '
        'CheckBox6
        '
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(176, 69)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(248, 16)
        Me.CheckBox6.TabIndex = 398
        Me.CheckBox6.Text = "กำหนดให้มองเห็นหลักสูตรนี้ในเข้าเว็ป"
        '
        'CalendarCombo2
        '
        Me.CalendarCombo2.BackColor = System.Drawing.Color.White
        Me.CalendarCombo2.BindableValue = resources.GetObject("CalendarCombo2.BindableValue")
        Me.CalendarCombo2.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo2.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo2.DropDownCalendar.Name = ""
        Me.CalendarCombo2.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo2.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo2.DropDownCalendar.Text = "Calendar"
        Me.CalendarCombo2.IsNullDate = True
        Me.CalendarCombo2.Location = New System.Drawing.Point(248, 114)
        Me.CalendarCombo2.Name = "CalendarCombo2"
        Me.CalendarCombo2.Nullable = True
        Me.CalendarCombo2.ShowNullButton = True
        Me.CalendarCombo2.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo2.TabIndex = 397
        Me.CalendarCombo2.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'CalendarCombo1
        '
        Me.CalendarCombo1.BackColor = System.Drawing.Color.White
        Me.CalendarCombo1.BindableValue = resources.GetObject("CalendarCombo1.BindableValue")
        Me.CalendarCombo1.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo1.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo1.DropDownCalendar.Name = ""
        Me.CalendarCombo1.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo1.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo1.DropDownCalendar.Text = "Calendar"
        Me.CalendarCombo1.IsNullDate = True
        Me.CalendarCombo1.Location = New System.Drawing.Point(80, 114)
        Me.CalendarCombo1.Name = "CalendarCombo1"
        Me.CalendarCombo1.Nullable = True
        Me.CalendarCombo1.ShowNullButton = True
        Me.CalendarCombo1.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo1.TabIndex = 396
        Me.CalendarCombo1.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Location = New System.Drawing.Point(400, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 40)
        Me.Button2.TabIndex = 395
        Me.Button2.Text = "บันทึก"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(448, 216)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(56, 20)
        Me.TextBox12.TabIndex = 301
        Me.TextBox12.Text = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(272, 221)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(93, 16)
        Me.Label31.TabIndex = 300
        Me.Label31.Text = "คะแนนเต็มการอบรม"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(448, 242)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox1.TabIndex = 293
        Me.TextBox1.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(272, 242)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(107, 16)
        Me.Label20.TabIndex = 299
        Me.Label20.Text = "คะแนนเต็ม Defult 100"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.DeepPink
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(9, 289)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 16)
        Me.Label19.TabIndex = 298
        Me.Label19.Text = "ชนิดของการฝึก"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.DeepPink
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(9, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 16)
        Me.Label14.TabIndex = 297
        Me.Label14.Text = "Type of Training"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(144, 264)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(88, 20)
        Me.TextBox6.TabIndex = 292
        Me.TextBox6.Text = ""
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.DeepPink
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(9, 264)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 16)
        Me.Label12.TabIndex = 296
        Me.Label12.Text = "ค่าใช้จ่าย"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.DeepPink
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(9, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 288
        Me.Label25.Text = "ครั้งที่"
        '
        'Caltimeend
        '
        Me.Caltimeend.BindableValue = resources.GetObject("Caltimeend.BindableValue")
        Me.Caltimeend.CustomFormat = "HH:mm"
        Me.Caltimeend.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.Caltimeend.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltimeend.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Caltimeend.DropDownCalendar.Name = ""
        Me.Caltimeend.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltimeend.DropDownCalendar.TabIndex = 0
        Me.Caltimeend.DropDownCalendar.Text = "Calendar"
        Me.Caltimeend.IsNullDate = True
        Me.Caltimeend.Location = New System.Drawing.Point(216, 138)
        Me.Caltimeend.Name = "Caltimeend"
        Me.Caltimeend.Nullable = True
        Me.Caltimeend.Size = New System.Drawing.Size(72, 20)
        Me.Caltimeend.TabIndex = 278
        Me.Caltimeend.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'Caltime
        '
        Me.Caltime.BackColor = System.Drawing.Color.White
        Me.Caltime.BindableValue = resources.GetObject("Caltime.BindableValue")
        Me.Caltime.CustomFormat = "HH:mm"
        Me.Caltime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.Caltime.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Caltime.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.Caltime.DropDownCalendar.Name = ""
        Me.Caltime.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.Caltime.DropDownCalendar.TabIndex = 0
        Me.Caltime.DropDownCalendar.Text = "Calendar"
        Me.Caltime.IsNullDate = True
        Me.Caltime.Location = New System.Drawing.Point(80, 138)
        Me.Caltime.Name = "Caltime"
        Me.Caltime.Nullable = True
        Me.Caltime.Size = New System.Drawing.Size(80, 20)
        Me.Caltime.TabIndex = 277
        Me.Caltime.Value = New Date(2005, 1, 7, 0, 0, 0, 0)
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(80, 66)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 287
        Me.TextBox7.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(80, 90)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(400, 20)
        Me.TextBox4.TabIndex = 274
        Me.TextBox4.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.DeepPink
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(9, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 16)
        Me.Label16.TabIndex = 286
        Me.Label16.Text = "ชื่อหลักสูตร"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DeepPink
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(160, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 285
        Me.Label1.Text = "ชั่วโมง"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DeepPink
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(9, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 16)
        Me.Label5.TabIndex = 282
        Me.Label5.Text = "เวลาเริ่ม"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(104, 162)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(40, 20)
        Me.TextBox3.TabIndex = 279
        Me.TextBox3.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DeepPink
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(200, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 16)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "ถึงวันที่"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DeepPink
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(9, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 16)
        Me.Label7.TabIndex = 284
        Me.Label7.Text = "จำนวนชั่วโมง"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DeepPink
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(168, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 16)
        Me.Label6.TabIndex = 283
        Me.Label6.Text = "ถึงเวลา"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DeepPink
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 280
        Me.Label2.Text = "วันที่เริ่มต้น"
        '
        'txtPatern_ID
        '
        Me.txtPatern_ID.BackColor = System.Drawing.Color.White
        Me.txtPatern_ID.Enabled = False
        Me.txtPatern_ID.Location = New System.Drawing.Point(480, 88)
        Me.txtPatern_ID.Name = "txtPatern_ID"
        Me.txtPatern_ID.Size = New System.Drawing.Size(16, 20)
        Me.txtPatern_ID.TabIndex = 266
        Me.txtPatern_ID.Text = ""
        '
        'CalendarCombo3
        '
        Me.CalendarCombo3.BackColor = System.Drawing.Color.White
        Me.CalendarCombo3.BindableValue = resources.GetObject("CalendarCombo3.BindableValue")
        Me.CalendarCombo3.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo3.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo3.DropDownCalendar.Name = ""
        Me.CalendarCombo3.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo3.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo3.DropDownCalendar.Text = "Calendar"
        Me.CalendarCombo3.IsNullDate = True
        Me.CalendarCombo3.Location = New System.Drawing.Point(400, 184)
        Me.CalendarCombo3.Name = "CalendarCombo3"
        Me.CalendarCombo3.Nullable = True
        Me.CalendarCombo3.Size = New System.Drawing.Size(104, 20)
        Me.CalendarCombo3.TabIndex = 223
        Me.CalendarCombo3.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DeepPink
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(272, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 224
        Me.Label4.Text = "วันที่เตือน/ลงทะเบียนในเว็ป"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button1.Location = New System.Drawing.Point(529, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(16, 16)
        Me.Button1.TabIndex = 394
        Me.Button1.Text = "X"
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.BackColor = System.Drawing.Color.SlateBlue
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.Button1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(552, 336)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 1
        '
        'Frminsertpatern
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Peru
        Me.ClientSize = New System.Drawing.Size(552, 336)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frminsertpatern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frminsertpatern"
        Me.TransparencyKey = System.Drawing.Color.Peru
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
