Public Class FrmProfessor

    Dim da As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim dscombo As New DataSet
    Dim sql As String = "select *  from TN_Professor "
    Dim GetMasterData As New GetMasterData
    Private Sub GetData()
        GetMasterData.GetProfessor(ds, da)
        gexProfessor.DataSource = ds.Tables("TN_Professor")


    End Sub

    Private Sub UpdateData()

        ' Commits any pending grid edit into the table first, so da.Update sees it.
        gexProfessor.UpdateData()

        Try
            da.Update(ds, "TN_Professor")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
      
        ' Reloads after every save, even one that failed.
        Call GetData()
    End Sub

    Private Sub gexProfessor_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles gexProfessor.RecordAdded
        Call UpdateData()
    End Sub

    Private Sub gexProfessor_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles gexProfessor.RecordUpdated
        Call UpdateData()
    End Sub

    Private Sub FrmProfessor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves again on close so a row still being edited is kept.
        Call UpdateData()
    End Sub

    Private Sub FrmProfessor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetData()
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1)
        End If
        
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim myds1 As New DataSet
        Dim myds2 As New DataSet
        Dim myda As New Mydata(adoConn, "")
        Dim sqlq As String = "select Professor_ID from TN_Patern_Professor"
        Dim rowCount As Integer
        Dim dr() As DataRow
        Try


            myds1.Clear()
            myds2.Clear()
        Catch ex As Exception

        End Try
        myda.GetDataset(myds1, sqlq, "Check")

        ' Compares the current row's ID as text against every pattern link loaded just above.
        dr = myds1.Tables("Check").Select("Professor_ID='" & gexProfessor.GetValue(0) & "'")

        ' Column 0 holds the lecturer ID; blocks deletion when a training pattern uses this
        ' lecturer, or when the ID is 1, the default entry.
        If dr.Length > 0 Or gexProfessor.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
            Exit Sub
        End If
        App.setGridEx.DeleteRow(gexProfessor)

        gexProfessor.UpdateData()

        Me.BindingContext(ds, "TN_Professor").EndCurrentEdit()
        Call UpdateData()
    End Sub
End Class
