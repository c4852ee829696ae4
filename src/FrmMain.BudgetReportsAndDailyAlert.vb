' Menu handlers on the main form that open report and maintenance dialogs, plus a routine that
' records a once-per-day alert for the current user. Most report handlers follow one pattern: call
' back() only while d1 is False, hide MA, set d1 to True, then put a report key in rptTR (and an
' English title in rptTR1 when LangRe is "E") before showing FrmReport modally. Other handlers set
' ft222 before opening Frmreportf3, or budgettr before opening FrmBReport. MenuStrip1_Click loads
' course patterns and the user's Tn_Alert row into the shared dataset ds, then inserts or updates
' that row with the calendar date.
Imports System.Drawing.Printing


Imports Microsoft.Office.Interop
Imports iAnywhere.Data.AsaClient
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Partial Public Class FrmMain


    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because back() runs only while d1 is False and d1 is then set to True, a second report click
    ''' skips back() until other code resets d1; this handler differs from the next one only in the
    ''' budgettr value.
    ''' </summary>
    Private Sub งบประมาณแผนกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles งบประมาณแผนกToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False

        d1 = True

        budgettr = "งบประมาณ2"

        Dim Fm As New FrmBReport
        Fm.StartPosition = FormStartPosition.CenterParent
        Fm.ShowDialog()
    End Sub

    Private Sub งบประมาณระดบพนกงานToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles งบประมาณระดบพนกงานToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        budgettr = "งบประมาณ3"
        Dim Fm As New FrmBReport
        Fm.StartPosition = FormStartPosition.CenterParent
        Fm.ShowDialog()
    End Sub

    Private Sub ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        ' The Else branch is empty, so for any language other than "E" rptTR1 keeps whatever value
        ' an earlier handler left in it.
        If LangRe = "E" Then
            rptTR1 = "Alert for employees in training plan but not yet attended any topics and courses"
        Else

        End If
        rptTR = "ตรวจสอบพนักงานที่อยู่ในแผนยังไม่ได้เข้าอบรมในหัวข้อหลักสูตรตามที่มีรายชื่อในการอบรม(ไม่เข้าอบรม)"
        Dim FM As New FrmReport
        FM.StartPosition = FormStartPosition.CenterParent
        FM.ShowDialog()

    End Sub

    Private Sub รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training course report in summary of employees numbers"
        Else

        End If
        rptTR = "รายงานหลักสูตรการอบรมแบบสรุปจำนวนพนักงาน"
        Dim FM As New FrmReport
        FM.StartPosition = FormStartPosition.CenterParent
        FM.ShowDialog()
    End Sub

    Private Sub ปเดอนหวขอการอบรมToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ปเดอนหวขอการอบรมToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        ' rptTR is set before the language check here, but since both are plain assignments the
        ' outcome matches the other report handlers.
        rptTR = "รายงานวางแผนการอบรม2"
        If LangRe = "E" Then
            rptTR1 = "Planned training report"
        Else

        End If
        Dim FM As New FrmReport
        FM.StartPosition = FormStartPosition.CenterParent
        FM.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on every click on the menu strip; it stops early when the company has no course
    ''' patterns, so no alert row is written in that case.
    ''' </summary>
    Private Sub MenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuStrip1.Click
        cExecute = New connExecute
        sql = "select * from TN_Patern__Course where Companyid = " & CompanyID & ""


        ' Clears rows left from an earlier call before refilling; when "Cf" is not yet in ds the
        ' lookup yields Nothing and the exception is swallowed.
        Try
            ds.Tables("Cf").Clear()
        Catch ex As Exception
        End Try

        da.GetDataset(ds, sql, "Cf")
        Dim d As Integer = ds.Tables("Cf").Rows.Count
        ' With zero pattern rows nothing further happens, so Tn_Alert is neither read nor written.
        If d = 0 Then
            Exit Sub
        End If


        ' Alert rows are keyed by company and user (Vad), with Vtname holding the date text and
        ' Vt_N the flag.
        sql = "select * from Tn_Alert where Companyid = " & CompanyID & " and Vad = " & UserID & ""

        Try
            ds.Tables("dalert").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "dalert")

        ' Only exactly one alert row takes the update path; zero rows, and also two or more, fall
        ' through to the insert branch.
        Dim ddt As Integer = ds.Tables("dalert").Rows.Count
        If ddt = 1 Then
            Dim rw As DataRow
            For Each rw In ds.Tables("dalert").Rows
                ' Trim turns the calendar Date into a string in the current culture's format, and
                ' that text is compared with the stored Vtname, so the stored value must have been
                ' written in the same format.
                If rw("Vtname") = Trim(CalendarCombo1.Value.Date) Then
                    ' Example: Vtname equals today's date text and Vt_N is 1, meaning the alert
                    ' was already recorded today, so the routine exits; with the same date but
                    ' Vt_N 0 it continues to chkwait().
                    If rw("Vtname") = Trim(CalendarCombo1.Value.Date) And rw("Vt_N") = 1 Then
                        Exit Sub
                    End If
                    ' chkwait() reports its result through chkd; only "S" leads to marking the
                    ' row, any other value exits so the next click tries again.
                    chkwait()
                    If chkd = "S" Then
                        If LangRe = "E" Then
                        Else
                        End If

                        ' The update runs inside a transaction in this call order:
                        ' BeginTransaction, set sqlStr, cmdConnection, Transaction,
                        ' ExecuteNonQuery, CommitTransaction.
                        cExecute.BeginTransaction()
                        sql = "update Tn_Alert set Vt_N = 1,Vtname = '" & Trim(CalendarCombo1.Value.Date) & "' where companyid = " & CompanyID & " and Vad = " & UserID & " "
                        cExecute.sqlStr = sql
                        cExecute.cmdConnection()

                        cExecute.Transaction()
                        cExecute.ExecuteNonQuery()
                        cExecute.CommitTransaction()
                    Else
                        Exit Sub

                    End If
                Else
                    ' A row whose date differs from today goes through the same chkwait() check
                    ' and update as the same-day, unflagged case.
                    chkwait()
                    If chkd = "S" Then
                        If LangRe = "E" Then
                        Else
                        End If

                        cExecute.BeginTransaction()
                        sql = "update Tn_Alert set Vt_N = 1,Vtname = '" & Trim(CalendarCombo1.Value.Date) & "' where companyid = " & CompanyID & " and Vad = " & UserID & " "
                        cExecute.sqlStr = sql
                        cExecute.cmdConnection()

                        cExecute.Transaction()
                        cExecute.ExecuteNonQuery()
                        cExecute.CommitTransaction()
                    Else
                        Exit Sub

                    End If

                End If
            Next
        Else
            ' The insert path does not call chkwait(); it binds four positional ? parameters in
            ' the same order as the column list: flag 1, the date text, CompanyID and UserID.
            cmdsqlStr = " insert into TN_Alert ( Vt_N,Vtname,companyid,Vad)   values (?,?,?,?)"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.sqlParameter_Value("@p1", "NM", "" & 1 & "")
            cExecute.sqlParameter_Value("@p2", "NV", "" & Trim(CalendarCombo1.Value.Date) & "")
            cExecute.sqlParameter_Value("@p3", "NM", "" & CompanyID & "")
            cExecute.sqlParameter_Value("@p4", "NV", "" & UserID & "")
            cExecute.ExecuteNonQuery()

            ' The update straight after the insert writes the same flag and date that were just
            ' inserted, using the same transactional call order as the branch above.
            cExecute.BeginTransaction()
            sql = "update Tn_Alert set Vt_N = 1,Vtname = '" & Trim(CalendarCombo1.Value.Date) & "' where companyid = " & CompanyID & "  and Vad = " & UserID & " "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        End If

    End Sub

    Private Sub รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report employee lists by annual training courses"
        Else

        End If
        rptTR = "รายงานรายชื่อพนักงานในหลักสูตรอบรม(จำแนกพนักงานที่ไม่เข้าอบรม)"
        Dim FM As New FrmReport
        FM.StartPosition = FormStartPosition.CenterParent
        FM.ShowDialog()

    End Sub

    ''' <summary>
    ''' ft222 selects which layout Frmreportf3 uses; these Frmreportf3 handlers leave d1 and MA
    ''' unchanged.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ft222 = "Y55"
        Dim fm As New Frmreportf3
        fm.StartPosition = FormStartPosition.CenterParent
        fm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Chooses the layout by whether a company with code 'SPST' exists; for example one matching
    ''' row gives "Y551spst", while no row or a failed query gives "Y551".
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim ds222 As Integer = 0
        sql = "select * from com_company where Company_code = 'SPST' "
        Try
            ds.Tables("Company_codeseo").Clear()
        Catch ex As Exception

        End Try

        Try
            da.GetDataset(ds, sql, "Company_codeseo")
            ds222 = ds.Tables("Company_codeseo").Rows.Count
        Catch ex As Exception
            ' A failed query is treated as zero rows, so the default "Y551" layout is used.
            ds222 = 0

        End Try


        If ds222 > 0 Then
            ft222 = "Y551spst"
            Dim fm As New Frmreportf3
            fm.StartPosition = FormStartPosition.CenterParent
            fm.ShowDialog()
        Else


            ft222 = "Y551"
            Dim fm As New Frmreportf3
            fm.StartPosition = FormStartPosition.CenterParent
            fm.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' This handler and the Organization variant below share the English title and differ only in
    ''' the suffix of the rptTR key.
    ''' </summary>
    Private Sub TraingCourseEachMonthENGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TraingCourseEachMonthENGToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report for annual training courses"
        Else

        End If
        rptTR = "รายงานหลักสูตรการอบรมประจำปีโมEng"
        Dim Fm As New FrmReport
        Fm.StartPosition = FormStartPosition.CenterParent
        Fm.ShowDialog()
    End Sub

    Private Sub แบบ3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบ3ToolStripMenuItem.Click
        ft222 = "Y551aka"
        Dim fm As New Frmreportf3
        fm.StartPosition = FormStartPosition.CenterParent
        fm.ShowDialog()
    End Sub

    Private Sub แบบ4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบ4ToolStripMenuItem.Click
        ft222 = "Y5514"
        Dim fm As New Frmreportf3
        fm.StartPosition = FormStartPosition.CenterParent
        fm.ShowDialog()
    End Sub

    Private Sub แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        MA.Visible = False
        d1 = True
        ' This lookup uses daapp rather than da; when a 'DSST' company exists rptTR1 is set to
        ' "Di", otherwise rptTR1 keeps its earlier value, and rptTR is the same in both branches.
        sql = "select * from COM_Company where company_code = 'DSST' "

        Try
            ds.Tables("co").Clear()
        Catch ex As Exception

        End Try
        daapp.GetDataset(ds, sql, "co")
        If ds.Tables("co").Rows.Count <> 0 Then
            rptTR1 = "Di"
            rptTR = "แบบแสดงประวัติการย้ายตำแหน่ง2011"
            Dim Fm As New FrmReport
            Fm.StartPosition = FormStartPosition.CenterParent
            Fm.ShowDialog()
        Else
            rptTR = "แบบแสดงประวัติการย้ายตำแหน่ง2011"
            Dim Fm As New FrmReport
            Fm.StartPosition = FormStartPosition.CenterParent
            Fm.ShowDialog()
        End If

    End Sub

    Private Sub TraingCourseEachMonthOrganizationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TraingCourseEachMonthOrganizationToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If

        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report for annual training courses"
        Else

        End If
        rptTR = "รายงานหลักสูตรการอบรมประจำปีโมor"
        Dim Fm As New FrmReport
        Fm.StartPosition = FormStartPosition.CenterParent
        Fm.ShowDialog()
    End Sub

    Private Sub แบบรายงานPersonalTrainingRecordcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบรายงานPersonalTrainingRecordcToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If

        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training attendance2or"
        Else

        End If
        ' wheregenforcom holds "100" only while the modal dialog is open, because ShowDialog
        ' blocks until it closes and the field is reset to "" right after.
        wheregenforcom = "100"
        rptTR = "Training attendance2or"
        Dim Fm As New FrmReport
        Fm.StartPosition = FormStartPosition.CenterParent
        Fm.ShowDialog()
        wheregenforcom = ""

    End Sub

    Private Sub IndividualTrainingRecordOrganizationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndividualTrainingRecordOrganizationToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If

        MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training attendance2-1or"
        Else

        End If
        ' Unlike the handler above, wheregenforcom is not set here, so it holds whatever value it
        ' currently has.
        rptTR = "Training attendance2-1or"
        Dim Fm As New FrmReport
        Fm.StartPosition = FormStartPosition.CenterParent
        Fm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a maintenance dialog directly, with no d1, back() or MA handling.
    ''' </summary>
    Private Sub โอนขToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles โอนขToolStripMenuItem.Click
        Dim fr As New FrmTranferpaterntoperson
        fr.StartPosition = FormStartPosition.CenterParent
        fr.ShowDialog()
    End Sub

    Private Sub การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem.Click
        Dim fr As New FrmTrmovePatern
        fr.StartPosition = FormStartPosition.CenterParent
        fr.ShowDialog()
    End Sub

    Private Sub จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem.Click

    End Sub

    Private Sub ขอมลการฝกอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ขอมลการฝกอบรมToolStripMenuItem.Click

    End Sub
End Class
