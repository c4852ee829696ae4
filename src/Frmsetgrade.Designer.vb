<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmsetgrade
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
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX5 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GridEX5 = New Janus.Windows.GridEX.GridEX
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox7)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(432, 304)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GridEX5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 166)
        Me.GroupBox1.TabIndex = 400
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(240, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 24)
        Me.Button1.TabIndex = 399
        Me.Button1.Text = "บันทึก/ออก"
        '
        'GridEX5
        '
        Me.GridEX5.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX5.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX5.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX5.GroupByBoxVisible = False
        Me.GridEX5.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DisplayErrorMessage
        Me.GridEX5.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><C" & _
            "olumnType>CheckBox</ColumnType><DataMember>Trainstatus</DataMember><EditType>Che" & _
            "ckBox</EditType><Key>Column1</Key><Position>0</Position><Width>43</Width><Defaul" & _
            "tValue>0</DefaultValue></Column0><Column1 ID=""Column8""><Caption>ชื่อหลักสูตร</Capti" & _
            "on><DataMember>Patern_Name</DataMember><Key>Column8</Key><Position>1</Position><" & _
            "Selectable>False</Selectable><Width>122</Width></Column1><Column2 ID=""Column12""" & _
            "><Caption>ครั้งที่</Caption><DataMember>Patern_N</DataMember><Key>Column12</Key><Po" & _
            "sition>2</Position><Selectable>False</Selectable><Width>54</Width></Column2><Col" & _
            "umn3 ID=""Column3""><Caption>วันที่อบรม</Caption><DataMember>Patern_Date</DataMem" & _
            "ber><DefaultGroupFormatString>dd:MM:yyyy</DefaultGroupFormatString><FormatString>" & _
            "dd/MMM/yyyy</FormatString><Key>Column3</Key><Position>3</Position><Selectable>Fal" & _
            "se</Selectable><Width>90</Width></Column3><Column4 ID=""Column4""><Caption>ถึงวันที่" & _
            "</Caption><DataMember>Patern_End</DataMember><DefaultGroupFormatString>dd:MM:yyyy" & _
            "</DefaultGroupFormatString><FormatString>dd/MMM/yyyy</FormatString><Key>Column4<" & _
            "/Key><Position>4</Position><Selectable>False</Selectable><Width>85</Width></Colu" & _
            "mn4><Column5 ID=""Column10""><Caption>คะแนนการอบรม</Caption><DataMember>Patern_Poin" & _
            "t</DataMember><Key>Column10</Key><Position>5</Position><Selectable>False</Select" & _
            "able></Column5><Column6 ID=""Column13""><Caption>คะแนนการอบรม</Caption><DataMember>" & _
            "Trainpasspoint</DataMember><Key>Column13</Key><Position>6</Position><Visible>Fals" & _
            "e</Visible></Column6></Columns><GroupCondition ID="""" /><SortKeys Collection=""tr" & _
            "ue""><SortKey0 ID=""SortKey0""><ColIndex>3</ColIndex></SortKey0></SortKeys></RootT" & _
            "able><DropDowns Collection=""true""><DropDown0><RootTable><Columns Collection=""tr" & _
            "ue""><Column0 ID=""Column1""><DataMember>Group_Name</DataMember><Key>Column1</Key" & _
            "><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable>" & _
            "<WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><Allow" & _
            "Edit>False</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisib" & _
            "le>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDow" & _
            "n1</Key><DisplayMember>Group_Name</DisplayMember><ValueMember>Group_ID</ValueMem" & _
            "ber></DropDown0><DropDown1><RootTable><Columns Collection=""true""><Column0 ID=""C" & _
            "olumn1""><DataMember>Course_Name</DataMember><Key>Column1</Key><Position>0</Posit" & _
            "ion></Column0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><F" & _
            "ont>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEd" & _
            "it><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBo" & _
            "xVisible><HideSelection>Highlight</HideSelection><Key>DropDown2</Key><DisplayMem" & _
            "ber>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropDown1><" & _
            "DropDown2><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><DataMemb" & _
            "er>Type_CourseNameT</DataMember><Key>Column1</Key><Position>0</Position></Column" & _
            "0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsof" & _
            "t Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><Expandab" & _
            "leGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><Hid" & _
            "eSelection>Highlight</HideSelection><Key>DropDown3</Key><DisplayMember>Type_Cours" & _
            "eNameT</DisplayMember><ValueMember>Type_CourseID</ValueMember></DropDown2></Drop" & _
            "Downs></GridEXLayoutData>"
        Me.GridEX5.Location = New System.Drawing.Point(8, 8)
        Me.GridEX5.Name = "GridEX5"
        Me.GridEX5.RecordNavigator = True
        Me.GridEX5.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX5.Size = New System.Drawing.Size(392, 120)
        Me.GridEX5.TabIndex = 398
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.GridEX3)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(409, 128)
        Me.GroupBox7.TabIndex = 397
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ช่วงคะแนน-เกรด"
        '
        'GridEX3
        '
        Me.GridEX3.AlternatingRowFormatStyle.BackColor = System.Drawing.SystemColors.ControlDark
        Me.GridEX3.ColumnAutoResize = True
        Me.GridEX3.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX3.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX3.EmptyRows = True
        Me.GridEX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DisplayErrorMessage
        Me.GridEX3.LayoutData = "<GridEXLayoutData><RootTable><CellLayoutMode>UseColumnSets</CellLayoutMode><Column" & _
            "Sets Collection=""true""><ColumnSet0 ID=""""><Caption>กำหนดอัตราการประเมินการอบรม</Ca" & _
            "ption><ColumnCount>6</ColumnCount><HeaderAlignment>Center</HeaderAlignment><Posi" & _
            "tion>0</Position><ColumnWidth0>61</ColumnWidth0><ColumnWidth1>107</ColumnWidth1><" & _
            "ColumnWidth2>35</ColumnWidth2><ColumnWidth3>35</ColumnWidth3><ColumnWidth4>56</Co" & _
            "lumnWidth4><ColumnWidth5>77</ColumnWidth5><EntriesCount>6</EntriesCount><ColIndex" & _
            "0>0</ColIndex0><Row0>0</Row0><Col0>0</Col0><RowSpan0>1</RowSpan0><ColSpan0>1</Co" & _
            "lSpan0><ColIndex1>1</ColIndex1><Row1>0</Row1><Col1>1</Col1><RowSpan1>1</RowSpan1" & _
            "><ColSpan1>1</ColSpan1><ColIndex2>4</ColIndex2><Row2>0</Row2><Col2>2</Col2><RowSp" & _
            "an2>1</RowSpan2><ColSpan2>1</ColSpan2><ColIndex3>5</ColIndex3><Row3>0</Row3><Col3" & _
            ">3</Col3><RowSpan3>1</RowSpan3><ColSpan3>1</ColSpan3><ColIndex4>6</ColIndex4><Row" & _
            "4>0</Row4><Col4>4</Col4><RowSpan4>1</RowSpan4><ColSpan4>1</ColSpan4><ColIndex5>7<" & _
            "/ColIndex5><Row5>0</Row5><Col5>5</Col5><RowSpan5>1</RowSpan5><ColSpan5>1</ColSpa" & _
            "n5></ColumnSet0></ColumnSets><Columns Collection=""true""><Column0 ID=""Column1""><" & _
            "Caption>เกรด</Caption><DataMember>Grade</DataMember><DefaultGroupFormatString /><" & _
            "Key>Column1</Key><Position>0</Position><Selectable>False</Selectable><Width>61</" & _
            "Width></Column0><Column1 ID=""Column2""><ButtonStyle>Ellipsis</ButtonStyle><Captio" & _
            "n>ผลการประเมิน</Caption><DataMember>Tmp_PersonID</DataMember><DefaultGroupFormatSt" & _
            "ring /><EditType>MultiColumnCombo</EditType><Key>Column2</Key><Position>1</Positi" & _
            "on><Selectable>False</Selectable><Width>107</Width><DropDownIndex>0</DropDownInde" & _
            "x></Column1><Column2 ID=""Column3""><Caption>สาขา</Caption><DataMember>Percent_id<" & _
            "/DataMember><Key>Column3</Key><Position>2</Position><Selectable>False</Selectable" & _
            "><Visible>False</Visible></Column2><Column3 ID=""Column4""><DataMember>Patern_ID<" & _
            "/DataMember><Key>Column4</Key><Position>3</Position><Selectable>False</Selectable" & _
            "><Visible>False</Visible></Column3><Column4 ID=""Column5""><Caption>เป็น%</Caption>" & _
            "<DataMember>percentG</DataMember><Key>Column5</Key><Position>4</Position><Selecta" & _
            "ble>False</Selectable><Width>35</Width></Column4><Column5 ID=""Column6""><Caption>" & _
            "ถึง %</Caption><DataMember>percentto</DataMember><Key>Column6</Key><Position>5</Po" & _
            "sition><Selectable>False</Selectable><Width>35</Width></Column5><Column6 ID=""Col" & _
            "umn7""><Caption>คะแนน</Caption><DataMember>pointg</DataMember><Key>Column7</Key><P" & _
            "osition>6</Position><Selectable>False</Selectable><Width>56</Width></Column6><Column7 ID=""Column8""><Caption>ถึง</Caption><DataMember>pointto</D" & _
            "ataMember><Key>Column8</Key><Position>7</Position><Selectable>False</Selectable><" & _
            "Width>77</Width></Column7></Columns><ColumnSetRowCount>1</ColumnSetRowCount><Gro" & _
            "upCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColInd" & _
            "ex>7</ColIndex></SortKey0></SortKeys></RootTable><DropDowns Collection=""true""><Dr" & _
            "opDown0><RootTable><Columns Collection=""true""><Column0 ID=""Column2""><Caption>ผ" & _
            "ลการประเมิณ</Caption><DataMember>Tmp_PassName</DataMember><Key>Column2</Key><Posi" & _
            "tion>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><Waterm" & _
            "arkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>Fa" & _
            "lse</AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False" & _
            "</GroupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown1</Key><" & _
            "DisplayMember>Tmp_PassName</DisplayMember><ValueMember>Tmp_PersonID</ValueMember" & _
            "></DropDown0></DropDowns></GridEXLayoutData>"
        Me.GridEX3.Location = New System.Drawing.Point(8, 16)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.RecordNavigator = True
        Me.GridEX3.Size = New System.Drawing.Size(392, 104)
        Me.GridEX3.TabIndex = 396
        '
        'Frmsetgrade
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 304)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frmsetgrade"
        Me.Text = "Frmsetgrade"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
