Imports Janus.Windows.GridEX
Public Class setGrid
    Inherits System.ComponentModel.Component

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

#Region " System Component Functions "
    Public Sub AddRowGrid(ByVal GridName As Janus.Windows.GridEX.GridEX)
        ' Sorting is removed before adding a row, and ReturnRow does not restore it.
        GridName.RootTable.SortKeys.Clear()
        ' Sets both the grid and the root table, so adding is on whatever the table's inherited
        ' setting was.
        GridName.AllowAddNew = InheritableBoolean.True
        GridName.RootTable.AllowAddNew = InheritableBoolean.True
        GridName.MoveToNewRecord()
        ' Editing starts in the first column of the new row.
        GridName.CurrentColumn = GridName.RootTable.Columns(0)
    End Sub
    ''' <summary>
    ''' Pairs with AddRowGrid and turns adding off at both levels.
    ''' </summary>
    Public Sub ReturnRow(ByVal Gridname As GridEX)
        Gridname.AllowAddNew = InheritableBoolean.False
        Gridname.RootTable.AllowAddNew = InheritableBoolean.False
    End Sub
    ''' <summary>
    ''' Deleting stays allowed after this call. Nothing here switches it back off.
    ''' </summary>
    Public Sub DeleteRow(ByVal GridName As Janus.Windows.GridEX.GridEX)
        GridName.RootTable.AllowDelete = InheritableBoolean.True
        GridName.AllowDelete = InheritableBoolean.True
        GridName.Delete()
    End Sub
#End Region
End Class
