Public Class FrmReportNew

    Private GetMasterData As New GetMasterData
    Dim LoadTableMaster As New ConnLoadTableMaster
    Dim ds_Table As New DataSet
    Dim ds As New DataSet
    Dim resigchk As String
    Dim da As New Mydata(adoConn, "")
    Dim da_Table As New Mydata(adoConn, "")
    Dim dr As DataRow
    Dim _Group(3) As String
    Dim chkthai As String
    Dim chkpat As String
    Dim _NGroup(3), _SGroup(3) As Integer
    Dim p As Integer
    Public Case_ As Integer
    Dim ds_Find As New DataSet
    Public ds_ As New DataSet
    Public ck(20) As Boolean
    Dim S_W(30, 4) As String
    Dim z As String
    Dim _TorE As String

    Public Sub col_Name()
        Dim r As DataRow
        Dim TC As New DataTable
        TC.TableName = "Tcol"
        TC.Columns.Add(New DataColumn("P_ID", GetType(Long)))
        TC.Columns.Add(New DataColumn("ColumnName", GetType(String)))
        TC.Columns.Add(New DataColumn("ColumnNameE", GetType(String)))
        ds_.Tables.Add(TC)
        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 1
        r("ColumnName") = "รหัสพนักงาน"
        r("ColumnNameE") = "Person code"
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(1, 0) = " PNT_Person.PersonCode "
        S_W(1, 1) = " PNT_Person "
        S_W(1, 2) = "'"
        S_W(1, 3) = ""
        S_W(1, 4) = "  PNT_Person.PersonCode "

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 2
        r("ColumnName") = "ชื่อพนักงาน"
        r("ColumnNameE") = "PNT_Person.Fnamet"
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(2, 0) = " PNT_Person.Fnamet "
        S_W(2, 1) = " PNT_Person"
        S_W(2, 2) = "'"
        S_W(2, 3) = ""
        S_W(2, 4) = "PNT_Person.Fnamet"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 3
        r("ColumnName") = LoginTime.L_Cmb1
        r("ColumnNameE") = "PNM_Cmb1.Cmb1code"
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(3, 0) = " PNM_Cmb1.Cmb1Namet "
        S_W(3, 1) = " PNM_Cmb1 "
        S_W(3, 2) = "'"
        S_W(3, 3) = ""
        S_W(3, 4) = "PNM_Cmb1.Cmb1code"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 4
        r("ColumnName") = LoginTime.L_Cmb2
        r("ColumnNameE") = LoginTime.L_Cmb2e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(4, 0) = " PNM_Cmb2.Cmb2Namet "
        S_W(4, 1) = " PNM_Cmb2 "
        S_W(4, 2) = "'"
        S_W(4, 3) = ""
        S_W(4, 4) = "PNM_Cmb2.Cmb2code"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 5
        r("ColumnName") = LoginTime.L_Cmb3
        r("ColumnNameE") = LoginTime.L_Cmb3e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(5, 0) = " PNM_Cmb3.Cmb3Namet"
        S_W(5, 1) = " PNM_Cmb3 "
        S_W(5, 2) = "'"
        S_W(5, 3) = ""
        S_W(5, 4) = "PNM_Cmb3.Cmb3code"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 6
        r("ColumnName") = LoginTime.L_Cmb4
        r("ColumnNameE") = LoginTime.L_Cmb4e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(6, 0) = " PNM_Cmb4.Cmb4Namet"
        S_W(6, 1) = " PNM_Cmb4 "
        S_W(6, 2) = "'"
        S_W(6, 3) = ""
        S_W(6, 4) = "PNM_Cmb4.Cmb4code "

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 7
        r("ColumnName") = LoginTime.L_Cmb5
        r("ColumnNameE") = LoginTime.L_Cmb5e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(7, 0) = " PNM_Cmb5.Cmb5Namet "
        S_W(7, 1) = " PNM_Cmb5 "
        S_W(7, 2) = "'"
        S_W(7, 3) = ""
        S_W(7, 4) = "PNM_Cmb5.Cmb5code"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 8
        r("ColumnName") = LoginTime.L_Cmb6
        r("ColumnNameE") = LoginTime.L_Cmb6e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(8, 0) = " PNM_Cmb6.Cmb6Namet "
        S_W(8, 1) = " PNM_Cmb6 "
        S_W(8, 2) = "'"
        S_W(8, 3) = ""
        S_W(8, 4) = "PNM_Cmb6.Cmb6code"

        gexLoanDetail.DropDowns(0).SetDataBinding(ds_, "Tcol")
    End Sub

    Public Sub col_NameE()
        Dim r As DataRow
        Dim TC As New DataTable
        TC.TableName = "Tcol"
        TC.Columns.Add(New DataColumn("P_ID", GetType(Long)))
        TC.Columns.Add(New DataColumn("ColumnName", GetType(String)))
        TC.Columns.Add(New DataColumn("ColumnNameE", GetType(String)))
        ds_.Tables.Add(TC)
        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 1
        r("ColumnName") = "รหัสพนักงาน"
        r("ColumnNameE") = "Person code"
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(1, 0) = "PNT_Person.FnameE "
        S_W(1, 1) = " PNT_Person "
        S_W(1, 2) = "'"
        S_W(1, 3) = ""
        S_W(1, 4) = " PNT_Person.PersonCode "

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 2
        r("ColumnName") = "ชื่อพนักงาน"
        r("ColumnNamee") = "Name"
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(2, 0) = " PNT_Person.FnameE"
        S_W(2, 1) = " PNT_Person "
        S_W(2, 2) = "'"
        S_W(2, 3) = ""
        S_W(2, 4) = "PNT_Person.FnameE"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 3
        r("ColumnName") = LoginTime.L_Cmb1
        r("ColumnNamee") = LoginTime.L_Cmb1e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(3, 0) = " PNM_Cmb1.Cmb1NameE"
        S_W(3, 1) = " PNM_Cmb1 "
        S_W(3, 2) = "'"
        S_W(3, 3) = ""
        S_W(3, 4) = "PNM_Cmb1.Cmb1code"


        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 4
        r("ColumnName") = LoginTime.L_Cmb2
        r("ColumnNamee") = LoginTime.L_Cmb2e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(4, 0) = "PNM_Cmb2.Cmb2NameE "
        S_W(4, 1) = " PNM_Cmb2 "
        S_W(4, 2) = "'"
        S_W(4, 3) = ""
        S_W(4, 4) = "PNM_Cmb2.Cmb2code "

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 5
        r("ColumnName") = LoginTime.L_Cmb3
        r("ColumnNameE") = LoginTime.L_Cmb3e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(5, 0) = "  PNM_Cmb3.Cmb3NameE"
        S_W(5, 1) = " PNM_Cmb3 "
        S_W(5, 2) = "'"
        S_W(5, 3) = ""
        S_W(5, 4) = "PNM_Cmb3.Cmb3code"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 6
        r("ColumnName") = LoginTime.L_Cmb4
        r("ColumnNameE") = LoginTime.L_Cmb4e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(6, 0) = " PNM_Cmb4.Cmb4NameE"
        S_W(6, 1) = " PNM_Cmb4 "
        S_W(6, 2) = "'"
        S_W(6, 3) = ""
        S_W(6, 4) = "PNM_Cmb4.Cmb4code "

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 7
        r("ColumnName") = LoginTime.L_Cmb5
        r("ColumnNameE") = LoginTime.L_Cmb5e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(7, 0) = "  PNM_Cmb5.Cmb5NameE"
        S_W(7, 1) = " PNM_Cmb5 "
        S_W(7, 2) = "'"
        S_W(7, 3) = ""
        S_W(7, 4) = "PNM_Cmb5.Cmb5code"

        r = ds_.Tables("Tcol").NewRow()
        r("P_ID") = 8
        r("ColumnName") = LoginTime.L_Cmb6
        r("ColumnNameE") = LoginTime.L_Cmb6e
        ds_.Tables("Tcol").Rows.Add(r)
        S_W(8, 0) = "  PNM_Cmb6.Cmb6NameE"
        S_W(8, 1) = " PNM_Cmb6 "
        S_W(8, 2) = "'"
        S_W(8, 3) = ""
        S_W(8, 4) = "PNM_Cmb6.Cmb6code"

        gexLoanDetail.DropDowns(0).SetDataBinding(ds_, "Tcol")
    End Sub

    Private Sub gexLoanDetail_DropDown(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gexLoanDetail.DropDown
        Dim i As Integer
        If Trim(gexLoanDetail.GetValue(0) & "") = "" Then
        Else
            Select Case e.Column.Index - 2
                Case 0, 1
                    i = CInt(gexLoanDetail.GetValue(0))
                    Call get_Col(i)
            End Select
        End If
    End Sub


    Public Sub get_Col(ByVal i As Integer)
        If ck(i) = False Then
            sqlStr = "SELECT Distinct " & S_W(i, 0) & " as Tname, " & S_W(i, 4) & "  as Tcode FROM " & S_W(i, 1) & "  where " & S_W(i, 0) & " is not null order by  " & S_W(i, 0)
            da_Table.GetDataset(ds_Table, sqlStr, "DataLoad" & i)
            Me.gexLoanDetail.DropDowns(1).DataBindings.Clear()
            gexLoanDetail.DropDowns(1).SetDataBinding(ds_Table, "DataLoad" & i)
            Me.gexLoanDetail.DropDowns(2).DataBindings.Clear()
            gexLoanDetail.DropDowns(2).SetDataBinding(ds_Table, "DataLoad" & i)
            ck(i) = True
        Else
            Me.gexLoanDetail.DropDowns(1).DataBindings.Clear()
            gexLoanDetail.DropDowns(1).SetDataBinding(ds_Table, "DataLoad" & i)
            Me.gexLoanDetail.DropDowns(2).DataBindings.Clear()
            gexLoanDetail.DropDowns(2).SetDataBinding(ds_Table, "DataLoad" & i)
        End If

    End Sub

    Public Function _Wh() As String
        Dim rn As DataRow
        Dim S As String = ""
        Dim t As String
        For Each rn In ds_.Tables("TmpSelect").Rows
            If rn("P_ID") = 1 Then
                t = S_W(rn("Col"), 4) & Ckcol(rn)
                If ds_.Tables("TmpSelect").Rows.Count > 1 Then
                    S = ListValue(4, rn("Select1") & "")
                End If
            ElseIf t = "" Then
                t = S_W(rn("Col"), 4) & Ckcol(rn)
                S = ListValue(4, rn("Select1") & "")
            Else
                If rn("Select1") & "" = "" Then
                    t = t & " " & S & "  " & S_W(rn("col"), 4) & Ckcol(rn)
                Else
                    t = t & " " & S & " " & S_W(rn("col"), 4) & Ckcol(rn)
                    S = ListValue(4, rn("Select1") & "")
                End If
            End If
        Next
        If t <> "" Then
            _Wh = " and ( " & t & " )"
        End If

    End Function

    Public Function Ckcol(ByVal dr As DataRow) As String
        If dr("Begin") & "" <> "" And dr("End") & "" <> "" Then

            Return " Between " & S_W(dr("col"), 2) & CStr(dr("Begin") & "").Replace("'", "''") & S_W(dr("col"), 2) & " And  " & S_W(dr("col"), 2) & CStr(dr("End") & "").Replace("'", "''") & S_W(dr("col"), 2)
        Else
            If dr("Select2") & "" = "" Then
                Return " = " & S_W(dr("col"), 2) & CStr(dr("Begin") & "").Replace("'", "''") & S_W(dr("col"), 2)
            Else
                Return ListValue(1, dr("Select2") & "") & " " & S_W(dr("col"), 2) & CStr(dr("Begin") & "").Replace("'", "''") & S_W(dr("col"), 2)
            End If
        End If
    End Function

    Private Function ListValue(ByVal colIndex As Integer, ByVal v As String) As String
        For Each item As Janus.Windows.GridEX.GridEXValueListItem In Me.gexLoanDetail.RootTable.Columns(colIndex).ValueList
            If CStr(item.Value & "") = v Then
                Return v
            End If
        Next
        Return ""
    End Function

    Public Sub Load_DataSelect()
        LoadTableMaster.TAM_GroupReport(ds_Table, da_Table)
        Me.mcc_GroupReport.SetDataBinding(ds_Table, "TAM_GroupReport")
        If ds_Table.Tables("TAM_GroupReport").Rows.Count > 0 Then
            mcc_GroupReport.Value = ds_Table.Tables("TAM_GroupReport").Rows(0).Item("P_Name")

        End If

    End Sub
    Private Sub FrmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call NewTable()
        Call Load_DataSelect()
        LoadTableMaster.TAM_Month(ds_Table)
        LoadTableMaster.TAM_caserpt(ds_Table)

        If LangRe = "E" Then
            Me.Text = rptTR1
            App.SetCtrl(Me, GroupBox11, GroupBox4, GroupBox10, GroupBox5, GroupBox7, GroupBox8)
            cknewp1.Text = "New page before Group 1"
            cknewp2.Text = "New page before Group 2"
            cknewp3.Text = "New page before Group 3"
            RadioButton2.Text = "Eng"
            rdoTorE.Text = "Th"
            Me.CheckBox10.Text = "Show employee resigned"

        Else
            CheckBox10.Text = "แสดงพนักงานที่ลาออก"
            Me.Text = rptTR
        End If

        Dim _MonthT() As String = {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม", "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
        Dim _MonthE() As String = {"January", "Feruary", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

        Dim Tmps As New DataTable

        Tmps.TableName = "Select"
        Tmps.Columns.Add(New DataColumn("ID", GetType(Decimal)))
        Tmps.Columns.Add(New DataColumn("ColName", GetType(String)))
        Tmps.Columns(0).AutoIncrement = True
        Tmps.Columns(0).AutoIncrementStep = 1
        Tmps.Columns(0).AutoIncrementSeed = 1

        ds_Find.Tables.Add(Tmps)
        sql = "select distinct year from TN_TrainPersonAllow  order by year  "
        Try
            ds.Tables("year").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "year")
        MultiColumnCombo3.DataSource = ds.Tables("year")

        ccb1.Value = Now
        ccb2.Value = Now

    End Sub
    Private Sub getcourse()

        sql = "select * from TN_course"
        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception
            Dim x As Exception = ex

        End Try

        da.GetDataset(ds, sql, "TN_Course")

        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub
    Private Sub getpatern()

        sql = "select distinct * from TN_Patern__Course where course_ID = '" & CStr(MccCourse.Value & "").Replace("'", "''") & "'"
        Try
            ds.Tables("patern").Clear()
        Catch ex As Exception
            Dim x As Exception = ex

        End Try

        da.GetDataset(ds, sql, "patern")

        MultiColumnCombo3.DataSource = ds.Tables("patern")
    End Sub
    Private Sub bind()
        sql = "select Patern_N from TN_Patern__Course where patern_ID = '" & CStr(MultiColumnCombo3.Value & "").Replace("'", "''") & "'"
        Try
            ds.Tables("pNs").Clear()
        Catch ex As Exception
            Dim x As Exception = ex

        End Try

        da.GetDataset(ds, sql, "pNs")

        p = ds.Tables("pNs").Rows(0).Item("Patern_N")

        TextBox3.Text = p

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Public Sub Group_(ByVal fr As Object)
        fr._ReportFile.DataDefinition.FormulaFields("_Group1").Text = _Group(1)
        fr._ReportFile.DataDefinition.FormulaFields("_Group2").Text = _Group(2)
        fr._ReportFile.DataDefinition.FormulaFields("_Group3").Text = _Group(3)
        fr._ReportFile.DataDefinition.FormulaFields("_SGroup2").Text = _SGroup(2)
        fr._ReportFile.DataDefinition.FormulaFields("_SGroup3").Text = _SGroup(3)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup1").Text = _NGroup(1)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup2").Text = _NGroup(2)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup3").Text = _NGroup(3)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim Fr1 As New FrmGroupReport
        Fr1.ShowDialog()
        Call LoadTableMaster.TAM_GroupReport(ds_Table, da_Table)
    End Sub
    Public Sub _GGroup()
        cry1.Formulas(2) = "TXT_Company = '" & Replace(LoginTime.Company_Name, "'", "''") & "'"
        cry1.Formulas(3) = "_Group1 ='' & " & _Group(1)

        If _Group(2) = "" Then
            cry1.Formulas(4) = "_Group2 ='' & " & _Group(1)
            cry1.Formulas(5) = "_Group3 ='' & " & _Group(1)
        Else
            cry1.Formulas(4) = "_Group2 ='' & " & _Group(2)
            If _Group(3) = "" Then
                cry1.Formulas(5) = "_Group3 ='' & " & _Group(2)
            Else
                cry1.Formulas(5) = "_Group3 ='' & " & _Group(3)
            End If
        End If

        cry1.Formulas(6) = "_SGroup2=" & _SGroup(2)
        cry1.Formulas(7) = "_SGroup3 =" & _SGroup(3)
        cry1.Formulas(8) = "_NGroup1 =" & _NGroup(1)
        cry1.Formulas(9) = "_NGroup2 =" & _NGroup(2)
        cry1.Formulas(10) = "_NGroup3 =" & _NGroup(3)
        cry1.Formulas(11) = "Lang= '" & _TorE & "'"
    End Sub

    Public Sub NewTable()
        Dim mt As New DataTable
        mt.TableName = "TmpSelect"
        mt.Columns.Add(New DataColumn("P_ID", GetType(Long)))
        mt.Columns(0).AutoIncrement = True
        mt.Columns(0).AutoIncrementStep = 1
        mt.Columns(0).AutoIncrementSeed = 1
        mt.Columns.Add(New DataColumn("Col", GetType(Long)))
        mt.Columns.Add(New DataColumn("Select1", GetType(String)))
        mt.Columns.Add(New DataColumn("Select2", GetType(String)))
        mt.Columns.Add(New DataColumn("Begin", GetType(String)))
        mt.Columns.Add(New DataColumn("End", GetType(String)))
        ds_.Tables.Add(mt)
        If LangRe = "E" Then
            Me.gexLoanDetail.RootTable.Columns(1).ValueList(0).Text = "Egual"
            Me.gexLoanDetail.RootTable.Columns(1).ValueList(1).Text = "LessThan"
            Me.gexLoanDetail.RootTable.Columns(1).ValueList(2).Text = "GreaterThan"
            Me.gexLoanDetail.RootTable.Columns(1).ValueList(3).Text = "LessThanOrEqualTo"
            Me.gexLoanDetail.RootTable.Columns(1).ValueList(4).Text = "GreaterThanOrEqualTo"
            Me.gexLoanDetail.RootTable.Columns(4).ValueList(0).Text = "Or"
            Me.gexLoanDetail.RootTable.Columns(4).ValueList(1).Text = "And"
            Me.Text = rptTR1
        Else
            Me.Text = rptTR
        End If
        gexLoanDetail.SetDataBinding(ds_, "TmpSelect")
        If LangRe = "E" Then
            col_NameE()
        Else
            col_Name()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SQLWhere(3) As String
        Dim Where_Advance As String = _Wh()
        Dim tablejoin As String
        If rdoTorE.Checked = True Then
            _TorE = "T"
        Else
            _TorE = "E"
        End If

        _Group(1) = _getGroupFomulareport(CType(mcc_GroupReport.DropDownList, Janus.Windows.GridEX.GridEX).GetValue("Group1") & "")
        _Group(2) = _getGroupFomulareport(CType(mcc_GroupReport.DropDownList, Janus.Windows.GridEX.GridEX).GetValue("Group2") & "")
        _Group(3) = _getGroupFomulareport(CType(mcc_GroupReport.DropDownList, Janus.Windows.GridEX.GridEX).GetValue("Group3") & "")


        If cknewp1.Checked = True Then
            _NGroup(1) = 2
        Else
            _NGroup(1) = 1
        End If

        If cknewp2.Checked = True Then
            _NGroup(2) = 2
        Else
            _NGroup(2) = 1
        End If

        If cknewp3.Checked = True Then
            _NGroup(3) = 2
        Else
            _NGroup(3) = 1
        End If

        If _Group(2) = "" Then
            _SGroup(2) = 2
        Else
            _SGroup(2) = 1
        End If
        If _Group(3) = "" Then
            _SGroup(3) = 2
        Else
            _SGroup(3) = 1
        End If

        SQLWhere(1) = _getGroupOrderby(CType(mcc_GroupReport.DropDownList, Janus.Windows.GridEX.GridEX).GetValue("Group1") & "")
        SQLWhere(2) = _getGroupOrderby(CType(mcc_GroupReport.DropDownList, Janus.Windows.GridEX.GridEX).GetValue("Group2") & "")

        If SQLWhere(2) <> "" Then
            SQLWhere(1) = SQLWhere(1) & "," & SQLWhere(2)
        End If

        SQLWhere(1) = " Order by  " & SQLWhere(1)

        tablejoin = " PNT_Person INNER JOIN PNM_Cmb1 ON  PNT_Person.Cmb1ID =  PNM_Cmb1.Cmb1ID INNER JOIN PNM_Cmb2 ON " & _
                          " PNT_Person.Cmb2ID =  PNM_Cmb2.Cmb2ID INNER JOIN  PNM_Cmb3 ON  PNT_Person.Cmb3ID =  PNM_Cmb3.Cmb3ID " & _
                          "INNER JOIN PNM_Cmb4 ON  PNT_Person.Cmb4ID =  PNM_Cmb4.Cmb4ID INNER JOIN  PNM_Cmb5 ON " & _
                          "PNT_Person.Cmb5ID =  PNM_Cmb5.Cmb5ID INNER JOIN  PNM_Cmb6 ON  PNT_Person.cmb6ID =  PNM_Cmb6.cmb6ID INNER JOIN " & _
                          "PNM_Initial ON  PNT_Person.InitialID = PNM_Initial.InitialID "

        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW

        If Mixcompany = True Then
            Where_Advance = " where " & str_Login & ""
        Else
            CompanyID = companygao
            Where_Advance = " Where PNT_Person.CompanyID = " & CompanyID & ""
        End If

        Select Case rptTR
            Case "รายงานประวัติการฝึกอบรม แยกตามพนักงาน"
                cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\rptdraberoEco.rpt"
                cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
                If LangRe = "E" Then
                    cry1.Formulas(10) = "TXT_Reportname =  '" & rptTR1 & "'   "
                    cry1.Formulas(2) = "Langtr =  '" & Lang & "'   "
                Else
                    cry1.Formulas(10) = "TXT_Reportname =  '" & rptTR & "'   "
                End If
                cry1.Formulas(3) = "_Group2 ='' & " & _Group(1)
                Where_Advance = ""
                Where_Advance = " Where PNT_Person.CompanyID = " & CompanyID & ""
                If WhereUser <> "" Then
                    Where_Advance = Where_Advance & " and  " & WhereUser
                End If
                Where_Advance = Where_Advance + _Wh()
                If CheckBox10.Checked = True Then
                    Where_Advance = Where_Advance + " and PNT_Person.chkDeletePerson=1  "
                Else
                    Where_Advance = Where_Advance + " and (PNT_Person.Resignstatus=1 and PNT_Person.chkDeletePerson=1 ) "
                End If
                If MultiColumnCombo1.Text <> "" Then
                    Where_Advance = Where_Advance & " and  TN_Patern__Course.Patern_Name='" & MultiColumnCombo1.Text.Replace("'", "''") & "'  "
                End If

                Where_Advance = Where_Advance & "  and ( TN_Patern__Course.Patern_Date BETWEEN '" & ConvertDate(ccb1.Value) & "' AND '" & ConvertDate(ccb2.Value) & "') "
                cry1.SQLQuery = "FROM PNT_Person AS PNT_Person LEFT OUTER JOIN " & _
                                "  PNM_Cmb1 AS PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID LEFT OUTER JOIN  " & _
                                " PNM_Cmb2 AS PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN  " & _
                                " PNM_Cmb3 AS PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID LEFT OUTER JOIN    " & _
                                " PNM_Cmb4 AS PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID LEFT OUTER JOIN  " & _
                                " PNM_Cmb5 AS PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID LEFT OUTER JOIN   " & _
                                " PNM_Cmb6 AS PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID RIGHT OUTER JOIN  " & _
                                " TN_TrainPerson AS TN_TrainPerson ON PNT_Person.PersonID = TN_TrainPerson.PersonID LEFT OUTER JOIN  " & _
                                " PNM_Initial AS PNM_Initial ON PNT_Person.InitialID = PNM_Initial.InitialID LEFT OUTER JOIN " & _
                                " PNM_Position AS PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID LEFT OUTER JOIN     " & _
                                " TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN   " & _
                                " TN_Type_Patern AS TN_Type_Patern ON TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID LEFT OUTER JOIN   " & _
                                " TN_Course AS TN_Course ON TN_Patern__Course.Course_ID = TN_Course.Course_ID LEFT OUTER JOIN " & _
                                " TN_Tmppass AS TN_Tmppass ON TN_Patern__Course.Tmp_PersonID = TN_Tmppass.Tmp_PersonID LEFT OUTER JOIN " & _
                                " TN_InstitueTrain AS TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID LEFT OUTER JOIN     " & _
                                " TN_Type_Course AS TN_Type_Course ON TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID LEFT OUTER JOIN " & _
                                " TN_GroupCourse AS TN_GroupCourse ON TN_Course.Group_ID = TN_GroupCourse.Group_ID  "

                cry1.SQLQuery = cry1.SQLQuery & Where_Advance
                cry1.Action = 1
            Case "รายงานประวัติการฝึกอบรมประจำปี"
                cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\RPTtorvatorEco.rpt"
                cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'"
                If LangRe = "E" Then
                    cry1.Formulas(10) = "TXT_Reportname =  '" & rptTR1 & "'   "
                    cry1.Formulas(2) = "Langtr =  '" & Lang & "'   "
                Else
                    cry1.Formulas(10) = "TXT_Reportname =  '" & rptTR & "'   "
                End If


                Where_Advance = ""
                Where_Advance = " Where PNT_Person.CompanyID = " & CompanyID & ""
                If WhereUser <> "" Then
                    Where_Advance = Where_Advance & " and  " & WhereUser
                End If
                Where_Advance = Where_Advance + _Wh()
                If CheckBox10.Checked = True Then
                    Where_Advance = Where_Advance + " and PNT_Person.chkDeletePerson=1  "
                Else
                    Where_Advance = Where_Advance + " and (PNT_Person.Resignstatus=1 and PNT_Person.chkDeletePerson=1 ) "
                End If
                If MultiColumnCombo1.Text <> "" Then
                    Where_Advance = Where_Advance & " and  TN_Patern__Course.Patern_Name='" & MultiColumnCombo1.Text.Replace("'", "''") & "'  "
                End If

                Where_Advance = Where_Advance & "  and ( TN_Patern__Course.Patern_Date BETWEEN '" & ConvertDate(ccb1.Value) & "' AND '" & ConvertDate(ccb2.Value) & "') "
                cry1.SQLQuery = " FROM         TN_TrainPerson AS TN_TrainPerson INNER JOIN  " & _
                                " PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID INNER JOIN   " & _
                                " TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN  " & _
                                " PNM_Position AS PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID LEFT OUTER JOIN " & _
                                " TN_Organize AS TN_Organize ON TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID LEFT OUTER JOIN" & _
                                " TN_InstitueTrain AS TN_InstitueTrain ON TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID LEFT OUTER JOIN " & _
                                " TN_Type_Course AS TN_Type_Course ON TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID LEFT OUTER JOIN " & _
                                " TN_Type_Patern AS TN_Type_Patern ON TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID LEFT OUTER JOIN" & _
                                " PNM_Initial AS PNM_Initial ON PNT_Person.InitialID = PNM_Initial.InitialID LEFT OUTER JOIN" & _
                                " PNM_Cmb2 AS PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID "
                cry1.SQLQuery = cry1.SQLQuery & Where_Advance
                cry1.Action = 1

        End Select

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub ccb1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ccb1.Click

    End Sub
    Public Sub LoadF3()
        Try
            ds.Tables("f3").Clear()
        Catch ex As Exception
            Dim X As Exception = ex
        End Try

        Me.MultiColumnCombo3.Text = ""
        sql = ""
        sql = " and TN_Patern__Course.Patern_Date >= '" & ConvertDate(Me.ccb1.Value) & "'  and  TN_Patern__Course.Patern_end <= '" & ConvertDate(Me.ccb2.Value) & "' "
        sql = " select   DISTINCT Patern_Name from TN_Patern__Course where Type_CourseID = 1 and  ftfy1 = 1 and ftfy2 =1 and companyid = " & CompanyID & sql
        da.GetDataset(ds, sql, "f3")

        Me.MultiColumnCombo1.DataSource = ds.Tables("f3")
    End Sub
    Private Sub ccb1_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccb1.CloseUp

        Call LoadF3()

    End Sub
    Private Sub ccb2_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccb2.CloseUp
        Call LoadF3()
    End Sub
End Class
