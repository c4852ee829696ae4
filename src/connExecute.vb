Imports System.Data.SqlClient
Imports iAnywhere.Data.AsaClient

''' <summary>
''' Runs one statement at a time on its own connection: sqlStr, cmdConnection (or cmdTxt/comandtext), the
''' parameters by position, then ExecuteNonQuery or ExecuteScalar. adoConn = 1 goes through SqlClient with
''' sqlcon, any other value through AsaClient with sycon.
''' </summary>
Public Class connExecute
    Public sqlStr As String
    Private con As Object
    Private cmd As Object
    Private tran As Object
    Private nParam As Integer

    Public Property CommandText() As String
        Get
            Return cmd.CommandText
        End Get
        Set(ByVal value As String)
            If cmd Is Nothing Then
                sqlStr = value
                cmdConnection()
            Else
                cmd.CommandText = ToDialect(value)
            End If
        End Set
    End Property

    Private Function ToDialect(ByVal s As String) As String
        If adoConn <> 1 Then Return s
        Dim n As Integer = 0
        Return System.Text.RegularExpressions.Regex.Replace(s, "'(?:[^']|'')*'|\?", Function(m) If(m.Value = "?", "@p" & Threading.Interlocked.Increment(n), m.Value))
    End Function

    Private Sub OpenConnection()
        If con Is Nothing Then
            If adoConn = 1 Then
                con = New SqlConnection(sqlcon)
            Else
                con = New AsaConnection(sycon)
            End If
        End If
        If con.State <> ConnectionState.Open Then con.Open()
    End Sub

    ''' <summary>Opens the connection if needed and builds the command from sqlStr with no parameters, keeping a transaction already begun.</summary>
    Public Sub cmdConnection()
        OpenConnection()
        If adoConn = 1 Then
            cmd = New SqlCommand(ToDialect(sqlStr), CType(con, SqlConnection))
        Else
            cmd = New AsaCommand(sqlStr, CType(con, AsaConnection))
        End If
        nParam = 0
        If tran IsNot Nothing Then cmd.Transaction = tran
    End Sub

    Public Sub cmdTxt()
        cmdConnection()
    End Sub

    Public Sub comandtext()
        cmdConnection()
    End Sub

    ''' <summary>Type codes: NV text, NM numeric, I integer, DO double, FL float, B bit, D date.</summary>
    Public Sub sqlParameter_Value(ByVal name As String, ByVal type As String, ByVal value As Object)
        nParam += 1
        If adoConn = 1 Then
            Dim t As SqlDbType
            Select Case type
                Case "NM" : t = SqlDbType.Decimal
                Case "I" : t = SqlDbType.Int
                Case "DO", "FL" : t = SqlDbType.Float
                Case "B" : t = SqlDbType.Bit
                Case "D" : t = SqlDbType.DateTime
                Case Else : t = SqlDbType.NVarChar
            End Select
            cmd.Parameters.Add("@p" & nParam, t).Value = If(value Is Nothing OrElse (type <> "NV" AndAlso (value & "") = ""), DBNull.Value, value)
        Else
            Dim t As AsaDbType
            Select Case type
                Case "NM" : t = AsaDbType.Decimal
                Case "I" : t = AsaDbType.Integer
                Case "DO" : t = AsaDbType.Double
                Case "FL" : t = AsaDbType.Float
                Case "B" : t = AsaDbType.Bit
                Case "D" : t = AsaDbType.TimeStamp
                Case Else : t = AsaDbType.VarChar
            End Select
            cmd.Parameters.Add(name, t).Value = value
        End If
    End Sub

    ''' <summary>Outside a transaction the connection goes back to the pool after each statement.</summary>
    Public Function ExecuteNonQuery() As Integer
        OpenConnection()
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            If tran Is Nothing Then con.Close()
        End Try
    End Function

    ''' <summary>The first column of the first row as text; no row or a null gives "".</summary>
    Public Function ExecuteScalar() As String
        OpenConnection()
        Dim o As Object
        Try
            o = cmd.ExecuteScalar()
        Finally
            If tran Is Nothing Then con.Close()
        End Try
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        Return o.ToString()
    End Function

    Public Sub BeginTransaction()
        OpenConnection()
        tran = con.BeginTransaction()
    End Sub

    ''' <summary>Attaches the transaction begun, if any, to the current command.</summary>
    Public Sub Transaction()
        If cmd IsNot Nothing Then cmd.Transaction = tran
    End Sub

    Public Sub CommitTransaction()
        If tran Is Nothing Then Exit Sub
        tran.Commit()
        tran = Nothing
        con.Close()
    End Sub

    Public Sub RollbackTransaction()
        If tran Is Nothing Then Exit Sub
        Try
            tran.Rollback()
        Catch ex As Exception
        End Try
        tran = Nothing
        con.Close()
    End Sub

    Public Sub Rollback()
        RollbackTransaction()
    End Sub

    Public Sub CloseConnection()
        If tran IsNot Nothing Then RollbackTransaction()
        If con IsNot Nothing Then con.Close()
    End Sub
End Class
