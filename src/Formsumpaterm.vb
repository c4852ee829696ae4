''' <summary>
''' Yearly summary of training attended, by level-1 group (PNM_Cmb1, named by ADM_tblLabel id 1), for one group
''' or all, from the report menu (รายงานสรุปการเข้าอบรมของกลุ่มที่1). Through cry1.
''' </summary>
Public Class Formsumpaterm
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim LE As String = ""

    Private Sub Formsumpaterm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rptTR = "รายงานสรุปการเข้าอบรมของกลุ่มที่1"
        rptTR1 = "Sumary Employee Training in Section 1"
        da.GetDataset(ds, "select * from ADM_tblLabel where id = 1", "ff")
        For Each dr As DataRow In ds.Tables("ff").Rows
            If LangRe = "E" Then
                LE = dr("tblLabelE") & ""
            Else
                LE = dr("tblLabelT") & ""
            End If
            Label1.Text = LE
        Next
        If LangRe = "E" Then
            Me.Text = rptTR1
            App.SetCtrl(Me, GroupBox1)
        Else
            Me.Text = rptTR
        End If
        da.GetDataset(ds, "select Cmb1ID, Cmb1NameT, Cmb1NameE from PNM_Cmb1 order by Cmb1ID", "PNM_Cmb1")
        MultiColumnCombo1.DataSource = ds.Tables("PNM_Cmb1")
        ccmYear.Value = Now
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptsumpaterm.rpt"
        If LangRe = "E" Then
            cry1.Formulas(6) = "Langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
        Else
            cry1.Formulas(6) = "Langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
        End If
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        cry1.Formulas(8) = "y1 = '" & LE & "'   "
        sql = " FROM TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
            " INNER JOIN PNT_Person PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID " & _
            " LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID " & _
            " where TN_Patern__Course.CompanyID = " & CompanyID & " and TN_TrainPerson.Tmp_status = 1 and year(TN_Patern__Course.Patern_Date) = " & ccmYear.Value.Year & " "
        If MultiColumnCombo1.Text <> "" Then
            sql = sql & " and PNT_Person.Cmb1ID = " & Val(MultiColumnCombo1.Value & "") & " "
        End If
        cry1.SQLQuery = sql & " ORDER BY PNM_Cmb1.Cmb1ID ASC, TN_Patern__Course.Patern_Name ASC"
        cry1.Action = 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
