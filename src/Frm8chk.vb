''' <summary>
''' Shows the Tn_Vt rows for the current tvt8 pattern in GridEX1 and writes each grid add, edit or
''' delete back through daf. Loading the form fills the ds table "vt" through getgrid. Each change
''' calls UpdateData, which saves and then reloads the grid. New rows get the next Vt_N number,
''' CompanyID and tvt8 before they are added.
''' </summary>
Public Class Frm8chk
    Dim daf As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub getgrid()
        ' Single quotes in tvt8 are doubled so the value stays inside the SQL string literal; the
        ' highest Vt_N comes first.
        sql = "select * from Tn_Vt where patern_id = '" & Replace(CStr(tvt8), "'", "''") & "' order by Vt_N desc "
        Try
            ' Clearing the old rows stops a reload from appending duplicates; on first load the
            ' table does not exist yet, so the error is ignored.
            ds.Tables("vt").Clear()
        Catch ex As Exception
        End Try
        daf.GetDataset(ds, sql, "vt")
        GridEX1.DataSource = ds.Tables("vt")
    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Frm8chk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getgrid()
        If LangRe = "E" Then
            SetCtrl(Me)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()

    End Sub
    Private Sub RollbackTransaction()
        daf.TransactionRollback()
    End Sub
    Private Sub UpdateData()

        Try
            daf.Update(ds, "vt")
        Catch ex As Exception
            ' The grid is reloaded even after a failed save, so edits not saved to the database
            ' are replaced by the stored rows.
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        getgrid()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        setGridEx.DeleteRow(GridEX1)
        GridEX1.UpdateData()
        ' Ending the current edit moves the pending delete into ds before it is saved.
        Me.BindingContext(ds, "vt").EndCurrentEdit()
        UpdateData()
    End Sub

    Private Sub GridEX1_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX1.UpdatingRecord


    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub GridEX1_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX1.AddingRecord
        Dim nkey As Integer
        Try
            If ds.Tables("vt").Rows.Count = 0 Then
                nkey = 1
            Else
                ' Sorting by vt_n descending gives the highest number, so a highest of 7 makes the
                ' new key 8; any error here falls back to 1.
                nkey = CInt(ds.Tables("vt").Select("", "vt_n desc")(0).Item("vt_n"))
                nkey += 1
            End If
        Catch ex As Exception
            nkey = 1
        End Try
        ' Columns 0, 2 and 3 receive the new key, the company and the pattern.
        GridEX1.SetValue(0, nkey)
        GridEX1.SetValue(2, CompanyID)
        GridEX1.SetValue(3, tvt8)
    End Sub
End Class
