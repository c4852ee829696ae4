' Shows the TN_GroupCourse rows in GridEX1 and writes grid changes straight back to the database.
' Every grid add or update calls UpdateData, which saves the form-level dataset and then refills
' it through GetData. The grid therefore always shows a freshly reloaded copy after a save.
' Deleting first reads Group_ID values from TN_Patern__Course and refuses to remove a group that
' is still referenced there or whose first column is 1.
Imports App.msgBoxNew
Public Class FrmGroupmas
    Dim da, dac As New Mydata(adoConn, "")
    Dim ds, ds1, dscombo As New DataSet
    Dim sql As String = "select *  from TN_GroupCourse "
    Dim GetMasterData As New GetMasterData

#Region " สร้าง Dataset และ Update Dataset กลับลงฐานข้อมูล "
    Private Sub GetData()
        Try
            ' Reset drops both tables and schema, so the refill starts from an empty dataset; any
            ' error from it is ignored.
            ds.Reset()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TN_GroupCourse")
        Me.GridEX1.DataSource = ds.Tables("TN_GroupCourse")
    End Sub

    Private Sub UpdateData()
        Try
            ' If the save fails, the user sees the save-failed message, but the reload below still
            ' runs and discards the unsaved grid edits.
            da.Update(ds, "TN_GroupCourse")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()
    End Sub
#End Region

    Private Sub Frmimportant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When LangRe is "E", SetCtrl runs on the form and XpGradientPanel1 before the grid is
        ' filled.
        If LangRe = "E" Then
            SetCtrl(Me, XpGradientPanel1)
        End If
        GetData()
    End Sub

    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds, ds1 As New DataSet
        Dim da As New Mydata(adoConn, "")
        Dim sql As String = "select Group_ID from  TN_Patern__Course"
        Try
            Call ds.Clear()
            Call ds1.Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Check")

        Dim i As Integer
        Dim dr As DataRow() = ds.Tables("Check").Select("Group_ID='" & Me.GridEX1.GetValue(0) & "'")
        Dim dr1 As DataRow()
        If dr.Length > 0 Or Me.GridEX1.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
        Else
            setGridEx.DeleteRow(Me.GridEX1)
            Me.GridEX1.UpdateData()
            Me.BindingContext(Me.ds, "TN_GroupCourse").EndCurrentEdit()
            UpdateData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ds, ds1 As New DataSet
        Dim da As New Mydata(adoConn, "")
        Dim sql As String = "select Group_ID from  TN_Patern__Course"
        Try
            Call ds.Clear()
            Call ds1.Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Check")

        Dim i As Integer
        ' The current row's first grid column is matched as text, so a value of 5 builds the
        ' filter Group_ID='5'; any match means the group is in use.
        Dim dr As DataRow() = ds.Tables("Check").Select("Group_ID='" & Me.GridEX1.GetValue(0) & "'")
        Dim dr1 As DataRow()
        ' A row whose first column equals 1 is blocked as well, so this button can never delete
        ' it.
        If dr.Length > 0 Or Me.GridEX1.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
        Else
            ' The row leaves the grid first and the grid commits the change before the binding
            ' edit ends, so the deletion is in the dataset when UpdateData saves it.
            setGridEx.DeleteRow(Me.GridEX1)
            Me.GridEX1.UpdateData()
            ' Me.ds is the form-level dataset bound to the grid; the local ds above holds only the
            ' check table.
            Me.BindingContext(Me.ds, "TN_GroupCourse").EndCurrentEdit()
            UpdateData()
        End If
    End Sub
End Class
