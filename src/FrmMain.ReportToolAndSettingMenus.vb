' Handles the report, tool and settings menu items of the main form; each click either opens a
' modal dialog or runs a report directly. Most report handlers first call Back() only when d1 is
' False, hide MA and set d1 to True. They then put a Thai title in the shared field rptTR, and an
' English one in rptTR1 when LangRe is "E", before opening FrmReport, FrmReQ or another dialog.
' Some handlers set a flag such as wheregenforcom or ft222 around the modal ShowDialog call, so
' the flag holds its value only while that dialog is open. Other handlers either configure the
' cry1 report control (connection, report file, formulas, query, then Action) or load a
' per-language .rpt file into a FrmReportView. Three handlers first read a record through ds and
' pick a report title from how many rows came back.
Imports System.Security.Cryptography
Imports System
Imports Microsoft.Win32
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens FrmReport for the all-employees summary with the same Thai text in rptTR and rptTR1,
    ''' so English mode does not change the title text here. rptTR1 is assigned only when LangRe is
    ''' "E"; in Thai mode it keeps whatever an earlier handler left in it.
    ''' </summary>
    Private Sub สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem.Click
        ' Back() runs only while d1 is False. Because d1 is set to True two lines later, later
        ' report clicks skip Back() until d1 is cleared again.
        If Not d1 Then
            Back()
        End If
        ' MA is hidden before the dialog opens, and this handler does not show it again.
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "สรุปการฝึกอบรมของพนักงาน(ทั้งหมด)"
        Else
        End If
        rptTR = "สรุปการฝึกอบรมของพนักงาน(ทั้งหมด)"
        
        ' ShowDialog blocks until the report form closes, so rptTR and rptTR1 hold these values
        ' for as long as it is open. They are not reset afterwards.
        Dim a As New FrmReport
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            ' In English mode the title differs from the Thai text in rptTR, which names the
            ' attendance-history report rather than the evaluated-only wording.
            rptTR1 = "Training attendance (evaluated only)"
        Else
        End If
        rptTR = "รายงานประวัติการเข้าอบรมของพนักงาน"
        
        Dim a As New FrmReport
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub แบบคะแนนToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles แบบคะแนนToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Scoring form"
        Else
        End If
        rptTR = "คะแนน"
        
        Dim a As New FrmReport
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Chooses rptTR1 by looking up a fixed company code in COM_Company. One or more matching rows
    ''' set rptTR1 to "Di"; no row leaves rptTR1 unchanged. Both branches set the same rptTR and
    ''' open FrmReport the same way.
    ''' </summary>
    Private Sub แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
    
        ' The query goes into the shared sql field and replaces whatever an earlier handler stored
        ' there.
        sql = "select * from COM_Company where company_code = 'DORVILOR' "
        Try
            ' The Try covers the first call: before any fill, Tables("co") returns Nothing, Clear
            ' throws, and the error is ignored. On later calls, clearing first keeps rows from an
            ' earlier lookup out of the count below when the fill adds to the existing table.
            ds.Tables("co").Clear()
        Catch ex As Exception

        End Try


        ' The company lookup goes through daapp into the "co" table, while the yearly-total
        ' handler below uses da and an "icon" table.
        daapp.GetDataset(ds, sql, "co")
        ' Example: one matching row gives rptTR1 = "Di". Zero rows take the else branch, which
        ' sets only rptTR.
        If ds.Tables("co").Rows.Count <> 0 Then
            rptTR1 = "Di"
            
           
            rptTR = "แบบแสดงประวัติการย้ายตำแหน่ง"
            Dim a As New FrmReport
            a.StartPosition = FormStartPosition.CenterParent
            a.ShowDialog()
        Else
            
            
            rptTR = "แบบแสดงประวัติการย้ายตำแหน่ง"
            Dim a As New FrmReport
            a.StartPosition = FormStartPosition.CenterParent
            a.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' wheregenforcom is "100" only while the modal FrmReport is open and is cleared to an empty
    ''' string after it closes. rptTR and rptTR1 get the same text.
    ''' </summary>
    Private Sub แบบรายงานPersonalTrainingRecordToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles แบบรายงานPersonalTrainingRecordToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training attendance2"
        Else
        End If
        wheregenforcom = "100"
        rptTR = "Training attendance2"
       
        Dim a As New FrmReport
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
        ' Runs only after ShowDialog returns, so later dialogs opened from other menus see the
        ' empty value.
        wheregenforcom = ""
    End Sub
    ''' <summary>
    ''' Combines the company lookup with the wheregenforcom setting: the lookup runs first,
    ''' wheregenforcom becomes "100", and each branch clears it after its own dialog closes. rptTR
    ''' is the same in both branches; only the "Di" value of rptTR1 depends on the lookup.
    ''' </summary>
    Private Sub แบบรายงานPersonalTrainingRecord2ToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles แบบรายงานPersonalTrainingRecord2ToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True

        sql = "select * from COM_Company where company_code = 'DORVILOR' "
        Try
            ' Same guard as the other "co" lookup: a missing table makes Clear throw on the first
            ' call, and the error is swallowed.
            ds.Tables("co").Clear()
        Catch ex As Exception
        End Try

        daapp.GetDataset(ds, sql, "co")
        ' Set before the branch, so both paths open FrmReport with "100" in effect.
        wheregenforcom = "100"
        If ds.Tables("co").Rows.Count <> 0 Then
            rptTR1 = "Di"


            rptTR = "แบบแสดงประวัติการย้ายตำแหน่ง2"
            Dim a As New FrmReport
            a.StartPosition = FormStartPosition.CenterParent
            a.ShowDialog()
            wheregenforcom = ""
        Else


            rptTR = "แบบแสดงประวัติการย้ายตำแหน่ง2"
            Dim a As New FrmReport
            a.StartPosition = FormStartPosition.CenterParent
            a.ShowDialog()
            wheregenforcom = ""
        End If
    End Sub
    ''' <summary>
    ''' rptTR and rptTR1 receive identical text. As elsewhere, rptTR1 is written only in English
    ''' mode.
    ''' </summary>
    Private Sub IndividaulTrainingRecordToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles IndividaulTrainingRecordToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training attendance2-1"
        Else
        End If
        rptTR = "Training attendance2-1"
       
        Dim a As New FrmReport
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Looks up a fixed icom code in Tn_icom before anything else. Exactly one row selects the
    ''' standard yearly-total title. Zero or several rows select the longer Thai title with the
    ''' parenthesised suffix. The d1, Back and MA steps are repeated in both branches, and rptTR1
    ''' gets the same English text either way.
    ''' </summary>
    Private Sub รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem.Click
        sql = "select * from Tn_icom where icom   =  'DORREBEX'  "
        Try
            ' A missing "icon" table makes Clear throw on the first call; the error is ignored so
            ' the fill below can create and fill the table.
            ds.Tables("icon").Clear()
        Catch ex As Exception

        End Try


        da.GetDataset(ds, sql, "icon")

        ' The test is for exactly one row: a count of 2 takes the else branch just as 0 does.
        If ds.Tables("icon").Rows.Count = 1 Then
            If Not d1 Then
                Back()
            End If
            MA.Visible = False
            d1 = True
            If LangRe = "E" Then
                rptTR1 = "Report for annual training courses Yearly total"
            Else
            End If
          
         
            rptTR = "รายงานหลักสูตรการอบรมประจำปี Yearly total"
            Dim a As New FrmReport
            a.StartPosition = FormStartPosition.CenterParent
            a.ShowDialog()
        Else
            If Not d1 Then
                Back()
            End If
            MA.Visible = False
            d1 = True
            If LangRe = "E" Then
                rptTR1 = "Report for annual training courses Yearly total"
            Else
            End If
          
         
            rptTR = "รายงานหลักสูตรการอบรมประจำปี Yearly total (กรณี งานปรับเปลี่ยนตามความต้องการ)"
            Dim a As New FrmReport
            a.StartPosition = FormStartPosition.CenterParent
            a.ShowDialog()

        End If
    End Sub
    ''' <summary>
    ''' Opens FrmreportF1 without touching d1, MA, rptTR or LangRe.
    ''' </summary>
    Private Sub ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem.Click

        Dim a As New FrmreportF1
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem.Click

        Dim a As New frmf2_1
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' ft222 is "Y" only while this Frmreportf3 dialog is open and becomes "N" afterwards. The
    ''' registration-sheet handler below opens the same form with ft222 set to an empty string, so
    ''' the flag's value is what tells the two openings apart.
    ''' </summary>
    Private Sub ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem.Click
        ft222 = "Y"
        Dim a As New Frmreportf3
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
        ft222 = "N"
    End Sub
    Private Sub ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem.Click
        ' Sets an empty string rather than "N", so this opening of Frmreportf3 sees a value
        ' different from both the "Y" set above and the "N" that handler leaves behind.
        ft222 = ""
        Dim a As New Frmreportf3
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1.Click
        Dim a As New Formst2_1
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs a report through the cry1 control. The titles are built from the menu item's Text, then
    ''' the connection, report file, formulas and query are set. Action = 1 comes last, so the
    ''' report runs with all of these already in place.
    ''' </summary>
    Private Sub ตามกลมขอมลToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ตามกลมขอมลToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        ' Example: menu text "X" gives rptTR "รายงานX " and rptTR1 "Report X "; each ends in a
        ' space.
        rptTR = "รายงาน" & ตามกลมขอมลToolStripMenuItem.Text & " "
        rptTR1 = "Report " & ตามกลมขอมลToolStripMenuItem.Text & " "
        ' ODBC connection string naming the Trcyberhrm DSN, with the user and password taken from
        ' TUID and TPW.
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rpttrainroadmap1.rpt"
        If LangRe = "E" Then
            ' Formula slot 6 carries the language letter and slot 0 the title. The title is chosen
            ' to match: rptTR1 for 'E', rptTR for 'T'.
            cry1.Formulas(6) = "Langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
        Else
            cry1.Formulas(6) = "Langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
        End If
        ' Replace doubles each single quote so the company name stays inside the quoted formula
        ' string; for example A'B becomes 'A''B'.
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "

        ' Only the FROM and ORDER BY part is given. { oj ... } is the ODBC outer-join escape
        ' wrapping inner joins from DataSet33 through course, course group and pattern tables.
        ' Rows are sorted by DataSet33.name and then course name.
        sql = " FROM    { oj (((DataSet33 DataSet33 INNER JOIN TN_6Combo_couse TN_6Combo_couse ON        DataSet33.ID = TN_6Combo_couse.Cm_ID)     INNER JOIN TN_Course TN_Course ON        TN_6Combo_couse.Course_id = TN_Course.Course_ID)     INNER JOIN TN_GroupCourse TN_GroupCourse ON        TN_Course.Group_ID = TN_GroupCourse.Group_ID)     INNER JOIN TN_Patern__Course TN_Patern__Course ON        TN_Course.Course_ID = TN_Patern__Course.Course_ID} ORDER BY    DataSet33.name ASC,    TN_Course.Course_Name ASC"
        cry1.SQLQuery = sql
        ' Setting Action to 1 runs the report, so every property above must already be assigned
        ' when this line executes.
        cry1.Action = 1
    End Sub
    Private Sub รายบคคลToolStripMenuItem2_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles รายบคคลToolStripMenuItem2.Click
        Dim a As New Frmpersoncode
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Grade report through cry1 using Rptgrade.rpt. Both language branches put the same menu text
    ''' into the title formula, so only the Langtr letter changes with LangRe. The company formula
    ''' is set before the branch.
    ''' </summary>
    Private Sub การประเมนเกรดอตโนมตToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles การประเมนเกรดอตโนมตToolStripMenuItem1.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptgrade.rpt"
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        If LangRe = "E" Then
            cry1.Formulas(6) = "Langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & การประเมนเกรดอตโนมตToolStripMenuItem1.Text & "'   "
        Else
            cry1.Formulas(6) = "Langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & การประเมนเกรดอตโนมตToolStripMenuItem1.Text & "'   "
        End If

        ' Joins TN_PercentGrade to TN_Tmppass on Tmp_PersonID and to the pattern table on
        ' patern_id, sorted by pattern ID.
        sql = "FROM    { oj (TN_PercentGrade TN_PercentGrade INNER JOIN TN_Tmppass TN_Tmppass ON        TN_PercentGrade.Tmp_PersonID = TN_Tmppass.Tmp_PersonID)     INNER JOIN TN_Patern__Course TN_Patern__Course ON        TN_PercentGrade.patern_id = TN_Patern__Course.Patern_ID} ORDER BY    TN_Patern__Course.Patern_ID ASC"
        cry1.SQLQuery = sql
        cry1.Action = 1
    End Sub
    Private Sub การประเมนเกรดอตโนมตToolStripMenuItem1_Click(Byval sender as System.Object, Byval e as System.EventArgs)

        Dim ua As Integer
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass

        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptproperjot.rpt"
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        sql = " FROM    { oj ((((TN_ProfQ TN_ProfQ INNER JOIN TN_Proftest TN_Proftest ON        TN_ProfQ.PNumprof = TN_Proftest.PNumprof)     LEFT OUTER JOIN TN_ProfResult TN_ProfResult ON        TN_ProfQ.Qp_id = TN_ProfResult.QP_id)     INNER JOIN PNT_Person PNT_Person ON        TN_ProfResult.personid = PNT_Person.PersonID)     INNER JOIN TN_Professor TN_Professor ON        TN_ProfResult.professor_id = TN_Professor.Professor_ID)     INNER JOIN TN_Patern__Course TN_Patern__Course ON" & vbTab & "  TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID} "
        sql = " FROM  TN_ProfQ TN_ProfQ INNER JOIN  TN_Proftest TN_Proftest ON TN_ProfQ.PNumprof = TN_Proftest.PNumprof LEFT OUTER JOIN     TN_ProfResult TN_ProfResult ON TN_ProfQ.Qp_id = TN_ProfResult.QP_id INNER JOIN                  TN_Patern__Course TN_Patern__Course ON TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID INNER JOIN                       PNT_Person PNT_Person ON TN_ProfResult.personid = PNT_Person.PersonID INNER JOIN      TN_Professor TN_Professor ON TN_ProfResult.professor_id = TN_Professor.Professor_ID where TN_Proftest.userp = 1  "
        cry1.SQLQuery = sql
        cry1.Action = 1
    End Sub
    ''' <summary>
    ''' Runs Rptproperjot.rpt through cry1 without the d1, Back and MA steps and without title or
    ''' language formulas; only the company formula is filled.
    ''' </summary>
    Private Sub โจทยคำตอบทใชประเมนToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles โจทยคำตอบทใชประเมนToolStripMenuItem.Click
        Dim ua As Integer
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass

        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptproperjot.rpt"
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        ' Hides the group tree pane in the report window for this report.
        cry1.WindowShowGroupTree = False
        ' Uses plain join syntax rather than the ODBC escape and keeps only TN_Proftest rows whose
        ' userp is 1.
        sql = " FROM  TN_ProfQ TN_ProfQ INNER JOIN  TN_Proftest TN_Proftest ON TN_ProfQ.PNumprof = TN_Proftest.PNumprof LEFT OUTER JOIN     TN_ProfResult TN_ProfResult ON TN_ProfQ.Qp_id = TN_ProfResult.QP_id INNER JOIN                  TN_Patern__Course TN_Patern__Course ON TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID INNER JOIN                       PNT_Person PNT_Person ON TN_ProfResult.personid = PNT_Person.PersonID INNER JOIN      TN_Professor TN_Professor ON TN_ProfResult.professor_id = TN_Professor.Professor_ID where TN_Proftest.userp = 1  "
        cry1.SQLQuery = sql
        cry1.Action = 1
    End Sub
    ''' <summary>
    ''' Opens Frmproweb without changing any shared field.
    ''' </summary>
    Private Sub พนกงานประเมนในWebToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles พนกงานประเมนในWebToolStripMenuItem.Click
        Dim a As New Frmproweb
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads the English report file (name ending in 1) when LangRe is "E", otherwise the Thai one.
    ''' It then refreshes the report and binds Tn_InstitueTrain to a select of all its columns
    ''' before showing the viewer modally. The list handlers below follow the same order with other
    ''' tables.
    ''' </summary>
    Private Sub สถานทฝกอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles สถานทฝกอบรมToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptinstitue1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptinstitue.rpt")
        End If
        ' Refresh and _Table both act on the report just loaded, so Load must come first.
        a._ReportFile.Refresh()
        a._ReportFile._Table("Tn_InstitueTrain", "SELECT Tn_InstitueTrain.* FROM Tn_InstitueTrain")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same Load, Refresh and _Table sequence, using the Rptorga files and TN_Organize.
    ''' </summary>
    Private Sub หนวยงานทอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles หนวยงานทอบรมToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptorga1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptorga.rpt")
        End If
        a._ReportFile.Refresh()
        a._ReportFile._Table("TN_Organize", "SELECT TN_Organize.* FROM TN_Organize")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same sequence with the Rptprofessor files and Tn_Professor.
    ''' </summary>
    Private Sub วทยากรToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles วทยากรToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptprofessor1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptprofessor.rpt")
        End If
         
        a._ReportFile.Refresh()
        a._ReportFile._Table("Tn_Professor", "SELECT Tn_Professor.* FROM Tn_Professor")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same sequence with the RptTp files and TN_Type_Patern.
    ''' </summary>
    Private Sub ประเภทการฝกอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ประเภทการฝกอบรมToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\RptTp1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\RptTp.rpt")
        End If
         
        a._ReportFile.Refresh()
        a._ReportFile._Table("TN_Type_Patern", "SELECT TN_Type_Patern.* FROM TN_Type_Patern")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same sequence with the RptToT files and TN_Type_Course.
    ''' </summary>
    Private Sub TypeOfTrainingToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles TypeOfTrainingToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\RptToT1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\RptToT.rpt")
        End If
         
        a._ReportFile.Refresh()
        a._ReportFile._Table("TN_Type_Course", "SELECT TN_Type_Course.* FROM TN_Type_Course")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same sequence with the Rptgroup files and TN_GroupCourse.
    ''' </summary>
    Private Sub หมวดToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles หมวดToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptgroup1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptgroup.rpt")
        End If
         
        a._ReportFile.Refresh()
        a._ReportFile._Table("TN_GroupCourse", "SELECT TN_GroupCourse.* FROM TN_GroupCourse")
        a.ShowDialog()
    End Sub
    Private Sub สงออกEXCELToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles สงออกEXCELToolStripMenuItem.Click
        ' No StartPosition is set, so frmExcel opens at the form's own default placement.
        Dim a As New frmExcel
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens FrmAddTraining as a non-modal MDI child of this form, so the handler returns as soon
    ''' as the child is shown.
    ''' </summary>
    Private Sub จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmAddTraining
        a.MdiParent = Me
        a.Show()
        ' Dock Fill makes the child take the whole client area, and PictureBox1 is hidden at the
        ' same time.
        a.Dock = DockStyle.Fill
        PictureBox1.Hide()
    End Sub
    Private Sub แสกนนวเขารวมการอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles แสกนนวเขารวมการอบรมToolStripMenuItem.Click
        ' The main window is hidden while frmTimeURU is open and shown again when the dialog
        ' returns.
        Me.Hide()
        Dim a As New frmTimeURU
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
        Me.Show()
    End Sub
    Private Sub เพมลายนวมอพนกงานToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles เพมลายนวมอพนกงานToolStripMenuItem.Click

    End Sub
    ''' <summary>
    ''' The settings dialog goes through the same d1, Back and MA steps as the report menus before
    ''' opening.
    ''' </summary>
    Private Sub ตงคาระบบToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ตงคาระบบToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New Frmconfigtool
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens FrmWebcode with no shared state changed.
    ''' </summary>
    Private Sub ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem.Click
        Dim a As New FrmWebcode
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem.Click
        Dim a As New frmImportCheckup
        ' CenterScreen centres the dialog on the screen rather than over this form.
        a.StartPosition = FormStartPosition.CenterScreen
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens FrmSavepath centred on the screen, with no shared fields set.
    ''' </summary>
    Private Sub บนทกตำแหนงจดเกบเอกสารToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles บนทกตำแหนงจดเกบเอกสารToolStripMenuItem.Click
        Dim a As New FrmSavepath
        a.StartPosition = FormStartPosition.CenterScreen
        a.ShowDialog()
    End Sub
    Private Sub เกยวกบโปรแกรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles เกยวกบโปรแกรมToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmAbort
        a.StartPosition = FormStartPosition.CenterParent
        ' Passing Me makes this form the owner, which CenterParent uses to place the dialog.
        a.ShowDialog(Me)
        
    End Sub
    ''' <summary>
    ''' rptTR is cleared before FrmGbud opens. The month/year handler below opens the same form with
    ''' rptTR set to "GMonth", so that value is the only difference between the two openings.
    ''' </summary>
    Private Sub งบประมาณการจดอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles งบประมาณการจดอบรมToolStripMenuItem.Click
        rptTR = ""
        Dim a As New FrmGbud
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub วเคราะหขอมลรายบคคลToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles วเคราะหขอมลรายบคคลToolStripMenuItem.Click
        ' Opens FRmgperson without changing d1, MA or the title fields.
        Dim a As New FRmgperson
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem.Click
        rptTR = "GMonth"
         
        Dim a As New FrmGbud
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    Private Sub ผลการเสนอขออบรมผานเวปToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ผลการเสนอขออบรมผานเวปToolStripMenuItem.Click
        ' FrmReQ picks its report by the Thai title in rptTR; rptTR1 takes the menu text, English
        ' when LangRe is "E".
        rptTR = "ผลการเสนอขออบรมผ่านเว็ป"
        rptTR1 = "" & ผลการเสนอขออบรมผานเวปToolStripMenuItem.Text & ""
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReQ
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()

    End Sub
    ''' <summary>
    ''' Same FrmReQ flow as the web-request handler above, with a different fixed Thai title and the
    ''' menu text in rptTR1.
    ''' </summary>
    Private Sub การเขารบการฝกอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles การเขารบการฝกอบรมToolStripMenuItem.Click
        rptTR = "การเข้ารับการฝึกอบรม"
        rptTR1 = "" & การเขารบการฝกอบรมToolStripMenuItem.Text & ""
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReQ
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Unlike most FrmReQ handlers, this one leaves MA.Visible unchanged; only Back() and d1 are
    ''' handled.
    ''' </summary>
    Private Sub ผลการดำเนนงานหลงการอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ผลการดำเนนงานหลงการอบรมToolStripMenuItem.Click
        rptTR = "ผลการดำเนินงานหลังการอบรม"
        rptTR1 = "" & ผลการดำเนนงานหลงการอบรมToolStripMenuItem.Text & ""
        If Not d1 Then
            Back()
        End If
        d1 = True
        Dim a As New FrmReQ
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Both rptTR and rptTR1 take the menu text, so rptTR follows the displayed menu language
    ''' instead of a fixed Thai title.
    ''' </summary>
    Private Sub ตวแทนขออนมตToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles ตวแทนขออนมตToolStripMenuItem.Click
        rptTR = "" & ตวแทนขออนมตToolStripMenuItem.Text & ""
        rptTR1 = "" & ตวแทนขออนมตToolStripMenuItem.Text & ""
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReQ
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Like the post-training handler, this leaves MA.Visible unchanged.
    ''' </summary>
    Private Sub การขอยกเลกการฝกอบรมToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles การขอยกเลกการฝกอบรมToolStripMenuItem.Click
        rptTR = "การขอยกเลิกการฝึกอบรม"
        rptTR1 = "" & การขอยกเลกการฝกอบรมToolStripMenuItem.Text & ""
        If Not d1 Then
            Back()
        End If
        d1 = True
        Dim a As New FrmReQ
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Course list: Rptcourse1.rpt in English mode, Rptcourse.rpt otherwise, bound to TN_Course.
    ''' </summary>
    Private Sub หวขอToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles หวขอToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptcourse1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Rptcourse.rpt")
        End If
        a._ReportFile.Refresh()
        a._ReportFile._Table("TN_Course", "SELECT TN_Course.* FROM TN_Course")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' Pattern list bound to TN_Patern__Course; the leading space in the select text has no effect
    ''' on the SQL.
    ''' </summary>
    Private Sub หลกสตรToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles หลกสตรToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        Dim a As New FrmReportView
        a._ReportFile = New ReportClass
        If LangRe = "E" Then
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Patern1.rpt")
        Else
            a._ReportFile.Load(System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Patern.rpt")
        End If
        a._ReportFile.Refresh()
        a._ReportFile._Table("TN_Patern__Course", " SELECT TN_Patern__Course.* FROM TN_Patern__Course")
        a.ShowDialog()
    End Sub
    ''' <summary>
    ''' budgettr is set to a fixed Thai value before FrmBReport opens and is not cleared after the
    ''' dialog closes.
    ''' </summary>
    Private Sub งบประมาณฝายToolStripMenuItem_Click(Byval sender as System.Object, Byval e as System.EventArgs) Handles งบประมาณฝายToolStripMenuItem.Click
        If Not d1 Then
            Back()
        End If
        MA.Visible = False
        d1 = True
        budgettr = "งบประมาณ1"
        Dim a As New FrmBReport
        a.StartPosition = FormStartPosition.CenterParent
        a.ShowDialog()
    End Sub

End Class
