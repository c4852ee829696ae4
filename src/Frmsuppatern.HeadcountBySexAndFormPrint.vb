' Works out headcounts and the filters for two training reports from the month combos, the year
' picker and the company ID. counttotal1 turns the two month selections into month numbers in h1
' and h2, then runs three person queries and stores their row counts in td2, men and wo.
' Button4_Click chooses a report file, builds a FROM/WHERE fragment for TN_Type_PaternID 2
' courses, and, unless Ck_TypeProgram_Eco is 2, builds one for type 3 courses. h1, h2, tf1, sql
' and ds are shared fields, so each query depends on what earlier steps left in them. The thread
' culture is Thai while the reports are set up.
Imports Janus
Imports Janus.Windows.GridEX
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Windows
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three personid queries on pnt_person rows with ResignStatus 1 for CompanyID: all
    ''' persons, sexid 1 and sexid 2. The filter depends on the controls. If both month combos have
    ''' text, a person is excluded when a PNT_Resign row falls in months h1 to h2 in or before the
    ''' selected year. Otherwise, if RadioButton1 is checked, any PNT_Resign row up to that year
    ''' excludes the person. With neither, no one is excluded.
    ''' </summary>
    Private Sub counttotal1()


        ' Accepts the Thai or the English month name, so "March" and its Thai name both give 3. A
        ' value that matches no case leaves h1 as it was.
        Select Case mccSelect.Value
            Case "มกราคม", "January"
                h1 = 1
            Case "กุมภาพันธ์", "February"
                h1 = 2
            Case "มีนาคม", "March"
                h1 = 3
            Case "เมษายน", "April"
                h1 = 4
            Case "พฤษภาคม", "May"
                h1 = 5
            Case "มิถุนายน", "June"
                h1 = 6
            Case "กรกฎาคม", "July"
                h1 = 7
            Case "สิงหาคม", "August"
                h1 = 8
            Case "กันยายน", "September"
                h1 = 9
            Case "ตุลาคม", "October"
                h1 = 10
            Case "พฤศจิกายน", "November"
                h1 = 11
            Case "ธันวาคม", "December"
                h1 = 12
        End Select

        ' Uses the same mapping for the end month in h2; with March and June the month filters
        ' below keep months 3 through 6 inclusive.
        Select Case MultiColumnCombo1.Value
            Case "มกราคม", "January"
                h2 = 1
            Case "กุมภาพันธ์", "February"
                h2 = 2
            Case "มีนาคม", "March"
                h2 = 3
            Case "เมษายน", "April"
                h2 = 4
            Case "พฤษภาคม", "May"
                h2 = 5
            Case "มิถุนายน", "June"
                h2 = 6
            Case "กรกฎาคม", "July"
                h2 = 7
            Case "สิงหาคม", "August"
                h2 = 8
            Case "กันยายน", "September"
                h2 = 9
            Case "ตุลาคม", "October"
                h2 = 10
            Case "พฤศจิกายน", "November"
                h2 = 11
            Case "ธันวาคม", "December"
                h2 = 12
        End Select

        ' tf1 is the selected year plus one, so 2023 gives 2024; the SQL below uses
        ' ccmYear1.Value.Year directly.
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1
        'Month เเละ Month
        If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
            ' The year bound is <=, so a resignation in the chosen months of any earlier year also
            ' excludes the person; with months 3 to 6 and year 2023, a resignation in May 2021
            ' counts.
            sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & _
            " and personid not in ( select personid from PNT_Resign where ResignStatus = 1 and " & _
            "      datepart(month ,ResignDate ) >= '" & h1 & "'  and       datepart(month ,ResignDate ) <= '" & h2 & "' and datepart(year , ResignDate) <= '" & ccmYear1.Value.Year & "') "
        Else
            ' Without a full month range, RadioButton1 decides whether any resignation up to the
            ' selected year excludes a person; when it is unchecked, every matching person is
            ' counted.
            If RadioButton1.Checked = True Then
                sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & _
                " and personid not in ( select personid from PNT_Resign where ResignStatus = 1     and datepart(year , ResignDate) <= '" & ccmYear1.Value.Year & "') "

            Else
                sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & ""
            End If

        End If

        ' Clears rows left from an earlier run before reloading. On the first run the table does
        ' not exist, ds.Tables returns Nothing, and the exception from Clear is swallowed.
        Try
            ds.Tables("counttotal").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "counttotal")
        ' td2 is the number of personid rows the query returned.
        td2 = ds.Tables("counttotal").Rows.Count

        ' Repeats the same three-way filter with sexid = 1 added, and stores the count in men.
        If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
            sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & _
            " and sexid = 1 and personid not in ( select personid from PNT_Resign where ResignStatus = 1 and " & _
            "      datepart(month ,ResignDate ) >= '" & h1 & "'  and       datepart(month ,ResignDate ) <= '" & h2 & "' and datepart(year , ResignDate) <= '" & ccmYear1.Value.Year & "') "
        Else
            If RadioButton1.Checked = True Then
                sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & _
                " and sexid = 1  and personid not in ( select personid from PNT_Resign where ResignStatus = 1 and datepart(year , ResignDate) <= '" & ccmYear1.Value.Year & "')  "

            Else
                sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & " and sexid = 1 "
            End If

        End If
        Try
            ds.Tables("counttotalmen").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "counttotalmen")
        men = ds.Tables("counttotalmen").Rows.Count
        '**************************************************************************************************
        If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
            ' Repeats it again for sexid = 2 into wo. The three counts come from separate queries,
            ' so td2 equals men + wo only when no other sexid values match.
            sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & _
            " and sexid = 2 and personid not in ( select personid from PNT_Resign where ResignStatus = 1 and " & _
            "      datepart(month ,ResignDate ) >= '" & h1 & "'  and       datepart(month ,ResignDate ) <= '" & h2 & "' and datepart(year , ResignDate) <= '" & ccmYear1.Value.Year & "') "
        Else
            If RadioButton1.Checked = True Then
                sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & _
                " and sexid = 2 and personid not in ( select personid from PNT_Resign where ResignStatus = 1 and datepart(year , ResignDate) <= '" & ccmYear1.Value.Year & "') "


            Else
                sql = "select personid from pnt_person where  ResignStatus = 1 and  companyid = " & CompanyID & " and sexid = 2"
            End If

        End If
        Try
            ds.Tables("counttotalwo").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "counttotalwo")
        wo = ds.Tables("counttotalwo").Rows.Count

    End Sub

    ''' <summary>
    ''' Saves first, then sets up the first report with a course filter for TN_Type_PaternID 2 and
    ''' optionally a second one for type 3. Both filters use the selected year and, when both combos
    ''' are filled, the month range.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Data_Save()

        ' Thai culture stays in force from here through the report setup.
        If nowformat = "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
        End If

        Dim tstatus As String
        Dim sqlicom As String
        Dim F As New FrmReportView
        F._ReportFile = New ReportClass
        ' Fyfp1.rpt is the default layout; the connection string joins a fixed DSN with TUID and
        ' TPW.
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Fyfp1.rpt"
        sqlicom = "select * from TN_icom where icom = 'sufood'"
        Try
            ds.Tables("f1f").Clear()
        Catch ex As Exception

        End Try
        ' If exactly one TN_icom row has that icom value, the -sfood layout replaces the default.
        ' Zero rows, several rows or any error in the lookup keep Fyfp1.rpt.
        Try
            da.GetDataset(ds, sqlicom, "f1f")
            If ds.Tables("f1f").Rows.Count = 1 Then
                tstatus = "T"
                F._ReportFile = New ReportClass
                cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
                cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Fyfp1-sfood.rpt"
            End If
        Catch ex As Exception

        End Try
        '-------------------------------------------------------------------------------------
        companyadd()
        formall()

        'pt ใช้เช็คว่าเลือกกำหนดตั้งเเละ ไม่ได้เลือก
        If pt >= 4 Then
            'ไม่ได้อิงเดือนเมื่อไม่ได้เลือกเดือน
            tf1 = ccmYear1.Value.Year
            tf1 = tf1 + 1

            ' Only this branch recomputes tf1, h1 and h2 from the controls, with the same mapping
            ' as counttotal1. The other branch uses whatever month numbers h1 and h2 already hold.
            Select Case mccSelect.Value
                Case "มกราคม", "January"
                    h1 = 1
                Case "กุมภาพันธ์", "February"
                    h1 = 2
                Case "มีนาคม", "March"
                    h1 = 3
                Case "เมษายน", "April"
                    h1 = 4
                Case "พฤษภาคม", "May"
                    h1 = 5
                Case "มิถุนายน", "June"
                    h1 = 6
                Case "กรกฎาคม", "July"
                    h1 = 7
                Case "สิงหาคม", "August"
                    h1 = 8
                Case "กันยายน", "September"
                    h1 = 9
                Case "ตุลาคม", "October"
                    h1 = 10
                Case "พฤศจิกายน", "November"
                    h1 = 11
                Case "ธันวาคม", "December"
                    h1 = 12
            End Select

            Select Case MultiColumnCombo1.Value
                Case "มกราคม", "January"
                    h2 = 1
                Case "กุมภาพันธ์", "February"
                    h2 = 2
                Case "มีนาคม", "March"
                    h2 = 3
                Case "เมษายน", "April"
                    h2 = 4
                Case "พฤษภาคม", "May"
                    h2 = 5
                Case "มิถุนายน", "June"
                    h2 = 6
                Case "กรกฎาคม", "July"
                    h2 = 7
                Case "สิงหาคม", "August"
                    h2 = 8
                Case "กันยายน", "September"
                    h2 = 9
                Case "ตุลาคม", "October"
                    h2 = 10
                Case "พฤศจิกายน", "November"
                    h2 = 11
                Case "ธันวาคม", "December"
                    h2 = 12
            End Select
            ' The SQL has no select list; it is a FROM/WHERE fragment. It joins COM_Company to
            ' TN_Patern__Course on the company ID and keeps type 2 rows with ftfy1 and ftfy2 both
            ' 1 for CompanyID. patern_date must fall in exactly the selected year, unlike the <=
            ' bound in counttotal1, and in months h1 to h2. Rows are sorted by patern_name.
            If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
                sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                       "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where datepart(month , patern_date) >= '" & h1 & "'" & _
                       "and datepart(month , patern_date) <='" & h2 & "'  and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  TN_Patern__Course.ftfy1 = 1 and  TN_Patern__Course.TN_Type_PaternID  = 2 and TN_Patern__Course.ftfy2 = 1 and companyid = " & CompanyID & " ORDER BY    TN_Patern__Course.patern_name ASC"

            Else
                ' This year-only variant lists TN_Type_PaternID = 2 twice, which does not change
                ' the rows kept.
                sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                    "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'   and " & _
                    " TN_Patern__Course.ftfy1 = 1 and  TN_Patern__Course.TN_Type_PaternID  = 2 and TN_Patern__Course.ftfy2 = 1 and companyid = " & CompanyID & " and  TN_Patern__Course.TN_Type_PaternID  = 2 ORDER BY    TN_Patern__Course.patern_name ASC"

            End If
        Else

            'pt ไม่ได้เลือก
            If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
                ' Keeps the same conditions as the pt branch with unqualified ftfy1 and ftfy2, but
                ' takes h1 and h2 as set before this handler ran.
                sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                       "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where datepart(month , patern_date) >= '" & h1 & "'" & _
                       "and datepart(month , patern_date) <='" & h2 & "'  and  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Patern__Course.TN_Type_PaternID  = 2 ORDER BY    TN_Patern__Course.patern_name ASC"

            Else
                sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                    "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and  TN_Patern__Course.TN_Type_PaternID  = 2 ORDER BY    TN_Patern__Course.patern_name ASC"
            End If


        End If
        ' The fragment is handed to cry1 before sql is reused for the second report, so this order
        ' matters.
        cry1.SQLQuery = sql
        cry1.Action = 1

        ' Skipped when Ck_TypeProgram_Eco is 2. Otherwise sets up Fyfp13.rpt with the same date
        ' rules but TN_Type_PaternID 3, and ftfy1 and ftfy2 both 1.
        If Ck_TypeProgram_Eco <> 2 Then
            Dim F13 As New FrmReportView
            F13._ReportFile = New ReportClass
            cry2.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            cry2.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Fyfp13.rpt"

            If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
                sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                       "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where  datepart(month , patern_date) >= '" & h1 & "'" & _
                       "and datepart(month , patern_date) <='" & h2 & "'  and  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  and   ftfy1 = 1 and ftfy2 = 1 and TN_Type_PaternID  = 3 and companyid = " & CompanyID & " ORDER BY    TN_Patern__Course.patern_name ASC"

            Else
                sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                    "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  and   ftfy1 = 1 and ftfy2 = 1 and TN_Type_PaternID  = 3      and companyid = " & CompanyID & " ORDER BY    TN_Patern__Course.patern_name ASC"

            End If
            cry2.SQLQuery = sql
            cry2.Action = 1
        End If

        If nowformat = "th-TH" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If
        ' This final assignment leaves the thread on the culture named by nowformat in every case,
        ' whatever the two conditional switches did.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(nowformat)
        SaveText()

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

End Class
