''' <summary>
''' The questions asked when a training is cancelled (TN_CancelQ: order CancelQ, text CancelQName, CancelB), edited in
''' the grid as the master lists are; a question already answered in TN_CancelTr is not deleted.
''' </summary>
Public Class FrmCancelQuestion2
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet

    Private Sub GetData()
        ds.Reset()
        da.GetDataset(ds, "select * from TN_CancelQ order by CancelQ", "TN_CancelQ")
        GridEX1.DataSource = ds.Tables("TN_CancelQ")
    End Sub

    Private Sub UpdateData()
        Try
            da.Update(ds, "TN_CancelQ")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()
    End Sub

    Private Sub FrmCancelQuestion2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then
            Text = "Training cancellation questions"
            Button2.Text = "Delete" : Button3.Text = "Exit"
        End If
        GetData()
    End Sub

    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cExecute = New connExecute
        cExecute.sqlStr = "select count(*) from TN_CancelTr where CancelNum = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", GridEX1.GetValue("CancelNum"))
        If Val(cExecute.ExecuteScalar()) > 0 Then
            App.msgBoxNew.msgDataUse()
        ElseIf App.msgBoxNew.msgChkDelete() Then
            setGridEx.DeleteRow(GridEX1)
            GridEX1.UpdateData()
            UpdateData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
