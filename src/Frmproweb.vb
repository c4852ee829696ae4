''' <summary>
''' Lists the current company's course patterns in a combo box when the form opens, and prints a
''' results report through the cry1 control when Button1 is clicked. getreport builds its filter
''' from two inputs: the employee code typed in TextBox1 and the pattern chosen in
''' MultiColumnCombo3. An employee code is first turned into a personid by a lookup into the table
''' "ff". The pattern id is the combo's Value, which comes from the list that NameDistint loads.
''' Both methods share one DataSet and one data adapter, and each clears its named table before
''' refilling it.
''' </summary>
Public Class Frmproweb
    ''' <summary>
    ''' Holds the tables "Namedis" and "ff" for the life of the form, so each call works on the same
    ''' named tables.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Fills named tables of ds through GetDataset on the shared adoConn connection.
    ''' </summary>
    Dim dac As New Mydata(adoConn, "")
    Sub NameDistint()

        ' DISTINCT lists each name, number and id combination once, even when it appears on many
        ' course rows.
        sql = "Select  distinct Patern_Name,patern_N , patern_id  from TN_Patern__Course where companyid =" & " " & CompanyID & " " & ""
        Try
            ' On the first load the table does not exist yet, so ds.Tables returns Nothing and
            ' Clear throws; the empty Catch lets that first fill go ahead, and on later calls the
            ' old rows are removed first.
            ds.Tables("Namedis").Clear()
        Catch ex As Exception
        End Try
        dac.GetDataset(ds, sql, "Namedis")
        ' getreport puts the combo's Value into its SQL as the pattern id, so this list must be
        ' loaded before a report is asked for.
        MultiColumnCombo3.DataSource = ds.Tables("Namedis")


    End Sub

    Private Sub getreport()
        ' Stays 0 unless the employee lookup below finds a row.
        Dim personid As Integer
        Dim Rvf As New FrmReportView
        Rvf._ReportFile = New ReportClass
        ' Builds an ODBC-style connect string from the DSN, user and password globals.
        cry1.Connect = "dsn=" & TCN & ";uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptproper.rpt"
        ' Single quotes are doubled, so a company name such as O'Neil is passed as the literal
        ' 'O''Neil'.
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "

        ' The branches are checked in order: code and pattern, then code only, then text that
        ' matches no pattern, then pattern only, and otherwise the whole company.
        If TextBox1.Text <> "" And MultiColumnCombo3.Text <> "" Then ''textbox+ multi


            ' Turns the typed employee code into a personid within the current company, with
            ' quotes doubled as in the formula above.
            sql = "Select  personid  from pnt_person where companyid =" & " " & CompanyID & " " & " " & _
                " and personcode = '" & TextBox1.Text.Replace("'", "''") & "' " & " "
            Try
                ds.Tables("ff").Clear()
            Catch ex As Exception
            End Try
            dac.GetDataset(ds, sql, "ff")
            ' When no person matches, only a message is shown and no report is run.
            If ds.Tables("ff").Rows.Count = 0 Then
                If LangRe = "E" Then
                    MsgBox("No have this emp.code!!!")
                Else
                    MsgBox("ไม่มีรหัสพนักงานนี้!!!")
                End If

            ElseIf Convert.ToString(MultiColumnCombo3.Value) = "" Then
                If LangRe = "E" Then
                    MsgBox("No have this course!!!")
                Else
                    MsgBox("ไม่มีหลักสูตรนี้!!!")
                End If

            Else
                ' If several people share the code, only the first row is used.
                personid = CInt(ds.Tables("ff").Rows(0).Item(0))
                ' Only the FROM and WHERE clauses are built here, and they are handed to
                ' cry1.SQLQuery.
                sql = " FROM  TN_ProfQ TN_ProfQ INNER JOIN " & _
                                      " TN_Proftest TN_Proftest ON TN_ProfQ.PNumprof = TN_Proftest.PNumprof LEFT OUTER JOIN " & _
                                      "    TN_ProfResult TN_ProfResult ON TN_ProfQ.Qp_id = TN_ProfResult.QP_id INNER JOIN" & _
                                      "                 TN_Patern__Course TN_Patern__Course ON TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID INNER JOIN" & _
                                      "                      PNT_Person PNT_Person ON TN_ProfResult.personid = PNT_Person.PersonID INNER JOIN" & _
                                      "     TN_Professor TN_Professor ON TN_ProfResult.professor_id = TN_Professor.Professor_ID" & _
                                       " where" & " " & "TN_ProfResult.personid" & "=" & " " & "'" & personid & "'" & " and" & " " & "PNT_Person.Companyid" & "=" & _
                                       " " & CompanyID & "  and" & " " & "TN_ProfResult.patern_id" & "=" & " " & MultiColumnCombo3.Value & " " & ""
                cry1.SQLQuery = sql
                ' Setting Action runs the report, so it comes after the connection, file, formula
                ' and query have been set.
                cry1.Action = 1

            End If

        ElseIf TextBox1.Text <> "" Then

            sql = "Select  personid  from pnt_person where companyid =" & " " & CompanyID & " " & " " & _
                " and personcode = '" & TextBox1.Text.Replace("'", "''") & "' " & " "
            Try
                ds.Tables("ff").Clear()
            Catch ex As Exception
            End Try
            dac.GetDataset(ds, sql, "ff")
            If ds.Tables("ff").Rows.Count = 0 Then
                If LangRe = "E" Then
                    MsgBox("No have this emp.code!!!")
                Else
                    MsgBox("ไม่มีรหัสพนักงานนี้!!!")
                End If
            Else
                personid = CInt(ds.Tables("ff").Rows(0).Item(0))
                sql = "FROM  TN_ProfQ TN_ProfQ INNER JOIN " & _
                                      " TN_Proftest TN_Proftest ON TN_ProfQ.PNumprof = TN_Proftest.PNumprof LEFT OUTER JOIN " & _
                                      "    TN_ProfResult TN_ProfResult ON TN_ProfQ.Qp_id = TN_ProfResult.QP_id INNER JOIN" & _
                                      "                 TN_Patern__Course TN_Patern__Course ON TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID INNER JOIN" & _
                                      "                      PNT_Person PNT_Person ON TN_ProfResult.personid = PNT_Person.PersonID INNER JOIN" & _
                                      "     TN_Professor TN_Professor ON TN_ProfResult.professor_id = TN_Professor.Professor_ID" & _
                                       " where" & " " & "TN_ProfResult.personid" & "=" & " " & "'" & personid & "'" & "  and" & " " & "PNT_Person.Companyid" & "=" & _
                                       " " & CompanyID & " "
                cry1.SQLQuery = sql
                cry1.Action = 1

            End If

        ElseIf Convert.ToString(MultiColumnCombo3.Value) = "" AndAlso MultiColumnCombo3.Text <> "" Then
            If LangRe = "E" Then
                MsgBox("No have this course!!!")
            Else
                MsgBox("ไม่มีหลักสูตรนี้!!!")
            End If

        ElseIf MultiColumnCombo3.Text <> "" Then

            ' Pattern only: all results for the chosen pattern id within the company.
            sql = " " & " FROM  TN_ProfQ TN_ProfQ INNER JOIN " & _
                                      "  TN_Proftest TN_Proftest ON TN_ProfQ.PNumprof = TN_Proftest.PNumprof LEFT OUTER JOIN " & _
                                      "   TN_ProfResult TN_ProfResult ON TN_ProfQ.Qp_id = TN_ProfResult.QP_id INNER JOIN" & _
                                      "       TN_Patern__Course TN_Patern__Course ON TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID INNER JOIN" & _
                                      "    PNT_Person PNT_Person ON TN_ProfResult.personid = PNT_Person.PersonID INNER JOIN" & _
                                      "      TN_Professor TN_Professor ON TN_ProfResult.professor_id = TN_Professor.Professor_ID " & _
                                       " WHERE     (TN_ProfResult.patern_id = " & MultiColumnCombo3.Value & ") AND (PNT_Person.CompanyID = " & CompanyID & ")" & " "
            cry1.SQLQuery = sql
            cry1.Action = 1

        Else

            ' Neither input given: every result row for the company.
            sql = "FROM  TN_ProfQ TN_ProfQ INNER JOIN " & _
                                      " TN_Proftest TN_Proftest ON TN_ProfQ.PNumprof = TN_Proftest.PNumprof LEFT OUTER JOIN " & _
                                      "    TN_ProfResult TN_ProfResult ON TN_ProfQ.Qp_id = TN_ProfResult.QP_id INNER JOIN" & _
                                      "                 TN_Patern__Course TN_Patern__Course ON TN_ProfResult.patern_id = TN_Patern__Course.Patern_ID INNER JOIN" & _
                                      "                      PNT_Person PNT_Person ON TN_ProfResult.personid = PNT_Person.PersonID INNER JOIN" & _
                                      "     TN_Professor TN_Professor ON TN_ProfResult.professor_id = TN_Professor.Professor_ID" & _
                                       " where" & " " & "  PNT_Person.Companyid" & "=" & _
                                       " " & CompanyID & " "
            cry1.SQLQuery = sql
            cry1.Action = 1

        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        getreport()

    End Sub

    Private Sub Frmproweb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Loads the pattern list on open so the combo has values before Button1 is used.
        NameDistint()

    End Sub
End Class
