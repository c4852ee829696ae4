' Builds and previews Crystal training reports from the filters on this form. Button1_Click picks
' a report file from rptTR and fills the numbered formulas of cry1, with _GGroup handling the
' groups and language. It then builds a FROM clause and a WHERE string from the pickers, hands
' both to cry1 and runs it. Button1_Click fills the group arrays _Group, _NGroup and _SGroup and
' the flag _TorE, and _GGroup and Group_ read them, so those two need values set first. The other
' handlers show, hide, enable or preload pickers so the filters for the chosen report case are on
' screen.
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form
    Dim GetMasterData As GetMasterData
    ''' <summary>
    ''' Group formula texts for the three group levels. Only indexes 1 to 3 are written and read in
    ''' this file.
    ''' </summary>
    Dim _Group() As String
    ''' <summary>
    ''' Stays unset until MccCourse is clicked, then holds "n". Nothing here resets it, so after the
    ''' first click every course or pattern change reloads the dependent lists.
    ''' </summary>
    Dim chkpat As String
    ''' <summary>
    ''' Per group level, 2 when the matching cknewp box is checked and 1 when it is not. It is
    ''' passed to the report as _NGroup1 to _NGroup3.
    ''' </summary>
    Dim _NGroup() As Integer
    ''' <summary>
    ''' Indexes 2 and 3 only: 2 when that group level is empty and 1 when it has a value.
    ''' </summary>
    Dim _SGroup() As Integer
    ''' <summary>
    ''' "T" when rdoTorE is checked, otherwise "E". It reaches the report as the Lang formula.
    ''' </summary>
    Dim _TorE As String

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents cry1 As AxCrystal.AxCrystalReport
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Mcctype1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Mcccaserpt As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo6 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo7 As Janus.Windows.GridEX.EditControls.MultiColumnCombo

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Writes the same group values as _GGroup, but by formula name into fr._ReportFile rather than
    ''' into the numbered cry1 formulas. Integer entries are converted to text on assignment. Empty
    ''' group levels are not replaced by a lower level here.
    ''' </summary>
    Public Sub Group_(ByVal fr As Object)
        '   Group1
        fr._ReportFile.DataDefinition.FormulaFields("_Group1").Text = _Group(1)
        fr._ReportFile.DataDefinition.FormulaFields("_Group2").Text = _Group(2)
        fr._ReportFile.DataDefinition.FormulaFields("_Group3").Text = _Group(3)
        fr._ReportFile.DataDefinition.FormulaFields("_SGroup2").Text = _SGroup(2)
        fr._ReportFile.DataDefinition.FormulaFields("_SGroup3").Text = _SGroup(3)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup1").Text = _NGroup(1)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup2").Text = _NGroup(2)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup3").Text = _NGroup(3)
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frmgroup As New FrmGroupReport
        frmgroup.ShowDialog()
        ' The group dialog is modal, so the group table is reloaded only after the user closes it.
        ' This lets mcc_GroupReport pick up any edits.
        LoadTableMaster.TAM_GroupReport(ds_Table, da_Table)
    End Sub

    ''' <summary>
    ''' Fills cry1 formulas 2 to 11. Button1_Click sets formula 1 before the call and formulas 12 to
    ''' 15 after it, so these indexes must not clash.
    ''' </summary>
    Public Sub _GGroup()
        cry1.Formulas( _
            2) = "TXT_Company = '" & LoginTime.Company_Name & "'"
        cry1.Formulas( _
         3) = "_Group1 ='' & " & _Group(1)
        ' An empty level repeats the nearest level above it. With Group1 = X and Group2 = "", both
        ' _Group2 and _Group3 get X. With Group2 = Y and Group3 = "", _Group3 gets Y.
        If _Group(2) = "" Then
            cry1.Formulas( _
                4) = "_Group2 ='' & " & _Group(1)
            cry1.Formulas( _
             5) = "_Group3 ='' & " & _Group(1)
        Else
            cry1.Formulas( _
                           4) = "_Group2 ='' & " & _Group(2)
            If _Group(3) = "" Then
                cry1.Formulas( _
                            5) = "_Group3 ='' & " & _Group(2)
            Else
                cry1.Formulas( _
                           5) = "_Group3 ='' & " & _Group(3)
            End If
        End If


        ' Unlike the group formulas, these are sent as bare numbers with no quotes.
        cry1.Formulas( _
        6) = "_SGroup2=" & _SGroup(2)
        cry1.Formulas( _
        7) = "_SGroup3 =" & _SGroup(3)
        cry1.Formulas( _
        8) = "_NGroup1 =" & _NGroup(1)
        cry1.Formulas( _
         9) = "_NGroup2 =" & _NGroup(2)
        cry1.Formulas( _
        10) = "_NGroup3 =" & _NGroup(3)
        cry1.Formulas( _
               11) = "Lang= '" & _TorE & "'"
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Checking sets the month picker to 1, so a month filter always has a value. Unchecking
        ' only hides the picker and leaves its value as it was.
        If CheckBox2.Checked = True Then
            mccMonth.Value = 1
        Else
            mccMonth.Visible = False
        End If
    End Sub

    Private Sub cknewp1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Works as a one-shot button: a check shows both group boxes, then the box clears and
        ' hides itself. Clearing re-enters this handler with Checked False, which only repeats the
        ' clear and hide.
        If CheckBox1.Checked = True Then
            GroupBox4.Visible = True
            GroupBox7.Visible = True
        Else

        End If
        CheckBox1.Checked = False
        CheckBox1.Hide()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Resets the pattern search and remark boxes and brings back CheckBox1, which can show
        ' GroupBox7 again. It then clears itself so the next click fires once more.
        If CheckBox3.Checked = True Then
            CheckBox1.Show()
            TextBox1.Text = ""
            TextBox2.Text = ""
            GroupBox4.Visible = True
            GroupBox7.Visible = False
        End If
        CheckBox3.Checked = False
    End Sub

    ''' <summary>
    ''' chkpat is set only by a click on MccCourse, so patterns are reloaded only after the user has
    ''' touched the course list. On a load error the user is told and the pattern list is disabled.
    ''' </summary>
    Private Sub MccCourse_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MccCourse.ValueChanged

        MultiColumnCombo3.Enabled = True

        If chkpat = "n" Then
            Try
                getpatern()
            Catch ex As Exception
                MultiColumnCombo3.Enabled = False
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    Private Sub gettypeoftr()
        ' Loads the course types and binds the TN_Type_Course table of ds to Mcctype1.
        ' Button1_Click filters on that combo's value when CheckBox7 is checked.
        GetMasterData.GetTypetrain(ds, da)
        Mcctype1.DataSource = ds.Tables("TN_Type_Course")
    End Sub

    Private Sub MccCourse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MccCourse.Click
        chkpat = "n"
    End Sub

    Private Sub MultiColumnCombo3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.ValueChanged
        ' Choosing a pattern unlocks the year and month pickers used by the absent-from-plan
        ' check.
        MultiColumnCombo1.Enabled = True
        MultiColumnCombo5.Enabled = True
        MultiColumnCombo6.Visible = True
        If chkpat = "n" Then
            ' bind runs only after MccCourse has been clicked, as with the pattern reload above.
            bind()
        End If
    End Sub

    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        mccMonth.Enabled = True
    End Sub

    Private Sub mccMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button1.Enabled = True

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            mccMonth.Visible = False
            ccmYear.Visible = False
        Else

        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Unchecking leaves the combo visible with its current value, but Button1_Click then
        ' ignores it. Load errors are caught and dropped, so the combo shows whatever data it
        ' already had.
        If CheckBox7.Checked = True Then
            Mcctype1.Visible = True
            Try
                gettypeoftr()
            Catch ex As Exception
            End Try
        Else

        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' Turns the date-range pickers on and sets both to the current time. It also checks
        ' CheckBox6, whose handler hides the year and month pickers. Unchecking disables the range
        ' pickers and clears CheckBox6, which changes nothing else.
        If CheckBox9.Checked = True Then
            ccb1.Enabled = True
            ccb2.Enabled = True
            ccb1.Value = Now
            ccb2.Value = Now
            CheckBox6.Checked = True
        Else
            ccb1.Enabled = False
            ccb2.Enabled = False
            CheckBox6.Checked = False
        End If
    End Sub

    Private Sub Mcccaserpt_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mcccaserpt.CloseUp
        ' Lays out the period pickers for the report case: 1 shows the year, 2 the year and month,
        ' 3 the two range dates. Case 3 also checks CheckBox9, which through CheckBox6 hides the
        ' year and month again.
        Select Case Mcccaserpt.Value
            Case 1
                Label6.Visible = True
                ccmYear.Visible = True
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
                CheckBox2.Checked = False
            Case 2
                Label6.Visible = True
                ccmYear.Visible = True
                CheckBox2.Checked = True
                Label7.Visible = True
                mccMonth.Visible = True
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
            Case 3
                Label6.Visible = False
                ccmYear.Visible = False
                CheckBox2.Checked = False
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = True
                ccb1.Visible = True
                ccb2.Visible = True
                CheckBox9.Checked = True
        End Select
    End Sub
    Private Sub getpaa()
        ' Pattern names that contain the typed text anywhere. Single quotes are doubled so a quote
        ' in the search stays inside the SQL literal.
        Sql = "select * from TN_Patern__Course where patern_name like '%" & TextBox1.Text.Replace("'", "''") & "%'"
        Try
            ' Clears earlier results first. If the kpress table does not exist yet, Clear throws
            ' and the error is ignored.
            ds.Tables("kpress").Clear()
        Catch ex As Exception
        End Try
        Try
            da.GetDataset(ds, sql, "kpress")
            MultiColumnCombo7.DataSource = ds.Tables("kpress")
            MultiColumnCombo7.Visible = True
        Catch ex As Exception
            ' If the query fails, the results list is hidden and nothing is shown to the user.
            MultiColumnCombo7.Visible = False
        End Try
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Any edit to the remark sets the report case back to 1, the year-only layout.
        Mcccaserpt.Value = 1
    End Sub

    Private Sub Mcccaserpt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mcccaserpt.TextChanged

        ' Same layouts as Mcccaserpt_CloseUp, so that typing or setting the value gives the same
        ' screen as picking from the list. Case 4 also blanks the pattern, remark and type texts
        ' and rejects pending edits in the TmpSelect table.
        Select Case Mcccaserpt.Value
            Case 1
                Label6.Visible = True
                ccmYear.Visible = True
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
                CheckBox2.Checked = False
            Case 2
                Label6.Visible = True
                ccmYear.Visible = True
                CheckBox2.Checked = True
                Label7.Visible = True
                mccMonth.Visible = True
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
            Case 3
                Label6.Visible = False
                ccmYear.Visible = False
                CheckBox2.Checked = False
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = True
                ccb1.Visible = True
                ccb2.Visible = True
                CheckBox9.Checked = True
            Case 4
                ccmYear.Visible = False
                CheckBox2.Checked = False
                Label7.Visible = False
                mccMonth.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                Mcccaserpt.Text = ""
                TextBox1.Text = ""
                TextBox2.Text = ""

                ds_.Tables("TmpSelect").RejectChanges()
                Mcctype1.Text = ""
        End Select
    End Sub

    Private Sub MultiColumnCombo6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo6.ValueChanged
        ' A value for the absent-check picker is enough to allow a preview.
        Button1.Enabled = True
    End Sub

    Private Sub cknewp3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' KeyPress is raised before the typed character reaches Text, so the search is posted to run
    ''' after this key has been applied.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Posting the search means getpaa reads TextBox1.Text after this keystroke is in it.
        ' Setting Text in code, as MultiColumnCombo7_ValueChanged does, raises no KeyPress and so
        ' starts no new search.
        Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf getpaa))
    End Sub

    Private Sub MultiColumnCombo7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo7.ValueChanged
        ' Copies the picked pattern name into TextBox1. Button1_Click matches this text exactly
        ' against Patern_Name, while the search used a LIKE match.
        TextBox1.Text = MultiColumnCombo7.Text
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Fixed texts that formulas 13 and 14 carry for the training-attendance and
        ' position-history reports.
        TextBox4.Text = "FR-HR-12 Rev.0"
        TextBox5.Text = "Effective Date: 8 June 2009"
    End Sub

    Private Sub gexLoanDetail_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gexLoanDetail.FormattingRow


    End Sub

    Private Sub XpGradientPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub XpGradientPanel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles XpGradientPanel2.Paint

    End Sub

    ''' <summary>
    ''' "ภาพก่อนพิมพ์": runs the report of rptTR through cry1, in the form of FrmReportNew.Button1.
    ''' Formulas: 1 the title, 2 to 11 company, groups and language (_GGroup), 12 on the report's
    ''' own options. WHERE: the company, WhereUser, the filter grid (_Wh), chkres and the pickers the
    ''' report's layout shows. A report name not listed runs nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rpt As String = ""
        Dim fam As String = "P"
        Dim Where_Advance, SQLFrom As String
        Dim dateField As String = "TN_Patern__Course.Patern_Date"
        ' The language, group arrays and flags are set before the report name is checked. An
        ' unlisted name exits after changing them and leaves cry1 untouched.
        If rdoTorE.Checked = True Then
            _TorE = "T"
        Else
            _TorE = "E"
        End If
        ' Appending "" turns a Nothing or DBNull cell into an empty string before the lookup. An
        ' empty level then makes its _SGroup entry 2.
        _Group(1) = _getGroupFomulareport(mcc_GroupReport.DropDownList.GetValue("Group1") & "")
        _Group(2) = _getGroupFomulareport(mcc_GroupReport.DropDownList.GetValue("Group2") & "")
        _Group(3) = _getGroupFomulareport(mcc_GroupReport.DropDownList.GetValue("Group3") & "")
        _NGroup(1) = IIf(cknewp1.Checked, 2, 1)
        _NGroup(2) = IIf(cknewp2.Checked, 2, 1)
        _NGroup(3) = IIf(cknewp3.Checked, 2, 1)
        _SGroup(2) = IIf(_Group(2) = "", 2, 1)
        _SGroup(3) = IIf(_Group(3) = "", 2, 1)

        Select Case rptTR
            Case "Training attendance" : rpt = "RptTrainingattendance.rpt"
            Case "Training attendanceTmp" : rpt = "RptTrainingattendanceTmp.rpt"
            Case "Training attendance2" : rpt = "RptTrainingattendance2.rpt"
            Case "Training attendance2or" : rpt = "RptTrainingattendance2or.rpt"
            Case "Training attendance2-1" : rpt = "RptTrainingattendance2-1.rpt"
            Case "Training attendance2-1or" : rpt = "RptTrainingattendance2-1or.rpt"
            Case "สรุปการฝึกอบรมของพนักงาน(ทั้งหมด)" : rpt = "RptTrainpersonsum.rpt"
            Case "รายงานประวัติการฝึกอบรมรายคน(ที่มีการประเมินแล้ว)" : rpt = "RptTrainpersonEva.rpt"
            Case "รายงานประวัติการฝึกอบรมรายคน(ที่ยังไม่มีการประเมิน)" : rpt = "RptTrainpersonNoEva.rpt"
            Case "รายงานประวัติการเข้าอบรมของพนักงาน" : rpt = "RptTrainpersonAttend.rpt"
            Case "คะแนน" : rpt = "RptTrainpersonPoint.rpt"
            ' rptTR1 = "Di": the callers found the company that has its own layout of these three.
            Case "แบบแสดงประวัติการย้ายตำแหน่ง" : rpt = "RptPositionhistory" & IIf(rptTR1 = "Di", "Di", "") & ".rpt"
            Case "แบบแสดงประวัติการย้ายตำแหน่ง2011" : rpt = "RptPositionhistory2011" & IIf(rptTR1 = "Di", "Di", "") & ".rpt"
            Case "แบบแสดงประวัติการย้ายตำแหน่ง2" : rpt = "RptPositionhistory2" & IIf(rptTR1 = "Di", "Di", "") & ".rpt"
            Case "รายงานการเตือนการเข้าอบรมของพนักงานในแต่ละเดือน"
                ' This report filters its period on the alarm date rather than the pattern date.
                ' It changes only dateField, and the period clauses below use that field.
                rpt = "RptAlertmonth.rpt" : dateField = "TN_Patern__Course.Patern_Datealarm"
            Case "รายงานผู้ที่ยังไม่ได้เข้าอบรมตามตาราง(มีชื่อเข้าร่วมอบรมแต่ไม่มา)" : rpt = "RptPaternnotcome.rpt"
            ' fam chooses the base tables and company filter below. "C" starts from courses, "P"
            ' from trainees, and "PL" and "E" from TN_TrainPersonAllow.
            Case "รายงานหลักสูตรการอบรมประจำปี" : rpt = "RptPaternyear.rpt" : fam = "C"
            Case "รายงานหลักสูตรการอบรมประจำปีโม" : rpt = "RptPaternmonth.rpt" : fam = "C"
            Case "รายงานหลักสูตรการอบรมประจำปีโมor" : rpt = "RptPaternmonthor.rpt" : fam = "C"
            Case "รายงานหลักสูตรการอบรมประจำปีโมEng" : rpt = "RptPaternmonthEng.rpt" : fam = "C"
            Case "รายงานหลักสูตรการอบรมประจำปี Yearly total" : rpt = "RptPaternyeartotal.rpt" : fam = "C"
            Case "รายงานหลักสูตรการอบรมประจำปี Yearly total (กรณี งานปรับเปลี่ยนตามความต้องการ)" : rpt = "RptPaternyeartotal1.rpt" : fam = "C"
            Case "รายงานพนักงานในหลักสูตรการอบรมประจำปี" : rpt = "RptPaternperson.rpt" : fam = "C"
            Case "รายงานรายชื่อพนักงานในหลักสูตรอบรม(จำแนกพนักงานที่ไม่เข้าอบรม)" : rpt = "RptPaternpersonAbsent.rpt" : fam = "C"
            Case "รายงานหลักสูตรการอบรมแบบสรุปจำนวนพนักงาน" : rpt = "RptPaterncount.rpt" : fam = "C"
            Case "รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง" : rpt = "RptPaterntable.rpt" : fam = "C"
            Case "รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง1" : rpt = "RptPaterntable1.rpt" : fam = "C"
            Case "รายงานค่าใช้จ่ายจริงของหลักสูตรการอบรม" : rpt = "RptPaterncost.rpt" : fam = "C"
            ' CheckBox8 "รายงานรูปแบบพิเศษ1" picks the special layout of the plan reports.
            Case "รายงานวางแผนการอบรม" : rpt = "RptPlanperson" & IIf(CheckBox8.Checked, "1", "") & ".rpt" : fam = "PL"
            Case "รายงานวางแผนการอบรม2" : rpt = "RptPlancourse" & IIf(CheckBox8.Checked, "1", "") & ".rpt" : fam = "PL"
            Case "ตรวจสอบพนักงานที่อยู่ในแผนยังไม่ได้เข้าอบรมในหัวข้อหลักสูตรตามที่มีรายชื่อในการอบรม(ไม่เข้าอบรม)"
                rpt = "RptPlanpersonAbsent.rpt" : fam = "E"
            Case Else
                Exit Sub
        End Select

        ' The connection, the report file and formula 1 are set before _GGroup, chkres and the
        ' SQL. Action at the end runs with all of them in place.
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\" & rpt
        cry1.Formulas(1) = "TXT_ReportName = '" & Me.Text.Replace("'", "''") & "'"
        Call _GGroup()
        ' resigchk is appended to the WHERE string only after chkres has run.
        Call chkres()

        If fam = "C" Then
            ' Example: fam "P" with CompanyID 5 and WhereUser "x" gives " Where
            ' PNT_Person.CompanyID = 5 and  x". The values from _Wh() and resigchk follow
            ' directly, because a Where is already in place.
            Where_Advance = " Where TN_Patern__Course.CompanyID = " & CompanyID
        Else
            Where_Advance = " Where PNT_Person.CompanyID = " & CompanyID
            If WhereUser <> "" Then
                Where_Advance = Where_Advance & " and  " & WhereUser
            End If
        End If
        Where_Advance = Where_Advance & _Wh() & resigchk

        Select Case fam
            Case "P", "C"
                ' The period the report-case picker chose: 1 a year, 2 a month of it, 3 a date range.
                Select Case Mcccaserpt.Value & ""
                    Case "1"
                        Where_Advance = Where_Advance & " and DATEPART ( year , " & dateField & " ) = " & ccmYear.Value.Year
                    Case "2"
                        ' Example: case 2 with month 3 adds a year DATEPART test on dateField
                        ' equal to the picked year, plus a month DATEPART test equal to 3. Val
                        ' turns an empty month into 0.
                        Where_Advance = Where_Advance & " and DATEPART ( year , " & dateField & " ) = " & ccmYear.Value.Year & " and DATEPART ( month , " & dateField & " ) = " & Val(mccMonth.Value & "")
                    Case "3"
                        ' BETWEEN includes both ends. ConvertDate formats both picker values as
                        ' quoted literals.
                        Where_Advance = Where_Advance & " and ( " & dateField & " BETWEEN '" & ConvertDate(ccb1.Value) & "' AND '" & ConvertDate(ccb2.Value) & "') "
                End Select
                If TextBox1.Text <> "" Then
                    Where_Advance = Where_Advance & " and TN_Patern__Course.Patern_Name = '" & TextBox1.Text.Replace("'", "''") & "'"
                End If
                ' The type filter applies only while CheckBox7 is checked and a type is picked.
                ' Val turns the picked value into a number.
                If CheckBox7.Checked = True And Mcctype1.Value & "" <> "" Then
                    Where_Advance = Where_Advance & " and TN_Patern__Course.Type_CourseID = " & Val(Mcctype1.Value & "")
                End If
                ' Formula 12 is set only for fam "P" and "C". Plan reports leave it as it was.
                cry1.Formulas(12) = "TXT_Remark = '" & TextBox2.Text.Replace("'", "''") & "'"
                If fam = "P" Then
                    ' CheckBox11 (shown when the caller set wheregenforcom = "100") takes in the
                    ' courses of the other companies as well.
                    If CheckBox11.Checked = False Then
                        Where_Advance = Where_Advance & " and TN_Patern__Course.CompanyID = " & CompanyID
                    End If
                    ' The inner joins keep only patterns that have trainees, with a person row for
                    ' each one.
                    SQLFrom = "FROM TN_TrainPerson AS TN_TrainPerson INNER JOIN PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID " & _
                              " INNER JOIN TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & PersonJoin()
                Else
                    ' Starting from the courses with outer joins keeps courses that have no
                    ' trainees. Their person columns come back null.
                    SQLFrom = "FROM TN_Patern__Course AS TN_Patern__Course LEFT OUTER JOIN TN_TrainPerson AS TN_TrainPerson ON TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID " & _
                              " LEFT OUTER JOIN PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID " & PersonJoin()
                End If
                ' Course, type, institute and organiser lookups shared by "P" and "C". These are
                ' outer joins, so a missing lookup row does not drop the pattern.
                SQLFrom = SQLFrom & " LEFT OUTER JOIN TN_Course AS TN_Course ON TN_Patern__Course.Course_ID = TN_Course.Course_ID " & _
                          " LEFT OUTER JOIN TN_Type_Course AS TN_Type_Course ON TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID " & _
                          " LEFT OUTER JOIN TN_InstitueTrain AS TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID " & _
                          " LEFT OUTER JOIN TN_Organize AS TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID "
            Case Else
                ' Plan rows joined to their person and course. The period, pattern name and type
                ' filters above are not applied for "PL" and "E".
                SQLFrom = "FROM TN_TrainPersonAllow AS TN_TrainPersonAllow INNER JOIN PNT_Person AS PNT_Person ON TN_TrainPersonAllow.PersonID = PNT_Person.PersonID " & _
                          " LEFT OUTER JOIN TN_Course AS TN_Course ON TN_TrainPersonAllow.Course_ID = TN_Course.Course_ID " & PersonJoin()
        End Select

        Select Case rptTR
            Case "Training attendance", "แบบแสดงประวัติการย้ายตำแหน่ง", "แบบแสดงประวัติการย้ายตำแหน่ง2011", "แบบแสดงประวัติการย้ายตำแหน่ง2"
                cry1.Formulas(13) = "TXT_Reportno = '" & TextBox4.Text.Replace("'", "''") & "'"
                cry1.Formulas(14) = "TXT_Formno = '" & TextBox5.Text.Replace("'", "''") & "'"
                If rptTR = "Training attendance" Then
                    ' Newpage is 1 when CheckBox10 is checked, otherwise 0. Only the base
                    ' training-attendance report receives it.
                    cry1.Formulas(15) = "Newpage = " & IIf(CheckBox10.Checked, 1, 0)
                Else
                    ' The join goes into SQLFrom rather than Where_Advance because the query is
                    ' SQLFrom followed by the WHERE string. A join added after the Where would
                    ' break the statement.
                    SQLFrom = SQLFrom & " LEFT OUTER JOIN PNT_TranferPerson AS PNT_TranferPerson ON PNT_Person.PersonID = PNT_TranferPerson.PersonID "
                End If
            Case "รายงานประวัติการฝึกอบรมรายคน(ที่มีการประเมินแล้ว)"
                ' Rated means a non-empty grade. Rows with a null grade fail this test, and the
                ' unrated report below picks them up.
                Where_Advance = Where_Advance & " and TN_TrainPerson.PersonTrain_Grade <> '' "
            Case "รายงานประวัติการฝึกอบรมรายคน(ที่ยังไม่มีการประเมิน)"
                Where_Advance = Where_Advance & " and ( TN_TrainPerson.PersonTrain_Grade is null or TN_TrainPerson.PersonTrain_Grade = '' ) "
            Case "รายงานประวัติการเข้าอบรมของพนักงาน"
                Where_Advance = Where_Advance & " and TN_TrainPerson.Tmp_status = 1 "
            Case "รายงานผู้ที่ยังไม่ได้เข้าอบรมตามตาราง(มีชื่อเข้าร่วมอบรมแต่ไม่มา)"
                Where_Advance = Where_Advance & " and ( TN_TrainPerson.Tmp_status = 0 or TN_TrainPerson.Tmp_status is null ) "
            Case "รายงานวางแผนการอบรม", "รายงานวางแผนการอบรม2"
                ' The plan's year, month name and topic, each only when picked.
                If MultiColumnCombo4.Value & "" <> "" Then
                    ' Plan year, compared as a number.
                    Where_Advance = Where_Advance & " and TN_TrainPersonAllow.Year = " & Val(MultiColumnCombo4.Value & "")
                End If
                If mccSelect.Value & "" <> "" Then
                    ' Month is compared as quoted text with quotes doubled, not as a number.
                    Where_Advance = Where_Advance & " and TN_TrainPersonAllow.Mounth = '" & CStr(mccSelect.Value).Replace("'", "''") & "'"
                End If
                If MultiColumnCombo2.Value & "" <> "" Then
                    Where_Advance = Where_Advance & " and TN_TrainPersonAllow.Course_ID = " & Val(MultiColumnCombo2.Value & "")
                End If
            Case "ตรวจสอบพนักงานที่อยู่ในแผนยังไม่ได้เข้าอบรมในหัวข้อหลักสูตรตามที่มีรายชื่อในการอบรม(ไม่เข้าอบรม)"
                ' Planned for the topic in that year and month, and not among the run's trainees.
                Where_Advance = Where_Advance & " and TN_TrainPersonAllow.Course_ID = " & Val(MccCourse.Value & "")
                If MultiColumnCombo5.Value & "" <> "" Then
                    Where_Advance = Where_Advance & " and TN_TrainPersonAllow.Year = " & Val(MultiColumnCombo5.Value & "")
                End If
                ' one12 and the pattern ID in the subquery also go through Val, so an empty pick
                ' becomes 0. People enrolled in that pattern are left out.
                Where_Advance = Where_Advance & " and TN_TrainPersonAllow.one12 = " & Val(MultiColumnCombo6.Value & "") & _
                                " and TN_TrainPersonAllow.PersonID not in ( select PersonID from TN_TrainPerson where Patern_ID = " & Val(MultiColumnCombo3.Value & "") & " ) "
        End Select

        ' The query is the FROM text followed by the WHERE text, with no SELECT part added here.
        cry1.SQLQuery = SQLFrom & Where_Advance
        ' Setting Action to 1 runs the report with everything set above, so it must come last.
        cry1.Action = 1
    End Sub

    ''' <summary>The person's six levels, title and position, joined to PNT_Person.</summary>
    Private Function PersonJoin() As String
        ' Every join is an outer join, so a person missing any level, title or position still
        ' appears. PNT_Person must already be in the FROM clause, which holds in each branch that
        ' calls this.
        Return " LEFT OUTER JOIN PNM_Cmb1 AS PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID LEFT OUTER JOIN PNM_Cmb2 AS PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID " & _
               " LEFT OUTER JOIN PNM_Cmb3 AS PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID LEFT OUTER JOIN PNM_Cmb4 AS PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID " & _
               " LEFT OUTER JOIN PNM_Cmb5 AS PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID LEFT OUTER JOIN PNM_Cmb6 AS PNM_Cmb6 ON PNT_Person.Cmb6ID = PNM_Cmb6.Cmb6ID " & _
               " LEFT OUTER JOIN PNM_Initial AS PNM_Initial ON PNT_Person.InitialID = PNM_Initial.InitialID LEFT OUTER JOIN PNM_Position AS PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID "
    End Function
End Class
