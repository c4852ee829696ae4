''' <summary>
''' The employee copy (CTM_Person) that frmTimeURU's person copy fills, shown after the copy; the
''' fingerprints of these people are kept in FCT_PersonFinger by card id.
''' </summary>
Public Class MemDataNew
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")

    Private Sub MemDataNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sql = "select PersonCode, PersonCardID, FnameT, LnameT, Cmb1name, Cmb2name, Positionname from CTM_Person order by PersonCode"
        da.GetDataset(ds, sql, "CTM_Person")
        GridEX1.DataSource = ds.Tables("CTM_Person")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
