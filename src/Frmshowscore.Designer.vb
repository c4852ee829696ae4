<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmshowscore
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

    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridEX3
        '
        Me.GridEX3.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridEX3.AlternatingRowFormatStyle.BackColor = System.Drawing.SystemColors.ControlDark
        Me.GridEX3.ColumnAutoResize = True
        Me.GridEX3.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridEX3.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridEX3.EmptyRows = True
        Me.GridEX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.InvalidValueAction = Janus.Windows.GridEX.InvalidValueAction.DiscardChanges
        Me.GridEX3.LayoutData = "<GridEXLayoutData><RootTable><CellLayoutMode>UseColumnSets</CellLayoutMode><Colum" & _
            "nSets Collection=""true""><ColumnSet0 ID=""""><Caption>กำหนดอัตราการประเมิณการอบรม<" & _
            "/Caption><ColumnCount>6</ColumnCount><HeaderAlignment>Center</HeaderAlignment><P" & _
            "osition>0</Position><ColumnWidth0>54</ColumnWidth0><ColumnWidth1>93</ColumnWidth1" & _
            "><ColumnWidth2>35</ColumnWidth2><ColumnWidth3>35</ColumnWidth3><ColumnWidth4>49</" & _
            "ColumnWidth4><ColumnWidth5>49</ColumnWidth5><EntriesCount>6</EntriesCount><ColIn" & _
            "dex0>0</ColIndex0><Row0>0</Row0><Col0>0</Col0><RowSpan0>1</RowSpan0><ColSpan0>1<" & _
            "/ColSpan0><ColIndex1>1</ColIndex1><Row1>0</Row1><Col1>1</Col1><RowSpan1>1</RowSpa" & _
            "n1><ColSpan1>1</ColSpan1><ColIndex2>4</ColIndex2><Row2>0</Row2><Col2>2</Col2><Row" & _
            "Span2>1</RowSpan2><ColSpan2>1</ColSpan2><ColIndex3>5</ColIndex3><Row3>0</Row3><Co" & _
            "l3>3</Col3><RowSpan3>1</RowSpan3><ColSpan3>1</ColSpan3><ColIndex4>6</ColIndex4><R" & _
            "ow4>0</Row4><Col4>4</Col4><RowSpan4>1</RowSpan4><ColSpan4>1</ColSpan4><ColIndex5" & _
            ">7</ColIndex5><Row5>0</Row5><Col5>5</Col5><RowSpan5>1</RowSpan5><ColSpan5>1</ColS" & _
            "pan5></ColumnSet0></ColumnSets><Columns Collection=""true""><Column0 ID=""Column1"">" & _
            "<Caption>เกรด</Caption><DataMember>Grade</DataMember><DefaultGroupFormatString /><" & _
            "Key>Column1</Key><Position>0</Position><Selectable>False</Selectable><Width>54</" & _
            "Width></Column0><Column1 ID=""Column2""><ButtonStyle>Ellipsis</ButtonStyle><Captio" & _
            "n>ผลการประเมิณ</Caption><DataMember>Tmp_PersonID</DataMember><DefaultGroupFormatSt" & _
            "ring /><EditType>MultiColumnCombo</EditType><Key>Column2</Key><Position>1</Positi" & _
            "on><Selectable>False</Selectable><Width>93</Width><DropDownIndex>0</DropDownIndex" & _
            "></Column1><Column2 ID=""Column3""><Caption>สาขา</Caption><DataMember>Percent_id</" & _
            "DataMember><Key>Column3</Key><Position>2</Position><Selectable>False</Selectable>" & _
            "<Visible>False</Visible></Column2><Column3 ID=""Column4""><DataMember>Patern_ID</D" & _
            "ataMember><Key>Column4</Key><Position>3</Position><Selectable>False</Selectable>" & _
            "<Visible>False</Visible></Column3><Column4 ID=""Column5""><Caption>เป็น%</Caption>" & _
            "<DataMember>percentG</DataMember><Key>Column5</Key><Position>4</Position><Selecta" & _
            "ble>False</Selectable><Width>35</Width></Column4><Column5 ID=""Column6""><Caption>" & _
            "ถึง %</Caption><DataMember>percentto</DataMember><Key>Column6</Key><Position>5</Po" & _
            "sition><Selectable>False</Selectable><Width>35</Width></Column5><Column6 ID=""Colu" & _
            "mn7""><Caption>คะแนน</Caption><DataMember>pointg</DataMember><Key>Column7</Key><Pos" & _
            "ition>6</Position><Selectable>False</Selectable><Width>49</Width></Column6><Colum" & _
            "n7 ID=""Column8""><Caption>ถึง</Caption><DataMember>pointto</DataMember><Key>Column" & _
            "8</Key><Position>7</Position><Selectable>False</Selectable><Width>49</Width></Col" & _
            "umn7></Columns><ColumnSetRowCount>1</ColumnSetRowCount><GroupCondition ID="""" /><" & _
            "SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex></Sort" & _
            "Key0></SortKeys></RootTable><DropDowns Collection=""true""><DropDown0><RootTable><C" & _
            "olumns Collection=""true""><Column0 ID=""Column2""><Caption>ผลการประเมิณ</Caption><D" & _
            "ataMember>Tmp_PassName</DataMember><Key>Column2</Key><Position>0</Position></Colu" & _
            "mn0></Columns><GroupCondition ID="""" /></RootTable><WatermarkImage /><Font>Micros" & _
            "oft Sans Serif, 8.25pt</Font><ControlStyle /><AllowEdit>False</AllowEdit><Expanda" & _
            "bleGroups>False</ExpandableGroups><GroupByBoxVisible>False</GroupByBoxVisible><Hi" & _
            "deSelection>Highlight</HideSelection><Key>DropDown1</Key><DisplayMember>Tmp_PassN" & _
            "ame</DisplayMember><ValueMember>Tmp_PersonID</ValueMember></DropDown0></DropDowns" & _
            "></GridEXLayoutData>"
        Me.GridEX3.Location = New System.Drawing.Point(8, 7)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.RecordNavigator = True
        Me.GridEX3.Size = New System.Drawing.Size(336, 128)
        Me.GridEX3.TabIndex = 268
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GridEX3)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(352, 142)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 269
        '
        'Frmshowscore
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 142)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frmshowscore"
        Me.Text = "Frmshowscore"
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
