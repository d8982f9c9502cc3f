' Stand-in for Infragistics' UltraCombo (namespace Infragistics.Win.UltraWinGrid): a Windows Forms
' combo box that lists its DataSource by DisplayMember, with the rows of a grid and RowSelected
' raised when another row is picked. It keeps showing its row while its list changes (Mono's combo
' box drops its selection when its bound table is reset, as by AcceptChanges); once its row has
' left the list, the row that takes its place is shown, as a bound Windows Forms list keeps its
' position.

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Event RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs)

        Private ReadOnly list As New RowList
        Private ReadOnly layout As New UltraGridLayout(Nothing)
        Private ReadOnly appearanceSlot As AppearanceSlot
        Private view As DataView
        Private shownRow As DataRow
        Private shownIndex As Integer
        Private listChanging As Boolean

        Public Sub New()
            appearanceSlot = New AppearanceSlot(AddressOf ApplyAppearance)
            list.Band = layout.Bands(0)
        End Sub

        Public Shadows Property DataSource() As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(ByVal value As Object)
                list.Band = layout.Bands(0)
                list.SetSource(value)
                If view IsNot Nothing Then
                    RemoveHandler view.ListChanged, AddressOf ListChangeStarts
                    RemoveHandler view.ListChanged, AddressOf ListChangeEnds
                End If
                view = list.BoundView
                ' One handler runs before the base combo box takes the change, one after it.
                If view IsNot Nothing Then AddHandler view.ListChanged, AddressOf ListChangeStarts
                MyBase.DataSource = value
                If view IsNot Nothing Then AddHandler view.ListChanged, AddressOf ListChangeEnds
            End Set
        End Property

        Public ReadOnly Property DisplayLayout() As UltraGridLayout
            Get
                Return layout
            End Get
        End Property

        Public ReadOnly Property Rows() As RowsCollection
            Get
                Return New RowsCollection(list)
            End Get
        End Property

        ''' <summary>The row shown; Nothing when none is.</summary>
        Public Property SelectedRow() As UltraGridRow
            Get
                list.EnsureSynced()
                If SelectedIndex < 0 OrElse SelectedIndex >= list.Rows.Count Then Return Nothing
                Return list.Rows(SelectedIndex)
            End Get
            Set(ByVal value As UltraGridRow)
                SelectedIndex = If(value Is Nothing, -1, value.Index)
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If listChanging Then Return
            Dim row As UltraGridRow = SelectedRow
            Dim dataRow As DataRow = If(row Is Nothing, Nothing, row.DataRow)
            If dataRow Is shownRow Then Return
            shownRow = dataRow
            RaiseEvent RowSelected(Me, New RowSelectedEventArgs(row))
        End Sub

        Private Sub ListChangeStarts(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            listChanging = True
            shownIndex = SelectedIndex
        End Sub

        ''' <summary>
        ''' Shows the row shown before the change again; once it has left the list, the row now at its
        ''' place (the last row when it was the last), which is announced.
        ''' </summary>
        Private Sub ListChangeEnds(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            listChanging = False
            list.EnsureSynced()
            Dim index As Integer = list.Rows.FindIndex(Function(r) r.DataRow Is shownRow)
            Dim rowLeft As Boolean = index < 0 AndAlso shownRow IsNot Nothing
            If rowLeft Then
                index = Math.Min(shownIndex, list.Rows.Count - 1)
                shownRow = Nothing
            End If
            If index <> SelectedIndex Then
                SelectedIndex = index
            ElseIf rowLeft Then
                OnSelectedIndexChanged(EventArgs.Empty)
            End If
        End Sub

        Public Property Appearance() As Appearance
            Get
                Return appearanceSlot.Value
            End Get
            Set(ByVal value As Appearance)
                appearanceSlot.Value = value
            End Set
        End Property

        Private Sub ApplyAppearance()
            If appearanceSlot Is Nothing Then Return
            Dim look As Appearance = appearanceSlot.Value
            If Not look.BackColor.IsEmpty Then BackColor = look.BackColor
            If Not look.ForeColor.IsEmpty Then ForeColor = look.ForeColor
            Font = look.FontData.Apply(Font)
        End Sub

        Public Shadows Property DropDownStyle() As UltraComboStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, UltraComboStyle.DropDownList, UltraComboStyle.DropDown)
            End Get
            Set(ByVal value As UltraComboStyle)
                MyBase.DropDownStyle = If(value = UltraComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property BorderStyle() As UIElementBorderStyle
        Public Property ButtonAppearance() As Appearance = New Appearance
        Public ReadOnly Property CheckedListSettings() As New UltraWinEditors.CheckedListSettings
        Public Property LimitToList() As Boolean
        Public Property UseAppStyling() As Boolean
        Public Property UseOsThemes() As DefaultableBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
