''' <summary>
''' Settings form for the training module. On Load it reads company and module flags into
''' checkboxes, the TN_Icom dateevo value into TextBox1 and the TN_rsit rows into GridEX3; the
''' buttons and checkbox handlers write those values back. Every query fills the one shared DataSet
''' ds under a fixed table name, and each reload first clears that table inside a Try, because the
''' table does not exist on first use. Picking a group in cmbGroup sets cmbcombostr and vallimit1,
''' which getcmb or getcmbe turn into a query that binds both limit combos. The other buttons
''' maintain the schema: they rebuild and fill ADM_ExcelTN, recreate the DataSet33 view, create the
''' cancel-question tables and copy course times.
''' </summary>
Public Class Frmconfigtool
    Dim sql As String
    ''' <summary>
    ''' Holds one comma-separated catalog row per slot for InsertInot. The 251 slots (0 to 250) are
    ''' filled from index 1 by add_J, so slot 0 is never written and one batch can hold at most 250
    ''' rows. UpDateExcel's largest batch uses 82.
    ''' </summary>
    Dim code_() As String = New String(250) {}
    ''' <summary>
    ''' Running index into code_. add_J increments it before returning, so after n calls it equals
    ''' n, the count passed to InsertInot. UpDateExcel sets it back to 0 before each batch.
    ''' </summary>
    Dim j As Integer
    ''' <summary>
    ''' UpDateExcel declares a local ck of the same name, so its group numbers never reach this
    ''' public field.
    ''' </summary>
    Public ck As Integer
    Private GetMasterData As New GetMasterData
    ''' <summary>
    ''' Company flag read by chktrue from Com_Company.Tn_con: True checks CheckBox2, while False or
    ''' null checks CheckBox1.
    ''' </summary>
    Dim tof As Boolean
    ''' <summary>
    ''' Data helper that getcmb and getcmbe use to load the lookup tables for the limit combos. It
    ''' is built with the same adoConn value that Create and UpDateExcel test to choose the SQL
    ''' dialect.
    ''' </summary>
    Dim dacombo As New Mydata(adoConn, "")
    Dim dt As New DataTable
    ''' <summary>
    ''' Main data helper for the form's single-table reads (T, newneed, Host, idfg, dd) and for
    ''' GetMasterData.GetAdm_tbllabel.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    ''' <summary>
    ''' Separate helper, used only by getgri to load TN_rsit.
    ''' </summary>
    Dim dadk As New Mydata(adoConn, "")
    ''' <summary>
    ''' Shared DataSet that holds every table the form reads, keyed by name. Names are reused:
    ''' chktrue, Load and Button7 all refill the table T, so each overwrites what the others left
    ''' there.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Group number chosen in cmbGroup, kept as text. The Select Case statements in getcmb and
    ''' getcmbe compare it against integer cases, so "3" matches Case 3.
    ''' </summary>
    Dim cmbcombo As String
    ''' <summary>
    ''' Lookup table name for the chosen group, placed into the FROM clause by getcmb and getcmbe.
    ''' </summary>
    Dim cmbcombostr As String
    ''' <summary>
    ''' Scratch holder for a column name while getcmb and getcmbe set display and data members. Its
    ''' value means nothing between calls.
    ''' </summary>
    Dim datamem1 As String
    ''' <summary>
    ''' Scratch holder for the name of column index 1, which becomes each combo's value member
    ''' during binding.
    ''' </summary>
    Dim datamemcol0 As String
    ''' <summary>
    ''' Qualified column the lookup query orders by, for example PNM_Cmb3.Cmb3code for group 3.
    ''' </summary>
    Dim vallimit1 As String
    Dim chksss As String

    Dim chkdfd As String
    Dim dt_temp As String
    Dim dt_temp1 As String
    Dim dt_temp2 As String
    Dim dt_temp3 As String
    ''' <summary>
    ''' Holds the UPDATE statement that Button3_Click builds for each row.
    ''' </summary>
    Dim sql2 As String
    Dim tmp As String
    Dim b1 As String
    Dim tmppass As String

    ''' <summary>
    ''' Shows the company's Tn_con flag through the CheckBox1/CheckBox2 pair. It needs a Com_Company
    ''' row for CompanyID; with none, Rows(0) throws, and no Try surrounds that read.
    ''' </summary>
    Private Sub chktrue()
        sql = "select Tn_con from Com_Company where ID_Company = '" & CompanyID & "' "
        Try
            ' On the first call there is no table named T, so Clear throws. The empty Catch lets
            ' GetDataset create the table instead. The same clear-then-fill pattern recurs
            ' throughout the form.
            ds.Tables("T").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "T")
        ' Concatenating with "" turns a DBNull into an empty string, so a null Tn_con takes the
        ' Else branch. The comparison sits inside Trim, so Trim receives the Boolean result as
        ' text and If converts it back. The net test is only whether the value is non-empty.
        If Trim(ds.Tables("T").Rows(0)("TN_Con") & "" <> "") Then

            ' The column value is converted to Boolean, and any non-zero number gives True. So 1
            ' checks CheckBox2 and 0 checks CheckBox1.
            tof = ds.Tables("T").Rows(0)(0)
            If tof Then
                ' Each assignment also raises the CheckBox1/CheckBox2 handlers, which uncheck the
                ' partner box, so the two lines end in the same state whichever runs first.
                Me.CheckBox1.Checked = False
                Me.CheckBox2.Checked = True
            Else
                Me.CheckBox1.Checked = True
                Me.CheckBox2.Checked = False
            End If
        Else
            ' A null or empty flag counts as False, so the inner test here always takes its Else
            ' branch and leaves CheckBox1 checked.
            tof = False
            If tof Then
                Me.CheckBox1.Checked = False
                Me.CheckBox2.Checked = True
            Else
                Me.CheckBox1.Checked = True
                Me.CheckBox2.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads two switches: CheckBox5 from TN_Icom.chknewneed and CheckBox6 from
    ''' TAM_SETUPCompany.smtpSendmailForTrainingCancel. A box is checked when at least one row holds
    ''' 1. An error in either query leaves that box as it was.
    ''' </summary>
    Private Sub chkne()
        sql = "select * from TN_Icom where chknewneed =  1 "
        Try
            ds.Tables("newneed").Clear()
        Catch ex As Exception
        End Try

        ' A failing query or a missing column is swallowed here, leaving CheckBox5 unchanged, and
        ' the second query still runs.
        Try
            da.GetDataset(ds, sql, "newneed")
            ' Any TN_Icom row with chknewneed = 1 checks the box; the CheckBox5 handler sets
            ' every row.
            If ds.Tables("newneed").Rows.Count >= 1 Then
                ' CheckBox5_CheckedChanged is detached while the box is checked here, so loading
                ' the form does not set chknewneed on every TN_Icom row.
                RemoveHandler Me.CheckBox5.CheckedChanged, AddressOf CheckBox5_CheckedChanged
                Me.CheckBox5.Checked = True
                AddHandler Me.CheckBox5.CheckedChanged, AddressOf CheckBox5_CheckedChanged
            Else
                ' The handler stays attached on this branch. If the box were checked at this
                ' point, unchecking it would run the UPDATE that resets chknewneed to 0.
                Me.CheckBox5.Checked = False
            End If
        Catch ex As Exception

        End Try


        ' Same test for the smtpSendmailForTrainingCancel flag, using the table name Host in ds.
        sql = "select * from TAM_SETUPCompany where smtpSendmailForTrainingCancel =  1"
        Try
            ds.Tables("Host").Clear()
        Catch ex As Exception

        End Try

        Try
            da.GetDataset(ds, sql, "Host")
            ' Any single row with the flag set checks the box, as in the test above.
            If ds.Tables("Host").Rows.Count >= 1 Then
                ' CheckBox6_CheckedChanged is detached while the box is checked here, so loading
                ' the form does not set smtpSendmailForTrainingCancel on every TAM_SETUPCompany
                ' row.
                RemoveHandler Me.CheckBox6.CheckedChanged, AddressOf CheckBox6_CheckedChanged
                Me.CheckBox6.Checked = True
                AddHandler Me.CheckBox6.CheckedChanged, AddressOf CheckBox6_CheckedChanged
            Else
                ' As with CheckBox5, the handler stays attached here. Unchecking a checked box
                ' would run the UPDATE that clears the flag.
                Me.CheckBox6.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order of Load: chkne and the global MixSud/Mixcompany switches fill the checkboxes, chktrue
    ''' sets the Tn_con pair, and getgri and getAdmlabel bind the grid and the group list. Then the
    ''' dateevo value and the DataSet33 check are loaded, and the English captions are applied last.
    ''' </summary>
    Private Sub Frmconfigtool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' str_Login is cleared here and is rebuilt only by Button1_Click when CheckBox3 is
        ' checked, so closing without saving leaves it empty.
        str_Login = ""
        chkne()
        ' CheckBox4 and CheckBox3 mirror the in-memory MixSud and Mixcompany values, not a
        ' database column. Button1_Click writes them back.
        If MixSud = False Then
            Me.CheckBox4.Checked = False
        Else
            Me.CheckBox4.Checked = True
        End If
        If Mixcompany = False Then
            Me.CheckBox3.Checked = False
        Else
            Me.CheckBox3.Checked = True
        End If
        chktrue()
        getgri()
        getAdmlabel()
        ' Uses the shared sqlStr global rather than the form's sql field. Only the first TN_Icom
        ' row's dateevo is shown.
        sqlStr = " SELECT dateevo  from  TN_Icom"
        dt = da.GetDataTable(sqlStr, "table1")
        ' An empty TN_Icom or a null dateevo makes Rows(0) or the assignment throw, and the Catch
        ' leaves TextBox1 as it was.
        Try
            Me.TextBox1.Text = dt.Rows(0)("dateevo")
        Catch ex As Exception
        End Try

        ' upview gives position rows the ID PositionID + 700000, so any row with ID >= 700000
        ' means the view already includes PNM_Position. Button7, which rebuilds the view, is then
        ' disabled. With no position rows the button stays enabled.
        sql = "  select * from DataSet33 where ID >= 700000"
        Try
            ds.Tables("T").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "T")

        If ds.Tables("T").Rows.Count > 0 Then
            Me.Button7.Enabled = False
        End If

        ' For English, App.SetCtrl receives the form and its four group boxes, and the caption
        ' becomes Setting. Any other LangRe keeps the designer text.
        If LangRe = "E" Then
            App.SetCtrl(Me, Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4)
            Me.Text = "Setting"
        End If
    End Sub

    ''' <summary>
    ''' CheckBox1 and CheckBox2 work as an exclusive pair: checking one unchecks the other.
    ''' Unchecking one leaves both clear, and Button1_Click treats that case like CheckBox1 and
    ''' writes Tn_Con = 0.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked = True Then
            Me.CheckBox2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of CheckBox1_CheckedChanged for the other box of the pair.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Me.CheckBox2.Checked = True Then
            Me.CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the settings and closes. MixSud and Mixcompany are set in memory first. Then str_Login
    ''' is rebuilt from the user's granted companies, and finally Com_Company.Tn_Con is written for
    ''' CompanyID from the state of CheckBox2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckBox4.Checked = True Then
            MixSud = True
        Else
            MixSud = False
        End If

        Dim str_id_company As String = ""
        If Me.CheckBox3.Checked = True Then
            Mixcompany = True
            ' Lists the companies granted to UserID in ADM_ckCompany. UserID goes in unquoted, so
            ' it must be numeric text.
            sql = "select distinct id_company from ADM_ckCompany where id_user =  " & UserID & " "
            Try
                ds.Tables("idfg").Clear()
            Catch ex As Exception

            End Try
            da.GetDataset(ds, sql, "idfg")
            ' With no granted companies, str_Login keeps its current value, which Load set to an
            ' empty string.
            If ds.Tables("idfg").Rows.Count = 0 Then

            Else
                ' Builds a comma list of company ids. For rows 3, 7 and 9 the loop gives "3", then
                ' "3,7  ", then "3,7  ,9  ", and str_Login becomes " (PNT_Person.Companyid  in
                ' (3,7  ,9  )) ". The trailing spaces are harmless inside the IN list.
                Dim ctr As Integer = 1
                For Each dataRow As DataRow In ds.Tables("idfg").Rows
                    If ctr = 1 Then
                        str_id_company = "" & dataRow("id_company") & ""
                    Else
                        str_id_company = str_id_company & "," & dataRow("id_company") & "  "
                    End If

                    ctr += 1
                Next
                str_Login = " (PNT_Person.Companyid  in (" & str_id_company & ")) "
            End If

            ' companygao records CompanyID whenever the save runs with the mixed-company box
            ' checked.
            companygao = CompanyID
        Else
            ' Turning the option off does not clear str_Login here; it stays as Load left it.
            Mixcompany = False
        End If

        cExecute = New connExecute
        ' A checked CheckBox2 writes 1. Anything else, including both boxes clear, writes 0. Both
        ' branches use the call sequence the CheckBox5 and CheckBox6 handlers also use:
        ' BeginTransaction, set sqlStr, cmdConnection, Transaction, ExecuteNonQuery,
        ' CommitTransaction.
        If Me.CheckBox2.Checked = True Then
            cExecute.BeginTransaction()
            sql = "Update  Com_Company set Tn_Con = 1 where ID_company = '" & CompanyID & "' "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Else
            cExecute.BeginTransaction()
            sql = "Update  Com_Company set Tn_Con = 0 where ID_company = '" & CompanyID & "' "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        End If


        ' Close runs only after the update. An exception from the update propagates before this
        ' line and leaves the form open.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads TN_rsit, ordered by rsit_id, into the rsit table and binds it to GridEX3. updatersit
    ''' later scans this same DataTable for modified rows, so edits are saved only while the grid
    ''' stays bound to ds.Tables("rsit").
    ''' </summary>
    Private Sub getgri()
        sql = "select * from TN_rsit order by rsit_id"
        Try
            ds.Tables("rsit").Clear()
        Catch ex As Exception

        End Try
        dadk.GetDataset(ds, sql, "rsit")
        Me.GridEX3.DataSource = ds.Tables("rsit")
    End Sub

    ''' <summary>
    ''' GetAdm_tbllabel fills ADM_tblLabel in ds through da. cmbGroup is bound to it, and
    ''' cmbGroup_ValueChanged later reads its Value with Val as a group number from 1 to 7.
    ''' </summary>
    Private Sub getAdmlabel()
        Me.GetMasterData.GetAdm_tbllabel(ds, da)
        Me.cmbGroup.DataSource = ds.Tables("ADM_tblLabel")
    End Sub

    ''' <summary>
    ''' Thai-language binding of the limit combos. It needs cmbcombo, cmbcombostr and vallimit1
    ''' already set by cmbGroup_ValueChanged. It empties both combos' text, reloads the chosen
    ''' lookup table and binds cmbLimit1 and cmbLimit2 to it, with the value from column 1 and the
    ''' display from column 2.
    ''' </summary>
    Private Sub getcmb()
        cmbLimit1.Text = ""
        cmbLimit2.Text = ""
        ' Example: group 3 gives "select * from   PNM_Cmb3   order by PNM_Cmb3.Cmb3code ".
        sql = "select * from   " & cmbcombostr & "   order by " & vallimit1 & " "
        Try
            ' Clears the previous rows of the chosen table. On the first pick for a group that
            ' table does not exist yet, so Clear throws, and the Catch also skips the Reset call
            ' that follows it.
            Select Case cmbcombo
                Case 1
                    ds.Tables("PNM_Cmb1").Clear()
                    Reset()
                Case 2
                    ds.Tables("PNM_Cmb2").Clear()
                    Reset()
                Case 3
                    ds.Tables("PNM_Cmb3").Clear()
                    Reset()
                Case 4
                    ds.Tables("PNM_Cmb4").Clear()
                    Reset()
                Case 5
                    ds.Tables("PNM_Cmb5").Clear()
                    Reset()
                Case 6
                    ds.Tables("PNM_Cmb6").Clear()
                    Reset()
                Case 7
                    ds.Tables("PNM_Position").Clear()
                    Reset()
            End Select
        Catch ex As Exception
        End Try

        ' Every case binds both combos to the same table, so they list the same rows. Columns are
        ' chosen by position, not name: column 1 is the value and the first dropdown column, and
        ' column 2 is the display and the second dropdown column. Each lookup table therefore
        ' needs at least three columns in that order.
        Select Case cmbcombo
            Case 1
                dacombo.GetDataset(ds, sql, "PNM_Cmb1")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb1")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb1")

                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                ' Dropdown column 0 shows table column 1 and dropdown column 1 shows table column
                ' 2, matching the value and display members set above.
                datamem1 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

            ' Cases 2 to 7 repeat case 1; only the table name differs.
            Case 2
                dacombo.GetDataset(ds, sql, "PNM_Cmb2")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb2")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb2")
                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            Case 3
                dacombo.GetDataset(ds, sql, "PNM_Cmb3")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb3")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb3")

                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            Case 4
                dacombo.GetDataset(ds, sql, "PNM_Cmb4")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb4")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb4")

                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            Case 5
                dacombo.GetDataset(ds, sql, "PNM_Cmb5")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb5")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb5")

                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            Case 6
                dacombo.GetDataset(ds, sql, "PNM_Cmb6")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb6")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb6")

                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            ' Group 7 loads PNM_Position and binds it the same way as the six PNM_Cmb tables.
            Case 7
                dacombo.GetDataset(ds, sql, "PNM_Position")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Position")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Position")

                datamem1 = ds.Tables("PNM_Position").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Position").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Position").Columns(2).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Position").Columns(2).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


        End Select
    End Sub

    ''' <summary>
    ''' Maps the group chosen in cmbGroup to a lookup table and its ordering column, then reloads
    ''' the limit combos in the current language. Val gives 0 for text that does not start with a
    ''' number. 0, or any value outside 1 to 7, matches no case, so the combos keep their previous
    ''' binding.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        ' Val returns a Double, which is stored as text in the string field; for example 3 becomes
        ' "3".
        cmbcombo = Val(cmbGroup.Value)
        Select Case cmbcombo
            Case 1
                cmbcombostr = "PNM_Cmb1"
                vallimit1 = "PNM_Cmb1.Cmb1code"



                ' English (LangRe = "E") uses getcmbe, which displays column 3. Any other language
                ' uses getcmb, which displays column 2.
                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If
            Case 2
                cmbcombostr = "PNM_Cmb2"
                vallimit1 = "PNM_Cmb2.Cmb2code"

                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If

            Case 3
                cmbcombostr = "PNM_Cmb3"
                vallimit1 = "PNM_Cmb3.Cmb3code"

                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If

            Case 4
                cmbcombostr = "PNM_Cmb4"
                vallimit1 = "PNM_Cmb4.Cmb4code"


                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If

            Case 5
                cmbcombostr = "PNM_Cmb5"
                vallimit1 = "PNM_Cmb5.Cmb5code"


                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If


            Case 6
                cmbcombostr = "PNM_Cmb6"
                vallimit1 = "PNM_Cmb6.Cmb6code"

                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If

            Case 7
                ' Group 7 is PNM_Position, ordered by Positioncode, the same table that upview
                ' offsets by 700000 in DataSet33.
                cmbcombostr = "PNM_Position"
                vallimit1 = "PNM_Position.Positioncode"


                If LangRe = "E" Then
                    getcmbe()
                Else
                    getcmb()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' English twin of getcmb, with the same preconditions, clearing and binding. The only
    ''' difference is that the display member and the second dropdown column use column 3 instead of
    ''' column 2, so the lookup tables need at least four columns.
    ''' </summary>
    Private Sub getcmbe()
        cmbLimit1.Text = ""
        cmbLimit2.Text = ""
        ' Same query text as in getcmb, built from cmbcombostr and vallimit1.
        sql = "select * from   " & cmbcombostr & "   order by " & vallimit1 & " "
        Try
            Select Case cmbcombo
                Case 1
                    ds.Tables("PNM_Cmb1").Clear()
                    Reset()
                Case 2
                    ds.Tables("PNM_Cmb2").Clear()
                    Reset()
                Case 3
                    ds.Tables("PNM_Cmb3").Clear()
                    Reset()
                Case 4
                    ds.Tables("PNM_Cmb4").Clear()
                    Reset()
                Case 5
                    ds.Tables("PNM_Cmb5").Clear()
                    Reset()
                Case 6
                    ds.Tables("PNM_Cmb6").Clear()
                    Reset()
                Case 7
                    ds.Tables("PNM_Position").Clear()
                    Reset()
            End Select
        Catch ex As Exception
        End Try


        Select Case cmbcombo
            Case 1
                dacombo.GetDataset(ds, sql, "PNM_Cmb1")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb1")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb1")

                ' Column 3 replaces getcmb's column 2 for display; column 1 stays the value.
                datamem1 = ds.Tables("PNM_Cmb1").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb1").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb1").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb1").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            Case 2
                dacombo.GetDataset(ds, sql, "PNM_Cmb2")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb2")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb2")

                datamem1 = ds.Tables("PNM_Cmb2").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb2").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1


                datamem1 = ds.Tables("PNM_Cmb2").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb2").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

            Case 3
                dacombo.GetDataset(ds, sql, "PNM_Cmb3")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb3")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb3")

                datamem1 = ds.Tables("PNM_Cmb3").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb3").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb3").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb3").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1


            Case 4
                dacombo.GetDataset(ds, sql, "PNM_Cmb4")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb4")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb4")


                datamem1 = ds.Tables("PNM_Cmb4").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb4").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb4").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb4").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

            Case 5
                dacombo.GetDataset(ds, sql, "PNM_Cmb5")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb5")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb5")


                datamem1 = ds.Tables("PNM_Cmb5").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0


                datamem1 = ds.Tables("PNM_Cmb5").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb5").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb5").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

            Case 6
                dacombo.GetDataset(ds, sql, "PNM_Cmb6")


                Me.cmbLimit1.SetDataBinding(ds, "PNM_Cmb6")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Cmb6")



                datamem1 = ds.Tables("PNM_Cmb6").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb6").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Cmb6").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Cmb6").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

            Case 7
                dacombo.GetDataset(ds, sql, "PNM_Position")
                Me.cmbLimit1.SetDataBinding(ds, "PNM_Position")
                Me.cmbLimit2.SetDataBinding(ds, "PNM_Position")


                datamem1 = ds.Tables("PNM_Position").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Position").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.DisplayMember = datamem1

                datamemcol0 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.ValueMember = datamemcol0

                datamem1 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit1.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Position").Columns(3).ColumnName
                Me.cmbLimit1.DropDownList.Columns(1).DataMember = datamem1

                datamem1 = ds.Tables("PNM_Position").Columns(1).ColumnName
                Me.cmbLimit2.DropDownList.Columns(0).DataMember = datamem1
                datamem1 = ds.Tables("PNM_Position").Columns(3).ColumnName
                Me.cmbLimit2.DropDownList.Columns(1).DataMember = datamem1

        End Select

    End Sub

    ''' <summary>
    ''' Writes the chosen group into the current GridEX3 row, and for most rows the chosen limit as
    ''' well. If cmbGroup is empty, it shows the message in the current language and stops.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Me.cmbGroup.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please select group data!!!")
            Else
                MsgBox("กรุณาเลือกกลุ่มข้อมูล!!!")
            End If
            Exit Sub
        End If
        ' When the grid's current row is 2, only column 2 receives the group text and cmbLimit1 is
        ' not required. Every other row needs cmbLimit1 and also gets its text in column 3.
        If Me.GridEX3.Row = 2 Then
            Me.GridEX3.SetValue(2, Me.cmbGroup.Text)

            ' UpdateData pushes the pending cell edit into the bound rsit table, marking the row
            ' Modified so that updatersit will send it. The database is not touched until Button8
            ' is pressed.
            Me.GridEX3.UpdateData()
        Else
            If Me.cmbLimit1.Text = "" Then
                If LangRe = "E" Then
                    MsgBox("Please select group data!!!")
                Else
                    MsgBox("กรุณาเลือกกลุ่มข้อมูล!!!")
                End If
                Exit Sub
            End If

            Me.GridEX3.SetValue(2, Me.cmbGroup.Text)
            ' Stores the displayed text of cmbLimit1, not its value member. cmbLimit2 is not read
            ' here.
            Me.GridEX3.SetValue(3, Me.cmbLimit1.Text)


            Me.GridEX3.UpdateData()

        End If
    End Sub

    ''' <summary>
    ''' Sends each grid row whose RowState is Modified to TN_rsit, updating rsit_name1 and
    ''' rsit_name2 for the row matched by rsit_namereal. Added and deleted rows are ignored. No
    ''' AcceptChanges follows, so pressing Button8 again resends the same rows with the same values.
    ''' </summary>
    Private Sub updatersit()
        cExecute = New connExecute
        Dim dataRow As DataRow
        For Each dataRow In ds.Tables("rsit").Rows
            If dataRow.RowState = DataRowState.Modified Then
                ' Single quotes are doubled before each value goes inside a quoted literal, so a
                ' value such as it's is sent as it''s.
                sql = "Update  TN_rsit set rsit_name1 = '" & Replace(dataRow("rsit_name1") & "", "'", "''") & "' , rsit_name2 = '" & Replace(dataRow("rsit_name2") & "", "'", "''") & "'  " & _
                       " where rsit_namereal = '" & Replace(dataRow("rsit_namereal") & "", "'", "''") & "' "

                ' Unlike the flag updates, no transaction calls are made here; each statement runs
                ' on its own through cExecute.
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            End If
        Next
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        updatersit()
    End Sub

    ''' <summary>
    ''' Copies Patern_Time and Patern_End from the distinct rows of TN_Patern__Course1 into the
    ''' TN_Patern__Course rows that match on Patern_Name, Patern_Date and Patern_N. A row whose
    ''' update fails is skipped without notice, and the completion message is shown once the loop
    ''' finishes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cExecute = New connExecute


        sql = " select distinct Patern_Name,Patern_N,Patern_Date,Patern_End,Patern_Time from TN_Patern__Course1 "
        Try
            ds.Tables("dd").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "dd")

        Dim dataRow As DataRow
        For Each dataRow In ds.Tables("dd").Rows
            ' Dates pass through CDate and ConvertDate into quoted literals. A null Patern_End or
            ' Patern_Date makes CDate throw here, outside the per-row Try, which ends the loop.
            ' Patern_N goes in unquoted, so it must be numeric.
            sql2 = "Update  TN_Patern__Course set Patern_Time = '" & Replace(dataRow("Patern_Time") & "", "'", "''") & "'  ,Patern_End = '" & ConvertDate(CDate(dataRow("Patern_End"))) & "'  " & _
                       " Where Patern_Name='" & Replace(dataRow("Patern_Name") & "", "'", "''") & "' and Patern_Date =  '" & ConvertDate(CDate(dataRow("Patern_Date"))) & "' and  Patern_N =  " & dataRow("Patern_N") & " "

            cExecute.sqlStr = sql2
            cExecute.cmdConnection()
            cExecute.Transaction()
            ' A failure on one row is ignored, and the loop moves on to the next row.
            Try
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

        Next

        If LangRe = "E" Then
            MsgBox("Save Complete")
        Else
            MsgBox("บันทึกเรียบร้อย")
        End If
    End Sub

    ''' <summary>
    ''' Drops ADM_ExcelTN and creates it again empty, in the dialect chosen by adoConn. A value of 1
    ''' builds bracketed names with IDENTITY and the Thai_CI_AS collation; any other value uses
    ''' DBA-owned names with DEFAULT autoincrement. Both forms define the same ten columns, with
    ''' ID_Excel as the generated primary key.
    ''' </summary>
    Sub Create()
        Dim ex1 As New connExecute
        ' Dropping a table that does not exist throws, and the empty Catch lets the CREATE below
        ' run anyway.
        Try
            If adoConn = 1 Then
                cmdsqlStr = " drop table [ADM_ExcelTN] "
            Else
                cmdsqlStr = " drop table DBA.ADM_ExcelTN "
            End If
            ex1.sqlStr = cmdsqlStr
            ex1.cmdConnection()

            ex1.Transaction()
            ex1.ExecuteNonQuery()
            ex1.CloseConnection()
        Catch ex As Exception
        End Try

        ' A failing CREATE is swallowed too, and UpDateExcel then runs against whatever table
        ' state remains.
        Try
            If adoConn = 1 Then
                ' Join_Table allows 2500 characters because catalog rows carry whole JOIN clauses.
                ' InsertInot never writes PR, so it stays NULL.
                cmdsqlStr = "CREATE TABLE [ADM_ExcelTN] ([ID_Excel] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "[Code_L] [int] NULL ,[Type_Columns] [nvarchar] (5) COLLATE Thai_CI_AS NULL ," & _
                            "[Columns_Excel] [nvarchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "[Columns_T] [nvarchar] (50) COLLATE Thai_CI_AS NULL ," & _
                vbTab & "[Columns_E] [nvarchar] (50) COLLATE Thai_CI_AS NULL ," & _
                vbTab & "[Join_Table] [nvarchar] (2500) COLLATE Thai_CI_AS NULL ," & _
                vbTab & "[TN] [bit] NULL ," & _
                "[PN] [bit] NULL ," & _
                "[PR] [bit] NULL ," & _
                "CONSTRAINT [PK_ADM_ExcelTN] PRIMARY KEY  CLUSTERED  " & _
                "([ID_Excel])  ON [PRIMARY] " & _
                ") ON [PRIMARY] "

            Else
                cmdsqlStr = "CREATE TABLE DBA.ADM_ExcelTN (ID_Excel numeric(18,0) NOT NULL DEFAULT autoincrement,Code_L integer NULL,Type_Columns varchar(5) NULL,Columns_Excel varchar(50) NULL," & _
                "Columns_T varchar(50) NULL,Columns_E varchar(50) NULL,Join_Table varchar(2500) NULL," & _
                "TN bit NULL,PN bit NULL,PR bit NULL,PRIMARY KEY (ID_Excel));"
            End If
            ex1.sqlStr = cmdsqlStr
            ex1.cmdConnection()

            ex1.Transaction()
            ex1.ExecuteNonQuery()
            ex1.CloseConnection()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Increments j first and then returns it, so after j = 0 the first call yields 1. code_(0) is
    ''' never used, and after n calls j equals n.
    ''' </summary>
    Function add_J() As Integer
        j += 1
        Return j
    End Function
    ''' <summary>
    ''' Inserts code_(1) through code_(y) into ADM_ExcelTN, skipping any row whose Code_L and
    ''' Columns_Excel already exist. Its local ds and da hide the form's fields, so the form's
    ''' tables are left alone. Insert errors are swallowed row by row, so one bad row does not stop
    ''' the batch.
    ''' </summary>
    Sub InsertInot(ByVal y As Integer)
        Dim ds As New DataSet
        Dim da As New Mydata(adoConn, "")
        Dim ex2 As New connExecute
        Dim x() As String

        ' One connection setup serves every insert of the batch, and the connection is closed
        ' after the loop.
        ex2.cmdConnection()
        ex2.Transaction()


        Dim i As Integer

        For i = 1 To y
            ' Fields after Split: 0 Code_L, 1 Type_Columns, 2 Columns_Excel, 3 Columns_T, 4
            ' Join_Table, 5 TN, 6 PN, 7 Columns_E. Because comma is the separator, a comma inside
            ' a column expression is written as | and turned back into a comma on insert. For
            ' example, dbo.date1(PNT_Person.StartDate|getdate()) is stored as
            ' dbo.date1(PNT_Person.StartDate,getdate()).
            x = Split(code_(i), ",")


            Try
                ds.Tables("ADM_Menu").Clear()
            Catch ex As Exception

            End Try

            ' The existence check uses both values, so the same column listed under different
            ' groups is stored twice. PNM_Initial.InitialT is inserted under Code_L 0 and again
            ' under 12, and PNT_Person.PersonCode under 0 and 151.
            sqlStr = "SELECT ADM_ExcelTN.* FROM  ADM_ExcelTN WHERE Code_L = " & x(0) & "  and Columns_Excel='" & x(2) & "'"
            da.GetDataset(ds, sqlStr, "ADM_Menu")


            If ds.Tables("ADM_Menu").Rows.Count > 0 Then
            Else
                ' An entry with fewer than eight fields throws on x(7) inside this Try and is
                ' skipped without notice, and so is any statement the database rejects.
                Try

                    ' Code_L, TN and PN go in unquoted, so fields 0, 5 and 6 must be numerals; the
                    ' other fields are quoted as given.
                    cmdsqlStr = " INSERT INTO ADM_ExcelTN( Code_L, Type_Columns, Columns_Excel, Columns_T,  Join_Table, TN, PN ,  Columns_E)" & _
                                " VALUES( " & x(0) & " ,'" & x(1) & "','" & (x(2)).Replace("|", ",") & "','" & x(3) & "','" & x(4) & "'," & x(5) & "," & x(6) & ",'" & x(7) & "')"

                    ex2.CommandText = cmdsqlStr
                    ex2.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            End If


        Next
        ex2.CloseConnection()


    End Sub
    ''' <summary>
    ''' Fills ADM_ExcelTN with the catalog of exportable columns, in batches. Each batch resets j,
    ''' writes rows into code_ through add_J and passes the count to InsertInot. Each row is a
    ''' comma-separated string in the field order InsertInot splits, with ck in front as the group
    ''' number. Personnel groups set TN and PN to 1,1, and training groups use 1,0.
    ''' </summary>
    Sub UpDateExcel()

        j = 0

        ' Local group number. It hides the public ck field, so nothing here changes the form-level
        ' value.
        Dim ck As Integer = 0
        ' A row whose column is - carries only Thai and English section captions and no join.
        ' Several groups open with one.
        code_(add_J()) = ck & ",NV,-,----- ตารางประวัติพนักงาน ----,,1,1,----- Employee record ----"
        code_(add_J()) = ck & ",NV,PNT_Person.PersonCode,รหัสพนักงาน,,1,1,Emp.Code"
        code_(add_J()) = ck & ",NV,PNT_Person.PersonCardID,รหัสบัตรรูด,,1,1,Swipe Card"
        code_(add_J()) = ck & ",NV,PNM_Initial.InitialT,คำนำหน้า (ไทย),,1,1,Title (Thai)"
        code_(add_J()) = ck & ",NV,PNM_Initial.InitialE,คำนำหน้า (อังกฤษ),,1,1,Title (Eng)"
        code_(add_J()) = ck & ",NV,PNT_Person.FnameT,ชื่อ(ไทย),,1,1,Name (Thai)"
        code_(add_J()) = ck & ",NV,PNT_Person.LnameT,นามสกุล(ไทย),,1,1,Last name(Thai)"
        code_(add_J()) = ck & ",NV,PNT_Person.FnameE,ชื่อ(อังกฤษ),,1,1,Name  (Eng)"
        code_(add_J()) = ck & ",NV,PNT_Person.LnameE,นามสกุล(อังกฤษ),,1,1,Last name  (Eng)"
        ' Groups 1 to 7 match the seven lookup tables that cmbGroup offers and that DataSet33
        ' unions.
        ck = 1
        code_(add_J()) = ck & ",NV,PNM_Cmb1.Cmb1NameT,Cmb1(ไทย),,1,1,Cmb1(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Cmb1.Cmb1NameE,Cmb1(อังกฤษ),,1,1,Cmb1(Eng)"
        ck = 2
        code_(add_J()) = ck & ",NV,PNM_Cmb2.Cmb2NameT,Cmb2(ไทย),,1,1,Cmb2(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Cmb2.Cmb2NameE,Cmb2(อังกฤษ),,1,1,Cmb2(Eng)"
        ck = 3
        code_(add_J()) = ck & ",NV,PNM_Cmb3.Cmb3NameT,Cmb3(ไทย),,1,1,Cmb3(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Cmb3.Cmb3NameE,Cmb3(อังกฤษ),,1,1,Cmb3(Eng)"
        ck = 4
        code_(add_J()) = ck & ",NV,PNM_Cmb4.Cmb4NameT,Cmb4(ไทย),,1,1,Cmb4(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Cmb4.Cmb4NameE,Cmb4(อังกฤษ),,1,1,Cmb4(Eng)"
        ck = 5
        code_(add_J()) = ck & ",NV,PNM_Cmb5.Cmb5NameT,Cmb5(ไทย),,1,1,Cmb5(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Cmb5.Cmb5NameE,Cmb5(อังกฤษ),,1,1,Cmb5(Eng)"
        ck = 6
        code_(add_J()) = ck & ",NV,PNM_Cmb6.Cmb6NameT,Cmb6(ไทย),,1,1,Cmb6(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Cmb6.Cmb6NameE,Cmb6(อังกฤษ),,1,1,Cmb6(Eng)"
        ck = 7
        code_(add_J()) = ck & ",NV,PNM_Position.PositionNameT,ตำแหน่ง (ไทย) ,,1,1,Position(Thai)"
        code_(add_J()) = ck & ",NV,PNM_Position.PositionNameE,ตำแหน่ง (อังกฤษ),,1,1,Position(Eng)"
        ' Field 4 carries the JOIN clause this column needs. Most rows in this batch leave it
        ' empty.
        code_(add_J()) = ck & ",NV,PNM_EmpType.EmpTypeNameT,ประเภทพนักงาน,INNER Join PNM_EmpType ON  PNT_Person.EmpTypeID =  PNM_EmpType.EmpTypeID,1,1,Emp. Type"
        code_(add_J()) = ck & ",NV,PNM_Contract.ContractT,ประเภทสัญญาจ้าง, LEFT OUTER JOIN PNM_Contract ON PNT_Person.ContractID = PNM_Contract.ContractID,1,1,Contract Type"

        ' First batch of 25 rows: 9 in group 0, 2 each in groups 1 to 6, and 4 in group 7, which
        ' adds the employee type and contract rows.
        InsertInot(j)


        j = 0
        ' Group 8 is written as a literal 8, not through ck, which still holds 7. This batch is a
        ' single row.
        code_(add_J()) = "8,NV,PNT_Person.Salary,เงินเดือน,,1,1,Salary"
        InsertInot(j)

        j = 0

        ' One batch covers groups 9 to 12: 28 + 11 + 11 + 32 = 82 rows. It is the largest batch
        ' and fits easily within code_'s 250 usable slots.
        ck = 9
        code_(add_J()) = ck & ",DT,PNT_Person.ContractBegin,วันเริ่มสัญญา,,1,1,Contract Start"
        code_(add_J()) = ck & ",DT,PNT_Person.ContractExpire,วันสิ้นสุดสัญญาจ้าง,,1,1,Contract End"
        code_(add_J()) = ck & ",DT,PNT_Person.BirthDate,วันเกิด,,1,1,Date of Birth"
        code_(add_J()) = ck & ",DT,PNT_Person.StartDate,วันเริ่มงาน,,1,1,Start Date"
        code_(add_J()) = ck & ",DT,PNT_Person.PassDate,วันบรรจุ,,1,1,Hire Date"
        code_(add_J()) = ck & ",NV,PNT_Person.numProof,จำนวนวันทดลองงาน,,1,1,Probation Pass Date"
        code_(add_J()) = ck & ",DT,PNT_Person.EndDate,วันที่ออก,,1,1,Resigned Date"

        Dim join_p As String
        ' The work-age expression calls date1 with the dbo. prefix when adoConn is 1 and without
        ' it otherwise. The | stands for the comma between its two arguments.
        If adoConn = 1 Then
            code_(add_J()) = ck & ",NV,dbo.date1(PNT_Person.StartDate|getdate()),อายุงาน,,1,1,Work Old"
        Else
            code_(add_J()) = ck & ",NV,date1(PNT_Person.StartDate|getdate()),อายุงาน,,1,1,Work Old"
        End If
        code_(add_J()) = ck & ",NV,PNT_Person.TaxID,เลขที่ผู้เสียภาษี,,1,1,TaxID Numb"
        code_(add_J()) = ck & ",NV,PNT_Person.SSFID,เลขที่บัตรประกันสังคม,,1,1,SSO Numb"
        code_(add_J()) = ck & ",NV,PNM_Hospital.HospitalNameT,โรงพยาบาลปกส.,LEFT OUTER JOIN PNM_Hospital ON PNT_Person.HospitalID = PNM_Hospital.HospitalID,1,1,SSO Hospital"
        code_(add_J()) = ck & ",NV,PNT_Person.IdentityID,เลขที่บัตรประชาชน,,1,1,ID Numb"
        code_(add_J()) = ck & ",DT,PNT_Person.IdentityExpire,วันที่หมดอายุบัตร,,1,1,Expire Date Card"
        code_(add_J()) = ck & ",NV,PNT_Person.PFID,เลขที่สมาชิกกองทุน,,1,1,Fund Numb"
        code_(add_J()) = ck & ",NV,PNM_Sex.SexT,เพศ,,1,1,Sex"
        code_(add_J()) = ck & ",NV,PNM_Level.LevelT,ระดับพนักงาน, INNER Join PNM_Level ON PNT_Person.LevelID = PNM_Level.LevelID,1,1,Emp level"
        code_(add_J()) = ck & ",NV,PNT_Person.ChkNation,สถานะคนต่างชาติ,,1,1,Foreigner status"
        code_(add_J()) = ck & ",NV,PNT_Person.PassportID,เลขที่ passport,,1,1,Passport ID"
        code_(add_J()) = ck & ",NV,PNT_Person.PassportPlace,สถานที่ทำ passport,,1,1,Passport Location"
        code_(add_J()) = ck & ",DT,PNT_Person.PassportStart,วันที่ออกบัตร  passport,,1,1,Passport date"
        code_(add_J()) = ck & ",DT,PNT_Person.PassportExpire,หมดอายุ  passport,,1,1,Passport Expire Date"
        code_(add_J()) = ck & ",NV,PNT_Person.PassportMemo,หมายเหตุ  passport,,1,1,Passport Reason"
        code_(add_J()) = ck & ",NV,PNT_Person.VisaID,เลขที่วีซ่า,,1,1,Visa ID"
        code_(add_J()) = ck & ",NV,PNT_Person.VisaPlace,สถานที่ทำวีซ่า,,1,1,Visa Location"
        code_(add_J()) = ck & ",DT,PNT_Person.VisaStart,วันที่วีซ่า,,1,1,Visa Date"
        code_(add_J()) = ck & ",DT,PNT_Person.VisaExpire,หมดอายุวีซ่า,,1,1,Visa Expire Date"
        code_(add_J()) = ck & ",NV,PNT_Person.VisaMemo,หมายเหตุวีซ่า,,1,1,Visa Reason"
        code_(add_J()) = ck & ",NV,PNT_Person.AwworkID,เลขที่ใบอนุญาติทำงาน,,1,1,Work Permit Id"

        ck = 10
        code_(add_J()) = ck & ",NV,-,----- ที่อยู่ปัจจุบัน ----,,1,1,----- Address now -------"
        code_(add_J()) = ck & ",NV,PNT_Person.CurrentAddress,ที่อยู่ปัจจุบัน,,1,1,Address now"
        code_(add_J()) = ck & ",NV,PNT_Person.CurrentBuilding,อาคาร,,1,1,Build "
        code_(add_J()) = ck & ",NV,PNT_Person.CurrentSoi,ซอย,,1,1,Soi"
        code_(add_J()) = ck & ",NV,PNT_Person.CurrentRoad,ถนน,,1,1,Road"
        code_(add_J()) = ck & ",NV,CurrentDistric.DistrictT,ตำบล,LEFT OUTER JOIN PNM_District CurrentDistric ON PNT_Person.CurrentDistric = CurrentDistric.DistrictID,1,1,District"
        code_(add_J()) = ck & ",NV,CurrentAmphur.AmphurT,อำเภอ, LEFT OUTER JOIN  PNM_Amphur CurrentAmphur ON PNT_Person.CurrentAmphur = CurrentAmphur.AmphurID,1,1,Amphur"
        code_(add_J()) = ck & ",NV,CurrentProvince.ProveNameT,จังหวัด, LEFT OUTER JOIN  PNM_Province CurrentProvince ON  PNT_Person.CurrentProvince = CurrentProvince.ProvID,1,1,Province"
        code_(add_J()) = ck & ",NV,PNT_Person.CurrentPostID,รหัสไปรษณ๊ย์,,1,1,Post code"
        code_(add_J()) = ck & ",NV,PNT_Person.CurrentTel,เบอร์โทร,,1,1,Tel"
        code_(add_J()) = ck & ",NV,CurrentNation.NationalityNameT,ประเทศ,LEFT OUTER JOIN   PNM_Nationality CurrentNation ON PNT_Person.CurrentNation =  CurrentNation.NationalityID,1,1,National"

        ck = 11
        code_(add_J()) = ck & ",NV,-,----- ที่อยู่ตามบัตรประชาชน ----,,1,1,--- Address in Idcard -------"
        code_(add_J()) = ck & ",NV,PNT_Person.CardAddress,เลขที่,,1,1,No."
        code_(add_J()) = ck & ",NV,PNT_Person.CardBuilding,อาคาร,,1,1,Build"
        code_(add_J()) = ck & ",NV,PNT_Person.CardSoi,ซอย,,1,1,Soi"
        code_(add_J()) = ck & ",NV,PNT_Person.CardRoad,ถนน,,1,1,Road"
        code_(add_J()) = ck & ",NV,CardDistric.DistrictT,ตำบล, LEFT OUTER JOIN  PNM_District CardDistric ON  PNT_Person.CardDistric = CardDistric.DistrictID,1,1,District"
        code_(add_J()) = ck & ",NV,CardAmphur.AmphurT,อำเภอ, LEFT OUTER JOIN PNM_Amphur  CardAmphur  ON  PNT_Person.CardAmphur = CardAmphur.AmphurID,1,1,Amphur"
        code_(add_J()) = ck & ",NV,CardProvince.ProveNameT,จังหวัด, LEFT OUTER JOIN PNM_Province CardProvince ON  PNT_Person.CardProvince =  CardProvince.ProvID,1,1,Province"
        code_(add_J()) = ck & ",NV,PNT_Person.CardPostID,รหัสไปรษณีย์,,1,1,Post code"
        code_(add_J()) = ck & ",NV,PNT_Person.CardTel,เบอร์โทร,,1,1,Tel"
        code_(add_J()) = ck & ",NV,CardNation.NationalityNameT,ประเทศ, LEFT OUTER JOIN  PNM_Nationality CardNation ON  PNT_Person.CardNation =  CardNation.NationalityID,1,1,National"
        ck = 12
        code_(add_J()) = ck & ",NV,-,----- ข้อมูลครอบครัว ----,,1,1,----- Family record  ------"
        code_(add_J()) = ck & ",NV,PNM_Initial.InitialT,คำนำหน้าคู่สมรส,,1,1,Title of Spouse"
        code_(add_J()) = ck & ",NV,PNT_Person.MateFname,ชื่อคู่สมรส,,1,1,Spouse name"
        code_(add_J()) = ck & ",NV,PNT_Person.MateLname,นามสกุลคู่สมรส,,1,1,Spouse last name"
        code_(add_J()) = ck & ",NV,PNT_Person.MateAddress,ที่อยู่ คู่สมรส,,1,1,Spouse Address"
        code_(add_J()) = ck & ",NV,PNT_Person.MateAge,อายุ,,1,1,Spouse Age"
        code_(add_J()) = ck & ",NV,PNT_Person.numChild,จำนวนบุตร,,1,1,Children Numb"
        code_(add_J()) = ck & ",NV,PNT_Person.numSon,จำนวนบุตรชาย,,1,1,Children Male"
        code_(add_J()) = ck & ",NV,PNT_Person.numDaughter,จำนวนลูกสาว,,1,1,Children Female"
        ' The captions of these flag rows contain a numeral and an equals sign but no commas, so
        ' the eight fields still split cleanly.
        code_(add_J()) = ck & ",NV,PNT_Person.MateAlive,1 = คุ่สมรสถึงแก่กรรม,,1,1,Spouse Alive"
        code_(add_J()) = ck & ",NV,MateOccupation.OccupationT,อาชีพ, LEFT OUTER JOIN  PNM_Occupation MateOccupation ON  PNT_Person.MateOccupation =MateOccupation.OccupationID,1,1,Spouse Occupation"
        code_(add_J()) = ck & ",NV,MatePosition.PositionNameT,ตำแหน่ง, LEFT OUTER JOIN  PNM_Position MatePosition ON  PNT_Person.MatePosition =MatePosition.PositionID,1,1,Spouse Position"
        code_(add_J()) = ck & ",NV,PNT_Person.MateTel,เบอร์โทร,,1,1,Spouse Tel"
        code_(add_J()) = ck & ",NV,PNT_Person.MateSSF,เลขที่บัตรประกันสังคม,,1,1,Spouse SSo ID"
        code_(add_J()) = ck & ",NV,PNT_Person.MateTax,เลขที่ผู้เสียภาษี,,1,1,Spouse TaxID"
        code_(add_J()) = ck & ",NV,PNT_Person.MateIdentity,เลขที่บัตรประชาชน,,1,1,Spouse IDcard"
        code_(add_J()) = ck & ",NV,PNT_Person.FatherName,ชื่อบิดา,,1,1,Father name"
        code_(add_J()) = ck & ",NV,PNT_Person.FatherAddress,ที่อยู่,,1,1,Father address"
        code_(add_J()) = ck & ",NV,FatherOccupation.OccupationT,อาชีพ, LEFT OUTER JOIN  PNM_Occupation  FatherOccupation ON  PNT_Person.FatherOccupation =  FatherOccupation.OccupationID,1,1,Father Occupation"
        code_(add_J()) = ck & ",NV,PNT_Person.FatherTel,เบอร์โทร,,1,1,Father Tel"
        code_(add_J()) = ck & ",NV,PNT_Person.FatherAge,อายุ,,1,1,Father Age"
        code_(add_J()) = ck & ",NV,PNT_Person.FatherAlive,1 = บิดาถึงแก่กรรม,,1,1,Father Alive"
        code_(add_J()) = ck & ",NV,PNT_Person.MotherName,ชื่อมารดา,,1,1,Mother Name"
        code_(add_J()) = ck & ",NV,PNT_Person.FatherIden,เลขที่บัตรประชาชนบิดา,,1,1,Father Idcard"
        code_(add_J()) = ck & ",NV,PNT_Person.MotherAddress,ที่อยู่,,1,1,Mother Adderss"
        code_(add_J()) = ck & ",NV,MotherOccupation.OccupationT,อาชีพ, LEFT OUTER JOIN  PNM_Occupation MotherOccupation ON PNT_Person.MotherOccupation = MotherOccupation.OccupationID,1,1,Mother Occupation"
        code_(add_J()) = ck & ",NV,PNT_Person.MotherTel,เบอร์โทร,,1,1,Mother Tel"
        code_(add_J()) = ck & ",NV,PNT_Person.MotherAge,อายุ,,1,1,Mother Age"
        code_(add_J()) = ck & ",NV,PNT_Person.MotherAlive,1 = มารดาถึงแก่กรรม,,1,1,Mother Alive"
        code_(add_J()) = ck & ",NV,PNT_Person.WedStatus,1 = บิดา มารดาแยกกันอยู่,,1,1,Separate"
        code_(add_J()) = ck & ",NV,PNT_Person.MotherIden,เลขที่บัตรประชาชนมารดา,,1,1,Mother Idcard"
        code_(add_J()) = ck & ",NV,PNT_Person.PosSon,เป็นลูกคนที่..,,1,1,Position Son"

        ' Sends the 82 rows of groups 9 to 12. Group 13 is never used, and the next group is 14.
        InsertInot(j)
        ck = 14
        j = 0
        ' Group 14 is sent in two batches: these 5 rows first, then 26 rows that all add the
        ' PNT_PersonDetail join.
        code_(add_J()) = ck & ",NV,-,----- ข้อมูลส่วนตัว----,,1,1,----  Individual Record ------"


        code_(add_J()) = ck & ",NV,PNM_Bureaucrat.BureT,เป็นลูกคนที่.., LEFT OUTER JOIN  PNM_Bureaucrat  ON  PNT_Person.BureID =  PNM_Bureaucrat.BureID,1,1,Bureaucrat"
        code_(add_J()) = ck & ",NV,PNT_Person.BureExpire,วันครบเกษีรณ ,,1,1,Retirement Date"
        code_(add_J()) = ck & ",B,PNT_Person.ChkDeletePerson,1=พนักงานปกติ 0 = ถูกลบจากระบบ ,,1,1, 1 = Normal Emp. 0 = Delete System"
        code_(add_J()) = ck & ",NV,PNT_Person.ResignStatus,1 = พนักงานที่ยังอยู่ 0=พนักงานลาออกแล้ว ,,1,1, 1 = Emp.live 0 = Resigned "
        code_(add_J()) = ck & ",NV,PNT_Person.TypeProcessSalary,ประเภทการคิดค่าจ้าง(D=รายวัน  M=รายเดือน) ,,1,1,Salary Calculation Method (D = Daily M = Month)"

        InsertInot(j)
        j = 0



        ' join_p holds the INNER JOIN to PNT_PersonDetail, so every detail row carries it in field
        ' 4.
        join_p = " INNER JOIN PNT_PersonDetail ON  PNT_Person.PersonID =  PNT_PersonDetail.PersonID "
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.NickName,ชื่อเล่น," & join_p & ",1,1,NickName"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.BirthPlace,สถานที่เกิด," & join_p & ",1,1,Place of Birth"
        code_(add_J()) = ck & ",I,PNT_PersonDetail.Weigh,น้ำหนัก," & join_p & ",1,1,Weight"
        code_(add_J()) = ck & ",I,PNT_PersonDetail.High,ส่วนสูง," & join_p & ",1,1,Height"
        ' Rows that also need a lookup table join it first and then append join_p after a " - "
        ' separator, giving two clauses in one Join_Table value.
        code_(add_J()) = ck & ",NV,PersonDetailCitizen.CitizenNameT,เชื้อชาติ,  LEFT OUTER JOIN  PNM_Citizen PersonDetailCitizen ON PNT_PersonDetail.CitizenID = PersonDetailCitizen.CitizenID - " & join_p & ",1,1,Citizen"
        code_(add_J()) = ck & ",NV,PersonDetailNationality.NationalityNameT,สัญชาติ, LEFT OUTER JOIN PNM_Nationality PersonDetailNationality ON  PNT_PersonDetail.NationalityID = PersonDetailNationality.NationalityID  - " & join_p & ",1,1,Nationality"
        code_(add_J()) = ck & ",NV,PersonDetailReligion.ReligionNameT,ศาสนา, LEFT OUTER JOIN  PNM_Religion PersonDetailReligion ON  PNT_PersonDetail.ReligionID = PersonDetailReligion.ReligionID - " & join_p & ",1,1,Religion"
        code_(add_J()) = ck & ",NV,PersonDetailBlood.BloodType,เลือด,  LEFT OUTER JOIN  PNM_Blood PersonDetailBlood ON  PNT_PersonDetail.BloodID = PersonDetailBlood.BloodID - " & join_p & ",1,1,Blood"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.Tel,เบอร์โทรติดต่อ," & join_p & ",1,1,Tel"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.Email,Email," & join_p & ",1,1,Email"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.Webpage,Webpage," & join_p & ",1,1,Webpage"
        code_(add_J()) = ck & ",NV,PersonDetailMilitary.MilitaryStatusT,สถานภาพทหาร,  LEFT OUTER JOIN   PNM_Military PersonDetailMilitary ON  PNT_PersonDetail.MilitaryID = PersonDetailMilitary.MilitaryID - " & join_p & ",1,1,Military Status"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.Memo,หมายเหตุ," & join_p & ",1,1,Memo"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.Hobbies,งานอดิเรก," & join_p & ",1,1,Hobbies"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.Sport,กีฬา," & join_p & ",1,1,Sport"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.TypingT,ความสามารถพิมพ์ดีดไทย คำ/นาที," & join_p & ",1,1,Computer skills(Thai)"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.TypingE,ความสามารถพิมพ์ดีดอังกฤษ คำ/นาที," & join_p & ",1,1,Computer skills(Eng)"
        code_(add_J()) = ck & ",B,PNT_PersonDetail.chkCar,1=มีรถยนต์," & join_p & ",1,1,Own Car"
        code_(add_J()) = ck & ",B,PNT_PersonDetail.chkCarLicence,1=มีใบอนุญาติขับรถ," & join_p & ",1,1,Driving License"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.CarLicenceID,เลขที่ใบอนุญาติ," & join_p & ",1,1,Driving License No."
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.chkMotor,1=มีรถจักรยานยนต์," & join_p & ",1,1,Own Motorcycle"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.chkMotorLicence,1=มีใบอนุญาติขับจักรยานยนต์," & join_p & ",1,1,Motorcycle License"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.MotorLicence,เลขที่," & join_p & ",1,1,Motorcycle No."
        code_(add_J()) = ck & ",NV,PersonDetailMarital.MaritalT,สถานะครอบครัว,  LEFT OUTER JOIN  PNM_Marital PersonDetailMarital ON PNT_PersonDetail.MaritalID = PersonDetailMarital.MaritalID - " & join_p & ",1,1,Marital"
        code_(add_J()) = ck & ",NV,PNT_PersonDetail.InsureID,เลขที่ประกันชีวิต," & join_p & ",1,1,Guaranteer No."
        code_(add_J()) = ck & ",DT,PNT_PersonDetail.InsureExpire,วันหมดอายุเลขที่ประกันชีวิต," & join_p & ",1,1,Guaranteer Expire Date"

        InsertInot(j)
        j = 0


        ck = 15

        code_(add_J()) = ck & ",NV,-,----- ข้อมูลการศึกษา----,,1,1,---Education---"

        ' Group 15 has 10 rows. This row and the year, grade and comment rows spell out the
        ' PNT_Education join in full. The lookup rows append join_p, which is reassigned here to
        ' that same join with a leading " - ".
        code_(add_J()) = ck & ",I,PNT_Education.EducateLevel,ระดับการศึกษา,LEFT OUTER JOIN  PNT_Education ON  PNT_Person.PersonID =  PNT_Education.PersonID,1,1,EducateLevel"
        join_p = " - LEFT OUTER JOIN  PNT_Education ON  PNT_Person.PersonID =  PNT_Education.PersonID "
        code_(add_J()) = ck & ",NV,EducationDegree.DegreeT,วุฒิการศึกษา,LEFT OUTER JOIN   PNM_Degree EducationDegree ON  PNT_Education.DegreeID =  EducationDegree.DegreeID " & join_p & ",1,1,EducationDegreeThai"
        code_(add_J()) = ck & ",NV,EducationMajor.MajorT,สาขา,LEFT OUTER JOIN  PNM_Major  EducationMajor ON  PNT_Education.MajorID =  EducationMajor.MajorID  " & join_p & " ,1,1,EducationMajorThai"
        code_(add_J()) = ck & ",NV,EducationNationality.NationalityNameT,ประเทศ, LEFT OUTER JOIN PNM_Nationality EducationNationality ON  PNT_Education.NationalityID = EducationNationality.NationalityID " & join_p & ",1,1,NationalityNameThai"
        code_(add_J()) = ck & ",NV,EducationInstitute.InstituteNameT,สถาบัน, LEFT OUTER JOIN  PNM_Institute EducationInstitute ON PNT_Education.InstituteID = EducationInstitute.InstituteID " & join_p & ",1,1,InstituteNameThai"
        code_(add_J()) = ck & ",NV,PNT_Education.YearIN,ปีเข้า,LEFT OUTER JOIN  PNT_Education ON  PNT_Person.PersonID =  PNT_Education.PersonID,1,1,YearIN"
        code_(add_J()) = ck & ",NV,PNT_Education.YearOut,ปีออก,LEFT OUTER JOIN  PNT_Education ON  PNT_Person.PersonID =  PNT_Education.PersonID,1,1,YearOut"
        code_(add_J()) = ck & ",NV,PNT_Education.EducateGrade,เกรด,LEFT OUTER JOIN  PNT_Education ON  PNT_Person.PersonID =  PNT_Education.PersonID,1,1,EducateGrade"
        code_(add_J()) = ck & ",NV,PNT_Education.EducateComment,หมายเหตุ,LEFT OUTER JOIN  PNT_Education ON  PNT_Person.PersonID =  PNT_Education.PersonID,1,1,EducateComment"


        InsertInot(j)

        j = 0

        ' Groups 151 to 158 describe training data and set PN to 0. join_p now holds the
        ' TN_TrainPerson join and stays in force through groups 156 and 157, until group 158
        ' replaces it.
        ck = 151
        join_p = " - LEFT OUTER JOIN TN_TrainPerson ON PNT_Person.PersonID = TN_TrainPerson.PersonID "
        code_(add_J()) = ck & ",NV,-,----- ประวัติการฝึกอบรมพนักงาน ----,,1,0,------ Training record  ---------"
        code_(add_J()) = ck & ",NV,PNT_Person.ResignStatus,สถานะการลาออก False = ลาออก ," & join_p & ",1,0,Emp. person"
        code_(add_J()) = ck & ",NV,PNT_Person.PersonCode,รหัสพนักงาน," & join_p & ",1,0,Emp. person"
        code_(add_J()) = ck & ",NV,PNT_Person.FnameT,ชื่อพนักงาน," & join_p & ",1,0,Emp. name"
        code_(add_J()) = ck & ",NV,PNT_Person.LnameT,นามสกุลพนักงาน," & join_p & ",1,0,Emp. last name"

        ' Course columns put the RIGHT OUTER JOIN to TN_Patern__Course first and append join_p.
        ' The line continuation joins the pieces into one comma-separated row.
        code_(add_J()) = ck & ",NV,TN_Patern__Course.Patern_Name,ชื่อหลักสูตรฝึกอบรม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Name"
        code_(add_J()) = ck & ",NV,TN_Patern__Course.Patern_Code,รหัสหลักสูตรฝึกอบรม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Name"
        code_(add_J()) = ck & ",NV,TN_Patern__Course.Patern_N ,ครั้งที่หลักสูตรฝึกอบรม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course No."
        code_(add_J()) = ck & ",DT,TN_Patern__Course.Patern_Date ,วันที่เริ่มหลักสูตรฝึกอบรม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Date"
        code_(add_J()) = ck & ",DT,TN_Patern__Course.Patern_End ,วันที่สิ้นสุดหลักสูตรฝึกอบรม" & _
                          ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Enddate"
        code_(add_J()) = ck & ",DT,TN_Patern__Course.Patern_Time ,เวลาเริ่มหลักสูตรฝึกอบรม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Time"
        code_(add_J()) = ck & ",DT,TN_Patern__Course.Patern_EndTime ,เวลาสิ้นสุดหลักสูตรฝึกอบรม" & _
                        ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Endtime"
        code_(add_J()) = ck & ",NV,TN_Patern__Course.Patern_Hour ,จำนวนชั่วโมงหลักสูตรฝึกอบรม" & _
                        ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Hours"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.Patern_Budget ,ค่าใช้จ่ายหลักสูตรฝึกอบรม คนต่อหลักสูตร" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b1,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 1" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.1"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b2,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 2" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.2"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b3,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 3" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.3"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b4,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 4" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.4"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b5,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 5" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.5"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b6,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 6" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.6"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b7,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 7" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.7"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b8,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 8" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.8"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b9,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 9" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.9"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b10,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 10" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.10"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b11,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 11" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.11"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b12,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 12" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.12"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b13,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 13" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.13"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b14,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 14" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.14"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b15,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 15" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.15"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b16,ค่าใช้จ่ายย่อยหลักสูตรฝึกอบรม ข้อ 16" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.16"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.b17,ค่าใช้จ่ายหลักสูตรฝึกอบรมรวม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Course Budget NO.17"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.Patern_descrition,รายละเอียดการอบรมและเนื้อหา" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training etail"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.Patern_Reason,ค่าใช้จ่ายหลักสูตรฝึกอบรมรวม" & _
                         ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Training Information"

        ' Sends the 33 rows of group 151: the header, four person columns and 28 course columns.
        InsertInot(j)

        j = 0

        ck = 152
        code_(add_J()) = ck & ",NV,-,----- หมวดการอบรม ----,,1,0,------ GroupCourse Detrail --------"
        ' Groups 152 and 153 join from TN_Patern__Course directly and do not append join_p; each
        ' batch has 3 rows.
        code_(add_J()) = ck & ",NV,TN_GroupCourse.Group_Name ,ชื่อหมวดการอบรม" & _
                         ",  LEFT OUTER JOIN                      TN_GroupCourse ON TN_Patern__Course.Group_ID = TN_GroupCourse.Group_ID,1,0,GroupCourse Name"
        code_(add_J()) = ck & ",NV,TN_GroupCourse.Group_Code ,รหัสหมวดการอบรม" & _
                         ",  LEFT OUTER JOIN                      TN_GroupCourse ON TN_Patern__Course.Group_ID = TN_GroupCourse.Group_ID,1,0,GroupCourse Code"

        InsertInot(j)

        j = 0

        ck = 153
        code_(add_J()) = ck & ",NV,-,----- หัวข้อการอบรม ----,,1,0,------ GroupCourse Detrail --------"
        code_(add_J()) = ck & ",NV,TN_Course.Course_Name ,ชื่อหัวข้อการอบรม" & _
                         ",  LEFT OUTER JOIN                      TN_Course ON TN_Patern__Course.Course_ID = TN_Course.Course_ID,1,0,Course_Name"
        code_(add_J()) = ck & ",NV,TN_Course.Course_Code ,รหัสหัวข้อการอบรม" & _
                         ",  LEFT OUTER JOIN                      TN_Course ON TN_Patern__Course.Course_ID = TN_Course.Course_ID,1,0,Course_Code"

        InsertInot(j)

        j = 0


        ck = 154
        code_(add_J()) = ck & ",NV,-,----- รายละเอียดสถานที่อบรม----,,1,0,------ Institue Detrail --------"
        code_(add_J()) = ck & ",NV,TN_InstitueTrain.InstitueTrainNameT ,ชื่อสถานที่อบรม(ไทย)" & _
                         ",  LEFT OUTER JOIN                      TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID,1,0,Institue(Thai)"
        ' The comma before LEFT OUTER JOIN sits on its own continuation piece, but the assembled
        ' string has the same eight fields as the rows around it.
        code_(add_J()) = ck & ",NV,TN_InstitueTrain.InstitueTrainNameE ,ชื่อสถานที่อบรม(อังกฤษ)" & _
                         "," & _
                         " LEFT OUTER JOIN                      TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID ,1,0,Institue(Eng)"
        code_(add_J()) = ck & ",NV,TN_InstitueTrain.InstitueTrainTel ,เบอร์ติดต่อสถานที่อบรม" & _
                         "," & _
                         " LEFT OUTER JOIN                      TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID,1,0,Institue Tel"
        code_(add_J()) = ck & ",NV,TN_InstitueTrain.InstitueTrainAddress ,ที่อยู่สถานที่อบรม" & _
                         ",  LEFT OUTER JOIN                      TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID,1,0,Institue Address"
        code_(add_J()) = ck & ",NV,TN_InstitueTrain.InstitueTrainConPerson ,บุคคลติดต่อสถานที่อบรม" & _
                         ",  LEFT OUTER JOIN                      TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID ,1,0,Institue Contact person"


        InsertInot(j)

        j = 0

        ck = 155
        code_(add_J()) = ck & ",NV,-,----- รายละเอียดหน่วยงานที่อบรม----,,1,0,-------  Training organizer unit -----"
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_NameT ,ชื่อหน่วยงานที่อบรม (ไทย)" & _
                         ",  LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit(Thai)"
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_NameE ,ชื่อหน่วยงานที่อบรม (อังกฤษ)" & _
                         ",  LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit(Eng)"
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_Tel ,โทรศัพท์หน่วยงานที่อบรม " & _
                         ", LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit Tel"
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_Address ,ที่อยู่หน่วยงานที่อบรม " & _
                         ",  LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit Address"


        code_(add_J()) = ck & ",NV,TN_Organize.Organize_Detail ,รายละเอียดหน่วยงานที่อบรม " & _
                         ", LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit Descrition"
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_Reason ,รายละเอียดอื่นๆหน่วยงานที่อบรม " & _
                         ", LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit Other"
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_Fax ,โทรสารหน่วยงานที่อบรม " & _
                         ",  LEFT OUTER JOIN                      TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID,1,0,Training organizer unit Fax"
        ' This row leaves the join field empty, unlike the other TN_Organize rows in group 155's
        ' 12-row batch.
        code_(add_J()) = ck & ",NV,TN_Organize.Organize_ConPerson ,บุคคลติดต่อหน่วยงานที่อบรม " & _
                         ",,1,0,Training organizer unit Contact person "
        code_(add_J()) = ck & ",NV,TN_Type_Course.Type_CourseNameT ,Type of Training (ไทย)" & _
                         ", LEFT OUTER JOIN                      TN_Type_Course ON TN_Patern__Course.Type_CourseID= TN_Type_Course.Type_CourseID ,1,0,Type of Training (Thai)"
        code_(add_J()) = ck & ",NV,TN_Type_Course.Type_CourseNameE ,Type of Training (อังกฤษ)" & _
                         ",  LEFT OUTER JOIN                      TN_Type_Course ON TN_Patern__Course.Type_CourseID= TN_Type_Course.Type_CourseID ,1,0,Type of Training (Eng)"
        code_(add_J()) = ck & ",NV,TN_Type_Patern.TN_Type_PaternName ,ชนิดการอบรมกรมพัฒนาฝีมือแรงงาน" & _
                        ",  LEFT OUTER JOIN                      TN_Type_Patern ON TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID,1,0,Type of Training(1)"

        InsertInot(j)

        j = 0

        ck = 156
        code_(add_J()) = ck & ",NV,-,----- รายละเอียดผลการอบรม ----,,1,0,------ Evaluation result -------------"
        ' Group 156 has 8 rows. Each result column pairs either the TN_Tmppass or the
        ' TN_Patern__Course join with the TN_TrainPerson join_p still set from group 151.
        code_(add_J()) = ck & ",NV,TN_Tmppass.Tmp_PassName ,ผลการอบรม" & _
                         ", LEFT OUTER JOIN                      TN_Tmppass ON TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID " & join_p & ",1,0,Evaluation result"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.Patern_Point ,คะแนนเต็ม" & _
                          ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Total Score"
        code_(add_J()) = ck & ",FL,TN_Patern__Course.Trainpasspoint ,คะแนนเต็มอบรม" & _
                          ", RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & join_p & ",1,0,Maximum score for training"
        code_(add_J()) = ck & ",NV,TN_TrainPerson.PersonTrain_Point ,คะแนนที่ได้" & _
                         ", LEFT OUTER JOIN                      TN_Tmppass ON TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID " & join_p & ",1,0,Score"
        code_(add_J()) = ck & ",FL,TN_TrainPerson.PersonTrain_Pass ,คะแนนอบรมที่ได้" & _
                         ", LEFT OUTER JOIN                      TN_Tmppass ON TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID " & join_p & ",1,0,Score for training"
        code_(add_J()) = ck & ",NV,TN_TrainPerson.PersonTrain_Grade ,เกรด" & _
                         ", LEFT OUTER JOIN                      TN_Tmppass ON TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID " & join_p & ",1,0,Grade"
        code_(add_J()) = ck & ",NV,TN_TrainPerson.Reason ,หมายเหตุ" & _
                         ", LEFT OUTER JOIN                      TN_Tmppass ON TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID " & join_p & ",1,0,Evaluation Reason"

        InsertInot(j)

        j = 0


        ck = 157
        code_(add_J()) = ck & ",NV,-,----- บริษัท ----,,1,0,----- Company ------"
        ' The company name row reuses that same join_p; group 157 sends 2 rows.
        code_(add_J()) = ck & ",NV,COM_Company.Company_NameT ,ชื่อบริษัท ," & join_p & ",1,0,Company name"


        InsertInot(j)

        j = 0


        ck = 158
        ' join_p now chains TN_Patern_Professor and TN_Professor onto TN_Patern__Course. Every
        ' group 158 row carries it, and the batch has 12 rows.
        join_p = " RIGHT OUTER JOIN        TN_Patern_Professor ON TN_Patern__Course.Patern_ID = TN_Patern_Professor.Patern_ID LEFT OUTER JOIN        TN_Professor ON TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID "


        code_(add_J()) = ck & ",NV,-,----- รายละเอียดวิทยากร ----,,1,0,------Instuctor -------"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Code ,รหัสวิทยากร, " & join_p & ",1,0,Instuctor Code"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_NameT ,ชื่อวิทยากร(ไทย), " & join_p & ",1,0,Instuctor(Thai)"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_NameE ,ชื่อวิทยากร(Eng), " & join_p & ",1,0,Instuctor(Eng)"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Tel ,เบอร์โทร, " & join_p & ",1,0,Instuctor Tel."
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Education ,วุฒิการศึกษาสูงสุด, " & join_p & ",1,0,Instuctor Education"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Detail ,รายละเอียด, " & join_p & ",1,0,Instuctor Detail"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Address ,ที่อยู่, " & join_p & ",1,0,Instuctor Address"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Reason ,อื่นๆ, " & join_p & ",1,0,Instuctor Other"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Position ,ตำแหน่ง, " & join_p & ",1,0,Instuctor Position"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_Fax ,Fax, " & join_p & ",1,0,Instuctor Fax"
        code_(add_J()) = ck & ",NV,TN_Professor.Professor_ConPerson ,บุคคลติดต่อ, " & join_p & ",1,0,Instuctor Contact person"

        InsertInot(j)

        ' The completion message appears even if some inserts failed, because InsertInot swallows
        ' insert errors.
        If LangRe = "E" Then
            MsgBox("Save Complete")
        Else
            MsgBox("บันทึกเรียบร้อย")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the export catalog. Create drops and recreates ADM_ExcelTN, so InsertInot's
    ''' existence checks start from an empty table; UpDateExcel then inserts every batch.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Create()
        UpDateExcel()

    End Sub

    ''' <summary>
    ''' Recreates the DataSet33 view over the seven lookup tables. It uses the cExecute global as
    ''' already constructed; Button7_Click assigns a new connExecute just before calling it. A
    ''' failing drop, such as when the view does not exist yet, is ignored.
    ''' </summary>
    Private Sub upview()

        Try
            cmdsqlStr = "drop view dataset33 "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try


        Try
            ' Each source adds its own multiple of 100000 to its key, so rows from different
            ' tables land in separate ID ranges: Cmb3ID 42 becomes 300042 and PositionID 5 becomes
            ' 700005. The ranges stay apart only while every source key is below 100000.
            cmdsqlStr = " CREATE VIEW DataSet33 AS " & _
"SELECT     Cmb1ID + 100000 AS ID, Cmb1Code AS Code, Cmb1NameT AS name " & _
"FROM         PNM_Cmb1 " & _
"UNION " & _
"SELECT     Cmb2ID + 200000 AS ID, Cmb2Code AS Code, Cmb2NameT AS name " & _
"FROM         PNM_Cmb2 " & _
"UNION " & _
"SELECT     Cmb3ID + 300000 AS ID, Cmb3Code AS Code, Cmb3NameT AS name " & _
"FROM         PNM_Cmb3 " & _
"UNION " & _
"SELECT     Cmb4ID + 400000 AS ID, Cmb4Code AS Code, Cmb4NameT AS name " & _
"FROM         PNM_Cmb4 " & _
"UNION " & _
"SELECT     Cmb5ID + 500000 AS ID, Cmb5Code AS Code, Cmb5NameT AS name " & _
"FROM         PNM_Cmb5 " & _
"UNION " & _
"SELECT     Cmb6ID + 600000 AS ID, Cmb6Code AS Code, Cmb6NameT AS name " & _
"FROM         PNM_Cmb6 " & _
"UNION " & _
"SELECT     PositionID + 700000 AS ID, PositionCode AS Code, PositionNameT AS name " & _
"FROM         PNM_Position"
            ' A failing CREATE is hidden by the Catch. Button7_Click's follow-up query then shows
            ' whether the view holds position rows.
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Creates TN_CancelQ and TN_CancelTr if they are missing, makes sure TN_CancelTr has
    ''' CancelQNameANS, then opens FrmCancelQuestion2 as a modal dialog centred on this form. Each
    ''' step runs in its own Try, so an existing table makes its CREATE fail without stopping the
    ''' next step.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cExecute = New connExecute
        cExecute.cmdConnection()


        Try
            cmdsqlStr = "CREATE TABLE [TN_CancelQ] (" & _
                    vbTab & "[CancelNum] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," & _
                    vbTab & "[CancelQ] [numeric](18, 0) NULL ," & _
                    vbTab & "[CancelQName] [varchar] (5000) COLLATE Thai_CI_AS NULL ," & _
                    "[CancelB] [bit] NULL ," & _
                    "CONSTRAINT [PK_TN_CancelQ] PRIMARY KEY  CLUSTERED (" & _
                    "        [CancelNum]" & _
                    ")  ON [PRIMARY] " & _
                    ") ON [PRIMARY]"
            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try


        Try
            cmdsqlStr = "CREATE TABLE [TN_CancelTr] (" & _
            vbTab & "[PaternID1] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
            vbTab & "[Patern_ID] [numeric](18, 0) NULL ," & _
            vbTab & "[personId] [numeric](18, 0) NULL ," & _
            vbTab & "[CancelNum] [numeric](18, 0) NULL ," & _
            "[CancelQNameANS] [varchar] (5000) COLLATE Thai_CI_AS NULL ," & _
            vbTab & "CONSTRAINT [PK_TN_CancelTr] PRIMARY KEY  CLUSTERED " & _
            vbTab & "(        [PaternID1]" & _
            vbTab & ")  ON [PRIMARY] " & _
            ") ON [PRIMARY]"
            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' On a table just created above, the column already exists and the ALTER fails silently.
        ' On a TN_CancelTr made without the column, the ALTER adds it.
        Try
            cmdsqlStr = " ALTER TABLE  TN_CancelTr  Add CancelQNameANS [varchar] (5000) "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Dim frm As New FrmCancelQuestion2
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves TextBox1 into TN_Icom.dateevo for every row, since the UPDATE has no WHERE. Only text
    ''' that IsNumeric accepts is written, and it goes in unquoted. Other text is ignored without a
    ''' message, while database errors are shown in a message box.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        cExecute = New connExecute

        Try
            If IsNumeric(Me.TextBox1.Text) Then
                sql = "Update  TN_Icom set dateevo = " & Me.TextBox1.Text & "  "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()

                cExecute.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Rebuilds DataSet33 through upview, then repeats Load's check: once the view returns a row
    ''' with ID &gt;= 700000, Button7 is disabled. If PNM_Position is empty, the button stays
    ''' enabled.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' upview uses the cExecute global, so it is assigned here first.
        cExecute = New connExecute

        upview()
        sql = "  select * from DataSet33 where ID >= 700000"
        Try
            ds.Tables("T").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "T")

        If ds.Tables("T").Rows.Count > 0 Then
            Me.Button7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes CheckBox5 straight to the database on every change, so each toggle takes effect at
    ''' once. chkne detaches this handler while it checks the box during loading.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        cExecute = New connExecute
        If Me.CheckBox5.Checked = True Then
            cExecute.BeginTransaction()
            ' There is no WHERE, so every TN_Icom row gets chknewneed = 1. chkne then checks the
            ' box while any row has it.
            sql = "Update  TN_Icom  set chknewneed = 1 "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Else
            cExecute.BeginTransaction()
            ' Clearing touches only the rows that currently hold 1.
            sql = "Update  TN_Icom  set chknewneed = 0 where chknewneed  = 1  "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox5, for TAM_SETUPCompany.smtpSendmailForTrainingCancel. chkne
    ''' detaches this handler during loading.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        cExecute = New connExecute
        If Me.CheckBox6.Checked = True Then
            cExecute.BeginTransaction()
            ' With no WHERE, every TAM_SETUPCompany row gets the flag, not only the current
            ' company's.
            sql = "Update  TAM_SETUPCompany  set smtpSendmailForTrainingCancel = 1 "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Else
            cExecute.BeginTransaction()
            sql = "Update  TAM_SETUPCompany  set smtpSendmailForTrainingCancel = 0 where smtpSendmailForTrainingCancel  = 1  "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        End If
    End Sub

    ''' <summary>
    ''' Opens FrmConfigpaternCompany as a modal dialog centred on this form; nothing here reads its
    ''' result.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim frm As New FrmConfigpaternCompany
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub
End Class
