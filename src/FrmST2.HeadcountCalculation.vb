' Computes an average monthly headcount for the year picked in ccmYear1 and passes it, with
' related counts, into Crystal report formulas. counttotal11 counts active, non-deleted staff of
' CompanyID on the last day of each month, shows each count and their sum, derives the average and
' half of it (nv), writes formulas on cry2, then calls newtt22 to count trainees. counttotal1
' copies nv into td2, so it relies on counttotal11 having run first for the same year. All queries
' share the form-wide ds, da and sql, and each reloads its named table by clearing and refilling
' it.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmST2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper year bound, the selected year plus one, used by newtt22 and counttotal1 for their
    ''' two-year ranges.
    ''' </summary>
    Private tf1 As Integer
    ''' <summary>
    ''' Sum of t1 and t2 from counttotal1, sent to report formula N1.
    ''' </summary>
    Private tt As Integer
    Private td2 As Integer
    ''' <summary>
    ''' Number of distinct trainees found by newtt22 for the selected year and the next.
    ''' </summary>
    Private ttt3 As Integer
    ''' <summary>
    ''' Average monthly headcount rounded by CInt, which rounds halves to even, so 103.5 becomes
    ''' 104.
    ''' </summary>
    Private gth1 As Integer
    ''' <summary>
    ''' Half of the unrounded average, floored; set by counttotal11 and read by counttotal1 as td2.
    ''' </summary>
    Private nv As Integer
    ''' <summary>
    ''' Running sum of the twelve month-end headcounts.
    ''' </summary>
    Private gth As Integer
    Private t12 As String
    Private tt22 As String
    Private tt11 As String
    ''' <summary>
    ''' yet holds the year text and yet1 the month-end suffix; they are joined into yetotal1, the
    ''' date string each monthly query compares against.
    ''' </summary>
    Private yet As String
    Private yet1 As String
    Private yetotal As String
    Private yetotal1 As String
    Private counttotal As String
    ''' <summary>
    ''' Fills twelve month-end headcounts, their sum, the average and its half, then sets cry2
    ''' formulas and runs newtt22.
    ''' </summary>
    Private Sub counttotal11()
        ' ct is built from yetotal1 as it stands on entry, so this line and the query below use
        ' the date left in the field by an earlier run.
        Dim ct As Date = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        ' Tables returns Nothing for a table not yet in ds, so the first Clear throws and the
        ' empty Catch lets GetDataset create the table; later calls empty and reuse it.
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        ' GetDataset fills the named table, so its Rows.Count afterwards is the headcount for the
        ' date in the query.
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        yet1 = "-01-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        ' aYear is read once; each month block below rebuilds yetotal1 from it, so 2024 plus
        ' -01-31 gives 2024-01-31.
        Dim aYear As Integer = CDate(ccmYear1.Value).Year
        Dim i As Integer = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox16.Text = ds.Tables("Personcompl").Rows.Count
        gth = ds.Tables("Personcompl").Rows.Count

        '+++++++++++++++++++++++++++++++++++++

        yet1 = "-02-" & Date.DaysInMonth(aYear, 2)
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox17.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-03-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox18.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-04-30"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox19.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-05-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox20.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-06-30"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox21.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-07-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox22.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++


        yet1 = "-08-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox23.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-09-30"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox24.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-10-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox25.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-11-30"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox26.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count

        'ch31++++++++++++++++++++++++++++++++++++++++++++

        yet1 = "-12-31"
        yet = CStr(CDate(ccmYear1.Value).Year)


        i = aYear
        yet = CStr(i)
        yetotal1 = yet
        yetotal = yet & yet1
        '++++++++++++++++++++++++
        yet = yet
        yetotal1 = yet & yet1
        ct = ConvertDate(CDate(yetotal1))
        '++++++++++++++++++++++
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from Pnt_person where StartDate <= '" & yetotal1 & " '  and ( Enddate > '" & yetotal1 & "'  or Enddate is null  )   and companyid = " & CompanyID & " and   ChkDeletePerson = 1 "
        Try
            ds.Tables("Personcompl").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Personcompl")
        '++++++++++++++++++++++++
        TextBox27.Text = ds.Tables("Personcompl").Rows.Count
        gth = gth + ds.Tables("Personcompl").Rows.Count
        ' TextBox28 shows the twelve counts as a readable sum expression; it is display text only
        ' and is not parsed again.
        TextBox28.Text = " " & TextBox16.Text & " +  " & TextBox17.Text & " +  " & TextBox18.Text & " + " & TextBox19.Text & " +  " & TextBox20.Text & " + " & TextBox21.Text & " + " & TextBox22.Text & " + " & TextBox23.Text & " + " & TextBox24.Text & " + " & TextBox25.Text & " + " & TextBox26.Text & " +  " & TextBox27.Text & "   "

        '++++++++++++++++++++++++++++++++++++++++++++++
        TextBox29.Text = gth / 12
        gth1 = CInt(TextBox29.Text)

        pst22 = gth1
        tt11 = " " & gth & " / 12 = " & CType(Math.Floor(CDec(TextBox29.Text)), Decimal) & ""
        ' t12 takes gth1 / 2 as text, so gth1 = 104 gives 52, while nv below comes from the
        ' unrounded average instead.
        t12 = gth1 / 2
        nv = Math.Floor(CDec(TextBox29.Text) / 2)
        ' tt22 pairs the rounded average with the floored half, so the shown figures need not
        ' halve exactly, as in 104 x 50 % = 51.
        tt22 = " " & gth1 & " x 50 % = " & nv & " "

        '=================================================
        If Val(TextBox30.Text) = 0 Then

            cry2.Formulas(189) = "content =  '" & nv & "'   "
        Else
            cry2.Formulas(189) = "content =  '" & TextBox30.Text.Replace("'", "''") & "'   "
        End If
        '==============================================
        cc1 = CalendarCombo4.Value.ToString("MMMM")
        cry2.Formulas(191) = "date5 = '" & cc1 & "'"
        cry2.Formulas(193) = "date4 = '" & CalendarCombo4.Value.Day & "'"


        ' The trainee count runs last, after the report formulas, reading the same ccmYear1 value.
        newtt22()

    End Sub
    ''' <summary>
    ''' Counts distinct trainees of CompanyID whose course date falls in the selected year or the
    ''' next, keeping rows with tmp_status 1 and a non-empty noapp, and stores the count in ttt3.
    ''' </summary>
    Private Sub newtt22()
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1
        '==================================================
        sql = " SELECT  distinct     TN_TrainPerson.personid  ,PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE FROM         TN_TrainPerson RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN                      PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID where  TN_TrainPerson.tmp_status = 1 and datepart(year , patern_date) >= '" & ccmYear1.Value.Year & "' and datepart(year , patern_date) <= '" & tf1 & "' and TN_TrainPerson.noapp is not null and TN_TrainPerson.noapp <> '' and  TN_Patern__Course.companyid = " & CompanyID & " "
        Try
            ds.Tables("pers").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "pers")
        ' The row count of pers is the number of distinct trainees found.
        ttt3 = ds.Tables("pers").Rows.Count
        '=======================================
    End Sub
    ''' <summary>
    ''' Adds the count of people who started in or before the selected year to the count whose
    ''' EndDate falls in that year or the next, and writes that total and nv to cry1 formulas 40 and
    ''' 41.
    ''' </summary>
    Private Sub counttotal1()
        ' The year text converts implicitly to Integer before one is added.
        tf1 = CStr(ccmYear1.Value.Year)
        tf1 = tf1 + 1
        '=====================================
        sql = "select personid from pnt_person where datepart(year,startdate) <=  '" & CStr(ccmYear1.Value.Year) & "'  and  companyid = " & CompanyID & ""
        Try
            ds.Tables("counttotal").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "counttotal")
        t1 = ds.Tables("counttotal").Rows.Count
        '=================
        sql = "select personid from pnt_person where datepart(year , Enddate) >= '" & CStr(ccmYear1.Value.Year) & "'and datepart(year , Enddate) <='" & tf1 & "' and  companyid = " & CompanyID & " "
        Try
            ds.Tables("counttotal2").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "counttotal2")
        t2 = ds.Tables("counttotal2").Rows.Count

        tt = t1 + t2
        ' td2 copies nv, which matches the selected year only if counttotal11 ran for it earlier;
        ' otherwise it holds an older value or 0.
        td2 = nv
        ' Both values are wrapped in single quotes, so the report receives them as text.
        cry1.Formulas(40) = "N1 =  '" & tt & "'   "
        cry1.Formulas(41) = "N2 =  '" & td2 & "'   "

    End Sub

    ''' <summary>
    ''' TextBox16 through TextBox27 show the month-end headcounts for January through December.
    ''' </summary>
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox28 shows the sum expression and TextBox29 the average that later steps parse back.
    ''' </summary>
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' cry2 receives formulas 189, 191 and 193 from counttotal11.
    ''' </summary>
    Public WithEvents cry2 As AxCrystal.AxCrystalReport
    ''' <summary>
    ''' A non-zero number typed here replaces nv in formula 189.
    ''' </summary>
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox

End Class
