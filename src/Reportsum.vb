''' <summary>
''' Yearly training summary from the report menu: chkref "T" lists the employees who attended training in the
''' chosen year (TN_TrainPerson.Tmp_status), "F" the working employees who attended none that year. Through cry1.
''' </summary>
Public Class Reportsum

    Private Sub Reportsum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If chkref = "T" Then
            rptTR = "รายงานสรุปจำนวนพนักงานที่เข้าอบรมในรอบปี"
            rptTR1 = "Sumary Employee Training Of Year"
        Else
            rptTR = "รายงานพนักงานที่ไม่ได้เข้าอบรมในหลักสูตรในรอบปี"
            rptTR1 = "Employees who have not yet attended the training course in year"
        End If
        If LangRe = "E" Then
            Me.Text = rptTR1
            App.SetCtrl(Me, GroupBox1)
        Else
            Me.Text = rptTR
        End If
        ccmYear.Value = Now
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim trained As String = " select TN_TrainPerson.PersonID from TN_TrainPerson TN_TrainPerson INNER JOIN TN_Patern__Course TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
            " where TN_TrainPerson.Tmp_status = 1 and year(TN_Patern__Course.Patern_Date) = " & ccmYear.Value.Year & " "
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptsum" & chkref & ".rpt"
        If LangRe = "E" Then
            cry1.Formulas(6) = "Langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
        Else
            cry1.Formulas(6) = "Langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
        End If
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        cry1.Formulas(8) = "y1 = '" & ccmYear.Value.Year & "'   "
        sql = " FROM PNT_Person PNT_Person LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID " & _
            " LEFT OUTER JOIN PNM_Position PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID " & _
            " where PNT_Person.CompanyID = " & CompanyID & " "
        If chkref = "T" Then
            sql = sql & " and PNT_Person.PersonID in (" & trained & ") "
        Else
            sql = sql & " and PNT_Person.ResignStatus = 1 and PNT_Person.ChkDeletePerson = 1 and not exists (" & trained & " and TN_TrainPerson.PersonID = PNT_Person.PersonID) "
        End If
        cry1.SQLQuery = sql & " ORDER BY PNM_Cmb1.Cmb1ID ASC, PNT_Person.PersonCode ASC"
        cry1.Action = 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
