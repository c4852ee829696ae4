' Lets the user pick a budget year and an optional year or month filter, then runs one of three
' budget reports through the cry1 report control. The shared value budgettr picks the variant:
' TN_Budget with Cmb1ID, TN_Budget1 with Cmb2ID, or TN_Budget2 with Cmb3ID. On load the month list
' is bound, the year picker is set to the current date, and ddd fills the budget-year combo from
' the matching budget table. Button1_Click reads a label row for the title, sets the report
' formulas, builds the FROM/WHERE/ORDER BY text and starts the report. The two check boxes exclude
' each other: CheckBox1 drops every date and budget-year filter, and CheckBox2 adds a month
' filter.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms

Public Class FrmBReport
    ''' <summary>
    ''' Holds the month master table that FrmBReport_Load fills and binds to mccMonth.
    ''' </summary>
    Dim ds_table As New DataSet
    Dim LoadTableMaster As New ConnLoadTableMaster
    ''' <summary>
    ''' Used by Button1_Click to load the label row into table "ff" of ds.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    ''' <summary>
    ''' Used only by ddd to load the distinct budget years into table "Tn_budgetoy" of ds.
    ''' </summary>
    Dim da1 As New Mydata(adoConn, "")
    ''' <summary>
    ''' Shared by both loaders, so "ff" and "Tn_budgetoy" live side by side in one DataSet and each
    ''' is cleared before it is reloaded.
    ''' </summary>
    Dim ds As New DataSet

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As FrmReportView
        Dim LE, y1, TM As String
        ' Each branch sets a different report file, label id and budget table, but all follow the
        ' same steps: connect, title, formulas, query, run. If budgettr matches no case, the click
        ' does nothing.
        Select Case budgettr
            Case "งบประมาณ1"
                frm = New FrmReportView
                frm._ReportFile = New ReportClass
                ' This value is only a fallback title; the label loop below overwrites it when
                ' ADM_tblLabel returns a row.
                rptTR = budgettr
                cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
                cry1.ReportFileName = System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Budget.rpt"

                sql = "select * from ADM_tblLabel where id = 1"
                Try
                    ' The first time through, table "ff" does not exist yet, so ds.Tables("ff")
                    ' gives Nothing and Clear throws; the empty Catch covers that case. Later
                    ' clicks really clear the old rows so GetDataset does not append to them.
                    ds.Tables("ff").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, sql, "ff")
                ' If several rows come back, the last one wins. If none come back, LE stays
                ' Nothing, which concatenates as an empty string in formula 8, and rptTR1 keeps
                ' whatever it held before.
                For Each dr As DataRow In ds.Tables("ff").Rows
                    If LangRe = "E" Then
                        LE = dr("tblLabelE")
                    Else
                        LE = dr("tblLabelT")
                    End If
                    rptTR = "รายงานงบประมาณ" & dr("tblLabelT") & ""
                    rptTR1 = "Report Budget of " & dr("tblLabelE") & ""
                Next
                ' The formula slots are indexed: 0 is the report name, 1 is the company, 6 is the
                ' language flag and 8 is the label. Each entry is a Crystal formula assignment
                ' written as a quoted literal.
                Me.cry1.Formulas(8) = "y1 = '" & LE & "'   "
                If LangRe = "E" Then
                    Me.cry1.Formulas(6) = "Langtr = 'E'   "
                    Me.cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
                Else
                    Me.cry1.Formulas(6) = "Langtr = 'T'   "
                    Me.cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "

                End If
                ' Single quotes in the company name are doubled so they stay inside the quoted
                ' formula literal. For example, O'Neil becomes 'O''Neil'.
                Me.cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
                ' This "all" mode filters only by company and exits before the budget-year check
                ' below, so it runs even when no budget year is chosen.
                If CheckBox1.Checked = True Then
                    ' The clause starts at FROM with no SELECT list and uses the ODBC { oj ... }
                    ' outer-join escape. It is handed to cry1.SQLQuery exactly as built here.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget TN_Budget ON " & _
                        "       PNT_Person.Cmb1ID = TN_Budget.Cmb1ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
                        "       TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID}   " & _
                        " where TN_Patern__Course.companyid = " & CompanyID & "        " & _
                        " ORDER BY " & _
                        "       PNM_Cmb1.Cmb1ID Asc "
                    cry1.SQLQuery = sql
                    ' Setting Action to 1 is the last step in every path, so the connection, file,
                    ' formulas and SQLQuery must all be assigned before it.
                    cry1.Action = 1
                    Exit Sub
                End If
                ' Both dated queries filter on TN_Budget.oy, so they cannot be built without a
                ' budget year. The user gets a prompt in the current language and focus returns to
                ' the combo.
                If MultiColumnCombo1.Text = "" Then
                    If LangRe = "E" Then
                        MsgBox("Please assign Budget year!!!")
                    Else
                        MsgBox("กรุณาระบุปีงบประมาณ!!!")
                    End If
                    MultiColumnCombo1.Focus()
                    Exit Sub
                End If
                If CheckBox2.Checked = True Then
                    ' This is the monthly mode. It matches the year from ccmYear and the month
                    ' from mccMonth.Value, plus the company and the budget year. Val turns the
                    ' combo text into a number, so "12abc" gives 12 and text with no leading
                    ' digits gives 0.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget TN_Budget ON " & _
                        "       PNT_Person.Cmb1ID = TN_Budget.Cmb1ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
                        "       TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID}" & _
                        " where    " & _
                        "DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'  and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget.oy = " & Val(MultiColumnCombo1.Text) & "      ORDER BY " & _
                        "       PNM_Cmb1.Cmb1ID Asc    "
                Else
                    ' This is the yearly mode. It works like the monthly query without the month
                    ' condition.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget TN_Budget ON " & _
                        "       PNT_Person.Cmb1ID = TN_Budget.Cmb1ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
                        "       TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID}     " & _
                        "where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Budget.oy = " & Val(MultiColumnCombo1.Text) & _
                        "    and TN_Patern__Course.companyid = " & CompanyID & "  ORDER BY " & _
                        "       PNM_Cmb1.Cmb1ID Asc    "
                End If

                cry1.SQLQuery = sql
                cry1.Action = 1
            ' The second variant reads label id 2, runs Budget2.rpt and works on TN_Budget1 and
            ' PNM_Cmb2, linked to people by Cmb2ID.
            Case "งบประมาณ2"
                frm = New FrmReportView
                frm._ReportFile = New ReportClass
                rptTR = budgettr
                cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
                cry1.ReportFileName = System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Budget2.rpt"

                sql = "select * from ADM_tblLabel where  id =  2"
                Try
                    ' This uses the same first-use guard and reload-clearing as the first branch.
                    ds.Tables("ff").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, sql, "ff")
                ' Here the label goes into y1 rather than LE, but it is used the same way, for
                ' formula 8.
                For Each dr As DataRow In ds.Tables("ff").Rows
                    If LangRe = "E" Then
                        y1 = (dr("tblLabelE"))
                    Else
                        y1 = (dr("tblLabelT"))
                    End If
                    rptTR = "รายงานงบประมาณ" & dr("tblLabelT") & ""
                    rptTR1 = "Report Budget of " & dr("tblLabelE") & ""
                Next
                If LangRe = "E" Then
                    Me.cry1.Formulas(6) = "Langtr = 'E'   "
                    Me.cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
                Else
                    Me.cry1.Formulas(6) = "Langtr = 'T'   "
                    Me.cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "

                End If
                Me.cry1.Formulas(8) = "y1 = '" & y1 & "'   "
                Me.cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "

                If CheckBox1.Checked = True Then
                    ' Unlike the yearly query below, the all-years and monthly queries in this
                    ' branch bring in TN_Budget1 with a RIGHT OUTER JOIN. Anyone editing one of
                    ' them should compare the join types.
                    sql = "FROM    { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " RIGHT OUTER JOIN TN_Budget1 TN_Budget1 ON " & _
                        "       PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                        "       TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID}  where TN_Patern__Course.companyid = " & CompanyID & "          ORDER BY " & _
                        "       PNM_Cmb2.Cmb2ID Asc "
                    cry1.SQLQuery = sql
                    cry1.Action = 1
                    Exit Sub
                End If
                ' The budget year is checked only after the all-years shortcut above, the same as
                ' in the first branch.
                If MultiColumnCombo1.Text = "" Then
                    If LangRe = "E" Then
                        MsgBox("Please assign Budget year!!!")
                    Else
                        MsgBox("กรุณาระบุปีงบประมาณ!!!")
                    End If
                    MultiColumnCombo1.Focus()
                    Exit Sub
                End If
                If CheckBox2.Checked = True Then
                    ' This is the monthly mode for TN_Budget1, filtered by year, month, company
                    ' and TN_Budget1.oy.
                    sql = "FROM    { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " RIGHT OUTER JOIN TN_Budget1 TN_Budget1 ON " & _
                        "       PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                        "       TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID}" & _
                        " where    " & _
                        "DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget1.oy = " & Val(MultiColumnCombo1.Text) & "     ORDER BY " & _
                        "       PNM_Cmb2.Cmb2ID Asc    "
                Else
                    ' This is the yearly mode for TN_Budget1. All its joins are left outer joins,
                    ' starting from TN_TrainPerson.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget1 TN_Budget1 ON " & _
                         "       PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                        "       TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID}   " & _
                        "     where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'    and TN_Patern__Course.companyid = " & CompanyID & "  and TN_Budget1.oy = " & Val(MultiColumnCombo1.Text) & "   ORDER BY " & _
                        "       PNM_Cmb2.Cmb2ID Asc    "
                End If
                cry1.SQLQuery = sql
                cry1.Action = 1

            ' The third variant reads label id 3, runs Budget3.rpt and works on TN_Budget2 and
            ' PNM_Cmb3, linked to people by Cmb3ID.
            Case "งบประมาณ3"
                frm = New FrmReportView
                frm._ReportFile = New ReportClass
                rptTR = budgettr
                cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
                cry1.ReportFileName = System.Windows.Forms.Application.StartupPath & "\Report\reporttraining\Budget3.rpt"

                sql = "select * from ADM_tblLabel where  id =  3"
                Try
                    ' This uses the same first-use guard as the other branches, so a missing "ff"
                    ' table is not an error.
                    ds.Tables("ff").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, sql, "ff")
                For Each dr As DataRow In ds.Tables("ff").Rows
                    If LangRe = "E" Then
                        y1 = (dr("tblLabelE"))
                    Else
                        y1 = (dr("tblLabelT"))
                    End If
                    rptTR = "รายงานงบประมาณ" & dr("tblLabelT") & ""
                    rptTR1 = "Report Budget of " & dr("tblLabelE") & ""
                Next
                If LangRe = "E" Then
                    Me.cry1.Formulas(6) = "Langtr = 'E'   "
                    Me.cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
                Else
                    Me.cry1.Formulas(6) = "Langtr = 'T'   "
                    Me.cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "

                End If
                Me.cry1.Formulas(8) = "y1 = '" & y1 & "'   "
                Me.cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "

                If CheckBox1.Checked = True Then
                    ' This is the all-years mode for TN_Budget2. It filters only by company and
                    ' ends the handler once the report starts.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget2 TN_Budget2 ON " & _
                        "       PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb3 PNM_Cmb3 ON " & _
                        "       TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID}  where  TN_Patern__Course.companyid = " & CompanyID & "          ORDER BY " & _
                        "       PNM_Cmb3.Cmb3ID Asc "
                    cry1.SQLQuery = sql
                    cry1.Action = 1
                    Exit Sub
                End If
                ' Without a budget year, neither of the dated queries below is built and nothing
                ' is run.
                If MultiColumnCombo1.Text = "" Then
                    If LangRe = "E" Then
                        MsgBox("Please assign Budget year!!!")
                    Else
                        MsgBox("กรุณาระบุปีงบประมาณ!!!")
                    End If
                    MultiColumnCombo1.Focus()
                    Exit Sub
                End If


                If CheckBox2.Checked = True Then
                    ' This is the monthly mode for TN_Budget2, filtered by year, month, company
                    ' and TN_Budget2.oy.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget2 TN_Budget2 ON " & _
                        "       PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb3 PNM_Cmb3 ON " & _
                        "       TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID}" & _
                        " where    " & _
                         "DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'    and TN_Patern__Course.companyid = " & CompanyID & "  and TN_Budget2.oy = " & Val(MultiColumnCombo1.Text) & "   ORDER BY " & _
                        "       PNM_Cmb3.Cmb3ID Asc    "
                Else
                    ' This is the yearly mode for TN_Budget2, filtered by year, company and budget
                    ' year.
                    sql = "FROM   { oj (((TN_TrainPerson TN_TrainPerson LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                        " LEFT OUTER JOIN PNT_Person PNT_Person ON " & _
                        "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                        " LEFT OUTER JOIN TN_Budget2 TN_Budget2 ON " & _
                        "       PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID)    " & _
                        " LEFT OUTER JOIN PNM_Cmb3 PNM_Cmb3 ON " & _
                        "       TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID}        " & _
                        "where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget2.oy = " & Val(MultiColumnCombo1.Text) & _
                        "     ORDER BY " & _
                        "       PNM_Cmb3.Cmb3ID Asc    "
                End If

                cry1.SQLQuery = sql
                cry1.Action = 1

        End Select
    End Sub

    Private Sub FrmBReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TAM_Month fills ds_table with the month table that the next line binds to mccMonth.
        LoadTableMaster.TAM_Month(ds_table)
        mccMonth.SetDataBinding(ds_table, "TAM_Month")
        ' The month picker starts disabled and is enabled only while CheckBox2 is checked.
        mccMonth.Enabled = False
        ccmYear.Value = Now
        ' ddd reads budgettr, so budgettr must already be set when the form loads, or the combo is
        ' filled from the wrong table.
        Call ddd()
        Me.Text = "งบประมาณ"
        ' The Thai caption is the default. In English mode the caption is replaced, and
        ' App.SetCtrl is called with the form and GroupBox1.
        If LangRe = "E" Then
            Me.Text = "Budget"
            App.SetCtrl(Me, GroupBox1)
        End If
    End Sub

    ''' <summary>
    ''' Fills the budget-year combo with the distinct oy values of the budget table that matches
    ''' budgettr. The same table mapping is used in Button1_Click.
    ''' </summary>
    Private Sub ddd()
        ' If budgettr matches no case, cmbcombostr keeps its earlier shared value and that table
        ' is queried.
        Select Case budgettr
            Case "งบประมาณ1"
                cmbcombostr = "TN_Budget"
            Case "งบประมาณ2"
                cmbcombostr = "TN_Budget1"
            Case "งบประมาณ3"
                cmbcombostr = "TN_Budget2"
        End Select
        sql = "select distinct oy from " + cmbcombostr + "  "
        Try
            ' On first use "Tn_budgetoy" does not exist and Clear throws, which is ignored. Later
            ' calls clear the old years so they are not listed twice.
            ds.Tables("Tn_budgetoy").Clear()
        Catch ex As Exception
        End Try
        da1.GetDataset(ds, sql, "Tn_budgetoy")
        ' The combo is bound to the DataTable itself, so its text is one of the oy values that
        ' Button1_Click later reads with Val.
        MultiColumnCombo1.DataSource = ds.Tables("Tn_budgetoy")
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Checking this box unchecks CheckBox1. That fires CheckBox1_CheckedChanged, whose Else
        ' branch enables ccmYear again, so the month query always has a year.
        If CheckBox2.Checked = True Then
            mccMonth.Enabled = True
            CheckBox1.Checked = False
        Else
            ' With the box cleared, the month picker is locked and Button1_Click builds the yearly
            ' query.
            mccMonth.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without running a report.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking this box clears both pickers, locks the year and unchecks CheckBox2. That fires
        ' CheckBox2's handler, which disables mccMonth, so no date controls stay active in
        ' all-years mode.
        If CheckBox1.Checked = True Then
            mccMonth.Text = ""
            ccmYear.Text = ""
            ccmYear.Enabled = False
            CheckBox2.Checked = False
        Else
            ' Only the year picker is enabled again here. The month picker stays off until
            ' CheckBox2 is checked.
            ccmYear.Enabled = True
        End If
    End Sub
End Class
