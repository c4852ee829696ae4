''' <summary>
''' Loads a year window of training courses from TN_Patern__Course and lets the user move them
''' between a candidate grid (GridEX1) and a selected grid (GridEX2, bound to the "Grid4" table).
''' Saving writes flag columns back for each added or removed course. The window always runs from
''' the calendar year to the next year. GraidstrToTal is shared state: gridcount fills it with
''' quoted course names so getpatern and getpaterncombo can leave already-selected courses out.
''' gridcounte fills it with person ids, which person2 then uses. Separate buttons count qualifying
''' trainees by course type, and counttotal1 counts staff for the same year.
''' </summary>
Public Class FrmreportF1
    ''' <summary>
    ''' Its GetGroupCourse method fills the "TN_GroupCourse" table in ds that feeds the group combo.
    ''' </summary>
    Dim GetMasterData As New GetMasterData
    ''' <summary>
    ''' One shared DataSet holds every named table the form uses ("Grid4", "patern", "paterncombo",
    ''' "ppp1" and the rest), so each loader clears its own table before refilling it.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")
    Dim dan As New Mydata(adoConn, "")
    ''' <summary>
    ''' Trainee counts for course types 1, 2 and 3, set by person1, person2 and person3 and shown by
    ''' Button2.
    ''' </summary>
    Dim ppe1 As Integer
    Dim ppe2 As Integer
    Dim ppe3 As Integer
    Dim dapo As New Mydata(adoConn, "")
    Dim N As String
    Dim chktru As String
    Dim Graidstr1 As String
    Dim Graidstr2 As String
    ''' <summary>
    ''' Comma-separated list used inside SQL "not in (...)" clauses. Its contents depend on whether
    ''' gridcount or gridcounte ran last, so each reader must rebuild it first.
    ''' </summary>
    Dim GraidstrToTal As String
    ''' <summary>
    ''' dt_temp, dt_temp1 and dt_temp4 hold the name, hour and third-column values that Button27
    ''' reads from the current GridEX1 row.
    ''' </summary>
    Private dt_temp As String
    Private dt_temp1 As String
    Private dt_temp2 As String
    Private dt_temp3 As String
    Private dt_temp4 As String
    Dim b1 As String
    Dim sql2 As String
    ''' <summary>
    ''' Set to "S" only after a full load, so getpaterncombo stays idle while the form is still
    ''' loading.
    ''' </summary>
    Private chks55 As String
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dr As DataRow
        Dim D1 As Boolean = False
        'ถ้าช่องไม่ว่าง
        If Trim(GridEX2.GetValue("Column3") & "") <> "" Then
            D1 = True
            'เช็คค่า checkBox ถ้าเป็น false ให้ D1 = False
            If GridEX2.GetValue("Column3") = False Then D1 = False
        Else
            D1 = False
        End If

        ''ลบข้อมูลจาก Grid Janus
        GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEX2.Delete()
        GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        ' Removing a selected course changes the exclusion list, so it is rebuilt and the
        ' candidate grid reloaded; the removed course can reappear as a candidate.
        Call gridcount()
        Call getpatern()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If b1 = "s" Then
            For Each c As DataRow In ds.Tables("Grid4").Rows
                'ลบข้อมูลจาก Grid Janus
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX2.Delete()
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
        Else

            ' The count is captured before the loop because each Delete removes the current row
            ' and RowCount shrinks as the loop runs.
            Dim co As Integer = GridEX2.RowCount
            For i As Integer = 1 To co
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX2.Delete()
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
        End If

        ' With GridEX2 empty, gridcount leaves GraidstrToTal as "", so getpatern takes its branch
        ' without the "not in" filter and lists every candidate again.
        Call gridcount()
        Call getpatern()

    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim drow As DataRow
        Dim D1 As Boolean
        Dim dtables As DataTable
        Dim Countg As Integer = GridEX1.RowCount
        dtables = GridEX1.DataSource
        Try
            ' If GridEX1 has no current row these reads fail, the catch swallows the error, and
            ' the fields keep the values from the previous call.
            dt_temp = Trim(GridEX1.GetValue(0) & "")
            dt_temp1 = Trim(GridEX1.GetValue(1) & "")
            dt_temp4 = Trim(GridEX1.GetValue(2) & "")

        Catch ex As Exception

        End Try
        If dt_temp1 = "" Then
        Else
        End If
        ' The new row is Added in Grid4, so updatedata will set the flags for this course on the
        ' next save.
        drow = ds.Tables("Grid4").NewRow

        ' Blank cells become DBNull rather than empty strings, so typed Grid4 columns accept the
        ' row.
        If dt_temp4 = "" Then
            drow("Patern_ID") = DBNull.Value
        Else
            drow("Patern_ID") = dt_temp4
        End If

        If dt_temp1 = "" Then
            drow("Patern_Hour") = DBNull.Value
        Else
            drow("Patern_Hour") = dt_temp1
        End If

        If dt_temp = "" Then
            drow("Patern_Name") = DBNull.Value
        Else
            drow("Patern_Name") = dt_temp
        End If

        ds.Tables("Grid4").Rows.Add(drow)

        'ลบแถวที่เลือกใน Grid1

        GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        ' The moved row is removed from the candidate grid so it cannot be added twice.
        GridEX1.Delete()
        GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False

        GridEX2.Refetch()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dr As DataRow
        Dim D1 As Boolean

        If GridEX1.RowCount = 0 Then Exit Sub    ''ตรวจสอบว่า Grid มีข้อมูลหรือไม่

        Dim Countg As Integer = GridEX1.RowCount

        Dim dtables As DataTable = GridEX1.DataSource

        For Each row As DataRow In dtables.Rows
            ' Deleted rows are skipped because reading a field of a Deleted row throws.
            If Not row.RowState = DataRowState.Deleted Then
                dr = ds.Tables("Grid4").NewRow

                ' The candidate tables built by getpatern and getpaterncombo select no Patern_ID
                ' column, so this copy can throw; the catch leaves Patern_ID empty and the row is
                ' still added.
                Try
                    dr("Patern_ID") = row("Patern_ID")
                Catch ex As Exception

                End Try
                dr("Patern_Name") = row("Patern_Name")

                ds.Tables("Grid4").Rows.Add(dr)
            End If
        Next
        GridEX1.Refetch()
        ' Emptying the candidate table after copying leaves GridEX1 blank, so every course now
        ' appears only in the selected grid.
        dtables.Clear()

    End Sub
    Private Sub getgridjanus()
        ' Groups must load first, because getcourse filters courses by the group combo's value.
        Call getgroup()
        Call getcourse()
    End Sub
    Private Sub getgroup()
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo2.DataSource = ds.Tables("TN_GroupCourse")
    End Sub
    Private Sub getcourse()
        ' Val turns an empty or non-numeric combo value into 0, so the query returns no courses
        ' instead of failing.
        sql = "select *  from TN_Course Where Group_ID = '" & Val(MultiColumnCombo2.Value) & "' "
        Try
            ' The Try covers the first call, when the "TN_Course" table does not yet exist in ds.
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TN_Course")
        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub
    Private Sub getpatern()
        Dim i, i2, i3 As Integer
        Dim j As Date
        Dim n As Integer
        ' The window is the calendar year plus the next one; for 2024 the query keeps patern_date
        ' years 2024 and 2025.
        j = CalendarCombo1.Value
        n = j.Year
        n = n + 1
        ' GraidstrToTal is expected to hold quoted course names from gridcount here. An empty list
        ' takes the other branch, because "not in ()" is not valid SQL.
        If GraidstrToTal <> "" Then


            ' The d1, d2 and d3 columns are placeholders, filled per row in the loop below.
            ' "having count(*) = 1" keeps only name, pergg and hour combinations that occur once
            ' in the window.
            sql = "select  Patern_Name, count(*) ,pergg,Patern_Hour,'' as d1,convert(datetime,'2010-01-01') as d2,convert(datetime,'2010-01-01') as d3 from TN_Patern__Course  where    " & _
             "datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and " & _
             "datepart(year , patern_date) <='" & n & "' and   patern_name not in  (" & GraidstrToTal & ")" & _
             " group by   Patern_Name ,CompanyID,pergg,Patern_Hour  having count(*) = 1  and CompanyID = " & CompanyID & "  "
        Else
            sql = "select Patern_Name, count(*)  ,pergg,Patern_Hour,'' as d1,convert(datetime,'2010-01-01') as d2,convert(datetime,'2010-01-01') as d3  from TN_Patern__Course  where    " & _
                "datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and " & _
                "datepart(year , patern_date) <='" & n & "'    group by  Patern_Name ,CompanyID,pergg,Patern_Hour  having count(*) = 1  and CompanyID = " & CompanyID & "    "
        End If
        Try
            ds.Tables("patern").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "patern")
        For Each row1 As DataRow In ds.Tables("patern").Rows
            ' Apostrophes in the name are doubled so the value stays a valid SQL string literal.
            sql = "select * from TN_Patern__Course where patern_name  = '" & row1("patern_name").Replace("'", "''") & "' and  Patern_Hour = " & row1("Patern_Hour") & " and datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and datepart(year , patern_date) <='" & n & "' and CompanyID = " & CompanyID & "  "
            Try
                ds.Tables("test1").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "test1")
            ' When several detail rows match, each overwrites d1, d2 and d3, so the last row
            ' returned supplies the shown values.
            For Each row3 As DataRow In ds.Tables("test1").Rows
                row1("d2") = row3("Patern_date")
                row1("d3") = row3("Patern_end")

                row1("d1") = row3("Patern_n")
            Next


        Next


        GridEX1.DataSource = ds.Tables("patern")

    End Sub
    Private Sub gridperson()

        Dim co As Integer = GridEX1.RowCount
        Dim dtables As DataTable = GridEX1.DataSource
        Dim i As Integer
        ' The grid cursor moves in step with the table rows, so SetValue below writes to the grid
        ' row that matches the current DataRow.
        GridEX1.MoveFirst()
        For Each row As DataRow In dtables.Rows

            ' The query joins trainees to courses by Patern_ID and counts every trainee linked to
            ' any course row with this name in the company, whatever its year.
            sql = "select personid " & _
            " from TN_TrainPerson,TN_Patern__Course " & _
            "where TN_Patern__Course.companyid =  " & CompanyID & _
                " and  " & _
                "TN_Patern__Course.patern_id = TN_TrainPerson.patern_id and  patern_Name = '" & Replace(row("patern_Name") & "", "'", "''") & "' "

            Try
                ds.Tables("gperson1").Clear()
            Catch ex As Exception
            End Try

            Try
                dan.GetDataset(ds, sql, "gperson1")
                i = ds.Tables("gperson1").Rows.Count
                ' pergg receives the number of trainee rows found, for example 12 links gives 12.
                row("pergg") = i

                sql = "select patern_hour from  TN_Patern__Course where patern_name = '" & Replace(row("patern_Name") & "", "'", "''") & "'  and companyid = " & CompanyID & " "

                Try
                    ds.Tables("htrn").Clear()
                Catch ex As Exception

                End Try
                dan.GetDataset(ds, sql, "htrn")
                ' Column2 takes the hour of the first matching course row. With no matching row,
                ' Rows(0) throws and the catch skips this step.
                GridEX1.SetValue("Column2", ds.Tables("htrn").Rows(0)(0))
                GridEX1.MoveNext()
            Catch ex As Exception

            End Try
        Next
        ' Commits the values set through the grid back to its bound table.
        GridEX1.UpdateData()

    End Sub
    Private Sub person1()
        Dim i As Integer
        Dim j As Date
        Dim n As Integer
        j = CalendarCombo1.Value
        n = j.Year
        n = n + 1

        ' Counts distinct trainees who have a type-1 course of at least 6 hours in the window,
        ' with tmp_status, ftfy1 and ftfy2 all equal to 1. The HAVING tests can filter on these
        ' columns because each is in the GROUP BY list.
        sql = "select  distinct personid" & _
            " FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON " & _
            "TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID" & _
            " where   datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and datepart(year , patern_date) <='" & n & "' group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID " & _
            " ,ftfy1,ftfy2 , companyid ,Patern_Hour     having Patern_Hour >= 6 And TN_TrainPerson.tmp_status = 1 And" & _
            " TN_Type_PaternID = 1 and ftfy1 = 1 and " & _
            "ftfy2 = 1 and companyid = " & CompanyID & "  "

        Try
            ds.Tables("ppp1").Clear()
        Catch ex As Exception
        End Try

        dapo.GetDataset(ds, sql, "ppp1")

        ppe1 = ds.Tables("ppp1").Rows.Count
        ' The type-1 trainee ids are turned into an exclusion list so person2 does not count the
        ' same people again.
        Call gridcounte()

    End Sub
    Private Sub gridcounte()
        ' j counts rows from 1; once it reaches the row count the current row is the last, and it
        ' gets no trailing comma.
        Dim j As Integer = 1
        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        For Each row As DataRow In ds.Tables("ppp1").Rows

            Graidstr1 = ""
            If j >= ds.Tables("ppp1").Rows.Count Then

                ' Ids are added without quotes, for example rows 5, 8 and 9 give "5,8,9". No rows
                ' gives "".
                Graidstr1 = row("personid")
                GraidstrToTal = GraidstrToTal & Graidstr1
            Else

                Graidstr1 = row("personid") & ","
                GraidstrToTal = GraidstrToTal & Graidstr1
            End If
            j = j + 1
        Next
    End Sub
    Private Sub person2()
        Dim i As Integer
        Dim j As Date
        Dim n As Integer
        j = CalendarCombo1.Value
        n = j.Year
        n = n + 1
        ' This relies on person1 having just run gridcounte. Type-2 trainees who already counted
        ' as type 1 are left out, so each person is counted at most once.
        If GraidstrToTal = "" Then
            sql = "select  distinct personid" & _
         " FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON " & _
         "TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID  " & _
         " where  datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and datepart(year , patern_date) <='" & n & "' group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID " & _
         " ,ftfy1,ftfy2 , companyid ,Patern_Hour     having Patern_Hour >= 6 And TN_TrainPerson.tmp_status = 1 And" & _
         " TN_Type_PaternID = 2 and ftfy1 = 1 and " & _
         "ftfy2 = 1 and companyid = " & CompanyID & "  "
        Else
            sql = "select  distinct personid" & _
            " FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON " & _
            "TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID  " & _
            " where   datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and datepart(year , patern_date) <='" & n & "' and  personid not in (" & GraidstrToTal & ") group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID " & _
            " ,ftfy1,ftfy2 , companyid ,Patern_Hour     having Patern_Hour >= 6 And TN_TrainPerson.tmp_status = 1 And" & _
            " TN_Type_PaternID = 2 and ftfy1 = 1 and " & _
            "ftfy2 = 1 and companyid = " & CompanyID & " "

        End If

        Try
            ds.Tables("ppp2").Clear()
        Catch ex As Exception
        End Try

        dapo.GetDataset(ds, sql, "ppp2")

        ppe2 = ds.Tables("ppp2").Rows.Count
    End Sub
    Private Sub person3()
        Dim i As Integer
        Dim j As Date
        Dim n As Integer
        j = CalendarCombo1.Value
        n = j.Year
        n = n + 1
        ' Type 3 needs at least 18 hours. The subquery first leaves out anyone who qualifies
        ' through any other type with at least 6 hours, so this count does not overlap ppe1 or
        ' ppe2.
        sql = "select  distinct personid" & _
            " FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON " & _
            "TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID" & _
            " where   datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and datepart(year , patern_date) <='" & n & "' and  " & _
            "personid not in (select  distinct personid  FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON " & _
            "TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID where datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "' and datepart(year , patern_date) <= '" & n & "' group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID  " & _
            ",ftfy1,ftfy2 , companyid ,Patern_Hour     having Patern_Hour >= 6 And TN_TrainPerson.tmp_status = 1 And " & _
            "TN_Type_PaternID <> 3 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " ) group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID  " & _
            ",ftfy1,ftfy2 , companyid ,Patern_Hour     having Patern_Hour >= 18 And TN_TrainPerson.tmp_status = 1 And " & _
            "TN_Type_PaternID = 3 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " "

        Try
            ds.Tables("ppp3").Clear()
        Catch ex As Exception
        End Try

        dapo.GetDataset(ds, sql, "ppp3")

        ppe3 = ds.Tables("ppp3").Rows.Count
    End Sub
    Private Sub gridcount()

        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        ' The loop walks GridEX2 from its first row and reads column 0 of each row as the course
        ' name.
        GridEX2.MoveFirst()
        For i As Integer = 1 To GridEX2.RowCount

            Graidstr1 = ""
            If i >= GridEX2.RowCount Then

                ' Names are quoted and apostrophes doubled, so rows A and O'Neil give
                ' "'A','O''Neil'", ready for a "not in" clause.
                Graidstr1 = "'" & Replace(GridEX2.GetValue(0) & "", "'", "''") & "'"
                GraidstrToTal = GraidstrToTal & Graidstr1
            Else

                Graidstr1 = "'" & Replace(GridEX2.GetValue(0) & "", "'", "''") & "'" & ","
                GraidstrToTal = GraidstrToTal & Graidstr1
            End If
            GridEX2.MoveNext()
        Next

    End Sub
    Private Sub counttotal1()
        Dim t1, t2, t3, j, j2 As Integer
        Dim k, s As Date
        j = CalendarCombo1.Value.Year
        ' j becomes the next year, the upper end of the window used for end dates.
        j = CalendarCombo1.Value.Year + 1
        ' t1 counts people who started in or before the calendar year and have ResignStatus 1.
        sql = "select personid from pnt_person where " & _
        "datepart(year,startdate) <=  '" & CalendarCombo1.Value.Year & "' and ResignStatus = 1 and companyid = " & CompanyID & ""
        Try
            ds.Tables("counttotal").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "counttotal")
        t1 = ds.Tables("counttotal").Rows.Count

        ' t2 counts people whose end date falls in the year window and who have ResignStatus 0.
        sql = "select personid from pnt_person where " & _
        "datepart(year , Enddate) >= '" & CalendarCombo1.Value.Year & "'" & _
        "and datepart(year , Enddate) <='" & j & "'" & _
        " and ResignStatus = 0  " & _
        "and companyid = " & CompanyID & " "

        Try
            ds.Tables("counttotal2").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "counttotal2")
        t2 = ds.Tables("counttotal2").Rows.Count

        t3 = t1 + t2
        ' Fix truncates the half toward zero, so a total of 45 shows 22 in TextBox5.
        j2 = CInt(Fix(t3 / 2))
        TextBox4.Text = t3
        TextBox5.Text = j2
    End Sub

    Private Sub getgrid4()
        Dim i As Integer
        Dim j As Date
        Dim n As Integer
        j = CalendarCombo1.Value
        n = j.Year
        n = n + 1

        ' The selected grid is rebuilt from rows already flagged f12 = 1 in the window, which are
        ' the courses saved as selected by updatedata.
        sql = "select * from TN_Patern__Course where f12 = 1  and " & _
        " CompanyID = " & CompanyID & " and  datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and datepart(year , patern_date) <='" & n & "'  "
        Try
            ds.Tables("Grid4").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Grid4")
        GridEX2.DataSource = ds.Tables("Grid4")

    End Sub
    ''' <summary>
    ''' Saves the selection by setting or clearing flags on TN_Patern__Course, matched on
    ''' Patern_Name within the company, so every row with that name is changed whatever its year. Only
    ''' Added and Deleted rows are written. Modified and Unchanged rows are skipped. The saved state
    ''' is then accepted, so a course removed after a save is cleared by the next save.
    ''' </summary>
    Private Sub updatedata()
        Dim dr As DataRow
        Dim result As Integer
        cExecute = New connExecute
        For Each dr In ds.Tables("Grid4").Rows
            If dr.RowState = DataRowState.Deleted Then
                ' A Deleted row can only be read through its Original version; reading the current
                ' version would throw.
                sql2 = "Update  TN_Patern__Course set ftfy1 = 0 , ftfy2 = 0 , f12 = 0 Where Patern_Name ='" & Replace(dr("Patern_Name", DataRowVersion.Original) & "", "'", "''") & "' and CompanyID = " & CompanyID
                cExecute.sqlStr = sql2
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
            ElseIf dr.RowState = DataRowState.Added Then
                sql = "Update  TN_Patern__Course set ftfy1 = 1 , ftfy2 = 1,f12 = 1 where patern_Name = '" & Replace(dr("Patern_Name", DataRowVersion.Current) & "", "'", "''") & "' and CompanyID = " & CompanyID
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
            End If
        Next
        ds.Tables("Grid4").AcceptChanges()
        App.msgBoxNew.msgSaveComplete()
    End Sub

    Private Sub FrmreportF1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CalendarCombo1.Value = Today
        ccmYear1.Value = Now

        ' The order matters. GridEX2 must be bound before gridcount reads it, the exclusion list
        ' must exist before getpatern, and getpatern must set GridEX1's source before gridperson
        ' walks it.
        Call getgrid4()
        Call gridcount()
        Call getpatern()
        Call gridperson()
        Call getgridjanus()
        Call counttotal1()
        chks55 = "S"
    End Sub
    Private Sub MultiColumnCombo2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo2.ValueChanged
        Call getcourse()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call updatedata()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' person1 must run before person2 because it builds the id list that person2 excludes.
        ' TextBox6 shows the sum of the three counts.
        Call person1()
        Call person2()
        Call person3()
        TextBox1.Text = ppe1
        TextBox2.Text = ppe2
        TextBox3.Text = ppe3
        Dim t4 As Integer = ppe1 + ppe2 + ppe3
        TextBox6.Text = t4
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub getpaterncombo()
        ' While chks55 is not "S" (during Load or Button7), this returns before doing anything.
        If chks55 <> "S" Then Exit Sub
        ' The list is rebuilt here because Button2 may have replaced it with person ids.
        Call gridcount()
        Dim j As Date
        Dim n As Integer
        j = CalendarCombo1.Value
        n = j.Year
        n = n + 1
        If GraidstrToTal = "" Then
            ' Works like getpatern, but only for the course chosen in MccCourse, and without the
            ' hour and date columns.
            sql = "select Patern_Name, count(*) ,pergg from TN_Patern__Course  where    " & _
               "datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'and " & _
               "datepart(year , patern_date) <='" & n & "' and    Course_ID ='" & Val(MccCourse.Value) & "'" & _
               "  group by  Patern_Name ,CompanyID,pergg  having count(*) = 1  and CompanyID = " & CompanyID & "  "

        Else
            sql = "select Patern_Name, count(*) ,pergg from TN_Patern__Course  where   datepart(year , patern_date) >= '" & CalendarCombo1.Value.Year & "'" & _
                 "and datepart(year , patern_date) <='" & n & "' and   Course_ID ='" & Val(MccCourse.Value) & "' and patern_name not in  (" & GraidstrToTal & ")" & _
                 " group by  Patern_Name ,CompanyID,pergg  having count(*) = 1  and CompanyID = " & CompanyID & "  "
        End If
        Try
            ds.Tables("paterncombo").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "paterncombo")
        If chks55 <> "S" Then
        Else


            GridEX1.DataSource = ds.Tables("paterncombo")
        End If
    End Sub

    Private Sub MccCourse_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MccCourse.ValueChanged
        Call getpaterncombo()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim f3 As Form = New Frmsuppatern
        f3.StartPosition = FormStartPosition.CenterParent
        ' Frmsuppatern is shown modally, so this handler waits until that form closes.
        f3.ShowDialog()

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Clearing the flag before reloading stops getpaterncombo from running while getgridjanus
        ' repopulates the course combo.
        chks55 = ""
        Call getgrid4()
        Call gridcount()
        Call getpatern()
        Call gridperson()
        Call getgridjanus()
        Call counttotal1()
        ' As at Load, chks55 is "" while loading, so a course-combo change raised by getgridjanus
        ' does not replace GridEX1.
        chks55 = "S"
    End Sub

    Private Sub GridEX2_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX2.FormattingRow

        ' Only data rows are checked; header and other row types are left alone.
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' One count query runs for each record row every time the grid formats it, across all
            ' years of the company's course rows.
            Dim ss As String = " select count(*) from TN_Patern__Course   where patern_name =     '" & Replace(e.Row.Cells("Column1").Value & "", "'", "''") & "' and companyid = " & CompanyID & ""
            Try
                ds.Tables("66p").Clear()
            Catch ex As Exception
            End Try
            Try
                da.GetDataset(ds, ss, "66p")
                ' A count above 1 means more than one batch of this course name exists, so the
                ' name turns blue and gets a warning tooltip. Query failures leave the default
                ' format.
                If ds.Tables("66p").Rows(0)(0) > 1 Then
                    Dim tmpFormatStyle As Janus.Windows.GridEX.GridEXFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                    tmpFormatStyle.ForeColor = Color.Blue
                    e.Row.Cells("Column1").FormatStyle = tmpFormatStyle
                    e.Row.Cells("Column1").ToolTipText = "เป็นหลักสูตรที่มีรุ่นเพิ่มมาใหม่แล้ว  ถ้าจะนำส่งรุ่นที่เหลือต้องโยนไป!!!"
                End If
            Catch ex As Exception
            End Try


        End If
    End Sub

End Class
