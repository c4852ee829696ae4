' Gathers figures for a report and writes them as "name = value" strings into numbered
' cry1.Formulas slots. gridcount22 and gridcount33 each walk a person table (Co1 or Co2), build a
' comma-joined list of person ids, count sexid 1 against all other sexid values with one lookup
' per person, and total course budgets. formall sets check-mark slots from the check boxes, copies
' text boxes, calls helper routines in a fixed order and counts course names. All these methods
' share the dataset ds, whose named tables are cleared and refilled as scratch space, along with
' form-level counters and strings. Queries narrow to the months h1..h2 only when both mccSelect
' and MultiColumnCombo1 have text.
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills menf2, wof2, GraidstrToTal2 and GraidstrToTallast from table Co2, then totals column
    ''' b17 of the type-2 courses into bud2 and formula 599.
    ''' </summary>
    Private Sub gridcount33()


        menf2 = 0
        wof2 = 0
        Dim intcount22 As Integer


        Graidstr1 = ""
        Graidstr2 = ""

        intcount22 = ds.Tables("Co2").Rows.Count

        ' An empty table clears GraidstrToTal2, bud2 and formula 599 before returning.
        If intcount22 = 0 Then
            GraidstrToTal2 = Nothing
            bud2 = 0
            cry1.Formulas(599) = "ins =  " & bud2 & "   "
            GraidstrToTallast = ""
            Exit Sub
        End If
        Dim i As Integer = 1
        Dim dr As DataRow
        Dim dr33 As DataRow
        Dim dr3 As DataRow
        menf2 = 0
        wof2 = 0

        bud2 = 0

        Dim bud33 As Double
        Dim intb16_2 As Integer
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1
        GraidstrToTal2 = Nothing
        For Each dr In ds.Tables("Co2").Rows

            ' The last row gets no trailing comma, so ids 7, 9 and 12 give "7,9,12".
            If i = intcount22 Then
                Graidstr2 = dr.Item("personid") & ""
                GraidstrToTal2 = GraidstrToTal2 + Graidstr2
            Else
                Graidstr2 = dr.Item("personid") & ","
                GraidstrToTal2 = GraidstrToTal2 + Graidstr2
            End If


            ' The id has its single quotes doubled to fit inside the quoted SQL literal. A person
            ' with no Pnt_person row adds to neither counter, and a person with several rows is
            ' counted once per row.
            sql = "select sexid  from Pnt_person where  Pnt_person.personid = '" & (dr.Item("personid") & "").Replace("'", "''") & "' "


            ' The first time through there is no sim2 table, so Tables("sim2") gives Nothing and
            ' Clear throws; the empty Catch lets the fill go ahead.
            Try
                ds.Tables("sim2").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "sim2")

            For Each dr3 In ds.Tables("sim2").Rows
                ' Only sexid 1 counts toward menf2, and every other value counts toward wof2.
                If dr3.Item("sexid") = 1 Then
                    menf2 = menf2 + 1

                Else
                    wof2 = wof2 + 1

                End If

            Next
            i = i + 1

        Next


        ' With both combos filled, only months h1 through h2 are kept, so h1 = 3 and h2 = 6 covers
        ' March to June; h1 greater than h2 matches no rows and leaves bud2 at 0.
        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then


            sql = "select patern_id,b17,Patern_Budget  from TN_Patern__Course where datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "' and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1 and TN_Patern__Course.TN_Type_PaternID = 2 and TN_Patern__Course.companyid = " & CompanyID & " "

        Else
            sql = "select patern_id,b17,Patern_Budget  from TN_Patern__Course where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1 and TN_Patern__Course.TN_Type_PaternID = 2 and TN_Patern__Course.companyid = " & CompanyID & " "


        End If


        Try
            ds.Tables("sim3f").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "sim3f")

        For Each dr33 In ds.Tables("sim3f").Rows
            ' CInt rounds, and a null or non-numeric b17 throws and counts as 0, so values 3, null
            ' and "4.6" add up to 8.
            Try
                intb16_2 = CInt(dr33.Item("b17"))
            Catch ex As Exception
                intb16_2 = 0
            End Try

            bud33 = intb16_2 + bud33

        Next

        bud2 = bud2 + bud33
        cry1.Formulas(599) = "ins =  " & bud2 & "   "
        GraidstrToTallast = ""
        ' The Co2 id list is kept in GraidstrToTallast only after a non-empty run; an empty Co2
        ' leaves GraidstrToTallast as "".
        GraidstrToTallast = GraidstrToTal2

    End Sub
    ''' <summary>
    ''' Fills menf1, wof1 and GraidstrToTal from Co1, and sums into bud the Patern_Budget of every
    ''' course each listed person is linked to in TN_TrainPerson.
    ''' </summary>
    Private Sub gridcount22()


        menf1 = 0
        wof1 = 0
        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        Dim intcount22 As Integer
        intcount22 = ds.Tables("Co1").Rows.Count
        ' bud is reset only after this check, so an empty Co1 leaves bud at its earlier value and
        ' GraidstrToTal at "0".
        If intcount22 = 0 Then

            GraidstrToTal = "0"
            Exit Sub
        End If
        Dim i As Integer = 1
        Dim dr As DataRow
        Dim dr3 As DataRow
        Dim dr4 As DataRow
        Dim intb16_2 As Double

        menf1 = 0
        wof1 = 0
        bud = 0
        For Each dr In ds.Tables("Co1").Rows

            If i = intcount22 Then
                Graidstr1 = dr.Item("personid") & ""
                GraidstrToTal = GraidstrToTal + Graidstr1
            Else
                Graidstr1 = dr.Item("personid") & ","
                GraidstrToTal = GraidstrToTal + Graidstr1
            End If


            sql = "select sexid  from Pnt_person where  Pnt_person.personid = '" & (dr.Item("personid") & "").Replace("'", "''") & "'  "


            Try
                ds.Tables("sim1").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "sim1")

            For Each dr3 In ds.Tables("sim1").Rows
                If dr3.Item("sexid") = 1 Then
                    menf1 = menf1 + 1

                Else
                    wof1 = wof1 + 1

                End If

            Next

            tf1 = ccmYear1.Value.Year
            tf1 = tf1 + 1

            ' The sum runs over person-course pairs, so a course with budget 100 shared by two
            ' listed persons adds 200. This query filters on the year and the ftfy flags but not
            ' on company, course type or month range.
            sql = "select sexid,Patern_Budget  from Pnt_person, TN_TrainPerson,TN_Patern__Course where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and    Pnt_person.personid = '" & (dr.Item("personid") & "").Replace("'", "''") & "'  and TN_Patern__Course.patern_id = TN_TrainPerson.patern_id and TN_TrainPerson.personid = Pnt_person.personid and TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1   "


            Try
                ds.Tables("sim1f").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "sim1f")

            For Each dr4 In ds.Tables("sim1f").Rows

                ' An empty budget adds nothing.
                If (dr4.Item("Patern_Budget") & "") <> "" Then
                    ' CDbl keeps fractions, unlike the CInt used for b17 in gridcount33.
                    intb16_2 = CDbl(dr4.Item("Patern_Budget"))

                    bud = bud + intb16_2
                End If

            Next

            i = i + 1
        Next

    End Sub
    ''' <summary>
    ''' Runs updatedata before patenrsub.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        updatedata()

        patenrsub()


    End Sub

    ''' <summary>
    ''' The same cc1 + cc2 + cc3 value goes to TextBox6 and to totalall, which formall later writes
    ''' to slot 35 as con8.
    ''' </summary>
    Private Sub personaa()
        TextBox6.Text = cc1 + cc2 + cc3

        totalall = cc1 + cc2 + cc3
    End Sub




    ''' <summary>
    ''' personaa comes after person1 to person3 so that it reads cc1..cc3 as those calls leave them.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Button4.Enabled = True
        person1()
        person2()
        person3()
        personaa()
        person33()
        Button12.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds every report formula from the form's controls and from queries, and calls
    ''' counttotal1, menwototal, patmw, budtt1 and pat4 before it reads the values each one sets.
    ''' </summary>
    Private Sub formall()

        Dim strpa As String
        If CheckBox10.Checked = True Then
            cry1.Formulas(600) = "A1 =  'X'   "
            cry1.Formulas(603) = "A3 =  ''   "

        Else

            cry1.Formulas(600) = "A1 =  ''   "
            cry1.Formulas(603) = "A3 =  'X'   "

        End If


        ' This block overwrites the CheckBox10 result, so CheckBox11 decides: checked marks A3,
        ' unchecked marks A1, and only when both are unchecked are both blank. With both checked,
        ' A3 gets the X.
        If CheckBox11.Checked = True Then
            cry1.Formulas(600) = "A1 =  ''   "
            cry1.Formulas(603) = "A3 =  'X'   "
        Else
            cry1.Formulas(600) = "A1 =  'X'   "
            cry1.Formulas(603) = "A3 =  ''   "

        End If

        If CheckBox11.Checked = False And CheckBox10.Checked = False Then
            cry1.Formulas(600) = "A1 =  ''   "
            cry1.Formulas(603) = "A3 =  ''   "

        End If

        If CheckBox12.Checked = True Then
            cry1.Formulas(602) = "A2 =  'X'   "
            cry1.Formulas(604) = "A4 =  ''   "
        Else
            cry1.Formulas(604) = "A4 =  'X'   "
            cry1.Formulas(602) = "A2 =  ''   "
        End If
        ' CheckBox13 overrides CheckBox12 the same way: checked marks A4, otherwise A2 is marked,
        ' and the next block clears both when neither box is checked.
        If CheckBox13.Checked = True Then
            cry1.Formulas(604) = "A4 =  'X'   "
            cry1.Formulas(602) = "A2 =  ''   "
        Else
            cry1.Formulas(602) = "A2 =  'X'   "
            cry1.Formulas(604) = "A4 =  ''   "
        End If
        If CheckBox12.Checked = False And CheckBox13.Checked = False Then

            cry1.Formulas(602) = "A2 =  ''   "
            cry1.Formulas(604) = "A4 =  ''   "

        End If
        If CheckBox12.Checked = False And CheckBox13.Checked = False And CheckBox11.Checked = False And CheckBox10.Checked = False Then
            cry1.Formulas(604) = "A4 =  ''   "
            cry1.Formulas(602) = "A2 =  ''   "
            cry1.Formulas(603) = "A3 =  ''   "
            cry1.Formulas(600) = "A1 =  ''   "
        End If


        ' Text goes inside single quotes in the formula, so each quote in it is doubled, and
        ' O'Neil becomes 'O''Neil'.
        cry1.Formulas(11) = "wa1 =  '" & TextBox8.Text.Replace("'", "''") & "'   "

        ' ToLongDateString follows the current culture, so the printed date format depends on the
        ' machine's regional settings.
        cry1.Formulas(12) = "df =  '" & CalendarCombo3.Value.ToLongDateString & "'   "

        cry1.Formulas(13) = "de =  '" & CalendarCombo1.Value.ToLongDateString & "'   "

        cry1.Formulas(14) = "hon1 =  '" & TextBox21.Text.Replace("'", "''") & "'   "

        cry1.Formulas(15) = "hon2 =  '" & CalendarCombo2.Value.ToLongDateString & "'   "

        cry1.Formulas(16) = "hon3 =  '" & TextBox20.Text.Replace("'", "''") & "'   "

        cry1.Formulas(17) = "ten1 =  '" & TextBox19.Text.Replace("'", "''") & "'   "

        cry1.Formulas(18) = "ten2 =  '" & TextBox18.Text.Replace("'", "''") & "'   "

        cry1.Formulas(19) = "ten3 =  '" & TextBox17.Text.Replace("'", "''") & "'   "

        cry1.Formulas(20) = "ten4 =  '" & TextBox16.Text.Replace("'", "''") & "'   "

        cry1.Formulas(21) = "ten5 =  '" & TextBox15.Text.Replace("'", "''") & "'   "

        cry1.Formulas(22) = "ten6 =  '" & TextBox10.Text.Replace("'", "''") & "'   "

        cry1.Formulas(23) = "ten7 =  '" & TextBox11.Text.Replace("'", "''") & "'   "

        cry1.Formulas(24) = "ten8 =  '" & TextBox12.Text.Replace("'", "''") & "'   "

        cry1.Formulas(25) = "ten9 =  '" & TextBox13.Text.Replace("'", "''") & "'   "

        cry1.Formulas(26) = "ten10 =  '" & TextBox14.Text.Replace("'", "''") & "'   "

        cry1.Formulas(27) = "adin =  '" & TextBox9.Text.Replace("'", "''") & "'   "

        cry1.Formulas(28) = "con1 =  '" & TextBox22.Text.Replace("'", "''") & "'   "

        cry1.Formulas(29) = "con2 =  '" & TextBox23.Text.Replace("'", "''") & "'   "

        cry1.Formulas(30) = "con3 =  '" & TextBox24.Text.Replace("'", "''") & "'   "

        cry1.Formulas(31) = "con4 =  '" & TextBox7.Text.Replace("'", "''") & "'   "


        cry1.Formulas(398) = "kl1 =  '" & TextBox27.Text.Replace("'", "''") & "'   "
        cry1.Formulas(98) = "kl2 =  '" & TextBox25.Text.Replace("'", "''") & "'   "
        cry1.Formulas(996) = "kl3 =  '" & TextBox26.Text.Replace("'", "''") & "'   "

        ' Slots 32 to 35 are written after counttotal1 so that they use the td2, men and wo values
        ' it leaves.
        counttotal1()


        cry1.Formulas(32) = "con5 =  '" & td2 & "'   "
        cry1.Formulas(33) = "con6 =  '" & men & "'   "
        cry1.Formulas(34) = "con7 =  '" & wo & "'   "
        cry1.Formulas(35) = "con8 =  '" & totalall & "'   "
        menwototal()
        cry1.Formulas(36) = "con9 =  '" & mto & "'   "
        cry1.Formulas(37) = "con10 =  '" & wto & "'   "
        patmw()
        cry1.Formulas(39) = "con12 =  '" & oir2 & "'   "
        budtt1()
        ' con13 is written without quotes, so budtt goes in as a number, while the other con slots
        ' hold quoted text.
        cry1.Formulas(40) = "con13 =  " & budtt & "   "

        cry1.Formulas(850) = "Moo =  '" & TextBox29.Text.Replace("'", "''") & "'   "
        pat4()

        ' Counts the distinct course names of every type except 1, with the same year, company,
        ' flag and optional month filters used elsewhere.
        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then


            sql = "select distinct Patern_Name  from TN_Patern__Course where  datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "'  and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Type_PaternID  <> 1"


        Else
            sql = "select distinct Patern_Name  from TN_Patern__Course where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Type_PaternID <> 1 "

        End If
        Try
            ds.Tables("patmw").Clear()
        Catch ex As Exception

        End Try
        oir2 = 0
        ' If the query fails, the empty Catch leaves slots 5466 and 38 as they were and kki at its
        ' earlier value.
        Try

            da.GetDataset(ds, sql, "patmw")
            kki = ds.Tables("patmw").Rows.Count

            cry1.Formulas(5466) = "nin =  " & kki & "   "

            cry1.Formulas(38) = "con11 =  '" & kki & "'   "
        Catch ex As Exception
        End Try


        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then


            ' The second query narrows to type 3 and refills patmw, replacing the first result.
            sql = "select distinct Patern_Name  from TN_Patern__Course where  datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "'  and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Type_PaternID  = 3"


        Else
            sql = "select distinct Patern_Name  from TN_Patern__Course where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Type_PaternID  = 3"

        End If
        Try
            ds.Tables("patmw").Clear()
        Catch ex As Exception

        End Try
        oir2 = 0
        Try

            da.GetDataset(ds, sql, "patmw")
            Dim intpat1 As Double
            intpat1 = kki
            kki = ds.Tables("patmw").Rows.Count

            ' nout is the number of distinct type-3 names. Slots 3899 and 3897 are written only
            ' when that number is nonzero, and are otherwise left as they were.
            cry1.Formulas(555) = "nout =  " & kki & "   "
            ' intpat1 keeps the earlier nin count before kki is overwritten. When any type-3 names
            ' exist, con11 stays nin, which already counts them (nin 5 and nout 2 give 5).
            If kki <> 0 Then
                kki = intpat1
                cry1.Formulas(3899) = "con11 =  '" & kki & "'   "
                cry1.Formulas(3897) = "chktt1 =  'X'   "

            End If

        Catch ex As Exception
        End Try



        Dim dr1 As DataRow
        ' patmw now holds the rows of the TN_Type_PaternID = 3 query, because the second fill
        ' replaced the first. Each name rewrites formula 556 with the running sum, so the report
        ' keeps the total for all names. This count covers the whole year and ignores the month
        ' range and the ftfy flags.
        For Each dr1 In ds.Tables("patmw").Rows

            sql = "select * from TN_Patern__Course   where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  Patern_Name = '" & (dr1.Item("Patern_Name") & "").Replace("'", "''") & "' and companyid = " & CompanyID & " and TN_Type_PaternID  = 3"


            Try
                ds.Tables("oiuff").Clear()
            Catch ex As Exception

            End Try

            Try
                da.GetDataset(ds, sql, "oiuff")
                oir = ds.Tables("oiuff").Rows.Count
                oir2 = oir + oir2
                cry1.Formulas(556) = "patout =  " & oir2 & "   "

            Catch ex As Exception

            End Try

        Next
        ' oir2 goes back to 0 after the loop, so the type-3 total remains only in slot 556. When
        ' there are no type-3 names, slot 556 is not written at all.
        oir2 = 0

        cry1.Formulas(44) = "u2 =  '" & pt & "'   "


        ' Joining np11 to np14 with "','" gives a','b','c','d, which reads as four quoted values
        ' once enclosed in single quotes; when pt is below 4, torname keeps its earlier value.
        If pt >= 4 Then
            torname = np11 & "','" & np12 & "','" & np13 & "','" & np14
        End If

        strpa = "X"

        ' CheckBox1 to CheckBox8 map to ter1 to ter5 and ter7 to ter9. There is no ter6, and
        ' CheckBox1 uses slot 47 while CheckBox2 uses slot 46.
        If CheckBox1.Checked = True Then
            cry1.Formulas(47) = "ter1 =  '" & strpa & "'   "
        Else
            cry1.Formulas(47) = "ter1 =  ''   "
        End If


        If CheckBox2.Checked = True Then
            cry1.Formulas(46) = "ter2 =  '" & strpa & "'   "
        Else
            cry1.Formulas(46) = "ter2 =  ''   "
        End If

        If CheckBox3.Checked = True Then
            cry1.Formulas(48) = "ter3 =  '" & strpa & "'   "
        Else
            cry1.Formulas(48) = "ter3 =  ''   "
        End If

        If CheckBox4.Checked = True Then
            cry1.Formulas(49) = "ter4 =  '" & strpa & "'   "
        Else
            cry1.Formulas(49) = "ter4 =  ''   "
        End If

        If CheckBox5.Checked = True Then
            cry1.Formulas(50) = "ter5 =  '" & strpa & "'   "
        Else
            cry1.Formulas(50) = "ter5 =  ''   "
        End If

        If CheckBox6.Checked = True Then
            cry1.Formulas(51) = "ter7 =  '" & strpa & "'   "
        Else
            cry1.Formulas(51) = "ter7 =  ''   "
        End If

        If CheckBox7.Checked = True Then
            cry1.Formulas(52) = "ter8 =  '" & strpa & "'   "
        Else
            cry1.Formulas(52) = "ter8 =  ''   "
        End If

        If CheckBox8.Checked = True Then
            cry1.Formulas(53) = "ter9 =  '" & strpa & "'   "
        Else
            cry1.Formulas(53) = "ter9 =  ''   "
        End If

        ' nam1 takes TextBox9, the same text already written to slot 27 as adin.
        cry1.Formulas(54) = "nam1 =  '" & TextBox9.Text.Replace("'", "''") & "'   "

        cry1.Formulas(55) = "nam2 =  '" & TextBox28.Text.Replace("'", "''") & "'   "

        cry1.Formulas(56) = "nam3 =  '" & MultiColumnCombo3.Text.Replace("'", "''") & "'   "


    End Sub


End Class
