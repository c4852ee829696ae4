''' <summary>
''' Tags the caption with the program user on load, then fills the grid with each distinct client
''' host connected to the target database, read from the server's process list.
''' </summary>
Public Class frmCkComputerConnecDataBase
    Dim da_Count As New Mydata(adoConn, ""), ds_Count As New DataSet
    Public Function CkCount(ByVal DB_NAME As String) As Integer
        Try
            ds_Count.Tables("Count").Clear()
        Catch ex As Exception
        End Try

        Try
            ' Doubling quotes keeps a name like O'Brien one literal; processes lacking a host name
            ' or network address are skipped.
            sqlStr = "select Distinct hostname,db_name(dbid) db  from  master.dbo.sysprocesses  where db_name(dbid) = '" & Replace(DB_NAME, "'", "''") & "' and   (hostname <>'' and net_address<>'') group by hostname, db_name(dbid) "

            da_Count.GetDataset(ds_Count, sqlStr, "Count")
            grd_Detail.SetDataBinding(ds_Count, "Count")

        Catch ex As Exception
        End Try

    End Function

    Private Sub frmCkComputerConnecDataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Me.Text & " [ User = " & CkCountUser_.CkProgram & "]"
        CkCount(TDBName)
    End Sub
End Class
