''' <summary>The fixed lists the report dialogs bind: months, report periods and the saved report groups.</summary>
Public Class ConnLoadTableMaster

    Private Function NewTable(ByVal ds_Table As DataSet, ByVal name As String, ByVal idType As Type) As DataTable
        If ds_Table.Tables.Contains(name) Then ds_Table.Tables.Remove(name)
        Dim tb As DataTable = ds_Table.Tables.Add(name)
        tb.Columns.Add("ID", idType)
        tb.Columns.Add("M_Name", GetType(String))
        Return tb
    End Function

    ''' <summary>"TAM_Month": ID 1 to 12 as DATEPART(month) gives them, M_Name in the chosen language.</summary>
    Public Function TAM_Month(ByVal ds_Table As DataSet) As DataSet
        Dim tb As DataTable = NewTable(ds_Table, "TAM_Month", GetType(Integer))
        Dim culture As New Globalization.CultureInfo("en-US")
        ' Mono's th-TH culture has no month names: the Thai ones are written out, as the forms beside write them.
        Dim thai() As String = {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม", "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
        For i As Integer = 1 To 12
            tb.Rows.Add(i, If(LangRe = "E", culture.DateTimeFormat.GetMonthName(i), thai(i - 1)))
        Next
        Return ds_Table
    End Function

    ''' <summary>"TAM_case": the report periods, 1 yearly, 2 monthly, 3 a date range.</summary>
    Public Function TAM_caserpt(ByVal ds_Table As DataSet) As DataSet
        Dim tb As DataTable = NewTable(ds_Table, "TAM_case", GetType(Integer))
        If LangRe = "E" Then
            tb.Rows.Add(1, "Yearly")
            tb.Rows.Add(2, "Monthly")
            tb.Rows.Add(3, "Date range")
        Else
            tb.Rows.Add(1, "รายปี")
            tb.Rows.Add(2, "รายเดือน")
            tb.Rows.Add(3, "ช่วงวันที่")
        End If
        Return ds_Table
    End Function

    ''' <summary>"TAM_GroupReport": the company's report groups of TN_GroupReport, P_Name naming the three levels.</summary>
    Public Function TAM_GroupReport(ByVal ds_Table As DataSet, ByVal da_Table As Mydata) As DataSet
        If ds_Table.Tables.Contains("TAM_GroupReport") Then ds_Table.Tables("TAM_GroupReport").Clear()
        da_Table.GetDataset(ds_Table, "select * from TN_GroupReport order by ID_GroupReport", "TAM_GroupReport")
        Dim tb As DataTable = ds_Table.Tables("TAM_GroupReport")
        If Not tb.Columns.Contains("P_Name") Then tb.Columns.Add("P_Name", GetType(String))
        For Each dr As DataRow In tb.Select()
            If Val(dr("ID_Company") & "") <> CompanyID Then
                dr.Delete()
            Else
                dr("P_Name") = String.Join(" / ", New String() {dr("Group1") & "", dr("Group2") & "", dr("Group3") & ""}).Trim(" "c, "/"c)
            End If
        Next
        tb.AcceptChanges()
        Return ds_Table
    End Function
End Class
