' Stand-in for Infragistics' UltraColorPicker (namespace Infragistics.Win.UltraWinEditors): shows
' its colour; a click opens the colour dialog, and ColorChanged is raised when the colour changes.

Namespace Infragistics.Win.UltraWinEditors

    Public Class CheckedListSettings
        Public Property CheckStateMember() As String = ""
    End Class

    Public Class UltraColorPicker
        Inherits Control
        Implements ISupportInitialize

        Public Event ColorChanged As EventHandler

        Private colorValue As Color = Color.Black

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Color() As Color
            Get
                Return colorValue
            End Get
            Set(ByVal value As Color)
                If value = colorValue Then Return
                colorValue = value
                Invalidate()
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' The picker never reads these four, so none of them changes how it looks or whether it
        ''' may be empty, as they do in Infragistics.
        ''' </summary>
        Public Property AllowEmpty() As Boolean
        Public Property BorderStyle() As UIElementBorderStyle
        Public Property ButtonStyle() As UIElementButtonStyle
        Public Property UseOsThemes() As DefaultableBoolean

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim swatch As New Rectangle(2, 2, Math.Max(1, Height - 5), Math.Max(1, Height - 5))
            Using fill As New SolidBrush(colorValue)
                e.Graphics.FillRectangle(fill, swatch)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, swatch)
            Dim name As String = If(colorValue.IsNamedColor, colorValue.Name, String.Format("{0}, {1}, {2}", colorValue.R, colorValue.G, colorValue.B))
            TextRenderer.DrawText(e.Graphics, name, Font, New Point(swatch.Right + 4, (Height - Font.Height) \ 2), ForeColor)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using dialog As New ColorDialog With {.Color = colorValue, .FullOpen = True}
                If dialog.ShowDialog(Me) = DialogResult.OK Then Color = dialog.Color
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
