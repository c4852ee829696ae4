' Sets up the main form: building it, holding its data objects and a worker thread, and releasing
' its designer components.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports AxCrystal.AxCrystalReport
Imports System.Threading

Imports Microsoft.Office.Interop
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form



    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Each Mydata is built on the shared adoConn with an empty second argument.
    ''' </summary>
    Private da As New Mydata(adoConn, ""), ds As New DataSet
    Private da_main As New Mydata(adoConn, ""), ds_main As New DataSet
    Private daapp As New Mydata(adoConn, "")
    ''' <summary>
    ''' Creating the Thread does not start it, so ShowUpdateNew runs only once Start is called.
    ''' </summary>
    Dim t1 As New Thread(AddressOf ShowUpdateNew)

#Region " Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, while the base Dispose below runs in
        ' both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub





    Public WithEvents cry1 As AxCrystal.AxCrystalReport


#End Region

End Class
