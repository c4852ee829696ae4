' Runs the main form's startup: it checks and seeds database tables, fills in missing column
' values, adjusts menu visibility and captions, and can show other forms. FrmMain_Load works
' through a fixed series of steps, and each step reuses the shared ds DataSet, the da adapter and
' a connExecute instance held in cExecute. Query results are stored under named tables in ds, and
' each name is cleared before it is refilled. Later steps depend on earlier ones: columns are
' added before they are backfilled, and the English captions applied at the end replace any
' captions set earlier. ShowUpdateForm can be called from any thread and opens frmWebTiger on the
' UI thread.
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Text.RegularExpressions
Imports System.Drawing.Imaging
Imports System.math
Imports System.DateTime
Imports System.Decimal

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, in a fixed order of queries, schema changes and caption
    ''' changes. Most steps are wrapped in empty Catch blocks, so a failed query or statement does
    ''' not stop the rest of the load.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The result only decides whether a menu item is shown, so this query is just a
        ' row-existence check.
        sql = "select * from  TN_6Combo_couse  "
        Try
            ' DataSet.Tables returns Nothing for a name that has not been filled yet, so on the
            ' first load this Clear throws and the empty Catch skips it. The same clear-then-fill
            ' pattern is used before every refill below.
            ds.Tables("chkmenu").Clear()
        Catch ex As Exception

        End Try
        Try
            da.GetDataset(ds, sql, "chkmenu")
        Catch ex As Exception

        End Try

        ' If TN_6Combo_couse has no rows, the related menu item is hidden. If it has rows, the
        ' item keeps its designer visibility.
        If ds.Tables("chkmenu").Rows.Count = 0 Then
            จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem.Visible = False

        End If

        CalendarCombo1.Value = Now
        ' Looks up the TRID program code. The insert below runs only when no such row exists, so
        ' the seed is added at most once across loads.
        sql = "select * from  ADM_Program where Procode = 'TRID'"
        Try
            da.GetDataset(ds, sql, "t")
        Catch ex As Exception

        End Try

        If ds.Tables("t").Rows.Count = 0 Then
            cExecute = New connExecute
            Dim proName As String = "Training ประวัติอบรมพนักงานสามารถมองเห็นเลขที่บัตรประชาชนได้"
            Dim proCode As String = "TRID"

            ' The values are bound to unnamed ? placeholders, so they are matched by position.
            ' They must be added in the same order as the procode, ProName column list.
            sqlStr = " insert into ADM_Program ( procode,ProName)   values (?,?)"
            cExecute.sqlStr = sqlStr
            cExecute.cmdConnection()
            cExecute.sqlParameter_Value("@p1", "NV", proCode & "")
            cExecute.sqlParameter_Value("@p2", "NV", proName & "")
            Try
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' Load_CustomerCode is called only on the load that seeds TRID. If it throws, the MA
            ' control is hidden.
            Try
                Call Load_CustomerCode()
            Catch ex As Exception
                MA.Visible = False
            End Try

        End If

        ' Rows whose Chkretrain is null are set to 0 one at a time. For example, three null rows
        ' lead to three separate updates, each with its own transaction.
        sql = "select patern_id  from TN_Patern__Course where Chkretrain is null"
        Try
            ds.Tables("ffw").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "ffw")
        For Each dr As DataRow In ds.Tables("ffw").Rows
            ' Every transactional update in this method calls the same steps in order:
            ' BeginTransaction, set sqlStr, cmdConnection, Transaction, ExecuteNonQuery,
            ' CommitTransaction.
            cExecute.BeginTransaction()
            sql = "Update  TN_Patern__Course set Chkretrain = 0 where patern_id = " & dr.Item("patern_id") & " "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()

        Next
        ' Label rows 1, 2 and 3 feed the captions of three budget menu items. Each caption is a
        ' fixed prefix followed by tblLabelT, so a row with tblLabelT "X" gives the prefix
        ' followed by "X". If the row is missing, the caption is left unchanged.
        sql = "select * from ADM_tblLabel where  id =  1"
        Try
            ds.Tables("ff").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "ff")
        For Each dr As DataRow In ds.Tables("ff").Rows
            งบประมาณฝายToolStripMenuItem.Text = "งบประมาณ" & dr.Item("tblLabelT") & ""
        Next
        sql = "select * from ADM_tblLabel where  id =  2"
        Try
            ds.Tables("ff").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "ff")
        For Each dr As DataRow In ds.Tables("ff").Rows
            งบประมาณแผนกToolStripMenuItem.Text = "งบประมาณ" & dr.Item("tblLabelT") & ""
        Next
        sql = "select * from ADM_tblLabel where  id =  3"
        Try
            ds.Tables("ff").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "ff")
        For Each dr As DataRow In ds.Tables("ff").Rows
            งบประมาณระดบพนกงานToolStripMenuItem.Text = "งบประมาณ" & dr.Item("tblLabelT") & ""
        Next
        ' Reads the first icom value into dsss. If TN_icom is empty, Rows(0) throws, the Catch
        ' swallows it, and dsss keeps whatever value it had before.
        sql = "select icom  from TN_icom"
        Try
            ds.Tables("b2uda").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "b2uda")
        Try
            dsss = ds.Tables("b2uda").Rows(0).Item(0)
        Catch ex As Exception

        End Try

        ' Each report menu item is made visible only when dsss exactly equals its matching
        ' literal. The comparison is case-sensitive under the default Option Compare Binary. No
        ' branch hides these items again.
        If dsss = "DORREBEX" Then

            รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem.Visible = True
        End If
        If dsss = "galdevel" Then

            รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1.Visible = True

        End If
        cExecute = New connExecute
        CalendarCombo1.Value = Now
        Try
            cExecute = New connExecute

            ' Adds a column at every startup. Once the column exists, the ALTER fails and the
            ' empty Catch swallows the error, so repeat loads have no effect here.
            cmdsqlStr = " ALTER TABLE  TN_Course  Add Companyid  Numeric  NULL "

            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            cExecute = New connExecute

            ' Same add-if-missing approach as above, applied to COM_Company.
            cmdsqlStr = " ALTER TABLE  COM_Company  Add TN_con  bit  NULL "

            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' This step must run after the ALTER on TN_Course so that Companyid exists. Rows with a
        ' null or blank Companyid are given the current CompanyID. The whole loop shares one Try,
        ' so an error on one row skips every row after it.
        Try
            sql = "select * from Tn_course"
            da.GetDataset(ds, sql, "cajk")
            For Each dr As DataRow In ds.Tables("cajk").Rows
                If Trim(dr.Item("Companyid") & "") = "" Then
                    cExecute.BeginTransaction()
                    ' course_id is quoted as text, while CompanyID is inserted as a bare number.
                    sql = "Update  TN_course set Companyid = " & CompanyID & " where course_id = '" & dr.Item("course_id") & "' "
                    cExecute.sqlStr = sql
                    cExecute.cmdConnection()
                    cExecute.Transaction()
                    cExecute.ExecuteNonQuery()
                    cExecute.CommitTransaction()

                End If


            Next
        Catch ex As Exception

        End Try
        ' Any professor whose Comeout is null or blank gets 0, one row per transaction. Unlike the
        ' course backfill above, this loop has no surrounding Try.
        sql = "select * from TN_Professor"
        Try
            ds.Tables("couy").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "couy")
        For Each dr As DataRow In ds.Tables("couy").Rows
            If Trim(dr.Item("Comeout") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Professor set Comeout = 0 where Professor_ID = '" & dr.Item("Professor_ID") & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
        Next
        Call insertbid()
        d1 = False

        ' FrmApporch opens only when exactly one TN_Icom row has chknewneed = 1. With zero rows,
        ' or two or more, it does not open. ShowDialog is modal, so the rest of the load waits
        ' until that form closes.
        sql = "select * from TN_Icom where chknewneed =  1 "
        Try
            ds.Tables("newneed").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "newneed")
        If ds.Tables("newneed").Rows.Count = 1 Then
            Dim frm As New FrmApporch
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()

        End If
        Call getcopyauto()
        ' Seeds TN_rsit only when the table is empty. The loop inserts three rows with ia 1, 2 and
        ' 3, and Select Case chooses the name for each, so the insert order sets the rows' order.
        sql = "select * from TN_rsit"
        Try
            ds.Tables("rsit").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "rsit")
        If ds.Tables("rsit").Rows.Count = 0 Then
            For ia As Integer = 1 To 3
                Dim rsitname As String = ""
                Select Case ia
                    Case 1
                        rsitname = "ระดับตัวแทน"

                    Case 2
                        rsitname = "ระดับผู้ประเมิน"
                    Case 3
                        rsitname = "ข้อมูลที่เลือก"
                End Select
                cmdsqlStr = " insert into TN_rsit ( rsit_namereal)   values (?)"

                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                ' The parameter is bound on every pass, right after cmdConnection, with the
                ' current loop's name.
                cExecute.sqlParameter_Value("@p1", "NV", rsitname & "")

                cExecute.ExecuteNonQuery()
            Next
        End If

        ' The two strings differ only in their last characters. Rows holding the hyy spelling are
        ' changed to the spelling seeded for ia = 2. The update runs on every load and changes
        ' nothing once no hyy rows remain.
        Dim rsitnamere As String = "ระดับผู้ประเมิน"
        Dim hyy As String = "ระดับผู้ประเมิณ"
        cExecute = New connExecute
        Try

            sql = "Update  TN_rsit set rsit_namereal = '" & rsitnamere & "'" & "where rsit_namereal = '" & hyy & "' "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            Call getchk()
        Catch ex As Exception

        End Try

        ' Adds MNA in brackets to the designer title. When the English branch below runs, the
        ' title is replaced entirely, so this result is discarded.
        Me.Text = "" & Me.Text & " [ " & MNA & " ]"

        ' When LangRe is "E", the menus get English captions. This includes the three budget
        ' items, whose label-based captions from earlier in this method are overwritten. Any other
        ' LangRe value keeps the designer or label captions.
        If LangRe = "E" Then
            Me.Text = " CyberTraining [ " & MNA & " ]"
            จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem.Text = "Training need for Position"
            แสกนนวเขารวมการอบรมToolStripMenuItem.Text = "Scan finger in training record"
            ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem.Text = "Data training Range Year Month"
            เพมลายนวมอพนกงานToolStripMenuItem.Text = ""
            วเคราะหขอมลรายบคคลToolStripMenuItem.Text = "Analysis individual"
            ผลการเสนอขออบรมผานเวปToolStripMenuItem.Text = "Requistsition On Web Record"
            การเขารบการฝกอบรมToolStripMenuItem.Text = "In Schedule"
            รายบคคลToolStripMenuItem2.Text = "Individual"
            บนทกตำแหนงจดเกบเอกสารToolStripMenuItem.Text = "Save document"
            กำหนดหวขอการฝกอบรมToolStripMenuItem.Text = "Save training topics"
            จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1.Text = "Set training plan"
            กำหนดตารางการฝกอบรมประจำปToolStripMenuItem.Text = "Set training schedule"
            จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem.Text = "New employee- group data by training topics"
            ตวแทนขออนมตToolStripMenuItem.Text = "Approval"
            ผลการดำเนนงานหลงการอบรมToolStripMenuItem.Text = "Training feedback evaluation"
            การขอยกเลกการฝกอบรมToolStripMenuItem.Text = "Cancel Schedule training Request"
            แนวทางตามผใชกำหนดขนเองToolStripMenuItem.Text = "New employees requested for independent training courses"
            แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem.Text = "New employees requested for training along the guideline with post-probation status"
            ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem.Text = "New employees requested for training along guideline (instant approval)"
            บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem.Text = "Record list of trainees"
            กำหนดตารางการฝกอบรมประจำปToolStripMenuItem.Text = "Set training schedule by employee's title"
            ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem.Text = "Employee record"
            งบประมาณการจดอบรมToolStripMenuItem.Text = "Budget setting"
            ออกToolStripMenuItem.Text = "Exit"
            สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem.Text = "Inducator all employees"
            กราฟGraphToolStripMenuItem.Text = "Graph"
            ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem.Text = "Import Excel"
            รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1.Text = "Training Cost report"
            รายงานวางแผนการอบรมToolStripMenuItem1.Text = "Planned training report"
            รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem.Text = "Report employee lists by annual training courses group by  (not yet attended the training course)"
            รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem.Text = "Report positions having scheduled trainings"
            รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem.Text = "Alert report for employee's monthly training attendance"
            เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1.Text = "Alert for trainees' attendance in each month"
            ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1.Text = "Alert for employees who have not yet attended the training course as scheduled"
            รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1.Text = "Alert for employees in training plan but not yet attended any topics and courses"
            รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1.Text = "Annual / monthly report of training courses"
            รายงานหลกสตรการอบรมประจำปToolStripMenuItem1.Text = "Report for annual training courses"
            รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1.Text = "Report employee lists for annual training courses in table format"
            รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1.Text = "Training course report in summary of employees' numbers"
            รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1.Text = "Report employee lists by annual training courses"
            รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1.Text = "Report for individual training records (evaluated)"
            ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem.Text = "Training Budget Year"
            รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1.Text = "Report for individual training records (not evaluated)"
            ' The caption is taken from the code, not the item name: this item is labelled as a
            ' budget report.
            TraingCourseEachMonthToolStripMenuItem.Text = "Report budget of training records"
            ปเดอนหวขอการอบรมToolStripMenuItem1.Text = "Year-Month Course"
            รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1.Text = "Employee's training record report"
            แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1.Text = "Verification form (all employees)"
            แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem.Text = "Verification form (all employees)"
            แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem.Text = "Verification form (all employees)"
            รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2.Text = "Schedule for trainnig position Report"
            การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem.Text = "Training attendance (evaluated only)"
            แบบคะแนนToolStripMenuItem.Text = "Scoring form"
            แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem.Text = "IDCard and Traning Result"
            รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1.Text = "Report onn labor skill development Act"
            ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem.Text = "For Yor/For Por 1 (Guarantee on course and expenses)"
            ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem.Text = "For Yor/For Por 2-1 (Course detail and expenses for in-house training)"
            ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem.Text = "For Yor/For Por 2-2 (Course detail and expenses for external training)"
            ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem.Text = "For Yor/For Por 3 (Training registration form)"
            สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1.Text = "Sor tor 21 Assessable form for labor skill development contribution "
            แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2.Text = "Assessable form for labor skill development contribution (Sor Tor.2)"
            รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem.Text = "Report for employees' training confirmation"
            งบประมาณฝายToolStripMenuItem.Text = "Budget for department"
            รายงานงบประมาณToolStripMenuItem1.Text = "Budget report"
            งบประมาณแผนกToolStripMenuItem.Text = "Budget for section"
            งบประมาณระดบพนกงานToolStripMenuItem.Text = "Budget for level employee"
            รายงานงบประมาณToolStripMenuItem.Text = "Budgeting report"
            รายงานแนวทางการอบรมToolStripMenuItem1.Text = "Report for training guideline"
            รายบคคลToolStripMenuItem1.Text = "Individual"
            รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem.Text = "Employees who have not yet attended the training course in year"
            รายงานสวนเพมเตมพเศษToolStripMenuItem1.Text = "Additional report"
            ตามกลมขอมลToolStripMenuItem.Text = "By data group"
            รายงานการประเมนวทยากรToolStripMenuItem1.Text = "Report for instructor evaluation"
            รายงานผลการสอบในหลกสตรToolStripMenuItem1.Text = "Result Course Training Report"
            การประเมนเกรดอตโนมตToolStripMenuItem1.Text = "Autonomatic grading evaluation"
            ชดประเมนตองใชแลวเทานนToolStripMenuItem.Text = "Evaluation form (used only)"
            โจทยคำตอบทใชประเมนToolStripMenuItem.Text = "Q & A for assessment"
            แบบรายงานPersonalTrainingRecordcToolStripMenuItem.Text = "Personal Training Record Report (Organization)"
            ' These two items have no descriptive name. They get numbered captions in sequence
            ' with แบบ3 and แบบ4 just below.
            ToolStripMenuItem2.Text = "No 1."
            ToolStripMenuItem3.Text = "No 2."
            แบบ3ToolStripMenuItem.Text = "No 3."
            แบบ4ToolStripMenuItem.Text = "No 4."
            แบบรายงานPersonalTrainingRecordToolStripMenuItem.Text = "Personal Training Record Report"
            แบบรายงานPersonalTrainingRecord2ToolStripMenuItem.Text = "Personal Training Record 2  Report"
            รายบคคลToolStripMenuItem.Text = "Individual"
            พนกงานประเมนในWebToolStripMenuItem.Text = "Employee evaluated via web"
            รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1.Text = "Report for recommended training courses via website"
            รายงานการตงคาToolStripMenuItem1.Text = "Setting report"
            รายงานวางแผนการอบรมToolStripMenuItem.Text = "Training Plan"
            สถานทฝกอบรมToolStripMenuItem.Text = "Traning location"
            หนวยงานทอบรมToolStripMenuItem.Text = "Training unit"
            วทยากรToolStripMenuItem.Text = "Instructor"
            ประเภทการฝกอบรมToolStripMenuItem.Text = "Type of training(1)"
            ' The "(1)" and "(2)" suffixes separate this item from the preceding item, which would
            ' otherwise have the same English caption.
            TypeOfTrainingToolStripMenuItem.Text = "Type of training(2)"
            หมวดToolStripMenuItem.Text = "Group of training"
            หวขอToolStripMenuItem.Text = "Training topics"
            หลกสตรToolStripMenuItem.Text = "Training course"
            สงออกEXCELToolStripMenuItem.Text = "Export excel"
            ตงคาระบบToolStripMenuItem.Text = "Setting System"
            เกยวกบโปรแกรมToolStripMenuItem.Text = "About the program"
            ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem.Text = "Set up for using web training"
            ขอมลการฝกอบรมToolStripMenuItem.Text = "Data training"
            รายงานToolStripMenuItem.Text = "Report"
            รายงานวทยากรและหลกสตรToolStripMenuItem1.Text = "Professor and course report"
            เครองมอToolStripMenuItem.Text = "Tool"
            การตงคาToolStripMenuItem.Text = "Setting"
            รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2.Text = "Sumary Employee Training in Section 1"
            รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem.Text = "Sumary Employee Training Of Year"
            ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem.Text = "Employee Training"
            แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem.Text = "Tranfer Position Form of Record"
            แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem.Text = "Tranfer Position Form of Record"
            รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem.Text = "Training course year total"
        End If
        Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Can be called from any thread. On a worker thread, InvokeRequired is True, so the method
    ''' invokes itself on the UI thread, and the Else branch then runs there.
    ''' </summary>
    Private Sub ShowUpdateForm()
        If Me.InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf ShowUpdateForm))
        Else
            ' A new non-modal frmWebTiger is created on each call and set TopMost, so it stays
            ' above other windows while the main form remains usable.
            Dim viewForm As New frmWebTiger()
            viewForm.TopMost = True
            viewForm.Show()
        End If
    End Sub

End Class
