' Stand-in for Microsoft.Office.Interop.Excel (Excel, a host program, not available here): a plain in-memory workbook; cells are kept in a dictionary by address ("A1"), and Visible = True shows them in a window.
Imports System.Collections.Generic

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        ''' <summary>The last Excel application made, so a test can read what was written.</summary>
        Public Shared Property LastCreated As Application
        Public ReadOnly Property Workbooks As New Workbooks
        Private _visible As Boolean
        Private _window As System.Windows.Forms.Form
        ''' <summary>Kept only to be set; this stand-in never asks anything.</summary>
        Public Property DisplayAlerts As Boolean = True

        Public Sub New()
            LastCreated = Me
        End Sub

        ''' <summary>True shows every sheet of every workbook in a window.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not _visible Then
                    Dim w As New System.Windows.Forms.Form With {.Text = "Excel", .Size = New Size(800, 600)}
                    Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
                    For Each b As Workbook In Workbooks.Items
                        For Each s As Worksheet In b.Worksheets.Items
                            Dim page As New TabPage(s.Name)
                            page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = s.ToTable()})
                            tabs.TabPages.Add(page)
                        Next
                    Next
                    w.Controls.Add(tabs)
                    w.Show()
                    _window = w
                End If
                _visible = value
            End Set
        End Property

        ''' <summary>Ends the application: closes its window if one is shown.</summary>
        Public Sub Quit()
            If _window IsNot Nothing Then _window.Close()
            _window = Nothing
            _visible = False
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public ReadOnly Items As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim b As New Workbook
            Items.Add(b)
            Return b
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets
    End Class

    ''' <summary>A new workbook has Sheet1 to Sheet3, found by name (any case) or 1-based position.</summary>
    Public Class Sheets
        Public ReadOnly Items As New List(Of Worksheet) From {New Worksheet("Sheet1"), New Worksheet("Sheet2"), New Worksheet("Sheet3")}

        Default Public ReadOnly Property Item(ByVal index As Object) As Worksheet
            Get
                If TypeOf index Is String Then Return Items.Find(Function(s) String.Equals(s.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                Return Items(CInt(index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        ''' <summary>Cell values by address, e.g. Values("B2").</summary>
        Public ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend MaxRow, MaxCol As Integer

        Public Sub New(ByVal sheetName As String)
            _Name = sheetName
        End Sub

        ''' <summary>The range from Cell1's top-left cell (Cell2 is not needed to address cells).</summary>
        Public Function Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Dim m = System.Text.RegularExpressions.Regex.Match(CStr(Cell1).ToUpper(), "^\$?([A-Z]+)\$?(\d+)")
            Dim col As Integer = 0
            For Each c As Char In m.Groups(1).Value
                col = col * 26 + (AscW(c) - 64)
            Next
            Return New Range(Me, CInt(m.Groups(2).Value), col)
        End Function

        Friend Shared Function ColName(ByVal col As Integer) As String
            Dim s As String = ""
            Do While col > 0
                s = ChrW(65 + (col - 1) Mod 26) & s
                col = (col - 1) \ 26
            Loop
            Return s
        End Function

        Friend Shared Function Address(ByVal row As Integer, ByVal col As Integer) As String
            Return ColName(col) & row
        End Function

        Friend Function ToTable() As DataTable
            Dim t As New DataTable(Name)
            For c As Integer = 1 To MaxCol
                t.Columns.Add(ColName(c), GetType(Object))
            Next
            For r As Integer = 1 To MaxRow
                Dim row = t.NewRow()
                For c As Integer = 1 To MaxCol
                    Dim v As Object = Nothing
                    If Values.TryGetValue(Address(r, c), v) AndAlso v IsNot Nothing Then row(c - 1) = v
                Next
                t.Rows.Add(row)
            Next
            Return t
        End Function
    End Class

    ''' <summary>A cell range by its top-left cell; Cells(r, c) is relative to it.</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row, _col As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal col As Integer)
            _sheet = sheet
            _row = row
            _col = col
        End Sub

        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Return New Range(_sheet, _row + RowIndex - 1, _col + ColumnIndex - 1)
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(Worksheet.Address(_row, _col), v)
                Return v
            End Get
            Set(ByVal v As Object)
                ' Excel keeps a leading apostrophe as a text marker, not as part of the value.
                If TypeOf v Is String AndAlso CStr(v).StartsWith("'") Then v = CStr(v).Substring(1)
                _sheet.Values(Worksheet.Address(_row, _col)) = v
                _sheet.MaxRow = Math.Max(_sheet.MaxRow, _row)
                _sheet.MaxCol = Math.Max(_sheet.MaxCol, _col)
            End Set
        End Property
    End Class

    ' Imported by src (Imports ... XlColorIndex / ExcelAutoFormat = ...XlRangeAutoFormat) but no member is used.
    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
        xlColorIndexNone = -4142
    End Enum

    Public Enum XlRangeAutoFormat
        xlRangeAutoFormatNone = -4142
        xlRangeAutoFormatSimple = -4154
    End Enum

End Namespace
