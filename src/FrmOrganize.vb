' Shows the rows of TN_Organize in GridEX1 and saves grid edits back to the database. Each add or
' update in the grid saves the whole shared dataset through da and then reloads it. Deleting first
' checks that no row in TN_Patern__Course refers to the current row's Organize ID.
Imports System.Data.SqlClient
Public Class FrmOrganize

    ''' <summary>
    ''' ds is shared by GetData, UpdateData and the delete handler, and its Organize table is the
    ''' grid's data source.
    ''' </summary>
    Dim da As New Mydata(adoConn, ""), dac As New Mydata(adoConn, ""), ds As New DataSet, ds1 As New DataSet, dscombo As New DataSet
    Dim sql As String = "select * from TN_Organize"
    Dim GetMasterData As New GetMasterData()
    Private Sub GetData()
        Try
            ' Reset drops the tables, so the refill rebuilds Organize instead of adding rows to
            ' it.
            ds.Reset()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Organize")
        GridEX1.DataSource = ds.Tables("Organize")
    End Sub
    Private Sub UpdateData()
        Try
            da.Update(ds, "Organize")

        Catch ex As Exception
            App.MsgBoxNew.msgSaveUnComplete()
        End Try
        ' This also runs after a failed save, so the unsaved edits are replaced by the rows stored
        ' in the table.
        GetData()
    End Sub
    Private Sub gexOrganize_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub
    Private Sub gexOrganize_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub
    Private Sub FrmOrganize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()
        If LangRe = "E" Then
            SetCtrl(Me, GroupBox1)
        End If

    End Sub
    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()

    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim dsCheck As New DataSet
        Dim dsCheck1 As New DataSet
        Dim daCheck As New Mydata(adoConn, ""), strCheck As String
        Dim count As Integer
        strCheck = "select Organize_ID from TN_Patern__Course"
        Try
            dsCheck.Clear()
            dsCheck1.Clear()
        Catch ex As Exception
        End Try

        daCheck.GetDataset(dsCheck, strCheck, "Check")
        Dim dr(), dr1() As DataRow
        ' GetValue(0) is the current row's first column. For example, 5 gives the filter
        ' Organize_ID='5', and any match means the ID is still referenced.
        dr = dsCheck.Tables("Check").Select("Organize_ID='" & GridEX1.GetValue(0) & "'")
        ' The row with ID 1 is refused too, even when nothing references it.
        If dr.Length > 0 Or GridEX1.GetValue(0) = 1 Then
            App.MsgBoxNew.msgDataUse()
            Exit Sub
        Else
            SetGridEx.DeleteRow(GridEX1)
            GridEX1.UpdateData()
            ' Commits the pending edit so UpdateData sends the deletion.
            Me.BindingContext(ds, "Organize").EndCurrentEdit()
            UpdateData()
        End If
    End Sub


End Class
