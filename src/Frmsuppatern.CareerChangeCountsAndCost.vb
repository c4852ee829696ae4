' Counts and costs people who logged at least 18 hours under one course name of training type 3 in
' the chosen year, optionally limited to a month range. person3 counts qualifying people not
' already listed in GraidstrToTallast, splits them by sexid and sums their budgets into the form
' fields cc3, menf3, wof3 and bud3. person33 totals budgets for every qualifying person plus each
' course's b17 value and passes the sum to the report formula. Both reuse the shared DataSet
' tables Co3 and sim3f and the month fields h1 and h2, so each call replaces the other's rows, and
' whichever runs last sets bud3.
Imports System.Data.OleDb
Imports Janus.Data
Imports Janus.Windows.GridEX
Imports System.Text.RegularExpressions
Imports System.Math


Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets the count shown in TextBox3 and leaves the male and female counts and the budget total
    ''' in the form fields for other code to read.
    ''' </summary>
    Private Sub person3()

        ' gridcountlast has an empty body, so GraidstrToTallast keeps whatever value other code
        ' gave it.
        Call gridcountlast()
        ' tf1 is set to the following year but nothing in this routine reads it.
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1

        ' Months only limit the query when both combos have text; if either is blank, the whole
        ' year is used.
        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
            ' Thai and English month names map to 1 through 12; with no Case Else, an unmatched
            ' value leaves h1 or h2 at its previous value.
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
            ' An empty NOT IN list is invalid SQL, so "0" stands in when no IDs have been gathered
            ' yet.
            If GraidstrToTallast = Nothing Then
                GraidstrToTallast = "0"
            End If
            ' The range includes both end months, so March to May gives h1 = 3 and h2 = 5 and
            ' matches months 3, 4 and 5; if h1 is greater than h2, no rows match. The hour test
            ' applies per course name, and DISTINCT on personid and the fixed type 3 reduces the
            ' result to one row per person.
            sql = "select  distinct personid ,TN_Type_PaternID" & _
                  " FROM TN_TrainPerson INNER JOIN" & _
                  " TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
                  " where datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "' and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  personid  not in (" & GraidstrToTallast & ")" & _
                    "group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID   ,ftfy1,ftfy2,companyid      having(sum(Patern_Hour) >= 18 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 3 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ")"
        Else
            If GraidstrToTallast = Nothing Then
                GraidstrToTallast = "0"
            End If
            ' Same query as above without the month range.
            sql = "select  distinct personid ,TN_Type_PaternID" & _
                  " FROM TN_TrainPerson INNER JOIN" & _
                  " TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
                  " where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  personid  not in (" & GraidstrToTallast & ")" & _
                    "group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID   ,ftfy1,ftfy2,companyid      having(sum(Patern_Hour) >= 18 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 3 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ")"
        End If


        ' ds.Tables returns Nothing on the first run, and the empty Catch absorbs the resulting
        ' error; on later runs the old rows are cleared first.
        Try
            ds.Tables("Co3").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "Co3")
        ' Each row is one distinct person, so cc3 is the number of qualifying people.
        cc3 = ds.Tables("Co3").Rows.Count
        ' The totals start at zero here because the loop below only adds to them.
        menf3 = 0
        wof3 = 0
        bud3 = 0
        For Each row1 As DataRow In ds.Tables("Co3").Rows
            ' One lookup per qualifying person; every matching Pnt_person row adds to a count, so
            ' a person with two rows would be counted twice.
            sql = "select sexid from Pnt_person where  Pnt_person.personid = '" & row1.Item("personid") & "'  and Pnt_person.companyid = " & CompanyID & "   "
            Try
                ds.Tables("sim3").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "sim3")

            For Each row As DataRow In ds.Tables("sim3").Rows
                ' A sexid of 1 counts as male; any other value counts as female.
                If row.Item("sexid") = 1 Then
                    menf3 = menf3 + 1
                Else
                    wof3 = wof3 + 1
                End If
            Next
            If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
                ' Budgets are summed per training row, so a person on three courses adds three
                ' budgets. This query limits by month, year, training type and company.
                sql = "select sexid,Patern_Budget  from Pnt_person, TN_TrainPerson,TN_Patern__Course where datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "' and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and Pnt_person.personid = '" & row1.Item("personid") & "'  and TN_Patern__Course.patern_id = TN_TrainPerson.patern_id and TN_TrainPerson.personid = Pnt_person.personid  and TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1 and TN_Patern__Course.TN_Type_PaternID = 3 and TN_Patern__Course.companyid = " & CompanyID & "   "
            Else
                ' Year-only version of the budget query, used when no month range is set.
                sql = "select sexid,Patern_Budget  from Pnt_person, TN_TrainPerson,TN_Patern__Course where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  Pnt_person.personid = '" & row1.Item("personid") & "'  and TN_Patern__Course.patern_id = TN_TrainPerson.patern_id and TN_TrainPerson.personid = Pnt_person.personid  and TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1 and TN_Patern__Course.TN_Type_PaternID = 3 and TN_Patern__Course.companyid = " & CompanyID & "   "
            End If
            Try
                ds.Tables("sim3f").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "sim3f")
            ' Assigning Patern_Budget to an Integer converts it, so fractional budgets are
            ' rounded.
            Dim c As Integer

            For Each row3 As DataRow In ds.Tables("sim3f").Rows
                c = row3.Item("Patern_Budget")
                bud3 = c + bud3
            Next

        Next
        ' Only the person count is shown here; the sex counts and the budget total stay in fields.
        TextBox3.Text = cc3


    End Sub
    ''' <summary>
    ''' Unlike person3, this query has no GraidstrToTallast exclusion, so every qualifying person's
    ''' budget is included.
    ''' </summary>
    Private Sub person33()
        ' tf1 is set twice to the year after the selected one and is not read here.
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1

        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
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
            ' Each result row is one person and one qualifying course name, so a person who
            ' qualifies in two courses appears twice. The budget loop below adds each person's
            ' budgets only once.
            sql = "select  distinct  personid , sum(patern_hour) as ss ,patern_name,TN_Type_PaternID" & _
                   " FROM TN_TrainPerson INNER JOIN" & _
                    " TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID" & _
                    " where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  " & _
                     "  datepart(month , patern_date) >= '" & h1 & "'and " & _
                     " datepart(month , patern_date) <='" & h2 & "' and " & _
                     "TN_Patern__Course.TN_Type_PaternID = 3 " & _
                    " group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID   ,ftfy1,ftfy2,companyid" & _
                    "      having(sum(Patern_Hour) >= 18 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 3 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ")"
        Else
            ' Year-only version of the qualifying query, used when either month combo is blank.
            sql = "select  distinct  personid , sum(patern_hour) as ss ,patern_name,TN_Type_PaternID" & _
                          " FROM TN_TrainPerson INNER JOIN" & _
                           " TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID" & _
                           " where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' " & _
                            "and " & _
                            "TN_Patern__Course.TN_Type_PaternID = 3 " & _
                           " group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID   ,ftfy1,ftfy2,companyid" & _
                           "      having(sum(Patern_Hour) >= 18 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 3 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ")"
        End If


        Try
            ds.Tables("Co3").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "Co3")
        ' d starts at 0 and gathers the budgets of all qualifying people.
        Dim c, d As Integer
        Dim seen As New System.Collections.Generic.HashSet(Of String)
        For Each row1 As DataRow In ds.Tables("Co3").Rows
            ' HashSet.Add returns False for an ID already seen, so a person returned for two
            ' course names is priced only once.
            If Not seen.Add(row1.Item("personid").ToString()) Then Continue For
            ' This budget lookup filters by year only, even when a month range was chosen above.
            sql = "select sexid,Patern_Budget  from Pnt_person, TN_TrainPerson,TN_Patern__Course where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and      Pnt_person.personid = '" & row1.Item("personid") & "'  and TN_Patern__Course.patern_id = TN_TrainPerson.patern_id and TN_TrainPerson.personid = Pnt_person.personid  and TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1 and TN_Patern__Course.TN_Type_PaternID = 3 and TN_Patern__Course.companyid = " & CompanyID & "   "
            Try
                ds.Tables("sim3f").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "sim3f")
            For Each row3 As DataRow In ds.Tables("sim3f").Rows
                c = row3.Item("Patern_Budget")

                d = d + c
            Next
        Next
        ' Adds the b17 value of every type-3 course of the company in the selected year, whoever
        ' attended.
        sql = "select patern_id,b17  from TN_Patern__Course   where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1 and TN_Patern__Course.TN_Type_PaternID = 3 and TN_Patern__Course.companyid = " & CompanyID & "  "
        Try
            ds.Tables("sim3f").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "sim3f")
        Dim e, f As Integer
        For Each row3 As DataRow In ds.Tables("sim3f").Rows
            ' A b17 value that cannot convert, such as a database null, counts as 0.
            Try
                e = row3.Item("b17")
            Catch ex As Exception
                e = 0
            End Try

            f = e + f
        Next

        ' Worked example: people with budgets 1000 and 2000 give d = 3000, and courses with b17 of
        ' 500 and 300 give f = 800, so d becomes 3800.
        d = f + d
        Try
            ' The total reaches the report through formula 529 as the text "mixs = 3800". bud3 is
            ' assigned after it, so if setting the formula fails, bud3 keeps its old value.
            cry1.Formulas(529) = "mixs =  " & d & "   "
            bud3 = d
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Empty; calling it has no effect.
    ''' </summary>
    Private Sub gridcountlast()

    End Sub

End Class
