' A form that removes training-pattern rows from GridEX2 and saves the result to
' TN_Patern__Course. It also counts people by year and by training type. Delete handlers either
' empty the grid or drop the current row, then run gridcount and patenrsub. updatedata writes flag
' values back according to each Grid4 row's DataRowState. counttotal, person1 and person2 share
' the sql field and the ds/da pair: each builds a query, reloads a named table and writes its row
' count into a text box. person1 and person2 also share the ccmYear1 year and the h1/h2 month
' bounds.
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes every row from GridEX2, one current-row Delete per pass. The loop length comes from
    ''' the Grid4 table when b1 is "s", and from the grid's own row count otherwise.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim count, i As Integer
        If b1 = "s" Then
            Dim dr As DataRow
            ' Select() with no filter returns an array of all rows taken before the loop, so the
            ' number of passes stays fixed while rows are deleted.
            For Each dr In ds.Tables("Grid4").Select()
                ' Deleting is switched on only around the call and switched off again, so the grid
                ' accepts deletes only from this code.
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX2.Delete()
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
        Else
            ' The count is read once before looping because RowCount drops with each Delete; 5
            ' rows means exactly 5 deletions.
            count = GridEX2.RowCount
            For i = 1 To count
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX2.Delete()
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
        End If

        ' gridcount and patenrsub run after the deletions so they work on the reduced grid.
        gridcount()
        patenrsub()
    End Sub
    ''' <summary>
    ''' Deletes only the current grid row, then refreshes the same way Button6 does. Column3 is read
    ''' into a first, and any exception from that read is swallowed.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim a As Boolean
        Dim ex As System.Exception
        Try
            ' Appending "" turns Nothing or DBNull into an empty string, so a blank cell gives a =
            ' False instead of failing in Trim.
            If Trim(GridEX2.GetValue("Column3") & "") <> "" Then
                a = True
                If GridEX2.GetValue("Column3") = False Then
                    a = False
                End If
            Else
                a = False
            End If
        Catch ex
        End Try
        GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEX2.Delete()
        GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        gridcount()
        patenrsub()
    End Sub

    ''' <summary>
    ''' Saves grid changes by row state: a Deleted row resets ftfy1, ftfy2 and f12 to 0, and an
    ''' Added row sets them to 1, 1 and 2. Unchanged and Modified rows send nothing. Rows are
    ''' matched by Patern_Name, with single quotes doubled inside the literal.
    ''' </summary>
    Private Sub updatedata()
        cExecute = New connExecute
        For Each dr As DataRow In ds.Tables("Grid4").Rows
            If dr.RowState = DataRowState.Deleted Then

                ' A Deleted row has no Current version, so the name must come from
                ' DataRowVersion.Original or the read throws.
                sql = "Update  TN_Patern__Course set ftfy1 = 0 , ftfy2 = 0 ,f12 = 0 Where Patern_Name ='" & Replace(dr("Patern_Name", DataRowVersion.Original) & "", "'", "''") & "'  "
                cExecute.sqlStr = sql
                ' For every statement, the connection, transaction and execute calls run in this
                ' order.
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()


            ElseIf dr.RowState = DataRowState.Added Then

                sql = "Update  TN_Patern__Course set ftfy1 = 1 , ftfy2 = 1 , f12 = 2 where patern_Name = '" & Replace(dr("Patern_Name", DataRowVersion.Current) & "", "'", "''") & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()

            End If
        Next
        ' Shown after the loop even when no row was added or deleted.
        App.msgBoxNew.msgSaveComplete()
    End Sub

    ''' <summary>
    ''' Fills TextBox4 with c1 + c2. c1 counts people whose start year is at or before the selected
    ''' year, with ResignStatus 1. c2 counts people whose end year is the selected year or the next,
    ''' with ResignStatus 0. TextBox5 gets half of that total, truncated.
    ''' </summary>
    Private Sub counttotal()
        ' sql is emptied first so the "& sql &" splice inside the query adds nothing.
        sql = ""
        sql = "select personid from pnt_person where  " & sql & "" & _
              "   datepart(year,startdate) <=  '" & Me.ccmYear1.Value.Year & "'" & _
              "   and ResignStatus = 1 and companyid = " & CompanyID & "  "
        Try
            ' On the first run the table does not exist yet, so Clear fails on Nothing; the empty
            ' Catch lets GetDataset create the table.
            ds.Tables("counttotal").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "counttotal")
        Dim c1, c2 As Integer
        c1 = ds.Tables("counttotal").Rows.Count
        sql = ""
        Dim val3 As Integer
        Dim val4 As Integer
        val3 = Me.ccmYear1.Value.Year + 1
        sql = "select personid from pnt_person where  " & sql & "" & _
              " datepart(year , Enddate) >= '" & Me.ccmYear1.Value.Year & "'" & _
              "and datepart(year , Enddate) <='" & val3 & "' and ResignStatus = 0  and companyid = " & CompanyID & " "
        Try
            ds.Tables("counttotal2").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "counttotal2")
        c2 = ds.Tables("counttotal2").Rows.Count
        val3 = c1 + c2
        ' Fix truncates, so with c1 = 7 and c2 = 4 the total is 11 and the half is 5.
        val4 = Fix(val3 / 2)
        Me.TextBox4.Text = val3
        Me.TextBox5.Text = val4
    End Sub
    ''' <summary>
    ''' Any text change enables TextBox8 and both calendar combos; nothing here disables them again.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        Me.TextBox8.Enabled = True
        CalendarCombo1.Enabled = True
        CalendarCombo3.Enabled = True

    End Sub
    ''' <summary>
    ''' Counts people with a type-1 pattern course in the selected year into cc1 and TextBox1, then
    ''' calls gridcount22. A month range is applied only when RadioButton2 is checked and
    ''' MultiColumnCombo1 has text.
    ''' </summary>
    Private Sub person1()
        Me.tf1 = Me.ccmYear1.Value.Year
        tf1 = tf1 + 1
        sql = ""

        If RadioButton2.Checked = True Then
            ' pat4 runs before h1 and h2 are read in the month clause below.
            pat4()
            sql = ""
            '''''''''''เดือน'''''''''''
            If Me.MultiColumnCombo1.Text.Trim() <> "" Then
                ' The fragment ends in "and" so it chains onto the year condition that follows the
                ' where.
                sql = sql & "" & _
                          " DATEPART ( month  , TN_Patern__Course.Patern_Date  ) > = '" & h1 & "' " & _
                          " and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) < = '" & h2 & "'" & _
                          " and "
            End If
            ' Hours are summed per course, person and type, and a group counts only at 6 hours or
            ' more, with tmp_status = 1, type 1 and both flags set. DISTINCT then keeps a person once.
            sql = "select  distinct personid ,TN_Type_PaternID FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID where " & sql & " datepart(year , patern_date) = '" & Me.ccmYear1.Value.Year & "' " & _
                  " group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID  ,ftfy1,ftfy2 , companyid      " & _
                  "having(sum(Patern_Hour) >= 6 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 1 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ")"
        Else
            ' sql was cleared earlier, so this query has no month filter.
            sql = "select  distinct personid ,TN_Type_PaternID FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID where " & sql & " datepart(year , patern_date) = '" & Me.ccmYear1.Value.Year & "' " & _
                 " group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID  ,ftfy1,ftfy2 , companyid      " & _
                 "having(sum(Patern_Hour) >= 6 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 1 and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ")"
        End If
        Try
            ds.Tables("Co1").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "Co1")
        ' TextBox1 shows the number of qualifying people.
        cc1 = ds.Tables("Co1").Rows.Count
        TextBox1.Text = cc1
        gridcount22()
    End Sub
    ''' <summary>
    ''' Counts type-2 people in the selected year, leaving out those listed in GraidstrToTal, into
    ''' cc2 and TextBox2, then calls gridcount33. Both month combos must have text for the month
    ''' range to apply.
    ''' </summary>
    Private Sub person2()
        Me.tf1 = Me.ccmYear1.Value.Year
        tf1 = tf1 + 1

        If Me.mccSelect.Text <> "" And Me.MultiColumnCombo1.Text <> "" Then
            '''''''''''''''''''''''''''''''''''''' set month 
            Select Case Me.mccSelect.Value
                Case "มกราคม", "January"
                    Me.h1 = 1
                Case "กุมภาพันธ์", "February"
                    Me.h1 = 2
                Case "มีนาคม", "March"
                    Me.h1 = 3
                Case "เมษายน", "April"
                    Me.h1 = 4
                Case "พฤษภาคม", "May"
                    Me.h1 = 5
                Case "มิถุนายน", "June"
                    Me.h1 = 6
                Case "กรกฎาคม", "July"
                    Me.h1 = 7
                Case "สิงหาคม", "August"
                    Me.h1 = 8
                Case "กันยายน", "September"
                    Me.h1 = 9
                Case "ตุลาคม", "October"
                    Me.h1 = 10
                Case "พฤศจิกายน", "November"
                    Me.h1 = 11
                Case "ธันวาคม", "December"
                    Me.h1 = 12
            End Select
            Select Case Me.MultiColumnCombo1.Value
                Case "มกราคม", "January"
                    Me.h2 = 1
                Case "กุมภาพันธ์", "February"
                    Me.h2 = 2
                Case "มีนาคม", "March"
                    Me.h2 = 3
                Case "เมษายน", "April"
                    Me.h2 = 4
                Case "พฤษภาคม", "May"
                    Me.h2 = 5
                Case "มิถุนายน", "June"
                    Me.h2 = 6
                Case "กรกฎาคม", "July"
                    Me.h2 = 7
                Case "สิงหาคม", "August"
                    Me.h2 = 8
                Case "กันยายน", "September"
                    Me.h2 = 9
                Case "ตุลาคม", "October"
                    Me.h2 = 10
                Case "พฤศจิกายน", "November"
                    Me.h2 = 11
                Case "ธันวาคม", "December"
                    Me.h2 = 12
            End Select

            ' GraidstrToTal is placed as-is inside NOT IN (...), so it must already hold a list
            ' SQL accepts there.
            sql = "select  distinct personid ,TN_Type_PaternID FROM TN_TrainPerson INNER JOIN  TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID  where datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "' and datepart(year , patern_date) = '" & Me.ccmYear1.Value.Year & "' and  personid not in (" & GraidstrToTal & ")" & _
            "group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID  ,ftfy1,ftfy2 , companyid       " & _
            "having(sum(Patern_Hour) >= 6 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 2 and ftfy1 = 1 and ftfy2 = 1 and  companyid = " & CompanyID & ")"
        Else

            sql = "select  distinct personid ,TN_Type_PaternID FROM TN_TrainPerson INNER JOIN  TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID  where datepart(year , patern_date) = '" & Me.ccmYear1.Value.Year & "' and  personid not in (" & GraidstrToTal & ")" & _
            "group by  Patern_Name , Personid , tmp_status,TN_Type_PaternID  ,ftfy1,ftfy2 , companyid       " & _
            "having(sum(Patern_Hour) >= 6 And TN_TrainPerson.tmp_status = 1 And TN_Type_PaternID = 2 and ftfy1 = 1 and ftfy2 = 1 and  companyid = " & CompanyID & ")"
        End If
        Try
            ds.Tables("Co2").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "Co2")
        ' Distinct personid/type pairs are counted, so a person appears once per pattern type.
        cc2 = ds.Tables("Co2").Rows.Count
        TextBox2.Text = cc2
        gridcount33()
    End Sub


End Class
