' Lists, in GridEX1, the TN_Patern__Course rows whose Patern_Name matches edit21, and saves grid
' edits back to the table. On load, GetData fills ds through da. Each added or updated grid record
' calls UpdateData, which writes ds back and then reloads it. A checkbox shows two text boxes and
' a button that run a separate transactional update of writeby and Checkbyposi.
Imports System.Data.OleDb
Imports iAnywhere.Data.AsaClient
Public Class Frmedit21
    Private da As New Mydata(adoConn, "")
    Private dac As New Mydata(adoConn, "")
    Private ds As New DataSet
    Private ds1 As New DataSet
    Private dscombo As New DataSet
    ''' <summary>
    ''' Built once when the form is created, so reloads keep using the edit21 value from that
    ''' moment; doubling quotes keeps a name like O'Neil inside the literal.
    ''' </summary>
    Private sql As String = "select *  from TN_Patern__Course where Patern_Name = '" & Replace(edit21, "'", "''") & "'"
    Private GetMasterData As New GetMasterData

    Private Sub GetData()
        Try
            ' Clears tables from an earlier fill so rows are not merged twice; a failure here is
            ' ignored.
            ds.Reset()
        Catch ex As Exception
        End Try

        da.GetDataset(ds, sql, "edt21")
        GridEX1.DataSource = ds.Tables("edt21")
    End Sub
    Private Sub UpdateData()
        Try
            ' If saving fails the user is warned, but GetData still reloads and the unsaved grid
            ' edits are discarded.
            da.Update(ds, "edt21")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()
    End Sub

    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Frmedit21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            cExecute = New connExecute
            cExecute.BeginTransaction()
            ' Changes every row with Ftfy1 = 1, not only rows of the shown pattern.
            Dim sql As String = "update TN_Patern__Course set writeby = '" & Replace(TextBox1.Text, "'", "''") & "' , Checkbyposi = '" & Replace(TextBox2.Text, "'", "''") & "'  Where Ftfy1= 1 "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
            MsgBox("บันทึกเรียบร้อย")

        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The three controls are always shown or hidden together, so Button2 is reachable only
        ' while CheckBox1 is checked.
        If CheckBox1.Checked = True Then
            TextBox1.Visible = True
            TextBox2.Visible = True
            Button2.Visible = True
        Else
            TextBox1.Visible = False
            TextBox2.Visible = False
            Button2.Visible = False
        End If
    End Sub
End Class
