' Stand-in for Infragistics' UltraLabel (namespace Infragistics.Win.Misc): a Windows Forms label
' that shows its Appearance's back and fore colour (a vertical or horizontal gradient to BackColor2),
' font and text alignment.

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label

        Private ReadOnly appearanceSlot As AppearanceSlot

        Public Sub New()
            appearanceSlot = New AppearanceSlot(AddressOf ApplyAppearance)
        End Sub

        Public Property Appearance() As Appearance
            Get
                Return appearanceSlot.Value
            End Get
            Set(ByVal value As Appearance)
                appearanceSlot.Value = value
            End Set
        End Property

        ''' <summary>
        ''' HotTrackAppearance and UseHotTracking are only stored in this stub, so the label never
        ''' changes its look under the mouse, unlike the Infragistics label, which applies its
        ''' hot-track appearance on hover.
        ''' </summary>
        Public Property HotTrackAppearance() As Appearance = New Appearance
        Public Property UseHotTracking() As DefaultableBoolean
        Public Property UseOsThemes() As DefaultableBoolean
        Public Property WrapText() As Boolean = True

        Private Sub ApplyAppearance()
            If appearanceSlot Is Nothing Then Return
            Dim look As Appearance = appearanceSlot.Value
            If Not look.BackColor.IsEmpty Then BackColor = look.BackColor
            If Not look.ForeColor.IsEmpty Then ForeColor = look.ForeColor
            Font = look.FontData.Apply(Font)
            Dim row As Integer = Array.IndexOf({"Top", "Middle", "Bottom"}, look.TextVAlignAsString)
            Dim column As Integer = Array.IndexOf({"Left", "Center", "Right"}, look.TextHAlignAsString)
            TextAlign = CType(CInt(2 ^ (Math.Max(0, row) * 4 + Math.Max(0, column))), ContentAlignment)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Dim look As Appearance = appearanceSlot.Value
            Dim vertical As Boolean = look.BackGradientStyle = GradientStyle.Vertical
            If look.BackColor2.IsEmpty OrElse Width < 1 OrElse Height < 1 OrElse Not (vertical OrElse look.BackGradientStyle = GradientStyle.Horizontal) Then
                MyBase.OnPaintBackground(e)
                Return
            End If
            Using brush As New Drawing2D.LinearGradientBrush(ClientRectangle, BackColor, look.BackColor2, If(vertical, 90.0F, 0.0F))
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
        End Sub
    End Class

End Namespace
