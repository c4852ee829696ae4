<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlanndet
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
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Caltime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Caltimeend As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MccOrga As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MccInstitue As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Mcctype1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo3 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo5 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents XpGradientPanel3 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents R_Button18 As System.Windows.Forms.Button
    Friend WithEvents GridEX5 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents GridEX4 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo4 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo5 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents GridEX6 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button17 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.MccCourse = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CalendarCombo1 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.CalendarCombo2 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.Caltime = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.Caltimeend = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.MccOrga = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me.MccInstitue = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label14 = New System.Windows.Forms.Label
        Me.Mcctype1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label19 = New System.Windows.Forms.Label
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CalendarCombo3 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CalendarCombo5 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.XpGradientPanel3 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.MultiColumnCombo3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.R_Button18 = New System.Windows.Forms.Button
        Me.GridEX5 = New Janus.Windows.GridEX.GridEX
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.GridEX4 = New Janus.Windows.GridEX.GridEX
        Me.Button16 = New System.Windows.Forms.Button
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.MultiColumnCombo4 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label24 = New System.Windows.Forms.Label
        Me.MultiColumnCombo5 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.GridEX6 = New Janus.Windows.GridEX.GridEX
        Me.Button17 = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.XpGradientPanel3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.TabControl1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(776, 460)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.GridEX1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 448)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ตารางการฝึกอบรมประจำปี"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ปี"
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(8, 38)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(224, 20)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "แสดงเฉพาะหลักสูตรที่ยังไม่จัดอบรม"
        '
        'GridEX1
        '
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.RecordNavigator = True
        Me.GridEX1.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Patern_Name""><Caption>ชื่อหลักสูตร</Caption><DataMember>Patern_Name</DataMember><Key>Patern_Name</Key><Position>0</Position><Width>150</Width></Column0><Column1 ID=""Patern_N""><Caption>ครั้งที่</Caption><DataMember>Patern_N</DataMember><Key>Patern_N</Key><Position>1</Position><Width>40</Width></Column1><Column2 ID=""Patern_Date""><Caption>วันที่เริ่ม</Caption><DataMember>Patern_Date</DataMember><Key>Patern_Date</Key><Position>2</Position><Width>70</Width><FormatString>d</FormatString></Column2><Column3 ID=""Patern_End""><Caption>ถึงวันที่</Caption><DataMember>Patern_End</DataMember><Key>Patern_End</Key><Position>3</Position><Width>70</Width><FormatString>d</FormatString></Column3><Column4 ID=""Trainstatus""><Caption>จัดอบรมแล้ว</Caption><DataMember>Trainstatus</DataMember><Key>Trainstatus</Key><Position>4</Position><Width>50</Width></Column4><Column5 ID=""Patern_ID""><Caption>Patern_ID</Caption><DataMember>Patern_ID</DataMember><Key>Patern_ID</Key><Position>5</Position><Visible>False</Visible></Column5></Columns><GroupCondition ID="""" /></RootTable></GridEXLayoutData>"
        Me.GridEX1.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GridEX1.Location = New System.Drawing.Point(8, 62)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(224, 318)
        Me.GridEX1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 388)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "เพิ่ม"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(124, 388)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "บันทึก"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 416)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 24)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "ลบ"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(124, 416)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 24)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "ออก"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(256, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(512, 448)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.CalendarCombo1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.CalendarCombo2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Caltime)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Caltimeend)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.MccOrga)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.MccInstitue)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Mcctype1)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.MultiColumnCombo1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.CalendarCombo3)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox6)
        Me.TabPage1.Controls.Add(Me.CheckBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox18)
        Me.TabPage1.BackColor = System.Drawing.Color.Lavender
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(504, 422)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "หลักสูตร"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.XpGradientPanel3)
        Me.TabPage2.BackColor = System.Drawing.Color.Lavender
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(504, 422)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "รายละเอียด"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.MultiColumnCombo3)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.GridEX2)
        Me.TabPage3.BackColor = System.Drawing.Color.Lavender
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(504, 422)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "วิทยากร"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.TabPage6.Controls.Add(Me.GridEX5)
        Me.TabPage6.Controls.Add(Me.Button27)
        Me.TabPage6.Controls.Add(Me.Button13)
        Me.TabPage6.Controls.Add(Me.Button14)
        Me.TabPage6.Controls.Add(Me.Button15)
        Me.TabPage6.Controls.Add(Me.GridEX4)
        Me.TabPage6.Controls.Add(Me.Button16)
        Me.TabPage6.BackColor = System.Drawing.Color.Lavender
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(504, 422)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "ผู้เข้าอบรม"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GridEX3)
        Me.TabPage4.Controls.Add(Me.Button9)
        Me.TabPage4.BackColor = System.Drawing.Color.Lavender
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(504, 422)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "เกณฑ์คะแนน-เกรด"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.MultiColumnCombo4)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.MultiColumnCombo5)
        Me.TabPage5.Controls.Add(Me.Button11)
        Me.TabPage5.Controls.Add(Me.Button12)
        Me.TabPage5.Controls.Add(Me.GridEX6)
        Me.TabPage5.Controls.Add(Me.Button17)
        Me.TabPage5.BackColor = System.Drawing.Color.Lavender
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(504, 422)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "ผู้ประเมิน"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.MultiColumnCombo2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.MccCourse)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 58)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "หมวดการอบรม"
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo2.DisplayMember = "Group_Name"
        Me.MultiColumnCombo2.ValueMember = "Group_ID"
        Me.MultiColumnCombo2.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Group_Name""><Caption>ชื่อหมวด</Caption><DataMember>Group_Name</DataMember><Key>Group_Name</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>Group_Name</DisplayMember><ValueMember>Group_ID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(101, 10)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(380, 20)
        Me.MultiColumnCombo2.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "หัวข้อการอบรม"
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        '
        'MccCourse
        '
        Me.MccCourse.BackColor = System.Drawing.Color.White
        Me.MccCourse.DisplayMember = "Course_Name"
        Me.MccCourse.ValueMember = "Course_ID"
        Me.MccCourse.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Course_Code""><Caption>รหัสหัวข้อการอบรม</Caption><DataMember>Course_Code</DataMember><Key>Course_Code</Key><Position>0</Position></Column0><Column1 ID=""Course_Name""><Caption>ชื่อหัวข้อการอบรม</Caption><DataMember>Course_Name</DataMember><Key>Course_Name</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>Course_Name</DisplayMember><ValueMember>Course_ID</ValueMember></DropDownLayout>"
        Me.MccCourse.Location = New System.Drawing.Point(101, 34)
        Me.MccCourse.Name = "MccCourse"
        Me.MccCourse.Size = New System.Drawing.Size(380, 20)
        Me.MccCourse.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 70)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 16)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "ครั้งที่"
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(100, 66)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 20)
        Me.TextBox7.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "ชื่อหลักสูตร"
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(100, 90)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(396, 20)
        Me.TextBox4.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "วันที่เริ่มต้น"
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        '
        'CalendarCombo1
        '
        Me.CalendarCombo1.BackColor = System.Drawing.Color.White
        Me.CalendarCombo1.Nullable = True
        Me.CalendarCombo1.ShowNullButton = True
        Me.CalendarCombo1.IsNullDate = True
        Me.CalendarCombo1.Location = New System.Drawing.Point(100, 112)
        Me.CalendarCombo1.Name = "CalendarCombo1"
        Me.CalendarCombo1.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo1.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(230, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "ถึงวันที่"
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        '
        'CalendarCombo2
        '
        Me.CalendarCombo2.BackColor = System.Drawing.Color.White
        Me.CalendarCombo2.Nullable = True
        Me.CalendarCombo2.ShowNullButton = True
        Me.CalendarCombo2.IsNullDate = True
        Me.CalendarCombo2.Location = New System.Drawing.Point(300, 112)
        Me.CalendarCombo2.Name = "CalendarCombo2"
        Me.CalendarCombo2.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo2.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "เวลาเริ่ม"
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        '
        'Caltime
        '
        Me.Caltime.BackColor = System.Drawing.Color.White
        Me.Caltime.Nullable = True
        Me.Caltime.ShowNullButton = True
        Me.Caltime.IsNullDate = True
        Me.Caltime.CustomFormat = "HH:mm"
        Me.Caltime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.Caltime.Location = New System.Drawing.Point(100, 134)
        Me.Caltime.Name = "Caltime"
        Me.Caltime.Size = New System.Drawing.Size(80, 20)
        Me.Caltime.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(230, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "ถึงเวลา"
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        '
        'Caltimeend
        '
        Me.Caltimeend.BackColor = System.Drawing.Color.White
        Me.Caltimeend.Nullable = True
        Me.Caltimeend.ShowNullButton = True
        Me.Caltimeend.IsNullDate = True
        Me.Caltimeend.CustomFormat = "HH:mm"
        Me.Caltimeend.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.Caltimeend.Location = New System.Drawing.Point(300, 134)
        Me.Caltimeend.Name = "Caltimeend"
        Me.Caltimeend.Size = New System.Drawing.Size(80, 20)
        Me.Caltimeend.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "จำนวนชั่วโมง"
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(100, 156)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(60, 20)
        Me.TextBox3.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "หน่วยงานที่จัดฝึกการอบรม"
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        '
        'MccOrga
        '
        Me.MccOrga.BackColor = System.Drawing.Color.White
        Me.MccOrga.DisplayMember = "Organize_NameT"
        Me.MccOrga.ValueMember = "Organize_ID"
        Me.MccOrga.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Organize_NameT""><Caption>หน่วยงานที่จัดฝึกการอบรม</Caption><DataMember>Organize_NameT</DataMember><Key>Organize_NameT</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>Organize_NameT</DisplayMember><ValueMember>Organize_ID</ValueMember></DropDownLayout>"
        Me.MccOrga.Location = New System.Drawing.Point(160, 178)
        Me.MccOrga.Name = "MccOrga"
        Me.MccOrga.Size = New System.Drawing.Size(250, 20)
        Me.MccOrga.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "สถานที่จัดฝึกการอบรม"
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        '
        'MccInstitue
        '
        Me.MccInstitue.BackColor = System.Drawing.Color.White
        Me.MccInstitue.DisplayMember = "InstitueTrainNameT"
        Me.MccInstitue.ValueMember = "InstitueTrainID"
        Me.MccInstitue.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""InstitueTrainNameT""><Caption>สถานที่จัดฝึกการอบรม</Caption><DataMember>InstitueTrainNameT</DataMember><Key>InstitueTrainNameT</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>InstitueTrainNameT</DisplayMember><ValueMember>InstitueTrainID</ValueMember></DropDownLayout>"
        Me.MccInstitue.Location = New System.Drawing.Point(160, 200)
        Me.MccInstitue.Name = "MccInstitue"
        Me.MccInstitue.Size = New System.Drawing.Size(250, 20)
        Me.MccInstitue.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 226)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 16)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Type of Training"
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        '
        'Mcctype1
        '
        Me.Mcctype1.BackColor = System.Drawing.Color.White
        Me.Mcctype1.DisplayMember = "Type_CourseNameT"
        Me.Mcctype1.ValueMember = "Type_CourseID"
        Me.Mcctype1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Type_CourseNameT""><Caption>Type of Training</Caption><DataMember>Type_CourseNameT</DataMember><Key>Type_CourseNameT</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>Type_CourseNameT</DisplayMember><ValueMember>Type_CourseID</ValueMember></DropDownLayout>"
        Me.Mcctype1.Location = New System.Drawing.Point(160, 222)
        Me.Mcctype1.Name = "Mcctype1"
        Me.Mcctype1.Size = New System.Drawing.Size(250, 20)
        Me.Mcctype1.TabIndex = 23
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 248)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 16)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "ชนิดของการฝึก"
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo1.DisplayMember = "TN_Type_PaternName"
        Me.MultiColumnCombo1.ValueMember = "TN_Type_PaternID"
        Me.MultiColumnCombo1.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""TN_Type_PaternName""><Caption>ชนิดของการฝึก</Caption><DataMember>TN_Type_PaternName</DataMember><Key>TN_Type_PaternName</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>TN_Type_PaternName</DisplayMember><ValueMember>TN_Type_PaternID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(160, 244)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(250, 20)
        Me.MultiColumnCombo1.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "ค่าใช้จ่าย"
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(160, 266)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 27
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(270, 270)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(124, 16)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "คะแนนเต็ม Defult 100"
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(400, 266)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 20)
        Me.TextBox1.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 292)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 16)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "วันที่เตือน/ลงทะเบียนในเว็ป"
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        '
        'CalendarCombo3
        '
        Me.CalendarCombo3.BackColor = System.Drawing.Color.White
        Me.CalendarCombo3.Nullable = True
        Me.CalendarCombo3.ShowNullButton = True
        Me.CalendarCombo3.IsNullDate = True
        Me.CalendarCombo3.Location = New System.Drawing.Point(160, 288)
        Me.CalendarCombo3.Name = "CalendarCombo3"
        Me.CalendarCombo3.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo3.TabIndex = 31
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(200, 66)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox1.TabIndex = 32
        Me.CheckBox1.Text = "จัดอบรมแล้ว"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(8, 310)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox6.TabIndex = 33
        Me.CheckBox6.Text = "กำหนดให้มองเห็นหลักสูตรนี้ในเข้าเว็ป"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(262, 310)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(234, 20)
        Me.CheckBox7.TabIndex = 34
        Me.CheckBox7.Text = "เห็นทุกบริษัทบนเว็ป"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.TextBox12)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 334)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 52)
        Me.GroupBox9.TabIndex = 35
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "เกณฑ์การผ่าน"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(140, 16)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "ผ่านการฝึกเมื่อได้คะแนน"
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(150, 18)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(60, 20)
        Me.TextBox12.TabIndex = 1
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label11)
        Me.GroupBox18.Controls.Add(Me.TextBox17)
        Me.GroupBox18.Controls.Add(Me.Label13)
        Me.GroupBox18.Controls.Add(Me.CalendarCombo5)
        Me.GroupBox18.Controls.Add(Me.CheckBox8)
        Me.GroupBox18.Location = New System.Drawing.Point(248, 334)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(248, 84)
        Me.GroupBox18.TabIndex = 36
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "อบรมซ้ำ"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "อายุหลักสูตร (วัน)"
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(128, 16)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(60, 20)
        Me.TextBox17.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "วันที่ต้องอบรมซ้ำ"
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        '
        'CalendarCombo5
        '
        Me.CalendarCombo5.BackColor = System.Drawing.Color.White
        Me.CalendarCombo5.Nullable = True
        Me.CalendarCombo5.ShowNullButton = True
        Me.CalendarCombo5.IsNullDate = True
        Me.CalendarCombo5.Location = New System.Drawing.Point(128, 38)
        Me.CalendarCombo5.Name = "CalendarCombo5"
        Me.CalendarCombo5.Size = New System.Drawing.Size(112, 20)
        Me.CalendarCombo5.TabIndex = 3
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(8, 60)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(232, 20)
        Me.CheckBox8.TabIndex = 4
        Me.CheckBox8.Text = "จัดหลักสูตรอบรมซ้ำแล้ว"
        '
        'XpGradientPanel3
        '
        Me.XpGradientPanel3.Controls.Add(Me.Label17)
        Me.XpGradientPanel3.Controls.Add(Me.TextBox5)
        Me.XpGradientPanel3.Controls.Add(Me.Label18)
        Me.XpGradientPanel3.Controls.Add(Me.TextBox10)
        Me.XpGradientPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel3.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel3.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel3.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel3.Name = "XpGradientPanel3"
        Me.XpGradientPanel3.Size = New System.Drawing.Size(504, 422)
        Me.XpGradientPanel3.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(240, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "รายละเอียดหลักสูตร"
        '
        'TextBox5
        '
        Me.TextBox5.Multiline = True
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Location = New System.Drawing.Point(8, 28)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(240, 384)
        Me.TextBox5.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(256, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(240, 16)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "เหตุผลในการอบรม"
        '
        'TextBox10
        '
        Me.TextBox10.Multiline = True
        Me.TextBox10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox10.Location = New System.Drawing.Point(256, 28)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(240, 384)
        Me.TextBox10.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "วิทยากร"
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        '
        'MultiColumnCombo3
        '
        Me.MultiColumnCombo3.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo3.DisplayMember = "Professor_NameT"
        Me.MultiColumnCombo3.ValueMember = "Professor_ID"
        Me.MultiColumnCombo3.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Professor_Code""><Caption>รหัส</Caption><DataMember>Professor_Code</DataMember><Key>Professor_Code</Key><Position>0</Position></Column0><Column1 ID=""Professor_NameT""><Caption>ชื่อวิทยากร</Caption><DataMember>Professor_NameT</DataMember><Key>Professor_NameT</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>Professor_NameT</DisplayMember><ValueMember>Professor_ID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo3.Location = New System.Drawing.Point(72, 12)
        Me.MultiColumnCombo3.Name = "MultiColumnCombo3"
        Me.MultiColumnCombo3.Size = New System.Drawing.Size(170, 20)
        Me.MultiColumnCombo3.TabIndex = 1
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(250, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 28)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "เพิ่มวิทยากร"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(376, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(120, 28)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "ลบวิทยากร"
        '
        'GridEX2
        '
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX2.RecordNavigator = True
        Me.GridEX2.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Professor_Code""><Caption>รหัส</Caption><DataMember>Professor_Code</DataMember><Key>Professor_Code</Key><Position>0</Position><Width>80</Width></Column0><Column1 ID=""Professor_NameT""><Caption>ชื่อวิทยากร</Caption><DataMember>Professor_NameT</DataMember><Key>Professor_NameT</Key><Position>1</Position><Width>200</Width></Column1><Column2 ID=""Professor_NameE""><Caption>Name</Caption><DataMember>Professor_NameE</DataMember><Key>Professor_NameE</Key><Position>2</Position><Width>200</Width></Column2><Column3 ID=""Patern_Professor_ID""><Caption>Patern_Professor_ID</Caption><DataMember>Patern_Professor_ID</DataMember><Key>Patern_Professor_ID</Key><Position>3</Position><Visible>False</Visible></Column3></Columns><GroupCondition ID="""" /></RootTable></GridEXLayoutData>"
        Me.GridEX2.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GridEX2.Location = New System.Drawing.Point(8, 44)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.Size = New System.Drawing.Size(488, 370)
        Me.GridEX2.TabIndex = 4
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton3)
        Me.GroupBox10.Controls.Add(Me.RadioButton4)
        Me.GroupBox10.Controls.Add(Me.RadioButton5)
        Me.GroupBox10.Controls.Add(Me.RadioButton8)
        Me.GroupBox10.Controls.Add(Me.R_Button18)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(488, 94)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "เลือกพนักงานจาก"
        '
        'RadioButton3
        '
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "พนักงานทั้งหมด"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(164, 18)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "พนักงานตามแผนการอบรม"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 42)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(240, 20)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.Text = "พนักงานที่ยังไม่เคยอบรมหัวข้อนี้"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(252, 42)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(232, 20)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.Text = "พนักงานที่อบรมครั้งก่อนของหัวข้อนี้"
        '
        'R_Button18
        '
        Me.R_Button18.Location = New System.Drawing.Point(368, 64)
        Me.R_Button18.Name = "R_Button18"
        Me.R_Button18.Size = New System.Drawing.Size(116, 24)
        Me.R_Button18.TabIndex = 4
        Me.R_Button18.Text = "ค้นหาพนักงาน"
        '
        'GridEX5
        '
        Me.GridEX5.GroupByBoxVisible = False
        Me.GridEX5.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX5.RecordNavigator = True
        Me.GridEX5.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""PersonCode""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>PersonCode</Key><Position>0</Position><Width>70</Width></Column0><Column1 ID=""FnameT""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>FnameT</Key><Position>1</Position><Width>80</Width></Column1><Column2 ID=""LnameT""><Caption>นามสกุล</Caption><DataMember>LnameT</DataMember><Key>LnameT</Key><Position>2</Position><Width>80</Width></Column2><Column3 ID=""PersonID""><Caption>PersonID</Caption><DataMember>PersonID</DataMember><Key>PersonID</Key><Position>3</Position><Visible>False</Visible></Column3></Columns><GroupCondition ID="""" /></RootTable></GridEXLayoutData>"
        Me.GridEX5.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GridEX5.Location = New System.Drawing.Point(8, 104)
        Me.GridEX5.Name = "GridEX5"
        Me.GridEX5.Size = New System.Drawing.Size(210, 268)
        Me.GridEX5.TabIndex = 1
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(224, 160)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(36, 32)
        Me.Button27.TabIndex = 2
        Me.Button27.Text = ">"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(224, 200)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(36, 32)
        Me.Button13.TabIndex = 3
        Me.Button13.Text = ">>"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(224, 240)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(36, 32)
        Me.Button14.TabIndex = 4
        Me.Button14.Text = "<"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(224, 280)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(36, 32)
        Me.Button15.TabIndex = 5
        Me.Button15.Text = "<<"
        '
        'GridEX4
        '
        Me.GridEX4.GroupByBoxVisible = False
        Me.GridEX4.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX4.RecordNavigator = True
        Me.GridEX4.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""PersonCode""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>PersonCode</Key><Position>0</Position><Width>70</Width></Column0><Column1 ID=""FnameT""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>FnameT</Key><Position>1</Position><Width>80</Width></Column1><Column2 ID=""LnameT""><Caption>นามสกุล</Caption><DataMember>LnameT</DataMember><Key>LnameT</Key><Position>2</Position><Width>80</Width></Column2><Column3 ID=""PersonID""><Caption>PersonID</Caption><DataMember>PersonID</DataMember><Key>PersonID</Key><Position>3</Position><Visible>False</Visible></Column3></Columns><GroupCondition ID="""" /></RootTable></GridEXLayoutData>"
        Me.GridEX4.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GridEX4.Location = New System.Drawing.Point(266, 104)
        Me.GridEX4.Name = "GridEX4"
        Me.GridEX4.Size = New System.Drawing.Size(230, 268)
        Me.GridEX4.TabIndex = 6
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(356, 378)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(140, 36)
        Me.Button16.TabIndex = 7
        Me.Button16.Text = "บันทึกผู้เข้าอบรม"
        '
        'GridEX3
        '
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX3.RecordNavigator = True
        Me.GridEX3.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Grade""><Caption>เกรด</Caption><DataMember>Grade</DataMember><Key>Grade</Key><Position>0</Position><Width>60</Width></Column0><Column1 ID=""Tmp_PersonID""><Caption>ผลการประเมิน</Caption><DataMember>Tmp_PersonID</DataMember><Key>Tmp_PersonID</Key><Position>1</Position><Width>120</Width><EditType>MultiColumnCombo</EditType><DropDownIndex>0</DropDownIndex></Column1><Column2 ID=""percentG""><Caption>เป็น%</Caption><DataMember>percentG</DataMember><Key>percentG</Key><Position>2</Position><Width>60</Width></Column2><Column3 ID=""percentto""><Caption>ถึง %</Caption><DataMember>percentto</DataMember><Key>percentto</Key><Position>3</Position><Width>60</Width></Column3><Column4 ID=""pointg""><Caption>คะแนน</Caption><DataMember>pointg</DataMember><Key>pointg</Key><Position>4</Position><Width>60</Width></Column4><Column5 ID=""pointto""><Caption>ถึง</Caption><DataMember>pointto</DataMember><Key>pointto</Key><Position>5</Position><Width>60</Width></Column5><Column6 ID=""Percent_id""><Caption>Percent_id</Caption><DataMember>Percent_id</DataMember><Key>Percent_id</Key><Position>6</Position><Visible>False</Visible></Column6><Column7 ID=""patern_id""><Caption>patern_id</Caption><DataMember>patern_id</DataMember><Key>patern_id</Key><Position>7</Position><Visible>False</Visible></Column7></Columns><GroupCondition ID="""" /></RootTable><DropDowns Collection=""true""><DropDown0><RootTable><Columns Collection=""true""><Column0 ID=""Tmp_PassName""><Caption>ผลการประเมิน</Caption><DataMember>Tmp_PassName</DataMember><Key>Tmp_PassName</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><Key>DropDown1</Key><DisplayMember>Tmp_PassName</DisplayMember><ValueMember>Tmp_PersonID</ValueMember></DropDown0></DropDowns></GridEXLayoutData>"
        Me.GridEX3.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridEX3.Location = New System.Drawing.Point(8, 8)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.Size = New System.Drawing.Size(488, 360)
        Me.GridEX3.TabIndex = 0
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(296, 374)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(200, 40)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "ใช้เกณฑ์นี้กับหลักสูตรอื่น"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "พนักงาน"
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        '
        'MultiColumnCombo4
        '
        Me.MultiColumnCombo4.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo4.DisplayMember = "FnameT"
        Me.MultiColumnCombo4.ValueMember = "PersonID"
        Me.MultiColumnCombo4.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""PersonCode""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>PersonCode</Key><Position>0</Position></Column0><Column1 ID=""FnameT""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>FnameT</Key><Position>1</Position></Column1></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>FnameT</DisplayMember><ValueMember>PersonID</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo4.Location = New System.Drawing.Point(72, 12)
        Me.MultiColumnCombo4.Name = "MultiColumnCombo4"
        Me.MultiColumnCombo4.Size = New System.Drawing.Size(170, 20)
        Me.MultiColumnCombo4.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(250, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 16)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "หน้าที่"
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        '
        'MultiColumnCombo5
        '
        Me.MultiColumnCombo5.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo5.DisplayMember = "typename"
        Me.MultiColumnCombo5.ValueMember = "idtype"
        Me.MultiColumnCombo5.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""typename""><Caption>หน้าที่</Caption><DataMember>typename</DataMember><Key>typename</Key><Position>0</Position></Column0></Columns><GroupCondition ID="""" /></RootTable><DisplayMember>typename</DisplayMember><ValueMember>idtype</ValueMember></DropDownLayout>"
        Me.MultiColumnCombo5.Location = New System.Drawing.Point(300, 12)
        Me.MultiColumnCombo5.Name = "MultiColumnCombo5"
        Me.MultiColumnCombo5.Size = New System.Drawing.Size(196, 20)
        Me.MultiColumnCombo5.TabIndex = 3
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(268, 40)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(110, 28)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "เพิ่ม"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(386, 40)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(110, 28)
        Me.Button12.TabIndex = 5
        Me.Button12.Text = "ลบ"
        '
        'GridEX6
        '
        Me.GridEX6.GroupByBoxVisible = False
        Me.GridEX6.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LightCyan
        Me.GridEX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX6.RecordNavigator = True
        Me.GridEX6.LayoutData = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""PersonCode""><Caption>รหัสพนักงาน</Caption><DataMember>PersonCode</DataMember><Key>PersonCode</Key><Position>0</Position><Width>80</Width></Column0><Column1 ID=""FnameT""><Caption>ชื่อ</Caption><DataMember>FnameT</DataMember><Key>FnameT</Key><Position>1</Position><Width>120</Width></Column1><Column2 ID=""LnameT""><Caption>นามสกุล</Caption><DataMember>LnameT</DataMember><Key>LnameT</Key><Position>2</Position><Width>120</Width></Column2><Column3 ID=""typename""><Caption>หน้าที่</Caption><DataMember>typename</DataMember><Key>typename</Key><Position>3</Position><Width>150</Width></Column3><Column4 ID=""idperson""><Caption>idperson</Caption><DataMember>idperson</DataMember><Key>idperson</Key><Position>4</Position><Visible>False</Visible></Column4></Columns><GroupCondition ID="""" /></RootTable></GridEXLayoutData>"
        Me.GridEX6.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GridEX6.Location = New System.Drawing.Point(8, 76)
        Me.GridEX6.Name = "GridEX6"
        Me.GridEX6.Size = New System.Drawing.Size(488, 290)
        Me.GridEX6.TabIndex = 6
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(296, 374)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(200, 40)
        Me.Button17.TabIndex = 7
        Me.Button17.Text = "เลือกพนักงานที่ถูกประเมิน"
        '
        'FrmPlanndet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(776, 460)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Name = "FrmPlanndet"
        Me.Text = "กำหนดตารางการฝึกอบรมประจำปี"
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.XpGradientPanel3.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
