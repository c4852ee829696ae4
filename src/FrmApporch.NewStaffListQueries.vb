' Builds the person list shown in GridEX1 from per-category name rules and binds it to the grid.
' getfrist reads which category numbers (1 to 7) have rules and loads the names stored for each
' one. It turns each set into an OR fragment kept in the class fields stsum1 to stsum7, appends
' all seven to a base query over PNT_Person and its lookup tables, and loads the result. getfrist2
' fills the same TrainPerson table with a fixed query for people whose TN_Newapp.auto is 1. Both
' methods share ds, sql and that table, so whichever runs last decides what the grid shows.
Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs two stages: per-category lookups that fill stsum1 to stsum7, then one person query
    ''' built from them. An stsum field is only assigned when its category number comes back from
    ''' TN_6Combo_couse. A category that has gone missing since an earlier call therefore keeps its
    ''' old fragment in the final WHERE.
    ''' </summary>
    Private Sub getfrist()
        Dim dtdate As Date
        ' The cut-off join date comes from CalendarCombo1 only while CheckBox1 is ticked;
        ' otherwise today's date is used. The same date goes into every fragment built below.
        If CheckBox1.Checked = True Then
            dtdate = CalendarCombo1.Value
        Else
            dtdate = Today
        End If
        Dim temp As String
        ' DISTINCT yields each category number at most once, so each Case branch below runs at
        ' most once per call.
        sql = "SELECT DISTINCT Cm FROM  TN_6Combo_couse"
        ' The DataTableCollection indexer returns Nothing for a name not yet in ds, so on the
        ' first call Clear throws and the empty Catch lets it pass. Clearing first keeps rows from
        ' an earlier call from being mixed with the new ones.
        Try
            ds.Tables("floop").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "floop")
        ' With no categories at all the method returns before touching the grid, so GridEX1 keeps
        ' whatever it showed before.
        If ds.Tables("floop").Rows.Count = 0 Then
            Exit Sub

        Else
            For Each r As DataRow In ds.Tables("floop").Rows
                Dim i As String
                Dim k As String
                Dim j As Integer
                ' The column value is converted to a string here, so the Case labels compare
                ' against "1" to "7". Any other value matches no Case and adds nothing.
                i = r("cm")

                Select Case i
                    Case "1"


                        ' Fetches every name assigned to category 1 by joining the rule rows to
                        ' DataSet33 on Cm_ID. The WHERE is limited to the current category number.
                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                    "FROM         DataSet33 INNER JOIN " & _
                    "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                    "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                    " " & _
                    " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        Try
                            ds.Tables("CM11").Clear()
                        Catch ex As Exception
                        End Try
                        ' Rows.Count is read from the CM11 table right after, so this call must
                        ' leave a table of that name in ds.
                        da11.GetDataset(ds, sql, "CM11")

                        ' With no names the fragment is set to empty, which drops category 1 from
                        ' the final WHERE.
                        If ds.Tables("CM11").Rows.Count = 0 Then
                            stsum1 = ""

                        Else
                            ' j counts rows from 1 so the last row can be recognised and given no
                            ' trailing comma.
                            j = 1
                            For Each row As DataRow In ds.Tables("CM11").Rows
                                If j <> ds.Tables("CM11").Rows.Count Then
                                    ' Each name is quoted and any single quote inside it is
                                    ' doubled, as SQL string literals need. For example, the names
                                    ' A, B and O'Neil give temp = 'A','B','O''Neil'.
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    ' The last row is written without a comma, so the list is
                                    ' valid inside IN(). A single-row table takes only this branch
                                    ' and yields one quoted name.
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            ' Every fragment starts with OR and repeats the join-date and
                            ' ResignStatus tests (AND binds tighter than OR), so the WHERE lists
                            ' the people any one rule brings in.
                            stsum1 = "  or  PNM_Cmb1.Cmb1NameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "'  and PNT_Person.ResignStatus= 1 "
                            ' Clearing temp matters because it is shared by all cases; left
                            ' filled, the next category's list would start with these names.
                            k = ""
                            temp = ""

                        End If

                    ' Same steps as category 1, but the names are matched against
                    ' PNM_Cmb2.Cmb2NameT and the result goes to stsum2.
                    Case "2"
                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                    "FROM         DataSet33 INNER JOIN " & _
                    "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                    "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                    " " & _
                    " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        Try
                            ds.Tables("CM22").Clear()
                        Catch ex As Exception
                        End Try
                        da11.GetDataset(ds, sql, "CM22")

                        If ds.Tables("CM22").Rows.Count = 0 Then
                            stsum2 = ""

                        Else
                            j = 1
                            For Each row As DataRow In ds.Tables("CM22").Rows
                                If j <> ds.Tables("CM22").Rows.Count Then
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            ' Like stsum1 with a different lookup column. For example, names X and
                            ' Y give: or PNM_Cmb2.Cmb2NameT in( 'X','Y') and pnt_person.passdate
                            ' >= the converted date and PNT_Person.ResignStatus= 1.
                            stsum2 = "  or PNM_Cmb2.Cmb2NameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "'  and PNT_Person.ResignStatus= 1 "
                            k = ""
                            temp = ""

                        End If

                    ' Category 3 repeats the pattern against PNM_Cmb3 into stsum3, using its own
                    ' table CM33.
                    Case "3"

                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                    "FROM         DataSet33 INNER JOIN " & _
                    "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                    "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                    " " & _
                    " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        Try
                            ds.Tables("CM33").Clear()
                        Catch ex As Exception
                        End Try
                        da11.GetDataset(ds, sql, "CM33")

                        If ds.Tables("CM33").Rows.Count = 0 Then
                            stsum3 = ""

                        Else
                            j = 1

                            For Each row As DataRow In ds.Tables("CM33").Rows
                                If j <> ds.Tables("CM33").Rows.Count Then
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            stsum3 = "  or PNM_Cmb3.Cmb3NameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "'  and PNT_Person.ResignStatus= 1 "
                            k = ""
                            temp = ""

                        End If

                    ' Category 4 repeats the pattern against PNM_Cmb4 into stsum4, using table
                    ' CM44.
                    Case "4"


                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                    "FROM         DataSet33 INNER JOIN " & _
                    "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                    "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                    " " & _
                    " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        Try
                            ds.Tables("CM44").Clear()
                        Catch ex As Exception
                        End Try
                        da11.GetDataset(ds, sql, "CM44")

                        If ds.Tables("CM44").Rows.Count = 0 Then
                            stsum4 = ""

                        Else
                            j = 1
                            For Each row As DataRow In ds.Tables("CM44").Rows
                                If j <> ds.Tables("CM44").Rows.Count Then
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            stsum4 = "  or PNM_Cmb4.Cmb4NameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "' and PNT_Person.ResignStatus= 1 "
                            k = ""
                            temp = ""

                        End If
                    ' Category 5 repeats the pattern against PNM_Cmb5 into stsum5, using table
                    ' CM55.
                    Case "5"

                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                    "FROM         DataSet33 INNER JOIN " & _
                    "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                    "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                    " " & _
                    " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        Try
                            ds.Tables("CM55").Clear()
                        Catch ex As Exception
                        End Try
                        da11.GetDataset(ds, sql, "CM55")

                        If ds.Tables("CM55").Rows.Count = 0 Then
                            stsum5 = ""

                        Else
                            j = 1
                            For Each row As DataRow In ds.Tables("CM55").Rows
                                If j <> ds.Tables("CM55").Rows.Count Then
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            stsum5 = "  or PNM_Cmb5.Cmb5NameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "' and PNT_Person.ResignStatus= 1  "
                            k = ""
                            temp = ""

                        End If
                    ' Category 6 repeats the pattern against PNM_Cmb6 into stsum6, using table
                    ' CM66.
                    Case "6"

                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                    "FROM         DataSet33 INNER JOIN " & _
                    "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                    "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                    " " & _
                    " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        Try
                            ds.Tables("CM66").Clear()
                        Catch ex As Exception
                        End Try
                        da11.GetDataset(ds, sql, "CM66")

                        If ds.Tables("CM66").Rows.Count = 0 Then
                            stsum6 = ""

                        Else
                            j = 1
                            For Each row As DataRow In ds.Tables("CM66").Rows
                                If j <> ds.Tables("CM66").Rows.Count Then
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            stsum6 = "  or PNM_Cmb6.Cmb6NameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "'  and PNT_Person.ResignStatus= 1 "
                            k = ""
                            temp = ""

                        End If
                    ' Category 7 matches job positions rather than a Cmb table, and its result
                    ' goes to stsum7.
                    Case "7"

                        sql = "SELECT     DataSet33.ID, ADM_tblLabel.tblLabelT, DataSet33.name ,TN_6Combo_couse.cm " & _
                        "FROM         DataSet33 INNER JOIN " & _
                        "                     TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN " & _
                        "                     ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID" & _
                        " " & _
                        " where TN_6Combo_couse.cm = " & r("cm") & "  "
                        ' This branch loads into CM66, the table category 6 uses. Because stsum6
                        ' is already a finished string by then, clearing the table does not change
                        ' it.
                        Try
                            ds.Tables("CM66").Clear()
                        Catch ex As Exception
                        End Try
                        da11.GetDataset(ds, sql, "CM66")

                        If ds.Tables("CM66").Rows.Count = 0 Then
                            stsum7 = ""

                        Else
                            j = 1
                            For Each row As DataRow In ds.Tables("CM66").Rows
                                If j <> ds.Tables("CM66").Rows.Count Then
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'" & ","
                                    temp = temp + k
                                Else
                                    k = "'" & row("name").ToString().Replace("'", "''") & "'"
                                    temp = temp + k
                                End If
                                j = j + 1
                            Next
                            ' Unlike the other fragments this one filters on
                            ' PNM_Position.PositionNameT.
                            stsum7 = "  or PNM_Position.PositionNameT in( " & temp & ") and pnt_person.passdate >= '" & ConvertDate(dtdate) & "'  and PNT_Person.ResignStatus= 1 "
                            k = ""
                            temp = ""

                        End If
                End Select




            Next
            ' Only the English branch rebinds grid columns 1, 2, 4 and 5 to the E-suffixed fields;
            ' the other branch leaves the bindings as they are. In both branches the fragments
            ' still compare the T-suffixed name columns, since stsum1 to stsum7 are built the same
            ' way for either language.
            If LangRe = "E" Then
                GridEX1.RootTable.Columns(1).DataMember = "FnameE"
                GridEX1.RootTable.Columns(2).DataMember = "LnameE"
                GridEX1.RootTable.Columns(4).DataMember = "Cmb1NameE"
                GridEX1.RootTable.Columns(5).DataMember = "Cmb2NameE"

                ' WHERE 1 = 0 matches nothing by itself, so only people matched by at least one
                ' non-empty fragment are returned. If all seven are empty, the grid is bound to an
                ' empty table. INNER JOINs drop anyone missing one of the six Cmb links or a
                ' position. The LEFT JOIN keeps people with no TN_Newapp row, and their bang,
                ' tamgroup and auto come back as NULL.
                sql = "SELECT   PNM_Cmb1.Cmb1NameE,  PNM_Cmb2.Cmb2NameE,  PNM_Cmb3.Cmb3NameE,   PNM_Cmb4.Cmb4NameE,   PNM_Cmb5.Cmb5NameE, PNM_Cmb6.Cmb6NameE,  PNT_Person.passdate," & _
                               "   PNT_Person.PersonCode, PNT_Person.FnameE, PNT_Person.LnameE, PNT_Person.PersonID, TN_Newapp.bang, " & _
                                "                    TN_Newapp.tamgroup, TN_Newapp.auto ,PNM_Position.PositionNameE " & _
                                "FROM         PNT_Person INNER JOIN " & _
                                "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID INNER JOIN " & _
                                "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID INNER JOIN " & _
                                "                     PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID INNER JOIN " & _
                                "                     PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID INNER JOIN " & _
                                "                     PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID INNER JOIN " & _
                                "                     PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID INNER JOIN" & _
                                "   PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID" & _
                                "   LEFT OUTER JOIN TN_Newapp ON PNT_Person.PersonID = TN_Newapp.personid where 1 = 0 " & stsum1 & stsum2 & stsum3 & stsum4 & stsum5 & stsum6 & stsum7

            Else
                ' The fragments are appended in the order 1 to 7, each joined with OR.
                sql = "SELECT   PNM_Cmb1.Cmb1NameT,  PNM_Cmb2.Cmb2NameT,  PNM_Cmb3.Cmb3NameT,   PNM_Cmb4.Cmb4NameT,   PNM_Cmb5.Cmb5NameT, PNM_Cmb6.Cmb6NameT,  PNT_Person.passdate," & _
                                "   PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.PersonID, TN_Newapp.bang, " & _
                                 "                    TN_Newapp.tamgroup, TN_Newapp.auto ,PNM_Position.PositionNameT " & _
                                 "FROM         PNT_Person INNER JOIN " & _
                                 "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID INNER JOIN " & _
                                 "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID INNER JOIN " & _
                                 "                     PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID INNER JOIN " & _
                                 "                     PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID INNER JOIN " & _
                                 "                     PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID INNER JOIN " & _
                                 "                     PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID INNER JOIN" & _
                                 "   PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID" & _
                                " LEFT OUTER JOIN TN_Newapp ON PNT_Person.PersonID = TN_Newapp.personid where 1 = 0 " & stsum1 & stsum2 & stsum3 & stsum4 & stsum5 & stsum6 & stsum7

            End If
            ' Same guard as above: the first call finds no TrainPerson table and the Catch absorbs
            ' the error.
            Try
                ds.Tables("TrainPerson").Clear()
            Catch ex As Exception

            End Try
            ' aml is called after the SQL is built and before it is run.
            Call aml()
            daapp.GetDataset(ds, sql, "TrainPerson")
            ' The grid is bound to the ds table itself, so it shows whatever rows the fill above
            ' left there.
            GridEX1.DataSource = ds.Tables("TrainPerson")


        End If

    End Sub
    ''' <summary>
    ''' Loads a fixed list with no date or category filter, always using the T-suffixed columns and
    ''' leaving the grid column bindings untouched.
    ''' </summary>
    Private Sub getfrist2()
        ' The test TN_Newapp.auto = 1 in the WHERE of a LEFT JOIN also drops people with no
        ' TN_Newapp row, because their auto is NULL. Only people with a matching row whose auto is
        ' 1 and whose ResignStatus is 1 are kept. This query has no position join, so
        ' PositionNameT is not among its columns.
        sql = "SELECT   PNM_Cmb1.Cmb1NameT,  PNM_Cmb2.Cmb2NameT,  PNM_Cmb3.Cmb3NameT,   PNM_Cmb4.Cmb4NameT,   PNM_Cmb5.Cmb5NameT, PNM_Cmb6.Cmb6NameT,  PNT_Person.passdate," & _
                            "   PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.PersonID, TN_Newapp.bang, " & _
                             "                    TN_Newapp.tamgroup, TN_Newapp.auto " & _
                             "FROM         PNT_Person INNER JOIN " & _
                             "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID INNER JOIN " & _
                             "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID INNER JOIN " & _
                             "                     PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID INNER JOIN " & _
                             "                     PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID INNER JOIN " & _
                             "                     PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID INNER JOIN " & _
                             "                     PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID" & _
                             " LEFT OUTER JOIN TN_Newapp ON PNT_Person.PersonID = TN_Newapp.personid where PNT_Person.ResignStatus= 1  and   TN_Newapp.auto = 1 "
        ' Clearing TrainPerson removes rows getfrist may have loaded, so the grid shows only this
        ' query's result.
        Try
            ds.Tables("TrainPerson").Clear()
        Catch ex As Exception

        End Try
        ' Uses the same adapter, table name and grid as getfrist, so running either method
        ' replaces what the other showed.
        daapp.GetDataset(ds, sql, "TrainPerson")
        GridEX1.DataSource = ds.Tables("TrainPerson")
    End Sub

End Class
