<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmpersontest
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
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GridEX4 = New Janus.Windows.GridEX.GridEX
        Me.GridEX5 = New Janus.Windows.GridEX.GridEX
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.mcc_Company = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.cmbGroup = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.cmbLimit2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbLimit1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.MultiColumnCombo5 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox7.SuspendLayout()
        CType(Me.GridEX4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.XpGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Controls.Add(Me.GridEX4)
        Me.GroupBox7.Controls.Add(Me.GridEX5)
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.Button27)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 120)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(584, 232)
        Me.GroupBox7.TabIndex = 388
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "เลือกพนักงาน"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Location = New System.Drawing.Point(254, 200)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 24)
        Me.Button3.TabIndex = 395
        Me.Button3.Text = "ยกเลิก"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Location = New System.Drawing.Point(254, 175)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 24)
        Me.Button2.TabIndex = 394
        Me.Button2.Text = "บันทึก"
        '
        'CheckBox2
        '
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(304, 8)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(144, 24)
        Me.CheckBox2.TabIndex = 393
        Me.CheckBox2.Text = "ต้องการใส่รหัสพนักงาน"
        '
        'GridEX4
        '
        Me.GridEX4.AlternatingRowFormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridEX4.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX4.EmptyRows = True
        Me.GridEX4.GroupByBoxVisible = False
        Me.GridEX4.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.Discard
        Me.GridEX4.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><C" & _
            "aption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>Column1</Key" & _
            "><Position>0</Position><Width>82</Width></Column0><Column1 ID=""Column2""><Captio" & _
            "n>ชื่อ </Caption><DataMember>FnameT</DataMember><Key>Column2</Key><Position>1</Pos" & _
            "ition><Selectable>False</Selectable><Width>84</Width></Column1><Column2 ID=""Colu" & _
            "mn3""><Caption>นามสกุล</Caption><DataMember>LnameT</DataMember><Key>Column3</Key><" & _
            "Position>2</Position><Selectable>False</Selectable><Width>78</Width></Column2><C" & _
            "olumn3 ID=""Column4""><DataMember>PersonID</DataMember><Key>Column4</Key><Position" & _
            ">3</Position><Visible>False</Visible></Column3><Column4 ID=""Column5""><DataMembe" & _
            "r>Patern_ID</DataMember><Key>Column5</Key><Position>4</Position><Visible>False</" & _
            "Visible></Column4></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""" & _
            "><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex></SortKey0></SortKeys></RootTable><D" & _
            "ropDowns Collection=""true""><DropDown0><RootTable><Columns Collection=""true""><Col" & _
            "umn0 ID=""Column1""><DataMember>Person_Code</DataMember><Key>Column1</Key><Positio" & _
            "n>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkI" & _
            "mage /><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</Expan" & _
            "dableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight<" & _
            "/HideSelection><Key>DropDown1</Key><DisplayMember>Person_Code</DisplayMember><Va" & _
            "lueMember>Persor_ID</ValueMember></DropDown0><DropDown1><RootTable><Columns Colle" & _
            "ction=""true""><Column0 ID=""Column1""><DataMember>FnameT</DataMember><Key>Column1" & _
            "</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTa" & _
            "ble><WatermarkImage /><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGrou" & _
            "ps>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelec" & _
            "tion>Highlight</HideSelection><Key>DropDown2</Key><DisplayMember>FnameT</DisplayM" & _
            "ember><ValueMember>Person_ID</ValueMember></DropDown1><DropDown2><RootTable><Colu" & _
            "mns Collection=""true""><Column0 ID=""Column1""><DataMember>LnameT</DataMember><Key" & _
            ">Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /><" & _
            "/RootTable><WatermarkImage /><ControlStyle /><AllowEdit>False</AllowEdit><Expandab" & _
            "leGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><Hid" & _
            "eSelection>Highlight</HideSelection><Key>DropDown3</Key><DisplayMember>LnameT</Di" & _
            "splayMember><ValueMember>Person_ID</ValueMember></DropDown2></DropDowns></GridEXL" & _
            "ayoutData>"
        Me.GridEX4.Location = New System.Drawing.Point(318, 32)
        Me.GridEX4.Name = "GridEX4"
        Me.GridEX4.RecordNavigator = True
        Me.GridEX4.Size = New System.Drawing.Size(256, 192)
        Me.GridEX4.TabIndex = 392
        '
        'GridEX5
        '
        Me.GridEX5.AlternatingRowFormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridEX5.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX5.EmptyRows = True
        Me.GridEX5.GroupByBoxVisible = False
        Me.GridEX5.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.Discard
        Me.GridEX5.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><C" & _
            "aption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>Column1</Key" & _
            "><Position>0</Position><Width>70</Width></Column0><Column1 ID=""Column2""><Captio" & _
            "n>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>Column2</Key><Position>1</Pos" & _
            "ition><Width>73</Width></Column1><Column2 ID=""Column3""><Caption> นามสกุล</Captio" & _
            "n><DataMember>LnameT</DataMember><Key>Column3</Key><Position>2</Position><Width>8" & _
            "4</Width></Column2><Column3 ID=""Column4""><DataMember>PersonID</DataMember><Key>C" & _
            "olumn4</Key><Position>3</Position><Visible>False</Visible></Column3></Columns><Gr" & _
            "oupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex" & _
            ">0</ColIndex></SortKey0></SortKeys></RootTable></GridEXLayoutData>"
        Me.GridEX5.Location = New System.Drawing.Point(8, 32)
        Me.GridEX5.Name = "GridEX5"
        Me.GridEX5.RecordNavigator = True
        Me.GridEX5.Size = New System.Drawing.Size(240, 192)
        Me.GridEX5.TabIndex = 391
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button5.ImageIndex = 0
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(262, 77)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 24)
        Me.Button5.TabIndex = 390
        Me.Button5.Text = ">>"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button6.ImageIndex = 0
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(262, 141)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 24)
        Me.Button6.TabIndex = 389
        Me.Button6.Text = "<"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.LightBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button7.ImageIndex = 0
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(262, 109)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 24)
        Me.Button7.TabIndex = 388
        Me.Button7.Text = "<<"
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.LightBlue
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button27.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button27.ImageIndex = 0
        Me.Button27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button27.Location = New System.Drawing.Point(262, 45)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(32, 24)
        Me.Button27.TabIndex = 387
        Me.Button27.Text = ">"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.mcc_Company)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo4)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.cmbGroup)
        Me.GroupBox6.Controls.Add(Me.cmbLimit2)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.cmbLimit1)
        Me.GroupBox6.Controls.Add(Me.MultiColumnCombo5)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 26)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(584, 96)
        Me.GroupBox6.TabIndex = 387
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "เงื่อนไข"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(392, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 16)
        Me.Label36.TabIndex = 408
        Me.Label36.Text = "บริษัท"
        Me.Label36.Visible = False
        '
        'mcc_Company
        '
        Me.mcc_Company.BackColor = System.Drawing.SystemColors.Window
        Me.mcc_Company.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.mcc_Company.DisplayMember = "Company_NameT"
        Me.mcc_Company.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mcc_Company.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.mcc_Company.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Capt" & _
            "ion>รหัสบริษัท</Caption><DataMember>Company_Code</DataMember><Key>Column1</Key><P" & _
            "osition>0</Position></Column0><Column1 ID=""Column2""><Caption>ชื่อบริษัท</Caption>" & _
            "<DataMember>Company_NameT</DataMember><Key>Column2</Key><Position>1</Position></" & _
            "Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit" & _
            ">False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>F" & _
            "alse</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Co" & _
            "mpany_NameT</DisplayMember><ValueMember>ID_Company</ValueMember></DropDownLayout>"
        Me.mcc_Company.Location = New System.Drawing.Point(464, 48)
        Me.mcc_Company.Name = "mcc_Company"
        Me.mcc_Company.Size = New System.Drawing.Size(112, 20)
        Me.mcc_Company.TabIndex = 407
        Me.mcc_Company.Value = ""
        Me.mcc_Company.ValueMember = "ID_Company"
        Me.mcc_Company.Visible = False
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo4.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo4.DisplayMember = "year"
        Me.MultiColumnCombo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo4.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo4.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Data" & _
            "Member>year</DataMember><Key>Column1</Key><Position>0</Position></Column0></Colu" & _
            "mns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</Allow" & _
            "Edit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByB" & _
            "oxVisible><HideSelection>Highlight</HideSelection><DisplayMember>year</DisplayMem" & _
            "ber><ValueMember>year</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(464, 17)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(112, 20)
        Me.MultiColumnCombo4.TabIndex = 406
        Me.MultiColumnCombo4.Value = ""
        Me.MultiColumnCombo4.ValueMember = "year"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(392, 71)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 404
        Me.Label26.Text = "เดือนแผน"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(392, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 16)
        Me.Label27.TabIndex = 403
        Me.Label27.Text = "ปีแผน"
        '
        'RadioButton2
        '
        Me.RadioButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton2.Location = New System.Drawing.Point(15, 32)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(217, 16)
        Me.RadioButton2.TabIndex = 390
        Me.RadioButton2.Text = "เฉพาะพนักงานที่อยู่ในแผน"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(16, 13)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(200, 19)
        Me.RadioButton1.TabIndex = 389
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "ทั้งหมด"
        '
        'cmbGroup
        '
        Me.cmbGroup.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.cmbGroup.DisplayMember = "tblLabelT"
        Me.cmbGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbGroup.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.cmbGroup.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Data" & _
            "Member>tblLabelT</DataMember><Key>Column1</Key><Position>0</Position></Column0><" & _
            "Column1 ID=""Column2""><Key>Column2</Key><Position>1</Position><Visible>False</Visib" & _
            "le></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowE" & _
            "dit>False</AllowEdit><ColumnHeaders>False</ColumnHeaders><ExpandableGroups>False<" & _
            "/ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>High" & _
            "light</HideSelection><DisplayMember>tblLabelT</DisplayMember><ValueMember>ID</Val" & _
            "ueMember></DropDownLayout>"
        Me.cmbGroup.Location = New System.Drawing.Point(104, 48)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(120, 20)
        Me.cmbGroup.TabIndex = 388
        Me.cmbGroup.Value = ""
        Me.cmbGroup.ValueMember = "ID"
        '
        'cmbLimit2
        '
        Me.cmbLimit2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLimit2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.cmbLimit2.DisplayMember = ""
        Me.cmbLimit2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLimit2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.cmbLimit2.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Capt" & _
            "ion>รหัส</Caption><Key>Column1</Key><Position>0</Position></Column0><Column1 ID=" & _
            """Column2""><Caption>ชื่อ</Caption><Key>Column2</Key><Position>1</Position></Column" & _
            "1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False" & _
            "</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</G" & _
            "roupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.cmbLimit2.Location = New System.Drawing.Point(225, 71)
        Me.cmbLimit2.Name = "cmbLimit2"
        Me.cmbLimit2.Size = New System.Drawing.Size(160, 20)
        Me.cmbLimit2.TabIndex = 384
        Me.cmbLimit2.Value = ""
        Me.cmbLimit2.ValueMember = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(192, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 385
        Me.Label21.Text = "ถึง"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(232, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 16)
        Me.Label22.TabIndex = 387
        Me.Label22.Text = "ขอบเขต"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(30, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 16)
        Me.Label23.TabIndex = 383
        Me.Label23.Text = "กลุ่มข้อมูล"
        '
        'cmbLimit1
        '
        Me.cmbLimit1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLimit1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.cmbLimit1.DisplayMember = ""
        Me.cmbLimit1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLimit1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.cmbLimit1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Capt" & _
            "ion>รหัส</Caption><Key>Column1</Key><Position>0</Position></Column0><Column1 ID=" & _
            """Column2""><Caption>ชื่อ</Caption><Key>Column2</Key><Position>1</Position></Column" & _
            "1></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False" & _
            "</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</G" & _
            "roupByBoxVisible><HideSelection>Highlight</HideSelection></DropDownLayout>"
        Me.cmbLimit1.Location = New System.Drawing.Point(225, 48)
        Me.cmbLimit1.Name = "cmbLimit1"
        Me.cmbLimit1.Size = New System.Drawing.Size(160, 20)
        Me.cmbLimit1.TabIndex = 386
        Me.cmbLimit1.Value = ""
        Me.cmbLimit1.ValueMember = ""
        '
        'MultiColumnCombo5
        '
        Me.MultiColumnCombo5.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo5.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo5.DisplayMember = "Mounth"
        Me.MultiColumnCombo5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo5.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.MultiColumnCombo5.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Data" & _
            "Member>Mounth</DataMember><Key>Column1</Key><Position>0</Position></Column0></Co" & _
            "lumns><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</Allo" & _
            "wEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupBy" & _
            "BoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>Mounth</Display" & _
            "Member><ValueMember>one12</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo5.Location = New System.Drawing.Point(464, 71)
        Me.MultiColumnCombo5.Name = "MultiColumnCombo5"
        Me.MultiColumnCombo5.Size = New System.Drawing.Size(112, 20)
        Me.MultiColumnCombo5.TabIndex = 409
        Me.MultiColumnCombo5.Value = ""
        Me.MultiColumnCombo5.ValueMember = "one12"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(223, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "กำหนดผู้ถูกประเมิน"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(504, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 32)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "ออก"
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.Button1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox6)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox7)
        Me.XpGradientPanel1.Controls.Add(Me.Label1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(602, 401)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 5
        '
        'Frmpersontest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(602, 401)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frmpersontest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกพนักงานที่ถูกประเมิน"
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.GridEX4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GridEX4 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX5 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents mcc_Company As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo4 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbGroup As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents cmbLimit2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbLimit1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo5 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
End Class
