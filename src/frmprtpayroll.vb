Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmprtpayroll
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Button2 = New System.Windows.Forms.Button
        Me.xgp1 = New mdobler.XPCommonControls.XPGradientPanel
        Me.XtraProgressBar1 = New GotXtraCC.XtraProgressBar
        Me.xgp2 = New mdobler.XPCommonControls.XPGradientPanel
        Me.Button3 = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xgp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 46)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "รับข้อมูล"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 64)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(612, 399)
        Me.DataGridView1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(164, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 46)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "โอนข้อมูล"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'xgp1
        '
        Me.xgp1.Controls.Add(Me.XtraProgressBar1)
        Me.xgp1.Location = New System.Drawing.Point(138, 183)
        Me.xgp1.Name = "xgp1"
        Me.xgp1.Size = New System.Drawing.Size(352, 100)
        Me.xgp1.StartColor = System.Drawing.Color.White
        Me.xgp1.TabIndex = 135
        Me.xgp1.Visible = False
        '
        'XtraProgressBar1
        '
        Me.XtraProgressBar1.BackColor1 = System.Drawing.Color.White
        Me.XtraProgressBar1.BackColor2 = System.Drawing.Color.DeepSkyBlue
        Me.XtraProgressBar1.BarColor1 = System.Drawing.Color.White
        Me.XtraProgressBar1.BarColor2 = System.Drawing.Color.HotPink
        Me.XtraProgressBar1.Location = New System.Drawing.Point(8, 34)
        Me.XtraProgressBar1.Name = "XtraProgressBar1"
        Me.XtraProgressBar1.Size = New System.Drawing.Size(336, 32)
        Me.XtraProgressBar1.TabIndex = 1
        '
        'xgp2
        '
        Me.xgp2.EndColor = System.Drawing.SystemColors.ControlText
        Me.xgp2.Location = New System.Drawing.Point(146, 192)
        Me.xgp2.Name = "xgp2"
        Me.xgp2.Size = New System.Drawing.Size(352, 100)
        Me.xgp2.StartColor = System.Drawing.Color.Black
        Me.xgp2.TabIndex = 134
        Me.xgp2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(496, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 46)
        Me.Button3.TabIndex = 136
        Me.Button3.Text = "ออก"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Frmprtpayroll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(636, 475)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.xgp1)
        Me.Controls.Add(Me.xgp2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmprtpayroll"
        Me.Text = "รับข้อมูล XML จากระบบ Time"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xgp1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents xgp1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents XtraProgressBar1 As GotXtraCC.XtraProgressBar
    Friend WithEvents xgp2 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Button3 As System.Windows.Forms.Button

    Dim ChkUpdate As Boolean
    Dim dsC As New DataSet
    Dim dsF As New DataSet
    Dim dsC1 As New DataSet
    Dim cExecute = New connExecute
    ''' <summary>
    ''' These two objects are built from adoConn when the form is constructed, so they use whatever
    ''' adoConn holds at that moment, not at click time.
    ''' </summary>
    Dim daC As New Mydata(adoConn, "")
    Dim da As New Mydata(adoConn, "")
    ''' <summary>
    ''' This one DataSet lives as long as the form. Each successful load in Button1_Click clears and
    ''' refills it, and the grid stays bound to one of its tables between loads.
    ''' </summary>
    Dim ds As New DataSet()
    Dim OT1H As Double
    Dim OT2H As Double
    Dim OT3H As Double
    Dim OT4H As Double
    Dim OT5H As Double
    Dim OT6H As Double
    Dim OT1M As Double
    Dim OT2M As Double
    Dim OT3M As Double
    Dim OT4M As Double
    Dim OT5M As Double
    Dim OT6M As Double
    Dim OT1B As Double
    Dim OT2B As Double
    Dim OT3B As Double
    Dim OT4B As Double
    Dim OT5B As Double
    Dim OT6B As Double
    Dim x As Integer
    Dim y As Integer


    ''' <summary>
    ''' Loads an XML export chosen by the user into ds, using the matching schema file, and shows
    ''' the "Pnt_person" table in the grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Cancelling the dialog leaves the grid as it was.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim str As String = OpenFileDialog1.FileName
                Dim arrStr() As String
                ' Split returns the whole name when it has no dot, so arrStr(0) is never missing.
                ' For example, "a.b.xml" gives "a", and "data" gives "data".
                arrStr = Split(Path.GetFileName(str.Trim), ".")
                ' Reset removes the tables from any earlier load, so the schema can be read again
                ' and a second file does not add to the first.
                ds.Reset()
                ' ChangeExtension replaces only the last extension, so C:\time\export.xml gives
                ' C:\time\export.sch.
                Dim strFilename As String = System.IO.Path.ChangeExtension(str, ".sch")
                ' Load the schema before the data so ReadXml fills the tables it defines instead
                ' of inferring its own. The schema path is the chosen file name up to its first dot
                ' plus "Schema.xml", in the same folder. For example, C:\time\export.xml gives
                ' C:\time\exportSchema.xml.
                ds.ReadXmlSchema(Path.Combine(Path.GetDirectoryName(str.Trim), arrStr(0)) & "Schema.xml")
                ' A missing schema file or a bad XML file throws here or in the schema read above,
                ' and control jumps to the Catch.
                ds.ReadXml(str)
                ' The grid is bound only to the "Pnt_person" table.
                DataGridView1.DataSource = ds.Tables("Pnt_person")
            End If
        Catch ex As Exception
            ' The exception's own message is shown on a second line under the fixed text.
            MsgBox("เปิดไฟล์ไม่สำเร็จ" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Class
