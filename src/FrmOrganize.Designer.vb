<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrganize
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
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmOrganize))
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(608, 383)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GridEX1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(593, 373)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        '
        'GridEX1
        '
        Me.GridEX1.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX1.AlternatingColors = True
        Me.GridEX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX1.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX1.EmptyRows = True
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DisplayErrorMessage
        Me.GridEX1.LayoutData = "<GridEXLayoutData><RootTable><CellLayoutMode>UseColumnSets</CellLayoutMode><ColumnSets Collection=""true""><ColumnSet0 ID=""""><Caption>หน่วยงานที่จัดอบรม</Caption><ColumnCount>5</ColumnCount><HeaderAlignment>Center</HeaderAlignment><HeaderLineAlignment>Center</HeaderLineAlignment><Position>0</Position><ColumnWidth0>111</ColumnWidth0><ColumnWidth1>111</ColumnWidth1><ColumnWidth2>111</ColumnWidth2><ColumnWidth3>111</ColumnWidth3><ColumnWidth4>111</ColumnWidth4><EntriesCount>10</EntriesCount><ColIndex0>0</ColIndex0><Row0>0</Row0><Col0>0</Col0><RowSpan0>1</RowSpan0><ColSpan0>1</ColSpan0><ColIndex1>1</ColIndex1><Row1>0</Row1><Col1>1</Col1><RowSpan1>1</RowSpan1><ColSpan1>1</ColSpan1><ColIndex2>2</ColIndex2><Row2>1</Row2><Col2>1</Col2><RowSpan2>1</RowSpan2><ColSpan2>1</ColSpan2><ColIndex3>3</ColIndex3><Row3>0</Row3><Col3>3</Col3><RowSpan3>1</RowSpan3><ColSpan3>1</ColSpan3><ColIndex4>4</ColIndex4><Row4>1</Row4><Col4>2</Col4><RowSpan4>1</RowSpan4><ColSpan4>1</ColSpan4><ColIndex5>5</ColIndex5><Row5>0</Row5><Col5>2</Col5><RowSpan5>1</RowSpan5><ColSpan5>1</ColSpan5><ColIndex6>6</ColIndex6><Row6>0</Row6><Col6>4</Col6><RowSpan6>1</RowSpan6><ColSpan6>1</ColSpan6><ColIndex7>7</ColIndex7><Row7>1</Row7><Col7>3</Col7><RowSpan7>1</RowSpan7><ColSpan7>1</ColSpan7><ColIndex8>8</ColIndex8><Row8>0</Row8><Col8>0</Col8><RowSpan8>1</RowSpan8><ColSpan8>1</ColSpan8><ColIndex9>9</ColIndex9><Row9>1</Row9><Col9>4</Col9><RowSpan9>1</RowSpan9><ColSpan9>1</ColSpan9></ColumnSet0></ColumnSets><Columns Collection=""true""><Column0 ID=""Column1""><Caption>1</Caption><DataMember>Organize_ID</DataMember><Key>Column1</Key><Position>0</Position><Visible>False</Visible><Width>108</Width></Column0><Column1 ID=""Column2""><Caption>ชื่อ(ไทย)</Caption><DataMember>Organize_NameT</DataMember><Key>Column2</Key><Position>1</Position><Width>111</Width></Column1><Column2 ID=""Column3""><Caption>ชื่อ(อังกฤษ)</Caption><DataMember>Organize_NameE</DataMember><Key>Column3</Key><Position>2</Position><Width>111</Width></Column2><Column3 ID=""Column4""><Caption>เบอร์โทรศัพท์</Caption><DataMember>Organize_Tel</DataMember><Key>Column4</Key><Position>3</Position><Width>111</Width></Column3><Column4 ID=""Column5""><Caption>ที่อยู่</Caption><DataMember>Organize_Address</DataMember><Key>Column5</Key><Position>4</Position><Width>111</Width></Column4><Column5 ID=""Column6""><Caption>รายละเอียด</Caption><DataMember>Organize_Detail</DataMember><Key>Column6</Key><Position>5</Position><Width>111</Width></Column5><Column6 ID=""Column7""><Caption>แฟกซ์</Caption><DataMember>Organize_Fax</DataMember><Key>Column7</Key><Position>6</Position><Width>111</Width></Column6><Column7 ID=""Column8""><Caption>บุคคลติดต่อ</Caption><DataMember>Organize_ConPerson</DataMember><Key>Column8</Key><Position>7</Position><Width>111</Width></Column7><Column8 ID=""Column9""><Caption>รหัสหน่วยงาน</Caption><DataMember>Organize_Code</DataMember><Key>Column9</Key><Position>8</Position><Width>111</Width></Column8><Column9 ID=""Column10""><Caption>อื่นๆ</Caption><DataMember>Organize_Reason</DataMember><Key>Column10</Key><Position>9</Position><Width>111</Width></Column9></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>1</ColIndex></SortKey0></SortKeys></RootTable></GridEXLayoutData>"
        Me.GridEX1.Location = New System.Drawing.Point(8, 16)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(576, 312)
        Me.GridEX1.TabIndex = 24
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(504, 336)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 32)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "ออก"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(432, 336)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 32)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "ลบ"
        '
        'FrmOrganize
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(608, 383)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOrganize"
        Me.Text = "หน่วยงานจัดฝึกอมรบ"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
