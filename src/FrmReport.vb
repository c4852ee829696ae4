' Lets the user build a report filter as a list of conditions, each naming a field, an operator or
' a range, and a connector to the next condition, and turns those conditions into a SQL filter
' fragment. Every selectable field has a number that indexes S_W, where its display column, source
' table, quote character and compared column are kept. NewTable must run first, after ds_, S_W and
' ck exist: it creates the condition table and the field list and binds the grid. While the user
' edits a condition, get_Col loads that field's distinct values into the value dropdowns. _Wh then
' walks the conditions and produces the " and ( ... )" text.
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX
Imports System
Imports Janus.Windows.GridEX.EditControls
Imports System.Data.SqlClient
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents mccMonth As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents mcc_GroupReport As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents gexLoanDetail As Janus.Windows.GridEX.GridEX
    Friend WithEvents MultiColumnCombo3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents MultiColumnCombo5 As Janus.Windows.GridEX.EditControls.MultiColumnCombo

    ''' <summary>
    ''' Used only by Load_DataSelect to fill the group report list.
    ''' </summary>
    Dim LoadTableMaster As ConnLoadTableMaster

    ''' <summary>
    ''' Holds one lookup table per field, named "DataLoad" plus the field number, and the
    ''' TAM_GroupReport table; lookup tables stay here for the life of the form.
    ''' </summary>
    Dim ds_Table As DataSet
    ''' <summary>
    ''' Set by chkres when CheckBox5 is checked; nothing here clears it.
    ''' </summary>
    Dim resigchk As String

    ''' <summary>
    ''' Runs the distinct-value lookup queries in get_Col through GetDataset.
    ''' </summary>
    Dim da_Table As Mydata
    Dim dr As DataRow

    ''' <summary>
    ''' Holds the Tcol field list and the TmpSelect conditions, so it must be assigned before
    ''' NewTable adds those tables.
    ''' </summary>
    Public ds_ As DataSet
    ''' <summary>
    ''' Builds the field list with Thai captions. For field number n (1 to 8), P_ID n goes into
    ''' Tcol, and S_W(n, 0..4) receives the display column, source table, quote character, an unused
    ''' blank and the column compared in the filter. Because P_ID equals the S_W row, a picked field
    ''' maps straight back to its SQL. S_W must already allow indexes up to (8, 4).
    ''' </summary>
    Public Sub col_Name()
        Dim dr As DataRow

        Dim tmpTable = New DataTable()

        tmpTable.TableName = "Tcol"
        tmpTable.Columns.Add(New DataColumn("P_ID", GetType(Long)))
        tmpTable.Columns.Add(New DataColumn("ColumnName", GetType(String)))
        tmpTable.Columns.Add(New DataColumn("ColumnNameE", GetType(String)))
        ds_.Tables.Add(tmpTable)

        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 1
        dr("ColumnName") = "รหัสพนักงาน"
        dr("ColumnNameE") = "Person code"
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(1, 0) = " PNT_Person.PersonCode "
        S_W(1, 1) = " PNT_Person "
        S_W(1, 2) = "'"
        S_W(1, 3) = ""
        S_W(1, 4) = "  PNT_Person.PersonCode "

        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 2
        dr("ColumnName") = "ชื่อพนักงาน"
        dr("ColumnNameE") = "PNT_Person.Fnamet"
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(2, 0) = " PNT_Person.Fnamet "
        S_W(2, 1) = " PNT_Person"
        S_W(2, 2) = "'"
        S_W(2, 3) = ""
        S_W(2, 4) = "PNT_Person.Fnamet"
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 3
        ' Captions for fields 3 to 8 come from LoginTime, so they follow whatever labels it holds.
        dr("ColumnName") = LoginTime.L_Cmb1
        dr("ColumnNameE") = LoginTime.L_Cmb1e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(3, 0) = " PNM_Cmb1.Cmb1Namet "
        S_W(3, 1) = " PNM_Cmb1 "
        S_W(3, 2) = "'"
        S_W(3, 3) = ""
        S_W(3, 4) = "PNM_Cmb1.Cmb1code"

        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 4
        dr("ColumnName") = LoginTime.L_Cmb2
        dr("ColumnNameE") = LoginTime.L_Cmb2e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(4, 0) = " PNM_Cmb2.Cmb2Namet "
        S_W(4, 1) = " PNM_Cmb2 "
        S_W(4, 2) = "'"
        S_W(4, 3) = ""
        S_W(4, 4) = "PNM_Cmb2.Cmb2code"
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 5
        dr("ColumnName") = LoginTime.L_Cmb3
        dr("ColumnNameE") = LoginTime.L_Cmb3e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(5, 0) = " PNM_Cmb3.Cmb3Namet"
        S_W(5, 1) = " PNM_Cmb3 "
        S_W(5, 2) = "'"
        S_W(5, 3) = ""
        S_W(5, 4) = "PNM_Cmb3.Cmb3code"
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 6
        dr("ColumnName") = LoginTime.L_Cmb4
        dr("ColumnNameE") = LoginTime.L_Cmb4e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(6, 0) = " PNM_Cmb4.Cmb4Namet"
        S_W(6, 1) = " PNM_Cmb4 "
        S_W(6, 2) = "'"
        S_W(6, 3) = ""
        S_W(6, 4) = "PNM_Cmb4.Cmb4code "
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 7
        dr("ColumnName") = LoginTime.L_Cmb5
        dr("ColumnNameE") = LoginTime.L_Cmb5e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(7, 0) = " PNM_Cmb5.Cmb5Namet "
        S_W(7, 1) = " PNM_Cmb5 "
        S_W(7, 2) = "'"
        S_W(7, 3) = ""
        S_W(7, 4) = "PNM_Cmb5.Cmb5code"

        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 8
        dr("ColumnName") = LoginTime.L_Cmb6
        dr("ColumnNameE") = LoginTime.L_Cmb6e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(8, 0) = " PNM_Cmb6.Cmb6Namet "
        S_W(8, 1) = " PNM_Cmb6 "
        S_W(8, 2) = "'"
        S_W(8, 3) = ""
        S_W(8, 4) = "PNM_Cmb6.Cmb6code"

        ' DropDowns(0) is the field picker, so a condition's field value is the P_ID listed here.
        CType(gexLoanDetail.DropDowns(0), GridEX).SetDataBinding(ds_, "Tcol")


    End Sub




    ''' <summary>
    ''' Same numbering and S_W layout as col_Name, but it selects the English name columns and shows
    ''' ColumnNameE in the picker. For fields 3 to 8, both caption columns get the same English
    ''' label.
    ''' </summary>
    Public Sub col_NameE()
        Dim tmpTable = New DataTable()
        Dim dr As DataRow
        tmpTable.TableName = "Tcol"
        tmpTable.Columns.Add(New DataColumn("P_ID", GetType(Long)))
        tmpTable.Columns.Add(New DataColumn("ColumnNameE", GetType(String)))
        tmpTable.Columns.Add(New DataColumn("ColumnName", GetType(String)))
        ds_.Tables.Add(tmpTable)


        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 1
        dr("ColumnName") = "Person code"
        dr("ColumnNameE") = "Personcode"
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(1, 0) = "PNT_Person.PersonCode "
        S_W(1, 1) = " PNT_Person "
        S_W(1, 2) = "'"
        S_W(1, 3) = ""
        S_W(1, 4) = " PNT_Person.PersonCode "

        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 2
        dr("ColumnName") = "NameE"
        dr("ColumnNamee") = "Name"
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(2, 0) = " PNT_Person.FnameE"
        S_W(2, 1) = " PNT_Person "
        S_W(2, 2) = "'"
        S_W(2, 3) = ""
        S_W(2, 4) = "PNT_Person.FnameE"

        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 3
        dr("ColumnName") = LoginTime.L_Cmb1e
        dr("ColumnNamee") = LoginTime.L_Cmb1e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(3, 0) = " PNM_Cmb1.Cmb1NameE"
        S_W(3, 1) = " PNM_Cmb1 "
        S_W(3, 2) = "'"
        S_W(3, 3) = ""
        S_W(3, 4) = "PNM_Cmb1.Cmb1code"
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 4
        dr("ColumnName") = LoginTime.L_Cmb2e
        dr("ColumnNamee") = LoginTime.L_Cmb2e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(4, 0) = "PNM_Cmb2.Cmb2NameE "
        S_W(4, 1) = " PNM_Cmb2 "
        S_W(4, 2) = "'"
        S_W(4, 3) = ""
        S_W(4, 4) = "PNM_Cmb2.Cmb2code "
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 5
        dr("ColumnName") = LoginTime.L_Cmb3e
        dr("ColumnNameE") = LoginTime.L_Cmb3e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(5, 0) = "  PNM_Cmb3.Cmb3NameE"
        S_W(5, 1) = " PNM_Cmb3 "
        S_W(5, 2) = "'"
        S_W(5, 3) = ""
        S_W(5, 4) = "PNM_Cmb3.Cmb3code"
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 6
        dr("ColumnName") = LoginTime.L_Cmb4e
        dr("ColumnNameE") = LoginTime.L_Cmb4e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(6, 0) = " PNM_Cmb4.Cmb4NameE"
        S_W(6, 1) = " PNM_Cmb4 "
        S_W(6, 2) = "'"
        S_W(6, 3) = ""
        S_W(6, 4) = "PNM_Cmb4.Cmb4code "
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 7
        dr("ColumnName") = LoginTime.L_Cmb5e
        dr("ColumnNameE") = LoginTime.L_Cmb5e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(7, 0) = "  PNM_Cmb5.Cmb5NameE"
        S_W(7, 1) = " PNM_Cmb5 "
        S_W(7, 2) = "'"
        S_W(7, 3) = ""
        S_W(7, 4) = "PNM_Cmb5.Cmb5code"
        dr = ds_.Tables("Tcol").NewRow
        dr("P_ID") = 8
        dr("ColumnName") = LoginTime.L_Cmb6e
        dr("ColumnNameE") = LoginTime.L_Cmb6e
        ds_.Tables("Tcol").Rows.Add(dr)
        S_W(8, 0) = "  PNM_Cmb6.Cmb6NameE"
        S_W(8, 1) = " PNM_Cmb6 "
        S_W(8, 2) = "'"
        S_W(8, 3) = ""
        S_W(8, 4) = "PNM_Cmb6.Cmb6code"
        gexLoanDetail.DropDowns(0).DisplayMember = "ColumnNameE"

        CType(gexLoanDetail.DropDowns(0), GridEX).SetDataBinding(ds_, "Tcol")
    End Sub
    ''' <summary>
    ''' Disables both report selectors, the month combo and the button.
    ''' </summary>
    Private Sub lockkuy()
        MultiColumnCombo3.Enabled = False
        MultiColumnCombo1.Enabled = False
        MultiColumnCombo5.Enabled = False
        mccMonth.Enabled = False
        Button1.Enabled = False
    End Sub
    ''' <summary>
    ''' Creates TmpSelect with one row per condition. P_ID auto-numbers from 1 in insertion order,
    ''' and _Wh treats P_ID 1 as the first condition. Col stores the field number, Select1 the
    ''' connector to the next row, Select2 the operator, and Begin/End the values. Calling this
    ''' twice throws, because ds_ would already hold both table names.
    ''' </summary>
    Public Sub NewTable()
        Dim tmpTable As New DataTable
        tmpTable.TableName = "TmpSelect"
        tmpTable.Columns.Add(New DataColumn("P_ID", GetType(Long)))
        tmpTable.Columns(0).AutoIncrement = True
        tmpTable.Columns(0).AutoIncrementStep = 1
        tmpTable.Columns(0).AutoIncrementSeed = 1
        tmpTable.Columns.Add(New DataColumn("Col", GetType(Long)))
        tmpTable.Columns.Add(New DataColumn("Select1", GetType(String)))
        tmpTable.Columns.Add(New DataColumn("Select2", GetType(String)))
        tmpTable.Columns.Add(New DataColumn("Begin", GetType(String)))
        tmpTable.Columns.Add(New DataColumn("End", GetType(String)))
        ds_.Tables.Add(tmpTable)
        ' Only the displayed texts of the operator and connector value lists change; the values
        ' stored in rows stay the same.
        If LangRe = "E" Then
            gexLoanDetail.RootTable.Columns(1).ValueList(0).Text = "Egual"
            gexLoanDetail.RootTable.Columns(1).ValueList(1).Text = "LessThan"
            gexLoanDetail.RootTable.Columns(1).ValueList(2).Text = "GreaterThan"
            gexLoanDetail.RootTable.Columns(1).ValueList(3).Text = "LessThanOrEqualTo"
            gexLoanDetail.RootTable.Columns(1).ValueList(4).Text = "GreaterThanOrEqualTo"
            gexLoanDetail.RootTable.Columns(4).ValueList(0).Text = "Or"
            gexLoanDetail.RootTable.Columns(4).ValueList(1).Text = "And"
        End If
        If LangRe = "E" Then
            col_NameE()
        Else
            col_Name()
        End If


        ' Bound last, so the field picker already has Tcol when the grid appears.
        gexLoanDetail.SetDataBinding(ds_, "TmpSelect")
    End Sub

    Private Sub gexLoanDetail_DropDown(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gexLoanDetail.DropDown


        ' With no field chosen yet, there is no field number to look values up for.
        If Trim(gexLoanDetail.GetValue(0) & "") = "" Then
            Exit Sub
        End If

        ' Columns 2 and 3 both edit values of the row's field, so both load the same list.
        Select Case e.Column.Index
            Case 2

                Call get_Col(gexLoanDetail.GetValue(0))
            Case 3

                Call get_Col(gexLoanDetail.GetValue(0))

        End Select


    End Sub
    ''' <summary>
    ''' One flag per field number, set once that field's lookup table is in ds_Table; it must allow
    ''' index 8.
    ''' </summary>
    Public ck() As Boolean
    Public Sub get_Col(ByVal i As Integer)
        If Me.ck(i) = False Then
            ' For i = 3 the query is SELECT Distinct PNM_Cmb1.Cmb1Namet as Tname,
            ' PNM_Cmb1.Cmb1code as Tcode FROM PNM_Cmb1 where PNM_Cmb1.Cmb1Namet is not null order
            ' by PNM_Cmb1.Cmb1Namet.
            sqlStr = "SELECT Distinct " & S_W(i, 0) & " as Tname, " & S_W(i, 4) & "  as Tcode FROM " & S_W(i, 1) & "  where " & S_W(i, 0) & " is not null order by  " & S_W(i, 0)

            da_Table.GetDataset(ds_Table, sqlStr, "DataLoad" & i)
            CType(gexLoanDetail.DropDowns(1), GridEX).DataBindings.Clear()
            CType(gexLoanDetail.DropDowns(1), GridEX).SetDataBinding(ds_Table, "DataLoad" & i)

            CType(gexLoanDetail.DropDowns(2), GridEX).DataBindings.Clear()
            CType(gexLoanDetail.DropDowns(2), GridEX).SetDataBinding(ds_Table, "DataLoad" & i)
            ' Marking the field skips the query on later drops, so the table is filled only once.
            Me.ck(i) = True
        Else


            ' The dropdowns may still show another field's table, so the cached table is rebound
            ' each time.
            CType(gexLoanDetail.DropDowns(1), GridEX).DataBindings.Clear()
            CType(gexLoanDetail.DropDowns(1), GridEX).SetDataBinding(ds_Table, "DataLoad" & i)

            CType(gexLoanDetail.DropDowns(2), GridEX).DataBindings.Clear()
            CType(gexLoanDetail.DropDowns(2), GridEX).SetDataBinding(ds_Table, "DataLoad" & i)

        End If
    End Sub
    ''' <summary>
    ''' Each row's Select1 joins it to the following row, and a blank Select1 keeps the previous
    ''' connector. With row 1 (field 1, Begin A001, Select1 Or) and row 2 (field 3, Begin X), the
    ''' result is " and (   PNT_Person.PersonCode  = 'A001' Or  PNM_Cmb1.Cmb1code = 'X' )". A lone
    ''' row's connector is ignored.
    ''' </summary>
    Public Function _Wh() As String
        Dim s As String = ""
        Dim dr As DataRow
        Dim Str As String
        For Each dr In ds_.Tables("TmpSelect").Rows
            If dr("P_ID") = 1 Then
                Str = S_W(dr("Col"), 4) & Ckcol(dr)
                If ds_.Tables("TmpSelect").Rows.Count > 1 Then
                    s = dr("Select1")
                End If

            Else
                ' Reached when no row has P_ID 1, for example after the first row was deleted; the
                ' first row met then starts the clause.
                If Str = "" Then
                    Str = S_W(dr("Col"), 4) & Ckcol(dr)
                    s = dr("Select1") & ""
                Else
                    If dr("Select1") & "" = "" Then
                        Str = Str & " " & s & "  " & S_W(dr("col"), 4) & Ckcol(dr)
                    Else
                        Str = Str & " " & s & " " & S_W(dr("col"), 4) & Ckcol(dr)
                        s = dr("Select1")
                    End If
                End If

            End If

        Next

        ' With no rows, the function returns Nothing, which concatenates as empty text.
        If Str <> "" Then
            _Wh = " and ( " & Str & " )"
        End If
    End Function

    ''' <summary>
    ''' Adds the filter for persons with ResignStatus 0; unchecking the box leaves the earlier value
    ''' as it was.
    ''' </summary>
    Private Sub chkres()
        If CheckBox5.Checked Then
            resigchk = " and  Pnt_Person.ResignStatus =  0 "
        Else


        End If
    End Sub
    ''' <summary>
    ''' Filled Begin and End give a Between range. Otherwise, a blank Select2 gives equality with
    ''' Begin, and anything else puts Select2's text before Begin. End alone is ignored.
    ''' </summary>
    Function Ckcol(ByVal dr As DataRow) As String
        If dr("Begin") & "" <> "" And dr("End") & "" <> "" Then
            Return " Between " & QuoteValue(dr, dr("Begin")) & " And  " & QuoteValue(dr, dr("End"))
        ElseIf dr("Select2") & "" = "" Then
            Return " = " & QuoteValue(dr, dr("Begin"))

        Else
            Return dr("Select2") & " " & QuoteValue(dr, dr("Begin"))
        End If
    End Function

    ''' <summary>
    ''' Doubles each embedded quote character and wraps the value, so O'Neil becomes 'O''Neil'. An
    ''' empty quote slot passes the value through unchanged.
    ''' </summary>
    Private Function QuoteValue(ByVal dr As DataRow, ByVal v As Object) As String
        Dim q As String = S_W(dr("col"), 2) & ""
        Dim t As String = v & ""
        If q <> "" Then
            t = t.Replace(q, q & q)
        End If
        Return q & t & q
    End Function

    ''' <summary>
    ''' Loads TAM_GroupReport into ds_Table, binds the group combo to it and preselects the first
    ''' row's P_Name when any row exists.
    ''' </summary>
    Public Sub Load_DataSelect()
        LoadTableMaster.TAM_GroupReport(ds_Table, da_Table)
        mcc_GroupReport.SetDataBinding(ds_Table, "TAM_GroupReport")
        If ds_Table.Tables("TAM_GroupReport").Rows.Count > 0 Then
            mcc_GroupReport.Value = ds_Table.Tables("TAM_GroupReport").Rows(0).Item("P_Name")
        End If
    End Sub
    ''' <summary>
    ''' Per-field SQL parts, indexed as S_W(field number, slot); the slot meanings are set in
    ''' col_Name and col_NameE.
    ''' </summary>
    Private S_W(,) As String
End Class
