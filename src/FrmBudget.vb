''' <summary>
''' Lets the user pick one of three budget groups in cmbGroup, makes sure that group's TN_Budget
''' table holds a row for every ID in its PNM_Cmb master table, and shows those rows in GridEX1 for
''' editing. Choosing a group runs checkcmbup, which calls budget, getcmb and yearoy in that order.
''' All three share the DataSet ds, the adapter dacmb and the table name in cmbcombostr. Picking a
''' year in MultiColumnCombo1 reloads the grid filtered by oy through sortyyyy. Grid adds, edits and
''' deletes are written back straight away through UpdateData, to the table that matches cmbcombo.
''' </summary>
Public Class FrmBudget

    Dim GetMasterData As New GetMasterData

    ''' <summary>
    ''' One DataSet holds every table the form loads: tblLabel13, the group tables Tn_budget,
    ''' Tn_budget1 and Tn_budget2, the master lists Cmb1 to Cmb3, Ck1 and Tn_budgetoy. Methods tell
    ''' them apart only by these table names.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Each of the Mydata adapters below works on the shared connection adoConn. Grid loads and
    ''' saves go through dacmb, year lists through da1, and master lookups through da.
    ''' </summary>
    Dim da As Mydata = New Mydata(adoConn, "")
    Dim da1 As Mydata = New Mydata(adoConn, "")
    Dim dacmb As Mydata = New Mydata(adoConn, "")
    Dim dacombo As Mydata = New Mydata(adoConn, "")
    Dim sql, sql1, sqlr, sql2, datamem1, datamem2, datamemcol0, datamencol01 As String
    Dim vallimit1, vallimit2, dt_temp1, dt_temp2, dt_temp As String
    Dim Graidstr1, GraidstrToTal, Graidstr2, AGraidstr1, AGraidstrToTal, AGraidstr2, b1, jji As String
    ''' <summary>
    ''' The selected group number, 1 to 3 for groups that can be edited. Every Select Case in the
    ''' form branches on it to pick the table, the ID column and the master list.
    ''' </summary>
    Dim cmbcombo As Integer



    Private Sub cmbGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Click

    End Sub

    Private Sub getAdmlabel()
        ' Fills tblLabel13 through GetMasterData, and its rows become the choices in cmbGroup.
        GetMasterData.GettblLabelwhere(ds, da)
        cmbGroup.DataSource = ds.Tables("tblLabel13")

    End Sub

    Private Sub yearoy()
        sql = "select distinct oy from " & cmbcombostr & "  "
        Try
            ' On the first call Tn_budgetoy is not yet in ds, so this line throws and the empty
            ' Catch ignores it. On later calls it empties the old years so the reload does not add
            ' to them.
            ds.Tables("Tn_budgetoy").Clear()
        Catch ex As Exception
        End Try
        da1.GetDataset(ds, sql, "Tn_budgetoy")
        MultiColumnCombo1.DataSource = ds.Tables("Tn_budgetoy")
        ' The same year table feeds both the filter combo and the grid's DropDown2 column, using
        ' oy as both the shown text and the stored value.
        GridEX1.DropDowns("DropDown2").SetDataBinding(ds, "Tn_budgetoy")
        GridEX1.DropDowns("DropDown2").DisplayMember = "oy"
        GridEX1.DropDowns("DropDown2").ValueMember = "oy"
        GridEX1.DropDowns("DropDown2").Columns("Column1").DataMember = "oy"
    End Sub


    Private Sub FrmBudget_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getAdmlabel()
        ' The combo, Button3 and the grid stay disabled until a group from 1 to 3 is chosen in
        ' cmbGroup_ValueChanged.
        lockker()
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1)
        End If
    End Sub
    Private Sub lockker()
        MultiColumnCombo1.Enabled = False
        Button3.Enabled = False
        GridEX1.Enabled = False

    End Sub
    Private Sub unlockker()
        MultiColumnCombo1.Enabled = True
        Button3.Enabled = True
        GridEX1.Enabled = True
    End Sub
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        ' Val turns text that does not start with a number into 0, and no case below matches 0, so
        ' such a value changes nothing. For example, a value of "2" gives cmbcombo = 2.
        cmbcombo = CInt(Val(cmbGroup.Value))

        ' jji is set only by group 1. Once group 1 has been chosen, every later change of group
        ' refreshes the grid first.
        If jji = "1" Then
            GridEX1.Refresh()
        End If

        Select Case cmbcombo
            Case 1
                jji = "1"

                ' This value does not stay: budget, run from checkcmbup, replaces it with the
                ' TN_Budget table name before getcmb or yearoy reads it.
                cmbcombostr = "PNM_Cmb1"

                vallimit1 = "Cmb1ID"
                checkcmbup()

                unlockker()

            Case 2

                cmbcombostr = "PNM_Cmb2"

                vallimit1 = "Cmb2ID"
                checkcmbup()
                unlockker()
            Case 3

                cmbcombostr = "PNM_Cmb3"

                vallimit1 = "Cmb3ID"
                checkcmbup()
                unlockker()
            ' Groups 4 to 6 are refused with a message. The grid keeps its rows but is locked, as
            ' at Load, since cmbcombo now names no group that UpdateData saves.
            Case 4
                If LangRe = "E" Then
                    MsgBox("Select data only 3 data!!!")
                Else
                    MsgBox("เลือกได้3ลำดับแรกเท่านั้น!!!")
                End If
                lockker()
            Case 5
                If LangRe = "E" Then
                    MsgBox("Select data only 3 data!!!")
                Else
                    MsgBox("เลือกได้3ลำดับแรกเท่านั้น!!!")
                End If
                lockker()
            Case 6
                If LangRe = "E" Then
                    MsgBox("Select data only 3 data!!!")
                Else
                    MsgBox("เลือกได้3ลำดับแรกเท่านั้น!!!")
                End If
                lockker()
        End Select
    End Sub

    Private Sub getcmb()

        ' cmbcombostr here already holds the TN_Budget table name set by budget, so this loads
        ' every budget row of the group with no year filter.
        sql = "select * from " & cmbcombostr & " "

        Try
            ' Each group has its own table in ds. Clearing only the current one keeps the other
            ' groups' rows, and the Catch ignores the throw when that table has not been loaded
            ' yet.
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
        Select Case cmbcombo
            Case 1


                ' Column 0 of the grid is rebound to the group's ID field and takes its caption
                ' from the group's name in cmbGroup. DropDown1 then shows that ID as a name from
                ' the master list.
                GridEX1.RootTable.Columns(0).DataMember = "Cmb1ID"
                GridEX1.RootTable.Columns(0).Caption = cmbGroup.Text


                dacmb.GetDataset(ds, sql, "Tn_budget")
                GridEX1.DataSource = ds.Tables("Tn_budget")
                GetMasterData.GetCmb1(ds, da)
                GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb1")
                ' The ID is always stored, but the name column shown depends on LangRe: NameE for
                ' English, NameT otherwise.
                If LangRe = "E" Then
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb1NameE"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb1ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb1NameE"
                Else
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb1NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb1ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb1NameT"
                End If
            Case 2


                GridEX1.RootTable.Columns(0).DataMember = "Cmb2ID"
                GridEX1.RootTable.Columns(0).Caption = cmbGroup.Text


                dacmb.GetDataset(ds, sql, "Tn_budget1")
                GridEX1.DataSource = ds.Tables("Tn_budget1")
                GetMasterData.GetCmb2(ds, da)
                GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb2")
                If LangRe = "E" Then
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb2NameE"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb2ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb2NameE"
                Else
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb2NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb2ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb2NameT"
                End If
            Case 3

                GridEX1.RootTable.Columns(0).DataMember = "Cmb3ID"
                GridEX1.RootTable.Columns(0).Caption = cmbGroup.Text


                dacmb.GetDataset(ds, sql, "Tn_budget2")
                GridEX1.DataSource = ds.Tables("Tn_budget2")
                GetMasterData.GetCmb3(ds, da)
                GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb3")
                If LangRe = "E" Then
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb3NameE"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb3ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb3NameE"
                Else
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb3NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb3ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb3NameT"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Sends the pending changes of the current group's table to the database through dacmb. Any
    ''' failure shows the unsaved-data message instead of propagating. When cmbcombo is outside 1 to
    ''' 3 nothing is written.
    ''' </summary>
    Private Sub UpdateData()
        Try
            Select Case cmbcombo
                Case 1
                    dacmb.Update(ds, "Tn_budget")
                Case 2
                    dacmb.Update(ds, "Tn_budget1")
                Case 3
                    dacmb.Update(ds, "Tn_budget2")
            End Select

        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
    End Sub
    ''' <summary>
    ''' Adds to the budget table one row for each master ID that has none yet, so every master entry
    ''' shows in the grid. It runs on every group selection, so master entries added elsewhere get
    ''' their row next time.
    ''' </summary>
    Private Sub budget()
        cExecute = New connExecute
        Select Case cmbcombo
            Case 1
                ' From here on cmbcombostr names the budget table, and getcmb, yearoy and sortyyyy
                ' all query it.
                cmbcombostr = "TN_Budget"


                ' Worked example: PNM_Cmb1 holds IDs 1, 2 and 3 and TN_Budget holds only 1. The
                ' query returns 2 and 3, and the loop inserts a row for each.
                sql = " select Cmb1ID from PNM_Cmb1 where Cmb1ID  not in (select Cmb1ID  from TN_Budget)"

                Try
                    ds.Tables("Ck1").Clear()
                Catch ex As Exception
                End Try
                dacmb.GetDataset(ds, sql, "Ck1")

                Dim rowsCount As Integer = ds.Tables("Ck1").Rows.Count
                If rowsCount <> 0 Then
                    For Each r As DataRow In ds.Tables("Ck1").Rows
                        Dim funcid As Integer = CInt(r("Cmb1ID"))

                        ' The "?" placeholder is filled by position, so only the order of
                        ' parameters matters, not the "@p1" name. Only the ID column is set, so
                        ' the rest of each new row is left to the database.
                        cmdsqlStr = " insert into TN_Budget ( Cmb1ID)   values (?)"


                        cExecute.sqlStr = cmdsqlStr
                        ' The command is rebuilt for each ID before its value is bound and
                        ' executed, so each insert carries exactly one parameter.
                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", funcid & "")

                        cExecute.ExecuteNonQuery()

                    Next

                End If


            Case 2
                cmbcombostr = "TN_Budget1"


                sql = " select Cmb2ID from PNM_Cmb2 where Cmb2ID  not in (select Cmb2ID  from TN_Budget1)"

                Try
                    ds.Tables("Ck1").Clear()
                Catch ex As Exception
                End Try
                dacmb.GetDataset(ds, sql, "Ck1")

                Dim rowsCount As Integer = ds.Tables("Ck1").Rows.Count
                If rowsCount <> 0 Then
                    For Each r As DataRow In ds.Tables("Ck1").Rows
                        Dim funcid As Integer = CInt(r("Cmb2ID"))

                        cmdsqlStr = " insert into TN_Budget1 ( Cmb2ID)   values (?)"


                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", funcid & "")

                        cExecute.ExecuteNonQuery()

                    Next

                End If
            Case 3
                cmbcombostr = "TN_Budget2"


                sql = " select Cmb3ID from PNM_Cmb3 where Cmb3ID  not in (select Cmb3ID  from TN_Budget2)"

                Try
                    ds.Tables("Ck1").Clear()
                Catch ex As Exception
                End Try
                dacmb.GetDataset(ds, sql, "Ck1")

                Dim rowsCount As Integer = ds.Tables("Ck1").Rows.Count
                If rowsCount <> 0 Then
                    For Each r As DataRow In ds.Tables("Ck1").Rows
                        Dim funcid As Integer = CInt(r("Cmb3ID"))

                        cmdsqlStr = " insert into TN_Budget2 ( Cmb3ID)   values (?)"


                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()
                        cExecute.sqlParameter_Value("@p1", "NM", funcid & "")

                        cExecute.ExecuteNonQuery()

                    Next

                End If
        End Select
    End Sub
    ''' <summary>
    ''' The order matters. budget must run first so that cmbcombostr names the budget table and
    ''' newly added rows are already in the database when getcmb loads the grid. yearoy runs last
    ''' and reads the same table.
    ''' </summary>
    Private Sub checkcmbup()
        Select Case cmbcombo
            Case 1

                unlockker()
                budget()
                getcmb()


                yearoy()

            Case 2

                unlockker()
                budget()
                getcmb()


                yearoy()
            Case 3

                unlockker()
                budget()
                getcmb()


                yearoy()
        End Select
    End Sub


    Private Sub XpGradientPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles XpGradientPanel1.Paint

    End Sub
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub


    Private Sub GridEX1_RecordAdded(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads the current group's grid with only the rows whose oy equals the year in
    ''' MultiColumnCombo1.
    ''' </summary>
    Private Sub sortyyyy()
        Dim oyValue As Integer
        Dim oyText As String = ""
        ' Only an integer gets into the SQL text. Text such as "2560" gives "where oy = 2560", but
        ' text that is not a number, such as "abc", leaves oyText empty and nothing follows "=".
        If Integer.TryParse(Me.MultiColumnCombo1.Text, oyValue) Then oyText = oyValue.ToString()
        sql = "select * from " & cmbcombostr & " where oy = " & oyText & " "

        Try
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
        Select Case cmbcombo
            Case 1

                GridEX1.RootTable.Columns(0).DataMember = "Cmb1ID"
                GridEX1.RootTable.Columns(0).Caption = cmbGroup.Text

                ' If anything in this Try throws, the Catch loads the rows whose oy is null
                ' instead, so rows without a year can still be reached.
                Try
                    dacmb.GetDataset(ds, sql, "Tn_budget")
                    GridEX1.DataSource = ds.Tables("Tn_budget")
                    GetMasterData.GetCmb1(ds, da)
                    GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb1")
                    ' These branches always set the NameT columns. For English the block after End
                    ' Select switches them to NameE.
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb1NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb1ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb1NameT"
                Catch ex As Exception
                    sql = "select * from " & cmbcombostr & " where oy is null "
                    dacmb.GetDataset(ds, sql, "Tn_budget")
                    GridEX1.DataSource = ds.Tables("Tn_budget")
                    GetMasterData.GetCmb1(ds, da)
                    GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb1")
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb1NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb1ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb1NameT"
                End Try
            Case 2
                GridEX1.RootTable.Columns(0).DataMember = "Cmb2ID"
                GridEX1.RootTable.Columns(0).Caption = cmbGroup.Text

                Try
                    dacmb.GetDataset(ds, sql, "Tn_budget1")
                    GridEX1.DataSource = ds.Tables("Tn_budget1")
                    GetMasterData.GetCmb2(ds, da)
                    GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb2")
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb2NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb2ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb2NameT"
                Catch ex As Exception
                    sql = "select * from " & cmbcombostr & " where oy is null "
                    dacmb.GetDataset(ds, sql, "Tn_budget1")
                    GridEX1.DataSource = ds.Tables("Tn_budget1")
                    GetMasterData.GetCmb2(ds, da)
                    GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb2")
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb2NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb2ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb2NameT"
                End Try
            Case 3
                ' Unlike groups 1 and 2, the column rebinding for group 3 sits inside the Try, so
                ' it is not redone when the fallback load runs.
                Try
                    GridEX1.RootTable.Columns(0).DataMember = "Cmb3ID"
                    GridEX1.RootTable.Columns(0).Caption = cmbGroup.Text

                    dacmb.GetDataset(ds, sql, "Tn_budget2")
                    GridEX1.DataSource = ds.Tables("Tn_budget2")
                    GetMasterData.GetCmb3(ds, da)
                    GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb3")
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb3NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb3ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb3NameT"
                Catch ex As Exception
                    sql = "select * from " & cmbcombostr & " where oy is null "
                    dacmb.GetDataset(ds, sql, "Tn_budget2")
                    GridEX1.DataSource = ds.Tables("Tn_budget2")
                    GetMasterData.GetCmb3(ds, da)
                    GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "Cmb3")
                    GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb3NameT"
                    GridEX1.DropDowns("DropDown1").ValueMember = "Cmb3ID"
                    GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb3NameT"
                End Try
        End Select
        If LangRe = "E" Then
            ' Builds the English column name from the group number. For example, cmbcombo = 2
            ' gives "Cmb2NameE". ValueMember keeps the ID set above.
            GridEX1.DropDowns("DropDown1").DisplayMember = "Cmb" & cmbcombo & "NameE"
            GridEX1.DropDowns("DropDown1").Columns("Column1").DataMember = "Cmb" & cmbcombo & "NameE"
        End If
    End Sub

    ''' <summary>
    ''' Every change of the selected year reloads the grid through sortyyyy, which also clears the
    ''' table and rebinds DropDown1.
    ''' </summary>
    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        Dim str As String = MultiColumnCombo1.Text


        sortyyyy()
    End Sub

    ''' <summary>
    ''' The grid's column button and Button3 both open a year dialog chosen by LangRe, then call
    ''' yearoy after the dialog closes so the year lists show what it changed.
    ''' </summary>
    Private Sub GridEX1_ColumnButtonClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GridEX1.ColumnButtonClick
        If LangRe = "E" Then
            Dim frm As New Frminyear
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            yearoy()
        Else
            Dim frm As New Frminsertyeart
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            yearoy()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If App.msgBoxNew.msgChkDelete() Then
            ' After the row is removed in the grid, GridEX1.UpdateData commits the grid's pending
            ' edit to the bound table. Only then can UpdateData send the deletion to the database.
            App.setGridEx.DeleteRow(GridEX1)
            GridEX1.UpdateData()

            UpdateData()
        Else

        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If LangRe = "E" Then
            Dim frm As New Frminyear
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            yearoy()
        Else
            Dim frm As New Frminsertyeart
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            yearoy()
        End If
    End Sub
End Class
