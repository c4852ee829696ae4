''' <summary>
''' The report groups that FrmReport and FrmReportNew list in mcc_GroupReport (their "..." button opens
''' this): the company's TN_GroupReport rows, Group1 to Group3 each one or more level codes 1 to 6
''' joined by "," (see _getGroupFomulareport). A row added or changed in the grid is saved at once.
''' </summary>
Public Class FrmGroupReport
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim sql As String = "select * from TN_GroupReport"

    Private Sub GetData()
        ds.Reset()
        da.GetDataset(ds, sql, "TN_GroupReport")
        ' New rows belong to the logged-in company; the grid shows that company's rows only.
        ds.Tables("TN_GroupReport").Columns("ID_Company").DefaultValue = CompanyID
        GridEX1.DataSource = New DataView(ds.Tables("TN_GroupReport"), "ID_Company = " & CompanyID, "ID_GroupReport", DataViewRowState.CurrentRows)
    End Sub

    Private Sub UpdateData()
        Try
            da.Update(ds, "TN_GroupReport")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()
    End Sub

    Private Sub FrmGroupReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then
            SetCtrl(Me, XpGradientPanel1)
            Label1.Text = "1 = " & LoginTime.L_Cmb1e & "   2 = " & LoginTime.L_Cmb2e & "   3 = " & LoginTime.L_Cmb3e & vbCrLf & _
                          "4 = " & LoginTime.L_Cmb4e & "   5 = " & LoginTime.L_Cmb5e & "   6 = " & LoginTime.L_Cmb6e
        Else
            Label1.Text = "1 = " & LoginTime.L_Cmb1 & "   2 = " & LoginTime.L_Cmb2 & "   3 = " & LoginTime.L_Cmb3 & vbCrLf & _
                          "4 = " & LoginTime.L_Cmb4 & "   5 = " & LoginTime.L_Cmb5 & "   6 = " & LoginTime.L_Cmb6
        End If
        GetData()
    End Sub

    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If GridEX1.RowCount = 0 Then Exit Sub
        If App.msgBoxNew.msgChkDelete() = False Then Exit Sub
        GridEX1.Delete()
        UpdateData()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
