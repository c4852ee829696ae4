Imports System.Data.SqlClient
Imports iAnywhere.Data.AsaClient
Imports Janus.Windows.GridEX

Public Class Frmshowscore
    Dim dapercent As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim Getmasterdata As New GetMasterData


    Private Sub getpercent()

        ' Concatenating with "" turns Nothing into an empty string, so nothing is loaded when
        ' dayltr is Nothing or blank.
        If Trim(dayltr & "") = "" Then

        Else

            sql = "select * from TN_PercentGrade where patern_id = " & (dayltr) & "    "
            Try
                ds.Tables("percent").Clear()
            Catch ex As Exception
            End Try

            dapercent.GetDataset(ds, sql, "percent")
            GridEX3.DataSource = ds.Tables("percent")
            ' The dropdown binds to the "TN_Tmppass" table in ds, so it is bound only after
            ' GetTN_Tmppass is given that DataSet.
            Getmasterdata.GetTN_Tmppass(ds, dapercent)
            GridEX3.DropDowns("DropDown1").SetDataBinding(ds, "TN_Tmppass")

        End If

    End Sub

End Class
