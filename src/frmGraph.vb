Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Draws the table frmShowExcelandSave hands it: one column series per numeric column, over the rows named by the
''' first text column (or _Time, the period text of the GMonth report).
''' </summary>
Public Class frmGraph
    Public dt As DataTable

    Private Sub frmGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then Text = "Graph"
        Dim label As DataColumn = Nothing
        If dt.Columns.Contains("_Time") Then label = dt.Columns("_Time")
        For Each c As DataColumn In dt.Columns
            If label Is Nothing AndAlso c.DataType Is GetType(String) Then label = c
        Next
        For Each c As DataColumn In dt.Columns
            If Not NumericColumn(c) Then Continue For
            Dim s As Series = Chart1.Series.Add(c.ColumnName)
            s.ChartType = SeriesChartType.Column
            s.IsValueShownAsLabel = True
            For Each dr As DataRow In dt.Rows
                Dim x As String = If(label Is Nothing, CStr(dt.Rows.IndexOf(dr) + 1), dr(label) & "")
                s.Points.AddXY(x, If(IsDBNull(dr(c)), 0, dr(c)))
            Next
        Next
    End Sub

    Private Shared Function NumericColumn(ByVal c As DataColumn) As Boolean
        Select Case Type.GetTypeCode(c.DataType)
            Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                Return True
        End Select
        Return False
    End Function
End Class
