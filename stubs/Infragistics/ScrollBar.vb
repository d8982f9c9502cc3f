' Stand-in for Infragistics' UltraScrollBar (namespace Infragistics.Win.UltraWinScrollBar): a
' vertical scroll bar whose range and value are its ScrollBarInfo's, from Minimum at the top to
' Maximum at the bottom.

Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarArrowStyle
        [Default]
        None
        Standard
    End Enum

    Public Class ScrollBarLook
        Public Property Appearance() As Appearance = New Appearance
        Public Property ButtonAppearance() As Appearance = New Appearance
        Public Property TrackAppearance() As Appearance = New Appearance
        ''' <summary>
        ''' ScrollBarArrowStyle and ShowMinMaxButtons are only stored in this stub, which draws no
        ''' arrow buttons at all, unlike the Infragistics scroll bar, which shows arrow buttons at
        ''' its ends.
        ''' </summary>
        Public Property ScrollBarArrowStyle() As ScrollBarArrowStyle
        Public Property ShowMinMaxButtons() As DefaultableBoolean
    End Class

    ''' <summary>The range and value of its scroll bar.</summary>
    Public Class ScrollBarInfo
        Private ReadOnly bar As UltraScrollBar

        Friend Sub New(ByVal bar As UltraScrollBar)
            Me.bar = bar
        End Sub

        Public Property Minimum() As Integer
            Get
                Return bar.Minimum
            End Get
            Set(ByVal value As Integer)
                bar.Minimum = value
            End Set
        End Property

        Public Property Maximum() As Integer
            Get
                Return bar.Maximum
            End Get
            Set(ByVal value As Integer)
                bar.Maximum = value
            End Set
        End Property

        Public Property LargeChange() As Integer
            Get
                Return bar.LargeChange
            End Get
            Set(ByVal value As Integer)
                bar.LargeChange = value
            End Set
        End Property

        Public Property Value() As Integer
            Get
                Return bar.Value
            End Get
            Set(ByVal v As Integer)
                bar.Value = v
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return bar.Enabled
            End Get
            Set(ByVal v As Boolean)
                bar.Enabled = v
            End Set
        End Property

        ''' <summary>
        ''' Orientation is only stored in this stub, which always lays out, paints and hit-tests
        ''' vertically, unlike the Infragistics scroll bar, which can also run horizontally.
        ''' </summary>
        Public Property Orientation() As Orientation = Orientation.Vertical
        Public Property ScrollBarLook() As ScrollBarLook = New ScrollBarLook
        Public Property SetFocusOnClick() As Boolean
    End Class

    ''' <summary>
    ''' A vertical scroll bar that draws itself (Mono's own scroll bar waits on the X server when its
    ''' thumb moves, which the threads of the LR meter can keep from answering).
    ''' </summary>
    Public Class UltraScrollBar
        Inherits Control
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler
        Public Event Scroll As ScrollEventHandler

        Private ReadOnly info As ScrollBarInfo
        Private minimumValue As Integer
        Private maximumValue As Integer = 100
        Private largeChangeValue As Integer = 10
        Private valueValue As Integer
        Private dragOffset As Integer = -1

        Public Sub New()
            info = New ScrollBarInfo(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property ScrollBarInfo() As ScrollBarInfo
            Get
                Return info
            End Get
        End Property

        Friend Property Minimum() As Integer
            Get
                Return minimumValue
            End Get
            Set(ByVal v As Integer)
                minimumValue = v
                Value = valueValue
                Invalidate()
            End Set
        End Property

        Friend Property Maximum() As Integer
            Get
                Return maximumValue
            End Get
            Set(ByVal v As Integer)
                maximumValue = v
                Value = valueValue
                Invalidate()
            End Set
        End Property

        Friend Property LargeChange() As Integer
            Get
                Return largeChangeValue
            End Get
            Set(ByVal v As Integer)
                largeChangeValue = Math.Max(1, v)
                Invalidate()
            End Set
        End Property

        ''' <summary>Kept within Minimum and Maximum; ValueChanged is raised when it changes.</summary>
        Public Property Value() As Integer
            Get
                Return valueValue
            End Get
            Set(ByVal v As Integer)
                v = Math.Max(minimumValue, Math.Min(v, Math.Max(minimumValue, maximumValue)))
                If v = valueValue Then Return
                valueValue = v
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ButtonAppearance() As Appearance = New Appearance
        Public Property NonAutoSize() As Size
        Public Property ShowMinMaxButtons() As DefaultableBoolean
        Public Property UseOsThemes() As DefaultableBoolean

        Private Function ThumbHeight() As Integer
            Dim range As Integer = Math.Max(1, maximumValue - minimumValue + largeChangeValue)
            Return Math.Max(12, Math.Min(Height, CInt(Height * largeChangeValue / range)))
        End Function

        Private Function ThumbTop() As Integer
            Dim span As Integer = Math.Max(1, maximumValue - minimumValue)
            Return CInt((valueValue - minimumValue) / span * (Height - ThumbHeight()))
        End Function

        Private Function ValueAt(ByVal thumbTop As Integer) As Integer
            Dim room As Integer = Math.Max(1, Height - ThumbHeight())
            Return minimumValue + CInt(Math.Max(0, Math.Min(room, thumbTop)) / room * (maximumValue - minimumValue))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim track As Color = info.ScrollBarLook.TrackAppearance.BackColor
            e.Graphics.Clear(If(track.IsEmpty, SystemColors.ControlLight, track))
            Dim thumb As New Rectangle(1, ThumbTop(), Width - 3, ThumbHeight() - 1)
            Dim face As Color = ButtonAppearance.BackColor
            Using brush As New SolidBrush(If(face.IsEmpty, SystemColors.Control, face))
                e.Graphics.FillRectangle(brush, thumb)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, thumb)
        End Sub

        ''' <summary>Raises Scroll, then takes the value it ends with.</summary>
        Private Sub ScrollTo(ByVal kind As ScrollEventType, ByVal newValue As Integer)
            newValue = Math.Max(minimumValue, Math.Min(newValue, maximumValue))
            Dim args As New ScrollEventArgs(kind, valueValue, newValue, ScrollOrientation.VerticalScroll)
            RaiseEvent Scroll(Me, args)
            Value = args.NewValue
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If info.SetFocusOnClick Then Focus()
            If e.Button = MouseButtons.Left AndAlso Enabled Then
                Dim top As Integer = ThumbTop()
                If e.Y < top Then
                    ScrollTo(ScrollEventType.LargeDecrement, valueValue - largeChangeValue)
                ElseIf e.Y >= top + ThumbHeight() Then
                    ScrollTo(ScrollEventType.LargeIncrement, valueValue + largeChangeValue)
                Else
                    dragOffset = e.Y - top
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If dragOffset >= 0 Then ScrollTo(ScrollEventType.ThumbTrack, ValueAt(e.Y - dragOffset))
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If dragOffset >= 0 Then
                dragOffset = -1
                ScrollTo(ScrollEventType.EndScroll, valueValue)
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            ScrollTo(If(e.Delta > 0, ScrollEventType.SmallDecrement, ScrollEventType.SmallIncrement), valueValue - Math.Sign(e.Delta))
            MyBase.OnMouseWheel(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
