<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formst2_1r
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents cry1 As AxCrystal.AxCrystalReport
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo5 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Textuser As System.Windows.Forms.TextBox
    Friend WithEvents Textcom As System.Windows.Forms.TextBox
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CalendarCombo4 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Button5 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formst2_1r))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.CalendarCombo4 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cry1 = New AxCrystal.AxCrystalReport
        Me.Button5 = New System.Windows.Forms.Button
        Me.Textcom = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Textuser = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CalendarCombo5 = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.MultiColumnCombo1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Button4 = New System.Windows.Forms.Button
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.GroupBox5.SuspendLayout()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CalendarCombo4
        '
        Me.CalendarCombo4.BindableValue = New Date(2005, 9, 7, 0, 0, 0, 0)
        Me.CalendarCombo4.CustomFormat = "yyyy"
        Me.CalendarCombo4.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.CalendarCombo4.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo4.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo4.DropDownCalendar.Name = ""
        Me.CalendarCombo4.DropDownCalendar.Size = New System.Drawing.Size(166, 169)
        Me.CalendarCombo4.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo4.Location = New System.Drawing.Point(124, 19)
        Me.CalendarCombo4.Name = "CalendarCombo4"
        Me.CalendarCombo4.ShowDropDown = False
        Me.CalendarCombo4.ShowUpDown = True
        Me.CalendarCombo4.Size = New System.Drawing.Size(80, 20)
        Me.CalendarCombo4.TabIndex = 394
        Me.CalendarCombo4.Value = New Date(2005, 9, 7, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(5, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 395
        Me.Label4.Text = "เลือกปี"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.cry1)
        Me.GroupBox5.Controls.Add(Me.CalendarCombo4)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Textcom)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.T10)
        Me.GroupBox5.Controls.Add(Me.T9)
        Me.GroupBox5.Controls.Add(Me.T8)
        Me.GroupBox5.Controls.Add(Me.T7)
        Me.GroupBox5.Controls.Add(Me.T6)
        Me.GroupBox5.Controls.Add(Me.T5)
        Me.GroupBox5.Controls.Add(Me.T4)
        Me.GroupBox5.Controls.Add(Me.T3)
        Me.GroupBox5.Controls.Add(Me.T2)
        Me.GroupBox5.Controls.Add(Me.T1)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Textuser)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.CalendarCombo5)
        Me.GroupBox5.Controls.Add(Me.MultiColumnCombo1)
        Me.GroupBox5.Controls.Add(Me.Button4)
        Me.GroupBox5.Location = New System.Drawing.Point(24, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(496, 218)
        Me.GroupBox5.TabIndex = 407
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "เจ้าหน้าที่"
        '
        'cry1
        '
        Me.cry1.Enabled = True
        Me.cry1.Location = New System.Drawing.Point(281, 8)
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.cry1.RightToLeft = False
        Me.cry1.Size = New System.Drawing.Size(28, 28)
        Me.cry1.TabIndex = 424
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(329, 167)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(112, 36)
        Me.Button5.TabIndex = 409
        Me.Button5.Text = "ออก"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Textcom
        '
        Me.Textcom.Location = New System.Drawing.Point(125, 42)
        Me.Textcom.Name = "Textcom"
        Me.Textcom.Size = New System.Drawing.Size(312, 20)
        Me.Textcom.TabIndex = 408
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(5, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 407
        Me.Label12.Text = "ชื่อผู้ประกอบการ"
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(413, 66)
        Me.T10.MaxLength = 1
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(24, 20)
        Me.T10.TabIndex = 265
        '
        'T9
        '
        Me.T9.Location = New System.Drawing.Point(381, 66)
        Me.T9.MaxLength = 1
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(24, 20)
        Me.T9.TabIndex = 264
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(349, 66)
        Me.T8.MaxLength = 1
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(24, 20)
        Me.T8.TabIndex = 263
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(317, 66)
        Me.T7.MaxLength = 1
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(24, 20)
        Me.T7.TabIndex = 262
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(285, 66)
        Me.T6.MaxLength = 1
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(24, 20)
        Me.T6.TabIndex = 261
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(253, 66)
        Me.T5.MaxLength = 1
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(24, 20)
        Me.T5.TabIndex = 260
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(221, 66)
        Me.T4.MaxLength = 1
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(24, 20)
        Me.T4.TabIndex = 259
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(189, 66)
        Me.T3.MaxLength = 1
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(24, 20)
        Me.T3.TabIndex = 258
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(157, 66)
        Me.T2.MaxLength = 1
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(24, 20)
        Me.T2.TabIndex = 257
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(125, 66)
        Me.T1.MaxLength = 1
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(24, 20)
        Me.T1.TabIndex = 256
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(5, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 255
        Me.Label8.Text = "เลขที่บัญชีของผู้ประกอบการ"
        '
        'Textuser
        '
        Me.Textuser.Location = New System.Drawing.Point(124, 91)
        Me.Textuser.Name = "Textuser"
        Me.Textuser.Size = New System.Drawing.Size(313, 20)
        Me.Textuser.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(5, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 254
        Me.Label10.Text = "ตำแหน่ง"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(5, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "วันที่ลงนาม"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(5, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "ชื่อ-นามสุกุลเจ้าหน้าที่"
        '
        'CalendarCombo5
        '
        Me.CalendarCombo5.BindableValue = New Date(2004, 12, 13, 0, 0, 0, 0)
        Me.CalendarCombo5.CustomFormat = "dd/MMM/yyyy"
        Me.CalendarCombo5.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.CalendarCombo5.DropDownCalendar.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CalendarCombo5.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCombo5.DropDownCalendar.Name = ""
        Me.CalendarCombo5.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarCombo5.DropDownCalendar.TabIndex = 0
        Me.CalendarCombo5.Location = New System.Drawing.Point(124, 139)
        Me.CalendarCombo5.Name = "CalendarCombo5"
        Me.CalendarCombo5.Nullable = True
        Me.CalendarCombo5.ShowNullButton = True
        Me.CalendarCombo5.Size = New System.Drawing.Size(131, 20)
        Me.CalendarCombo5.TabIndex = 22
        Me.CalendarCombo5.Value = New Date(2004, 12, 13, 0, 0, 0, 0)
        '
        'MultiColumnCombo1
        '
        Me.MultiColumnCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.MultiColumnCombo1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.MultiColumnCombo1.DesignTimeLayout = GridEXLayout1
        Me.MultiColumnCombo1.DisplayMember = "PositionNameT"
        Me.MultiColumnCombo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo1.ImageVerticalAlignment = CType(1, Janus.Windows.GridEX.ImageVerticalAlignment)
        Me.MultiColumnCombo1.Location = New System.Drawing.Point(124, 115)
        Me.MultiColumnCombo1.Name = "MultiColumnCombo1"
        Me.MultiColumnCombo1.Size = New System.Drawing.Size(313, 20)
        Me.MultiColumnCombo1.TabIndex = 21
        Me.MultiColumnCombo1.ValueMember = "PositionID"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(211, 167)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(112, 36)
        Me.Button4.TabIndex = 406
        Me.Button4.Text = "พิมพ์เอกสาร สท2-1"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.GroupBox5)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(540, 229)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 425
        '
        'Formst2_1r
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(540, 229)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Formst2_1r"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สท 2-1 (ประกอบการยื่นแบบแสดงการจ่ายเงินสมทบกองทุน พัฒนาฝีมือแรงาน (สท.2) ประจำปี)"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
