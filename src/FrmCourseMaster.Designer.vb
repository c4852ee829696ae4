<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCourseMaster
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCourseMaster))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.XpGradientPanel1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.XpGradientPanel2 = New mdobler.XPCommonControls.XPGradientPanel
        Me.MultiColumnCombo2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label15 = New System.Windows.Forms.Label
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.XpGradientPanel1.SuspendLayout()
        Me.XpGradientPanel2.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpGradientPanel1
        '
        Me.XpGradientPanel1.Controls.Add(Me.XpGradientPanel2)
        Me.XpGradientPanel1.Controls.Add(Me.Label15)
        Me.XpGradientPanel1.Controls.Add(Me.GridEX2)
        Me.XpGradientPanel1.Controls.Add(Me.Button2)
        Me.XpGradientPanel1.Controls.Add(Me.Button3)
        Me.XpGradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpGradientPanel1.EndColor = System.Drawing.Color.MediumPurple
        Me.XpGradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpGradientPanel1.Name = "XpGradientPanel1"
        Me.XpGradientPanel1.Size = New System.Drawing.Size(635, 441)
        Me.XpGradientPanel1.StartColor = System.Drawing.Color.White
        Me.XpGradientPanel1.TabIndex = 26
        '
        'XpGradientPanel2
        '
        Me.XpGradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.XpGradientPanel2.Controls.Add(Me.MultiColumnCombo2)
        Me.XpGradientPanel2.EndColor = System.Drawing.Color.Transparent
        Me.XpGradientPanel2.Location = New System.Drawing.Point(176, 3)
        Me.XpGradientPanel2.Name = "XpGradientPanel2"
        Me.XpGradientPanel2.Size = New System.Drawing.Size(447, 35)
        Me.XpGradientPanel2.StartColor = System.Drawing.Color.Transparent
        Me.XpGradientPanel2.TabIndex = 391
        '
        'MultiColumnCombo2
        '
        Me.MultiColumnCombo2.BackColor = System.Drawing.Color.White
        Me.MultiColumnCombo2.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.XP
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.MultiColumnCombo2.DesignTimeLayout = GridEXLayout1
        Me.MultiColumnCombo2.DisplayMember = "Group_Name"
        Me.MultiColumnCombo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultiColumnCombo2.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Near
        Me.MultiColumnCombo2.Location = New System.Drawing.Point(3, 8)
        Me.MultiColumnCombo2.Name = "MultiColumnCombo2"
        Me.MultiColumnCombo2.Size = New System.Drawing.Size(412, 20)
        Me.MultiColumnCombo2.TabIndex = 390
        Me.MultiColumnCombo2.ValueMember = "Group_ID"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(42, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 16)
        Me.Label15.TabIndex = 389
        Me.Label15.Text = "หมวดการอบรม"
        '
        'GridEX2
        '
        Me.GridEX2.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridEX2.AlternatingColors = True
        Me.GridEX2.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridEX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridEX2.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEXLayout2
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.Location = New System.Drawing.Point(11, 41)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.RecordNavigator = True
        Me.GridEX2.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.GridEX2.Size = New System.Drawing.Size(583, 323)
        Me.GridEX2.TabIndex = 26
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(212, 394)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 30)
        Me.Button2.TabIndex = 25
        Me.Button2.Text = "ลบ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(324, 394)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 30)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "ออก"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'FrmCourseMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 441)
        Me.Controls.Add(Me.XpGradientPanel1)
        Me.Name = "FrmCourseMaster"
        Me.Text = "FrmCourseMaster"
        Me.XpGradientPanel1.ResumeLayout(False)
        Me.XpGradientPanel2.ResumeLayout(False)
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents XpGradientPanel2 As mdobler.XPCommonControls.XPGradientPanel
End Class
