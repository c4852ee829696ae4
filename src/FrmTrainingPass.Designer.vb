<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTrainingPass
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox2)
        Me.XpGradientPanel1.Controls.Add(Me.Button1)
        Me.XpGradientPanel1.Controls.Add(Me.Button2)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(792, 520)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "หลักสูตร"
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.DisplayMember = "Patern_Name"
        Me.MultiColumnCombo1.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Patern_N""><Caption>ครั้งที่" & _
            "</Caption><DataMember>Patern_N</DataMember><Key>Patern_N</Key><Position>0</Position><Width>50</Width" & _
            "></Column0><Column1 ID=""Patern_Date""><Caption>วันที่อบรม</Caption><DataMember>Patern_Date</DataMem" & _
            "ber><Key>Patern_Date</Key><Position>1</Position><Width>80</Width></Column1><Column2 ID=""Patern_Name" & _
            """><Caption>ชื่อหลักสูตร</Caption><DataMember>Patern_Name</DataMember><Key>Patern_Name</Key><Positio" & _
            "n>2</Position><Width>250</Width></Column2></Columns><GroupCondition ID="""" /></RootTable></GridEXLa" & _
            "youtData>"
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(88, 18)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(360, 20)
        Me.MultiColumnCombo1.TabIndex = 1
        Me.MultiColumnCombo1.ValueMember = "Patern_ID"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(452, 17)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 22)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "..."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(504, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ปีที่อบรม"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(576, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.GridEX1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(776, 420)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "พนักงาน"
        '
        'GridEX1
        '
        Me.GridEX1.AlternatingColors = True
        Me.GridEX1.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.GridEX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""PersonTrainID""><DataMember>" & _
            "PersonTrainID</DataMember><Key>PersonTrainID</Key><Position>0</Position><Visible>False</Visible></Co" & _
            "lumn0><Column1 ID=""PersonCode""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><E" & _
            "ditType>NoEdit</EditType><Key>PersonCode</Key><Position>1</Position><Width>80</Width></Column1><Colu" & _
            "mn2 ID=""FnameT""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><EditType>NoEdit</EditType><" & _
            "Key>FnameT</Key><Position>2</Position><Width>100</Width></Column2><Column3 ID=""LnameT""><Caption>นา" & _
            "มสกุล</Caption><DataMember>LnameT</DataMember><EditType>NoEdit</EditType><Key>LnameT</Key><Position>" & _
            "3</Position><Width>100</Width></Column3><Column4 ID=""Tmp_status""><Caption>เข้าอบรมเรียบร้อย</Capti" & _
            "on><ColumnType>CheckBox</ColumnType><DataMember>Tmp_status</DataMember><EditType>CheckBox</EditType>" & _
            "<Key>Tmp_status</Key><Position>4</Position><Width>70</Width></Column4><Column5 ID=""pretest_point"">" & _
            "<Caption>คะแนนทดสอบก่อนอบรม</Caption><DataMember>pretest_point</DataMember><Key>pretest_point</Key><" & _
            "Position>5</Position><Width>70</Width></Column5><Column6 ID=""posttest_point""><Caption>คะแนนทดสอบหล" & _
            "ังอบรม</Caption><DataMember>posttest_point</DataMember><Key>posttest_point</Key><Position>6</Positio" & _
            "n><Width>70</Width></Column6><Column7 ID=""Choicepoint""><Caption>คะแนนปรนัย(ตัวเลือก)</Caption><Dat" & _
            "aMember>Choicepoint</DataMember><Key>Choicepoint</Key><Position>7</Position><Width>70</Width></Colum" & _
            "n7><Column8 ID=""Writepoint""><Caption>คะแนนอัตนัย(ข้อเขียน)</Caption><DataMember>Writepoint</DataMe" & _
            "mber><Key>Writepoint</Key><Position>8</Position><Width>70</Width></Column8><Column9 ID=""opperatorpo" & _
            "int""><Caption>คะแนนปฎิบัติ</Caption><DataMember>opperatorpoint</DataMember><Key>opperatorpoint</Key" & _
            "><Position>9</Position><Width>70</Width></Column9><Column10 ID=""PersonTrain_Point""><Caption>คะแนนท" & _
            "ี่ได้</Caption><DataMember>PersonTrain_Point</DataMember><Key>PersonTrain_Point</Key><Position>10</P" & _
            "osition><Width>70</Width></Column10><Column11 ID=""PersonTrain_Grade""><Caption>เกรด</Caption><DataM" & _
            "ember>PersonTrain_Grade</DataMember><Key>PersonTrain_Grade</Key><Position>11</Position><Width>50</Wi" & _
            "dth></Column11><Column12 ID=""Tmp_PersonID""><Caption>ผลการประเมิน</Caption><DataMember>Tmp_PersonID" & _
            "</DataMember><EditType>MultiColumnCombo</EditType><Key>Tmp_PersonID</Key><Position>12</Position><Wid" & _
            "th>100</Width><DropDownIndex>0</DropDownIndex></Column12><Column13 ID=""Reason""><Caption>หมายเหตุ</" & _
            "Caption><DataMember>Reason</DataMember><Key>Reason</Key><Position>13</Position><Width>150</Width></C" & _
            "olumn13></Columns><GroupCondition ID="""" /></RootTable><DropDowns Collection=""true""><DropDown0><R" & _
            "ootTable><Columns Collection=""true""><Column0 ID=""Tmp_PassName""><Caption>ผลการประเมิน(ไทย)</Capti" & _
            "on><DataMember>Tmp_PassName</DataMember><Key>Tmp_PassName</Key><Position>0</Position></Column0><Colu" & _
            "mn1 ID=""Tmp_PassNamee""><Caption>ผลการประเมิน(อังกฤษ)</Caption><DataMember>Tmp_PassNamee</DataMembe" & _
            "r><Key>Tmp_PassNamee</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></Root" & _
            "Table><Key>DropDown1</Key><DisplayMember>Tmp_PassName</DisplayMember><ValueMember>Tmp_PersonID</Valu" & _
            "eMember></DropDown0></DropDowns></GridEXLayoutData>"
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(624, 480)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "บันทึก"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(704, 480)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 32)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "ออก"
        '
        'FrmTrainingPass
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 520)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Name = "FrmTrainingPass"
        Me.Text = "บันทึกรายชื่อพนักงานผ่านการอบรม"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
