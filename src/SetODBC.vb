Imports Microsoft.Win32

''' <summary>The ODBC data source the Crystal reports connect through ("dsn=Trcyberhrm;uid=...;pwd=...").</summary>
Public Module ODBCSetting
    Public TCN As String = "Trcyberhrm"

    ''' <summary>Registers the data source TCN for the login's server and database; the reports pass the user and password themselves.</summary>
    Public Sub SetODBC(ByVal server As String, ByVal pwd As String, ByVal uid As String, ByVal dbName As String)
        Dim driver As String = If(adoConn = 1, "SQL Server", "SQL Anywhere")
        Dim RK As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\ODBC\ODBC.INI\" & TCN)
        RK.SetValue("Driver", driver)
        RK.SetValue("Server", server & "")
        RK.SetValue("Database", dbName & "")
        RK.SetValue("UID", uid & "")
        If adoConn <> 1 Then RK.SetValue("CommLinks", "tcpip(host=" & TIP & ")")
        RK.Close()
        RK = Registry.LocalMachine.CreateSubKey("Software\ODBC\ODBC.INI\ODBC Data Sources")
        RK.SetValue(TCN, driver)
        RK.Close()
    End Sub
End Module
