Imports System.ComponentModel
''' <summary>
''' Windows form for building a list of people for the pattern NumPFID and saving it to
''' TN_LastPersonTest. GridEX4 shows the chosen people from table TrainPersongri4, and GridEX5 shows
''' candidates that can be moved across. Query results live in named tables of the single DataSet
''' ds, and each loader clears its table before refilling it. Candidate loaders leave out people
''' already listed by turning GridEX4's fourth column (PersonID) into a comma-separated NOT IN list
''' through gridcount. No write reaches the database until Button2 calls AddPersonIDtoGrid.
''' </summary>
Public Class Frmpersontest
    ''' <summary>
    ''' Each Mydata field is a separate data helper on the shared adoConn, and all of them fill
    ''' tables into ds. chkbottom chooses which candidate query the radio buttons and limit combos
    ''' run. chksql makes getperson skip its exclusion filter.
    ''' </summary>
    Dim da As New Mydata(adoConn), comp As Boolean, copastr As Boolean, copastr1 As Boolean, chkpatern As Boolean, chklimit As Boolean, chkbottom As Boolean, chksql As Boolean, chkgrid5 As Boolean, chkbottom1 As Boolean, gog As Boolean, ckEdit As Boolean
    ''' <summary>
    ''' chkZ changes how GridEX4_AddingRecord treats a typed code: when it is "Y", the handler
    ''' refreshes or cancels without showing a message.
    ''' </summary>
    Dim dacoom As New Mydata(adoConn), danum As New Mydata(adoConn), daggg As New Mydata(adoConn), chkZ As String, dapa As New Mydata(adoConn)
    Dim dagrid4 As New Mydata(adoConn), dac As New Mydata(adoConn), sql As String, sql1 As String, chki As String, datrainper As New Mydata(adoConn)
    Dim dacoom2 As New Mydata(adoConn), chkAppno As Integer, sql2 As String, PaternIDNow As Integer, sqlr As String
    ''' <summary>
    ''' cmbcombo (1 to 6) and cmbcombostr are set together in cmbGroup_ValueChanged and name the
    ''' label table that getcmb loads into both limit combos.
    ''' </summary>
    Dim datamem1 As String, datamem2 As String, datamemcol0 As String, datamencol01 As String, cmbcombostr As String, cmbcombo As Integer
    ''' <summary>
    ''' vallimit1 holds the table-qualified name column of the chosen label table, such as
    ''' PNM_Cmb2.Cmb2NameT, and is pasted into the range filters of gettranra2 and getchkbotom.
    ''' </summary>
    Dim dacombo As New Mydata(adoConn), vallimit1 As String, vallimit2 As String, dt_temp1 As String, dt_temp2 As String, dt_temp As String
    ''' <summary>
    ''' GraidstrToTal is the comma-separated PersonID list built by gridcount and reused as a SQL
    ''' NOT IN list.
    ''' </summary>
    Dim ds_Find As New DataSet, da_Find As New Mydata(adoConn), Graidstr1 As String, GraidstrToTal As String, Graidstr2 As String
    Dim ChkCommand As String, chk3 As String, chkstrin As String, AGraidstr1 As String, AGraidstrToTal As String, AGraidstr2 As String
    ''' <summary>
    ''' chkmout is set by numper when the user declines an add, and tells GridEX4_AddingRecord to
    ''' cancel the new row.
    ''' </summary>
    Dim chklp As Boolean, dt_temp3 As Integer, mmmkuy As Boolean, cspat As Int32, personidsert As Integer, persondel As Integer
    Dim chkmout As Boolean, b1 As String, CkAED As String, ff2 As Integer, paternid As Integer, cku As Integer, nnl As Integer
    ''' <summary>
    ''' ds is the shared DataSet, and its tables are looked up by name. ds.Tables(name) gives
    ''' Nothing until the first load, which is why the loaders clear their tables inside empty Try
    ''' blocks.
    ''' </summary>
    Dim ds As New DataSet, dscmb As New DataSet, ds1 As New DataSet, dta As New DataTable, dscombo As New DataSet
    Dim GetMasterData As New GetMasterData

    ''' <summary>
    ''' Builds the designer controls only; all data loading happens later, in Frmpersontest_Load.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Loads the label groups through GetMasterData into the ds table ADM_tblLabel and binds
    ''' cmbGroup to it. Picking a group then fires cmbGroup_ValueChanged.
    ''' </summary>
    Private Sub getAdmlabel()
        GetMasterData.GetAdm_tbllabel(ds, da)
        cmbGroup.DataSource = ds.Tables("ADM_tblLabel")


    End Sub
    ''' <summary>
    ''' Reloads both limit combos from the label table chosen by cmbcombo. The six cases differ only
    ''' in the table name. Each one shows column 2 of that table as text, uses column 0 as the
    ''' value, and lists columns 2 and 3 in the drop-down, so the table needs at least four columns
    ''' or the Columns(3) lookups throw.
    ''' </summary>
    Private Sub getcmb()
        ' Clearing the texts first stops a range from the previous group from being used against
        ' the new one.
        cmbLimit1.Text = ""
        cmbLimit2.Text = ""
        ' cmbcombostr is one of the six fixed PNM_Cmb names set in cmbGroup_ValueChanged, so the
        ' whole table is read.
        sql = "select * from   " & cmbcombostr & "   "
        ' The old rows are cleared before refilling. On the first visit to a group the table is
        ' not in ds yet, so the Clear throws and the Catch skips it together with Reset.
        Try
            Select Case cmbcombo
                Case "1"
                    ds.Tables("PNM_Cmb1").Clear()
                    Reset()
                Case "2"
                    ds.Tables("PNM_Cmb2").Clear()
                    Reset()
                Case "3"
                    ds.Tables("PNM_Cmb3").Clear()
                    Reset()
                Case "4"
                    ds.Tables("PNM_Cmb4").Clear()
                    Reset()
                Case "5"
                    ds.Tables("PNM_Cmb5").Clear()
                    Reset()
                Case "6"
                    ds.Tables("PNM_Cmb6").Clear()
                    Reset()


            End Select
        Catch ex As Exception
        End Try

        ' Both combos are bound to one table and offer the same list. cmbLimit1 is the lower end
        ' of the range and cmbLimit2 the upper end.
        Select Case cmbcombo
            Case "1"

                ' Loads the query result into ds under the same name as the source table, then
                ' binds both combos to it.
                dacombo.GetDataset(ds, sql, "PNM_Cmb1")
                cmbLimit1.SetDataBinding(ds, "PNM_Cmb1")
                cmbLimit2.SetDataBinding(ds, "PNM_Cmb1")
                ' Members are picked by column position, not by name: the table's third column
                ' gives the text shown and its first column gives the value returned.
                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                cmbLimit2.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb1").Columns(0).ColumnName
                cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                cmbLimit1.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb1").Columns(0).ColumnName
                cmbLimit1.DropDownList.ValueMember = datamemcol0


                ' The drop-down grid's two visible columns are bound to the table's third and
                ' fourth columns.
                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(3).ColumnName
                cmbLimit1.DropDownList.Columns(1).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(3).ColumnName
                cmbLimit2.DropDownList.Columns(1).DataMember = datamem1
            ' Cases 2 to 6 repeat case 1 step for step, each on its own table.
            Case "2"
                dacombo.GetDataset(ds, sql, "PNM_Cmb2")
                cmbLimit1.SetDataBinding(ds, "PNM_Cmb2")
                cmbLimit2.SetDataBinding(ds, "PNM_Cmb2")

                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                cmbLimit2.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb2").Columns(0).ColumnName
                cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                cmbLimit1.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb2").Columns(0).ColumnName
                cmbLimit1.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(3).ColumnName
                cmbLimit1.DropDownList.Columns(1).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(3).ColumnName
                cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

            Case "3"
                dacombo.GetDataset(ds, sql, "PNM_Cmb3")
                cmbLimit1.SetDataBinding(ds, "PNM_Cmb3")
                cmbLimit2.SetDataBinding(ds, "PNM_Cmb3")

                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                cmbLimit2.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb3").Columns(0).ColumnName
                cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                cmbLimit1.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb3").Columns(0).ColumnName
                cmbLimit1.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(3).ColumnName
                cmbLimit1.DropDownList.Columns(1).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(3).ColumnName
                cmbLimit2.DropDownList.Columns(1).DataMember = datamem1
            Case "4"
                dacombo.GetDataset(ds, sql, "PNM_Cmb4")
                cmbLimit1.SetDataBinding(ds, "PNM_Cmb4")
                cmbLimit2.SetDataBinding(ds, "PNM_Cmb4")

                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                cmbLimit2.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb4").Columns(0).ColumnName
                cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                cmbLimit1.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb4").Columns(0).ColumnName
                cmbLimit1.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(3).ColumnName
                cmbLimit1.DropDownList.Columns(1).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(3).ColumnName
                cmbLimit2.DropDownList.Columns(1).DataMember = datamem1
            Case "5"
                dacombo.GetDataset(ds, sql, "PNM_Cmb5")
                cmbLimit1.SetDataBinding(ds, "PNM_Cmb5")
                cmbLimit2.SetDataBinding(ds, "PNM_Cmb5")


                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                cmbLimit2.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb5").Columns(0).ColumnName
                cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                cmbLimit1.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb5").Columns(0).ColumnName
                cmbLimit1.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(3).ColumnName
                cmbLimit1.DropDownList.Columns(1).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(3).ColumnName
                cmbLimit2.DropDownList.Columns(1).DataMember = datamem1
            Case "6"
                dacombo.GetDataset(ds, sql, "PNM_Cmb6")
                cmbLimit1.SetDataBinding(ds, "PNM_Cmb6")
                cmbLimit2.SetDataBinding(ds, "PNM_Cmb6")

                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                cmbLimit2.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb6").Columns(0).ColumnName
                cmbLimit2.DropDownList.ValueMember = datamemcol0
                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                cmbLimit1.DropDownList.DisplayMember = datamem1
                datamemcol0 = ds.Tables("PNM_Cmb6").Columns(0).ColumnName
                cmbLimit1.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(3).ColumnName
                cmbLimit1.DropDownList.Columns(1).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(3).ColumnName
                cmbLimit2.DropDownList.Columns(1).DataMember = datamem1
        End Select
    End Sub
    ''' <summary>
    ''' Maps the chosen group number to its label table and name column, then reloads the limit
    ''' combos. Val turns the group value into a number, so a value outside 1 to 6 leaves the
    ''' previous table and vallimit1 in place. Example: value 3 gives cmbcombostr PNM_Cmb3 and
    ''' vallimit1 PNM_Cmb3.Cmb3NameT.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        cmbcombo = Val(cmbGroup.Value)
        Select Case cmbcombo
            Case 1
                cmbcombostr = "PNM_Cmb1"
                vallimit1 = "PNM_Cmb1.Cmb1NameT"
                getcmb()
            Case 2
                cmbcombostr = "PNM_Cmb2"
                vallimit1 = "PNM_Cmb2.Cmb2NameT"
                getcmb()
            Case 3
                cmbcombostr = "PNM_Cmb3"
                vallimit1 = "PNM_Cmb3.Cmb3NameT"
                getcmb()
            Case 4
                cmbcombostr = "PNM_Cmb4"
                vallimit1 = "PNM_Cmb4.Cmb4NameT"
                getcmb()
            Case 5
                cmbcombostr = "PNM_Cmb5"
                vallimit1 = "PNM_Cmb5.Cmb5NameT"
                getcmb()
            Case 6
                cmbcombostr = "PNM_Cmb6"
                vallimit1 = "PNM_Cmb6.Cmb6NameT"
                getcmb()
        End Select


    End Sub

    ''' <summary>
    ''' Loads the people already on the list for pattern NumPFID into TrainPersongri4 and binds
    ''' GridEX4 to it. When Mixcompany is set, the shared str_Login condition decides which
    ''' companies count; otherwise only CompanyID companygao counts. The Thai single-company query
    ''' reads TN_LastPersonTest for idperson NumSSFID and keeps rows whose reasonlast, laststa and
    ''' levelper are all null. The other three queries read TN_TrainPerson.
    ''' </summary>
    Private Sub gettrainplan()
        If Mixcompany = True Then


            If LangRe = "E" Then
                ' str_Login is a ready-made SQL condition pasted in as is. Val keeps the pattern
                ' ID numeric and gives 0 for non-numeric text.
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameE,Pnt_Person.LnameE from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and  " & str_Login & " and Patern_ID = " & Val(NumPFID) & ""
            Else
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameT,Pnt_Person.LnameT from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and  " & str_Login & " and Patern_ID = " & Val(NumPFID) & ""
            End If

        Else
            ' CompanyID is overwritten with companygao here, and later queries in this form that
            ' read CompanyID see that value.
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameE,Pnt_Person.LnameE from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and PNT_Person.CompanyID = " & CompanyID & "  and Patern_ID = " & Val(NumPFID) & ""
            Else
                ' Columns come out in the order personid, PersonCode, first name, last name,
                ' matching the other branches so the grid columns line up.
                sql = "SELECT     TN_LastPersonTest.personid, PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT " & _
                      "FROM         TN_LastPersonTest INNER JOIN " & _
                      "                      PNT_Person ON TN_LastPersonTest.personid = PNT_Person.PersonID where PNT_Person.CompanyID = " & CompanyID & "  and TN_LastPersonTest.Patern_ID = " & Val(NumPFID) & "   and TN_LastPersonTest.idperson = " & NumSSFID & "" & _
                      "  and  TN_LastPersonTest.reasonlast is null    and  TN_LastPersonTest.laststa is null and   TN_LastPersonTest.levelper is null     "

            End If
        End If
        ' On the first call no table exists and the Clear throws. The error is ignored so the load
        ' still runs.
        Try
            ds.Tables("TrainPersongri4").Clear()
        Catch ex As Exception
        End Try

        dagrid4.GetDataset(ds, sql, "TrainPersongri4")
        ' GridEX4 is bound to the table itself, so rows added or deleted in the grid change this
        ' table, and AddPersonIDtoGrid later reads their RowState.
        GridEX4.DataSource = ds.Tables("TrainPersongri4")
    End Sub
    ''' <summary>
    ''' Variant of gettrainplan that reads TN_TrainPerson in every branch. It pastes NumPFID without
    ''' Val, so NumPFID must already be numeric text. Its Thai single-company branch selects the
    ''' English name columns.
    ''' </summary>
    Private Sub gettrainplan1()
        If Mixcompany = True Then
            If LangRe = "E" Then
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameE,Pnt_Person.LnameE from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and  " & str_Login & " and Patern_ID = " & NumPFID & ""
            Else
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameT,Pnt_Person.LnameT from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and  " & str_Login & " and Patern_ID = " & NumPFID & ""
            End If
        Else
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameE,Pnt_Person.LnameE from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and PNT_Person.CompanyID = " & CompanyID & "  and Patern_ID = " & NumPFID & ""
            Else
                sql = "select TN_TrainPerson.PersonID,Pnt_Person.PersonCode,Pnt_Person.FnameE,Pnt_Person.LnameE from TN_TrainPerson,Pnt_Person where PNT_Person.PersonID = TN_TrainPerson.PersonID and PNT_Person.CompanyID = " & CompanyID & "  and Patern_ID = " & NumPFID & ""
            End If
        End If
        Try
            ds.Tables("TrainPersongri4").Clear()
        Catch ex As Exception
        End Try

        dagrid4.GetDataset(ds, sql, "TrainPersongri4")
        GridEX4.DataSource = ds.Tables("TrainPersongri4")
    End Sub
    ''' <summary>
    ''' Fills MultiColumnCombo4 with the distinct years in TN_TrainPersonAllow for course NumTaxID.
    ''' </summary>
    Private Sub yera22()
        ' NumTaxID & "" turns Nothing into an empty string, so a missing course ID and a blank one
        ' both return before any query runs.
        If Trim(NumTaxID & "") = "" Then
            Return
        End If
        ' NumTaxID is pasted in unquoted, so it must be numeric.
        sql = "select distinct year from TN_TrainPersonAllow where  course_id = " & NumTaxID & " order by year  "
        Try
            ds.Tables("year").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "year")
        MultiColumnCombo4.DataSource = ds.Tables("year")
    End Sub
    ''' <summary>
    ''' Builds AGraidstrToTal as the comma-separated list of column 3 (PersonID) over every GridEX4
    ''' row. It moves the grid's current row from the first row to past the last. Unlike gridcount,
    ''' it leaves the string empty when the grid is empty.
    ''' </summary>
    Private Sub Agridcount()

        AGraidstr1 = ""
        AGraidstr2 = ""
        AGraidstrToTal = ""
        GridEX4.MoveFirst()
        ' The comma goes after every value but the last. For three rows with IDs 5, 9 and 12, the
        ' loop gives "5,", then "5,9,", then "5,9,12".
        For i = 1 To GridEX4.RowCount

            AGraidstr1 = ""
            If i >= GridEX4.RowCount Then
                AGraidstr1 = GridEX4.GetValue(3)

                AGraidstrToTal = AGraidstrToTal + AGraidstr1

            Else
                AGraidstr1 = GridEX4.GetValue(3) & ","

                AGraidstrToTal = AGraidstrToTal + AGraidstr1
            End If
            GridEX4.MoveNext()
        Next i
    End Sub
    ''' <summary>
    ''' Loads active people (ResignStatus 1) who are allowed on course NumTaxID and are not in
    ''' GridEX4 into Grid5allow for GridEX5. gridcount runs first so GraidstrToTal matches the grid.
    ''' Course_ID is compared here as quoted text rather than through Val.
    ''' </summary>
    Private Sub getstr5allow()

        gridcount()
        If Mixcompany = True Then


            If LangRe = "E" Then
                ' GraidstrToTal comes from gridcount above, so an empty list turns this condition
                ' into not in (0).
                sql = "select distinct   TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID  and   " & str_Login & " and TN_TrainPersonAllow.Course_ID = '" & NumTaxID & "' and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (" & GraidstrToTal & ")"
            Else
                sql = "select distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameT,PNT_Person.LnameT,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID  and   " & str_Login & "  and TN_TrainPersonAllow.Course_ID = '" & NumTaxID & "' and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (" & GraidstrToTal & ")"
            End If
        Else
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "select  distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID  and   PNT_Person.CompanyID = " & CompanyID & "  and TN_TrainPersonAllow.Course_ID = '" & NumTaxID & "' and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (" & GraidstrToTal & ")"
            Else
                sql = "select distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameT,PNT_Person.LnameT,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID  and   PNT_Person.CompanyID = " & CompanyID & "  and TN_TrainPersonAllow.Course_ID = '" & NumTaxID & "' and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (" & GraidstrToTal & ")"
            End If
        End If
        ' Reset runs only when the Clear succeeded, that is, when the table already existed.
        Try
            ds.Tables("Grid5allow").Clear()
            Reset()
        Catch ex As Exception
        End Try

        dac.GetDataset(ds, sql, "Grid5allow")
        GridEX5.DataSource = ds.Tables("Grid5allow")
    End Sub
    ''' <summary>
    ''' Builds GraidstrToTal, the PersonID list used in NOT IN filters, from column 3 of every
    ''' GridEX4 row, with the same comma rule as Agridcount. It moves the grid's current row through
    ''' to the end, so anything that needs the selected GridEX4 row must read it before this runs.
    ''' </summary>
    Private Sub gridcount()
        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        ' An empty grid gives "0" instead of an empty string, so "not in (0)" stays valid SQL and
        ' leaves out nobody with a non-zero ID.
        If GridEX4.RowCount = 0 Then
            GraidstrToTal = 0
        Else
            GridEX4.MoveFirst()
            For i = 1 To GridEX4.RowCount
                Graidstr1 = ""
                If i >= GridEX4.RowCount Then
                    Graidstr1 = GridEX4.GetValue(3)
                    GraidstrToTal = GraidstrToTal + Graidstr1
                Else
                    Graidstr1 = GridEX4.GetValue(3) & ","
                    GraidstrToTal = GraidstrToTal + Graidstr1
                End If
                GridEX4.MoveNext()
            Next
        End If

    End Sub
    ''' <summary>
    ''' Fills MultiColumnCombo5 with the distinct one12 and Mounth pairs for the year in
    ''' MultiColumnCombo4 and course NumTaxID, leaving out people in GridEX4. The exclusion list is
    ''' rebuilt before the empty-year check, so it is rebuilt even when the method returns early.
    ''' </summary>
    Private Sub getmccselect2()
        gridcount()
        If MultiColumnCombo4.Text = "" Then
            Return
        End If

        ' Val reads only the leading number of the year text, so trailing text is ignored and
        ' non-numeric text becomes 0.
        sql = "select distinct one12,Mounth from TN_TrainPersonAllow where year = " & Val(MultiColumnCombo4.Text) & "   and course_id = " & NumTaxID & " and personid  not in (" & GraidstrToTal & ") "


        Try
            ds.Tables("Select").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Select")
        MultiColumnCombo5.DataSource = ds.Tables("Select")

    End Sub

    ''' <summary>
    ''' Order matters here. gettrainplan has to fill GridEX4 before getpersonstr runs, because
    ''' getpersonstr builds its exclusion list from GridEX4. When Mixcompany is off, getpersonstr
    ''' also uses the CompanyID that gettrainplan sets from companygao.
    ''' </summary>
    Private Sub Frmpersontest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getAdmlabel()
        yera22()
        gettrainplan()
        getpersonstr()
        ' chkbottom True makes the radio buttons and cmbLimit2 use getpersonstr, getstr5allow and
        ' getchkbotom. chkbottom1 True lets MultiColumnCombo5 changes call getyearmounth.
        chkbottom = True
        chkbottom1 = True
    End Sub

    ''' <summary>
    ''' A new year reloads the month list.
    ''' </summary>
    Private Sub MultiColumnCombo4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo4.ValueChanged

        getmccselect2()

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub
    ''' <summary>
    ''' Loads all active people of CompanyID, minus those listed in GridEX4, into TrainPerson and
    ''' shows them in GridEX5. It ignores Mixcompany and str_Login and selects only the Thai name
    ''' columns.
    ''' </summary>
    Private Sub getpersonstr()
        gridcount()
        If GraidstrToTal = "" Then
            sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from PNT_Person where CompanyID = " & CompanyID & "  and ResignStatus= 1 "
        Else
            sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from PNT_Person where CompanyID = " & CompanyID & "  and ResignStatus= 1 and PersonID not in (" & GraidstrToTal & ")"

        End If
        Try
            ds.Tables("TrainPerson").Clear()
            Reset()
        Catch ex As Exception
        End Try
        dac.GetDataset(ds, sql, "TrainPerson")
        GridEX5.DataSource = ds.Tables("TrainPerson")

    End Sub
    ''' <summary>
    ''' Loads active people into TrainPerson for GridEX5. With chksql True no exclusion is applied.
    ''' Otherwise, when Mixcompany is set, people already saved in TN_TrainPerson for NumPFID are
    ''' left out; in the single-company case the GridEX4 list is used instead.
    ''' </summary>
    Private Sub getperson()
        gridcount()
        If Mixcompany = True Then
            If chksql = True Then
                sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from PNT_Person where  " & str_Login & " and PNT_Person.ResignStatus= 1  "
            Else
                ' This exclusion reads saved TN_TrainPerson rows for NumPFID, which is compared as
                ' quoted text.
                sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from PNT_Person where " & str_Login & " and  PNT_Person.ResignStatus= 1 and PersonID not in (select PersonID  from TN_TrainPerson where Patern_ID = '" & NumPFID & "' )"

            End If
        Else
            CompanyID = companygao
            If chksql = True Then
                sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from PNT_Person where CompanyID = " & CompanyID & " and PNT_Person.ResignStatus= 1  "
            Else
                sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from PNT_Person where PNT_Person.CompanyID = " & CompanyID & " and  PNT_Person.ResignStatus= 1 and PersonID not in  not in (" & GraidstrToTal & ")"
            End If
        End If
        Try
            ds.Tables("TrainPerson").Clear()
            Reset()
        Catch ex As Exception
        End Try
        dac.GetDataset(ds, sql, "TrainPerson")
        GridEX5.DataSource = ds.Tables("TrainPerson")
    End Sub

    ''' <summary>
    ''' Switches GridEX5 to the plain person list and clears the group and range so no label filter
    ''' stays in view. With an empty GridEX4 it loads everyone, and sets chksql only for that one
    ''' getperson call.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        cmbGroup.Text = ""
        cmbLimit1.Text = ""
        cmbLimit2.Text = ""
        If GridEX4.RowCount = 0 Then
            chksql = True
            getperson()
            chksql = False
        Else
            If RadioButton1.Checked = True Then
                ' chkbottom picks getpersonstr, which excludes people by the grid contents. When
                ' it is False, getperson runs instead and Agridcount then rebuilds AGraidstrToTal.
                If chkbottom = True Then
                    getpersonstr()
                Else
                    chkpatern = False
                    getperson()
                    Agridcount()
                End If
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' Discards unsaved adds and deletes in the list before closing: added rows drop out and
    ''' deleted rows come back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ds.Tables("TrainPersongri4").RejectChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck. The buttons are unlocked either way. With an empty GridEX4,
    ''' gettranperson runs whether or not the button is now checked; otherwise only the checked
    ''' state reloads the years and the course candidates.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then

            yera22()

        End If
        unlockbutom()
        If GridEX4.RowCount = 0 Then
            gettranperson()

        Else
            If RadioButton2.Checked Then
                yera22()
                ' chkbottom True picks getstr5allow, which excludes by the grid list; False picks
                ' gettranperson.
                If chkbottom = True Then
                    getstr5allow()
                Else
                    chkpatern = False
                    gettranperson()
                End If

            End If
        End If


    End Sub
    ''' <summary>
    ''' Enables the four move buttons. CheckBox2 locks them while rows are typed straight into
    ''' GridEX4.
    ''' </summary>
    Private Sub unlockbutom()
        Button6.Enabled = True
        Button5.Enabled = True
        Button7.Enabled = True
        Button27.Enabled = True
    End Sub
    Private Sub Lockbutom()
        Button6.Enabled = False
        Button5.Enabled = False
        Button7.Enabled = False
        Button27.Enabled = False
    End Sub
    ''' <summary>
    ''' Loads active people allowed on course NumTaxID into TrainPerson for GridEX5. Three branches
    ''' leave out people already saved in TN_TrainPerson for NumPFID, read from the database. The
    ''' Thai single-company branch leaves out the GridEX4 list instead, so only there do unsaved
    ''' grid changes count.
    ''' </summary>
    Private Sub gettranperson()
        gridcount()
        If Mixcompany = True Then


            If LangRe = "E" Then
                sql = "select distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and " & str_Login & " and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & ")      "

            Else
                sql = "select distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameT,PNT_Person.LnameT,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and " & str_Login & " and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & ")      "

            End If

        Else
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "select distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and PNT_Person.CompanyID = " & CompanyID & " and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & ")      "
            Else
                sql = "select distinct TN_TrainPersonAllow.PersonID,PNT_Person.FnameT,PNT_Person.LnameT,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and PNT_Person.CompanyID = " & CompanyID & " and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID  not in (" & GraidstrToTal & ")  "
            End If


        End If

        Try
            ds.Tables("TrainPerson").Clear()
        Catch ex As Exception
        End Try

        ' Uses datrainper rather than dac but the same TrainPerson table name, so this result
        ' replaces whatever getperson or getpersonstr loaded there.
        datrainper.GetDataset(ds, sql, "TrainPerson")
        GridEX5.DataSource = ds.Tables("TrainPerson")
    End Sub
    ''' <summary>
    ''' Loads every person of the company picked in mcc_Company, minus the GridEX4 list, into
    ''' Grid5allow. mcc_Company.Value is pasted unquoted and must be numeric, and no ResignStatus
    ''' filter applies here.
    ''' </summary>
    Private Sub compa()
        gridcount()

        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from pnt_person where companyid =   " & mcc_Company.Value & " and  PersonID not in (" & GraidstrToTal & ") "

        Try
            ds.Tables("Grid5allow").Clear()
            Reset()
        Catch ex As Exception
        End Try

        dac.GetDataset(ds, sql, "Grid5allow")
        GridEX5.DataSource = ds.Tables("Grid5allow")

    End Sub

    ''' <summary>
    ''' Asks for the lower limit first: clicking the upper combo while cmbLimit1 is empty shows a
    ''' message and moves focus back.
    ''' </summary>
    Private Sub cmbLimit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLimit2.Click
        If cmbLimit1.Text = "" Then
            App.msgBoxNew.msgcmblimit()
            cmbLimit1.Focus()

            Exit Sub

        Else

        End If

    End Sub
    ''' <summary>
    ''' Choosing the upper limit runs a range query. On RadioButton2 it filters course-allowed
    ''' people by the label range. On RadioButton1, chkbottom picks getchkbotom (all active people
    ''' in range) or gettranperson. getchkbotom binds GridEX5 to CkkBB itself, while the other paths
    ''' rebind GridEX5 to TrainPerson here.
    ''' </summary>
    Private Sub cmbLimit2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLimit2.ValueChanged
        If RadioButton2.Checked Then
            chkpatern = True
            gettranra2()
            GridEX5.DataSource = ds.Tables("TrainPerson")
        End If

        If RadioButton1.Checked Then
            If chkbottom = True Then
                getchkbotom()
            Else
                chkpatern = True
                gettranperson()
                GridEX5.DataSource = ds.Tables("TrainPerson")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads course-allowed, active people whose label falls in the range chosen in cmbLimit1 and
    ''' cmbLimit2 into TrainPerson. The Thai and single-company queries left-join all six PNM_Cmb
    ''' tables to PNT_Person, so vallimit1 (for example PNM_Cmb4.Cmb4NameT) can be named whichever
    ''' group is active. They then filter with BETWEEN on the two combo texts.
    ''' </summary>
    Private Sub gettranra2()
        gridcount()
        If Mixcompany = True Then
            If LangRe = "E" Then
                sql = "select TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and PNT_Person." & vallimit1 & " in ( " & Val(cmbLimit1.Value) & "   ,   " & Val(cmbLimit2.Value) & " ) and  " & str_Login & " and  PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & "  )  "

            Else
                ' BETWEEN includes both ends and compares texts in the database's sort order. With
                ' limits "B" and "D", names B, C and D pass; if the lower text sorts after the
                ' upper one, no rows come back. Single quotes in the texts are doubled so a name
                ' with an apostrophe stays inside its literal.
                sql = "SELECT     PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, TN_TrainPersonAllow.PersonID " & _
                "FROM         PNT_Person RIGHT OUTER JOIN " & _
                "                      TN_TrainPersonAllow ON PNT_Person.PersonID = TN_TrainPersonAllow.PersonID LEFT OUTER JOIN " & _
                "                      PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID LEFT OUTER JOIN " & _
                "                      PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID LEFT OUTER JOIN " & _
                "                      PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID LEFT OUTER JOIN " & _
                "                      PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID LEFT OUTER JOIN " & _
                "                      PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                "                      PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and " & vallimit1 & " between '" & Replace(cmbLimit1.Text, "'", "''") & "'   and   '" & Replace(cmbLimit2.Text, "'", "''") & "'  and  " & str_Login & " and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & "  )  "
            End If
        Else
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "select TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode from TN_TrainPersonAllow,PNT_Person where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & ""
            End If
            ' In the single-company case this joined range query is the one that runs. It excludes
            ' by the GridEX4 list rather than by saved TN_TrainPerson rows.
            sql = "SELECT     PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, TN_TrainPersonAllow.PersonID " & _
         "FROM         PNT_Person RIGHT OUTER JOIN " & _
         "                      TN_TrainPersonAllow ON PNT_Person.PersonID = TN_TrainPersonAllow.PersonID LEFT OUTER JOIN " & _
         "                      PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID LEFT OUTER JOIN " & _
         "                      PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID LEFT OUTER JOIN " & _
         "                      PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID LEFT OUTER JOIN " & _
         "                      PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID LEFT OUTER JOIN " & _
         "                      PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
         "                      PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where TN_TrainPersonAllow.PersonID = PNT_Person.PersonID and TN_TrainPersonAllow.Course_ID = " & Val(NumTaxID) & " and " & vallimit1 & " between '" & Replace(cmbLimit1.Text, "'", "''") & "'   and   '" & Replace(cmbLimit2.Text, "'", "''") & "'  and PNT_Person.companyid = " & CompanyID & " and PNT_Person.ResignStatus= 1 and TN_TrainPersonAllow.PersonID not in (" & GraidstrToTal & ") "

        End If

        Try
            ds.Tables("TrainPerson").Clear()
            Reset()
        Catch ex As Exception
        End Try
        dac.GetDataset(ds, sql, "TrainPerson")
        GridEX5.DataSource = ds.Tables("TrainPerson")
    End Sub
    ''' <summary>
    ''' Loads into CkkBB, and binds GridEX5 to, all active people with ChkDeletePerson = 1 whose
    ''' label falls in the chosen range and who are not already saved in TN_TrainPerson for NumPFID.
    ''' Unlike gettranra2 it has no course filter. It uses the same six left joins so vallimit1
    ''' resolves for any group.
    ''' </summary>
    Private Sub getchkbotom()

        If Mixcompany = True Then

            ' The Mixcompany branch filters by str_Login and the other branch by CompanyID. The
            ' range and the TN_TrainPerson exclusion are the same in both.
            sql = "SELECT     PNT_Person.PersonCode, PNT_Person.PersonID, PNT_Person.FnameT, PNT_Person.LnameT FROM         PNT_Person LEFT OUTER JOIN" & _
                          "                      PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where " & str_Login & " and  " & vallimit1 & " between '" & Replace(cmbLimit1.Text, "'", "''") & "'   and   '" & Replace(cmbLimit2.Text, "'", "''") & "' and PNT_Person.ResignStatus= 1 and PNT_Person.ChkDeletePerson = 1 and PNT_Person.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & " )      "

        Else
            CompanyID = companygao


            sql = "SELECT     PNT_Person.PersonCode, PNT_Person.PersonID, PNT_Person.FnameT, PNT_Person.LnameT FROM         PNT_Person LEFT OUTER JOIN" & _
                          "                      PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN" & _
                          "                      PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where pnt_person.CompanyID = " & CompanyID & " and PNT_Person.ResignStatus= 1 and PNT_Person.ChkDeletePerson = 1 and " & vallimit1 & " between '" & Replace(cmbLimit1.Text, "'", "''") & "'   and   '" & Replace(cmbLimit2.Text, "'", "''") & "'  and PNT_Person.PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & " )      "
        End If
        Try
            ds.Tables("CkkBB").Clear()
            Reset()
        Catch ex As Exception
        End Try
        datrainper.GetDataset(ds, sql, "CkkBB")
        GridEX5.DataSource = ds.Tables("CkkBB")


    End Sub
    ''' <summary>
    ''' Lists the picked company's people only while comp is True.
    ''' </summary>
    Private Sub mcc_Company_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcc_Company.ValueChanged

        If comp Then
            compa()
        Else
        End If
    End Sub
    ''' <summary>
    ''' With chkbottom1 set, picking a month reloads the candidates for that month and year.
    ''' </summary>
    Private Sub MultiColumnCombo5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo5.ValueChanged
        If chkbottom1 = True Then

            getyearmounth()
        End If
    End Sub
    ''' <summary>
    ''' Loads people allowed on course NumTaxID for the month in MultiColumnCombo5 and the year in
    ''' MultiColumnCombo4 into TrainPersonyy for GridEX5; both are compared as quoted text. The
    ''' English query leaves out people saved in TN_TrainPerson for NumPFID, and the Thai one leaves
    ''' out the GridEX4 list.
    ''' </summary>
    Private Sub getyearmounth()
        gridcount()
        If LangRe = "E" Then
            sql = "select  TN_TrainPersonAllow.PersonID,PNT_Person.FnameE,PNT_Person.LnameE,PNT_Person.PersonCode,TN_TrainPersonAllow.Mounth,TN_TrainPersonAllow.Year from TN_TrainPersonAllow,PNT_Person where PNT_Person.PersonID = TN_TrainPersonAllow.PersonID and Course_ID = " & Val(NumTaxID) & "  and Mounth = '" & Replace(MultiColumnCombo5.Text, "'", "''") & "' and Year = '" & Replace(MultiColumnCombo4.Text, "'", "''") & "' AND TN_TrainPersonAllow.PERSONID not in (select PersonID from TN_TrainPerson where Patern_ID = " & Val(NumPFID) & ")      "
        Else
            sql = "select  TN_TrainPersonAllow.PersonID,PNT_Person.FnameT,PNT_Person.LnameT,PNT_Person.PersonCode,TN_TrainPersonAllow.Mounth,TN_TrainPersonAllow.Year from TN_TrainPersonAllow,PNT_Person where PNT_Person.PersonID = TN_TrainPersonAllow.PersonID and Course_ID = " & Val(NumTaxID) & "  and Mounth = '" & Replace(MultiColumnCombo5.Text, "'", "''") & "' and Year = '" & Replace(MultiColumnCombo4.Text, "'", "''") & "' AND TN_TrainPersonAllow.PERSONID  not in (" & GraidstrToTal & ")   "
        End If
        Try
            ds.Tables("TrainPersonyy").Clear()
        Catch ex As Exception
        End Try

        datrainper.GetDataset(ds, sql, "TrainPersonyy")
        GridEX5.DataSource = ds.Tables("TrainPersonyy")
    End Sub
    ''' <summary>
    ''' Writes the pending edits of TrainPersongri4 to TN_LastPersonTest, then throws the in-memory
    ''' edits away. Each deleted row becomes a DELETE in its own transaction. Each added row becomes
    ''' an INSERT of PersonID, NumPFID and NumSSFID. Rows that were only modified are not written.
    ''' </summary>
    Private Sub AddPersonIDtoGrid()
        Dim dr As DataRow
        Cexecute = New connExecute
        ' RowState drives the save, so this must run before anything calls AcceptChanges or
        ' RejectChanges on the table.
        For Each dr In ds.Tables("TrainPersongri4").Rows

            ' A deleted row's Current values cannot be read, so the PersonID in column 0 is taken
            ' from its Original version.
            If dr.RowState = DataRowState.Deleted Then
                persondel = dr(0, DataRowVersion.Original)
                Cexecute.BeginTransaction()
                ' The delete is limited to this pattern and NumSSFID, so the same person on other
                ' lists is kept.
                sql2 = "Delete from TN_LastPersonTest Where Patern_ID='" & NumPFID & "' and PersonID =  '" & persondel & "'   and idperson = " & NumSSFID & "  "
                Cexecute.sqlStr = sql2
                Cexecute.cmdConnection()


                Cexecute.Transaction()
                Cexecute.ExecuteNonQuery()
                Cexecute.CommitTransaction()
            ElseIf dr.RowState = DataRowState.Added Then


                ' Normally column 0 of the new row already holds the PersonID. When chkerupdate is
                ' 3870, the ID is looked up instead from the PersonCode in column 1, among active
                ' people of the allowed companies. Rows(0) throws if the code matches nobody.
                If chkerupdate <> 3870 Then
                    personidsert = dr(0, DataRowVersion.Current)
                Else



                    If Mixcompany = True Then
                        sql = "select Personid from pnt_person where personcode = '" & Replace(dr(1, DataRowVersion.Current) & "", "'", "''") & "'  and   " & str_Login & " and PNT_Person.ResignStatus= 1"
                    Else
                        CompanyID = companygao
                        sql = "select Personid from pnt_person where personcode = '" & Replace(dr(1, DataRowVersion.Current) & "", "'", "''") & "' and PNT_Person.CompanyID = " & CompanyID & " and PNT_Person.ResignStatus= 1"
                    End If

                    Try
                        ds.Tables("pppi").Clear()
                    Catch ex As Exception
                    End Try
                    danum.GetDataset(ds, sql, "pppi")
                    personidsert = ds.Tables("pppi").Rows(0)(0)


                End If

                ' The three ? markers are positional, and the values are supplied in the order
                ' PersonID, Patern_ID, idperson to match the column list. These inserts run
                ' without the Begin and Commit calls used for deletes.
                cmdsqlStr = " insert into TN_LastPersonTest (PersonID,Patern_ID,idperson )   values (?,?,?)"
                Cexecute.sqlStr = cmdsqlStr
                Cexecute.cmdConnection()
                Cexecute.sqlParameter_Value("@p1", "NM", personidsert & "")
                Cexecute.sqlParameter_Value("@p2", "NM", NumPFID & "")
                Cexecute.sqlParameter_Value("@p3", "NM", NumSSFID & "")

                Cexecute.ExecuteNonQuery()

            End If
        Next
        ' The message appears after the loop even if no row was added or deleted.
        App.msgBoxNew.msgSaveComplete()

        ' RejectChanges is used here instead of AcceptChanges. Saved adds are dropped and saved
        ' deletes restored in memory, and Button2's reload then shows what the database holds.
        ds.Tables("TrainPersongri4").RejectChanges()

    End Sub

    ''' <summary>
    ''' Moves the selected GridEX5 row into the list. It reads the row's four columns, refuses a
    ''' PersonCode already in TrainPersongri4, adds a new row, then deletes the source row from
    ''' GridEX5.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim dr As DataRow, chk As Integer, dt As DataTable, c As Integer
        c = GridEX5.RowCount
        dt = GridEX5.DataSource
        Try
            ' Grid columns 0 to 3 are read as PersonCode, first name, last name and PersonID. With
            ' no current row, or with a non-numeric value going into the Integer dt_temp3, the
            ' read throws and the click does nothing.
            dt_temp = GridEX5.GetValue(2)
            dt_temp1 = GridEX5.GetValue(0)
            dt_temp2 = GridEX5.GetValue(1)
            dt_temp3 = GridEX5.GetValue(3)
        Catch ex As Exception
            Exit Sub
        End Try

        ' The duplicate check is by PersonCode through DataTable.Select, with the code placed
        ' inside quotes in the filter expression.
        If ds.Tables("TrainPersongri4").Select("PersonCode = '" & dt_temp1 & "'").Length > 0 Then
            If LangRe = "E" Then
                MsgBox("Have data", MsgBoxStyle.Exclamation)
            Else
                MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
            End If
            Exit Sub

        Else
            If LangRe = "E" Then
                ' The new row is in the Added state, so AddPersonIDtoGrid will insert it on save.
                dr = ds.Tables("TrainPersongri4").NewRow
                dr.Item("PersonID") = dt_temp3
                dr.Item("PersonCode") = dt_temp1
                dr.Item("FnameE") = dt_temp2
                dr.Item("LnameE") = dt_temp
                ds.Tables("TrainPersongri4").Rows.Add(dr)
            Else
                dr = ds.Tables("TrainPersongri4").NewRow
                dr.Item("PersonID") = dt_temp3
                dr.Item("PersonCode") = dt_temp1
                dr.Item("FnameT") = dt_temp2
                dr.Item("LnameT") = dt_temp
                ds.Tables("TrainPersongri4").Rows.Add(dr)
            End If
            ' GridEX5 normally forbids deletes, so deletion is switched on just for this call and
            ' then off again. The current row is the one just copied.
            GridEX5.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            GridEX5.Delete()
            GridEX5.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            GridEX4.Refetch()
            ' chkbottom is set True after each move, so the next radio or range pick uses the
            ' loaders that exclude by grid contents.
            chkbottom = True

        End If
    End Sub

    ''' <summary>
    ''' Moves every row of GridEX5's bound table into the list by column name, so that table must
    ''' have PersonID, PersonCode and the name columns of the current language. The loop stops at
    ''' the first PersonCode already in the list, and rows copied before it stay added. Afterwards
    ''' the source table is cleared.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If GridEX5.RowCount = 0 Then
            Exit Sub
        End If
        Dim dr As DataRow, chk As Integer, dr1 As DataRow, dt As DataTable, c As Integer
        c = GridEX5.RowCount
        dt = GridEX5.DataSource

        For Each dr1 In dt.Rows

            ' Rows already marked Deleted in the source table are skipped in both the check and
            ' the copy, since their current values cannot be read.
            If dr1.RowState <> DataRowState.Deleted AndAlso ds.Tables("TrainPersongri4").Select("PersonCode = '" & dr1.Item("PersonCode") & "'").Length > 0 Then
                If LangRe = "E" Then
                    MsgBox("Have Data", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
                End If
                Exit Sub

            Else
                If dr1.RowState <> DataRowState.Deleted Then
                    If LangRe = "E" Then
                        dr = ds.Tables("TrainPersongri4").NewRow
                        dr.Item("PersonID") = dr1.Item("PersonID")
                        dr.Item("PersonCode") = dr1.Item("PersonCode")
                        dr.Item("FnameE") = dr1.Item("FnameE")
                        dr.Item("LnameE") = dr1.Item("LnameE")
                        ds.Tables("TrainPersongri4").Rows.Add(dr)
                    Else
                        dr = ds.Tables("TrainPersongri4").NewRow
                        dr.Item("PersonID") = dr1.Item("PersonID")
                        dr.Item("PersonCode") = dr1.Item("PersonCode")
                        dr.Item("FnameT") = dr1.Item("FnameT")
                        dr.Item("LnameT") = dr1.Item("LnameT")
                        ds.Tables("TrainPersongri4").Rows.Add(dr)
                    End If
                End If
            End If

        Next
        ' dt is GridEX5's own table, so Clear empties the candidate grid after the copy.
        GridEX5.Refetch()
        dt.Clear()

        chkbottom = True


    End Sub

    ''' <summary>
    ''' Removes every row from GridEX4 by repeatedly deleting the current grid row. Rows that came
    ''' from the database stay in the table as Deleted, so a later save deletes them from
    ''' TN_LastPersonTest. The loop count comes from the table rows when b1 is "s" and from
    ''' GridEX4.RowCount otherwise, and b1 ends as "f" either way.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If b1 = "s" Then
            Dim dr As DataRow
            For Each dr In ds.Tables("TrainPersongri4").Rows
                GridEX4.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX4.Delete()
                GridEX4.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
        Else
            Dim c1, c As Integer
            c = GridEX4.RowCount
            For c1 = 1 To c

                GridEX4.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX4.Delete()
                GridEX4.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Next
        End If

        ' On RadioButton1 the candidate list is reloaded with chksql True, so no exclusion is
        ' applied now that the list is empty.
        If RadioButton1.Checked = True Then
            chksql = True
            getperson()
        Else
        End If

        b1 = "f"



    End Sub

    ''' <summary>
    ''' Reverse of Button27. The selected GridEX4 row is copied back into the TrainPerson candidate
    ''' table, checked against TrainPerson for duplicates, and then deleted from the list.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim dr As DataRow, chk As Integer, dt As DataTable, c As Integer
        c = GridEX4.RowCount
        dt = GridEX5.DataSource
        Try
            ' Columns are read in the same order as in Button27. With no current row the click is
            ' ignored.
            dt_temp = GridEX4.GetValue(2)
            dt_temp1 = GridEX4.GetValue(0)
            dt_temp2 = GridEX4.GetValue(1)
            dt_temp3 = GridEX4.GetValue(3)
        Catch ex As Exception
            Exit Sub
        End Try

        If ds.Tables("TrainPerson").Select("PersonCode = '" & dt_temp1 & "'").Length > 0 Then
            If LangRe = "E" Then
                MsgBox("Have Data", MsgBoxStyle.Exclamation)
            Else
                MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        Else
            If LangRe = "E" Then
                dr = ds.Tables("TrainPerson").NewRow
                dr.Item("PersonID") = dt_temp3
                dr.Item("PersonCode") = dt_temp1
                dr.Item("FnameE") = dt_temp2
                dr.Item("LnameE") = dt_temp
                ds.Tables("TrainPerson").Rows.Add(dr)
            Else
                dr = ds.Tables("TrainPerson").NewRow
                dr.Item("PersonID") = dt_temp3
                dr.Item("PersonCode") = dt_temp1
                dr.Item("FnameT") = dt_temp2
                dr.Item("LnameT") = dt_temp
                ds.Tables("TrainPerson").Rows.Add(dr)
            End If
            GridEX4.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            GridEX4.Delete()
            GridEX4.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            GridEX5.Refetch()
            chkbottom = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the list and reloads it from the database. The reload is needed because the save
    ''' leaves the in-memory table with its edits rejected.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AddPersonIDtoGrid()
        gettrainplan()
    End Sub

    ''' <summary>
    ''' Reloads the list, which drops any unsaved adds and deletes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gettrainplan()
    End Sub

    ''' <summary>
    ''' Switches between typing person codes straight into GridEX4 and moving people with the
    ''' buttons. When checked, new rows are allowed, the move buttons are locked and the TrainPerson
    ''' candidates are cleared. When unchecked, new rows are blocked, the buttons are unlocked and
    ''' the candidates reloaded, and chkerupdate is set to 3 so AddPersonIDtoGrid reads PersonID
    ''' from column 0.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            GridEX4.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
            Lockbutom()
            Try
                ds.Tables("Trainperson").Clear()
            Catch ex As Exception
            End Try
        Else
            GridEX4.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
            unlockbutom()
            getpersonstr()
            chkerupdate = 3
        End If
    End Sub

    ''' <summary>
    ''' Checks a person code typed into a new GridEX4 row before the row is committed; setting
    ''' e.Cancel keeps the row out. The code is looked up among the allowed companies into numper,
    ''' and if the lookup itself throws, the handler returns without cancelling. A matching code not
    ''' yet in the list is handed to numper, which fills the row.
    ''' </summary>
    Private Sub GridEX4_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX4.AddingRecord
        Dim chk As Integer
        If GridEX4.GetValue(0) = "" Then Exit Sub

        If Mixcompany = True Then
            sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from pnt_person where personcode = '" & Replace(GridEX4.GetValue(0) & "", "'", "''") & "'  and " & str_Login & " "
        Else
            CompanyID = companygao
            sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from pnt_person where personcode = '" & Replace(GridEX4.GetValue(0) & "", "'", "''") & "'  and PNT_Person.CompanyID = " & CompanyID & " "
        End If
        Try
            ds.Tables("numper").Clear()
        Catch ex As Exception
        End Try

        Try
            danum.GetDataset(ds, sql, "numper")
        Catch ex As Exception
            Exit Sub
        End Try

        chk = ds.Tables("numper").Rows.Count
        ' No match: with chkZ "Y" the grid is refreshed with no message and no cancel. Otherwise a
        ' message is shown and the add is cancelled.
        If chk = 0 Then
            If chkZ = "Y" Then
                GridEX4.Refresh()
                GridEX4.Refetch()
                Exit Sub
            Else
                If LangRe = "E" Then
                    MsgBox("No have emp.code", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("ไม่มีรหัสพนักงานนี้", MsgBoxStyle.Exclamation)
                End If
                mmmkuy = True
                GridEX4.Refetch()
                e.Cancel = True
                Exit Sub
            End If
        Else

            ' A match while chkZ is "Y" is cancelled silently.
            If chkZ = "Y" Then

                e.Cancel = True
                Exit Sub
            Else
                ' Duplicate check by PersonCode against the rows already in TrainPersongri4,
                ' including rows added but not yet saved.
                If ds.Tables("TrainPersongri4").Select("PersonCode = '" & GridEX4.GetValue(0) & "'").Length > 0 Then
                    If LangRe = "E" Then
                        MsgBox("Have data", MsgBoxStyle.Exclamation)
                    Else
                        If chkZ = "Y" Then
                            GridEX4.Refresh()
                            GridEX4.Refetch()
                        Else
                            If LangRe = "E" Then
                                MsgBox("Have Data", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
                            End If
                            mmmkuy = True
                            GridEX4.Refetch()
                            e.Cancel = True
                            Exit Sub
                        End If


                    End If

                Else
                    ' numper reads the numper table filled above and sets chkmout when the user
                    ' declines; that cancels the add.
                    Call numper()
                    If chkmout = True Then
                        e.Cancel = True
                    End If

                    mmmkuy = False
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Fills the new GridEX4 row with code, names and PersonID from the numper lookup result. In
    ''' Thai mode it first checks TN_Patern__Course for courses named MNA that the person already
    ''' belongs to through TN_TrainPerson. If any exist, the user is asked through msgChkaddpat, and
    ''' a refusal sets chkmout. In English mode the PersonID comes from grid column 3 and no course
    ''' check is made.
    ''' </summary>
    Private Sub numper()

        Dim dr As DataRow, rec As String, nam As String, lnam As String
        If GridEX4.GetValue(0) = "" Then
            Exit Sub
        End If
        ' Cleared on each call so an earlier refusal does not cancel this row.
        chkmout = False


        If LangRe = "E" Then
            rec = GridEX4.GetValue(3)
            dt_temp1 = GridEX4.GetValue(0)
            nam = ds.Tables("numper").Rows(0).Item("FnameE")
            lnam = ds.Tables("numper").Rows(0).Item("LnameE")
        Else
            Try
                ' rec must hold a numeric PersonID because it is pasted unquoted into the query
                ' below.
                rec = ds.Tables("numper").Rows(0).Item("personid")
                dt_temp1 = GridEX4.GetValue(0)
                nam = ds.Tables("numper").Rows(0).Item("FnameT")
                lnam = ds.Tables("numper").Rows(0).Item("LnameT")
            Catch ex As Exception
            End Try
            ' The WHERE on TN_TrainPerson.personid drops the rows the LEFT JOIN would leave
            ' unmatched, so only courses the person is actually in come back.
            sql = " SELECT     TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N " & _
                  "FROM         TN_Patern__Course LEFT OUTER JOIN " & _
                  "                      TN_TrainPerson ON TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID  where TN_TrainPerson.personid = " & rec & " and TN_Patern__Course.Patern_Name = '" & Replace(MNA, "'", "''") & "' "
            Try
                ds.Tables("chkppp").Clear()
            Catch ex As Exception

            End Try
            dapa.GetDataset(ds, sql, "chkppp")

            ' No earlier course with that name, so the row is filled without asking.
            If ds.Tables("chkppp").Rows.Count = 0 Then
                Try
                    GridEX4.SetValue(0, dt_temp1)
                    GridEX4.SetValue(1, nam)
                    GridEX4.SetValue(2, lnam)
                    GridEX4.SetValue(3, rec)
                Catch ex As Exception

                End Try

            Else
                ' sqlnone collects one Patern_Name and Patern_N pair per row found, each appended
                ' after the previous one, before msgChkaddpat is called.
                sqlnone = ""
                For Each dr In ds.Tables("chkppp").Rows
                    sqlnone = "    " & sqlnone & "       ชื่อหลักสูตร " & dr("Patern_Name") & "  ครั้งที่  " & dr("Patern_N") & ""
                Next
                ' A True answer fills the row anyway. False sets chkmout so GridEX4_AddingRecord
                ' cancels the add.
                If App.msgBoxNew.msgChkaddpat() Then

                    Try
                        GridEX4.SetValue(0, dt_temp1)
                        GridEX4.SetValue(1, nam)
                        GridEX4.SetValue(2, lnam)
                        GridEX4.SetValue(3, rec)


                    Catch ex As Exception

                    End Try
                Else
                    chkmout = True
                    Exit Sub
                End If
            End If

            ' The Thai path ends here; the fill below is reached only in English mode.
            Exit Sub
        End If
        ' SetValue errors are ignored and do not cancel the add.
        Try
            GridEX4.SetValue(0, dt_temp1)
            GridEX4.SetValue(1, nam)
            GridEX4.SetValue(2, lnam)
            GridEX4.SetValue(3, rec)
        Catch ex As Exception

        End Try
    End Sub
End Class
