Imports WindowsApplication1

''' <summary>Points the program's globals at the test database that db/setup.sh makes, and runs SQL for a test's own rows.</summary>
Public Module TestDb
    ''' <summary>The database db/setup.sh made for the tests: HR_TEST_DB, else hr_test.</summary>
    Public ReadOnly Database As String = If(Environment.GetEnvironmentVariable("HR_TEST_DB"), "hr_test")

    Public Sub Connect()
        Module1.adoConn = 2
        Module1.sycon = "eng=hr;dbn=" & Database & "; uid=tiger;pwd=tiger;commlinks=tcpip(host = 127.0.0.1);Charset=CP874"
        Module1.LangRe = "T"
    End Sub

    Public Function Exec(ByVal sql As String, ParamArray values() As Object) As Integer
        Connect()
        Dim c As New connExecute
        c.sqlStr = sql
        c.cmdConnection()
        For i As Integer = 0 To values.Length - 1
            c.sqlParameter_Value("@p" & (i + 1), TypeCode(values(i)), values(i))
        Next
        Return c.ExecuteNonQuery()
    End Function

    Public Function Scalar(ByVal sql As String, ParamArray values() As Object) As String
        Connect()
        Dim c As New connExecute
        c.sqlStr = sql
        c.cmdConnection()
        For i As Integer = 0 To values.Length - 1
            c.sqlParameter_Value("@p" & (i + 1), TypeCode(values(i)), values(i))
        Next
        Return c.ExecuteScalar()
    End Function

    Private Function TypeCode(ByVal v As Object) As String
        If TypeOf v Is String Then Return "NV"
        If TypeOf v Is Date Then Return "D"
        Return "NM"
    End Function
End Module
