''' <summary>
''' Shows the rows of TN_Tmppass in an editable grid and saves grid changes back to the database.
''' Load fills the shared dataset ds through GetData, and GridEX1 is bound to its table. Each added
''' or updated grid record calls UpdateData, which writes ds through da and then reloads it.
''' Deletion first checks TN_TrainPerson before removing the row and saving.
''' </summary>
Public Class FrmTmpperson
    Dim da As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim dscombo As New DataSet
    Dim sql As String = "select *  from TN_Tmppass "
    Dim GetMasterData As New GetMasterData
    Private Sub GetData()
        Try
            ' Reset clears both tables and schema so the refill starts empty; an error here is
            ' ignored.
            ds.Reset()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "TN_Tmppass")
        GridEX1.DataSource = ds.Tables("TN_Tmppass")

    End Sub
    Private Sub UpdateData()
        Try

            da.Update(ds, "TN_Tmppass")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        ' The reload runs even after a failed save, so unsaved grid edits are replaced by database
        ' contents.
        Call GetData()
    End Sub
    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        Call UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        Call UpdateData()
    End Sub

    Private Sub FrmTmpperson_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call GetData()
        ' SetCtrl runs only when LangRe is "E".
        If LangRe = "E" Then Call SetCtrl(Me, GroupBox1)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sql As String = "select Tmp_PersonID from TN_TrainPerson"
        Dim ds4 As New DataSet
        Dim ds5 As New DataSet
        Dim da4 As New Mydata(adoConn, "")
        Dim r As Integer
        Try
            ds4.Clear()
            ds5.Clear()
        Catch ex As Exception
        End Try
        ' Every TN_TrainPerson Tmp_PersonID is loaded so the check below filters in memory.
        da4.GetDataset(ds4, sql, "Check")
        ' Deletion is blocked when TN_TrainPerson still uses the current row's Tmp_PersonID (the
        ' hidden column 0), or when that value equals 1.
        Dim drw1() As DataRow = ds4.Tables("Check").Select("Tmp_PersonID='" & GridEX1.GetValue(0) & "'")
        If (drw1.Length > 0) Or (GridEX1.GetValue(0) = 1) Then

            App.msgBoxNew.msgDataUse()

            Exit Sub
        End If
        setGridEx.DeleteRow(GridEX1)
        GridEX1.UpdateData()

        ' Ends any pending binding edit on ds before the deletion is written.
        Me.BindingContext(ds, "TN_Tmppass").EndCurrentEdit()
        Call UpdateData()
    End Sub

End Class
