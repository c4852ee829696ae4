' Declares the controls and form-level state of a Windows Forms window built from tab pages, Janus
' GridEX grids, multi-column combos, calendar combos, check boxes, text boxes and buttons. Each
' control is a WithEvents field, so any handler declared with a Handles clause attaches when
' InitializeComponent assigns that field. Alongside the controls sit several Mydata instances, all
' built from adoConn with an empty second argument, plus DataSets, DataTables, strings and flags
' that the form's other members share. The constructor only calls InitializeComponent, and Dispose
' releases the designer's component container before the base form cleans up.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Imports Janus.Windows.Common
Imports Janus.Windows.CalendarCombo.CalendarConverter
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel.XlColorIndex


Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent assigns it. Assigning a
    ''' different instance later moves the Handles-bound events from the old control to the new one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridEX4 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX5 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CalendarCombo1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX6 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CalendarCombo2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CalendarCombo3 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MccOrga As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MccInstitue As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Mcctype1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Caltimeend As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Caltime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPatern_ID As System.Windows.Forms.TextBox
    Friend WithEvents CalendarCombo4 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CalendarCombo5 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GridEX7 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CalendarCombo6 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CalendarCombo7 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents CalendarCombo8 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents XpGradientPanel1 As mdobler.XPCommonControls.XPGradientPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label61 As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run inside the constructor before InitializeComponent, so adoConn is read
    ''' once per form instance at that moment, and each Mydata below receives whatever value it
    ''' holds then.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    Dim GetMasterData As New GetMasterData
    Dim da11 As New Mydata(adoConn, "")
    Dim daim As New Mydata(adoConn, "")
    Dim dsubold As New Mydata(adoConn, "")
    Dim da33 As New Mydata(adoConn, "")
    Dim daup As New Mydata(adoConn, "")
    Dim da12 As New Mydata(adoConn, "")
    Dim daapp As New Mydata(adoConn, "")
    Dim daappco As New Mydata(adoConn, "")
    ''' <summary>
    ''' chkbind3 and chkNrow3 have no initializer, so they start as False by VB default. This
    ''' matches the explicit False given to chkb and ckevent_gridcellvalue.
    ''' </summary>
    Dim chkbind3 As Boolean
    Dim chkNrow3 As Boolean
    Dim chkb As Boolean = False

    Dim daT2 As New Mydata(adoConn, "")
    ''' <summary>
    ''' The three DataSets are created empty along with the form. dt and dt1 stay Nothing until
    ''' assigned, so any code that reads them must first check for Nothing.
    ''' </summary>
    Dim dst2 As New DataSet
    Dim ds As New DataSet
    Dim ds3 As New DataSet
    Dim dat3 As New Mydata(adoConn, "")
    Dim dt As DataTable
    Dim dt1 As DataTable
    Dim daref As New Mydata(adoConn, "")
    Dim dsref As New DataSet

    ''' <summary>
    ''' These strings start as Nothing, not as empty strings. VB concatenation and comparison treat
    ''' Nothing as empty, but calling a String instance method on one before it is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Dim stsum1 As String
    Dim stsum2 As String
    Dim stsum3 As String
    Dim stsum4 As String
    Dim stsum5 As String
    Dim stsum6 As String
    Dim stsum7 As String
    Dim swe As String
    Dim ckk1 As String
    Dim ckk2 As String
    Dim ckevent_gridcellvalue As Boolean = False

    ''' <summary>
    ''' Any code added to this constructor must come after InitializeComponent, because the controls
    ''' it might touch are created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False when the finalizer runs.
        ' Managed components are released only in the first case, since during finalization they
        ' may already have been collected.
        If disposing Then
            ' components stays Nothing when the designer created no container-owned components, so
            ' this check avoids a NullReferenceException on forms without them.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the form's own handle and base
        ' resources are released on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
