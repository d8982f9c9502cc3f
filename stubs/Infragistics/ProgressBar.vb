' Stand-in for Infragistics' UltraProgressBar (namespace Infragistics.Win.UltraWinProgressBar): a
' bar filled to its Value (0 to 100), from the bottom when vertical.

Namespace Infragistics.Win.UltraWinProgressBar

    Public Enum ProgressBarStyle
        [Default]
        Continuous
    End Enum

    Public Class UltraProgressBar
        Inherits Control

        Private valueValue As Integer
        Private ReadOnly fillSlot As AppearanceSlot

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            fillSlot = New AppearanceSlot(AddressOf Invalidate)
        End Sub

        Public Property Minimum() As Integer = 0
        Public Property Maximum() As Integer = 100

        Public Property Value() As Integer
            Get
                Return valueValue
            End Get
            Set(ByVal v As Integer)
                If v < Minimum OrElse v > Maximum Then Throw New ArgumentOutOfRangeException("Value")
                valueValue = v
                Invalidate()
            End Set
        End Property

        Public Property FillAppearance() As Appearance
            Get
                Return fillSlot.Value
            End Get
            Set(ByVal v As Appearance)
                fillSlot.Value = v
            End Set
        End Property

        Public Property Appearance() As Appearance = New Appearance
        Public Property BorderStyle() As UIElementBorderStyle
        Public Property Orientation() As Orientation = Orientation.Horizontal
        ''' <summary>
        ''' Style is only stored in this stub, so the bar is always painted as one solid fill, while
        ''' the Infragistics bar can draw its fill in segments.
        ''' </summary>
        Public Property Style() As ProgressBarStyle
        Public Property UseOsThemes() As DefaultableBoolean

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(If(Appearance.BackColor.IsEmpty, BackColor, Appearance.BackColor))
            Dim share As Double = (valueValue - Minimum) / Math.Max(1, Maximum - Minimum)
            Dim fill As Color = If(FillAppearance.BackColor.IsEmpty, SystemColors.Highlight, FillAppearance.BackColor)
            Using brush As New SolidBrush(fill)
                If Orientation = Orientation.Vertical Then
                    Dim h As Integer = CInt(Height * share)
                    e.Graphics.FillRectangle(brush, 0, Height - h, Width, h)
                Else
                    e.Graphics.FillRectangle(brush, 0, 0, CInt(Width * share), Height)
                End If
            End Using
        End Sub
    End Class

End Namespace
