''' <summary>
''' Shows a customer ID in the MA label when the form loads. KeyCode from the first row of
''' TAM_ConfigProgramTime is split on hyphens and its first part is shown, so "AB12-XY" becomes
''' "Customer ID : AB12". MA is hidden when the table is empty or loading throws.
''' </summary>
Public Class FrmBack
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
    Sub Load_CustomerCode()
        Dim ds As New DataSet
        Dim da As New Mydata(adoConn, "")
        ds.Clear()
        Reset()
        sqlStr = " SELECT * From TAM_ConfigProgramTime "
        da.GetDataset(ds, sqlStr, "TAM_ConfigProgramTime")
        If ds.Tables("TAM_ConfigProgramTime").Rows.Count > 0 Then
            Try
                Dim KeyCode() As String = Split(ds.Tables("TAM_ConfigProgramTime").Rows(0)("KeyCode") & "", "-")

                MA.Text = "Customer ID : " & KeyCode(0)
            Catch ex As Exception

            End Try
        Else
            MA.Visible = False
        End If
    End Sub

    Private Sub FrmBack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Load_CustomerCode()
        Catch ex As Exception
            MA.Visible = False
        End Try
    End Sub
End Class
