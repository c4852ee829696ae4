' Lets the user find an employee by searching a person list that is loaded once and then filtered
' in memory. On load, GetPerson builds a query from the shared SearchForm, CompanyID and WhereUser
' values and fills the "Person" table of ds. Each search press wraps that cached table in a new
' DataView with a row filter and binds it to the grid, so no new query is run. Closing with
' Button2 writes the selected row into the shared PersonID and Module1.PersonCode, while a
' double-click passes the first grid value to frm_Find.F_Search.
Imports iAnywhere.Data.AsaClient
Imports Janus.Windows.GridEX
Imports System.Globalization
Public Class FrmsearchT
    ''' <summary>
    ''' Fills ds once at load; every later search reads only this cached data.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim dv As DataView
    Dim sqlSearch As String
    Dim Personcode As String
    Dim ds_Find As New DataSet
    Dim da_Find As Mydata = New Mydata(adoConn, "")
    Dim tret As String = _
        CultureInfo.CurrentCulture.Name
    ''' <summary>
    ''' Declared without a type, so the F_Search call on it is late-bound; the caller must assign it
    ''' before a grid double-click.
    ''' </summary>
    Public frm_Find
    Dim GetMasterData As New GetMasterData

    Private Sub GetPerson()
        ' Age subtracts birth year from the current year only, so someone born in December 2000
        ' shows 24 throughout 2024, even before their birthday.
        sql = "SELECT  PNT_Person.LnameT, YEAR(GETDATE()) - YEAR(PNT_Person.BirthDate) AS Age, PNT_Person.PersonID, PNT_Person.PersonCode, PNM_Amphur.AmphurT, PNT_Person.FnameT, PNT_Person.FnameE, PNT_Person.LnameE, PNT_Person.PersonCardID, PNT_Person.IdentityID FROM PNT_Person LEFT OUTER JOIN   PNM_Amphur ON PNT_Person.CurrentAmphur = PNM_Amphur.AmphurID"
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
                sql = sql & " where ResignStatus=0 and "
            Case "TranferCompany"
                sql = sql & " where "
        End Select
        ' Appended for every search form, so deleted-flag, company and user limits always apply;
        ' rows are ordered by PersonCode.
        sql = sql & "ChkDeletePerson=1  and CompanyID = " & CompanyID & " and " & WhereUser & " order by PersonCode"
        da.GetDataset(ds, sql, "Person")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A fresh view over the cached table each time, so earlier filters do not build up.
        dv = New DataView(ds.Tables("Person"))
        dv.Sort = "PersonCode"
        If RadioButton1.Checked = True Then
            ' Single quotes are doubled so typed text stays inside the filter literal; this option
            ' matches a prefix, the next a substring, the third an exact value.
            sqlSearch = "Like '" & Replace(txtSearch.Text, "'", "''") & "%'"
        ElseIf RadioButton2.Checked = True Then
            sqlSearch = "Like '%" & Replace(txtSearch.Text, "'", "''") & "%'"
        ElseIf RadioButton3.Checked = True Then
            sqlSearch = "='" & Replace(txtSearch.Text, "'", "''") & "'"
        End If
        Select Case ComboBox1.SelectedIndex
            ' Index 0 sets no filter, so every loaded row is shown.
            Case 0
            Case 1 'รหัสพนักงาน
                dv.RowFilter = "PersonCode " & sqlSearch & ""
            Case 2 'รหัสบัตรรูด
                dv.RowFilter = "PersonCardID " & sqlSearch
            Case 3 'ชื่อ(ไทย)
                dv.RowFilter = "FnameT " & sqlSearch
            Case 4 'ชื่อ(อังกฤษ)
                dv.RowFilter = "FnameE " & sqlSearch
            Case 5 'นามสกุล(ไทย)
                dv.RowFilter = "LnameT " & sqlSearch
            Case 6 'นามสกุล(อังกฤษ)
                dv.RowFilter = "LnameE " & sqlSearch
            Case 7 'รหัสบัตรประชาชน
                dv.RowFilter = "IdentityID " & sqlSearch
            Case 8
                ' Val reads the leading number, so "25abc" gives 25 and plain letters give 0.
                dv.RowFilter = "Age='" & Val(txtSearch.Text) & "'"
            Case 9 'ที่อยู่ปัจจุบัน(อำเภอ)
                dv.RowFilter = "AmphurT " & sqlSearch
        End Select
        GridEX1.SetDataBinding(dv, "")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no rows, the shared values keep whatever they held before the form closes.
        If GridEX1.RecordCount <> 0 Then
            PersonID = GridEX1.GetValue(0)
            Module1.PersonCode = GridEX1.GetValue(1)
        End If
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.SelectedIndex
            Case 0
                ' Index 0 has no field to search, so typing is blocked.
                txtSearch.Enabled = False
            Case 1 To 9
                txtSearch.Enabled = True
        End Select
    End Sub

    Private Sub GridEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.DoubleClick
        ' Reads the first grid column as a number for frm_Find's search.
        Dim DocNo As Double = GridEX1.GetValue(0)

        frm_Find.F_Search(DocNo)
        Me.Close()
    End Sub

    Private Sub GridEX1_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow

    End Sub

    Private Sub FrmSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub FrmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting index 0 also fires the change handler, which disables the text box before the
        ' data loads.
        ComboBox1.SelectedIndex = 0
        GetPerson()
    End Sub

End Class
