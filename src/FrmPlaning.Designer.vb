<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlaning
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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents MultiColumnCombo4 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents ButtonBarContainerControl1 As Janus.Windows.ButtonBar.ButtonBarContainerControl
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents ButtonBar1 As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX5 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Me.ButtonBarContainerControl1 = New Janus.Windows.ButtonBar.ButtonBarContainerControl
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GridEX5 = New Janus.Windows.GridEX.GridEX
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button1 = New System.Windows.Forms.Button
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.ButtonBar1 = New Janus.Windows.ButtonBar.ButtonBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.ButtonBarContainerControl1.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonBarContainerControl1
        '
        Me.ButtonBarContainerControl1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonBarContainerControl1.Controls.Add(Me.GridEX2)
        Me.ButtonBarContainerControl1.Location = New System.Drawing.Point(2, 24)
        Me.ButtonBarContainerControl1.Name = "ButtonBarContainerControl1"
        Me.ButtonBarContainerControl1.Size = New System.Drawing.Size(196, 444)
        Me.ButtonBarContainerControl1.TabIndex = 2
        '
        'GridEX2
        '
        Me.GridEX2.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX2.AlternatingColors = True
        Me.GridEX2.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.SlateGray
        Me.GridEX2.AlternatingRowFormatStyle.BackColorGradient = System.Drawing.Color.MintCream
        Me.GridEX2.AlternatingRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.GridEX2.BackColor = System.Drawing.Color.MintCream
        Me.GridEX2.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX2.DataMember = "PNT_Person"
        Me.GridEX2.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.GridEX2.GridLines = Janus.Windows.GridEX.GridLines.None
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.GroupMode = Janus.Windows.GridEX.GroupMode.Expanded
        Me.GridEX2.GroupRowFormatStyle.BackColor = System.Drawing.Color.LightBlue
        Me.GridEX2.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DiscardChanges
        Me.GridEX2.LayoutData = "<GridEXLayoutData><RootTable><Caption>PNT_Person</Caption><Columns Collection=""true""><Column0 ID=""Icon""><Bound>False</Bound><ColumnType>Image</ColumnType><Key>Icon</Key><Position>0</Position><Width>33</Width><CellStyle><BackColor>White</BackColor><ImageHorizontalAlignment>Center</ImageHorizontalAlignment><ImageVerticalAlignment>Center</ImageVerticalAlignment></CellStyle></Column0><Column1 ID=""PersonID""><Caption>PersonID</Caption><TypeNameEmptyStringValue>NULL</TypeNameEmptyStringValue><EmptyStringValue /><DataMember>PersonID</DataMember><EditType>NoEdit</EditType><FormatString>c</FormatString><Key>PersonID</Key><Position>1</Position><TextAlignment>Far</TextAlignment><Visible>False</Visible></Column1><Column2 ID=""Id_Card""><Caption>C</Caption><DataMember>PersonCardID</DataMember><Key>Id_Card</Key><Position>2</Position><Width>50</Width></Column2><Column3 ID=""NameT""><DataMember>FnameT</DataMember><Key>NameT</Key><Position>3</Position><Width>80</Width></Column3><Column4 ID=""NameE""><Caption>ชื่อไทย</Caption><DataMember>LnameT</DataMember><Key>NameE</Key><Position>4</Position><Width>80</Width><DefaultValue /></Column4><Column5 ID=""PositionID""><Caption>PositionID</Caption><DataMember>PositionID</DataMember><DefaultGroupFormatString /><EditType>MultiColumnDropDown</EditType><Key>PositionID</Key><Position>5</Position><DropDownIndex>1</DropDownIndex></Column5><Column6 ID=""SexID""><Caption>SexID</Caption><DataMember>SexID</DataMember><Key>SexID</Key><Position>6</Position><Visible>False</Visible></Column6></Columns><ColumnSetRowCount>3</ColumnSetRowCount><GroupCondition ID="""" /><HeaderLines>3</HeaderLines><Key>PNT_Person</Key><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>2</ColIndex></SortKey0></SortKeys><StoredFilters Collection=""true""><StoredFilter0 ID=""StoredFilter1""><FilterCondition><ColumnIndex>5</ColumnIndex><TypeNameValue1>System.Decimal</TypeNameValue1><Value1>1</Value1></FilterCondition><Key>StoredFilter1</Key></StoredFilter0></StoredFilters></RootTable><DropDowns Collection=""true""><DropDown0><RootTable><Columns Collection=""true""><Column0 ID=""StatusDocID""><DataMember>StatusDocNameT</DataMember><Key>StatusDocID</Key><Position>0</Position></Column0><Column1 ID=""PositionID""><DataMember>PositionNameT</DataMember><Key>PositionID</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><SearchColumnIndex>0</SearchColumnIndex><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown1</Key><DisplayMember>StatusDocNameT</DisplayMember><ValueMember>StatusDocID</ValueMember></DropDown0><DropDown1><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>PositionNameT</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><SearchColumnIndex>0</SearchColumnIndex><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown2</Key><DisplayMember>PositionNameT</DisplayMember><ValueMember>PositionID</ValueMember></DropDown1><DropDown2><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>StatusRecruitT</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><SearchColumnIndex>0</SearchColumnIndex><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown3</Key><DisplayMember>StatusRecruitT</DisplayMember><ValueMember>StatusRecruitID</ValueMember></DropDown2></DropDowns></GridEXLayoutData>"
        Me.GridEX2.Location = New System.Drawing.Point(0, 0)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.RowFormatStyle.BackColor = System.Drawing.Color.White
        Me.GridEX2.RowFormatStyle.BackColorGradient = System.Drawing.Color.White
        Me.GridEX2.Size = New System.Drawing.Size(196, 409)
        Me.GridEX2.TabIndex = 2
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox3)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(712, 470)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 239
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Button27)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(0, -6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(704, 486)
        Me.GroupBox3.TabIndex = 89
        Me.GroupBox3.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GridEX5)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 184)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(281, 280)
        Me.GroupBox5.TabIndex = 440
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "กลุ่มคนที่เข้าอบรมในหลักสูตร"
        '
        'GridEX5
        '
        Me.GridEX5.AlternatingColors = True
        Me.GridEX5.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.GridEX5.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX5.EmptyRows = True
        Me.GridEX5.GroupByBoxVisible = False
        Me.GridEX5.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DiscardChanges
        Me.GridEX5.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>Column1</Key><Position>0</Position><Width>86</Width></Column0><Column1 ID=""Column2""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>Column2</Key><Position>1</Position><Width>79</Width></Column1><Column2 ID=""Column3""><Caption> นามสกุล</Caption><DataMember>LnameT</DataMember><Key>Column3</Key><Position>2</Position><Width>88</Width></Column2><Column3 ID=""Column4""><DataMember>PersonID</DataMember><Key>Column4</Key><Position>3</Position><Visible>False</Visible></Column3><Column4 ID=""Column5""><Caption>วันบรรจุ</Caption><DataMember>StartDate</DataMember><Key>Column5</Key><Position>4</Position><Visible>False</Visible></Column4></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>1</ColIndex></SortKey0></SortKeys></RootTable></GridEXLayoutData>"
        Me.GridEX5.Location = New System.Drawing.Point(8, 16)
        Me.GridEX5.Name = "GridEX5"
        Me.GridEX5.RecordNavigator = True
        Me.GridEX5.Size = New System.Drawing.Size(264, 256)
        Me.GridEX5.TabIndex = 392
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.MultiColumnCombo2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.GridEX3)
        Me.GroupBox4.Controls.Add(Me.MultiColumnCombo4)
        Me.GroupBox4.Location = New System.Drawing.Point(361, 184)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(328, 288)
        Me.GroupBox4.TabIndex = 439
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "กลุ่มคนที่เลือก"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 16)
        Me.Label3.TabIndex = 440
        Me.Label3.Text = "เลือก"
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo2.DisplayMember = "PositionNameT"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo2.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>PositionNameT</DisplayMember><ValueMember>PositionID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(168, 18)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(152, 20)
        Me.MultiColumnCombo2.TabIndex = 439
        Me.MultiColumnCombo2.Value = ""
        Me.MultiColumnCombo2.ValueMember = "PositionID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 16)
        Me.Label1.TabIndex = 435
        Me.Label1.Text = "กลุ่มข้อมูล"
        '
        'GridEX3
        '
        Me.GridEX3.AlternatingColors = True
        Me.GridEX3.AlternatingRowFormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridEX3.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX3.EmptyRows = True
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DiscardChanges
        Me.GridEX3.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>Column1</Key><Position>0</Position><Width>70</Width></Column0><Column1 ID=""Column2""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>Column2</Key><Position>1</Position><Width>102</Width></Column1><Column2 ID=""Column3""><Caption> นามสกุล</Caption><DataMember>LnameT</DataMember><Key>Column3</Key><Position>2</Position><Width>115</Width></Column2><Column3 ID=""Column4""><DataMember>PersonID</DataMember><Key>Column4</Key><Position>3</Position><Visible>False</Visible></Column3><Column4 ID=""Column5""><Caption>วันบรรจุ</Caption><DataMember>StartDate</DataMember><Key>Column5</Key><Position>4</Position><Visible>False</Visible></Column4></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>1</ColIndex></SortKey0></SortKeys></RootTable></GridEXLayoutData>"
        Me.GridEX3.Location = New System.Drawing.Point(8, 48)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.RecordNavigator = True
        Me.GridEX3.Size = New System.Drawing.Size(312, 232)
        Me.GridEX3.TabIndex = 434
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo4.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo4.DisplayMember = "PositionNameT"
        Me.MultiColumnCombo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo4.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo4.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>PositionNameT</DisplayMember><ValueMember>PositionID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(64, 18)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(96, 20)
        Me.MultiColumnCombo4.TabIndex = 433
        Me.MultiColumnCombo4.Value = ""
        Me.MultiColumnCombo4.ValueMember = "PositionID"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button5.ImageIndex = 0
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(312, 296)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 24)
        Me.Button5.TabIndex = 438
        Me.Button5.Text = ">>"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button6.ImageIndex = 0
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(312, 384)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 24)
        Me.Button6.TabIndex = 437
        Me.Button6.Text = "<"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.LightBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button7.ImageIndex = 0
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(312, 352)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 24)
        Me.Button7.TabIndex = 436
        Me.Button7.Text = "<<"
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.LightBlue
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button27.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button27.ImageIndex = 0
        Me.Button27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button27.Location = New System.Drawing.Point(312, 264)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(32, 24)
        Me.Button27.TabIndex = 435
        Me.Button27.Text = ">"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GridEX1)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(680, 162)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลทั่วไป"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(296, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 438
        Me.Label2.Text = "เลือก"
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo1.DisplayMember = "PositionNameT"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo1.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>PositionNameT</DisplayMember><ValueMember>PositionID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(344, 12)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(200, 20)
        Me.MultiColumnCombo1.TabIndex = 437
        Me.MultiColumnCombo1.Value = ""
        Me.MultiColumnCombo1.ValueMember = "PositionID"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button1.ImageIndex = 0
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(584, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 436
        Me.Button1.Text = "ตั้งหลักสูตร"
        '
        'GridEX1
        '
        Me.GridEX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX1.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DiscardChanges
        Me.GridEX1.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column11""><Caption>เลขที่หลักสูตร</Caption><DataMember>Patern_Code</DataMember><Key>Column11</Key><Position>0</Position></Column0><Column1 ID=""Column1""><Caption>หมวดการอบรม</Caption><DataMember>Group_ID</DataMember><Key>Column1</Key><Position>1</Position><Selectable>False</Selectable><Width>81</Width><DropDownIndex>0</DropDownIndex></Column1><Column2 ID=""Column2""><Caption>หัวข้อการอบรม</Caption><DataMember>Course_ID</DataMember><Key>Column2</Key><Position>2</Position><Selectable>False</Selectable><Width>133</Width><DropDownIndex>1</DropDownIndex></Column2><Column3 ID=""Column8""><Caption>ชื่อหลักสูตร</Caption><DataMember>Patern_Name</DataMember><Key>Column8</Key><Position>3</Position><Selectable>False</Selectable></Column3><Column4 ID=""Column3""><Caption>วันที่อบรม</Caption><DataMember>Patern_Date</DataMember><DefaultGroupFormatString>dd:MM:yyyy</DefaultGroupFormatString><FormatString>dd/MM/yyyy</FormatString><Key>Column3</Key><Position>4</Position><Selectable>False</Selectable><Width>90</Width></Column4><Column5 ID=""Column4""><Caption>จัดอบรมแล้ว</Caption><ColumnType>CheckBox</ColumnType><DataMember>Patern_End</DataMember><DefaultGroupFormatString>dd:MM:yyyy</DefaultGroupFormatString><FormatString>dd/MM/yyyy</FormatString><Key>Column4</Key><Position>5</Position><Selectable>False</Selectable><Width>85</Width></Column5><Column6 ID=""Column5""><Caption>เวลา</Caption><DataMember>Patern_Time</DataMember><FormatString>HH:mm</FormatString><Key>Column5</Key><Position>6</Position><Selectable>False</Selectable><Width>68</Width></Column6><Column7 ID=""Column6""><Caption>ถึงเวลา</Caption><DataMember>Patern_EndTime</DataMember><FormatString>HH:mm</FormatString><Key>Column6</Key><Position>7</Position><Selectable>False</Selectable><Width>68</Width></Column7><Column8 ID=""Column7""><Caption>Type Of Training</Caption><DataMember>Type_CourseID</DataMember><Key>Column7</Key><Position>8</Position><Selectable>False</Selectable><Width>113</Width><DropDownIndex>2</DropDownIndex></Column8><Column9 ID=""Column9""><DataMember>Patern_ID</DataMember><Key>Column9</Key><Position>9</Position><Visible>False</Visible></Column9><Column10 ID=""Column10""><DataMember>Patern_Point</DataMember><Key>Column10</Key><Position>10</Position><Visible>False</Visible></Column10></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex></SortKey0></SortKeys></RootTable><DropDowns Collection=""true""><DropDown0><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>Group_Name</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown1</Key><DisplayMember>Group_Name</DisplayMember><ValueMember>Group_ID</ValueMember></DropDown0><DropDown1><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>Course_Name</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown2</Key><DisplayMember>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropDown1><DropDown2><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMember>Type_CourseNameT</DataMember><Key>Column1</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown3</Key><DisplayMember>Type_CourseNameT</DisplayMember><ValueMember>Type_CourseID</ValueMember></DropDown2></DropDowns></GridEXLayoutData>"
        Me.GridEX1.Location = New System.Drawing.Point(8, 40)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.RecordNavigator = True
        Me.GridEX1.Size = New System.Drawing.Size(664, 112)
        Me.GridEX1.TabIndex = 434
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo3.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.MultiColumnCombo3.DisplayMember = "PositionNameT"
        Me.MultiColumnCombo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo3.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MultiColumnCombo3.LayoutData = "<DropDownLayout><RootTable><GroupCondition ID="""" /></RootTable><WatermarkImage /><AllowEdit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><DisplayMember>PositionNameT</DisplayMember><ValueMember>PositionID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(88, 12)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(200, 20)
        Me.MultiColumnCombo3.TabIndex = 433
        Me.MultiColumnCombo3.Value = ""
        Me.MultiColumnCombo3.ValueMember = "PositionID"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 16)
        Me.Label8.TabIndex = 415
        Me.Label8.Text = "กลุ่มข้อมูล"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(1104, 464)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker1.TabIndex = 394
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Controls.Add(Me.ButtonBarContainerControl1)
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Left
        ButtonBarGroup1.Container = True
        ButtonBarGroup1.ContainerControl = Me.ButtonBarContainerControl1
        ButtonBarGroup1.Key = "Group1"
        ButtonBarGroup1.Text = "พนักงาน"
        Me.ButtonBar1.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1})
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.OwnerDrawnArea = Janus.Windows.ButtonBar.OwnerDrawnArea.None
        Me.ButtonBar1.Size = New System.Drawing.Size(200, 470)
        Me.ButtonBar1.TabIndex = 90
        Me.ButtonBar1.Text = "ButtonBar1"
        Me.ButtonBar1.ThemedAreas = Janus.Windows.ButtonBar.ThemedArea.All
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(672, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "เปรียบเทียบคนในหลักสูตรการอบรม"
        '
        'FrmPlaning
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 470)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Name = "FrmPlaning"
        Me.Text = "FrmPlaning"
        Me.ButtonBarContainerControl1.ResumeLayout(False)
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonBar1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
