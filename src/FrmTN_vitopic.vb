' Shows and edits the topic rows for the pattern held in tvt8. The rows load through daf into the
' "vt" table of a DataSet that is bound to GridEX1. Each add, update and delete in the grid saves
' the table back through daf and then reloads it. Two text boxes mirror columns 1 and 6 of the
' selected row in both directions. New rows get their number, company and pattern filled in before
' they are added.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Public Class FrmTN_vitopic
    Dim daf As New Mydata(adoConn, "")
    Dim ds As New DataSet

    Private Sub getgrid()
        ' Single quotes in tvt8 are doubled so the value stays inside the SQL string literal.
        sql = "select * from TN_Vttopic where patern_id = '" & Replace(CStr(tvt8), "'", "''") & "' order by Vttopic_N desc "
        Try
            ' Clearing first stops a reload from appending duplicate rows; on the first call the
            ' "vt" table does not exist yet, so the exception is ignored.
            ds.Tables("vt").Clear()
        Catch ex As Exception

        End Try

        daf.GetDataset(ds, sql, "vt")
        GridEX1.DataSource = ds.Tables("vt")
    End Sub

    Private Sub FrmTN_vitopic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getgrid()
        If LangRe = "E" Then
            App.SetCtrl(Me)
        End If
    End Sub

    Private Sub GridEX1_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX1.AddingRecord
        Dim nextId, ua As Integer
        Try
            If ds.Tables("vt").Rows.Count = 0 Then
                nextId = 2
            Else
                ' The next number is the highest vttopic_n plus one, so 7 becomes 8; an empty
                ' table starts at 2, and any failure here falls back to 1.
                nextId = CInt(ds.Tables("vt").Select("", "vttopic_n desc")(0)("vttopic_n"))
                nextId = nextId + 1
            End If
        Catch ex As Exception
            nextId = 1
        End Try
        ' Column 0 gets the new number, column 2 the company and column 3 the pattern that the
        ' load query filters on.
        GridEX1.SetValue(0, nextId)
        GridEX1.SetValue(2, CompanyID)
        GridEX1.SetValue(3, tvt8)
    End Sub

    Private Sub UpdateData()
        Try
            daf.Update(ds, "vt")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
            Exit Sub
        End Try
        ' Reloads only after a successful save, so unsaved edits are kept when saving fails.
        getgrid()
    End Sub
    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        Call UpdateData()
        Dim ua, ub As Integer
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        Call UpdateData()
    End Sub
    Private Sub GridEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged
        Try
            ' CStr on a null cell throws, so the box is blanked instead.
            Txttopic.Text = CStr(GridEX1.GetValue(1))
        Catch ex As Exception
            Txttopic.Text = ""

        End Try
        Try
            TXTDescri.Text = CStr(GridEX1.GetValue(6))
        Catch ex As Exception
            TXTDescri.Text = ""
        End Try

    End Sub

    Private Sub GridEX1_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX1.UpdatingRecord

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        App.setGridEx.DeleteRow(GridEX1)
        GridEX1.UpdateData()
        ' Both the grid edit and the binding edit are committed so the deletion is in ds before it
        ' is saved.
        Me.BindingContext(ds, "vt").EndCurrentEdit()
        Call UpdateData()

    End Sub


    ''' <summary>
    ''' KeyUp fires after the pressed key changes Text, so the grid gets the text including this
    ''' key.
    ''' </summary>
    Private Sub Txttopic_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txttopic.KeyUp
        Try
            GridEX1.SetValue(1, Txttopic.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TXTDescri_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXTDescri.KeyUp
        Try
            ' Mirrors the topic box, writing the description text into column 6 of the current
            ' row.
            GridEX1.SetValue(6, TXTDescri.Text)
        Catch ex As Exception

        End Try

    End Sub
End Class
