' Reads TN_Patern__Course rows for the year in ccmYear1 and the current CompanyID, optionally
' narrowed to the month range picked in mccSelect and MultiColumnCombo1, and stores the results in
' form-level fields. pat4 loads type-2 rows into the shared DataSet table "p4" and copies up to
' four of them into numbered slot fields. patmw loads distinct names into "patmw" and non-type-1
' rows into "oiuff", keeping their row counts. budtt1 and menwototal only add up three fields
' each, so those fields must be filled before either is called.
Imports System.Data.SqlClient
Imports Tiger.Zip
Imports iAnywhere.Data.AsaClient
Imports Janus.Windows.GridEX
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    Private Sub pat4()
        ' Slot counter: the first row goes to slot 1, and so on up to slot 4.
        Dim s = 1
        ' Month names are accepted in Thai or English; an unmatched value leaves h1 at whatever it
        ' held before.
        Select Case mccSelect.Value
            Case "มกราคม", "January" : h1 = 1
            Case "กุมภาพันธ์", "February" : h1 = 2
            Case "มีนาคม", "March" : h1 = 3
            Case "เมษายน", "April" : h1 = 4
            Case "พฤษภาคม", "May" : h1 = 5
            Case "มิถุนายน", "June" : h1 = 6
            Case "กรกฎาคม", "July" : h1 = 7
            Case "สิงหาคม", "August" : h1 = 8
            Case "กันยายน", "September" : h1 = 9
            Case "ตุลาคม", "October" : h1 = 10
            Case "พฤศจิกายน", "November" : h1 = 11
            Case "ธันวาคม", "December" : h1 = 12
        End Select

        Select Case MultiColumnCombo1.Value
            Case "มกราคม", "January" : h2 = 1
            Case "กุมภาพันธ์", "February" : h2 = 2
            Case "มีนาคม", "March" : h2 = 3
            Case "เมษายน", "April" : h2 = 4
            Case "พฤษภาคม", "May" : h2 = 5
            Case "มิถุนายน", "June" : h2 = 6
            Case "กรกฎาคม", "July" : h2 = 7
            Case "สิงหาคม", "August" : h2 = 8
            Case "กันยายน", "September" : h2 = 9
            Case "ตุลาคม", "October" : h2 = 10
            Case "พฤศจิกายน", "November" : h2 = 11
            Case "ธันวาคม", "December" : h2 = 12
        End Select
        ' The month range applies only when both combos have text; otherwise the whole year is
        ' read. For example, March and May give h1 = 3 and h2 = 5, so rows dated in months 3
        ' through 5 are kept.
        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
            sql = " select * from TN_Patern__Course where   datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "'  and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and TN_Type_PaternID  = 2 and companyid = " & CompanyID & " "
        Else
            sql = " select * from TN_Patern__Course where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and TN_Type_PaternID  = 2 and companyid = " & CompanyID & " "
        End If


        ' Clearing first keeps rows from an earlier run out of the reload; if the table is not
        ' there yet, the error is ignored.
        Try
            ds.Tables("p4").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "p4")
        Dim dr As DataRow
        ' pt counts every row returned, even though at most four are copied into slots.
        pt = ds.Tables("p4").Rows.Count
        For Each dr In ds.Tables("p4").Rows
            ' The first blank name stops filling, and later slots keep the values from an earlier
            ' call.
            If Trim(dr("Patern_Name") & "") = "" Then
                Exit For
            Else
                ' For example, the third row has s = 3, so its name, Patern_N and patern_id go
                ' into pn3, np3 and np13.
                Select Case s
                    Case 1
                        pn1 = dr("Patern_Name")
                        np1 = dr("Patern_N")
                        np11 = dr("patern_id")
                    Case 2
                        pn2 = dr("Patern_Name")
                        np2 = dr("Patern_N")
                        np12 = dr("patern_id")
                    Case 3
                        pn3 = dr("Patern_Name")
                        np3 = dr("Patern_N")
                        np13 = dr("patern_id")
                    Case 4
                        pn4 = dr("Patern_Name")
                        np4 = dr("Patern_N")
                        np14 = dr("patern_id")
                    ' Reaching a fifth row leaves the method, so rows past the fourth are never
                    ' copied.
                    Case 5
                        Exit Sub
                End Select
            End If
            s = s + 1
        Next
    End Sub
    
    Private Sub budtt1()
        ' Gives a stale total unless bud, bud2 and bud3 have already been set.
        budtt = bud + bud2 + bud3
    End Sub
    Private Sub patmw()
        Dim s = 1
        Select Case mccSelect.Value
            Case "มกราคม", "January" : h1 = 1
            Case "กุมภาพันธ์", "February" : h1 = 2
            Case "มีนาคม", "March" : h1 = 3
            Case "เมษายน", "April" : h1 = 4
            Case "พฤษภาคม", "May" : h1 = 5
            Case "มิถุนายน", "June" : h1 = 6
            Case "กรกฎาคม", "July" : h1 = 7
            Case "สิงหาคม", "August" : h1 = 8
            Case "กันยายน", "September" : h1 = 9
            Case "ตุลาคม", "October" : h1 = 10
            Case "พฤศจิกายน", "November" : h1 = 11
            Case "ธันวาคม", "December" : h1 = 12
        End Select

        Select Case MultiColumnCombo1.Value
            Case "มกราคม", "January" : h2 = 1
            Case "กุมภาพันธ์", "February" : h2 = 2
            Case "มีนาคม", "March" : h2 = 3
            Case "เมษายน", "April" : h2 = 4
            Case "พฤษภาคม", "May" : h2 = 5
            Case "มิถุนายน", "June" : h2 = 6
            Case "กรกฎาคม", "July" : h2 = 7
            Case "สิงหาคม", "August" : h2 = 8
            Case "กันยายน", "September" : h2 = 9
            Case "ตุลาคม", "October" : h2 = 10
            Case "พฤศจิกายน", "November" : h2 = 11
            Case "ธันวาคม", "December" : h2 = 12
        End Select
        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
            ' The distinct-name query has no TN_Type_PaternID filter, so kki also counts names
            ' found only in type-1 rows.
            sql = "select distinct Patern_Name  from TN_Patern__Course where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  and  datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "'  and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ""
        Else
            sql = "select distinct Patern_Name  from TN_Patern__Course where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and   ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ""
        End If
        Try
            ds.Tables("patmw").Clear()
        Catch ex As Exception
        End Try
        ' oir2 is reset here and then has oir added, so after each call it equals oir.
        oir2 = 0
        da.GetDataset(ds, sql, "patmw")
        kki = ds.Tables("patmw").Rows.Count

        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
            ' Unlike pat4, this query keeps every type except 1, not just type 2.
            sql = "select * from TN_Patern__Course   where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "' and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Type_PaternID  <> 1 "
        Else
            sql = "select * from TN_Patern__Course   where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & " and TN_Type_PaternID  <> 1  "
        End If
        Try
            ds.Tables("oiuff").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "oiuff")

        oir = ds.Tables("oiuff").Rows.Count
        oir2 = oir + oir2
    End Sub



    Private Sub menwototal()
        ' The zeroing is overwritten straight away; each total is rebuilt from the three parts
        ' taken from menf1–menf3 and wof1–wof3.
        mto = 0
        wto = 0
        mto = menf1 + menf2 + menf3
        wto = wof1 + wof2 + wof3
    End Sub
End Class
