<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmedit21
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GridEX1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 216)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 395
        Me.Label2.Text = "ตำแหน่ง"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "ผู้บันทึก/ผู้ดำเนินการฝึก"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(136, 153)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(176, 20)
        Me.TextBox2.TabIndex = 393
        Me.TextBox2.Text = ""
        Me.TextBox2.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(440, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 32)
        Me.Button2.TabIndex = 392
        Me.Button2.Text = "บันทึก"
        Me.Button2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(136, 129)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(176, 20)
        Me.TextBox1.TabIndex = 391
        Me.TextBox1.Text = ""
        Me.TextBox1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(136, 177)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(136, 24)
        Me.CheckBox1.TabIndex = 390
        Me.CheckBox1.Text = "แก้ไขทุกหลักสูตรในระบบ"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(440, 168)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 32)
        Me.Button1.TabIndex = 389
        Me.Button1.Text = "ออก"
        '
        'GridEX1
        '
        Me.GridEX1.AlternatingColors = True
        Me.GridEX1.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX1.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DiscardChanges
        Me.GridEX1.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Column11"">" & _
            "<Caption>เลขที่หลักสูตร</Caption><DataMember>Patern_Code</DataMember><Key>Column11" & _
            "</Key><Position>0</Position><Selectable>False</Selectable></Column0><Column1 ID=" & _
            """Column8""><Caption>ชื่อหลักสูตร</Caption><DataMember>Patern_Name</DataMember><Ke" & _
            "y>Column8</Key><Position>1</Position><Selectable>False</Selectable><Width>157</W" & _
            "idth></Column1><Column2 ID=""Column12""><Caption>ครั้งที่</Caption><DataMember>Pa" & _
            "tern_N</DataMember><Key>Column12</Key><Position>2</Position><Selectable>False</S" & _
            "electable></Column2><Column3 ID=""Column1""><Caption>ผู้บันทึก/ผู้ดำเนินการฝึก</C" & _
            "aption><DataMember>writeby</DataMember><Key>Column1</Key><Position>3</Position><" & _
            "Width>127</Width></Column3></Columns><GroupCondition ID="""" /><SortKeys Collectio" & _
            "n=""true""><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex></SortKey0></SortKeys></" & _
            "RootTable><DropDowns Collection=""true""><DropDown0><RootTable><Columns Collection" & _
            "=""true""><Column0 ID=""Group_Name""><DataMember>Group_Name</DataMember><Key>Group" & _
            "_Name</Key><Position>0</Position></Column0><Column1 ID=""Group_Name""><DataMember" & _
            ">Group_Name</DataMember><Key>Group_Name</Key><Position>1</Position></Column1></C" & _
            "olumns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Microsoft Sa" & _
            "ns Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><ExpandableGr" & _
            "oups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><HideSel" & _
            "ection>Highlight</HideSelection><Key>DropDown1</Key><DisplayMember>Group_Name</D" & _
            "isplayMember><ValueMember>Group_ID</ValueMember></DropDown0><DropDown1><RootTable" & _
            "><Columns Collection=""true""><Column0 ID=""Course_Name""><DataMember>Course_Name<" & _
            "/DataMember><Key>Course_Name</Key><Position>0</Position></Column0><Column1 ID=""C" & _
            "ourse_Name""><DataMember>Course_Name</DataMember><Key>Course_Name</Key><Position>" & _
            "1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><WatermarkIm" & _
            "age /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False<" & _
            "/AllowEdit><ExpandableGroups>False</ExpandableGroups><GroupByBoxVisible>False</Gr" & _
            "oupByBoxVisible><HideSelection>Highlight</HideSelection><Key>DropDown2</Key><Dis" & _
            "playMember>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropD" & _
            "own1><DropDown2><RootTable><Columns Collection=""true""><Column0 ID=""Column1""><Da" & _
            "taMember>Type_CourseNameT</DataMember><Key>Column1</Key><Position>0</Position></C" & _
            "olumn0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Mic" & _
            "rosoft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><Expa" & _
            "ndableGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible>" & _
            "<HideSelection>Highlight</HideSelection><Key>DropDown3</Key><DisplayMember>Type_" & _
            "CourseNameT</DisplayMember><ValueMember>Type_CourseID</ValueMember></DropDown2></" & _
            "DropDowns></GridEXLayoutData>"
        Me.GridEX1.Location = New System.Drawing.Point(8, 11)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.RecordNavigator = True
        Me.GridEX1.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX1.Size = New System.Drawing.Size(520, 109)
        Me.GridEX1.TabIndex = 388
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(552, 223)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 1
        '
        'Frmedit21
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(552, 223)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Name = "Frmedit21"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frmedit21"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
