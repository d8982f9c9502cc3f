' Stand-in for Infragistics' UltraGrid (namespace Infragistics.Win.UltraWinGrid): a Windows Forms
' DataGridView in virtual mode that shows the rows of its RowList (see GridModel.vb). Selection is
' kept by row, made with the mouse and keys as SelectTypeRow asks; a header click sorts, or for
' ExternalSortSingle only reports the sort for the program to make.

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridUIElement
        Inherits UIElement

        Friend Sub New(ByVal grid As UltraGrid)
            MyBase.New(Nothing, Function(point) grid.RowAt(point))
        End Sub
    End Class

    Public Class RowScrollRegion
        Private ReadOnly grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
        End Sub

        Public Sub Scroll(ByVal action As RowScrollAction)
            ' Every action other than LineUp scrolls one row down in this stub, whereas
            ' Infragistics also scrolls by pages and to the top or bottom for its other
            ' RowScrollAction values.
            grid.ScrollBy(If(action = RowScrollAction.LineUp, -1, 1))
        End Sub

        Public Sub ScrollRowIntoView(ByVal row As UltraGridRow)
            If row IsNot Nothing Then grid.ShowRow(row.Index)
        End Sub
    End Class

    Public Class UltraGrid
        Inherits DataGridView
        Implements ISupportInitialize

        Public Event DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        Public Event ClickCell(ByVal sender As Object, ByVal e As ClickCellEventArgs)
        Public Event AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs)
        Public Event SelectionDrag(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event BeforeSortChange(ByVal sender As Object, ByVal e As BeforeSortChangeEventArgs)
        Public Event AfterSortChange(ByVal sender As Object, ByVal e As BandEventArgs)

        Private WithEvents list As New RowList
        Private WithEvents layout As UltraGridLayout
        Private WithEvents bands As BandsCollection
        Private WithEvents band As UltraGridBand
        Private ReadOnly selectedValue As Selected
        Private dataSourceValue As Object
        Private updating As Integer
        Private applyingColumns As Boolean
        Private syncPosted As Boolean
        Private pressedRow As UltraGridRow
        Private pressedAt As Point
        Private dragRaised As Boolean
        Private anchorRow As UltraGridRow
        Private settingCurrent As Boolean
        Private inMouseDown As Boolean

        Public Sub New()
            layout = New UltraGridLayout(Me)
            bands = layout.Bands
            band = bands(0)
            list.Band = band
            selectedValue = New Selected(list)
            VirtualMode = True
            Me.ReadOnly = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = True
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            RowHeadersVisible = False
            BorderStyle = Global.System.Windows.Forms.BorderStyle.None
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        End Sub

#Region "Binding and rows"

        Public Shadows Property DataSource() As Object
            Get
                Return dataSourceValue
            End Get
            Set(ByVal value As Object)
                dataSourceValue = value
                list.SetSource(value)
                ApplyColumns()
            End Set
        End Property

        Public Sub DataBind()
            list.SetSource(dataSourceValue)
            ApplyColumns()
        End Sub

        Public ReadOnly Property DisplayLayout() As UltraGridLayout
            Get
                Return layout
            End Get
        End Property

        Public Shadows ReadOnly Property Rows() As RowsCollection
            Get
                Return New RowsCollection(list)
            End Get
        End Property

        Public ReadOnly Property Selected() As Selected
            Get
                Return selectedValue
            End Get
        End Property

        Public Property UpdateMode() As UpdateMode
        Public Property UseFlatMode() As DefaultableBoolean

        ''' <summary>Cell values are written at once; this takes the bound view's row order.</summary>
        Public Sub UpdateData()
            list.Resync()
        End Sub

        ''' <summary>
        ''' In this stub displayPrompt is ignored and the selected rows are deleted without asking,
        ''' whereas Infragistics shows a confirmation prompt first when it is True.
        ''' </summary>
        Public Sub DeleteSelectedRows(ByVal displayPrompt As Boolean)
            For Each row As UltraGridRow In selectedValue.Rows
                row.Delete(False)
            Next
        End Sub

        Public Sub BeginUpdate()
            updating += 1
            SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            updating -= 1
            ResumeLayout()
            If updating = 0 Then SyncRows()
        End Sub

        Private Sub list_RowsChanged(ByVal sender As Object, ByVal e As EventArgs) Handles list.RowsChanged
            ' A change behind the grid is taken when the program next looks at the rows, or once
            ' the messages waiting now have run.
            If updating > 0 OrElse syncPosted Then Return
            If IsHandleCreated Then
                syncPosted = True
                BeginInvoke(New Action(AddressOf SyncRows))
            Else
                SyncRows()
            End If
        End Sub

        Private Sub SyncRows()
            syncPosted = False
            list.EnsureSynced()
            If MyBase.RowCount <> list.Rows.Count Then
                MyBase.RowCount = list.Rows.Count
            End If
            ShowActiveRow()
            Invalidate()
        End Sub

        Private Sub list_ValuesChanged(ByVal sender As Object, ByVal e As EventArgs) Handles list.ValuesChanged
            Invalidate()
        End Sub

        Private Sub list_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles list.SelectionChanged
            Invalidate()
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs)
        End Sub

        Protected Overrides Sub OnCellValueNeeded(ByVal e As DataGridViewCellValueEventArgs)
            If e.RowIndex < list.Rows.Count AndAlso list.Rows(e.RowIndex).IndexValue >= 0 Then
                Dim row As UltraGridRow = list.Rows(e.RowIndex)
                If row.DataRow.RowState <> DataRowState.Deleted AndAlso row.DataRow.RowState <> DataRowState.Detached Then
                    e.Value = row.Cells(Columns(e.ColumnIndex).Name).Value
                End If
            End If
            MyBase.OnCellValueNeeded(e)
        End Sub

        Friend Function RowAt(ByVal point As Point) As UltraGridRow
            list.EnsureSynced()
            Dim hit As HitTestInfo = HitTest(point.X, point.Y)
            If hit.RowIndex >= 0 AndAlso hit.RowIndex < list.Rows.Count Then Return list.Rows(hit.RowIndex)
            Return Nothing
        End Function

#End Region

#Region "Columns and look"

        Private Sub bands_BandReplaced(ByVal sender As Object, ByVal e As EventArgs) Handles bands.BandReplaced
            band = bands(0)
            list.Band = band
            ApplyColumns()
        End Sub

        Private Sub band_LayoutChanged(ByVal sender As Object, ByVal e As EventArgs) Handles band.LayoutChanged
            ApplyColumns()
        End Sub

        Private Sub layout_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles layout.Changed
            ApplyLook()
        End Sub

        ''' <summary>Shows the band's columns as they are set: order, caption, width, hidden, format.</summary>
        Private Sub ApplyColumns()
            If applyingColumns Then Return
            applyingColumns = True
            Try
                Dim ordered As List(Of UltraGridColumn) = band.Columns.OrderBy(Function(c) c.Header.VisiblePosition).ToList()
                If Columns.Count <> ordered.Count OrElse ordered.Any(Function(c) Not Columns.Contains(c.Key) OrElse
                        (TypeOf Columns(c.Key) Is DataGridViewCheckBoxColumn) <> (c.DataType Is GetType(Boolean))) Then
                    Columns.Clear()
                    For Each column As UltraGridColumn In ordered
                        Dim shown As DataGridViewColumn = If(column.DataType Is GetType(Boolean), New DataGridViewCheckBoxColumn, CType(New DataGridViewTextBoxColumn, DataGridViewColumn))
                        shown.Name = column.Key
                        shown.SortMode = DataGridViewColumnSortMode.Programmatic
                        Columns.Add(shown)
                        Dim captured As DataGridViewColumn = shown
                        column.ShownWidth = Function() captured.Width
                    Next
                End If
                Dim fill As Boolean = layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
                AutoSizeColumnsMode = If(fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                For i As Integer = 0 To ordered.Count - 1
                    Dim column As UltraGridColumn = ordered(i)
                    Dim shown As DataGridViewColumn = Columns(column.Key)
                    shown.DisplayIndex = i
                    shown.HeaderText = column.Header.Caption
                    shown.Visible = Not column.Hidden
                    shown.DefaultCellStyle.Format = column.Format
                    If fill Then shown.FillWeight = Math.Max(1, column.SetWidth) Else shown.Width = Math.Max(5, column.SetWidth)
                    shown.HeaderCell.SortGlyphDirection = If(column.SortIndicator = SortIndicator.Ascending, SortOrder.Ascending, If(column.SortIndicator = SortIndicator.Descending, SortOrder.Descending, SortOrder.None))
                Next
                ColumnHeadersVisible = band.ColHeadersVisible
            Finally
                applyingColumns = False
            End Try
            SyncRows()
        End Sub

        Protected Overrides Sub OnColumnDisplayIndexChanged(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnDisplayIndexChanged(e)
            If applyingColumns Then Return
            ' The user moved a column: the band's positions follow the screen.
            applyingColumns = True
            Try
                For Each shown As DataGridViewColumn In Columns
                    Dim column As UltraGridColumn = band.Columns.Find(shown.Name)
                    If column IsNot Nothing Then column.Header.VisiblePosition = shown.DisplayIndex
                Next
            Finally
                applyingColumns = False
            End Try
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If applyingColumns OrElse AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill Then Return
            Dim column As UltraGridColumn = band.Columns.Find(e.Column.Name)
            applyingColumns = True
            If column IsNot Nothing Then column.Width = e.Column.Width
            applyingColumns = False
        End Sub

        ''' <summary>Colours and font sizes of the grid, its headers and its rows.</summary>
        Private Sub ApplyLook()
            Dim look As UltraGridOverride = layout.Override
            If Not layout.Appearance.BackColor.IsEmpty Then BackgroundColor = layout.Appearance.BackColor
            If Not look.RowAppearance.BackColor.IsEmpty Then DefaultCellStyle.BackColor = look.RowAppearance.BackColor
            If Not look.RowAppearance.ForeColor.IsEmpty Then DefaultCellStyle.ForeColor = look.RowAppearance.ForeColor
            If Not look.HeaderAppearance.BackColor.IsEmpty Then ColumnHeadersDefaultCellStyle.BackColor = look.HeaderAppearance.BackColor
            If Not look.HeaderAppearance.ForeColor.IsEmpty Then ColumnHeadersDefaultCellStyle.ForeColor = look.HeaderAppearance.ForeColor
            ColumnHeadersDefaultCellStyle.Font = look.HeaderAppearance.FontData.Apply(Font)
            Dim rowFont As Font = look.RowAppearance.FontData.Apply(Font)
            If Not rowFont.Equals(DefaultCellStyle.Font) Then
                DefaultCellStyle.Font = rowFont
                RowTemplate.Height = rowFont.Height + 6
                MyBase.RowCount = 0
                SyncRows()
            End If
            Invalidate()
        End Sub

        ''' <summary>The ground is cleared first: Mono's grid leaves rows taken off its end on screen.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackgroundColor)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.RowIndex >= list.Rows.Count Then Return
            Dim look As UltraGridOverride = layout.Override
            If list.Rows(e.RowIndex).Selected Then
                e.CellStyle.BackColor = If(look.SelectedRowAppearance.BackColor.IsEmpty, SystemColors.Highlight, look.SelectedRowAppearance.BackColor)
                e.CellStyle.ForeColor = If(look.SelectedRowAppearance.ForeColor.IsEmpty, SystemColors.HighlightText, look.SelectedRowAppearance.ForeColor)
            End If
            ' The selection is the grid's own, not the current cell's.
            e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
            e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
        End Sub

#End Region

#Region "Selection, activation and scrolling"

        Public Property ActiveRow() As UltraGridRow
            Get
                Return list.ActiveRow
            End Get
            Set(ByVal value As UltraGridRow)
                list.ActiveRow = value
            End Set
        End Property

        Public ReadOnly Property ActiveRowScrollRegion() As RowScrollRegion
            Get
                Return New RowScrollRegion(Me)
            End Get
        End Property

        Private Sub list_ActiveRowChanged(ByVal sender As Object, ByVal e As EventArgs) Handles list.ActiveRowChanged
            ShowActiveRow()
        End Sub

        ''' <summary>Puts the current cell on the active row.</summary>
        Private Sub ShowActiveRow()
            Dim row As UltraGridRow = list.ActiveRow
            If row Is Nothing OrElse row.IndexValue < 0 OrElse row.IndexValue >= MyBase.RowCount Then Return
            Dim column As DataGridViewColumn = Columns.GetFirstColumn(DataGridViewElementStates.Visible)
            If column Is Nothing OrElse (CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = row.IndexValue) Then Return
            settingCurrent = True
            Try
                CurrentCell = MyBase.Rows(row.IndexValue).Cells(column.Index)
            Catch ex As InvalidOperationException
            Finally
                settingCurrent = False
            End Try
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If settingCurrent OrElse CurrentCell Is Nothing OrElse CurrentCell.RowIndex >= list.Rows.Count Then Return
            Dim row As UltraGridRow = list.Rows(CurrentCell.RowIndex)
            ' Moving within the row (to another column) changes nothing.
            If row Is list.ActiveRow Then Return
            list.ActiveRow = row
            ' Moving with the keys selects the row moved to (with Shift, the rows from the anchor).
            If Not inMouseDown AndAlso CanSelect(row) Then
                If Extended() AndAlso (Control.ModifierKeys And Keys.Shift) <> 0 AndAlso anchorRow IsNot Nothing Then
                    SelectRange(row)
                Else
                    anchorRow = row
                    list.SelectOnly({row})
                End If
            End If
        End Sub

        Private Function CanSelect(ByVal row As UltraGridRow) As Boolean
            Return row IsNot Nothing AndAlso layout.Override.SelectTypeRow <> SelectType.None
        End Function

        Private Function Extended() As Boolean
            Dim kind As SelectType = layout.Override.SelectTypeRow
            Return kind = SelectType.Extended OrElse kind = SelectType.ExtendedAutoDrag
        End Function

        Private Sub SelectRange(ByVal row As UltraGridRow)
            Dim first As Integer = Math.Min(anchorRow.IndexValue, row.IndexValue)
            Dim last As Integer = Math.Max(anchorRow.IndexValue, row.IndexValue)
            list.SelectOnly(list.Rows.Skip(first).Take(last - first + 1))
        End Sub

        Friend Sub ScrollBy(ByVal lines As Integer)
            If MyBase.RowCount = 0 Then Return
            FirstDisplayedScrollingRowIndex = Math.Max(0, Math.Min(MyBase.RowCount - 1, FirstDisplayedScrollingRowIndex + lines))
        End Sub

        Friend Sub ShowRow(ByVal index As Integer)
            If index < 0 OrElse index >= MyBase.RowCount Then Return
            Dim shown As Integer = DisplayedRowCount(False)
            If index < FirstDisplayedScrollingRowIndex OrElse index >= FirstDisplayedScrollingRowIndex + shown Then
                FirstDisplayedScrollingRowIndex = Math.Max(0, index - Math.Max(0, shown - 1))
            End If
        End Sub

#End Region

#Region "Mouse and keys"

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If e.Button = MouseButtons.Left AndAlso hit.Type = DataGridViewHitTestType.Cell AndAlso hit.RowIndex < list.Rows.Count Then
                Dim row As UltraGridRow = list.Rows(hit.RowIndex)
                pressedRow = row
                pressedAt = Control.MousePosition
                dragRaised = False
                If CanSelect(row) Then
                    If Extended() AndAlso (Control.ModifierKeys And Keys.Control) <> 0 Then
                        row.Selected = Not row.Selected
                        anchorRow = row
                    ElseIf Extended() AndAlso (Control.ModifierKeys And Keys.Shift) <> 0 AndAlso anchorRow IsNot Nothing Then
                        SelectRange(row)
                    ElseIf Not row.Selected Then
                        ' A row already selected stays so, with the others, so that they can be dragged.
                        anchorRow = row
                        list.SelectOnly({row})
                    End If
                End If
            End If
            inMouseDown = True
            Try
                MyBase.OnMouseDown(e)
            Finally
                inMouseDown = False
            End Try
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> MouseButtons.Left OrElse pressedRow Is Nothing OrElse dragRaised OrElse Not pressedRow.Selected Then Return
            Dim moved As Point = Control.MousePosition
            Dim limit As Size = SystemInformation.DragSize
            If Math.Abs(moved.X - pressedAt.X) > limit.Width \ 2 OrElse Math.Abs(moved.Y - pressedAt.Y) > limit.Height \ 2 Then
                dragRaised = True
                RaiseEvent SelectionDrag(Me, New CancelEventArgs)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            ' A click without a drag on one of several selected rows selects that row alone.
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If Not dragRaised AndAlso pressedRow IsNot Nothing AndAlso hit.RowIndex >= 0 AndAlso hit.RowIndex < list.Rows.Count _
                AndAlso list.Rows(hit.RowIndex) Is pressedRow AndAlso Control.ModifierKeys = Keys.None AndAlso CanSelect(pressedRow) Then
                list.SelectOnly({pressedRow})
            End If
            pressedRow = Nothing
        End Sub

        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex >= 0 AndAlso e.RowIndex < list.Rows.Count AndAlso e.ColumnIndex >= 0 Then
                RaiseEvent ClickCell(Me, New ClickCellEventArgs(list.Rows(e.RowIndex).Cells(Columns(e.ColumnIndex).Name)))
            End If
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.RowIndex < list.Rows.Count Then
                RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(list.Rows(e.RowIndex)))
            End If
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            Dim action As HeaderClickAction = layout.Override.HeaderClickAction
            If e.Button <> MouseButtons.Left OrElse action = HeaderClickAction.Default OrElse action = HeaderClickAction.Select Then Return
            Dim column As UltraGridColumn = band.Columns(Columns(e.ColumnIndex).Name)
            Dim before As New BeforeSortChangeEventArgs(band)
            RaiseEvent BeforeSortChange(Me, before)
            If before.Cancel Then Return
            Dim direction As SortIndicator = If(column.SortIndicator = SortIndicator.Ascending, SortIndicator.Descending, SortIndicator.Ascending)
            For Each other As UltraGridColumn In band.Columns
                other.SortIndicator = SortIndicator.None
            Next
            column.SortIndicator = direction
            band.SortedColumns.List.Clear()
            band.SortedColumns.List.Add(column)
            If action <> HeaderClickAction.ExternalSortSingle Then
                Dim sign As Integer = If(direction = SortIndicator.Ascending, 1, -1)
                Dim ordered As List(Of UltraGridRow) = list.Rows.ToList()
                ordered.Sort(Function(a, b) sign * Comparer.Default.Compare(a.Cells(column.Key).Value, b.Cells(column.Key).Value))
                list.Reorder(ordered)
            End If
            ApplyColumns()
            RaiseEvent AfterSortChange(Me, New BandEventArgs(band))
        End Sub

        ''' <summary>Enter reaches KeyDown, as in the grid replaced, instead of moving down a row.</summary>
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Enter Then Return False
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If e.KeyCode = Keys.Enter Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyLook()
        End Sub

    End Class

End Namespace
