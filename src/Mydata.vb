Imports System.Data.SqlClient
Imports iAnywhere.Data.AsaClient

''' <summary>
''' Fills DataSet tables from SELECTs and writes their changes back. The SELECT of each table name is kept,
''' so Update(ds, name) writes added, changed and deleted rows of that table. adoConn = 1 goes through
''' SqlClient with sqlcon, any other value through AsaClient with sycon.
''' </summary>
Public Class Mydata
    Private ReadOnly ado As Byte
    Private con As Object
    Private tran As Object
    Private ReadOnly adapters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly builders As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal ado As Byte, Optional ByVal unused As String = "")
        Me.ado = ado
        If ado = 1 Then
            con = New SqlConnection(sqlcon)
        Else
            con = New AsaConnection(sycon)
        End If
    End Sub

    Private Function NewAdapter(ByVal sql As String) As Object
        If ado = 1 Then Return New SqlDataAdapter(sql, CType(con, SqlConnection))
        Return New AsaDataAdapter(sql, CType(con, AsaConnection))
    End Function

    Private Sub Run(ByVal work As Action)
        Dim opened As Boolean = con.State <> ConnectionState.Open
        If opened Then con.Open()
        Try
            work()
        Finally
            If opened AndAlso tran Is Nothing Then con.Close()
        End Try
    End Sub

    ''' <summary>As DataAdapter.Fill: makes the table if absent, else appends rows and any new columns. SQL errors are thrown.</summary>
    Public Sub GetDataset(ByVal ds As DataSet, ByVal sql As String, ByVal tableName As String)
        Dim da As Object = NewAdapter(sql)
        da.SelectCommand.Transaction = tran
        Run(Sub() da.Fill(ds, tableName))
        adapters(tableName) = da
        builders.Remove(tableName)
    End Sub

    Public Function GetDataTable(ByVal sql As String, ByVal tableName As String) As DataTable
        Dim dt As New DataTable(tableName)
        Dim da As Object = NewAdapter(sql)
        da.SelectCommand.Transaction = tran
        Run(Sub() da.Fill(dt))
        Return dt
    End Function

    ''' <summary>Writes the table's added, changed and deleted rows through the SELECT that filled it; errors are thrown.</summary>
    Public Sub Update(ByVal ds As DataSet, ByVal tableName As String)
        Dim da As Object = adapters(tableName)
        If Not builders.ContainsKey(tableName) Then
            If ado = 1 Then
                builders(tableName) = New SqlCommandBuilder(da)
            Else
                builders(tableName) = New AsaCommandBuilder(da)
            End If
        End If
        da.SelectCommand.Transaction = tran
        Run(Sub() da.Update(ds, tableName))
    End Sub

    Public Sub UpdateNoTry(ByVal ds As DataSet, ByVal tableName As String)
        Update(ds, tableName)
    End Sub

    ''' <summary>Begins a transaction and writes the table in it. False means written: the caller then commits, else rolls back.</summary>
    Public Function BeginTransactionUpdate(ByVal ds As DataSet, ByVal tableName As String) As Boolean
        Try
            If con.State <> ConnectionState.Open Then con.Open()
            tran = con.BeginTransaction()
            Update(ds, tableName)
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Public Sub TransactionCommit()
        If tran Is Nothing Then Exit Sub
        tran.Commit()
        tran = Nothing
        con.Close()
    End Sub

    Public Sub TransactionRollback()
        If tran Is Nothing Then Exit Sub
        Try
            tran.Rollback()
        Catch ex As Exception
        End Try
        tran = Nothing
        con.Close()
    End Sub

    ''' <summary>The column's value, as text, of the row the form's binding of the table stands on.</summary>
    Public Function DS_GetColum(ByVal M As Form, ByVal Ds As DataSet, ByVal colName As String, ByVal tbName As String) As String
        Dim bm As BindingManagerBase = M.BindingContext(Ds, tbName)
        If bm.Count = 0 Then Return ""
        Return CType(bm.Current, DataRowView)(colName) & ""
    End Function

    Public Function DS_MoveNext(ByVal M As Form, ByVal Ds As DataSet, Optional ByVal tbName As String = "table1") As DataSet
        Return App.DS_MoveNext(M, Ds, tbName)
    End Function

    ''' <summary>Moves the form's binding of the table to the first row whose key column equals the value.</summary>
    Public Function FindNavigation(ByVal M As Form, ByVal keyCol As String, ByVal value As Double, ByVal Ds As DataSet, ByVal tbName As String) As DataSet
        Dim bm As BindingManagerBase = M.BindingContext(Ds, tbName)
        For i As Integer = 0 To bm.Count - 1
            If Val(CType(CType(bm, CurrencyManager).List(i), DataRowView)(keyCol) & "") = value Then
                bm.Position = i
                Exit For
            End If
        Next
        Return Ds
    End Function
End Class
