''' <summary>
''' Prints a professor report, either for every professor or for the one picked in the combo box. On
''' load, the combo is bound to rows from TN_Professor fetched through da into table fdg. The print
''' button sets a connection, report file, company formula and an SQL FROM clause on cry1, then runs
''' it. A WHERE filter is added only when a professor is selected.
''' </summary>
Public Class Frmchkprofes

    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frmshow As New FrmReportView
        frmshow._ReportFile = New ReportClass
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptprofessor2.rpt"
        ' Doubling single quotes keeps the company name inside the formula's quoted string.
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        ' Empty combo text means no professor is chosen, so no WHERE clause is added.
        If MultiColumnCombo1.Text = "" Then
            sql = "FROM    { oj (TN_Professor TN_Professor RIGHT OUTER JOIN TN_Patern_Professor TN_Patern_Professor ON" & vbCrLf & _
                  "        TN_Professor.Professor_ID = TN_Patern_Professor.Professor_ID)     LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON" & vbCrLf & _
                  "        TN_Patern_Professor.Patern_ID = TN_Patern__Course.Patern_ID} " & vbCrLf & _
                  "    ORDER BY  TN_Professor.Professor_NameT ASC"
        Else
            sql = "FROM    { oj (TN_Professor TN_Professor RIGHT OUTER JOIN TN_Patern_Professor TN_Patern_Professor ON" & vbCrLf & _
                   "        TN_Professor.Professor_ID = TN_Patern_Professor.Professor_ID)     LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON" & vbCrLf & _
                   "        TN_Patern_Professor.Patern_ID = TN_Patern__Course.Patern_ID} " & vbCrLf & _
                   " where TN_Professor.Professor_ID  = '" & Replace(MultiColumnCombo1.Value & "", "'", "''") & "'  " & vbCrLf & _
                   "    ORDER BY  TN_Professor.Professor_NameT ASC"
        End If
        cry1.SQLQuery = sql

        cry1.Action = 1
    End Sub

    Private Sub Frmchkprofes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        sql = "select * from TN_Professor "
        Try
            ' Clearing stops repeated loads from stacking rows. On the first load table fdg does
            ' not exist yet, and the error is swallowed.
            ds.Tables("fdg").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "fdg")
        MultiColumnCombo1.DataSource = ds.Tables("fdg")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
