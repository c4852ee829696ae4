' Shows TN_TrainImporttant in GridEX1, saving and then reloading the dataset after every grid add
' or update. A row is deleted only when its first column is not found in importtantID of
' TN_Planbudget and is not 1.
Imports App.msgBoxNew
Public Class Frmimportant
    Dim da, dac As New Mydata(adoConn, "")
    Dim ds, ds1, dscombo As New DataSet
    Dim sql As String = "select *  from TN_TrainImporttant "
    Dim GetMasterData As New GetMasterData

#Region " สร้าง Dataset และ Update Dataset กลับลงฐานข้อมูล "
    Private Sub GetData()
        Try
            ' Reset clears the previous tables and schema before refilling, and any exception it
            ' raises is ignored.
            ds.Reset()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TN_TrainImporttant")
        Me.GridEX1.DataSource = ds.Tables("TN_TrainImporttant")
    End Sub

    Private Sub UpdateData()
        Try
            ' A failed save shows a message, but GetData still reloads and drops the unsaved
            ' edits.
            da.Update(ds, "TN_TrainImporttant")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()
    End Sub
#End Region

    Private Sub Frmimportant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()
    End Sub

    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ds, ds1 As New DataSet
        Dim da As New Mydata(adoConn, "")
        Dim sql As String = "select importtantID from TN_Planbudget"
        Try
            Call ds.Clear()
            Call ds1.Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Check")

        Dim i As Integer
        ' A first-column value of 3, for example, becomes the filter importtantID='3'.
        Dim dr As DataRow() = ds.Tables("Check").Select("importtantID='" & Me.GridEX1.GetValue(0) & "'")
        Dim dr1 As DataRow()
        If dr.Length > 0 Or Me.GridEX1.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
        Else
            ' The grid delete is committed, then the binding edit on the form-level dataset ends,
            ' and only then does UpdateData write the change and reload.
            setGridEx.DeleteRow(Me.GridEX1)
            Me.GridEX1.UpdateData()
            Me.BindingContext(Me.ds, "TN_TrainImporttant").EndCurrentEdit()
            UpdateData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
