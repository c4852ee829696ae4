Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Windows.Forms
''' <summary>
''' Caches the DOC_DocumentNametr table and looks up a document name by its code. LoadData must run
''' before Name_Doc.
''' </summary>
Public Class ReadNameDoc

    Dim ds_Table As New DataSet
    Dim da_Table As New Mydata(adoConn, "")
    Public Sub LoadData()
        ' The first call has no table to clear yet. The empty Catch lets that first load go ahead.
        Try
            ds_Table.Tables("DOC_DocumentNametr").Clear()
            Reset()
        Catch ex As Exception
        End Try
        sqlStr = "select * from DOC_DocumentNametr "
        da_Table.GetDataset(ds_Table, sqlStr, "DOC_DocumentNametr")
    End Sub
    Public Function Name_Doc(ByVal DocCode As String) As String
        Dim Strname As String = ""
        Dim frmFile As New DataView(ds_Table.Tables("DOC_DocumentNametr"))
        frmFile.RowFilter = "DOCCode='" & DocCode & "'"
        If frmFile.Count > 0 Then
            ' Concatenating with "" turns a DBNull DocName into "". If a code appears more than
            ' once, the first row wins. With no match the result stays "".
            Strname = frmFile.Item(0).Item("DocName") & ""
        End If
        Return Strname
    End Function

End Class
Public Class ReportClass
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
#Region " Component Designer generated code "
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
#End Region
    Public dsdf As System.Windows.Forms.View
    Public ds_Table As New DataSet
    Public da_Table As New Mydata(adoConn, "")
    ''' <summary>
    ''' sTable is a comma-separated list, such as "A,B". Each name is loaded whole and bound to the
    ''' report table of the same name. The loop stops at the first blank entry, so "A,,B" loads only
    ''' A. Entries are not trimmed, so the list must have no spaces around the commas.
    ''' </summary>
    Public Sub _Master_Table(ByVal sTable As String)
        If sTable.Trim() = "" Then
            Exit Sub
        End If
        Dim B_List() As String
        B_List = Split(sTable, ",")
        For i As Integer = 0 To B_List.Length - 1
            If B_List(i).Trim() = "" Then
                Exit Sub
            End If

            sqlStr = " SELECT  " & B_List(i) & ".* FROM " & B_List(i)
            da_Table.GetDataset(ds_Table, sqlStr, B_List(i))

            ' The report must contain a table with exactly this name.
            Database.Tables(B_List(i)).SetDataSource(ds_Table.Tables(B_List(i)))
        Next


    End Sub
    ''' <summary>
    ''' Fills the DataSet table sTable from the caller's SQL and binds it to the report table of
    ''' that name. A blank name does nothing.
    ''' </summary>
    Public Sub _Table(ByVal sTable As String, ByVal strSQl As String)
        If sTable.Trim() = "" Then
            Exit Sub
        End If

        da_Table.GetDataset(ds_Table, strSQl, sTable)

        Database.Tables(sTable).SetDataSource(ds_Table.Tables(sTable))
    End Sub
    ''' <summary>
    ''' Binds an already filled table with no query.
    ''' </summary>
    Public Sub _SetTable(ByVal sTable As String, ByVal DataT As DataTable)
        Database.Tables(sTable).SetDataSource(DataT)
    End Sub
End Class
