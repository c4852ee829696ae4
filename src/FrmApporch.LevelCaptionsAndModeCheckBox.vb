' Sets the captions of GridEX1's fifth and sixth columns from the ADM_tblLabel rows with ID 1 and
' 2. It also copies CheckBox4's state into one of three GridEX1 columns, chosen by appchk.
Imports System.Data.SqlClient
Imports System.Convert
Imports Janus.Windows.GridEX
Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    Private Sub aml()
        ' The loop reads ds by the table name ADM_tblLabel. Rows with other IDs are skipped, so a
        ' missing ID leaves that caption unchanged.
        GetMasterData.GetAdm_tbllabel(ds, da)
        For Each dr As DataRow In ds.Tables("ADM_tblLabel").Rows
            Select Case dr("ID")
                Case "1"
                    GridEX1.RootTable.Columns(4).Caption = "" & dr("tblLabelT") & ""
                Case "2"
                    GridEX1.RootTable.Columns(5).Caption = "" & dr("tblLabelT") & ""
            End Select
        Next
    End Sub

    Private Sub GridEX2_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX2.FormattingRow

    End Sub

    Private Sub CheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
        ' appchk picks the column that is written in GridEX1's current row: 1 writes index 6, 2
        ' writes 7 and 3 writes 8. Any other value leaves the grid untouched.
        Select Case appchk
            Case 1
                GridEX1.SetValue(6, CheckBox4.Checked)
            Case 2
                GridEX1.SetValue(7, CheckBox4.Checked)
            Case 3
                GridEX1.SetValue(8, CheckBox4.Checked)
        End Select
    End Sub

    Private Sub CheckBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox4.KeyDown
    End Sub

    Private Sub CheckBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox4.KeyPress
    End Sub
End Class
