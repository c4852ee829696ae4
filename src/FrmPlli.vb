''' <summary>
''' A Windows form that fills its multi-column combo boxes from the database when it loads: month
''' names, distinct years, course groups, label groups, and active person names and codes. Picking a
''' course group reloads the course combo for that group. Picking value 1–3 in cmbGroup first
''' inserts any missing IDs into the matching budget table and then rebinds MultiColumnCombo7 to
''' that category. Every loader shares the DataSet ds and clears its own named table before
''' refilling it. The fields cmbcombo and cmbcombostr pass the current choice from
''' cmbGroup_ValueChanged to checkcmbup, budget and getcmb.
''' </summary>
Public Class FrmPlli
    ''' <summary>
    ''' Holds every database-backed combo table, each under its own name, so a loader must clear its
    ''' table before it refills it.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Holds only the month table "Select". DataSet.Tables.Add throws if that name already exists,
    ''' so getmccselect must run once; Load is its only caller.
    ''' </summary>
    Dim ds_Find As New DataSet
    ''' <summary>
    ''' Starts as a PNM_Cmb table name from cmbGroup_ValueChanged. budget then replaces it with a
    ''' TN_Budget table name, and getcmb reads that name.
    ''' </summary>
    Dim cmbcombostr As String
    Dim sqlr As String
    Dim vallimit1 As String
    Dim jji As String
    Dim GetMasterData As New GetMasterData
   
    Dim da As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim dacmb As New Mydata(adoConn, "")
    ''' <summary>
    ''' The numeric value of cmbGroup. Only 1, 2 and 3 pick a category; 4 to 6 show a message.
    ''' </summary>
    Dim cmbcombo As Integer
    Private Sub getgroup()
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo5.DataSource = ds.Tables("TN_GroupCourse")

    End Sub
    Private Sub getcourse()
        ' Val turns a non-numeric combo value into 0, so the query then looks for Group_ID '0'.
        sqlr = "select *  from TN_Course Where Group_ID = '" & Val(MultiColumnCombo5.Value) & "' "
        Try

       
        Catch ex As Exception

        End Try
        Try
            ' On the first call the table does not exist yet, so ds.Tables returns Nothing and
            ' Clear throws. The empty Catch lets the fill go ahead. On later calls it empties the
            ' previous group's rows.
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception

        End Try

        dac.GetDataset(ds, sqlr, "TN_Course")
        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub
    Private Sub yera()
        ' Uses the shared sql variable and lists each year once, in order, for the year combo.
        sql = "select distinct year from TN_TrainPersonAllow  order by year  "
        Try
            ds.Tables("year").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "year")
        MultiColumnCombo3.DataSource = ds.Tables("year")
    End Sub
    Private Sub getmccselect()
        Dim strTHM() As String = {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม" _
                                , "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
        Dim strENM() As String = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

        ' Decimal is used as the loop counter.
        Dim countNum As Decimal
        Dim _table As New DataTable

        _table.TableName = "Select"
        _table.Columns.Add(New DataColumn("ID", GetType(Decimal)))
        _table.Columns.Add(New DataColumn("ColName", GetType(String)))
        ' Seed 1 and step 1 number the rows in the order they are added. January or มกราคม gets ID
        ' 1 and December gets ID 12, so the ID matches the month number.
        _table.Columns(0).AutoIncrement = True
        _table.Columns(0).AutoIncrementStep = 1
        _table.Columns(0).AutoIncrementSeed = 1
        ds_Find.Tables.Add(_table)
        Dim dr As DataRow
        ' LangRe "E" picks English month names; any other value picks Thai.
        If LangRe = "E" Then
            For countNum = 0 To strENM.Length - 1
                dr = ds_Find.Tables("Select").NewRow
                dr("ColName") = strENM(countNum)
                ds_Find.Tables("Select").Rows.Add(dr)
            Next
            ' Both month combos bind to the same table.
            Me.mccSelect.SetDataBinding(ds_Find, "Select")
            Me.MultiColumnCombo1.SetDataBinding(ds_Find, "Select")
        Else
            For countNum = 0 To strTHM.Length - 1
                dr = ds_Find.Tables("Select").NewRow
                dr("ColName") = strTHM(countNum)
                ds_Find.Tables("Select").Rows.Add(dr)
            Next
            Me.mccSelect.SetDataBinding(ds_Find, "Select")
            Me.MultiColumnCombo1.SetDataBinding(ds_Find, "Select")
        End If
    End Sub
   
    Private Sub FrmPlli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs the one-time month setup first. Each later call fills its own table in ds.
        getmccselect()
        Call yera()
        Call getgroup()
        getAdmlabel()
        nameperson()
    
        personcode()

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub
    Private Sub budget()
        ' A new executor is created for each call, and its connection is prepared once for each
        ' inserted row below.
        cExecute = New connExecute
        Select Case cmbcombo
            Case 1

                cmbcombostr = "TN_Budget"
                ' Finds the PNM_Cmb1 IDs that have no TN_Budget row yet. For example, if PNM_Cmb1
                ' holds 1, 2 and 3 and TN_Budget holds 1, then 2 and 3 are inserted. When nothing
                ' is missing, nothing is inserted.
                sql = " select Cmb1ID from PNM_Cmb1 where Cmb1ID  not in (select Cmb1ID  from TN_Budget)"
                Try
                    ' Cases 1, 2 and 3 all reuse the single "Ck1" table, so it is cleared first to
                    ' drop the IDs from an earlier category.
                    ds.Tables("Ck1").Clear()
                Catch ex As Exception

                End Try

                dacmb.GetDataset(ds, sql, "Ck1")
                Dim rucd As Integer = ds.Tables("Ck1").Rows.Count
                If rucd <> 0 Then

                    For Each dra As DataRow In ds.Tables("Ck1").Rows

                        ' Converts the ID to Integer, then passes it as a string with the "NM"
                        ' type code to fill the single ? placeholder.
                        Dim newid As Integer = dra("Cmb1ID")
                        cmdsqlStr = " insert into TN_Budget ( Cmb1ID)   values (?)"

                        cExecute.sqlStr = cmdsqlStr

                        ' For each row, the order is: set sqlStr, then cmdConnection, then add the
                        ' parameter, then execute.
                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", newid & "")
                        cExecute.ExecuteNonQuery()

                    Next

                End If
            Case 2
                cmbcombostr = "TN_Budget1"
                ' Same pattern as case 1, applied to PNM_Cmb2 and TN_Budget1.
                sql = " select Cmb2ID from PNM_Cmb2 where Cmb2ID  not in (select Cmb2ID  from TN_Budget1)"
                Try
                    ds.Tables("Ck1").Clear()
                Catch ex As Exception

                End Try

                dacmb.GetDataset(ds, sql, "Ck1")

                Dim rucd As Integer = ds.Tables("Ck1").Rows.Count
                If rucd <> 0 Then

                    For Each dra As DataRow In ds.Tables("Ck1").Rows

                        Dim newid As Integer = dra("Cmb2ID")
                        cmdsqlStr = " insert into TN_Budget1 ( Cmb2ID)   values (?)"

                        cExecute.sqlStr = cmdsqlStr

                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", newid & "")
                        cExecute.ExecuteNonQuery()

                    Next

                End If
            Case 3
                cmbcombostr = "TN_Budget2"
                ' Same pattern as case 1, applied to PNM_Cmb3 and TN_Budget2.
                sql = " select Cmb3ID from PNM_Cmb3 where Cmb3ID  not in (select Cmb3ID  from TN_Budget2)"
                Try
                    ds.Tables("Ck1").Clear()
                Catch ex As Exception

                End Try

                dacmb.GetDataset(ds, sql, "Ck1")
                Dim rucd As Integer = ds.Tables("Ck1").Rows.Count
                If rucd <> 0 Then

                    For Each dra As DataRow In ds.Tables("Ck1").Rows

                        Dim newid As Integer = dra("Cmb3ID")
                        cmdsqlStr = " insert into TN_Budget2 ( Cmb3ID)   values (?)"

                        cExecute.sqlStr = cmdsqlStr

                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", newid & "")
                        cExecute.ExecuteNonQuery()

                    Next

                End If


        End Select


    End Sub
    Private Sub getAdmlabel()
        GetMasterData.GettblLabelwhere(ds, da)
        cmbGroup.DataSource = ds.Tables("tblLabel13")
    End Sub
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        ' Val turns the selected value into a number; an empty or non-numeric value gives 0, which
        ' matches no case.
        cmbcombo = Val(cmbGroup.Value)
        If jji = "1" Then

        End If
        Select Case cmbcombo
            Case 1
                jji = "1"
                ' Sets the PNM_Cmb name and its ID column before checkcmbup runs; budget later
                ' replaces cmbcombostr.
                cmbcombostr = "PNM_Cmb1"
                vallimit1 = "Cmb1ID"
                checkcmbup()
            Case 2
                cmbcombostr = "PNM_Cmb2"
                vallimit1 = "Cmb2ID"
                checkcmbup()
            Case 3
                cmbcombostr = "PNM_Cmb3"
                vallimit1 = "Cmb3ID"
                checkcmbup()
            Case 4
                ' For 4 to 6 only a message appears. MultiColumnCombo7 keeps whatever category it
                ' last showed.
                If LangRe = "E" Then
                    MsgBox("Select data only 3 data!!!")
                Else
                    MsgBox("เลือกได้3ลำดับแรกเท่านั้น!!!")
                End If
            Case 5
                If LangRe = "E" Then
                    MsgBox("Select data only 3 data!!!")
                Else
                    MsgBox("เลือกได้3ลำดับแรกเท่านั้น!!!")
                End If
            Case 6
                If LangRe = "E" Then
                    MsgBox("Select data only 3 data!!!")
                Else
                    MsgBox("เลือกได้3ลำดับแรกเท่านั้น!!!")
                End If
        End Select
    End Sub
    Private Sub checkcmbup()
        Dim ua As String
        Select Case cmbcombo
            Case 1
                ' budget runs before getcmb, so the budget rows exist before the combo is rebound.
                budget()
                getcmb()
            Case 2
                budget()
                getcmb()
            Case 3
                budget()
                getcmb()

        End Select
    End Sub
    Private Sub getcmb()
        sql = "select * from " & cmbcombostr & " "
        Try
            ' Clears the budget table for the current category. If the table does not exist yet,
            ' the Catch swallows the failure.
            Select Case cmbcombo
                Case 1
                    ds.Tables("Tn_budget").Clear()
                Case 2
                    ds.Tables("Tn_budget1").Clear()
                Case 3
                    ds.Tables("Tn_budget2").Clear()
            End Select
        Catch ex As Exception

        End Try
        ' The current text of cmbGroup becomes the caption of the name column in the dropdown.
        Dim mult As String = Me.cmbGroup.Text


        Select Case cmbcombo

            Case 1
                ' GetMasterData fills table "Cmb1" in ds. The combo shows Cmb1NameT and returns
                ' Cmb1ID.
                GetMasterData.GetCmb1(ds, da)
                MultiColumnCombo7.DataSource = ds.Tables("Cmb1")
                MultiColumnCombo7.DisplayMember = "Cmb1NameT"
                MultiColumnCombo7.ValueMember = "Cmb1ID"
                ' Points the dropdown's first two columns at this category's fields. Every case
                ' re-points the same two columns.
                MultiColumnCombo7.DropDownList.Columns(0).DataMember = "Cmb1ID"
                MultiColumnCombo7.DropDownList.Columns(1).Caption = mult
                MultiColumnCombo7.DropDownList.Columns(1).DataMember = "Cmb1NameT"
            Case 2
                GetMasterData.GetCmb2(ds, da)
                MultiColumnCombo7.DataSource = ds.Tables("Cmb2")
                MultiColumnCombo7.DisplayMember = "Cmb2NameT"
                MultiColumnCombo7.ValueMember = "Cmb2ID"
                MultiColumnCombo7.DropDownList.Columns(0).DataMember = "Cmb2ID"
                MultiColumnCombo7.DropDownList.Columns(1).Caption = mult
                MultiColumnCombo7.DropDownList.Columns(1).DataMember = "Cmb2NameT"

            Case 3
                GetMasterData.GetCmb3(ds, da)
                MultiColumnCombo7.DataSource = ds.Tables("Cmb3")
                MultiColumnCombo7.DisplayMember = "Cmb3NameT"
                MultiColumnCombo7.ValueMember = "Cmb3ID"
                MultiColumnCombo7.DropDownList.Columns(0).DataMember = "Cmb3ID"
                MultiColumnCombo7.DropDownList.Columns(1).Caption = mult
                MultiColumnCombo7.DropDownList.Columns(1).DataMember = "Cmb3NameT"

        End Select

    End Sub
    Private Sub nameperson()
        ' Only persons with ResignStatus = 1 are listed, and each first name appears once.
        sqlr = "select distinct FnameT from PNT_Person Where ResignStatus = 1 "
        Try
            ds.Tables("Namep").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sqlr, "Namep")
        MultiColumnCombo4.DataSource = ds.Tables("Namep")
    End Sub

  
    Private Sub MultiColumnCombo5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo5.ValueChanged
        getcourse()
    End Sub
    Private Sub personcode()
        ' Uses the same ResignStatus = 1 filter as nameperson, but without DISTINCT.
        sqlr = "select PersonCode from PNT_Person where ResignStatus = 1"
        Try
            ds.Tables("Personc").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sqlr, "Personc")
        MultiColumnCombo6.DataSource = ds.Tables("Personc")
        ' Both combos bind to the one "Personc" table, so they list the same codes.
        MultiColumnCombo2.DataSource = ds.Tables("Personc")
    End Sub

End Class
