' Stand-in for Infragistics' grid family (namespace Infragistics.Win.UltraWinGrid): the layout,
' bands, columns, rows, cells and selection that UltraGrid and UltraCombo share. Rows stand for the
' data rows of the bound DataView; their order follows the view's when the list is bound, rows
' are added or deleted, a value changed elsewhere (another grid, the table) moves a row, or
' UpdateData or DataBind is called. A value written through the grid's own cells leaves its rows
' in place, so a loop that renumbers rows by index sees them stay where they are.

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default]
        No
        Yes
    End Enum

    Public Enum AllowColMoving
        [Default]
        NotAllowed
        WithinBand
        WithinGroup
    End Enum

    Public Enum AllowColSizing
        [Default]
        None
        Free
        Synchronized
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
    End Enum

    Public Enum CellClickAction
        [Default]
        CellSelect
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        None
        AllRowsInBand
    End Enum

    Public Enum ColumnSizingArea
        [Default]
        HeadersOnly
    End Enum

    Public Enum HeaderClickAction
        [Default]
        [Select]
        SortSingle
        SortMulti
        ExternalSortSingle
    End Enum

    Public Enum RowConnectorStyle
        [Default]
        None
    End Enum

    Public Enum RowScrollAction
        LineUp
        LineDown
    End Enum

    Public Enum RowSizing
        [Default]
        Fixed
        AutoFixed
        AutoFree
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
        Extended
        SingleAutoDrag
        ExtendedAutoDrag
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum TabNavigation
        NextCell
        NextControl
    End Enum

    Public Enum TipStyle
        [Default]
        Show
        Hide
    End Enum

    Public Enum UpdateMode
        OnRowChange
        OnCellChange
        OnUpdate
        OnCellChangeOrLostFocus
        OnRowChangeOrLostFocus
    End Enum

    Public Enum ViewStyle
        MultiBand
        SingleBand
    End Enum

    Public Enum UltraComboStyle
        DropDown
        DropDownList
    End Enum

    ''' <summary>Settings of a grid's rows, headers and selection.</summary>
    Public Class UltraGridOverride
        Friend Event Changed As EventHandler

        Private ReadOnly header, row, selectedRow As AppearanceSlot

        Public Sub New()
            header = New AppearanceSlot(AddressOf Notify)
            row = New AppearanceSlot(AddressOf Notify)
            selectedRow = New AppearanceSlot(AddressOf Notify)
        End Sub

        Private Sub Notify()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property HeaderAppearance() As Appearance
            Get
                Return header.Value
            End Get
            Set(ByVal value As Appearance)
                header.Value = value
            End Set
        End Property

        Public Property RowAppearance() As Appearance
            Get
                Return row.Value
            End Get
            Set(ByVal value As Appearance)
                row.Value = value
            End Set
        End Property

        Public Property SelectedRowAppearance() As Appearance
            Get
                Return selectedRow.Value
            End Get
            Set(ByVal value As Appearance)
                selectedRow.Value = value
            End Set
        End Property

        Public Property HeaderClickAction() As HeaderClickAction
        Public Property SelectTypeRow() As SelectType
        Public Property AllowAddNew() As AllowAddNew
        Public Property AllowDelete() As DefaultableBoolean
        Public Property AllowUpdate() As DefaultableBoolean
        Public Property CellClickAction() As CellClickAction
        Public Property ActiveCellAppearance() As Appearance = New Appearance
        Public Property ActiveRowAppearance() As Appearance = New Appearance
        Public Property AllowColMoving() As AllowColMoving
        Public Property AllowColSizing() As AllowColSizing
        Public Property AllowRowFiltering() As DefaultableBoolean
        Public Property BorderStyleCell() As UIElementBorderStyle
        Public Property BorderStyleRow() As UIElementBorderStyle
        Public Property CardAreaAppearance() As Appearance = New Appearance
        Public Property CellPadding() As Integer
        Public Property ColumnAutoSizeMode() As ColumnAutoSizeMode
        Public Property ColumnSizingArea() As ColumnSizingArea
        Public Property GroupByRowAppearance() As Appearance = New Appearance
        Public Property RowAlternateAppearance() As Appearance = New Appearance
        Public Property RowSelectorAppearance() As Appearance = New Appearance
        Public Property RowSelectors() As DefaultableBoolean
        Public Property RowSizing() As RowSizing
        Public Property SelectTypeCell() As SelectType
        Public Property SelectTypeCol() As SelectType
        Public Property TemplateAddRowAppearance() As Appearance = New Appearance
        Public Property TipStyleCell() As TipStyle
        Public Property TipStyleHeader() As TipStyle
    End Class

    Public Class GroupByBox
        Public Property Appearance() As Appearance = New Appearance
        Public Property BandLabelAppearance() As Appearance = New Appearance
        Public Property BorderStyle() As UIElementBorderStyle
        Public Property PromptAppearance() As Appearance = New Appearance
    End Class

    ''' <summary>The layout of a grid: its bands, its overall look and its row settings.</summary>
    Public Class UltraGridLayout
        Friend Event Changed As EventHandler

        Private ReadOnly appearanceSlot As AppearanceSlot
        Private WithEvents overrideValue As New UltraGridOverride
        Private ReadOnly bandsValue As New BandsCollection
        Private ReadOnly owner As UltraGrid

        Friend Sub New(ByVal owner As UltraGrid)
            Me.owner = owner
            appearanceSlot = New AppearanceSlot(AddressOf Notify)
        End Sub

        Private Sub Notify()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Sub overrideValue_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles overrideValue.Changed
            Notify()
        End Sub

        Public Property Appearance() As Appearance
            Get
                Return appearanceSlot.Value
            End Get
            Set(ByVal value As Appearance)
                appearanceSlot.Value = value
            End Set
        End Property

        Public ReadOnly Property Override() As UltraGridOverride
            Get
                Return overrideValue
            End Get
        End Property

        Public ReadOnly Property Bands() As BandsCollection
            Get
                Return bandsValue
            End Get
        End Property

        Public ReadOnly Property BandsSerializer() As BandsCollection
            Get
                Return bandsValue
            End Get
        End Property

        Public ReadOnly Property UIElement() As UltraGridUIElement
            Get
                Return New UltraGridUIElement(owner)
            End Get
        End Property

        Public Property AutoFitStyle() As AutoFitStyle
        Public Property BorderStyle() As UIElementBorderStyle
        Public Property CaptionVisible() As DefaultableBoolean
        Public ReadOnly Property GroupByBox() As New GroupByBox
        Public Property MaxColScrollRegions() As Integer
        Public Property MaxRowScrollRegions() As Integer
        Public Property RowConnectorColor() As Color
        Public Property RowConnectorStyle() As RowConnectorStyle
        Public Property ScrollBarLook() As UltraWinScrollBar.ScrollBarLook = New UltraWinScrollBar.ScrollBarLook
        Public Property ScrollBounds() As ScrollBounds
        Public Property ScrollStyle() As ScrollStyle
        Public Property TabNavigation() As TabNavigation
        Public Property ViewStyle() As ViewStyle
    End Class

    ''' <summary>The bands of a layout; band 0 exists from the start, and Add (the designer's) replaces it.</summary>
    Public Class BandsCollection
        Friend Event BandReplaced As EventHandler
        Private ReadOnly list As New List(Of UltraGridBand) From {New UltraGridBand("Band 0", -1)}

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                Return list(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Sub Add(ByVal band As UltraGridBand)
            list(0) = band
            RaiseEvent BandReplaced(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class UltraGridBand
        Friend Event LayoutChanged As EventHandler

        Private ReadOnly keyValue As String
        Private ReadOnly columnsValue As ColumnsCollection
        Private headersVisible As Boolean = True

        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            keyValue = key
            columnsValue = New ColumnsCollection(Me)
        End Sub

        Public ReadOnly Property Key() As String
            Get
                Return keyValue
            End Get
        End Property

        Public ReadOnly Property Columns() As ColumnsCollection
            Get
                Return columnsValue
            End Get
        End Property

        Public Property ColHeadersVisible() As Boolean
            Get
                Return headersVisible
            End Get
            Set(ByVal value As Boolean)
                headersVisible = value
                OnLayoutChanged()
            End Set
        End Property

        Public ReadOnly Property Override() As New UltraGridOverride
        Public ReadOnly Property SortedColumns() As New SortedColumnsCollection

        Friend Sub OnLayoutChanged()
            RaiseEvent LayoutChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)

        Private ReadOnly band As UltraGridBand
        Private ReadOnly list As New List(Of UltraGridColumn)

        Friend Sub New(ByVal band As UltraGridBand)
            Me.band = band
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Dim column As UltraGridColumn = Find(key)
                If column Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return column
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return list(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return list.Count
            End Get
        End Property

        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return list.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Sub AddRange(ByVal columns As Object())
            For Each column As UltraGridColumn In columns
                Add(column)
            Next
        End Sub

        Friend Sub Add(ByVal column As UltraGridColumn)
            column.Band = band
            list.Add(column)
            band.OnLayoutChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly column As UltraGridColumn
        Private captionValue As String
        Private visiblePositionValue As Integer

        Friend Sub New(ByVal column As UltraGridColumn)
            Me.column = column
        End Sub

        ''' <summary>The column's key unless set.</summary>
        Public Property Caption() As String
            Get
                Return If(captionValue, column.Key)
            End Get
            Set(ByVal value As String)
                captionValue = value
                column.OnChanged()
            End Set
        End Property

        Public Property VisiblePosition() As Integer
            Get
                Return visiblePositionValue
            End Get
            Set(ByVal value As Integer)
                visiblePositionValue = value
                column.OnChanged()
            End Set
        End Property

        Public Property Appearance() As Appearance = New Appearance
    End Class

    Public Class RowLayoutColumnInfo
        Public Property PreferredCellSize() As Size
    End Class

    Public Class UltraGridColumn
        Private ReadOnly keyValue As String
        Private ReadOnly headerValue As ColumnHeader
        Private hiddenValue As Boolean
        Private widthValue As Integer = 100
        Private formatValue As String = ""
        Friend Band As UltraGridBand
        ''' <summary>Reads the width the user gave the column on screen, where it is shown.</summary>
        Friend ShownWidth As Func(Of Integer)

        Public Sub New(ByVal key As String)
            keyValue = key
            headerValue = New ColumnHeader(Me)
        End Sub

        Public Sub New(ByVal key As String, ByVal index As Integer)
            Me.New(key)
        End Sub

        Public ReadOnly Property Key() As String
            Get
                Return keyValue
            End Get
        End Property

        Public ReadOnly Property Header() As ColumnHeader
            Get
                Return headerValue
            End Get
        End Property

        Public Property Hidden() As Boolean
            Get
                Return hiddenValue
            End Get
            Set(ByVal value As Boolean)
                hiddenValue = value
                OnChanged()
            End Set
        End Property

        Public Property Width() As Integer
            Get
                If ShownWidth IsNot Nothing Then Return ShownWidth()
                Return widthValue
            End Get
            Set(ByVal value As Integer)
                widthValue = value
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property SetWidth() As Integer
            Get
                Return widthValue
            End Get
        End Property

        Public Property Format() As String
            Get
                Return formatValue
            End Get
            Set(ByVal value As String)
                formatValue = value
                OnChanged()
            End Set
        End Property

        Public Property SortIndicator() As SortIndicator
        Public Property AutoCompleteMode() As AutoCompleteMode
        Public Property CellAppearance() As Appearance = New Appearance
        Public Property DataType() As Type = GetType(String)
        Public Property MaskInput() As String
        Public Property MaxWidth() As Integer
        Public Property MinWidth() As Integer
        Public ReadOnly Property RowLayoutColumnInfo() As New RowLayoutColumnInfo

        Friend Sub OnChanged()
            If Band IsNot Nothing Then Band.OnLayoutChanged()
        End Sub
    End Class

    Public Class SortedColumnsCollection
        Friend ReadOnly List As New List(Of UltraGridColumn)

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The rows of a grid or combo over its bound DataView, with the selection and the active row.
    ''' </summary>
    Friend Class RowList
        ''' <summary>The number or order of rows changed.</summary>
        Public Event RowsChanged As EventHandler
        ''' <summary>A value in a row changed.</summary>
        Public Event ValuesChanged As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event ActiveRowChanged As EventHandler

        Public ReadOnly Rows As New List(Of UltraGridRow)
        Public ReadOnly Selected As New List(Of UltraGridRow)
        Private ReadOnly byDataRow As New Dictionary(Of DataRow, UltraGridRow)
        Private WithEvents view As DataView
        Private dirty As Boolean
        Private activeRowValue As UltraGridRow
        ''' <summary>Set while a cell of this grid writes its value to the data row.</summary>
        Friend Editing As Boolean
        Public Band As UltraGridBand

        ''' <summary>The bound DataView, or Nothing.</summary>
        Public ReadOnly Property BoundView() As DataView
            Get
                Return view
            End Get
        End Property

        Public ReadOnly Property Table() As DataTable
            Get
                Return If(view Is Nothing, Nothing, view.Table)
            End Get
        End Property

        ''' <summary>A DataView, or a DataTable (its default view), or Nothing.</summary>
        Public Sub SetSource(ByVal source As Object)
            If TypeOf source Is DataTable Then source = DirectCast(source, DataTable).DefaultView
            ' Any source other than a DataView or a DataTable leaves the list unbound with no
            ' rows, whereas UltraGrid binds to any IList or IListSource, such as a DataSet or a
            ' list of objects.
            view = TryCast(source, DataView)
            If view IsNot Nothing Then
                For Each dataColumn As DataColumn In view.Table.Columns
                    Dim column As UltraGridColumn = Band.Columns.Find(dataColumn.ColumnName)
                    If column Is Nothing Then
                        Band.Columns.Add(New UltraGridColumn(dataColumn.ColumnName) With {.DataType = dataColumn.DataType})
                    Else
                        column.DataType = dataColumn.DataType
                    End If
                Next
            End If
            Resync()
        End Sub

        ''' <summary>Takes the order and rows of the view now.</summary>
        Public Sub Resync()
            dirty = False
            Dim present As New HashSet(Of DataRow)
            Rows.Clear()
            If view IsNot Nothing Then
                For Each item As DataRowView In view
                    Dim gridRow As UltraGridRow = Nothing
                    If Not byDataRow.TryGetValue(item.Row, gridRow) Then
                        gridRow = New UltraGridRow(Me, item.Row)
                        byDataRow(item.Row) = gridRow
                    End If
                    gridRow.IndexValue = Rows.Count
                    Rows.Add(gridRow)
                    present.Add(item.Row)
                Next
            End If
            For Each gone In byDataRow.Keys.Where(Function(r) Not present.Contains(r)).ToList()
                byDataRow(gone).IndexValue = -1
                byDataRow.Remove(gone)
            Next
            Dim before As Integer = Selected.Count
            Selected.RemoveAll(Function(r) r.IndexValue < 0)
            If activeRowValue IsNot Nothing AndAlso activeRowValue.IndexValue < 0 Then ActiveRow = Nothing
            RaiseEvent RowsChanged(Me, EventArgs.Empty)
            If Selected.Count <> before Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub EnsureSynced()
            If dirty Then Resync()
        End Sub

        ''' <summary>Puts the rows in another order (a sort the grid makes itself).</summary>
        Public Sub Reorder(ByVal ordered As IEnumerable(Of UltraGridRow))
            Dim list As List(Of UltraGridRow) = ordered.ToList()
            Rows.Clear()
            Rows.AddRange(list)
            For i As Integer = 0 To Rows.Count - 1
                Rows(i).IndexValue = i
            Next
            RaiseEvent RowsChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub view_ListChanged(ByVal sender As Object, ByVal e As ComponentModel.ListChangedEventArgs) Handles view.ListChanged
            Dim type As ComponentModel.ListChangedType = e.ListChangedType
            ' A row that a value written through this grid's own cells moves stays in place.
            If type = ComponentModel.ListChangedType.ItemMoved AndAlso Editing Then type = ComponentModel.ListChangedType.ItemChanged
            Select Case type
                Case ComponentModel.ListChangedType.ItemAdded, ComponentModel.ListChangedType.ItemDeleted, ComponentModel.ListChangedType.Reset, ComponentModel.ListChangedType.ItemMoved
                    If Not dirty Then
                        dirty = True
                        RaiseEvent RowsChanged(Me, EventArgs.Empty)
                    End If
                Case Else
                    RaiseEvent ValuesChanged(Me, EventArgs.Empty)
            End Select
        End Sub

        Public Property ActiveRow() As UltraGridRow
            Get
                Return activeRowValue
            End Get
            Set(ByVal value As UltraGridRow)
                If value Is activeRowValue Then Return
                activeRowValue = value
                RaiseEvent ActiveRowChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub SetSelected(ByVal row As UltraGridRow, ByVal value As Boolean)
            If value = Selected.Contains(row) Then Return
            If value Then Selected.Add(row) Else Selected.Remove(row)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Makes these rows the selection.</summary>
        Public Sub SelectOnly(ByVal rows As IEnumerable(Of UltraGridRow))
            Dim wanted As List(Of UltraGridRow) = rows.ToList()
            If wanted.SequenceEqual(Selected) Then Return
            Selected.Clear()
            Selected.AddRange(wanted)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Owner As RowList
        Friend ReadOnly DataRow As DataRow
        Friend IndexValue As Integer
        Private ReadOnly cellsValue As CellsCollection

        Friend Sub New(ByVal owner As RowList, ByVal dataRow As DataRow)
            Me.Owner = owner
            Me.DataRow = dataRow
            cellsValue = New CellsCollection(Me)
        End Sub

        ''' <summary>The row's place in the grid now; -1 once it has left the grid.</summary>
        Public ReadOnly Property Index() As Integer
            Get
                Owner.EnsureSynced()
                Return IndexValue
            End Get
        End Property

        Public ReadOnly Property Cells() As CellsCollection
            Get
                Return cellsValue
            End Get
        End Property

        Public Property Selected() As Boolean
            Get
                Return Owner.Selected.Contains(Me)
            End Get
            Set(ByVal value As Boolean)
                Owner.SetSelected(Me, value)
            End Set
        End Property

        Public Sub Activate()
            Owner.ActiveRow = Me
        End Sub

        Public Property Activated() As Boolean
            Get
                Return Owner.ActiveRow Is Me
            End Get
            Set(ByVal value As Boolean)
                If value Then Activate()
            End Set
        End Property

        ''' <summary>Deletes the data row, without asking.</summary>
        Public Function Delete(ByVal displayPrompt As Boolean) As Boolean
            ' displayPrompt is ignored and True is always returned, whereas UltraGrid asks the
            ' user to confirm first when displayPrompt is True. The data row is deleted at once,
            ' and the view's ItemDeleted change makes the rows renumber the next time they are
            ' read.
            DataRow.Delete()
            Return True
        End Function
    End Class

    ''' <summary>
    ''' The cells of a row: by column key, or by the ordinal of the bound table's column. Values are
    ''' read from and written to the data row; a designer column the data lacks keeps its own.
    ''' </summary>
    Public Class CellsCollection
        Private ReadOnly row As UltraGridRow
        Private ReadOnly unbound As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal row As UltraGridRow)
            Me.row = row
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridCell
            Get
                Dim column As UltraGridColumn = row.Owner.Band.Columns(key)
                Return New UltraGridCell(Me, column)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridCell
            Get
                Return Item(row.DataRow.Table.Columns(index).ColumnName)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Only the bound table's columns are counted, so a designer column that the data
                ' lacks is left out and cannot be reached by index, whereas in UltraGrid the cells
                ' cover every column of the band.
                Return row.DataRow.Table.Columns.Count
            End Get
        End Property

        Friend Property Value(ByVal key As String) As Object
            Get
                If row.DataRow.Table.Columns.Contains(key) Then Return row.DataRow(key)
                Dim v As Object = Nothing
                unbound.TryGetValue(key, v)
                Return v
            End Get
            Set(ByVal v As Object)
                If row.DataRow.Table.Columns.Contains(key) Then
                    row.Owner.Editing = True
                    Try
                        row.DataRow(key) = If(v, DBNull.Value)
                    Finally
                        row.Owner.Editing = False
                    End Try
                Else
                    unbound(key) = v
                End If
            End Set
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly cells As CellsCollection
        Private ReadOnly columnValue As UltraGridColumn

        Friend Sub New(ByVal cells As CellsCollection, ByVal column As UltraGridColumn)
            Me.cells = cells
            columnValue = column
        End Sub

        Public ReadOnly Property Column() As UltraGridColumn
            Get
                Return columnValue
            End Get
        End Property

        Public Property Value() As Object
            Get
                Return cells.Value(columnValue.Key)
            End Get
            Set(ByVal v As Object)
                cells.Value(columnValue.Key) = v
            End Set
        End Property
    End Class

    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)

        Private ReadOnly list As RowList

        Friend Sub New(ByVal list As RowList)
            Me.list = list
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                list.EnsureSynced()
                Return list.Rows(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                list.EnsureSynced()
                Return list.Rows.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            list.EnsureSynced()
            Return list.Rows.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class SelectedRowsCollection
        Implements IEnumerable(Of UltraGridRow)

        Private ReadOnly list As RowList

        Friend Sub New(ByVal list As RowList)
            Me.list = list
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                list.EnsureSynced()
                Return list.Selected(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                list.EnsureSynced()
                Return list.Selected.Count
            End Get
        End Property

        Public Sub Clear()
            list.SelectOnly({})
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            list.EnsureSynced()
            Return list.Selected.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Selected
        Private ReadOnly rowsValue As SelectedRowsCollection

        Friend Sub New(ByVal list As RowList)
            rowsValue = New SelectedRowsCollection(list)
        End Sub

        Public ReadOnly Property Rows() As SelectedRowsCollection
            Get
                Return rowsValue
            End Get
        End Property
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row() As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            _Row = row
        End Sub
    End Class

    Public Class ClickCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell() As UltraGridCell

        Public Sub New(ByVal cell As UltraGridCell)
            _Cell = cell
        End Sub
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class BeforeSortChangeEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Band() As UltraGridBand

        Public Sub New(ByVal band As UltraGridBand)
            _Band = band
        End Sub
    End Class

    Public Class BandEventArgs
        Inherits EventArgs
        Public ReadOnly Property Band() As UltraGridBand

        Public Sub New(ByVal band As UltraGridBand)
            _Band = band
        End Sub
    End Class

    Public Class RowSelectedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row() As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            _Row = row
        End Sub
    End Class

End Namespace
