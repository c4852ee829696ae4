''' <summary>
''' Training-topics report (Eco menu TRR1_12 รายงานหัวข้อการฝึกอบรม): the topics (TN_Course) under their
''' categories (TN_GroupCourse), of one category or of all, through cry1. The caller sets the title in rptTR
''' (Thai) or rptTR1 (English). Topics are the company's own unless topics are shared (MixSud).
''' </summary>
Public Class frmReporCourse
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet

    Private Sub frmReporCourse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then
            Me.Text = rptTR1
            App.SetCtrl(Me, GroupBox1)
        Else
            Me.Text = rptTR
        End If
        da.GetDataset(ds, "select Group_ID, Group_Name from TN_GroupCourse order by Group_Name", "TN_GroupCourse")
        MultiColumnCombo1.DataSource = ds.Tables("TN_GroupCourse")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\RptReporCourse.rpt"
        If LangRe = "E" Then
            cry1.Formulas(6) = "Langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
        Else
            cry1.Formulas(6) = "Langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
        End If
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        Dim wh As String = " where 1 = 1 "
        If MixSud = False Then
            wh = wh & " and TN_Course.Companyid = " & CompanyID & " "
        End If
        If MultiColumnCombo1.Text <> "" Then
            wh = wh & " and TN_Course.Group_ID = " & Val(MultiColumnCombo1.Value & "") & " "
        End If
        cry1.SQLQuery = " FROM TN_GroupCourse TN_GroupCourse INNER JOIN TN_Course TN_Course ON TN_GroupCourse.Group_ID = TN_Course.Group_ID " & _
            wh & " ORDER BY TN_GroupCourse.Group_Name ASC, TN_Course.Course_Name ASC"
        cry1.Action = 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
