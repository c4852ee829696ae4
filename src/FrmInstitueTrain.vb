''' <summary>
''' Shows every row of TN_InstitueTrain in GridEX1 and writes grid changes back to the database. The
''' form fills the shared DataSet ds through da when it loads. Each added or updated record calls
''' UpdateData, which sends ds through da.Update and then reloads it. Button2 deletes the current
''' row only when its first grid value is not 1 and no TN_Patern__Course row refers to it. Button3
''' closes the form.
''' </summary>
Public Class FrmInstitueTrain
    Dim da As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim dscombo As New DataSet
    Dim sql As String = "select *  from TN_InstitueTrain "

    Private GetMasterData As New GetMasterData

    Private Sub GetData()
        Try
            ' Reset empties ds of both rows and tables before it is refilled, and the Try absorbs
            ' any error.
            ds.Reset()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "InstitueTrain")
        Me.GridEX1.DataSource = ds.Tables("InstitueTrain")
    End Sub
    Private Sub UpdateData()
        Try
            da.Update(ds, "InstitueTrain")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        ' The reload runs whether or not the save succeeded.
        GetData()
    End Sub
    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub InstitueTrain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()
        If LangRe = "E" Then
            App.SetCtrl(Me, Me.GroupBox1)
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rows() As DataRow
        Dim ds7 As New DataSet
        Dim ds4 As New DataSet
        Dim da4 As New Mydata(adoConn, "")

        Dim sqlRunNoKeyS As String
        sqlRunNoKeyS = "select InstitueTrainID from TN_Patern__Course"

        Try
            ds7.Clear()
            ds4.Clear()
        Catch ex As Exception
        End Try

        da4.GetDataset(ds7, sqlRunNoKeyS, "Check")

        ' For example, if the current row's first value is 5, the filter is InstitueTrainID='5',
        ' and any match blocks the delete.
        rows = ds7.Tables("Check").Select("InstitueTrainID='" & Me.GridEX1.GetValue(0) & "'")

        ' A first value of 1 is refused the same way as a referenced one.
        If rows.Length > 0 Or Me.GridEX1.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
        Else
            App.setGridEx.DeleteRow(Me.GridEX1)
            Me.GridEX1.UpdateData()

            ' Commits any pending edit into ds so that UpdateData sends the deletion with it.
            Me.BindingContext(ds, "InstitueTrain").EndCurrentEdit()

            UpdateData()
        End If
    End Sub
End Class
