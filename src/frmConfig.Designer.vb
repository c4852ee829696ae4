<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.txtDatabase = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.cmbLang = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Labels
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "ชื่อเซิร์ฟเวอร์"
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "ชื่อฐานข้อมูล"
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "ชื่อผู้ใช้"
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "รหัสผ่าน"
        Me.Label5.Location = New System.Drawing.Point(12, 127)
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "IP Address"
        Me.Label6.Location = New System.Drawing.Point(12, 155)
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "ชนิดฐานข้อมูล"
        Me.Label7.Location = New System.Drawing.Point(12, 183)
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.Text = "ภาษา"
        '
        'Text boxes
        '
        Me.txtServer.Location = New System.Drawing.Point(128, 12)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(200, 20)
        Me.txtDatabase.Location = New System.Drawing.Point(128, 40)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(200, 20)
        Me.txtUser.Location = New System.Drawing.Point(128, 68)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.Location = New System.Drawing.Point(128, 96)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtIP.Location = New System.Drawing.Point(128, 124)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(200, 20)
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Items.AddRange(New Object() {"1 SQL Server", "2 SQL Anywhere"})
        Me.cmbType.Location = New System.Drawing.Point(128, 152)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(200, 21)
        '
        'cmbLang
        '
        Me.cmbLang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbLang.Items.AddRange(New Object() {"ไทย", "English"})
        Me.cmbLang.Location = New System.Drawing.Point(128, 180)
        Me.cmbLang.Name = "cmbLang"
        Me.cmbLang.Size = New System.Drawing.Size(200, 21)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(172, 215)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 28)
        Me.Button1.Text = "บันทึก"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(253, 215)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 28)
        Me.Button2.Text = "ยกเลิก"
        '
        'frmConfig
        '
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(344, 252)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.txtServer, Me.txtDatabase, Me.txtUser, Me.txtPassword, Me.txtIP, Me.cmbType, Me.cmbLang, Me.Button1, Me.Button2})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่าการติดต่อฐานข้อมูล"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLang As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
