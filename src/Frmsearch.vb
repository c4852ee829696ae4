' A person-lookup dialog: on load it reads the current company's staff into a cached table,
' narrowed by the module-level SearchForm value to people who have rows in a related table. The
' user then filters those cached rows without a new query, through a DataView whose filter joins
' the field picked in the combo box with the match mode picked by the radio buttons. A pick is
' handed back in one of two ways. Button2 writes it to the shared PersonID and Module1.PersonCode
' variables, and a double-click passes the first grid column to frm_Find.F_Search, so the caller
' must set frm_Find before the dialog is shown.
Partial Public Class FrmSearch

    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim dv As DataView
    Dim sqlSearch As String
    Dim Personcode As String
    Dim ds_Find As New DataSet
    Dim da_Find As New Mydata(adoConn, "")
    Dim tret As String = Globalization.CultureInfo.CurrentCulture.Name
    ''' <summary>
    ''' Late-bound caller whose F_Search receives the double-clicked row's first column.
    ''' </summary>
    Public frm_Find As Object
    Private GetMasterData As New GetMasterData

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Sub GetPerson()

        ' Age is only the difference of calendar years, so a person whose birthday is still ahead
        ' this year counts one year older.
        sql = "SELECT  PNT_Person.LnameT, YEAR(GETDATE()) - YEAR(PNT_Person.BirthDate) AS Age, " _
        & "PNT_Person.PersonID, PNT_Person.PersonCode, PNM_Amphur.AmphurT, PNT_Person.FnameT, " _
        & "PNT_Person.FnameE, PNT_Person.LnameE, PNT_Person.PersonCardID, PNT_Person.IdentityID FROM PNT_Person LEFT OUTER JOIN " _
        & "  PNM_Amphur ON PNT_Person.CurrentAmphur = PNM_Amphur.AmphurID"
        ' Each branch leaves the text ending in "and " or "where " so the conditions added below
        ' join on; a value not listed adds no WHERE clause at all.
        Select Case SearchForm
            Case "Person"
                sql = sql & " Where ResignStatus=1 and "
            Case "Accident"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Accident.PersonID FROM  PNT_Accident)) and ResignStatus=1 and "
            Case "Behave"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Behave.PersonID FROM  PNT_Behave)) and ResignStatus=1 and "
            Case "Healthy"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Healthy.PersonID FROM  PNT_Healthy)) and ResignStatus=1 and "
            Case "Memo"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_PersonMemo.PersonID FROM  PNT_PersonMemo)) and ResignStatus=1 and "
            Case "Resign"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Resign.PersonID FROM  PNT_Resign)) and ResignStatus=1 and "
            Case "Tranfer"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_TranferPerson.PersonID FROM  PNT_TranferPerson)) and ResignStatus=1 and "
            Case "Welfare"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Welfare.PersonID FROM  PNT_Welfare)) and ResignStatus=1 and "
            Case "Salary"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_ChangeSalary.PersonID FROM  PNT_ChangeSalary)) and ResignStatus=1 and "
            Case "Bonus"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Bonus.PersonID FROM  PNT_Bonus)) and ResignStatus=1 and "
            Case "Training"
                sql = sql & " Where (PNT_Person.PersonID IN(SELECT PNT_Training.PersonID FROM  PNT_Training)) and ResignStatus=1 and "
            Case "PersonResign"
                ' The opposite set to the other branches: people with ResignStatus 0.
                sql = sql & " where ResignStatus=0 and "
            Case "TranferCompany"
                ' No resign-status condition, so both states are listed.
                sql = sql & " where "
        End Select

        ' CompanyID and WhereUser come from module-level state; the result fills the "Person"
        ' table that Button1_Click filters.
        sql = sql & "ChkDeletePerson=1  and CompanyID = " & CompanyID & " and " & WhereUser & " order by PersonCode"
        da.GetDataset(ds, sql, "Person")

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A fresh view per click, so the earlier filter is dropped and only rows loaded by
        ' GetPerson are searched.
        dv = New DataView(ds.Tables("Person"))
        dv.Sort = "PersonCode"
        ' Doubling apostrophes keeps them inside the filter's quoted literal, e.g. O'Neil becomes
        ' 'O''Neil'.
        Dim searchText As String = txtSearch.Text.Replace("'", "''")

        ' Button 1 matches a prefix, button 2 any substring, button 3 the exact value; with none
        ' checked, sqlSearch keeps its previous value.
        If RadioButton1.Checked = True Then
            sqlSearch = "Like '" + searchText + "%'"
        ElseIf RadioButton2.Checked = True Then
            sqlSearch = "Like '%" + searchText + "%'"
        ElseIf RadioButton3.Checked = True Then
            sqlSearch = "='" & searchText & "'"
        End If

        ' Index 0 sets no filter and shows every loaded row, matching the disabled text box.
        Select Case ComboBox1.SelectedIndex
            Case 0

            Case 1

                dv.RowFilter = "PersonCode " & sqlSearch & ""

            Case 2
                dv.RowFilter = "PersonCardID " & sqlSearch
            Case 3
                dv.RowFilter = "FnameT " & sqlSearch
            Case 4
                dv.RowFilter = "LnameT " & sqlSearch
            Case 5
                dv.RowFilter = "FnameE " & sqlSearch
            Case 6
                dv.RowFilter = "LnameE " & sqlSearch
            Case 7
                dv.RowFilter = "IdentityID " & sqlSearch
            Case 8
                ' Val reads leading digits, so "35abc" gives 35 and non-numeric text gives 0; the
                ' number is compared as a quoted literal.
                dv.RowFilter = "Age='" & Val(searchText) & "'"
            Case 9
                dv.RowFilter = "AmphurT " & sqlSearch
        End Select

        GridEX1.SetDataBinding(dv, "")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' With no rows the shared PersonID and PersonCode keep their earlier values; otherwise the
        ' current row's first two columns are written.
        If GridEX1.RecordCount <> 0 Then
            PersonID = GridEX1.GetValue(0)
            Module1.PersonCode = GridEX1.GetValue(1)
        End If

        Me.Close()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' The text box is enabled for every index except 0, the no-filter choice.
        Select Case ComboBox1.SelectedIndex
            Case 0
                txtSearch.Enabled = False
            Case 1
                txtSearch.Enabled = True
            Case 2
                txtSearch.Enabled = True
            Case 3
                txtSearch.Enabled = True
            Case 4
                txtSearch.Enabled = True
            Case 5
                txtSearch.Enabled = True
            Case 6
                txtSearch.Enabled = True
            Case 7
                txtSearch.Enabled = True
            Case 8
                txtSearch.Enabled = True
            Case 9
                txtSearch.Enabled = True
        End Select

    End Sub

    Private Sub GridEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.DoubleClick

        Dim Value As Double
        ' The first column is converted to Double before F_Search gets it.
        Value = GridEX1.GetValue(0)

        frm_Find.F_Search(Value)

        Me.Close()

    End Sub

    Private Sub GridEX1_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow

    End Sub

    Private Sub FrmSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    Private Sub FrmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting index 0 fires SelectedIndexChanged first, disabling the text box before the data
        ' loads.
        ComboBox1.SelectedIndex = 0
        GetPerson()
    End Sub
End Class
