''' <summary>
''' Adds a budget year for FrmBudget's group (Thai; Frminyear is the English one): in the budget
''' table named by cmbcombostr it adds, for each entry of the group's master table, a row with that
''' year in oy, unless the entry already has one.
''' </summary>
Public Class Frminsertyeart

    Private Sub Frminsertyeart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ccmYear.Value = Today
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim idcol, master As String
        Select Case cmbcombostr
            Case "TN_Budget"
                idcol = "Cmb1ID" : master = "PNM_Cmb1"
            Case "TN_Budget1"
                idcol = "Cmb2ID" : master = "PNM_Cmb2"
            Case "TN_Budget2"
                idcol = "Cmb3ID" : master = "PNM_Cmb3"
            Case Else
                Exit Sub
        End Select
        cExecute = New connExecute
        cExecute.sqlStr = "insert into " & cmbcombostr & " (" & idcol & ", oy) select " & idcol & ", ? from " & master & _
                          " where not exists (select 1 from " & cmbcombostr & " b where b." & idcol & " = " & master & "." & idcol & " and b.oy = ?)"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", ccmYear.Value.Year)
        cExecute.sqlParameter_Value("@p2", "NM", ccmYear.Value.Year)
        cExecute.ExecuteNonQuery()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
