<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScanApplication
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            tw.Finish()
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlMABox As System.Windows.Forms.Panel
    Friend WithEvents pbMA As System.Windows.Forms.PictureBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAcquire As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbMA = New System.Windows.Forms.PictureBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.btnAcquire = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbMA
        '
        Me.pbMA.BackColor = System.Drawing.Color.Transparent
        Me.pbMA.Location = New System.Drawing.Point(16, 56)
        Me.pbMA.Name = "pbMA"
        Me.pbMA.Size = New System.Drawing.Size(448, 408)
        Me.pbMA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMA.TabIndex = 0
        Me.pbMA.TabStop = False
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(-3, 646)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(131, 32)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.btnAcquire)
        Me.XpGradientPanel1.Controls.Add(Me.btnExit)
        Me.XpGradientPanel1.Controls.Add(Me.btnSelect)
        Me.XpGradientPanel1.Controls.Add(Me.pbMA)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(480, 502)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 5
        '
        'btnAcquire
        '
        Me.btnAcquire.BackColor = System.Drawing.Color.PapayaWhip
        Me.btnAcquire.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAcquire.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAcquire.Location = New System.Drawing.Point(104, 8)
        Me.btnAcquire.Name = "btnAcquire"
        Me.btnAcquire.Size = New System.Drawing.Size(88, 32)
        Me.btnAcquire.TabIndex = 20
        Me.btnAcquire.Text = "แสดงภาพ"


        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.PapayaWhip
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(200, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(88, 32)
        Me.btnExit.TabIndex = 19
        Me.btnExit.Text = "ออก"


        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.PapayaWhip
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelect.Location = New System.Drawing.Point(8, 8)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(88, 32)
        Me.btnSelect.TabIndex = 18
        Me.btnSelect.Text = "เลือก"



        '
        'frmScanApplication
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 502)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.MaximizeBox = False
        Me.Name = "frmScanApplication"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scan ภาพ"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
