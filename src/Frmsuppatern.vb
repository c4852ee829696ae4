' Declares the designer half of a Windows Forms form: the controls it hosts (a gradient panel, two
' Janus grids, buttons, text boxes, labels, a multi-column combo and check boxes), three datasets,
' two data objects and a block of numeric and string working fields. The constructor builds the
' controls through InitializeComponent. Dispose releases the designer's component container before
' the base form cleans up.
Imports system.data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events.
    ''' </summary>
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Each dataset is created with the form, so later code can fill it without first checking for
    ''' Nothing.
    ''' </summary>
    Dim ds_Find As New DataSet
    Dim ds As New DataSet
    Dim dsw As New DataSet
    ''' <summary>
    ''' Both Mydata objects are built from adoConn during field initialization, which runs before
    ''' InitializeComponent, so adoConn must already be set when the form is constructed.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    Dim daw As New Mydata(adoConn, "")
    Dim h1 As Integer, h2 As Integer
    Dim chktext As Integer
    Dim GetMasterData As New GetMasterData
    ''' <summary>
    ''' The culture name is read once at construction, so a later change to the thread's culture
    ''' does not update it.
    ''' </summary>
    Dim nowformat As String = CultureInfo.CurrentCulture.Name

    ''' <summary>
    ''' These fields have no initializers, so the numbers start at zero and the strings at Nothing
    ''' until assigned.
    ''' </summary>
    Dim budtt, bud3, bud2, bud As Double
    Dim oir2, oir, pt, mewo, wof1, wof2, wof3, menf1, menf2, menf3 As Integer
    Dim wto, mto, dd, totalall, cc1, cc2, cc3, t1, t2, tf1, tt, td2 As Integer
    Dim ttt3, men, men1, wo, wo1, totalmen, totalwo As Integer
    Dim kki As String
    Dim np11, np12, np13, np14, torname As String
    Dim np1, np2, np3, np4 As String
    Dim pn1, pn2, pn3, pn4 As String
    Dim nna, nnc, nnb, nnd As String
    Dim Graidstr1, Graidstr2, GraidstrToTal As String
    Dim dt_temp, dt_temp1, dt_temp2, dt_temp4 As String
    Dim b1, GraidstrToTal2 As String
    Dim GraidstrToTallast As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are disposed only on an explicit Dispose call, not when the object
        ' is finalized.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
