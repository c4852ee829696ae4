' Copies person records from PNT_Person, with their lookup names, into CTM_Person, and handles the
' training menu of the main form. UpdatePerson loads the joined rows into ds_main. For each row it
' asks CTM_Person whether that PersonID exists, then runs a parameterised UPDATE or INSERT through
' one connExecute object. Most menu handlers follow one sequence: call back() only while d1 is
' False, hide MA, set d1 to True, then open a form either as a docked MDI child or as a modal
' dialog. Report handlers either set shared fields such as rptTR, rptTR1, appchk or chkref before
' opening a dialog, or fill cry1's connection, report file, formulas and SQL and assign Action
' last.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Tiger
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upserts every person row from PNT_Person into CTM_Person, one database round trip to check
    ''' and one to write per row, and shows a success message once the loop ends.
    ''' </summary>
    Private Sub UpdatePerson()
        Dim dr_main As DataRow
        Dim keyid(2) As Long
        Try
            ' On the first call the "Person" table does not exist yet, so Tables("Person") gives
            ' Nothing and Clear throws. The empty Catch lets the fill below create the table; on
            ' later calls Clear stops old rows from being copied twice.
            ds_main.Tables("Person").Clear()

        Catch ex As Exception

        End Try
        ' Every join is INNER, so a person whose cmb1–cmb6, position, employee type or sex ID has
        ' no matching lookup row is left out of the result and is never copied.
        sql = " SELECT  PersonID," & _
" PersonCode," & _
" PersonCardID," & _
" FnameT," & _
" LnameT," & _
" FnameE," & _
" LnameE,cmb1NameT,cmb2NameT,cmb3NameT,cmb4NameT,cmb5NameT,cmb6NameT,PositionNameT,EmpTypeNameT,SexT,resignstatus,ChkDeletePerson,CompanyID  " & _
" FROM  PNT_Person inner join PNM_cmb1 on PNT_Person.cmb1ID = PNM_cmb1.cmb1ID " & _
" inner join PNM_cmb2 on PNT_Person.cmb2ID = PNM_cmb2.cmb2ID " & _
" inner join PNM_cmb3 on PNT_Person.cmb3ID = PNM_cmb3.cmb3ID" & _
" inner join PNM_cmb4 on PNT_Person.cmb4ID = PNM_cmb4.cmb4ID " & _
" inner join PNM_cmb5 on PNT_Person.cmb5ID = PNM_cmb5.cmb5ID" & _
" inner join PNM_cmb6 on PNT_Person.cmb6ID = PNM_cmb6.cmb6ID " & _
" inner join PNM_Position on PNT_Person.PositionID = PNM_Position.PositionID" & _
" inner join PNM_EmpType on PNT_Person.EmpTypeID = PNM_EmpType.EmpTypeID " & _
" inner join PNM_Sex on PNT_Person.SexID = PNM_Sex.SexID "
        Me.da_main.GetDataset(Me.ds_main, sql, "Person")
        keyid(0) = 0
        keyid(1) = 0
        keyid(2) = 0
        ' One connExecute is opened before the loop and reused for both the existence query and
        ' the write of every row.
        cExecute = New connExecute
        cExecute.cmdConnection()
        Dim ChkDeletePerson, resignstatus As Integer
        Dim tPID As String
        Dim cardid As String

        For Each dr_main In ds_main.Tables("Person").Rows
            ' Turns the Boolean columns into 1 or 0, because these two values are concatenated
            ' straight into the SQL text below rather than passed as parameters.
            If dr_main("resignstatus") = True Then
                resignstatus = 1
            Else
                resignstatus = 0
            End If
            If dr_main("ChkDeletePerson") = True Then
                ChkDeletePerson = 1
            Else
                ChkDeletePerson = 0
            End If
            ' A NULL card ID becomes an empty string, so the INSERT stores "" instead of failing
            ' on the DBNull-to-String conversion.
            If IsDBNull(dr_main("PersonCardID")) Then
                cardid = ""
            Else
                cardid = (dr_main("PersonCardID"))
            End If
            ' Val turns the ID into a number before it is concatenated. "42" gives 42 and an empty
            ' value gives 0, so the text stays a valid numeric comparison.
            sqlStr = " SELECT Personid From CTM_Person " & _
                     " Where PersonID =" & Val(dr_main("PersonID") & "") & ""
            cExecute.sqlStr = sqlStr
            cExecute.cmdTxt()
            tPID = cExecute.ExecuteScalar
            ' No matching row gives an empty or Nothing result. VB treats a Nothing string as
            ' equal to "", so both cases take the INSERT branch.
            If tPID <> "" Then
                ' The UPDATE rewrites names and lookup texts only. PersonCode and PersonCardID are
                ' set solely by the INSERT, so later changes to them in PNT_Person do not reach
                ' existing CTM_Person rows.
                cmdsqlStr = " Update  CTM_Person set " & _
                          " FnameT=?," & _
                          " LnameT=?," & _
                          " FnameE=?," & _
                          " LnameE =? ," & _
                          "cmb1Name = ?," & _
                          "cmb2Name = ?," & _
                          "cmb3Name = ?," & _
                          "cmb4Name = ?," & _
                          "cmb5Name = ?," & _
                          "cmb6Name = ?," & _
                          "Positionname = ?," & _
                          "EmpTypename= ?," & _
                          "Sexname= ?," & _
                          "resignstatus = " & resignstatus & "," & _
                            "ChkDeletePerson = " & ChkDeletePerson & "," & _
                          "CompanyID= " & dr_main("CompanyID") & _
                          " Where personID=" & tPID
                ' cmdTxt is called after sqlStr is assigned and before any parameter is added, the
                ' same order used for every command here.
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdTxt()
                ' The thirteen parameter calls follow the order of the thirteen ? markers: @p1–@p4
                ' are the four name fields, @p5–@p10 are cmb1–cmb6, and @p11–@p13 are position,
                ' employee type and sex. Inserting or removing a column means shifting every call
                ' after it.
                cExecute.sqlParameter_Value("@p1", "NV", dr_main("FnameT") & "")
                cExecute.sqlParameter_Value("@p2", "NV", dr_main("LnameT") & "")
                cExecute.sqlParameter_Value("@p3", "NV", dr_main("FnameE") & "")
                cExecute.sqlParameter_Value("@p4", "NV", dr_main("LnameE") & "")
                cExecute.sqlParameter_Value("@p5", "NV", dr_main("cmb1NameT") & "")
                cExecute.sqlParameter_Value("@p6", "NV", dr_main("cmb2NameT") & "")
                cExecute.sqlParameter_Value("@p7", "NV", dr_main("cmb3NameT") & "")
                cExecute.sqlParameter_Value("@p8", "NV", dr_main("cmb4NameT") & "")
                cExecute.sqlParameter_Value("@p9", "NV", dr_main("cmb5NameT") & "")
                cExecute.sqlParameter_Value("@p10", "NV", dr_main("cmb6NameT") & "")
                cExecute.sqlParameter_Value("@p11", "NV", dr_main("PositionNameT") & "")
                cExecute.sqlParameter_Value("@p12", "NV", dr_main("EmpTypeNameT") & "")
                cExecute.sqlParameter_Value("@p13", "NV", dr_main("SexT") & "")
                cExecute.ExecuteNonQuery()
            Else
                ' Nineteen columns: the sixteen ? markers cover PersonID through Sexname, and
                ' resignstatus, ChkDeletePerson and CompanyID are written inline as the last three
                ' values.
                cmdsqlStr = " INSERT INTO  CTM_Person" & _
                        " (PersonID,PersonCode,PersonCardID,FnameT,LnameT,FnameE,LnameE,cmb1Name,cmb2Name,cmb3Name,cmb4Name,cmb5Name,cmb6Name,Positionname,EmpTypename,Sexname,resignstatus,ChkDeletePerson,CompanyID)" & _
                              " VALUES(?,?,?,?,?,?,?,?," & _
                               "?,?,?,?,?,?,?,?," & resignstatus & "," & _
                               ChkDeletePerson & "," & dr_main("CompanyID") & ")"
                ' Same order as the UPDATE path: set the text, call cmdTxt, add the parameters,
                ' then execute.
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdTxt()
                ' PersonID is passed as type "I" but as text: Val("42") & "" gives "42".
                cExecute.sqlParameter_Value("@p1", "I", Val(dr_main("PersonID")) & "")
                cExecute.sqlParameter_Value("@p2", "NV", (dr_main("PersonCode")) & "")
                ' cardid already holds "" for a NULL card ID, so this parameter is never DBNull.
                cExecute.sqlParameter_Value("@p3", "NV", cardid & "")
                cExecute.sqlParameter_Value("@p4", "NV", dr_main("FnameT") & "")
                cExecute.sqlParameter_Value("@p5", "NV", dr_main("LnameT") & "")
                cExecute.sqlParameter_Value("@p6", "NV", dr_main("FnameE") & "")
                cExecute.sqlParameter_Value("@p7", "NV", dr_main("LnameE") & "")
                cExecute.sqlParameter_Value("@p8", "NV", dr_main("cmb1NameT") & "")
                cExecute.sqlParameter_Value("@p9", "NV", dr_main("cmb2NameT") & "")
                cExecute.sqlParameter_Value("@p10", "NV", dr_main("cmb3NameT") & "")
                cExecute.sqlParameter_Value("@p11", "NV", dr_main("cmb4NameT") & "")
                cExecute.sqlParameter_Value("@p12", "NV", dr_main("cmb5NameT") & "")
                cExecute.sqlParameter_Value("@p13", "NV", dr_main("cmb6NameT") & "")
                cExecute.sqlParameter_Value("@p14", "NV", dr_main("PositionNameT") & "")
                cExecute.sqlParameter_Value("@p15", "NV", dr_main("EmpTypenameT") & "")
                cExecute.sqlParameter_Value("@p16", "NV", dr_main("SexT") & "")
                cExecute.ExecuteNonQuery()
            End If
            ' Runs once per row so the form keeps repainting during a long copy.
            Application.DoEvents()
        Next

        ' Shown after the loop whether any rows were copied or not. An exception inside the loop
        ' skips it, and rows written before the failure stay in CTM_Person.
        MsgBox("โอนข้อมูลพนักงานสำเร็จ ", MsgBoxStyle.OkOnly, "ผลการทำงาน")

    End Sub
    Private Sub รายงานการประเมนวทยากรToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs the grade report straight through cry1 rather than through a dialog.
    ''' </summary>
    Private Sub ชดประเมนตองใชแลวเทานนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ชดประเมนตองใชแลวเทานนToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim frmpopup1 As New FrmReportView
        frmpopup1._ReportFile = New ReportClass
        ' ODBC DSN connection string built from Tuid and TPW.
        cry1.Connect = "dsn=Trcyberhrm ;uid=" + Tuid + ";pwd=" + TPW

        ' The .rpt path is relative to the application folder, so the Report\reporttraining folder
        ' must ship beside the executable.
        cry1.ReportFileName = My.Application.Info.DirectoryPath & "\Report\reporttraining\Rptgrade.rpt"
        ' Single quotes in Company are doubled so the formula's quoted literal stays closed: A'B
        ' becomes A''B.
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "

        ' Both branches set the same report title from the menu text. Only the Langtr formula
        ' value differs, 'E' or 'T'.
        If LangRe = "E" Then
            cry1.Formulas(6) = "Langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & ชดประเมนตองใชแลวเทานนToolStripMenuItem.Text & "'   "
        Else
            cry1.Formulas(6) = "Langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & ชดประเมนตองใชแลวเทานนToolStripMenuItem.Text & "'   "
        End If

        ' The FROM clause uses the ODBC {oj ...} escape around the join, and the rows are ordered
        ' by Patern_ID.
        sql = "FROM    { oj (TN_PercentGrade TN_PercentGrade INNER JOIN TN_Tmppass TN_Tmppass" & _
       "  ON        TN_PercentGrade.Tmp_PersonID = TN_Tmppass.Tmp_PersonID)    " & _
      " INNER JOIN TN_Patern__Course TN_Patern__Course ON" & _
        "     TN_PercentGrade.patern_id = TN_Patern__Course.Patern_ID} ORDER BY" & _
        "    TN_Patern__Course.Patern_ID ASC"

        cry1.SQLQuery = sql
        ' Action is assigned only after Connect, ReportFileName, the formulas and SQLQuery are all
        ' set.
        cry1.Action = 1
    End Sub

    ''' <summary>
    ''' Opens FrmAddCourse as a child of this MDI form. Dock is set after Show, and PictureBox1 is
    ''' hidden so it does not show beside the child.
    ''' </summary>
    Private Sub กำหนดหวขอการฝกอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กำหนดหวขอการฝกอบรมToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim frmpopup1 As New FrmAddCourse
        frmpopup1.MdiParent = Me
        frmpopup1.Show()
        frmpopup1.Dock = DockStyle.Fill
        PictureBox1.Hide()
    End Sub

    ''' <summary>
    ''' These three handlers open the same FrmApporch dialog and differ only in the appchk value
    ''' ("2", "1" or "3") set just before it opens.
    ''' </summary>
    Private Sub แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem.Click
        appchk = "2"
        Dim frmpopup As New FrmApporch
        frmpopup.StartPosition = FormStartPosition.CenterParent
        frmpopup.ShowDialog()
    End Sub

    Private Sub แนวทางตามผใชกำหนดขนเองToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แนวทางตามผใชกำหนดขนเองToolStripMenuItem.Click
        appchk = "1"
        Dim frmpopup As New FrmApporch
        frmpopup.StartPosition = FormStartPosition.CenterParent
        frmpopup.ShowDialog()
    End Sub

    Private Sub ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem.Click
        appchk = "3"
        Dim frmpopup As New FrmApporch
        frmpopup.StartPosition = FormStartPosition.CenterParent
        frmpopup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same child-form sequence as the course handler, with FrmPlanning.
    ''' </summary>
    Private Sub จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If

        Me.MA.Visible = False
        d1 = True
        Dim frmpopup1 As New FrmPlanning
        frmpopup1.MdiParent = Me
        frmpopup1.Show()
        frmpopup1.Dock = DockStyle.Fill
        PictureBox1.Hide()
    End Sub

    ''' <summary>
    ''' The modal Frmyyydet must close before FrmPlanndet opens. Its dialog result is not checked,
    ''' so the child form opens however the dialog was closed.
    ''' </summary>
    Private Sub กำหนดตารางการฝกอบรมประจำปToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กำหนดตารางการฝกอบรมประจำปToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim FrmAddyyydet As New Frmyyydet
        FrmAddyyydet.StartPosition = FormStartPosition.CenterParent
        FrmAddyyydet.ShowDialog()
        Dim FrmMainprocess As New FrmPlanndet
        FrmMainprocess.MdiParent = Me
        FrmMainprocess.Show()
        FrmMainprocess.Dock = DockStyle.Fill
        PictureBox1.Hide()
    End Sub

    ''' <summary>
    ''' Same two-step pattern: modal Frmyyypass first, then FrmTrainingPass as a docked MDI child.
    ''' </summary>
    Private Sub บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim FrmAddyyydet As New Frmyyypass
        FrmAddyyydet.StartPosition = FormStartPosition.CenterParent
        FrmAddyyydet.ShowDialog()
        Dim f As New FrmTrainingPass
        f.MdiParent = Me
        f.Show()
        f.Dock = DockStyle.Fill
        PictureBox1.Hide()
    End Sub

    ''' <summary>
    ''' Opens FrmEmployee as a docked MDI child.
    ''' </summary>
    Private Sub ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim f As New FrmEmployee
        f.MdiParent = Me
        f.Show()
        f.Dock = DockStyle.Fill
        PictureBox1.Hide()

    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes any open child forms.
    ''' </summary>
    Private Sub ออกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ออกToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' FrmBudget opens modally with the default start position, unlike the other dialogs, which are
    ''' centred on this form.
    ''' </summary>
    Private Sub ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim f As New FrmBudget
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' rptTR always gets the Thai title. rptTR1 is assigned only when LangRe is "E", so in Thai
    ''' mode it keeps whatever an earlier handler left in it.
    ''' </summary>
    Private Sub รายบคคลToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายบคคลToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        rptTR = "รายงานวางแผนการอบรม"
        If LangRe = "E" Then
            rptTR1 = "Planned training report"
        Else

        End If
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds this report through cry1, like the grade report, but the title depends on language:
    ''' rptTR1 in English, rptTR otherwise.
    ''' </summary>
    Private Sub รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim frmpopup1 As New FrmReportView
        frmpopup1._ReportFile = New ReportClass
        If LangRe = "E" Then
            rptTR1 = "Report positions having scheduled trainings"
        Else

        End If
        ' rptTR is taken from the Text of รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem, not from the
        ' item that raised this event.
        rptTR = รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem.Text
        cry1.Connect = "dsn=Trcyberhrm ;uid=" + Tuid + ";pwd=" + TPW

        cry1.ReportFileName = My.Application.Info.DirectoryPath & "\Report\reporttraining\Rptplanposi.rpt"
        If LangRe = "E" Then
            cry1.Formulas(6) = "langtr = 'E'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "

        Else
            cry1.Formulas(6) = "langtr = 'T'   "
            cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
        End If
        ' Quotes in Company are doubled, as in the grade report.
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "


        ' Joins plans to courses on both Patern_ID and CompanyID, so a plan row pairs only with
        ' the same company's course.
        sql = " FROM    { oj (PNM_Position PNM_Position INNER JOIN TN_Planposition TN_Planposition" & _
 "  ON        PNM_Position.PositionID = TN_Planposition.PositionID)     " & _
 "INNER JOIN TN_Patern__Course TN_Patern__Course" & _
 " ON        TN_Planposition.Patern_ID = TN_Patern__Course.Patern_ID" & _
 " AND     " & _
 "   TN_Planposition.CompanyID = TN_Patern__Course.CompanyID}" & _
 "     " & _
 "   ORDER BY        PNM_Position.PositionID Asc"


        cry1.SQLQuery = sql
        cry1.Action = 1
    End Sub

    ''' <summary>
    ''' Same FrmReport pattern: rptTR1 only in English mode, rptTR always, then the modal dialog.
    ''' </summary>
    Private Sub รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Alert for employees who have not yet attended the training course as scheduled"
        Else

        End If
        rptTR = "รายงานผู้ที่ยังไม่ได้เข้าอบรมตามตาราง(มีชื่อเข้าร่วมอบรมแต่ไม่มา)"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens FrmST2 modally after the usual back()/d1 steps.
    ''' </summary>
    Private Sub แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim frm As New FrmST2()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Skips the back()/d1 steps. It sets ft222 and opens Frmreportf3 modally.
    ''' </summary>
    Private Sub รายงานผลการสอบในหลกสตรToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานผลการสอบในหลกสตรToolStripMenuItem1.Click
        ft222 = "Y5588"
        Dim frm As New Frmreportf3()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens Frmchkprofes modally after the usual back()/d1 steps.
    ''' </summary>
    Private Sub รายงานวทยากรและหลกสตรToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานวทยากรและหลกสตรToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim frm As New Frmchkprofes()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler and the next open the same Reportsum dialog and differ only in chkref, "T" here
    ''' and "F" there. Neither calls back().
    ''' </summary>
    Private Sub รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem.Click
        chkref = "T"
        Dim frm As New Reportsum()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub


    Private Sub รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem.Click
        chkref = "F"
        Dim frm As New Reportsum()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens Formsumpaterm modally after the usual back()/d1 steps.
    ''' </summary>
    Private Sub รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        Dim frm As New Formsumpaterm()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the monthly attendance titles, then opens FrmReport modally.
    ''' </summary>
    Private Sub เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Alert for trainees attendance in each month"
        Else

        End If
        rptTR = "รายงานการเตือนการเข้าอบรมของพนักงานในแต่ละเดือน"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sets the annual-course titles. The English title is identical to the one in
    ''' TraingCourseEachMonthToolStripMenuItem1_Click.
    ''' </summary>
    Private Sub รายงานหลกสตรการอบรมประจำปToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานหลกสตรการอบรมประจำปToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report for annual training courses"
        Else

        End If
        rptTR = "รายงานหลักสูตรการอบรมประจำปี"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The English title here is identical to the one in
    ''' แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem_Click. Only rptTR differs, by a trailing
    ''' "1".
    ''' </summary>
    Private Sub รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report employee lists for annual training courses in table format"
        Else

        End If
        rptTR = "รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both titles are set to the same English text, whatever the language.
    ''' </summary>
    Private Sub แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training attendanceTmp"
        Else

        End If
        rptTR = "Training attendanceTmp"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the titles for the per-course employee list, then opens FrmReport.
    ''' </summary>
    Private Sub รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report employee lists by annual training courses"
        Else

        End If
        rptTR = "รายงานพนักงานในหลักสูตรการอบรมประจำปี"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler and the next differ only in the titles they set for evaluated and
    ''' not-yet-evaluated records.
    ''' </summary>
    Private Sub รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report for individual training records (evaluated)"
        Else

        End If
        rptTR = "รายงานประวัติการฝึกอบรมรายคน(ที่มีการประเมินแล้ว)"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    Private Sub รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report for individual training records (not evaluated)"
        Else

        End If
        rptTR = "รายงานประวัติการฝึกอบรมรายคน(ที่ยังไม่มีการประเมิน)"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sets the actual-cost titles, then opens FrmReport modally.
    ''' </summary>
    Private Sub รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report budget of training records"
        Else

        End If
        rptTR = "รายงานค่าใช้จ่ายจริงของหลักสูตรการอบรม"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' rptTR1 matches the annual-courses handler in English mode, so rptTR is the only value that
    ''' separates the two.
    ''' </summary>
    Private Sub TraingCourseEachMonthToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TraingCourseEachMonthToolStripMenuItem1.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report for annual training courses"
        Else

        End If
        rptTR = "รายงานหลักสูตรการอบรมประจำปีโม"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' As in the attendance handler above, both titles are English, without the "Tmp" suffix.
    ''' </summary>
    Private Sub แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Training attendance"
        Else

        End If
        rptTR = "Training attendance"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' rptTR ends in "1" and rptTR1 repeats the table-format title, so only rptTR separates this
    ''' report from the table-format list.
    ''' </summary>
    Private Sub แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem.Click
        If d1 = False Then
            back()
        End If
        Me.MA.Visible = False
        d1 = True
        If LangRe = "E" Then
            rptTR1 = "Report employee lists for annual training courses in table format"
        Else

        End If
        rptTR = "รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง1"
        Dim frm As New FrmReport()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
End Class
