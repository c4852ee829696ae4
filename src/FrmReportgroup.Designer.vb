<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportgroup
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
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents mccSelect As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Mcctype1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo4 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo5 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo6 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmReportgroup))
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Mcctype1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.MultiColumnCombo6 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MultiColumnCombo5 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.MccCourse = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.mccSelect = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(600, 440)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(264, 232)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 411
        Me.Button2.Text = "ปิด"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(168, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 32)
        Me.Button1.TabIndex = 410
        Me.Button1.Text = "ภาพก่อนพิมพ์"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(14, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 16)
        Me.Label14.TabIndex = 409
        Me.Label14.Text = "Type of Training"
        '
        'Mcctype1
        '
        Me.Mcctype1.BackColor = System.Drawing.SystemColors.Window
        Me.Mcctype1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.Mcctype1.DisplayMember = "Type_CourseNameT"
        Me.Mcctype1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mcctype1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.Mcctype1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ชื่อประเภทการอบรม(ไทย)</Caption><DataMember>Type_CourseNameT</DataMember><Key>Column1</Key><Position>0</Position></Column0><Column1 ID=""Column2""><Caption>ชื่อประเภทการอบรม(ไทย)</Caption><DataMember>Type_CourseNameE</DataMember><Key>Column2</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Type_CourseNameT</DisplayMember><ValueMember>Type_CourseID</ValueMember></DropDownLayout>"
        Me.Mcctype1.Location = New System.Drawing.Point(120, 40)
        Me.Mcctype1.Name = "Mcctype1"
        Me.Mcctype1.Size = New System.Drawing.Size(224, 20)
        Me.Mcctype1.TabIndex = 408
        Me.Mcctype1.Value = ""
        Me.Mcctype1.ValueMember = "Type_CourseID"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo5)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo4)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.MccCourse)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.mccSelect)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Mcctype1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 272)
        Me.GroupBox1.TabIndex = 407
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ขอบเขต"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(120, 208)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(128, 24)
        Me.CheckBox1.TabIndex = 418
        Me.CheckBox1.Text = "ขึ้นต้นใหม่ตามหลักสูตร"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(16, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 16)
        Me.Label6.TabIndex = 417
        Me.Label6.Text = "รหัสพนักงาน"
        '
        'MultiColumnCombo6
        '
        Me.MultiColumnCombo6.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo6.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo6.DisplayMember = ""
        Me.MultiColumnCombo6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo6.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo6.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.MultiColumnCombo6.Location = New System.Drawing.Point(120, 136)
        Me.MultiColumnCombo6.Name = "MultiColumnCombo6"
        Me.MultiColumnCombo6.Size = New System.Drawing.Size(224, 20)
        Me.MultiColumnCombo6.TabIndex = 416
        Me.MultiColumnCombo6.Value = ""
        Me.MultiColumnCombo6.ValueMember = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 16)
        Me.Label5.TabIndex = 415
        Me.Label5.Text = "ชื่อพนักงาน"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 16)
        Me.Label2.TabIndex = 414
        Me.Label2.Text = "แผนก"
        '
        'MultiColumnCombo5
        '
        Me.MultiColumnCombo5.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo5.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo5.DisplayMember = ""
        Me.MultiColumnCombo5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo5.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo5.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.MultiColumnCombo5.Location = New System.Drawing.Point(120, 112)
        Me.MultiColumnCombo5.Name = "MultiColumnCombo5"
        Me.MultiColumnCombo5.Size = New System.Drawing.Size(224, 20)
        Me.MultiColumnCombo5.TabIndex = 413
        Me.MultiColumnCombo5.Value = ""
        Me.MultiColumnCombo5.ValueMember = ""
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo4.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo4.DisplayMember = ""
        Me.MultiColumnCombo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo4.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo4.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(120, 88)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(224, 20)
        Me.MultiColumnCombo4.TabIndex = 412
        Me.MultiColumnCombo4.Value = ""
        Me.MultiColumnCombo4.ValueMember = ""
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo1.DisplayMember = ""
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo1.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(120, 64)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(224, 20)
        Me.MultiColumnCombo1.TabIndex = 411
        Me.MultiColumnCombo1.Value = ""
        Me.MultiColumnCombo1.ValueMember = ""
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo2.DisplayMember = "Group_Name"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo2.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ชื่อหมวด</Caption><DataMember>Group_Name</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Group_Name</DisplayMember><ValueMember>Group_ID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(120, 160)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(224, 20)
        Me.MultiColumnCombo2.TabIndex = 410
        Me.MultiColumnCombo2.Value = ""
        Me.MultiColumnCombo2.ValueMember = "Group_ID"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(16, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 16)
        Me.Label10.TabIndex = 408
        Me.Label10.Text = "หัวข้อการอบรม :"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(16, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 16)
        Me.Label15.TabIndex = 407
        Me.Label15.Text = "หมวดการอบรม :"
        '
        'MccCourse
        '
        Me.MccCourse.BackColor = System.Drawing.SystemColors.Window
        Me.MccCourse.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MccCourse.DisplayMember = "Course_Name"
        Me.MccCourse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccCourse.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MccCourse.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column3""><Caption>รหัสหัวข้อการอบรม</Caption><DataMember>Course_Code</DataMember><Key>Column3</Key><Position>0</Position></Column0><Column1 ID=""Column1""><Caption>ชื่อหัวข้อการอบรม</Caption><DataMember>Course_Name</DataMember><Key>Column1</Key><Position>1</Position></Column1><Column2 ID=""Column2""><Caption>รายละเอียด</Caption><DataMember>Course_Detail</DataMember><Key>Column2</Key><Position>2</Position></Column2></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropDownLayout>"
        Me.MccCourse.Location = New System.Drawing.Point(120, 184)
        Me.MccCourse.Name = "MccCourse"
        Me.MccCourse.Size = New System.Drawing.Size(224, 20)
        Me.MccCourse.TabIndex = 409
        Me.MccCourse.Value = ""
        Me.MccCourse.ValueMember = "Course_ID"
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo3.DisplayMember = "year"
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo3.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>year</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>year</DisplayMember><ValueMember>year</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(184, 16)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(80, 20)
        Me.MultiColumnCombo3.TabIndex = 406
        Me.MultiColumnCombo3.Value = ""
        Me.MultiColumnCombo3.ValueMember = "year"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 404
        Me.Label4.Text = "เดือน"
        '
        'mccSelect
        '
        Me.mccSelect.BackColor = System.Drawing.SystemColors.Window
        Me.mccSelect.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.mccSelect.DisplayMember = "ColName"
        Me.mccSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccSelect.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.mccSelect.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ค้นหาจาก</Caption><DataMember>ColName</DataMember><Key>Column1</Key><Position>0</Position><Width>180</Width></Column0><Column1 ID=""Column2""><DataMember>ID</DataMember><Key>Column2</Key><Position>1</Position><Visible>False</Visible></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>ColName</DisplayMember><ValueMember>colname</ValueMember></DropDownLayout>"
        Me.mccSelect.Location = New System.Drawing.Point(64, 16)
        Me.mccSelect.Name = "mccSelect"
        Me.mccSelect.Size = New System.Drawing.Size(88, 20)
        Me.mccSelect.TabIndex = 405
        Me.mccSelect.Value = ""
        Me.mccSelect.ValueMember = "colname"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(160, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 403
        Me.Label3.Text = "ปี"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 16)
        Me.Label1.TabIndex = 410
        Me.Label1.Text = "ฝ่าย"
        '
        'FrmReportgroup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 287)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmReportgroup"
        Me.Text = "รายงาน"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
