' Stand-in for iAnywhere.Data.AsaClient (the SQL Anywhere .NET provider, not available here): the classes Mydata and
' connExecute use, handing on to Npgsql and a local PostgreSQL. prelude.sql teaches PostgreSQL what it can be taught;
' Rewrite changes only what it can't: ? parameters, TOP n, autoincrement/identity columns, bit as boolean, ALTER ... MODIFY, PRIMARY KEY CLUSTERED, {oj}/{fn} escapes, DATEPART(part, x), CONVERT(datetime, 'literal'), CONVERT(varchar(8), x, 108) (hh:mm:ss), the T-SQL '> =' / '< ='.
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

Namespace iAnywhere.Data.AsaClient

    Public Class AsaConnection
        Implements IDisposable
        Friend Npg As NpgsqlConnection
        Friend CurrentTransaction As AsaTransaction
        Private Shared ReadOnly Prepared As New HashSet(Of String)

        ''' <summary>Maps the SQL Anywhere keys: commlinks host = PostgreSQL host, dbn = database, uid/pwd = user/password.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim b As New NpgsqlConnectionStringBuilder()
            b.Host = "localhost"
            For Each part As String In connectionString.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length < 2 Then Continue For
                Dim v As String = kv(1).Trim()
                Select Case kv(0).Trim().ToLowerInvariant()
                    Case "dbn" : b.Database = v
                    Case "uid" : b.Username = v
                    Case "pwd" : b.Password = v
                    Case "commlinks"
                        Dim m As Match = Regex.Match(v, "host\s*=\s*([^;\)\s]+)", RegexOptions.IgnoreCase)
                        If m.Success Then
                            Dim hp() As String = m.Groups(1).Value.Split(":"c)
                            b.Host = hp(0)
                            If hp.Length > 1 Then b.Port = CInt(hp(1))
                        End If
                End Select
            Next
            Npg = New NpgsqlConnection(b.ConnectionString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Npg.State
            End Get
        End Property

        ''' <summary>Opens the connection; the first time a database is reached, prelude.sql (embedded in this assembly) is applied to it.</summary>
        Public Sub Open()
            Npg.Open()
            Dim key As String = Npg.Host & "/" & Npg.Database
            SyncLock Prepared
                If Prepared.Contains(key) Then Return
                Dim prelude As String = New IO.StreamReader(GetType(AsaConnection).Assembly.GetManifestResourceStream("prelude.sql")).ReadToEnd()
                Using c As New NpgsqlCommand(prelude, Npg)
                    c.ExecuteNonQuery()
                End Using
                Using c As New NpgsqlCommand("set search_path = dba, public, dbo", Npg)
                    c.ExecuteNonQuery()
                End Using
                Npg.ReloadTypes()
                Prepared.Add(key)
            End SyncLock
        End Sub

        Public Sub Close()
            Npg.Close()
            CurrentTransaction = Nothing
        End Sub

        Public Function BeginTransaction() As AsaTransaction
            CurrentTransaction = New AsaTransaction(Me, Npg.BeginTransaction())
            Return CurrentTransaction
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Npg.Dispose()
        End Sub
    End Class

    Public Class AsaTransaction
        Friend Tx As NpgsqlTransaction
        Public ReadOnly Connection As AsaConnection

        Friend Sub New(ByVal con As AsaConnection, ByVal t As NpgsqlTransaction)
            Connection = con
            Tx = t
        End Sub

        Public Sub Commit()
            Tx.Commit()
            Connection.CurrentTransaction = Nothing
        End Sub

        Public Sub Rollback()
            Tx.Rollback()
            Connection.CurrentTransaction = Nothing
        End Sub
    End Class

    Public Enum AsaDbType
        VarChar
        [Integer]
        [Decimal]
        [Double]
        Bit
        TimeStamp
        Float
    End Enum

    Public Class AsaParameter
        Public ParameterName As String
        Public AsaDbType As AsaDbType
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal type As AsaDbType)
            ParameterName = name
            AsaDbType = type
        End Sub
    End Class

    Public Class AsaParameterCollection
        Inherits List(Of AsaParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As AsaDbType) As AsaParameter
            Dim p As New AsaParameter(name, type)
            MyBase.Add(p)
            Return p
        End Function
    End Class

    Public Class AsaCommand
        Public CommandText As String
        Public Connection As AsaConnection
        Public Transaction As AsaTransaction
        Public ReadOnly Parameters As New AsaParameterCollection

        Public Sub New(ByVal sql As String, ByVal con As AsaConnection)
            CommandText = sql
            Connection = con
        End Sub

        ''' <summary>The Npgsql command with the rewritten text; values go as untyped text so PostgreSQL casts them as the statement needs, as SQL Anywhere does.</summary>
        Friend Function ToNpgsql() As NpgsqlCommand
            Dim c As New NpgsqlCommand(Rewrite(CommandText), Connection.Npg)
            If Transaction IsNot Nothing Then c.Transaction = Transaction.Tx
            For i As Integer = 0 To Parameters.Count - 1
                Dim p As NpgsqlParameter = c.Parameters.Add("p" & (i + 1), NpgsqlDbType.Unknown)
                p.Value = ToText(Parameters(i))
            Next
            Return c
        End Function

        Private Shared Function ToText(ByVal p As AsaParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If p.AsaDbType <> AsaDbType.VarChar AndAlso TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
            If p.AsaDbType = AsaDbType.TimeStamp AndAlso TypeOf v Is String Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Inside a transaction each statement runs under a savepoint, so a failed one leaves the transaction usable as SQL Anywhere does.</summary>
        Private Function Run(Of T)(ByVal f As Func(Of NpgsqlCommand, T)) As T
            Using c As NpgsqlCommand = ToNpgsql()
                If Transaction Is Nothing Then Return f(c)
                Transaction.Tx.Save("asa")
                Try
                    Dim r As T = f(c)
                    Transaction.Tx.Release("asa")
                    Return r
                Catch
                    Transaction.Tx.Rollback("asa")
                    Throw
                End Try
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(c) c.ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return Run(Function(c) c.ExecuteScalar())
        End Function
    End Class

    Public Class AsaDataAdapter
        Public SelectCommand As AsaCommand
        Private npgAdapter As NpgsqlDataAdapter

        Public Sub New(ByVal sql As String, ByVal con As AsaConnection)
            SelectCommand = New AsaCommand(sql, con)
        End Sub

        Friend Function Inner() As NpgsqlDataAdapter
            If npgAdapter Is Nothing Then npgAdapter = New NpgsqlDataAdapter(SelectCommand.ToNpgsql())
            npgAdapter.SelectCommand.Transaction = If(SelectCommand.Transaction Is Nothing, Nothing, SelectCommand.Transaction.Tx)
            Return npgAdapter
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal tableName As String) As Integer
            Return Inner().Fill(ds, tableName)
        End Function

        Public Function Fill(ByVal dt As DataTable) As Integer
            Return Inner().Fill(dt)
        End Function

        Public Function Update(ByVal ds As DataSet, ByVal tableName As String) As Integer
            Dim a As NpgsqlDataAdapter = Inner()
            For Each c As NpgsqlCommand In New NpgsqlCommand() {a.InsertCommand, a.UpdateCommand, a.DeleteCommand}
                If c IsNot Nothing Then c.Transaction = a.SelectCommand.Transaction
            Next
            Return a.Update(ds, tableName)
        End Function
    End Class

    ''' <summary>Gives the adapter its INSERT, UPDATE and DELETE from the SELECT's key columns.</summary>
    Public Class AsaCommandBuilder
        Public Sub New(ByVal adapter As AsaDataAdapter)
            Dim a As NpgsqlDataAdapter = adapter.Inner()
            Dim b As New NpgsqlCommandBuilder(a)
            a.InsertCommand = b.GetInsertCommand(True)
            Try
                a.UpdateCommand = b.GetUpdateCommand(True)
                a.DeleteCommand = b.GetDeleteCommand(True)
            Catch ex As InvalidOperationException
                ' a SELECT without key columns can only add rows
            End Try
        End Sub
    End Class

    Public Module AsaSql
        Private ReadOnly Literal As New Regex("'(?:[^']|'')*'|""[^""]*""|\?", RegexOptions.Compiled)

        ''' <summary>SQL Anywhere / T-SQL text the prelude can't cover, rewritten for PostgreSQL.</summary>
        Public Function Rewrite(ByVal sql As String) As String
            Dim n As Integer = 0
            sql = Literal.Replace(sql, Function(m) If(m.Value = "?", "@p" & Threading.Interlocked.Increment(n), m.Value))
            sql = Regex.Replace(sql, "\{\s*(?:oj|fn)\s+((?:[^{}']|'(?:[^']|'')*')*)\}", "$1", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bdatepart\s*\(\s*(\w+)\s*,", "date_part('$1',", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bconvert\s*\(\s*(datetime|date)\s*,\s*('(?:[^']|'')*')\s*\)", "cast($2 as $1)", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bconvert\s*\(\s*varchar\s*\(\s*8\s*\)\s*,\s*([\w.]+)\s*,\s*108\s*\)", "to_char($1, 'HH24:MI:SS')", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "([<>])\s+=", "$1=")
            sql = Regex.Replace(sql, "\bAS\s+\[([^\[\]']*)\]", "AS ""$1""", RegexOptions.IgnoreCase)
            If Regex.IsMatch(sql, "^\s*(create|alter)\s+table\b", RegexOptions.IgnoreCase) Then
                sql = Regex.Replace(sql, "\bDEFAULT\s+AUTOINCREMENT\b|\bidentity\s*(\(\s*\d+\s*,\s*\d+\s*\))?(?=\s*(,|\)|not\b|null\b|primary\b|$))", "GENERATED BY DEFAULT AS IDENTITY", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\b(?:numeric|decimal|integer|int)\s*(?:\(\s*\d+\s*(?:,\s*\d+\s*)?\))?((?:\s*NOT)?\s+NULL)?\s+GENERATED\b", "bigint $1 GENERATED", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\bbit\b", "boolean", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\bprimary\s+key\s+clustered\b", "primary key", RegexOptions.IgnoreCase)
            End If
            sql = Regex.Replace(sql, "^(\s*ALTER\s+TABLE\s+\S+\s+)MODIFY\s+(\S+)\s+(.*?)\s*(\bNULL\b|\bNOT\s+NULL\b)?\s*;?\s*$", "$1ALTER COLUMN $2 TYPE $3", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim top As Match = Regex.Match(sql, "^(\s*select\s+(?:distinct\s+)?)top\s+(\d+)\s+", RegexOptions.IgnoreCase)
            If top.Success Then sql = top.Groups(1).Value & sql.Substring(top.Length) & " LIMIT " & top.Groups(2).Value
            Return sql
        End Function
    End Module

End Namespace
