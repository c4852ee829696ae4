' Stand-in for Crystal Reports for .NET (CrystalDecisions.*, the report engine and viewer, not available here): no .rpt file is read; a report that is run opens a ReportWindow listing its file name, formulas, SQL, connect string and the tables handed to it.
Imports System.Collections.Generic

Namespace CrystalDecisions

    ''' <summary>What a run report shows. LastShown is the last one opened, so a test can read what the program computed.</summary>
    Public Class ReportWindow
        Inherits System.Windows.Forms.Form

        Public Shared Property LastShown As ReportWindow
        Public ReadOnly Property ReportFileName As String
        ''' <summary>Each formula set: "name=text" (ReportDocument) or the text as set, "name = value" (AxCrystalReport).</summary>
        Public ReadOnly Property Formulas As List(Of String)
        Public ReadOnly Property SqlText As String
        Public ReadOnly Property Connect As String
        Public ReadOnly Property Tables As List(Of DataTable)

        Public Sub New(ByVal file As String, ByVal formulaList As List(Of String), ByVal sql As String, ByVal conn As String, ByVal tableList As List(Of DataTable))
            _ReportFileName = file & ""
            _Formulas = formulaList
            _SqlText = sql & ""
            _Connect = conn & ""
            _Tables = tableList
            Text = "Report " & System.IO.Path.GetFileName(_ReportFileName.Replace("\", "/"))
            Size = New Size(800, 600)
            Dim info As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill}
            info.Text = "Report: " & _ReportFileName & vbCrLf & "Connect: " & _Connect & vbCrLf & "Formulas:" & vbCrLf &
                String.Join(vbCrLf, _Formulas.ToArray()) & vbCrLf & "SQL: " & _SqlText
            If _Tables.Count = 0 Then
                Controls.Add(info)
                Return
            End If
            Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
            split.Panel1.Controls.Add(info)
            Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
            For Each t As DataTable In _Tables
                Dim page As New TabPage(t.TableName)
                page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = t})
                tabs.TabPages.Add(page)
            Next
            split.Panel2.Controls.Add(tabs)
            Controls.Add(split)
        End Sub

        ''' <summary>Opens the window non-modally and makes it LastShown.</summary>
        Public Shared Function Open(ByVal file As String, ByVal formulaList As List(Of String), ByVal sql As String, ByVal conn As String, ByVal tableList As List(Of DataTable)) As ReportWindow
            Dim w As New ReportWindow(file, formulaList, sql, conn, tableList)
            LastShown = w
            w.Show()
            Return w
        End Function
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: Load only records the file name; formulas and tables are kept for the ReportWindow.</summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public ReadOnly Property FileName As String = ""
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property Database As New Database

        Public Sub Load(ByVal filename As String)
            _FileName = filename
        End Sub

        Public Sub Refresh()
        End Sub

        ''' <summary>Opens the ReportWindow for this report (the viewer calls it).</summary>
        Public Function ShowWindow() As CrystalDecisions.ReportWindow
            Dim f As New List(Of String)
            For Each d As FormulaFieldDefinition In DataDefinition.FormulaFields.Items
                f.Add(d.Name & "=" & d.Text)
            Next
            Dim t As New List(Of DataTable)
            For Each tb As Table In Database.Tables.Items
                If tb.Data IsNot Nothing Then t.Add(tb.Data)
            Next
            Return CrystalDecisions.ReportWindow.Open(FileName, f, "", "", t)
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    ''' <summary>Formula fields by name (made on first use) or by position.</summary>
    Public Class FormulaFieldDefinitions
        Friend ReadOnly Items As New List(Of FormulaFieldDefinition)
        Default Public ReadOnly Property Item(ByVal index As Object) As FormulaFieldDefinition
            Get
                If TypeOf index Is String Then
                    Dim found = Items.Find(Function(d) String.Equals(d.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                    If found Is Nothing Then
                        found = New FormulaFieldDefinition With {.Name = CStr(index)}
                        Items.Add(found)
                    End If
                    Return found
                End If
                Do While Items.Count <= CInt(index)
                    Items.Add(New FormulaFieldDefinition With {.Name = CStr(Items.Count)})
                Loop
                Return Items(CInt(index))
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    ''' <summary>Report tables by name (made on first use) or by position.</summary>
    Public Class Tables
        Friend ReadOnly Items As New List(Of Table)
        Default Public ReadOnly Property Item(ByVal index As Object) As Table
            Get
                If TypeOf index Is String Then
                    Dim found = Items.Find(Function(t) String.Equals(t.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                    If found Is Nothing Then
                        found = New Table With {.Name = CStr(index)}
                        Items.Add(found)
                    End If
                    Return found
                End If
                Do While Items.Count <= CInt(index)
                    Items.Add(New Table With {.Name = "Table" & Items.Count})
                Loop
                Return Items(CInt(index))
            End Get
        End Property
    End Class

    Public Class Table
        Public Property Name As String
        Public Property Data As DataTable

        Public Sub SetDataSource(ByVal source As Object)
            If TypeOf source Is DataSet Then source = CType(source, DataSet).Tables(Name)
            Data = TryCast(source, DataTable)
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>Given a ReportSource (a ReportDocument), opens its ReportWindow once its form is up.</summary>
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control

        Private _source As Object
        Public Property ActiveViewIndex As Integer = -1
        Public Property DisplayGroupTree As Boolean = True
        Public Property DisplayToolbar As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ShowReport))
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _source IsNot Nothing Then BeginInvoke(New MethodInvoker(AddressOf ShowReport))
        End Sub

        ' Posted, so the window opens after the caller has filled the report and inside any modal loop
        ' (a window made before ShowDialog's loop starts would stay disabled).
        Private _shown As Object
        Private Sub ShowReport()
            Dim doc = TryCast(_source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If doc Is Nothing OrElse doc Is _shown Then Return
            _shown = doc
            doc.ShowWindow()
        End Sub
    End Class

End Namespace

' src imports these namespaces but uses nothing from them; one type each so they exist.
Namespace CrystalDecisions.Shared
    Public Enum ExportFormatType
        NoFormat = 0
    End Enum
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface IReportSource
    End Interface
End Namespace
