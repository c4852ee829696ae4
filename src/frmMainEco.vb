' Main MDI window of the training module. On load it retitles itself and, when LangRe is "E",
' re-captions its menus in English. It then shows or hides menu and report items from per-user
' lookups for the "TR" prefix, and fills three budget captions from ADM_tblLabel rows 1 to 3. Each
' menu click builds a fresh form and opens it either as a docked MDI child or as a modal dialog,
' often after hiding or moving controls that the form exposes. Several report clicks write shared
' Module1 fields (rptTR, rptTR1, ft222, budgettr) before creating the form, so those values are
' already set when it loads.
Imports System
Imports System.Runtime.InteropServices
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient

Public Class frmMainEco
    ''' <summary>
    ''' DataSet holding table "ff"; Load refills that table three times, once per label id, and
    ''' reads captions from it.
    ''' </summary>
    Dim ds As New DataSet
    Dim dsDB As New DataSet
    ''' <summary>
    ''' Built from Module1's adoConn when the form is constructed; Load uses it to fill ds through
    ''' GetDataset.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    Dim daDB As New Mydata(adoConn, "")

    ''' <summary>
    ''' Runs when the main window closes. The TypeOf check is False for any other login form type or
    ''' for Nothing, so the cast only runs when it can succeed and ZKFPEngX1 is disposed only on a
    ''' frmLogin_Eco.
    ''' </summary>
    Private Sub frmMainEco_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If TypeOf Module1.fLogin Is frmLogin_Eco Then
            CType(Module1.fLogin, frmLogin_Eco).ZKFPEngX1.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: captions are set first, then Menu_ByUser and Report_ByUser each run
    ''' before their matching Menu_View and Report_View lookups, and the three budget captions are
    ''' filled last from the database.
    ''' </summary>
    Private Sub frmMainEco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackgroundImage = My.Resources.Tiger_e_RM_Training
        Me.BackgroundImageLayout = ImageLayout.Stretch
        ' Appends MNA in brackets to the designer title, so a title T with MNA M becomes "T [ M
        ' ]"; the English branch below replaces the whole title instead of appending to it.
        Me.Text = "" & Me.Text & " [ " & MNA & " ]"
        ' Only "E" switches captions; any other LangRe value leaves the designer captions in
        ' place.
        If LangRe = "E" Then
            Me.Text = " ECOTraining" & " [ " & MNA & " ]"
            Me.TR1.Text = "Data training"
            Me.TR1_1.Text = "Save training topics"
            Me.TR1_2.Text = "Set training plan"
            Me.TR1_3.Text = "Set training schedule"
            Me.TR1_5.Text = "Set Sor tor 2-1 \ 2-2  Assessable form for labor skill development contribution "
            Me.TR1_4.Text = "Training pass record"
            Me.TR1_6.Text = "Employee record"
            Me.TR1_7.Text = "Budget setting"
            Me.TR1_8.Text = "Exit"
            Me.TR2.Text = "Report"
            Me.TRR1_1.Text = "Planned training report group by employee"
            Me.TRR1_2.Text = "Planned training report group by topics"
            Me.TRR1_3.Text = "For Yor/For Por 1 (Guarantee on course and expenses)"
            Me.TRR1_4.Text = "For Yor/For Por 2-1 (Course detail and expenses for in-house training)"
            Me.TRR1_5.Text = "For Yor/For Por 2-2 (Course detail and expenses for external training)"
            Me.TRR1_6.Text = "For Yor/For Por 3 (Training registration form)"
            Me.TRR1_7.Text = "Assessable form for labor skill development contribution (Sor Tor.2)"
            Me.TRR1_8.Text = "Sor tor 21 Assessable form for labor skill development contribution "
            Me.TRR1_9.Text = "Assessable form for labor skill development contribution (Sor Tor.2-2)"
            Me.TRR1_10.Text = "Report for individual training records group by employee"
            Me.TRR1_11.Text = "Report for annual training courses"
            Me.TRR1_12.Text = "Report for Topic training courses"
            Me.TRR1_13.Text = "Budget report"
            Me.TRR1_14.Text = "Setting report"

            Me.TRR1_2_8.Text = "Professor"
            Me.TRR1_2_7.Text = "Training unit"
            Me.TRR1_2_6.Text = "Training location"
            Me.TRR1_2_4.Text = "Type of training(1)"
            Me.TRR1_2_5.Text = "Type of training(2)"
            Me.TRR1_2_1.Text = "Group of training"
            Me.TRR1_2_2.Text = "Training topics"
            Me.TRR1_2_3.Text = "Training course"
            Me.TR3.Text = "Setting System"
            Me.TR3_1.Text = "About the program"


        End If
        ' Visibility of each item listed here comes from Menu_View, after Menu_ByUser has run for
        ' "TR" and the current UserID; items not listed, such as TR1_8 (Exit), keep their designer
        ' visibility.
        Menu_ByUser("TR", UserID)
        TR1.Visible = Menu_View("TR1")
        TR1_1.Visible = Menu_View("TR1_1")
        TR1_2.Visible = Menu_View("TR1_2")
        TR1_3.Visible = Menu_View("TR1_3")
        TR1_4.Visible = Menu_View("TR1_4")
        TR1_5.Visible = Menu_View("TR1_5")
        TR1_6.Visible = Menu_View("TR1_6")
        TR1_7.Visible = Menu_View("TR1_7")
        TR2.Visible = Menu_View("TR2")
        TR3.Visible = Menu_View("TR3")
        TR3_1.Visible = Menu_View("TR3_1")
        ' Same pattern for reports through Report_ByUser and Report_View; TRR1_13, TRR1_14, the
        ' budget items TRR1_1_x and the TRR1_2_x setting reports get no lookup here and keep their
        ' designer visibility.
        Report_ByUser("TR", UserID)
        TRR1_1.Visible = Report_View("TRR1_1")
        TRR1_2.Visible = Report_View("TRR1_2")
        TRR1_3.Visible = Report_View("TRR1_3")     'เอกสารนำส่ง ฝย/ฝป 1  (ฝึกยกระดับฝีมือแรงงาน/ฝึกเปลี่ยนสาขาอาชีพ)   เอกสารการนำส่ง ฝย/ฝป 1
        TRR1_4.Visible = Report_View("TRR1_4")     ''เอกสารนำส่ง ฝย/ฝป 2-1
        TRR1_5.Visible = Report_View("TRR1_5")      ''เอกสารนำส่ง ฝย/ฝป 2-2  เฉพาะผู้ฝึกอบรมภายนอก
        TRR1_6.Visible = Report_View("TRR1_6")      ''เอกสารนำส่ง ฝย/ฝป 3
        TRR1_7.Visible = Report_View("TRR1_7")      ''เอกสารนำส่ง สท.2
        TRR1_8.Visible = Report_View("TRR1_8")     ''เอกสารนำส่ง สท 2-1 เช็ครอบรม หนังสือรับรอง  สรุป
        TRR1_9.Visible = Report_View("TRR1_9")     ''เอกสารนำส่ง สท 2-2 เช็ครอบรม หนังสือรับรอง  แสดงรายละเอียด
        TRR1_10.Visible = report_view("TRR1_10")   ''ประวัติการอบรม
        TRR1_11.Visible = report_view("TRR1_11")   ''ประวัติการอบรมประจำปี
        TRR1_12.Visible = report_view("TRR1_12")   ''หัวข้อการอบรม

        '=========================================================================
        Module1.sql = "select * from ADM_tblLabel where  id =  1"
        ' On the first load table "ff" does not exist yet, so Tables("ff") is Nothing and Clear
        ' throws; the empty Catch absorbs that. On later passes, clearing keeps the previous label
        ' query's rows out of the loop below.
        Try
            DS.Tables("ff").Clear()
        Catch ex As Exception

        End Try
        ' The loop below reads ds.Tables("ff"), so it depends on GetDataset putting the query
        ' result under that name.
        da.GetDataset(ds, Module1.sql, "ff")
        ' Row id 1 supplies the caption of TRR1_1_1, the item whose click sets budgettr to the
        ' value ending in 1. With no rows the caption keeps its designer text; with several, the
        ' last row read wins. English uses column tblLabelE; otherwise tblLabelT follows the Thai
        ' prefix.
        For Each dr As System.Data.DataRow In ds.Tables("ff").Rows
            If LangRe = "E" Then
                Me.TRR1_1_1.Text = "Budget of " & dr("tblLabelE") & ""
            Else
                Me.TRR1_1_1.Text = "" & "งบประมาณ" & dr("tblLabelT") & ""
            End If



        Next
        '-------------------------------------------------
        Module1.sql = "select * from ADM_tblLabel where  id =  2"
        ' Same clear-and-refill on the shared "ff" table, now for id 2 and TRR1_1_2.
        Try
            DS.Tables("ff").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, Module1.sql, "ff")
        For Each dr As System.Data.DataRow In ds.Tables("ff").Rows
            If LangRe = "E" Then
                Me.TRR1_1_2.Text = "Budget of " & dr("tblLabelE") & ""
            Else
                Me.TRR1_1_2.Text = "" & "งบประมาณ" & dr("tblLabelT") & ""
            End If
        Next
        '-------------------------------------------------
        Module1.sql = "select * from ADM_tblLabel where  id =  3"
        ' Third pass, id 3 for TRR1_1_3; nothing after it reuses "ff".
        Try
            DS.Tables("ff").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, Module1.sql, "ff")
        For Each dr As System.Data.DataRow In ds.Tables("ff").Rows
            If LangRe = "E" Then
                Me.TRR1_1_3.Text = "Budget of " & dr("tblLabelE") & ""
            Else
                Me.TRR1_1_3.Text = "" & "งบประมาณ" & dr("tblLabelT") & ""
            End If
        Next
    End Sub
    ''' <summary>
    ''' Handles TR3_1, despite its name; opens the about box modally and returns when it closes.
    ''' </summary>
    Private Sub TA5_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR3_1.Click
        Dim frm As New FrmAbout_Eco
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Handles TR1_1. Opens FrmAddCourse as an MDI child filling the client area. Before Show it
    ''' hides GroupBox5, makes GridEX2 as tall as GridEX1, and lines Button3, Button4 and Button6 up
    ''' with Button2's top.
    ''' </summary>
    Private Sub TA1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_1.Click
        Dim frm As New FrmAddCourse
        frm.MdiParent = Me
        frm.Dock = DockStyle.Fill
        frm.GroupBox5.Visible = False
        frm.GridEX2.Height = frm.GridEX1.Height
        frm.Button3.Top = frm.Button2.Top
        frm.Button4.Top = frm.Button2.Top
        frm.Button6.Top = frm.Button2.Top
        frm.Show()
    End Sub
    ''' <summary>
    ''' Opens FrmPlanning docked in this window and hides MenuItem6. Removing TabPage2 from
    ''' TabControl1's Controls drops that tab entirely rather than hiding it.
    ''' </summary>
    Private Sub TR1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_2.Click

        Dim frm As New FrmPlanning
        frm.MdiParent = Me
        frm.TabControl1.Controls.Remove(frm.TabPage2)
        frm.Dock = DockStyle.Fill
        frm.MenuItem6.Visible = False
        frm.Show()
    End Sub
    ''' <summary>
    ''' Two steps: the modal Frmyyydet dialog runs first, and FrmPlanndet opens after it closes
    ''' whatever the dialog's result, since no DialogResult is checked.
    ''' </summary>
    Private Sub TR1_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_3.Click
        Dim f As New Frmyyydet
        f.StartPosition = FormStartPosition.CenterParent
        f.ShowDialog()

        ' Tabs 4 and 5 are removed and several options hidden before Show; TabPage2 is retitled in
        ' Thai regardless of LangRe.
        Dim frm As New FrmPlanndet
        frm.MdiParent = Me
        frm.Dock = DockStyle.Fill
        frm.Label20.Visible = False
        frm.TextBox1.Visible = False
        frm.CheckBox6.Visible = False
        frm.CheckBox7.Visible = False
        frm.TabControl1.Controls.Remove(frm.TabPage4)
        frm.TabControl1.Controls.Remove(frm.TabPage5)
        frm.GroupBox18.Visible = False
        frm.GroupBox9.Visible = False
        frm.RadioButton8.Visible = False
        frm.TabPage2.Text = "ข้อมูลการอบรม"
        frm.R_Button18.Visible = False
        frm.RadioButton4.Visible = False
        frm.Show()

        ' These lines run after Show, so they read XpGradientPanel3's height at that point. Each
        ' text box is made 50 pixels shorter than the panel, e.g. a 400-pixel panel gives 350.
        frm.TextBox10.Height = frm.XpGradientPanel3.Height - 50
        frm.TextBox5.Height = frm.XpGradientPanel3.Height - 50

        frm.CheckBox8.Visible = False
        frm.RadioButton5.Left = 173
        frm.CheckBox3.Visible = False
        frm.Label4.Visible = False
        frm.CalendarCombo3.Visible = False

    End Sub
    ''' <summary>
    ''' Handles TR1_8, the Exit item. End stops the program at once without running further Visual
    ''' Basic code, so FormClosed above, with its Dispose call, does not run on this path.
    ''' </summary>
    Private Sub TA1_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_8.Click
        End

    End Sub
    ''' <summary>
    ''' Handles TR1_4: the modal Frmyyypass dialog runs first, then FrmTrainingPass opens as an MDI
    ''' child; here Dock is set after Show rather than before.
    ''' </summary>
    Private Sub TR1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_4.Click
        Dim f As New Frmyyypass
        f.StartPosition = FormStartPosition.CenterParent
        f.ShowDialog()
        Dim frm As New FrmTrainingPass
        frm.MdiParent = Me
        frm.Show()
        frm.Dock = DockStyle.Fill
    End Sub
    ''' <summary>
    ''' Handles TR1_6, not TR1_5. Opens FrmEmployee docked, with GroupBox4, Button1, Button2 and
    ''' CheckBox1 hidden and TabPage2 removed.
    ''' </summary>
    Private Sub TR1_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_6.Click
        Dim frm As New FrmEmployee
        frm.MdiParent = Me

        frm.GroupBox4.Visible = False
        frm.Button2.Visible = False
        frm.Button1.Visible = False
        frm.CheckBox1.Visible = False

        frm.TabControl1.Controls.Remove(frm.TabPage2)
        frm.Dock = DockStyle.Fill
        frm.Show()
    End Sub
    ''' <summary>
    ''' Handles TR1_7; FrmBudget opens as a modal dialog with no MdiParent, unlike most other data
    ''' items.
    ''' </summary>
    Private Sub TR1_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_7.Click
        Dim f As New FrmBudget
        f.ShowDialog()

    End Sub
    ''' <summary>
    ''' Handles TRR1_3; Button14 on Frmsuppatern is made visible before the modal dialog opens.
    ''' </summary>
    Private Sub เทสฝยฝป1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_3.Click

        Dim frm As New Frmsuppatern
        frm.Button14.Visible = True
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Handles TRR1_4; frmf2_1 opens modally, centered on this window.
    ''' </summary>
    Private Sub เทส21ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_4.Click
        Dim frm As New frmf2_1
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' TRR1_5 and TRR1_6 share Frmreportf3 and differ only in Module1.ft222 and the window size.
    ''' Here ft222 is "Y" only while the dialog is open and is reset to "N" once ShowDialog returns;
    ''' the form is 315 wide with its two buttons moved.
    ''' </summary>
    Private Sub เทส22ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_5.Click
        Module1.ft222 = "Y"
        Dim frm As New Frmreportf3
        frm.Width = 315
        frm.Height = 266
        frm.Button1.Left = 99
        frm.Button2.Left = 193
        frm.ShowDialog()
        Module1.ft222 = "N"
    End Sub
    ''' <summary>
    ''' The TRR1_6 path sets ft222 to an empty string, not "N", and opens the same dialog 400 wide
    ''' with the designer button positions.
    ''' </summary>
    Private Sub เทส3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_6.Click
        Module1.ft222 = ""
        Dim frm As New Frmreportf3
        frm.Width = 400
        frm.Height = 266
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles TRR1_8; Formst2_1r opens modally at its default start position.
    ''' </summary>
    Private Sub เทสสท21ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_8.Click
        Dim frm As New Formst2_1r
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' TRR1_9 and TRR1_7 both open FrmST2 and differ only in the controls adjusted. This one hides
    ''' Button8, Button9 and GroupBox1, moves GroupBox2 up into GroupBox1's place, and sets a Thai
    ''' title regardless of LangRe.
    ''' </summary>
    Private Sub เทสสท22ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_9.Click
        Dim frm As New FrmST2
        frm.StartPosition = FormStartPosition.CenterParent
        frm.Button9.Visible = False
        frm.Button8.Visible = False
        frm.GroupBox1.Visible = False
        frm.GroupBox2.Top = frm.GroupBox1.Top
        frm.Text = "เอกสารนำส่ง สท 2-2 (ประกอบการยื่น สท.2 ประจำปี)"
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' TRR1_7 keeps GroupBox1, lines Button8 and Button9 up with Button2's top, and hides Button10
    ''' instead.
    ''' </summary>
    Private Sub เทสสท2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_7.Click
        Dim frm As New FrmST2
        frm.StartPosition = FormStartPosition.CenterParent
        frm.Button9.Top = frm.Button2.Top
        frm.Button8.Top = frm.Button2.Top
        frm.Button10.Visible = False
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles TR1_5; Formst2_1 opens as a docked MDI child, not as a dialog.
    ''' </summary>
    Private Sub บนทกเลขทเอกสารรบรองToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1_5.Click
        Dim frm As New Formst2_1
        frm.MdiParent = Me
        frm.Dock = DockStyle.Fill
        frm.Show()
    End Sub

    ''' <summary>
    ''' Each branch writes only one of the two shared title fields: rptTR1 in English, rptTR
    ''' otherwise. The other field keeps whatever an earlier handler left in it.
    ''' </summary>
    Private Sub รายงานหวขอการอบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_12.Click
        If LangRe = "E" Then
            Module1.rptTR1 = "Report for Topic training courses"
        Else
            Module1.rptTR = "รายงานหัวข้อการฝึกอบรม"
        End If
        Dim f As New frmReporCourse
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' TRR1_2 and TRR1_1 differ only in the rptTR value. rptTR is always the Thai name, and rptTR1
    ''' is written only when LangRe is "E"; CheckBox8 and the three cknewp boxes are hidden on
    ''' FrmReport.
    ''' </summary>
    Private Sub รายงานการจดทำแผนการฝกอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2.Click
        Module1.rptTR = "รายงานวางแผนการอบรม2"
        If LangRe = "E" Then
            Module1.rptTR1 = "Planned training report group by topics"
        End If
        Dim f As New FrmReport
        f.StartPosition = FormStartPosition.CenterParent
        f.CheckBox8.Visible = False
        f.cknewp1.Visible = False
        f.cknewp2.Visible = False
        f.cknewp3.Visible = False
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same FrmReport setup as TRR1_2, with rptTR set to the name without the trailing "2".
    ''' </summary>
    Private Sub รายงานการจดทำแผนการฝกอบรมแยกตามพนกงานToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_1.Click
        Module1.rptTR = "รายงานวางแผนการอบรม"
        If LangRe = "E" Then
            Module1.rptTR1 = "Planned training report group by employee"
        End If
        Dim f As New FrmReport
        f.StartPosition = FormStartPosition.CenterParent
        f.CheckBox8.Visible = False
        f.cknewp1.Visible = False
        f.cknewp2.Visible = False
        f.cknewp3.Visible = False
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' rptTR gets the same Thai value on both branches, and English also sets rptTR1; TRR1_11 below
    ''' follows the same pattern with FrmReportNew.
    ''' </summary>
    Private Sub รายงานการผานการToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_10.Click
        If LangRe = "E" Then
            Module1.rptTR1 = "Report for individual training records group by employee"
            Module1.rptTR = "รายงานประวัติการฝึกอบรม แยกตามพนักงาน"
        Else

            Module1.rptTR = "รายงานประวัติการฝึกอบรม แยกตามพนักงาน"
        End If
        Dim f As New FrmReportNew
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The English title written to rptTR1 here is not the caption Load gives TRR1_11.
    ''' </summary>
    Private Sub รายงานประวตการฝกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_11.Click
        If LangRe = "E" Then
            Module1.rptTR1 = "Report for individual training records group by course"
            Module1.rptTR = "รายงานประวัติการฝึกอบรมประจำปี"
        Else
            Module1.rptTR = "รายงานประวัติการฝึกอบรมประจำปี"
        End If
        Dim f As New FrmReportNew
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The eight TRR1_2_x handlers share one pattern. A new ReportClass loads a .rpt from
    ''' Report\reporttraining under the startup folder, with a file name ending in "1" for English.
    ''' The company name is set as the TXT_Company formula and Refresh is called. _Table then gets a
    ''' table name and a SELECT of all its columns before the viewer opens modally.
    ''' </summary>
    Private Sub หมวดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_1.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptgroup1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptgroup.rpt")
        End If
        ' Company becomes a single-quoted formula string with each embedded quote doubled, so a
        ' name A'B Co becomes 'A''B Co' and stays one literal.
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("TN_GroupCourse", "SELECT TN_GroupCourse.* FROM TN_GroupCourse")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern for TN_Course, with the Rptcourse files.
    ''' </summary>
    Private Sub หวขอToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_2.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptcourse1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptcourse.rpt")
        End If
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("TN_Course", "SELECT TN_Course.* FROM TN_Course")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern for TN_Patern__Course, with the Patern files; the SQL here begins with a space.
    ''' </summary>
    Private Sub หลกสตรToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_3.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Patern1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Patern.rpt")
        End If
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("TN_Patern__Course", " SELECT TN_Patern__Course.* FROM TN_Patern__Course")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern for TN_Type_Patern, with the RptTp files.
    ''' </summary>
    Private Sub ประเภทการฝกอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_4.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\RptTp1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\RptTp.rpt")
        End If
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("TN_Type_Patern", "SELECT TN_Type_Patern.* FROM TN_Type_Patern")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern for TN_Type_Course, with the RptToT files.
    ''' </summary>
    Private Sub TypeOfTrainingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_5.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\RptToT1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\RptToT.rpt")
        End If
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("TN_Type_Course", "SELECT TN_Type_Course.* FROM TN_Type_Course")
        frm.ShowDialog()
    End Sub


    ''' <summary>
    ''' Unlike its siblings, this handler calls Refresh before setting TXT_Company.
    ''' </summary>
    Private Sub สถานทฝกอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_6.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptinstitue1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptinstitue.rpt")
        End If
        frm._ReportFile.Refresh()
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile._Table("Tn_InstitueTrain", "SELECT Tn_InstitueTrain.* FROM Tn_InstitueTrain")
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same pattern for TN_Organize, with the Rptorga files.
    ''' </summary>
    Private Sub หนวยงานทอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_7.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptorga1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptorga.rpt")
        End If
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("TN_Organize", "SELECT TN_Organize.* FROM TN_Organize")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern for Tn_Professor, with the Rptprofessor files.
    ''' </summary>
    Private Sub วทยากรToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_2_8.Click
        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass()
        If LangRe = "E" Then
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptprofessor1.rpt")
        Else
            frm._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\Rptprofessor.rpt")
        End If
        frm._ReportFile.DataDefinition.FormulaFields("TXT_Company").Text = "'" & Replace(Company, "'", "''") & "'"
        frm._ReportFile.Refresh()
        frm._ReportFile._Table("Tn_Professor", "SELECT Tn_Professor.* FROM Tn_Professor")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The three budget items differ only in the budgettr value, which ends in 1, 2 or 3 to match
    ''' the ADM_tblLabel id that captioned the item in Load. It is set before FrmBReport is created.
    ''' </summary>
    Private Sub งบประมาณฝายToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_1_1.Click
        Module1.budgettr = "งบประมาณ1"
        Dim frm As New FrmBReport
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' budgettr ends in "2" here, matching label id 2 and TRR1_1_2's caption.
    ''' </summary>
    Private Sub งบประมาToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_1_2.Click
        Module1.budgettr = "งบประมาณ2"
        Dim frm As New FrmBReport
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' budgettr ends in "3" here, matching label id 3 and TRR1_1_3's caption.
    ''' </summary>
    Private Sub ณToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRR1_1_3.Click
        Module1.budgettr = "งบประมาณ3"
        Dim frm As New FrmBReport
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
End Class
