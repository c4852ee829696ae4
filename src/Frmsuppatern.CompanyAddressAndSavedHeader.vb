' Loads the current company's address and saved header text from the database into this form and
' its report. companyadd222 and companyadd both read the COM_Company row for CompanyID and turn
' its district, amphur and province ids into names, kept in the shared fields nnd, nna and nnc.
' companyadd222 writes those values as one address line into TextBox30. companyadd passes the same
' values to cry1 as formula strings, together with the company name, a Buddhist-era year and the
' TextBox8 text. The remaining methods join GridEX2's first column into GraidstrToTal, bind the
' position list, and copy the saved Tn_ftfy1text row into the controls, recording the outcome in
' chktext.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop

Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Builds a one-line Thai address for CompanyID in TextBox30. The company query and each name
    ''' lookup reuse the shared ds and da, so their results land in the ds tables COM_Company, nnd,
    ''' nna and nnc.
    ''' </summary>
    Private Sub companyadd222()
        Module1.sql = "select * from COM_Company where ID_Company = '" & CompanyID & "'"
        Try
            ' On the first call the table is absent from ds, so Clear throws and the empty Catch
            ' lets the load go on. On later calls Clear drops the previous load's rows, so an old
            ' row is not read as this one's.
            ds.Tables("COM_Company").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "COM_Company")
        If ds.Tables("COM_Company").Rows.Count = 0 Then
            Exit Sub
        Else
            Dim myRow As DataRow
            Dim year As Integer
            For Each myRow In ds.Tables("COM_Company").Rows
                ' Appending an empty string turns a null column into "", so a null or blank
                ' district id takes the "-" branch and no query runs.
                If Trim(myRow("Company_District") & "") = "" Then
                    nnd = "-"
                Else
                    ' The district id is spliced in without quotes, unlike the amphur and province
                    ' ids below.
                    sql = "select DistrictT from Pnm_District where Districtid = " & myRow("Company_District") & ""
                    Try
                        ds.Tables("nnd").Clear()
                    Catch ex As Exception
                    End Try
                    da.GetDataset(ds, sql, "nnd")
                    Try
                        ' When the lookup returns no row, nnd shows "-".
                        nnd = ds.Tables("nnd").Rows(0).Item(0)
                    Catch ex As Exception
                        nnd = "-"
                    End Try
                End If
                If Trim(myRow("Company_Amphur") & "") = "" Then
                    nna = "-"
                Else
                    sql = "select AmphurT from pnm_amphur where Amphurid = '" & myRow("Company_Amphur") & "' "
                    Try
                        ds.Tables("nna").Clear()
                    Catch ex As Exception
                    End Try
                    da.GetDataset(ds, sql, "nna")
                    Try
                        nna = ds.Tables("nna").Rows(0).Item(0)
                    Catch ex As Exception
                    End Try
                End If
                If Trim(myRow("Company_Province") & "") = "" Then
                    nnc = "-"
                Else
                    sql = "select ProveNameT from pnm_province where ProvID = '" & myRow("Company_Province") & "'"
                    Try
                        ds.Tables("nnc").Clear()
                    Catch ex As Exception
                    End Try
                    da.GetDataset(ds, sql, "nnc")
                    Try
                        nnc = ds.Tables("nnc").Rows(0).Item(0)
                    Catch ex As Exception
                    End Try
                End If
                year = ccmYear1.Value.Year.ToString
                If year < 2500 Then
                    year = year + 543
                End If
                ' Each following line puts a space before the whole text and then appends the next
                ' part, so the finished text starts with seven spaces.
                TextBox30.Text = ("") & myRow("Company_Add") & " "
                TextBox30.Text = " " & TextBox30.Text & " ซอย " & "" & myRow("Company_Soi") & ""
                TextBox30.Text = " " & TextBox30.Text & " ถนน" & "" & myRow("Company_Stree") & ""
                TextBox30.Text = " " & TextBox30.Text & "ตำบล" & nnd & ""
                TextBox30.Text = " " & TextBox30.Text & "อำเภอ" & nna & ""
                TextBox30.Text = " " & TextBox30.Text & "รหัสไปรษณีย์" & "" & myRow("Company_PostalCode") & ""
                TextBox30.Text = " " & TextBox30.Text & "โทรศัพท์" & "" & myRow("Company_Tel") & ""
                TextBox30.Text = " " & TextBox30.Text & "Fax" & "" & myRow("Company_Fax") & ""
            Next
        End If
    End Sub
    ''' <summary>
    ''' Sends the same company address to cry1 as formula strings of the form name = 'value'. It
    ''' runs the same lookups as companyadd222, but here each name falls back to "-" when its lookup
    ''' returns no row.
    ''' </summary>
    Private Sub companyadd()
        Module1.sql = "select * from COM_Company where ID_Company = '" & CompanyID & "'"
        Try
            ds.Tables("COM_Company").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "COM_Company")
        If ds.Tables("COM_Company").Rows.Count = 0 Then
            Exit Sub
        Else
            Dim myRow As DataRow
            Dim year As Integer
            For Each myRow In ds.Tables("COM_Company").Rows
                If Trim(myRow("Company_District") & "") = "" Then
                    nnd = "-"
                Else
                    sql = "select DistrictT from Pnm_District where Districtid = " & myRow("Company_District") & ""
                    Try
                        ds.Tables("nnd").Clear()
                    Catch ex As Exception
                    End Try
                    da.GetDataset(ds, sql, "nnd")
                    Try
                        nnd = ds.Tables("nnd").Rows(0).Item(0)
                    Catch ex As Exception
                        nnd = "-"
                    End Try
                End If
                If Trim(myRow("Company_Amphur") & "") = "" Then
                    nna = "-"
                Else
                    sql = "select AmphurT from pnm_amphur where Amphurid = '" & myRow("Company_Amphur") & "' "
                    Try
                        ds.Tables("nna").Clear()
                    Catch ex As Exception
                    End Try
                    da.GetDataset(ds, sql, "nna")
                    Try
                        nna = ds.Tables("nna").Rows(0).Item(0)
                    Catch ex As Exception
                        nna = "-"
                    End Try
                End If
                If Trim(myRow("Company_Province") & "") = "" Then
                    nnc = "-"
                Else
                    sql = "select ProveNameT from pnm_province where ProvID = '" & myRow("Company_Province") & "'"
                    Try
                        ds.Tables("nnc").Clear()
                    Catch ex As Exception
                    End Try
                    da.GetDataset(ds, sql, "nnc")
                    Try
                        nnc = ds.Tables("nnc").Rows(0).Item(0)
                    Catch ex As Exception
                        nnc = "-"
                    End Try
                End If
                ' Formula values sit in single quotes, so each ' in the company name and in the
                ' TextBox8 text is doubled: a name A'B is sent as 'A''B'.
                cry1.Formulas(1) = "Country =  '" & nnc & "'   "
                cry1.Formulas(2) = "Nameofthis =  '" & Replace(myRow("Company_NameT") & "", "'", "''") & "'   "
                cry1.Formulas(2333) = "hon1 =  '" & Replace(myRow("Company_NameT") & "", "'", "''") & "'   "
                cry1.Formulas(2334) = "ngg =  '" & Replace(TextBox8.Text & "", "'", "''") & "'   "
                ' A Gregorian year is moved to the Buddhist era by adding 543, so 2024 becomes
                ' 2567. A year of 2500 or above is taken as already Buddhist and kept.
                year = ccmYear1.Value.Year.ToString
                If year < 2500 Then
                    year = year + 543
                End If
                cry1.Formulas(2335) = "dfgf =  '" & year & "'   "
                cry1.Formulas(3) = "numhome =  '" & myRow("Company_Add") & "'   "
                cry1.Formulas(4) = "Soi =  '" & myRow("Company_Soi") & "'   "
                cry1.Formulas(5) = "Road =  '" & myRow("Company_Stree") & "'   "
                cry1.Formulas(6) = "dist =  '" & nnd & "'   "
                cry1.Formulas(7) = "Amphur =  '" & nna & "'   "
                cry1.Formulas(8) = "Postcode =  '" & myRow("Company_PostalCode") & "'   "
                cry1.Formulas(9) = "Tel =  '" & myRow("Company_Tel") & "'   "
                cry1.Formulas(10) = "Fax =  '" & myRow("Company_Fax") & "'   "
            Next
        End If
    End Sub

#Region "ดึงตำแหน่งที่ต้องการ"
    Private Sub getpo()
        ' GetPosition fills the Position table in the shared ds, and that table becomes the
        ' combo's item source.
        GetMasterData.GetPosition(ds, da)
        MultiColumnCombo3.DataSource = ds.Tables("Position")
    End Sub
#End Region
#Region "นับ"
    ''' <summary>
    ''' Joins column 0 of every GridEX2 row into GraidstrToTal, separated by commas: rows holding 5,
    ''' 7 and 9 give "5,7,9".
    ''' </summary>
    Private Sub gridcount()
        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        Dim a As Integer
        Try
            GridEX2.MoveFirst()

            ' With RowCount 0 the loop body never runs and the total stays empty, unless MoveFirst
            ' has already thrown.
            For a = 1 To GridEX2.RowCount
                Graidstr1 = ""
                ' Only the last pass, where a equals RowCount, appends no trailing comma.
                If a >= GridEX2.RowCount Then
                    Graidstr1 = GridEX2.GetValue(0)
                    GraidstrToTal = GraidstrToTal & Graidstr1
                Else
                    Graidstr1 = GridEX2.GetValue(0) & ","
                    GraidstrToTal = GraidstrToTal & Graidstr1
                End If

                ' GetValue reads the current row, so the cursor must advance once per pass for the
                ' next value to come from the next row.
                GridEX2.MoveNext()
            Next
        Catch ex As Exception
            ' Any grid error throws away the partial list and leaves "0".
            GraidstrToTal = "0"
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Copies the saved header texts of Tn_ftfy1text into the form's text boxes and combos, using
    ''' dsw and daw rather than ds and da.
    ''' </summary>
    Private Sub ftfy1text()
        Module1.sql = "select * from Tn_ftfy1text"
        Try
            dsw.Tables("Tn_ftfy1text").Clear()
        Catch ex As Exception

        End Try

        ' A failed load or insert is ignored here. If the table never reached dsw, reading its
        ' rows below throws and chktext becomes 0.
        Try
            daw.GetDataset(dsw, Module1.sql, "Tn_ftfy1text")
            ' An empty table gets one seed row with tt1 = "Test". dsw is not read again here, so
            ' this call loads no values, and chktext is 2 at once: the seed row is what the saves write.
            If dsw.Tables("Tn_ftfy1text").Rows.Count = 0 Then
                Module1.cExecute = New connExecute

                chktext = 2
                ' connExecute binds the value to the ? marker through the parameter @p1, passed
                ' with the type code "NV".
                cmdsqlStr = " insert into Tn_ftfy1text ( tt1)   values (?)"
                Module1.cExecute.sqlStr = cmdsqlStr
                Module1.cExecute.cmdConnection()
                Module1.cExecute.sqlParameter_Value("@p1", "NV", "Test")
                Module1.cExecute.ExecuteNonQuery()
            End If
        Catch ex As Exception

        End Try
        Try

            Dim myRow As DataRow
            ' With several rows, each row overwrites the controls, so the last row's values stay.
            ' With no rows the controls keep their current text.
            For Each myRow In dsw.Tables("Tn_ftfy1text").Rows
                TextBox7.Text = ("") & myRow("tt1") & ("")
                TextBox19.Text = ("") & myRow("t1") & ("")
                TextBox18.Text = ("") & myRow("t2") & ("")
                TextBox17.Text = ("") & myRow("t3") & ("")
                TextBox16.Text = ("") & myRow("t4") & ("")
                TextBox15.Text = ("") & myRow("t5") & ("")
                TextBox10.Text = ("") & myRow("t6") & ("")
                TextBox11.Text = ("") & myRow("t7") & ("")
                TextBox12.Text = ("") & myRow("t8") & ("")
                TextBox13.Text = ("") & myRow("t9") & ("")
                TextBox14.Text = ("") & myRow("t10") & ("")
                TextBox9.Text = ("") & myRow("tl1") & ("")
                TextBox28.Text = ("") & myRow("tl2") & ("")
                TextBox21.Text = ("") & myRow("tl3") & ("")
                TextBox20.Text = ("") & myRow("tl4") & ("")
                TextBox22.Text = ("") & myRow("tl5") & ("")
                TextBox23.Text = ("") & myRow("tl6") & ("")
                TextBox24.Text = ("") & myRow("tl7") & ("")
                MultiColumnCombo3.Value = ("") & myRow("c3") & ("")
                CalendarCombo2.Text = ("") & myRow("c2") & ("")
                ' chktext is 2 only after a row has been copied to the controls (or the seed row
                ' made above). It is 0 when the copy fails, until a save fills a null row.
                chktext = 2
            Next
        Catch ex As Exception
            chktext = 0
        End Try
    End Sub

End Class
