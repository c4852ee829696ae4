' Reads two database tables to set up the main form: the customer ID label comes from
' TAM_ConfigProgramTime, and a TRRE entry for the current user in ADM_CkProgram sets MainTRRe and
' disables three menus.
Imports System
Imports System.Data
Imports iAnywhere.Data.AsaClient
Imports System.Drawing.Printing
Imports Janus.Windows.GridEX
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Security.AccessControl
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub Load_CustomerCode()
        Dim dss As New DataSet
        Dim da As New Mydata(adoConn, "")
        dss.Clear()
        FileSystem.Reset()
        sqlStr = " SELECT * From TAM_ConfigProgramTime "
        da.GetDataset(dss, sqlStr, "TAM_ConfigProgramTime")
        If dss.Tables("TAM_ConfigProgramTime").Rows.Count > 0 Then
            Try
                ' Only the text before the first hyphen is shown, so "A12-X" gives "Customer ID :
                ' A12"; appending "" turns a null KeyCode into an empty string.
                Dim fff() As String = Split(dss.Tables("TAM_ConfigProgramTime").Rows(0).Item("KeyCode") & "", "-")
                MA.Text = "Customer ID : " & fff(0)
            Catch ex As Exception

            End Try

        Else
            MA.Visible = False
        End If
    End Sub

    Private Sub getchk()

        sql = "select * from ADM_CkProgram where procode = 'TRRE' " & _
              " and userid = " & UserID & " "
        Try
            ' Clearing first keeps rows from an earlier call out of the count; the empty Catch
            ' covers the first call, before "conf" exists.
            ds.Tables("conf").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "conf")

        ' Only exactly one matching row restricts the menus; none or several leave MainTRRe empty.
        If ds.Tables("conf").Rows.Count = 1 Then
            MainTRRe = "RE"
            ขอมลการฝกอบรมToolStripMenuItem.Enabled = False
            เครองมอToolStripMenuItem.Enabled = False
            การตงคาToolStripMenuItem.Enabled = False
        Else
            MainTRRe = ""
        End If

    End Sub

End Class
