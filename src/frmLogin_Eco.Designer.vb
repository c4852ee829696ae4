' The ECOTraining log-in window: frmLogin's controls plus the fingerprint reader (ZKFPEngX1) and its image, with its data fields created.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLogin_Eco
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ds_conFig = New DataSet : da_conFig = New Mydata(adoConn, "")
        dgggs = New DataSet : dggg = New Mydata(adoConn, "")
        ds = New DataSet : da = New Mydata(adoConn, "")
        ds_finger = New DataSet : da_finger = New Mydata(adoConn, "")
    End Sub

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
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mcc_Company As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtId_emp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.mcc_Company = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.imFingerscan = New System.Windows.Forms.PictureBox
        Me.ZKFPEngX1 = New AxZKFPEngXControl.AxZKFPEngX
        CType(Me.imFingerscan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZKFPEngX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "ชื่อผู้ใช้"
        '
        'txtId_emp
        '
        Me.txtId_emp.Location = New System.Drawing.Point(100, 24)
        Me.txtId_emp.Name = "txtId_emp"
        Me.txtId_emp.Size = New System.Drawing.Size(200, 20)
        Me.txtId_emp.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "รหัสผ่าน"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(100, 52)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(200, 20)
        Me.txtPass.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.Text = "บริษัท"
        '
        'mcc_Company
        '
        Me.mcc_Company.DisplayMember = "Company_NameT"
        Me.mcc_Company.LayoutData = "<DropDownLayout><RootTable><Columns Collection=""true""><Column0 ID=""Company_Code""><Caption>รหัสบริษัท</Caption>" & _
            "<DataMember>Company_Code</DataMember><Key>Company_Code</Key><Position>0</Position></Column0><Column1 ID=""Company_NameT"">" & _
            "<Caption>ชื่อบริษัท</Caption><DataMember>Company_NameT</DataMember><Key>Company_NameT</Key><Position>1</Position></Column1>" & _
            "</Columns></RootTable><DisplayMember>Company_NameT</DisplayMember><ValueMember>ID_Company</ValueMember></DropDownLayout>"
        Me.mcc_Company.Location = New System.Drawing.Point(100, 80)
        Me.mcc_Company.Name = "mcc_Company"
        Me.mcc_Company.Size = New System.Drawing.Size(200, 20)
        Me.mcc_Company.TabIndex = 2
        Me.mcc_Company.ValueMember = "ID_Company"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 108)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "ภาษาไทย"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(160, 108)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "ภาษาอังกฤษ"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(144, 138)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 26)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "ตกลง"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(225, 138)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 26)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "ยกเลิก"
        '
        'imFingerscan
        '
        Me.imFingerscan.BackColor = System.Drawing.Color.White
        Me.imFingerscan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imFingerscan.Location = New System.Drawing.Point(342, 14)
        Me.imFingerscan.Name = "imFingerscan"
        Me.imFingerscan.Size = New System.Drawing.Size(130, 170)
        Me.imFingerscan.TabStop = False
        '
        'ZKFPEngX1
        '
        Me.ZKFPEngX1.Location = New System.Drawing.Point(448, 160)
        Me.ZKFPEngX1.Name = "ZKFPEngX1"
        Me.ZKFPEngX1.Size = New System.Drawing.Size(24, 24)
        Me.ZKFPEngX1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtId_emp, Me.Label2, Me.txtPass, Me.Label3, Me.mcc_Company, Me.RadioButton1, Me.RadioButton2, Me.Button1, Me.Button2})
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 176)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เข้าระบบ"
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox1)
        Me.XpGradientPanel1.Controls.Add(Me.imFingerscan)
        Me.XpGradientPanel1.Controls.Add(Me.ZKFPEngX1)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.LightSteelBlue
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        '
        'frmLogin_Eco
        '
        Me.AcceptButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(486, 194)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin_Eco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เข้าระบบฝึกอบรม"
        CType(Me.imFingerscan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZKFPEngX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
