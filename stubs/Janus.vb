' Stand-in for the Janus WinForms controls (Janus.Windows.GridEX, GridEX.EditControls.MultiColumnCombo, CalendarCombo, ButtonBar, Common.Layouts; outside controls, not available here): GridEX is a DataGridView bound through the form's CurrencyManager, MultiColumnCombo a ComboBox, CalendarCombo a DateTimePicker, ButtonBar a Panel; only the members and events this program uses.
Option Strict Off
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Xml

Namespace Janus.Windows.Common.Layouts
    Public Class JanusLayoutReference
        Public Sub New(ByVal path As String, ByVal instance As Object)
            Me.Path = path : Me.Instance = instance
        End Sub
        Public Property Path As String
        Public Property Instance As Object
    End Class
End Namespace

Namespace Janus.Windows.GridEX
    Public Enum InheritableBoolean
        [Default]
        [True]
        [False]
    End Enum
    Public Enum TriState
        [Default]
        [True]
        [False]
    End Enum
    Public Enum ConditionOperator
        Equal
        LessThan
        GreaterThan
    End Enum
    Public Enum RowType
        Record
    End Enum
    Public Enum EditType
        TextBox
        NoEdit
        CheckBox
        MultiColumnCombo
        MultiColumnDropDown
    End Enum
    Public Enum Appearance
        [Default]
        Flat
    End Enum
    Public Enum BorderStyle
        SunkenLight3D
        Etched
        FixedSingle
        Flat
        SystemThemed
    End Enum
    Public Enum ButtonAppearance
        [Default]
        Regular
        Flat
        Normal
        Office2007
        PopUp
        Style2
        XP
    End Enum
    Public Enum FitColumnsMode
        None
        NoFit
    End Enum
    Public Enum GridLineStyle
        Solid
        Dot
        Dotted
    End Enum
    Public Enum GridLines
        Both
        None
    End Enum
    Public Enum GroupMode
        Expanded
    End Enum
    Public Enum ImageVerticalAlignment
        Near
        Center
        Far
        Top
        Bottom
    End Enum
    Public Enum InvalidValueAction
        DiscardChanges
        Discard
        DisplayErrorMessage
    End Enum
    Public Enum ScrollBars
        Automatic
        Vertical
    End Enum
    Public Enum ThemedArea
        None
    End Enum

    ''' <summary>Value comparisons shared by the grid, drop-downs and combos (numbers by value, the rest as trimmed text).</summary>
    Friend NotInheritable Class Util
        Friend Shared Function IsEmpty(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v).Trim() = "")
        End Function
        Friend Shared Function Compare(ByVal a As Object, ByVal b As Object) As Integer
            If IsEmpty(a) OrElse IsEmpty(b) Then Return If(IsEmpty(a), 0, 1) - If(IsEmpty(b), 0, 1)
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a).CompareTo(CDec(b))
            Return String.Compare(CStr(a).Trim(), CStr(b).Trim(), StringComparison.OrdinalIgnoreCase)
        End Function
        Friend Shared Function Matches(ByVal v As Object, ByVal op As ConditionOperator, ByVal target As Object) As Boolean
            Dim c As Integer = Compare(v, target)
            Select Case op
                Case ConditionOperator.LessThan : Return Not IsEmpty(v) AndAlso c < 0
                Case ConditionOperator.GreaterThan : Return Not IsEmpty(v) AndAlso c > 0
                Case Else : Return c = 0
            End Select
        End Function
        Friend Shared Function Txt(ByVal n As XmlNode, ByVal name As String) As String
            Dim x As XmlNode = n.SelectSingleNode(name)
            Return If(x Is Nothing, Nothing, x.InnerText)
        End Function
        ''' <summary>Reads the RootTable of a Janus layout (GridEXLayoutData / DropDownLayout XML) into a table's columns.</summary>
        Friend Shared Sub LoadColumns(ByVal t As GridEXTable, ByVal root As XmlNode)
            t.Columns.Clear()
            Dim cols As XmlNode = If(root Is Nothing, Nothing, root.SelectSingleNode("Columns"))
            If cols Is Nothing Then Return
            For Each n As XmlNode In cols.ChildNodes
                Dim c As New GridEXColumn
                c.Key = If(Txt(n, "Key"), If(n.Attributes("ID") Is Nothing, "", n.Attributes("ID").Value))
                c.Caption = If(Txt(n, "Caption"), "")
                c.DataMember = If(Txt(n, "DataMember"), "")
                If Txt(n, "Width") IsNot Nothing Then c.Width = CInt(Txt(n, "Width"))
                c.Visible = Txt(n, "Visible") <> "False"
                c.Selectable = Txt(n, "Selectable") <> "False"
                c.FormatString = If(Txt(n, "FormatString"), "")
                c.ColumnType = If(Txt(n, "ColumnType"), "")
                c.ButtonStyle = If(Txt(n, "ButtonStyle"), "")
                If Txt(n, "Position") IsNot Nothing Then c.Position = CInt(Txt(n, "Position"))
                If Txt(n, "DropDownIndex") IsNot Nothing Then c.DropDownIndex = CInt(Txt(n, "DropDownIndex"))
                Dim et As EditType
                If [Enum].TryParse(Txt(n, "EditType"), et) Then c.EditType = et
                If n.SelectSingleNode("ValueList") IsNot Nothing Then
                    For Each it As XmlNode In n.SelectSingleNode("ValueList").ChildNodes
                        c.ValueList.Add(New GridEXValueListItem With {.Value = Txt(it, "Value"), .Text = Txt(it, "Text")})
                    Next
                End If
                t.Columns.Add(c)
            Next
        End Sub
    End Class

    Public Class GridEXLayout
        Public Property LayoutString As String
        Public ReadOnly Property LayoutReferences As New List(Of Janus.Windows.Common.Layouts.JanusLayoutReference)
    End Class

    Public Class GridEXFormatStyle
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorGradient As Color = Color.Empty
        Public Property Blend As Single
        Public Property Appearance As Appearance
        Public Property FontBold As TriState
    End Class

    Public Class GridEXControlStyle
        Public Property ButtonAppearance As ButtonAppearance
        Public Property ControlColor As Color
        Public Property ControlTextColor As Color
        Public Property HoverBaseColor As Color
        Public Property ScrollBarColor As Color
    End Class

    Public Class GridEXFormatCondition
        Public Sub New(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value1 As Object)
            Me.Column = column : Me.ConditionOperator = conditionOperator : Me.Value1 = value1
        End Sub
        Public Property Column As GridEXColumn
        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public ReadOnly Property FormatStyle As New GridEXFormatStyle
    End Class

    Public Class GridEXGroup
        Public Property Column As GridEXColumn
        Public Property GroupPrefix As String
    End Class

    Public Class GridEXValueListItem
        Public Property Value As Object
        Public Property Text As String
    End Class

    Public Class GridEXColumn
        Friend Table As GridEXTable
        Friend GridCol As DataGridViewColumn
        Friend Position As Integer = -1
        Friend Selectable As Boolean = True
        Friend ColumnType As String = ""
        Friend ButtonStyle As String = ""
        Friend DropDownIndex As Integer = -1
        Private _caption As String = "", _member As String = "", _format As String = ""
        Private _width As Integer = -1, _visible As Boolean = True, _edit As EditType, _dd As GridEXDropDown

        Public Property Key As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal v As String)
                _caption = v : Changed(False)
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(ByVal v As String)
                _member = If(v, "") : Changed(True)
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return If(_width < 0 AndAlso GridCol IsNot Nothing, GridCol.Width, _width)
            End Get
            Set(ByVal v As Integer)
                _width = v : Changed(False)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal v As Boolean)
                Dim was As Boolean = _visible
                _visible = v : Changed(was <> v)
            End Set
        End Property
        Public Property FormatString As String
            Get
                Return _format
            End Get
            Set(ByVal v As String)
                _format = If(v, "") : Changed(False)
            End Set
        End Property
        Public Property EditType As EditType
            Get
                Return _edit
            End Get
            Set(ByVal v As EditType)
                _edit = v : Changed(True)
            End Set
        End Property
        ''' <summary>The drop-down whose DisplayMember the cells show; set directly or by the layout's DropDownIndex.</summary>
        Public Property DropDown As GridEXDropDown
            Get
                If _dd Is Nothing AndAlso DropDownIndex >= 0 AndAlso Table IsNot Nothing AndAlso Table.Grid IsNot Nothing Then Return Table.Grid.DropDowns(DropDownIndex)
                Return _dd
            End Get
            Set(ByVal v As GridEXDropDown)
                _dd = v : Changed(False)
            End Set
        End Property
        Public Property Tag As Object
        Public ReadOnly Property ValueList As New List(Of GridEXValueListItem)
        Public ReadOnly Property Index As Integer
            Get
                Return If(Table Is Nothing, -1, Table.Columns.IndexOf(Me))
            End Get
        End Property
        Friend ReadOnly Property IsCheck As Boolean
            Get
                Return ColumnType = "CheckBox" OrElse _edit = EditType.CheckBox
            End Get
        End Property
        Private Sub Changed(ByVal isStructure As Boolean)
            If Table IsNot Nothing AndAlso Table.Grid IsNot Nothing Then Table.Grid.ColumnChanged(Me, isStructure)
        End Sub
    End Class

    ''' <summary>Columns by index or by key; keys are matched ignoring case. Drop-down tables add a column for an unknown key.</summary>
    Public Class GridEXColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridEXColumn)
        Private ReadOnly _table As GridEXTable
        Friend AutoAdd As Boolean
        Friend Sub New(ByVal table As GridEXTable)
            _table = table
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As GridEXColumn
            Get
                For Each c As GridEXColumn In Me
                    If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                If Not AutoAdd Then Return Nothing
                Dim n As New GridEXColumn With {.Key = key}
                Add(n)
                Return n
            End Get
        End Property
        ''' <summary>By index; a grid whose columns come from its data (no layout) makes blank columns up to an index the code names before binding.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As GridEXColumn
            Get
                While index >= Count AndAlso _table.Grid IsNot Nothing AndAlso _table.Grid.AutoCols
                    Add(New GridEXColumn)
                End While
                Return MyBase.Item(index)
            End Get
        End Property
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridEXColumn)
            item.Table = _table
            MyBase.InsertItem(index, item)
            _table.StructureChanged()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me.Item(index).Table = Nothing
            MyBase.RemoveItem(index)
            _table.StructureChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c As GridEXColumn In Me
                c.Table = Nothing
            Next
            MyBase.ClearItems()
            _table.StructureChanged()
        End Sub
    End Class

    ''' <summary>A list that grows on demand, so code that names a child table or drop-down the (left out) layout defined still runs.</summary>
    Public Class GridEXAutoList(Of T)
        Inherits List(Of T)
        Private ReadOnly _make As Func(Of Integer, T)
        Friend Sub New(ByVal make As Func(Of Integer, T))
            _make = make
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As T
            Get
                While Count <= index
                    Add(_make(Count))
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    ''' <summary>A grid's drop-downs by index or key (ignoring case); one the code names but no layout defined is made on first use.</summary>
    Public Class GridEXDropDownCollection
        Inherits GridEXAutoList(Of GridEXDropDown)
        Friend Sub New(ByVal grid As GridEX)
            MyBase.New(Function(i) New GridEXDropDown With {.Key = "DropDown" & (i + 1), .ParentGrid = grid})
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As GridEXDropDown
            Get
                For Each d As GridEXDropDown In Me
                    If String.Equals(d.Key, key, StringComparison.OrdinalIgnoreCase) Then Return d
                Next
                Dim n As GridEXDropDown = MyBase.Item(Count)
                n.Key = key
                Return n
            End Get
        End Property
    End Class

    Public Class GridEXTable
        Friend Grid As GridEX
        Private _addNew As InheritableBoolean, _delete As InheritableBoolean
        Public Sub New()
            Columns = New GridEXColumnCollection(Me)
        End Sub
        Public ReadOnly Property Columns As GridEXColumnCollection
        Public ReadOnly Property ChildTables As New GridEXAutoList(Of GridEXTable)(Function(i) New GridEXTable With {.ParentTable = Me})
        Public ReadOnly Property FormatConditions As New List(Of GridEXFormatCondition)
        Public ReadOnly Property Groups As New List(Of GridEXGroup)
        Public ReadOnly Property SortKeys As New List(Of GridEXColumn)
        Friend ParentTable As GridEXTable
        Private _dataMember As String
        ''' <summary>A child table's DataMember is the relation whose rows the grid shows under the current record.</summary>
        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal v As String)
                _dataMember = v
                If ParentTable IsNot Nothing AndAlso ParentTable.Grid IsNot Nothing Then ParentTable.Grid.BindChildren(v)
            End Set
        End Property
        Public Property AllowAddNew As InheritableBoolean
            Get
                Return _addNew
            End Get
            Set(ByVal v As InheritableBoolean)
                _addNew = v
                If Grid IsNot Nothing Then Grid.ApplyAllow()
            End Set
        End Property
        Public Property AllowDelete As InheritableBoolean
            Get
                Return _delete
            End Get
            Set(ByVal v As InheritableBoolean)
                _delete = v
                If Grid IsNot Nothing Then Grid.ApplyAllow()
            End Set
        End Property
        Friend Sub StructureChanged()
            If Grid IsNot Nothing Then Grid.ColumnChanged(Nothing, True)
        End Sub
    End Class

    Public Class GridEXCell
        Friend Sub New(ByVal row As GridEXRow, ByVal column As GridEXColumn)
            Me.Row = row : Me.Column = column
        End Sub
        Public ReadOnly Property Row As GridEXRow
        Public ReadOnly Property Column As GridEXColumn
        Public ReadOnly Property Value As Object
            Get
                Return Row.Grid.ValueOf(Row.DataItem, Column)
            End Get
        End Property
        Public Property FormatStyle As GridEXFormatStyle
        Public Property ToolTipText As String
    End Class

    ''' <summary>One loaded record, as handed to FormattingRow; cell styles and tool tips set here are painted by the grid.</summary>
    Public Class GridEXRow
        Friend ReadOnly Grid As GridEX
        Friend ReadOnly DataItem As Object
        Friend ReadOnly CellMap As New Dictionary(Of GridEXColumn, GridEXCell)
        Friend Sub New(ByVal grid As GridEX, ByVal item As Object, ByVal position As Integer)
            Me.Grid = grid : DataItem = item : Me.Position = position
        End Sub
        Public ReadOnly Property Position As Integer
        Public ReadOnly Property RowType As RowType
            Get
                Return RowType.Record
            End Get
        End Property
        Public ReadOnly Property Cells(ByVal column As Object) As GridEXCell
            Get
                Dim c As GridEXColumn = Grid.ColumnOf(column)
                Dim cell As GridEXCell = Nothing
                If Not CellMap.TryGetValue(c, cell) Then
                    cell = New GridEXCell(Me, c)
                    CellMap(c) = cell
                End If
                Return cell
            End Get
        End Property
    End Class

    Public Class RowLoadEventArgs
        Inherits EventArgs
        Public Sub New(ByVal row As GridEXRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As GridEXRow
    End Class

    Public Class ColumnActionEventArgs
        Inherits EventArgs
        Public Sub New(ByVal column As GridEXColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridEXColumn
    End Class

    Public Class DropDownHideEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' The grid. It binds through the CurrencyManager that the form's BindingContext gives for
    ''' (DataSource, DataMember), so Row, GetValue and SetValue work on the same current record the
    ''' form's own bindings see; edits go straight into the bound DataRow. Columns come from the
    ''' layout (LayoutData, or DesignTimeLayout's LayoutString) or, without one, from the bound data;
    ''' keys are matched ignoring case.
    ''' Events: SelectionChanged when the current record changes (also on binding); CellValueChanged
    ''' when the user changes a cell (check boxes at once); AddingRecord/UpdatingRecord then
    ''' RecordAdded/RecordUpdated when an edited record is committed (UpdateData, Update, moving by
    ''' code, Enter on a new record, the focus leaving the grid, or the user leaving the row; in the
    ''' last case the commit and the "after" event come once the grid has finished moving, as the
    ''' handlers reload the grid); FormattingRow for every record loaded; DropDown when a drop-down
    ''' cell is opened; ColumnButtonClick for button columns. A child table's rows (ChildTables(0)
    ''' .DataMember, a relation) are listed under the current record's.
    ''' </summary>
    Public Class GridEX
        Inherits DataGridView

        Private _src As Object, _member As String = ""
        Private _cm As CurrencyManager
        Private _bl As IBindingList
        Friend AutoCols As Boolean = True
        Private _dirty As Boolean, _building As Boolean, _quiet As Boolean
        Private _lastSel As Object = New Object, _lastPos As Integer = -2
        Private _post As Integer, _postItem As Object, _postTo As Object, _downTick As Integer, _paired As Boolean, _postTick As Integer = -1, _postCol As Integer
        Private _bold As Font
        Private ReadOnly _rows As New Dictionary(Of Object, GridEXRow)
        Private _addNew As InheritableBoolean, _delete As InheritableBoolean, _edit As InheritableBoolean
        Private _layoutData As String, _designLayout As GridEXLayout
        Private _child As DataGridView, _relation As String

        Public Shadows Event SelectionChanged As EventHandler
        Public Shadows Event CellValueChanged As EventHandler(Of ColumnActionEventArgs)
        Public Event AddingRecord As CancelEventHandler
        Public Event UpdatingRecord As CancelEventHandler
        Public Event RecordAdded As EventHandler
        Public Event RecordUpdated As EventHandler
        Public Event FormattingRow As EventHandler(Of RowLoadEventArgs)
        Public Event ColumnButtonClick As EventHandler(Of ColumnActionEventArgs)
        Public Event DropDown As EventHandler(Of ColumnActionEventArgs)
        Public Event DropDownHide As EventHandler(Of DropDownHideEventArgs)
        Friend Event DataChanged As EventHandler
        Friend Sub RaiseDataChanged()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub New()
            RootTable = New GridEXTable With {.Grid = Me}
            DropDowns = New GridEXDropDownCollection(Me)
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            RowHeadersVisible = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property RootTable As GridEXTable
        Public ReadOnly Property DropDowns As GridEXDropDownCollection
        Public ReadOnly Property Tables As List(Of GridEXTable)
            Get
                Return New List(Of GridEXTable) From {RootTable}
            End Get
        End Property
        Friend Overridable ReadOnly Property IsDropDown As Boolean
            Get
                Return False
            End Get
        End Property

#Region "Look (plain properties the designers set)"
        Public Property AlternatingColors As Boolean
        Public Property AutomaticSort As Boolean
        Public Shadows Property BorderStyle As BorderStyle
        Public Property CardSpacing As Integer
        Public Property ColumnAutoResize As Boolean
        Public Property EmptyRows As Boolean
        Public Property ExternalImageList As ImageList
        Public Property FlatBorderColor As Color
        Public Property FlatBorderInHeaders As InheritableBoolean
        Public Property GridLineColor As Color
        Public Property GridLineStyle As GridLineStyle
        Public Property GridLines As GridLines
        Public Property GroupByBoxVisible As Boolean
        Public Property GroupMode As GroupMode
        Public Property HasEditorsControlStyle As Boolean
        Public Property Hierarchical As Boolean
        Public Property InvalidValueAction As InvalidValueAction
        Public Property RecordNavigator As Boolean
        Public Shadows Property ScrollBars As ScrollBars
        Public Property ThemedAreas As ThemedArea
        Public ReadOnly Property ControlStyle As New GridEXControlStyle
        Public ReadOnly Property EditorsControlStyle As New GridEXControlStyle
        Public ReadOnly Property AlternatingRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property GroupRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property GroupTotalRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property NewRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property PreviewRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property RowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property RowWithErrorsFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property SelectedFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property SelectedInactiveFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property TotalRowFormatStyle As New GridEXFormatStyle
        Public Property RowHeaders As InheritableBoolean
            Get
                Return If(RowHeadersVisible, InheritableBoolean.True, InheritableBoolean.False)
            End Get
            Set(ByVal v As InheritableBoolean)
                RowHeadersVisible = (v = InheritableBoolean.True)
            End Set
        End Property
        Public Property ColumnHeaders As InheritableBoolean
            Get
                Return If(ColumnHeadersVisible, InheritableBoolean.True, InheritableBoolean.False)
            End Get
            Set(ByVal v As InheritableBoolean)
                ColumnHeadersVisible = (v <> InheritableBoolean.False)
            End Set
        End Property
#End Region

#Region "Layout"
        Public Property LayoutData As String
            Get
                Return _layoutData
            End Get
            Set(ByVal v As String)
                _layoutData = v
                ApplyLayout(v)
            End Set
        End Property
        Public Property DesignTimeLayout As GridEXLayout
            Get
                Return _designLayout
            End Get
            Set(ByVal v As GridEXLayout)
                _designLayout = v
                If v IsNot Nothing Then ApplyLayout(v.LayoutString)
            End Set
        End Property

        ''' <summary>Takes the root columns (and drop-downs) from a layout; an empty layout changes nothing.</summary>
        Friend Overridable Sub ApplyLayout(ByVal xml As String)
            If String.IsNullOrEmpty(xml) Then Return
            Dim doc As New XmlDocument
            doc.LoadXml(xml)
            _building = True
            Try
                Util.LoadColumns(RootTable, doc.DocumentElement.SelectSingleNode("RootTable"))
                Dim dds As XmlNode = doc.DocumentElement.SelectSingleNode("DropDowns")
                If dds IsNot Nothing Then
                    DropDowns.Clear()
                    For Each n As XmlNode In dds.ChildNodes
                        Dim dd As GridEXDropDown = DropDowns(DropDowns.Count)
                        dd.LoadLayout(n)
                    Next
                End If
            Finally
                _building = False
            End Try
            AutoCols = RootTable.Columns.Count = 0
            BuildGridColumns()
        End Sub
#End Region

#Region "Binding and structure"
        Public Shadows Property DataSource As Object
            Get
                Return _src
            End Get
            Set(ByVal v As Object)
                Bind(v, If(TypeOf v Is DataSet, _member, ""))
            End Set
        End Property
        Public Shadows Property DataMember As String
            Get
                Return _member
            End Get
            Set(ByVal v As String)
                Bind(_src, v)
            End Set
        End Property
        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            Bind(dataSource, dataMember)
        End Sub

        Private Sub Bind(ByVal src As Object, ByVal member As String)
            If _cm IsNot Nothing Then RemoveHandler _cm.CurrentChanged, AddressOf CM_CurrentChanged
            If _bl IsNot Nothing Then RemoveHandler _bl.ListChanged, AddressOf List_Changed
            _cm = Nothing : _bl = Nothing : _dirty = False : _rows.Clear()
            _member = If(member, "")
            If src IsNot Nothing AndAlso BindingContext Is Nothing Then BindingContext = New BindingContext()
            _src = src
            If _src IsNot Nothing Then
                _cm = CType(BindingContext(_src, _member), CurrencyManager)
                _bl = TryCast(_cm.List, IBindingList)
                AddHandler _cm.CurrentChanged, AddressOf CM_CurrentChanged
                If _bl IsNot Nothing Then AddHandler _bl.ListChanged, AddressOf List_Changed
                If RootTable.Columns.Count = 0 OrElse (AutoCols AndAlso Not SameFields()) Then RetrieveStructure() Else BuildGridColumns()
            End If
            If Not IsDropDown AndAlso Not (MyBase.DataSource Is _src AndAlso MyBase.DataMember = _member) Then
                _quiet = True
                Try
                    MyBase.DataSource = Nothing
                    MyBase.DataSource = _src
                    MyBase.DataMember = _member
                    ' Mono's view binds to (source, "") on the way and keeps listening to that list: a DataSet gaining a table would clear its rows.
                    If _member <> "" AndAlso _src IsNot Nothing Then RemoveHandler CType(BindingContext(_src, ""), CurrencyManager).ListChanged, CType([Delegate].CreateDelegate(GetType(ListChangedEventHandler), Me, GetType(DataGridView).GetMethod("OnListChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)), ListChangedEventHandler)
                Finally
                    _quiet = False
                End Try
            End If
            ApplyAllow()
            RaiseDataChanged()
            RaiseRows()
            ReportSelection()
        End Sub

        ''' <summary>
        ''' Shows the current record's child rows (through the relation) in a list in the lower half of the
        ''' grid; a tick in it reaches its row at once. (Mono's related CurrencyManager throws on an empty
        ''' parent list, so the list shows the record's child view.)
        ''' </summary>
        Friend Sub BindChildren(ByVal relation As String)
            _relation = relation
            If _child Is Nothing Then
                _child = New DataGridView With {.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window}
                AddHandler _child.CellContentClick, Sub()
                                                        If _child.IsCurrentCellInEditMode Then _child.EndEdit()
                                                        _child.BindingContext(_child.DataSource, "").EndCurrentEdit()
                                                    End Sub
                Controls.Add(_child)
            End If
            Dim v As DataRowView = TryCast(CurrentItem(), DataRowView)
            _child.DataSource = If(v Is Nothing, Nothing, v.CreateChildView(relation))
        End Sub

        ''' <summary>DataGridView's layout places only its own scroll bars, so the child rows' list is placed here.</summary>
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _child IsNot Nothing Then _child.SetBounds(0, Height \ 2, ClientSize.Width, ClientSize.Height - Height \ 2)
        End Sub

        Private Function ItemProps() As PropertyDescriptorCollection
            Return If(_cm Is Nothing, New PropertyDescriptorCollection(Nothing), _cm.GetItemProperties())
        End Function

        Private Function SameFields() As Boolean
            Dim names As New List(Of String)
            For Each pd As PropertyDescriptor In ItemProps()
                If Not GetType(IList).IsAssignableFrom(pd.PropertyType) Then names.Add(pd.Name.ToLowerInvariant())
            Next
            If names.Count <> RootTable.Columns.Count Then Return False
            For i As Integer = 0 To names.Count - 1
                If RootTable.Columns(i).DataMember.ToLowerInvariant() <> names(i) Then Return False
            Next
            Return True
        End Function

        ''' <summary>Replaces the columns with one per field of the bound data (key, caption and data member = field name).</summary>
        Public Sub RetrieveStructure()
            _building = True
            Try
                RootTable.Columns.Clear()
                For Each pd As PropertyDescriptor In ItemProps()
                    If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                    RootTable.Columns.Add(New GridEXColumn With {.Key = pd.Name, .Caption = pd.Name, .DataMember = pd.Name})
                Next
            Finally
                _building = False
            End Try
            AutoCols = True
            BuildGridColumns()
        End Sub

        Public Sub ClearStructure()
            RootTable.Columns.Clear()
            AutoCols = True
        End Sub

        Friend Sub ColumnChanged(ByVal c As GridEXColumn, ByVal isStructure As Boolean)
            If _building Then Return
            If isStructure OrElse c Is Nothing OrElse c.GridCol Is Nothing Then
                BuildGridColumns()
            Else
                ShowColumn(c)
            End If
        End Sub

        Private Function PropOf(ByVal c As GridEXColumn) As PropertyDescriptor
            If c Is Nothing OrElse String.IsNullOrEmpty(c.DataMember) OrElse _cm Is Nothing Then Return Nothing
            Return ItemProps().Find(c.DataMember, True)
        End Function

        ''' <summary>Makes the DataGridView's columns from RootTable.Columns, in layout Position order, hidden ones last (the view only; values live in the bound list).</summary>
        Private Sub BuildGridColumns()
            If IsDropDown Then Return
            MyBase.Columns.Clear()
            Dim ordered As New List(Of GridEXColumn)(RootTable.Columns)
            ordered.Sort(Function(a, b) If(a.Position < 0 OrElse b.Position < 0, a.Index.CompareTo(b.Index), a.Position.CompareTo(b.Position)))
            ' Hidden columns go last: Mono's horizontal scrolling counts them where they stand and then cannot reach the last columns.
            Dim shown As List(Of GridEXColumn) = ordered.FindAll(Function(c) c.Visible)
            shown.AddRange(ordered.FindAll(Function(c) Not c.Visible))
            For Each c As GridEXColumn In shown
                Dim pd As PropertyDescriptor = PropOf(c)
                Dim isCheck As Boolean = c.IsCheck OrElse (pd IsNot Nothing AndAlso pd.PropertyType Is GetType(Boolean))
                Dim dc As DataGridViewColumn = If(isCheck, CType(New DataGridViewCheckBoxColumn, DataGridViewColumn), New DataGridViewTextBoxColumn)
                dc.Name = c.Key
                dc.DataPropertyName = If(pd Is Nothing, "", pd.Name)
                dc.Tag = c
                c.GridCol = dc
                MyBase.Columns.Add(dc)
                ShowColumn(c)
            Next
        End Sub

        Private Sub ShowColumn(ByVal c As GridEXColumn)
            Dim dc As DataGridViewColumn = c.GridCol
            If dc Is Nothing Then Return
            dc.HeaderText = c.Caption
            dc.Visible = c.Visible
            dc.ReadOnly = c.EditType = EditType.NoEdit OrElse Not c.Selectable OrElse dc.DataPropertyName = ""
            dc.DefaultCellStyle.Format = c.FormatString
            If c.Width >= 0 Then dc.Width = Math.Max(c.Width, 2)
        End Sub

        Public Sub Refetch()
            RaiseRows()
            Invalidate()
        End Sub
#End Region

#Region "Records"
        Public Property AllowAddNew As InheritableBoolean
            Get
                Return _addNew
            End Get
            Set(ByVal v As InheritableBoolean)
                _addNew = v : ApplyAllow()
            End Set
        End Property
        Public Property AllowDelete As InheritableBoolean
            Get
                Return _delete
            End Get
            Set(ByVal v As InheritableBoolean)
                _delete = v : ApplyAllow()
            End Set
        End Property
        Public Property AllowEdit As InheritableBoolean
            Get
                Return _edit
            End Get
            Set(ByVal v As InheritableBoolean)
                _edit = v : ApplyAllow()
            End Set
        End Property

        Private Shared Function Eff(ByVal table As InheritableBoolean, ByVal grid As InheritableBoolean) As Boolean
            Return If(table <> InheritableBoolean.Default, table, grid) = InheritableBoolean.True
        End Function

        Friend Sub ApplyAllow()
            If IsDropDown Then Return
            AllowUserToDeleteRows = Eff(RootTable.AllowDelete, _delete)
            [ReadOnly] = (_edit = InheritableBoolean.False)
        End Sub

        Private Function CanAddNew() As Boolean
            Return Eff(RootTable.AllowAddNew, _addNew) AndAlso _bl IsNot Nothing AndAlso _bl.AllowNew
        End Function

        Public Shadows ReadOnly Property RowCount As Integer
            Get
                Return If(_cm Is Nothing, 0, _cm.Count)
            End Get
        End Property
        Public ReadOnly Property RecordCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        ''' <summary>The current record's position in the bound list (-1 when there is none); setting it commits the record being left.</summary>
        Public Property Row As Integer
            Get
                If _cm Is Nothing OrElse _cm.Count = 0 Then Return -1
                Return _cm.Position
            End Get
            Set(ByVal v As Integer)
                MoveTo(v)
            End Set
        End Property

        Private Function CurrentItem() As Object
            If _cm Is Nothing OrElse _cm.Count = 0 OrElse _cm.Position < 0 Then Return Nothing
            Return _cm.Current
        End Function

        Private Shared Function IsNewItem(ByVal item As Object) As Boolean
            Return TypeOf item Is DataRowView AndAlso CType(item, DataRowView).IsNew
        End Function

        Private Shared Function RowKey(ByVal item As Object) As Object
            Return If(TypeOf item Is DataRowView, CType(item, DataRowView).Row, item)
        End Function

        Private Sub MoveTo(ByVal i As Integer)
            If _cm Is Nothing OrElse i < 0 OrElse i >= _cm.Count Then Return
            If i = _cm.Position OrElse Not CommitRow(True) OrElse i >= _cm.Count Then Return
            _cm.Position = i
            ReportSelection()
        End Sub

        Public Sub MoveFirst()
            MoveTo(0)
        End Sub
        Public Sub MoveNext()
            MoveTo(Row + 1)
        End Sub

        ''' <summary>
        ''' Starts a new record at the end of the grid (when adding is allowed). It is added by
        ''' UpdateData, Enter, leaving it or the grid once a value is in it, or starting another; left
        ''' empty, it is dropped. (The DataGridView's own new-row line is not used: it does not work under Mono.)
        ''' </summary>
        Public Sub MoveToNewRecord()
            If Not CanAddNew() OrElse (IsNewItem(CurrentItem()) AndAlso Not _dirty) OrElse Not CommitRow(True) Then Return
            _bl.AddNew()
            _cm.Position = _cm.Count - 1
            ReportSelection()
        End Sub

        ''' <summary>In place of the new-record line: Insert, or a click below the last row, starts a new record.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Insert AndAlso CanAddNew() Then
                MoveToNewRecord()
                e.Handled = True
            Else
                MyBase.OnKeyDown(e)
            End If
        End Sub
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            _downTick = Environment.TickCount
            ' Hit-tested before Mono scrolls a cut-off cell into view, which moves the point past the columns;
            ' blank space right of the columns, on a row's line, is not below the rows.
            Dim below As Boolean = CanAddNew() AndAlso HitTest(e.X, e.Y).Type = DataGridViewHitTestType.None AndAlso
                (RowCount = 0 OrElse e.Y >= GetRowDisplayRectangle(RowCount - 1, False).Bottom)
            MyBase.OnMouseDown(e)
            If below Then MoveToNewRecord()
        End Sub

        ''' <summary>Enter on a new record adds it (the cell being edited first).</summary>
        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If e.KeyCode <> Keys.Enter OrElse Not IsNewItem(CurrentItem()) Then Return MyBase.ProcessDataGridViewKey(e)
            CommitRow(False)
            Return True
        End Function

        ''' <summary>Focus leaving the grid (to a button, say) commits the record typed.</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            If _dirty Then CommitRow(False)
        End Sub

        ''' <summary>Mono's Columns.GetFirstColumn finds no visible column, so they are looked through.</summary>
        Private Function FirstVisibleColumn() As Integer
            For Each dc As DataGridViewColumn In MyBase.Columns
                If dc.Visible Then Return dc.Index
            Next
            Return -1
        End Function

        Public Property CurrentColumn As GridEXColumn
            Get
                Return If(CurrentCell Is Nothing, Nothing, TryCast(MyBase.Columns(CurrentCell.ColumnIndex).Tag, GridEXColumn))
            End Get
            Set(ByVal c As GridEXColumn)
                If c Is Nothing OrElse c.GridCol Is Nothing OrElse Not c.GridCol.Visible OrElse CurrentCellAddress.Y < 0 Then Return
                Try
                    MyBase.CurrentCell = MyBase.Rows(CurrentCellAddress.Y).Cells(c.GridCol.Index)
                Catch ex As InvalidOperationException
                End Try
            End Set
        End Property

        ''' <summary>Column by GridEXColumn, index or key (ignoring case).</summary>
        Friend Function ColumnOf(ByVal column As Object) As GridEXColumn
            If TypeOf column Is GridEXColumn Then Return column
            If TypeOf column Is String Then
                Dim c As GridEXColumn = RootTable.Columns(CStr(column))
                If c Is Nothing Then Throw New ArgumentException("GridEX '" & Name & "' has no column with key '" & CStr(column) & "'.")
                Return c
            End If
            Return RootTable.Columns(CInt(column))
        End Function

        Friend Function ValueOf(ByVal item As Object, ByVal c As GridEXColumn) As Object
            Dim pd As PropertyDescriptor = PropOf(c)
            If item Is Nothing OrElse pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        Friend Function ItemAt(ByVal i As Integer) As Object
            Return If(_cm Is Nothing OrElse i < 0 OrElse i >= _cm.Count, Nothing, _cm.List(i))
        End Function

        ''' <summary>The value of a column (key or index) in the current record.</summary>
        Public Function GetValue(ByVal column As Object) As Object
            Return ValueOf(CurrentItem(), ColumnOf(column))
        End Function

        ''' <summary>Puts a value into the current record's field at once; UpdateData, Update or leaving the record then raises the record events.</summary>
        Public Sub SetValue(ByVal column As Object, ByVal value As Object)
            Dim c As GridEXColumn = ColumnOf(column)
            Dim item As Object = CurrentItem()
            Dim pd As PropertyDescriptor = PropOf(c)
            If item Is Nothing OrElse pd Is Nothing Then Return
            pd.SetValue(item, If(value Is Nothing AndAlso TypeOf item Is DataRowView, DBNull.Value, value))
            _dirty = True
            If CurrentCellAddress.Y >= 0 Then InvalidateRow(CurrentCellAddress.Y)
        End Sub

        ''' <summary>
        ''' Commits the current record: raises AddingRecord/UpdatingRecord (cancelable), ends the
        ''' edit, raises RecordAdded/RecordUpdated. An untouched new record is dropped when left.
        ''' </summary>
        Private Function CommitRow(ByVal leaving As Boolean) As Boolean
            If _cm Is Nothing Then Return True
            If IsCurrentCellInEditMode Then MyBase.EndEdit()
            Dim item As Object = CurrentItem()
            If item Is Nothing Then Return True
            Dim isNew As Boolean = IsNewItem(item)
            If Not _dirty Then
                If Not isNew Then
                    _cm.EndCurrentEdit()
                ElseIf leaving Then
                    _cm.CancelCurrentEdit()
                End If
                Return True
            End If
            Dim ce As New CancelEventArgs
            If isNew Then RaiseEvent AddingRecord(Me, ce) Else RaiseEvent UpdatingRecord(Me, ce)
            If ce.Cancel Then Return False
            _dirty = False
            _cm.EndCurrentEdit()
            If isNew Then
                ResyncAdded()
                RaiseEvent RecordAdded(Me, EventArgs.Empty)
            Else
                RaiseEvent RecordUpdated(Me, EventArgs.Empty)
            End If
            Return True
        End Function

        Public Sub UpdateData()
            CommitRow(False)
        End Sub
        Public Shadows Function Update() As Boolean
            Return CommitRow(False)
        End Function

        ''' <summary>Deletes the current record when deleting is allowed (a new record is dropped).</summary>
        Public Sub Delete()
            If Not Eff(RootTable.AllowDelete, _delete) Then Return
            Dim item As Object = CurrentItem()
            If item Is Nothing Then Return
            _dirty = False
            Dim pos As Integer = _cm.Position
            _quiet = True
            Try
                If IsNewItem(item) Then _cm.CancelCurrentEdit() Else _cm.RemoveAt(pos)
                If _cm.Count > 0 Then _cm.Position = Math.Min(pos, _cm.Count - 1)
            Finally
                _quiet = False
            End Try
            ReportSelection()
        End Sub

        ''' <summary>Moves to the first record from startRow on whose column value meets the condition.</summary>
        Public Function Find(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value As Object, ByVal startRow As Integer, ByVal direction As Integer) As Boolean
            For i As Integer = Math.Max(startRow, 0) To RowCount - 1
                If Util.Matches(ValueOf(ItemAt(i), column), conditionOperator, value) Then
                    MoveTo(i)
                    Return True
                End If
            Next
            Return False
        End Function

        Private Sub CM_CurrentChanged(ByVal sender As Object, ByVal e As EventArgs)
            ReportSelection()
        End Sub

        ''' <summary>Raises SelectionChanged once per change of the current record, and keeps the view's current row on it.</summary>
        Private Sub ReportSelection()
            If _quiet Then Return
            Dim item As Object = CurrentItem()
            Dim pos As Integer = Row
            ' The view may get the record's row after the record was reported (a new record), so it is put on it each time.
            If Not IsDropDown AndAlso pos >= 0 AndAlso pos < MyBase.Rows.Count AndAlso CurrentCellAddress.Y <> pos AndAlso FirstVisibleColumn() >= 0 Then
                Try
                    MyBase.CurrentCell = MyBase.Rows(pos).Cells(If(CurrentCellAddress.X >= 0, CurrentCellAddress.X, FirstVisibleColumn()))
                Catch ex As InvalidOperationException
                End Try
            End If
            If RowKey(item) Is _lastSel AndAlso pos = _lastPos Then Return
            _lastSel = RowKey(item) : _lastPos = pos : _dirty = False
            If _child IsNot Nothing Then BindChildren(_relation)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub List_Changed(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.Reset Then
                RaiseRows()
            ElseIf e.ListChangedType = ListChangedType.ItemAdded Then
                RaiseRow(e.NewIndex)
            End If
            RaiseDataChanged()
        End Sub

        Private Sub RaiseRows()
            _rows.Clear()
            If FormattingRowEvent Is Nothing Then Return
            For i As Integer = 0 To RowCount - 1
                RaiseRow(i)
            Next
        End Sub

        Private Sub RaiseRow(ByVal i As Integer)
            Dim item As Object = ItemAt(i)
            If item Is Nothing OrElse FormattingRowEvent Is Nothing Then Return
            Dim r As New GridEXRow(Me, item, i)
            RaiseEvent FormattingRow(Me, New RowLoadEventArgs(r))
            If r.CellMap.Count > 0 Then _rows(RowKey(item)) = r
        End Sub
#End Region

#Region "View: painting and user actions"
        Private Function ColAt(ByVal columnIndex As Integer) As GridEXColumn
            Return If(columnIndex < 0, Nothing, TryCast(MyBase.Columns(columnIndex).Tag, GridEXColumn))
        End Function

        ''' <summary>Text of a record's cell as shown: drop-down columns show the drop-down's display value.</summary>
        Friend Function CellText(ByVal i As Integer, ByVal c As GridEXColumn) As String
            Dim v As Object = ValueOf(ItemAt(i), c)
            If c.DropDown IsNot Nothing Then
                Dim t As Object = c.DropDown.DisplayFor(v)
                If t IsNot Nothing Then Return CStr(t)
            End If
            If TypeOf v Is IFormattable AndAlso c.FormatString <> "" Then Return CType(v, IFormattable).ToString(c.FormatString, Nothing)
            Return If(Util.IsEmpty(v), "", v.ToString())
        End Function

        Private Sub ApplyStyle(ByVal cs As DataGridViewCellStyle, ByVal fs As GridEXFormatStyle)
            If fs Is Nothing Then Return
            If fs.ForeColor <> Color.Empty Then cs.ForeColor = fs.ForeColor
            If fs.BackColor <> Color.Empty Then cs.BackColor = fs.BackColor
            If fs.FontBold = TriState.True Then
                If _bold Is Nothing Then _bold = New Font(Font, FontStyle.Bold)
                cs.Font = _bold
            End If
        End Sub

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim c As GridEXColumn = ColAt(e.ColumnIndex)
            Dim item As Object = ItemAt(e.RowIndex)
            If c Is Nothing OrElse item Is Nothing Then Return
            If c.DropDown IsNot Nothing Then
                Dim t As Object = c.DropDown.DisplayFor(e.Value)
                If t IsNot Nothing Then e.Value = t : e.FormattingApplied = True
            End If
            For Each fc As GridEXFormatCondition In RootTable.FormatConditions
                If fc.Column IsNot Nothing AndAlso Util.Matches(ValueOf(item, fc.Column), fc.ConditionOperator, fc.Value1) Then ApplyStyle(e.CellStyle, fc.FormatStyle)
            Next
            Dim r As GridEXRow = Nothing, cell As GridEXCell = Nothing
            If _rows.TryGetValue(RowKey(item), r) AndAlso r.CellMap.TryGetValue(c, cell) Then ApplyStyle(e.CellStyle, cell.FormatStyle)
        End Sub

        Protected Overrides Sub OnCellToolTipTextNeeded(ByVal e As DataGridViewCellToolTipTextNeededEventArgs)
            MyBase.OnCellToolTipTextNeeded(e)
            Dim c As GridEXColumn = ColAt(e.ColumnIndex)
            Dim item As Object = ItemAt(e.RowIndex)
            Dim r As GridEXRow = Nothing, cell As GridEXCell = Nothing
            If c IsNot Nothing AndAlso item IsNot Nothing AndAlso _rows.TryGetValue(RowKey(item), r) AndAlso r.CellMap.TryGetValue(c, cell) AndAlso cell.ToolTipText <> "" Then e.ToolTipText = cell.ToolTipText
        End Sub

        ''' <summary>A check box click reaches the record (and CellValueChanged) at once; one in a row the grid is still moving to (the row left is committed first) is made once it is there.</summary>
        Protected Overrides Sub OnCellContentClick(ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso e.RowIndex <> CurrentCellAddress.Y AndAlso TypeOf MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then
                If _post <> 0 Then _postTick = e.ColumnIndex
                Return
            End If
            MyBase.OnCellContentClick(e)
            If TypeOf CurrentCell Is DataGridViewCheckBoxCell AndAlso IsCurrentCellInEditMode Then MyBase.EndEdit()
        End Sub

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            Dim c As GridEXColumn = ColAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex <> CurrentCellAddress.Y Then Return
            _dirty = True
            RaiseEvent CellValueChanged(Me, New ColumnActionEventArgs(c))
        End Sub

        ''' <summary>Drop-down cells open a list of the drop-down's display values instead of a text editor.</summary>
        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            Dim c As GridEXColumn = ColAt(e.ColumnIndex)
            If e.Cancel OrElse c Is Nothing OrElse c.DropDown Is Nothing Then Return
            e.Cancel = True
            RaiseEvent DropDown(Me, New ColumnActionEventArgs(c))
            Dim dd As GridEXDropDown = c.DropDown
            Dim menu As New ContextMenuStrip
            For i As Integer = 0 To dd.RecordCount - 1
                Dim v As Object = dd.ValueAt(i)
                AddHandler menu.Items.Add(CStr(dd.TextAt(i) & "")).Click,
                    Sub()
                        SetValue(c, v)
                        RaiseEvent CellValueChanged(Me, New ColumnActionEventArgs(c))
                    End Sub
            Next
            Dim rc As Rectangle = GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            menu.Show(Me, New Point(rc.Left, rc.Bottom))
        End Sub

        ''' <summary>A double-click on a cell being edited, or one whose first click started the editing, is the grid's DoubleClick, as anywhere else on the grid.</summary>
        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            RemoveHandler e.Control.MouseDown, AddressOf Editor_MouseDown
            AddHandler e.Control.MouseDown, AddressOf Editor_MouseDown
        End Sub
        Private Sub Editor_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim second As Boolean = If(e.Clicks > 1, Not _paired, Environment.TickCount - _downTick <= SystemInformation.DoubleClickTime)
            _paired = second AndAlso e.Clicks = 1
            _downTick = Environment.TickCount
            If second Then OnDoubleClick(EventArgs.Empty)
        End Sub

        ''' <summary>Mono leaves a cell's editor where it was when the rows scroll, over another row: the edit ends instead.</summary>
        Protected Overrides Sub OnScroll(ByVal e As ScrollEventArgs)
            If IsCurrentCellInEditMode Then MyBase.EndEdit()
            MyBase.OnScroll(e)
        End Sub

        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            Dim c As GridEXColumn = ColAt(e.ColumnIndex)
            If e.RowIndex >= 0 AndAlso c IsNot Nothing AndAlso c.ButtonStyle <> "" AndAlso c.ButtonStyle <> "NoButton" Then RaiseEvent ColumnButtonClick(Me, New ColumnActionEventArgs(c))
        End Sub

        ''' <summary>
        ''' The user moving to another row (also what moving the CurrencyManager does): an edited row
        ''' being left gets its "before" event now (cancel keeps the user on it); the grid's own move is
        ''' refused, and the row is committed, its "after" event raised and the move made once
        ''' DataGridView is done, since committing can re-sort the rows and those handlers reload the grid.
        ''' </summary>
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            If rowIndex <> CurrentCellAddress.Y AndAlso CurrentCellAddress.Y >= 0 AndAlso _post = 0 Then
                If IsCurrentCellInEditMode Then MyBase.EndEdit()
                Dim item As Object = ItemAt(CurrentCellAddress.Y)
                ' Only a move by the user is handled here: moves by code have committed already.
                If item IsNot Nothing AndAlso item Is CurrentItem() Then
                    If _dirty Then
                        Dim ce As New CancelEventArgs
                        Dim isNew As Boolean = IsNewItem(item)
                        If isNew Then RaiseEvent AddingRecord(Me, ce) Else RaiseEvent UpdatingRecord(Me, ce)
                        If ce.Cancel Then Return False
                        _dirty = False
                        _post = If(isNew, 1, 2) : _postItem = item : _postTo = RowKey(ItemAt(rowIndex)) : _postCol = columnIndex
                        If IsHandleCreated Then BeginInvoke(New Action(AddressOf RaisePost)) Else RaisePost()
                        Return False
                    ElseIf IsNewItem(item) Then
                        _cm.CancelCurrentEdit()
                        rowIndex = Math.Min(rowIndex, MyBase.Rows.Count - 1)
                    End If
                End If
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ''' <summary>Mono moves the current cell off a removed row before taking the row away, so the record ends up one below the row shown current: it is put back on that row.</summary>
        Protected Overrides Sub OnRowsRemoved(ByVal e As DataGridViewRowsRemovedEventArgs)
            MyBase.OnRowsRemoved(e)
            If _cm IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex <> _cm.Position Then _cm.Position = CurrentCell.RowIndex
        End Sub

        Private Sub RaisePost()
            Dim k As Integer = _post, item As Object = _postItem, target As Object = _postTo
            _post = 0 : _postItem = Nothing : _postTo = Nothing
            If k = 0 Then Return
            If TypeOf item Is IEditableObject Then CType(item, IEditableObject).EndEdit()
            If k = 1 Then
                ResyncAdded()
                RaiseEvent RecordAdded(Me, EventArgs.Empty)
            Else
                RaiseEvent RecordUpdated(Me, EventArgs.Empty)
            End If
            Dim tick As Integer = _postTick
            _postTick = -1
            For i As Integer = 0 To RowCount - 1
                If RowKey(ItemAt(i)) Is target Then
                    ' The grid keeps its column when the record moves: it is put on the pressed one first, so that nothing scrolls before the release.
                    If CurrentCellAddress.Y >= 0 AndAlso _postCol >= 0 AndAlso _postCol < MyBase.ColumnCount AndAlso MyBase.Columns(_postCol).Visible Then MyBase.CurrentCell = MyBase.Rows(CurrentCellAddress.Y).Cells(_postCol)
                    MoveTo(i)
                    If tick >= 0 AndAlso CurrentCellAddress.Y = i Then MyBase.CurrentCell = MyBase.Rows(i).Cells(tick) : OnCellContentClick(New DataGridViewCellEventArgs(tick, i))
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>Mono's DataView reports a committed new row as added a second time; refreshing puts the view's rows right again.</summary>
        Private Sub ResyncAdded()
            If _cm IsNot Nothing AndAlso Not IsDropDown Then _cm.Refresh()
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            If IsCurrentCellInEditMode Then CancelEdit()
        End Sub
#End Region
    End Class

    ''' <summary>A drop-down list of a grid (also the list behind a MultiColumnCombo). It is a grid that is never shown, with its own BindingContext; its current record is the chosen one.</summary>
    Public Class GridEXDropDown
        Inherits GridEX
        Friend ParentGrid As GridEX
        Public Sub New()
            BindingContext = New BindingContext()
            RootTable.Columns.AutoAdd = True
            AddHandler DataChanged, Sub(s, e) If ParentGrid IsNot Nothing Then ParentGrid.Invalidate()
        End Sub
        Friend Overrides ReadOnly Property IsDropDown As Boolean
            Get
                Return True
            End Get
        End Property
        Private _display As String = "", _value As String = ""
        Public Property Key As String
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(ByVal v As String)
                _display = If(v, "") : RaiseDataChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(ByVal v As String)
                _value = If(v, "") : RaiseDataChanged()
            End Set
        End Property
        Public ReadOnly Property Columns As GridEXColumnCollection
            Get
                Return RootTable.Columns
            End Get
        End Property

        Friend Sub LoadLayout(ByVal n As XmlNode)
            Util.LoadColumns(RootTable, n.SelectSingleNode("RootTable"))
            AutoCols = RootTable.Columns.Count = 0
            If Util.Txt(n, "Key") IsNot Nothing Then Key = Util.Txt(n, "Key")
            DisplayMember = If(Util.Txt(n, "DisplayMember"), DisplayMember)
            ValueMember = If(Util.Txt(n, "ValueMember"), ValueMember)
        End Sub

        Friend Overrides Sub ApplyLayout(ByVal xml As String)
            If String.IsNullOrEmpty(xml) Then Return
            Dim doc As New XmlDocument
            doc.LoadXml(xml)
            LoadLayout(doc.DocumentElement)
        End Sub

        ''' <summary>A column key names its data member; anything else is taken as a field name.</summary>
        Private Function ColumnFor(ByVal member As String) As GridEXColumn
            For Each c As GridEXColumn In RootTable.Columns
                If String.Equals(c.Key, member, StringComparison.OrdinalIgnoreCase) AndAlso c.DataMember <> "" Then Return c
            Next
            If RootTable.Columns.Count > 0 AndAlso member = "" Then Return RootTable.Columns(0)
            Return New GridEXColumn With {.DataMember = member}
        End Function

        Friend Function TextAt(ByVal i As Integer) As Object
            Return ValueOf(ItemAt(i), ColumnFor(DisplayMember))
        End Function
        Friend Function ValueAt(ByVal i As Integer) As Object
            Return ValueOf(ItemAt(i), ColumnFor(If(ValueMember <> "", ValueMember, DisplayMember)))
        End Function
        Friend Function IndexOfValue(ByVal v As Object) As Integer
            If Util.IsEmpty(v) Then Return -1
            For i As Integer = 0 To RecordCount - 1
                If Util.Compare(ValueAt(i), v) = 0 Then Return i
            Next
            Return -1
        End Function
        Friend Function DisplayFor(ByVal v As Object) As Object
            Dim i As Integer = IndexOfValue(v)
            Return If(i < 0, Nothing, TextAt(i))
        End Function
    End Class

    ''' <summary>Prints the grid's visible columns and records as a plain table, with the page header and footer texts.</summary>
    Public Class GridEXPrintDocument
        Inherits PrintDocument
        Private _next As Integer
        Public Property GridEX As GridEX
        Public Property PageHeaderLeft As String = ""
        Public Property PageHeaderCenter As String = ""
        Public Property PageHeaderRight As String = ""
        Public Property PageFooterLeft As String = ""
        Public Property PageFooterCenter As String = ""
        Public Property PageFooterRight As String = ""
        Public Property CardColumnsPerPage As Integer
        Public Property ExpandFarColumn As Boolean
        Public Property FitColumns As FitColumnsMode
        Public Property PrintBackgroundImage As Boolean
        Public Property PrintCollapsedRows As Boolean
        Public Property PrintHierarchical As Boolean

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            _next = 0
        End Sub

        Private Shared Sub Band(ByVal g As Graphics, ByVal f As Font, ByVal r As RectangleF, ByVal l As String, ByVal c As String, ByVal rt As String)
            Dim al() As StringAlignment = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
            Dim t() As String = {l, c, rt}
            For i As Integer = 0 To 2
                Using sf As New StringFormat With {.Alignment = al(i)}
                    g.DrawString(t(i), f, Brushes.Black, r, sf)
                End Using
            Next
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim g As Graphics = e.Graphics, m As Rectangle = e.MarginBounds
            Dim f As Font = If(GridEX Is Nothing, SystemFonts.DefaultFont, GridEX.Font)
            Dim h As Single = f.GetHeight(g) + 4
            Band(g, f, New RectangleF(m.Left, m.Top, m.Width, h), PageHeaderLeft, PageHeaderCenter, PageHeaderRight)
            Band(g, f, New RectangleF(m.Left, m.Bottom - h, m.Width, h), PageFooterLeft, PageFooterCenter, PageFooterRight)
            e.HasMorePages = False
            If GridEX Is Nothing Then Return
            Dim cols As New List(Of GridEXColumn)
            For Each c As GridEXColumn In GridEX.RootTable.Columns
                If c.Visible Then cols.Add(c)
            Next
            cols.Sort(Function(a, b) If(a.GridCol Is Nothing OrElse b.GridCol Is Nothing, 0, a.GridCol.Index.CompareTo(b.GridCol.Index)))
            Dim y As Single = m.Top + h * 2
            Dim line = Sub(texts As Func(Of GridEXColumn, String), ft As Font)
                           Dim x As Single = m.Left
                           For Each c As GridEXColumn In cols
                               Dim w As Single = Math.Max(c.Width, 20)
                               If x + w > m.Right Then w = m.Right - x
                               If w <= 0 Then Exit For
                               g.DrawString(texts(c), ft, Brushes.Black, New RectangleF(x, y, w, h))
                               x += w
                           Next
                           y += h
                       End Sub
            Using hf As New Font(f, FontStyle.Bold)
                line(Function(c) c.Caption, hf)
            End Using
            g.DrawLine(Pens.Black, m.Left, y, m.Right, y)
            While _next < GridEX.RecordCount AndAlso y + h < m.Bottom - h
                Dim i As Integer = _next
                line(Function(c) GridEX.CellText(i, c), f)
                _next += 1
            End While
            e.HasMorePages = _next < GridEX.RecordCount
        End Sub
    End Class
End Namespace

Namespace Janus.Windows.GridEX.EditControls
    ''' <summary>
    ''' A ComboBox listing the DisplayMember of its DropDownList's records. Value is the selected
    ''' record's ValueMember value (setting it selects the matching record; a value set before the
    ''' list is filled is selected when it arrives). Events: ValueChanged whenever Value changes (by
    ''' code or user), CloseUp after the list closes, plus the ComboBox's own (Click, TextChanged, DropDown).
    ''' </summary>
    Public Class MultiColumnCombo
        Inherits ComboBox
        Private ReadOnly _dd As New GridEXDropDown
        Private _value As Object, _filling As Boolean
        Private _layout As String, _designLayout As GridEXLayout

        Public Event ValueChanged As EventHandler
        Public Event CloseUp As EventHandler

        Public Sub New()
            AddHandler _dd.DataChanged, AddressOf Refill
            AddHandler DataBindings.CollectionChanged, AddressOf BindingAdded
        End Sub

        ''' <summary>An empty Value (Nothing) is written to a bound row as DBNull, so validating the combo (and closing its form) does not fail.</summary>
        Private Sub BindingAdded(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)
            Dim b As Binding = TryCast(e.Element, Binding)
            If e.Action = CollectionChangeAction.Add AndAlso b IsNot Nothing Then AddHandler b.Parse, Sub(o, a) If a.Value Is Nothing Then a.Value = DBNull.Value
        End Sub

        Public ReadOnly Property DropDownList As GridEXDropDown
            Get
                Return _dd
            End Get
        End Property
        Public ReadOnly Property ControlStyle As New GridEXControlStyle
        Public Property ImageVerticalAlignment As ImageVerticalAlignment
        Public Property LayoutData As String
            Get
                Return _layout
            End Get
            Set(ByVal v As String)
                _layout = v : _dd.ApplyLayout(v)
            End Set
        End Property
        Public Property DesignTimeLayout As GridEXLayout
            Get
                Return _designLayout
            End Get
            Set(ByVal v As GridEXLayout)
                _designLayout = v
                If v IsNot Nothing Then _dd.ApplyLayout(v.LayoutString)
            End Set
        End Property
        Public Shadows Property DataSource As Object
            Get
                Return _dd.DataSource
            End Get
            Set(ByVal v As Object)
                _dd.DataSource = v
            End Set
        End Property
        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            _dd.SetDataBinding(dataSource, dataMember)
        End Sub
        Public Shadows Property DisplayMember As String
            Get
                Return _dd.DisplayMember
            End Get
            Set(ByVal v As String)
                _dd.DisplayMember = v
                ' A list with no layout has no columns until it is bound; give it its display column, as App.SetCtrl reads the last one.
                If _dd.AutoCols AndAlso _dd.RootTable.Columns.Count = 0 AndAlso Not String.IsNullOrEmpty(v) Then _dd.RootTable.Columns.Add(New GridEXColumn With {.Key = v, .DataMember = v})
            End Set
        End Property
        Public Shadows Property ValueMember As String
            Get
                Return _dd.ValueMember
            End Get
            Set(ByVal v As String)
                _dd.ValueMember = v
            End Set
        End Property

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal v As Object)
                If TypeOf v Is DBNull Then v = Nothing
                Dim changed As Boolean = Not SameValue(v, _value)
                _value = v
                ShowValue()
                If changed Then OnValueChanged()
            End Set
        End Property

        Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If Util.IsEmpty(a) OrElse Util.IsEmpty(b) Then Return Util.IsEmpty(a) = Util.IsEmpty(b)
            Return Util.Compare(a, b) = 0
        End Function

        Private Sub OnValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Selects the record holding Value (none if absent) without raising ValueChanged.</summary>
        Private Sub ShowValue()
            _filling = True
            Try
                Dim i As Integer = _dd.IndexOfValue(_value)
                If i < Items.Count Then SelectedIndex = i
                If i < 0 Then MyBase.Text = ""
                _dd.Row = i
            Finally
                _filling = False
            End Try
        End Sub

        Private Sub Refill(ByVal sender As Object, ByVal e As EventArgs)
            _filling = True
            Try
                BeginUpdate()
                Items.Clear()
                For i As Integer = 0 To _dd.RecordCount - 1
                    Items.Add(CStr(_dd.TextAt(i) & ""))
                Next
                EndUpdate()
            Finally
                _filling = False
            End Try
            ShowValue()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _filling Then Return
            _dd.Row = SelectedIndex
            Dim v As Object = If(SelectedIndex < 0, Nothing, _dd.ValueAt(SelectedIndex))
            If SameValue(v, _value) Then Return
            _value = v
            OnValueChanged()
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal v As String)
                Dim i As Integer = If(String.IsNullOrEmpty(v), -1, FindStringExact(v))
                If i >= 0 Then SelectedIndex = i : Return
                If SelectedIndex <> -1 Then SelectedIndex = -1
                If String.IsNullOrEmpty(v) AndAlso Not Util.IsEmpty(_value) Then _value = Nothing : OnValueChanged()
                MyBase.Text = v
            End Set
        End Property

        ''' <summary>Typing a record's exact display text selects it; clearing the text clears Value.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If _filling OrElse Not Focused Then Return
            Dim i As Integer = If(MyBase.Text = "", -1, FindStringExact(MyBase.Text))
            If i >= 0 AndAlso i <> SelectedIndex Then
                SelectedIndex = i
            ElseIf MyBase.Text = "" AndAlso Not Util.IsEmpty(_value) Then
                _value = Nothing : OnValueChanged()
            End If
        End Sub

        Protected Overrides Sub OnDropDownClosed(ByVal e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent CloseUp(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace Janus.Windows.CalendarCombo
    Public Enum DateFormat
        [Short]
        [Long]
        TimeOnly
        Custom
    End Enum

    Public Class CalendarDropDown
        Public Property Enabled As Boolean = True
        Public Property HeaderFont As Font
        Public Property Location As Point
        Public Property Name As String
        Public Property Size As Size
        Public Property TabIndex As Integer
        Public Property Text As String
    End Class

    ''' <summary>
    ''' A DateTimePicker with a null state (IsNullDate; shown blank, Text "" or the format's
    ''' separators only, BindableValue DBNull). ValueChanged/BindableValueChanged are raised for
    ''' changes made once the control is created (not while the designer sets it up) and when the
    ''' user picks a date; CloseUp when the drop-down calendar closes (a blank picker then takes the
    ''' date shown in it), Click is the picker's own.
    ''' </summary>
    Public Class CalendarCombo
        Inherits DateTimePicker
        Private _fmt As DateFormat = DateFormat.Short, _custom As String = "", _null As Boolean, _asTime As Boolean, _dropped As Boolean

        Public Event BindableValueChanged As EventHandler

        Public Sub New()
            ApplyFormat()
            AddHandler DropDown, Sub() _dropped = True
        End Sub

        Public ReadOnly Property DropDownCalendar As New CalendarDropDown
        Public Property Nullable As Boolean
        Public Property ShowNullButton As Boolean
        Public Property ShowTodayButton As Boolean
        Public Property ShowDropDown As Boolean = True

        Public Property DateFormat As DateFormat
            Get
                Return _fmt
            End Get
            Set(ByVal v As DateFormat)
                _fmt = v : ApplyFormat()
            End Set
        End Property
        Public Shadows Property CustomFormat As String
            Get
                Return _custom
            End Get
            Set(ByVal v As String)
                _custom = If(v, "") : ApplyFormat()
            End Set
        End Property
        Public Property IsNullDate As Boolean
            Get
                Return _null
            End Get
            Set(ByVal v As Boolean)
                If v = _null Then Return
                _null = v : ApplyFormat()
                ' Leaving the blank state, a picker gives no finer time than its format shows (Mono's keeps the clock time it was made at):
                ' the date alone when it shows no time, whole minutes when it shows no seconds.
                Dim f As String = MyBase.CustomFormat, t As Date = MyBase.Value
                t = If(f.IndexOfAny("Hhms".ToCharArray()) < 0, t.Date, If(f.Contains("s"), t, t.Date.AddMinutes(Math.Floor(t.TimeOfDay.TotalMinutes))))
                If Not v AndAlso MyBase.Value <> t Then MyBase.Value = t Else OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Always a custom format: a change of Format recreates the window under Mono, and a bound picker then takes the data source's value back (a null date could not be set).</summary>
        Private Sub ApplyFormat()
            Dim p As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            If MyBase.Format <> DateTimePickerFormat.Custom Then MyBase.Format = DateTimePickerFormat.Custom
            If _null Then
                MyBase.CustomFormat = " "
            ElseIf _fmt = DateFormat.Custom AndAlso _custom <> "" Then
                MyBase.CustomFormat = _custom
            Else
                MyBase.CustomFormat = If(_fmt = DateFormat.Long, p.LongDatePattern, If(_fmt = DateFormat.TimeOnly, p.LongTimePattern, p.ShortDatePattern))
            End If
            Invalidate() ' Mono repaints a picker on a change of value, not of format
        End Sub

        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(ByVal v As Date)
                If v < MinDate Then v = MinDate
                If v > MaxDate Then v = MaxDate
                Dim wasNull As Boolean = _null
                _null = False : ApplyFormat()
                If MyBase.Value <> v Then MyBase.Value = v Else If wasNull Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Value, or DBNull when null; takes dates, date text, times of day (TimeSpan, given back as TimeSpan) and DBNull/Nothing.</summary>
        Public Property BindableValue As Object
            Get
                If _null Then Return DBNull.Value
                Return If(_asTime, CObj(MyBase.Value.TimeOfDay), CObj(MyBase.Value))
            End Get
            Set(ByVal v As Object)
                _asTime = TypeOf v Is TimeSpan
                If Janus.Windows.GridEX.Util.IsEmpty(v) Then
                    IsNullDate = True
                ElseIf _asTime Then
                    Value = New Date(2000, 1, 1).Add(CType(v, TimeSpan))
                Else
                    Value = CDate(v)
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If Not _null Then Return MyBase.Text
                Return If(_fmt = DateFormat.Custom, System.Text.RegularExpressions.Regex.Replace(_custom, "[A-Za-z]", " "), "")
            End Get
            Set(ByVal v As String)
                If String.IsNullOrEmpty(v) OrElse v.Trim() = "" Then
                    IsNullDate = True
                ElseIf IsDate(v) Then
                    Value = CDate(v)
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            If Not IsHandleCreated Then Return
            MyBase.OnValueChanged(e)
            RaiseEvent BindableValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnCloseUp(ByVal e As EventArgs)
            If _null Then IsNullDate = False
            MyBase.OnCloseUp(e)
        End Sub

        ''' <summary>
        ''' Mono's picker never raises CloseUp: its calendar, once closed, gives the focus back to the picker,
        ''' and that raises it here. Other focus selects the first part of the date (as the Right key does),
        ''' since Mono's keys and up-down buttons change only a selected part and it selects none.
        ''' </summary>
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If _dropped Then _dropped = False : OnCloseUp(EventArgs.Empty) Else MyBase.OnKeyDown(New KeyEventArgs(Keys.Right))
        End Sub

        ''' <summary>Up or Down on a blank picker shows its date, for the keys to change.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If _null AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then IsNullDate = False
            MyBase.OnKeyDown(e)
        End Sub
    End Class

End Namespace

Namespace Janus.Windows.ButtonBar
    Public Enum OwnerDrawnArea
        None
    End Enum
    Public Enum ThemedArea
        All
    End Enum

    Public Class ButtonBarGroup
        Friend ReadOnly Header As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ControlDark, .ForeColor = SystemColors.ControlLightLight}
        Public Property Key As String
        Public Property Container As Boolean
        Public Property ContainerControl As Control
        Public Property Text As String
            Get
                Return Header.Text
            End Get
            Set(ByVal v As String)
                Header.Text = v
            End Set
        End Property
    End Class

    Public Class ButtonBarContainerControl
        Inherits Panel
    End Class

    ''' <summary>A panel showing each group as a caption with its container control below.</summary>
    Public Class ButtonBar
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Groups As New List(Of ButtonBarGroup)
        Public Property OwnerDrawnArea As OwnerDrawnArea
        Public Property ThemedAreas As ThemedArea

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each g As ButtonBarGroup In Groups
                If g.ContainerControl IsNot Nothing Then g.ContainerControl.Dock = DockStyle.Fill
                Controls.Add(g.Header)
            Next
        End Sub
    End Class
End Namespace
