' Sets up the report-options form when it loads, choosing which controls show and where they sit
' according to the report name held in rptTR. It first sets visibility and captions from the
' wheregenforcom and LangRe values, then calls NewTable and Load_DataSelect. Next, one large
' Select Case moves, hides and shows group boxes and calls period helpers for each report. After
' the layout, it fills datasets: month and case tables from LoadTableMaster bound to combos, a
' twelve-row month list built in ds_Find, and a distinct list of years queried into ds. Everything
' here reads form-level or shared state (rptTR, rptTR1, LangRe, ds, ds_Find, ds_Table, da, sql),
' which must already hold values when the form loads.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports App = WindowsApplication1.LoadTableMaster
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports WindowsApplication1.AttReportby.Report.Table
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as the form's Load handler; every layout decision below depends on rptTR, so the one
    ''' form serves many different reports.
    ''' </summary>
    Private Sub FrmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CheckBox11 is shown only when wheregenforcom is exactly the string "100"; any other
        ' value, including an empty one, hides it.
        If wheregenforcom = "100" Then
            CheckBox11.Visible = True
        Else
            CheckBox11.Visible = False
        End If
        ' English mode passes the form and eleven group boxes to SetCtrl, replaces the page-break
        ' and language captions with English text and titles the form from rptTR1; otherwise the
        ' title is rptTR itself.
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox11, GroupBox10, GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7, GroupBox8, GroupBox9)

            cknewp1.Text = "New page before Group 1"
            cknewp2.Text = "New page before Group 2"
            cknewp3.Text = "New page before Group 3"
            RadioButton2.Text = "Eng"
            rdoTorE.Text = "Th"
            Me.Text = rptTR1

        Else
            Me.Text = rptTR
        End If

        ' NewTable and Load_DataSelect run before the Select Case, so every case below that moves
        ' or hides controls acts after them.
        Call NewTable()
        Call Load_DataSelect()

        ' Defaults for every report: CheckBox7 at left 8, top 170 and checked, Mcctype1 visible
        ' and CheckBox6 checked. Cases below override CheckBox7's position (to 320/58 or top 155)
        ' but not these checked states.
        CheckBox7.Left = 8 : CheckBox7.Top = 170 : CheckBox7.Checked = True
        Mcctype1.Visible = True : CheckBox6.Checked = True
        ' Matching uses rptTR even in English mode, where the caption came from rptTR1. Case
        ' labels must therefore equal rptTR exactly, including suffixes such as "or", "-1", "Tmp"
        ' or "Eng". A name with no matching case keeps the designer layout plus the defaults
        ' above.
        Select Case rptTR
            ' Attendance layout: GroupYearPeriod, GroupBox2 at (8,280), GroupBox7 at top 240, and
            ' Mcctype1 and Label24 at top 285. The next four cases repeat it unchanged.
            Case "Training attendance2"
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "Training attendance2or"
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "Training attendance2-1"
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "Training attendance2-1or"
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "สรุปการฝึกอบรมของพนักงาน(ทั้งหมด)"
                Call GroupYearPeriod() : GroupBox2.Left = 8 : GroupBox2.Top = 280 : GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285

            ' Planning reports call GroupYearPeriodplan and yera instead of GroupYearPeriod and
            ' hide GroupBox2. The Thai title is set only in non-English mode, so in English mode
            ' the caption stays rptTR1.
            Case "รายงานวางแผนการอบรม"
                If LangRe = "E" Then
                Else
                    Me.Text = "รายงานการจัดทำแผนการฝึกอบรม  แยกตามพนักงาน"
                End If
                Call GroupYearPeriodplan() : GroupBox2.Visible = False
                Mcctype1.Top = 885
                Label24.Top = 885
                Call yera()
                GroupBox7.Top = 888

            ' Matches the previous planning case except for the title; here yera runs before
            ' GroupBox2 is hidden.
            Case "รายงานวางแผนการอบรม2"
                If LangRe = "E" Then
                Else
                    Me.Text = "รายงานการจัดทำแผนการฝึกอบรม  แยกตามหัวข้อการอบรม"
                End If
                Call GroupYearPeriodplan()
                Call yera()
                GroupBox2.Visible = False
                Mcctype1.Top = 885
                Label24.Top = 885
                GroupBox7.Top = 888

            ' Alert report: GroupBox2 receives a language-specific caption but is then hidden, and
            ' GroupDay is called only after the positions are set.
            Case "รายงานการเตือนการเข้าอบรมของพนักงานในแต่ละเดือน"

                If LangRe = "E" Then
                    GroupBox2.Text = "Alert date registered "
                Else
                    GroupBox2.Text = "ช่วงวันที่เตือนอบรม"
                End If
                GroupBox2.Visible = False
                Mcctype1.Top = 885
                Label24.Top = 885
                GroupBox7.Top = 800
                Call GroupDay()

            ' Compact layout shared by many later cases: CheckBox7 moves to (320,58) and
            ' GroupBox10 and the gexLoanDetail grid hide. GroupBox3, GroupBox4 and GroupBox5/11/2
            ' stack at tops 20, 80 and 200, with the page-break boxes at 69, 95 and 125. The form
            ' shrinks to height 320.
            Case "รายงานหลักสูตรการอบรมประจำปี Yearly total"

                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            ' Same compact layout as the yearly-total case; the following yearly variants repeat
            ' it line for line.
            Case "รายงานหลักสูตรการอบรมประจำปี Yearly total (กรณี งานปรับเปลี่ยนตามความต้องการ)"
                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            ' Only this attendance case also shows Button4, Button2, TextBox4, TextBox5 and
            ' CheckBox10 on top of the shared attendance layout.
            Case "Training attendance"
                Call GroupYearPeriod()
                Button4.Visible = True : Button2.Visible = True : TextBox4.Visible = True : TextBox5.Visible = True
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                CheckBox10.Visible = True
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "Training attendanceTmp"
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "รายงานหลักสูตรการอบรมประจำปี"
                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            Case "รายงานหลักสูตรการอบรมประจำปีโม"
                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            Case "รายงานหลักสูตรการอบรมประจำปีโมor"
                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            Case "รายงานหลักสูตรการอบรมประจำปีโมEng"
                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            ' Summary variant of the compact layout: it calls GroupYearPeriod01 rather than
            ' GroupYearPeriod and checks CheckBox2.
            Case "รายงานหลักสูตรการอบรมแบบสรุปจำนวนพนักงาน"
                CheckBox7.Top = 58
                CheckBox7.Left = 320

                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                GroupBox3.Top = 20
                Call GroupYearPeriod01()
                GroupBox4.Top = 80
                CheckBox2.Checked = True
                GroupBox2.Left = 8 : GroupBox2.Top = 200
            ' Table-style lists also hide GroupBox13, and they hide gexLoanDetail separately after
            ' gettypeoftr.
            Case "รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง"
                GroupBox10.Visible = False
                GroupBox13.Visible = False
                CheckBox7.Top = 58
                CheckBox7.Left = 320

                Call gettypeoftr()
                gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                GroupBox3.Top = 20
                Call GroupYearPeriod01()
                GroupBox4.Top = 80
                CheckBox2.Checked = True
                GroupBox2.Left = 8 : GroupBox2.Top = 200
            Case "รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง1"
                GroupBox10.Visible = False
                GroupBox13.Visible = False
                CheckBox7.Top = 58
                CheckBox7.Left = 320

                Call gettypeoftr()
                gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                GroupBox3.Top = 20
                Call GroupYearPeriod01()
                GroupBox4.Top = 80
                CheckBox2.Checked = True
                GroupBox2.Left = 8 : GroupBox2.Top = 200


            ' Cost report: TextBox1 is disabled, and unlike its sibling cases GroupBox2 is not
            ' repositioned, so it keeps whatever position it already has.
            Case "รายงานค่าใช้จ่ายจริงของหลักสูตรการอบรม"
                TextBox1.Enabled = False
                CheckBox7.Top = 58
                CheckBox7.Left = 320

                Call gettypeoftr()

                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                GroupBox3.Top = 20
                Call GroupYearPeriod01()
                GroupBox4.Top = 80
                CheckBox2.Checked = True
            Case "รายงานพนักงานในหลักสูตรการอบรมประจำปี"

                CheckBox7.Top = 58
                CheckBox7.Left = 320

                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                GroupBox3.Top = 20
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200

            Case "รายงานรายชื่อพนักงานในหลักสูตรอบรม(จำแนกพนักงานที่ไม่เข้าอบรม)"
                CheckBox7.Top = 58
                CheckBox7.Left = 320
                Call gettypeoftr()
                GroupBox10.Visible = False : gexLoanDetail.Visible = False
                GroupBox3.Top = 20 : cknewp1.Top = 69
                cknewp2.Top = 95 : cknewp3.Top = 125
                GroupBox5.Top = 200
                RadioButton2.Visible = False
                GroupBox11.Top = 200
                ck_Detail.Top = 180
                Me.Height = 320
                GroupBox3.Top = 20
                Call GroupYearPeriod()
                GroupBox4.Top = 80
                GroupBox2.Left = 8 : GroupBox2.Top = 200
            ' Per-person history cases put CheckBox7 at top 155, with its left staying at 8 from
            ' the defaults. They combine gettypeoftr with the attendance layout.
            Case "รายงานประวัติการฝึกอบรมรายคน(ที่มีการประเมินแล้ว)"
                CheckBox7.Top = 155 : Call gettypeoftr()
                Call GroupYearPeriod() : GroupBox7.Top = 240
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "รายงานประวัติการฝึกอบรมรายคน(ที่ยังไม่มีการประเมิน)"
                CheckBox7.Top = 155 : Call gettypeoftr()
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                Mcctype1.Top = 285 : Label24.Top = 285
                GroupBox7.Top = 240
            ' This history report hides CheckBox4 and otherwise uses the attendance layout.
            Case "รายงานประวัติการเข้าอบรมของพนักงาน"
                CheckBox4.Visible = False
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            ' Shows CheckBox5 and calls GroupYearPeriod only; no control is moved, so designer
            ' positions and the defaults apply.
            Case "ISO(Drabero)"
                CheckBox5.Visible = True
                Call GroupYearPeriod()
            Case "คะแนน"
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            ' Position-history reports show TextBox4/5 and Label20/21; of the three, only this
            ' first one also shows CheckBox12.
            Case "แบบแสดงประวัติการย้ายตำแหน่ง"
                CheckBox12.Visible = True
                TextBox4.Visible = True : TextBox5.Visible = True
                Label20.Visible = True : Label21.Visible = True
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            Case "แบบแสดงประวัติการย้ายตำแหน่ง2011"
                TextBox4.Visible = True : TextBox5.Visible = True
                Label20.Visible = True : Label21.Visible = True
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285

            Case "แบบแสดงประวัติการย้ายตำแหน่ง2"
                TextBox4.Visible = True : TextBox5.Visible = True
                Label20.Visible = True : Label21.Visible = True
                Call GroupYearPeriod()
                GroupBox2.Left = 8 : GroupBox2.Top = 280
                GroupBox7.Top = 240
                Mcctype1.Top = 285 : Label24.Top = 285
            ' Unlike the earlier alert case, GroupBox2 stays visible here with its caption, while
            ' GroupBox7 moves to top 980.
            Case "รายงานผู้ที่ยังไม่ได้เข้าอบรมตามตาราง(มีชื่อเข้าร่วมอบรมแต่ไม่มา)"
                If LangRe = "E" Then
                    GroupBox2.Text = "Alert date registered "
                Else
                    GroupBox2.Text = "ช่วงวันที่เตือนอบรม"
                End If
                Mcctype1.Top = 885
                Label24.Top = 885
                GroupBox7.Top = 980
                Call GroupDay()
            Case "ตรวจสอบพนักงานที่อยู่ในแผนยังไม่ได้เข้าอบรมในหัวข้อหลักสูตรตามที่มีรายชื่อในการอบรม(ไม่เข้าอบรม)"
                ' Sets the form-level flag chkpat to "y" before the four helper calls. The case
                ' then shows GroupBox13, hides GroupBox2 and places GroupBox8, Label6 and mccMonth
                ' for month selection.
                chkpat = "y"
                Call GroupYearPeriodsub()
                Call grouppatern()
                Call yera1()
                Call lockkuy()
                GroupBox13.Visible = True
                GroupBox2.Visible = False
                Mcctype1.Top = 885
                Label24.Top = 885
                GroupBox2.Top = 980 : GroupBox7.Top = 940
                GroupBox4.Top = 980 : GroupBox8.Top = 200 : GroupBox8.Left = 170

                Label6.Left = 48 : Label6.Top = 230
                Label6.Visible = True : mccMonth.Visible = True
                mccMonth.Top = 300 : mccMonth.Left = 80

        End Select

        ' TAM_Month fills ds_Table, and three month combos bind to that same "TAM_Month" table.
        Call LoadTableMaster.TAM_Month(ds_Table)
        mccMonth.SetDataBinding(ds_Table, "TAM_Month")
        MultiColumnCombo6.SetDataBinding(ds_Table, "TAM_Month")
        mccMonth1.SetDataBinding(ds_Table, "TAM_Month")
        ' This loader must leave a table named "TAM_case" in ds_Table, because that is the member
        ' Mcccaserpt binds to.
        Call LoadTableMaster.TAM_caserpt(ds_Table)
        CheckBox1.Checked = True
        Mcccaserpt.SetDataBinding(ds_Table, "TAM_case")

        ' Re-checks CheckBox7 after the cases, which moved it but did not change its checked
        ' state.
        CheckBox7.Checked = True
        ' Builds a local month list with an auto-numbered ID: seed 1 and step 1 number the rows
        ' from January as 1 to December as 12. Each row writes only ColName, and NewRow supplies
        ' the ID.
        Dim adt As DataTable
        adt = New DataTable
        adt.TableName = "Select"

        adt.Columns.Add(New DataColumn("ID", GetType(Decimal)))
        adt.Columns.Add(New DataColumn("ColName", GetType(String)))

        adt.Columns(0).AutoIncrement = True
        adt.Columns(0).AutoIncrementStep = 1
        adt.Columns(0).AutoIncrementSeed = 1

        ' The table is stored in ds_Find under the name "Select", which both loops and the
        ' mccSelect binding look up by name.
        ds_Find.Tables.Add(adt)
        Dim i1 As Decimal
        Dim dr As DataRow
        ' Month names follow LangRe: English names when it is "E", Thai names otherwise. Both
        ' arrays have twelve entries, so IDs run from 1 to 12 either way.
        If LangRe = "E" Then
            Dim f1() As String = New String() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
            For i1 = 0 To f1.Length - 1
                dr = ds_Find.Tables("Select").NewRow
                dr(1) = f1(i1)
                ds_Find.Tables("Select").Rows.Add(dr)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
        Else
            Dim f() As String = New String() {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม", "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
            For i1 = 0 To f.Length - 1
                dr = ds_Find.Tables("Select").NewRow
                dr(1) = f(i1)
                ds_Find.Tables("Select").Rows.Add(dr)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
        End If

        ' Distinct years from TN_TrainPersonAllow, in ascending order, become the choices offered
        ' by MultiColumnCombo3.
        sql = "select distinct year from TN_TrainPersonAllow  order by year  "
        ' Clearing empties rows left in the "year" table by an earlier fill. If that table does
        ' not exist yet, the exception is caught and ignored so loading continues to the query.
        Try
            ds.Tables("year").Clear()
        Catch ex As Exception
        End Try

        da.GetDataset(ds, sql, "year")
        ' The year combo gets its DataSource assigned directly, rather than through the
        ' SetDataBinding calls used for the other combos.
        MultiColumnCombo3.DataSource = ds.Tables("year")

    End Sub

End Class
