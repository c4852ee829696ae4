<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlli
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
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents mccSelect As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo4 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo5 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo6 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo7 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmPlli))
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.mccSelect = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MultiColumnCombo7 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me.MultiColumnCombo6 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.MultiColumnCombo5 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MccCourse = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.cmbGroup = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo3.DisplayMember = "year"
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo3.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>year</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>year</DisplayMember><ValueMember>year</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(96, 8)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(80, 20)
        Me.MultiColumnCombo3.TabIndex = 406
        Me.MultiColumnCombo3.Value = ""
        Me.MultiColumnCombo3.ValueMember = "year"
        '
        'mccSelect
        '
        Me.mccSelect.BackColor = System.Drawing.SystemColors.Window
        Me.mccSelect.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.mccSelect.DisplayMember = "ColName"
        Me.mccSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mccSelect.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.mccSelect.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ค้นหาจาก</Caption><DataMember>ColName</DataMember><Key>Column1</Key><Position>0</Position><Width>180</Width></Column0><Column1 ID=""Column2""><DataMember>ID</DataMember><Key>Column2</Key><Position>1</Position><Visible>False</Visible></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>ColName</DisplayMember><ValueMember>colname</ValueMember></DropDownLayout>"
        Me.mccSelect.Location = New System.Drawing.Point(96, 32)
        Me.mccSelect.Name = "mccSelect"
        Me.mccSelect.Size = New System.Drawing.Size(96, 20)
        Me.mccSelect.TabIndex = 405
        Me.mccSelect.Value = ""
        Me.mccSelect.ValueMember = "colname"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 404
        Me.Label4.Text = "เดือน"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 403
        Me.Label3.Text = "ปี"
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.CheckBox2)
        Me.XpGradientPanel1.Controls.Add(Me.CheckBox1)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo7)
        Me.XpGradientPanel1.Controls.Add(Me.Label9)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo6)
        Me.XpGradientPanel1.Controls.Add(Me.Label7)
        Me.XpGradientPanel1.Controls.Add(Me.Button2)
        Me.XpGradientPanel1.Controls.Add(Me.Button1)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo5)
        Me.XpGradientPanel1.Controls.Add(Me.MccCourse)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo4)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo2)
        Me.XpGradientPanel1.Controls.Add(Me.cmbGroup)
        Me.XpGradientPanel1.Controls.Add(Me.Label23)
        Me.XpGradientPanel1.Controls.Add(Me.Label8)
        Me.XpGradientPanel1.Controls.Add(Me.Label6)
        Me.XpGradientPanel1.Controls.Add(Me.Label5)
        Me.XpGradientPanel1.Controls.Add(Me.Label2)
        Me.XpGradientPanel1.Controls.Add(Me.Label1)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo1)
        Me.XpGradientPanel1.Controls.Add(Me.Label3)
        Me.XpGradientPanel1.Controls.Add(Me.MultiColumnCombo3)
        Me.XpGradientPanel1.Controls.Add(Me.Label4)
        Me.XpGradientPanel1.Controls.Add(Me.mccSelect)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(432, 440)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 407
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(96, 193)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox2.TabIndex = 428
        Me.CheckBox2.Text = "แสดงคนลาออก"
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(96, 177)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 427
        Me.CheckBox1.Text = "ขึ้นหน้าใหม่แต่ละเดือน"
        '
        'MultiColumnCombo7
        '
        Me.MultiColumnCombo7.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo7.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo7.DisplayMember = ""
        Me.MultiColumnCombo7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo7.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo7.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Key>Column1</Key><Position>0</Position><Visible>False</Visible></Column0><Column1 ID=""Column2""><Key>Column2</Key><Position>1</Position><Width>250</Width></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.MultiColumnCombo7.Location = New System.Drawing.Point(256, 56)
        Me.MultiColumnCombo7.Name = "MultiColumnCombo7"
        Me.MultiColumnCombo7.Size = New System.Drawing.Size(136, 20)
        Me.MultiColumnCombo7.TabIndex = 426
        Me.MultiColumnCombo7.Value = ""
        Me.MultiColumnCombo7.ValueMember = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(232, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 425
        Me.Label9.Text = "-->"
        '
        'MultiColumnCombo6
        '
        Me.MultiColumnCombo6.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo6.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo6.DisplayMember = "PersonCode"
        Me.MultiColumnCombo6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo6.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo6.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>PersonCode</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>PersonCode</DisplayMember><ValueMember>PersonCode</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo6.Location = New System.Drawing.Point(256, 104)
        Me.MultiColumnCombo6.Name = "MultiColumnCombo6"
        Me.MultiColumnCombo6.Size = New System.Drawing.Size(136, 20)
        Me.MultiColumnCombo6.TabIndex = 424
        Me.MultiColumnCombo6.Value = ""
        Me.MultiColumnCombo6.ValueMember = "PersonCode"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(232, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 423
        Me.Label7.Text = "ถึง"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(232, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 48)
        Me.GroupBox1.TabIndex = 422
        Me.GroupBox1.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 24)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "ภาษาอังกฤษ"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 8)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "ภาษาไทย"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(320, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 32)
        Me.Button2.TabIndex = 421
        Me.Button2.Text = "ปิด"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(232, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 32)
        Me.Button1.TabIndex = 420
        Me.Button1.Text = "ภาพก่อนพิมพ์"
        '
        'MultiColumnCombo5
        '
        Me.MultiColumnCombo5.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo5.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo5.DisplayMember = "Group_Name"
        Me.MultiColumnCombo5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo5.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo5.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ชื่อหมวด</Caption><DataMember>Group_Name</DataMember><Key>Column1</Key><Position>0</Position><Width>300</Width></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Group_Name</DisplayMember><ValueMember>Group_ID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo5.Location = New System.Drawing.Point(96, 128)
        Me.MultiColumnCombo5.Name = "MultiColumnCombo5"
        Me.MultiColumnCombo5.Size = New System.Drawing.Size(296, 20)
        Me.MultiColumnCombo5.TabIndex = 419
        Me.MultiColumnCombo5.Value = ""
        Me.MultiColumnCombo5.ValueMember = "Group_ID"
        '
        'MccCourse
        '
        Me.MccCourse.BackColor = System.Drawing.SystemColors.Window
        Me.MccCourse.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MccCourse.DisplayMember = "Course_Name"
        Me.MccCourse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MccCourse.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MccCourse.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column3""><Caption>รหัสหัวข้อการอบรม</Caption><DataMember>Course_Code</DataMember><Key>Column3</Key><Position>0</Position><Width>150</Width></Column0><Column1 ID=""Column1""><Caption>ชื่อหัวข้อการอบรม</Caption><DataMember>Course_Name</DataMember><Key>Column1</Key><Position>1</Position><Width>300</Width></Column1><Column2 ID=""Column2""><Caption>รายละเอียด</Caption><DataMember>Course_Detail</DataMember><Key>Column2</Key><Position>2</Position><Width>300</Width></Column2></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropDownLayout>"
        Me.MccCourse.Location = New System.Drawing.Point(96, 152)
        Me.MccCourse.Name = "MccCourse"
        Me.MccCourse.Size = New System.Drawing.Size(296, 20)
        Me.MccCourse.TabIndex = 418
        Me.MccCourse.Value = ""
        Me.MccCourse.ValueMember = "Course_ID"
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo4.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo4.DisplayMember = "FnameT"
        Me.MultiColumnCombo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo4.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo4.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ชื่อพนักงาน</Caption><DataMember>FnameT</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex></SortKey0></SortKeys></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>FnameT</DisplayMember><ValueMember>FnameT</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(96, 80)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(296, 20)
        Me.MultiColumnCombo4.TabIndex = 417
        Me.MultiColumnCombo4.Value = ""
        Me.MultiColumnCombo4.ValueMember = "FnameT"
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo2.DisplayMember = "PersonCode"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo2.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>PersonCode</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>PersonCode</DisplayMember><ValueMember>PersonCode</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(96, 104)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(136, 20)
        Me.MultiColumnCombo2.TabIndex = 416
        Me.MultiColumnCombo2.Value = ""
        Me.MultiColumnCombo2.ValueMember = "PersonCode"
        '
        'cmbGroup
        '
        Me.cmbGroup.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.cmbGroup.DisplayMember = "tblLabelT"
        Me.cmbGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbGroup.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.cmbGroup.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>tblLabelT</DataMember><Key>Column1</Key><Position>0</Position><Width>250</Width></Column0><Column1 ID=""Column2""><Key>Column2</Key><Position>1</Position><Visible>False</Visible></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ColumnHeaders>False</ColumnHeaders><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>tblLabelT</DisplayMember><ValueMember>ID</ValueMember></DropDownLayout>"
        Me.cmbGroup.Location = New System.Drawing.Point(96, 56)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(136, 20)
        Me.cmbGroup.TabIndex = 415
        Me.cmbGroup.Value = ""
        Me.cmbGroup.ValueMember = "ID"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 24)
        Me.Label23.TabIndex = 414
        Me.Label23.Text = "กลุ่มข้อมูล"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 413
        Me.Label8.Text = "หัวข้อการอบรม"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 411
        Me.Label6.Text = "หมวดการอบรม"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 410
        Me.Label5.Text = "ชื่อพนักงาน"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 409
        Me.Label2.Text = "รหัสพนักงาน"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(200, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 408
        Me.Label1.Text = "ถึง"
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo1.DisplayMember = "ColName"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>ค้นหาจาก</Caption><DataMember>ColName</DataMember><Key>Column1</Key><Position>0</Position><Width>180</Width></Column0><Column1 ID=""Column2""><DataMember>ID</DataMember><Key>Column2</Key><Position>1</Position><Visible>False</Visible></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>ColName</DisplayMember><ValueMember>colname</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(224, 32)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(96, 20)
        Me.MultiColumnCombo1.TabIndex = 407
        Me.MultiColumnCombo1.Value = ""
        Me.MultiColumnCombo1.ValueMember = "colname"
        '
        'FrmPlli
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(402, 265)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPlli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานการวางแผนอบรม"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
