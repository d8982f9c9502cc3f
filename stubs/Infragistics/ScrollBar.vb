' Stand-in for Infragistics' UltraScrollBar (namespace Infragistics.Win.UltraWinScrollBar): a
' vertical Windows Forms scroll bar whose range and value are its ScrollBarInfo's. The user can
' reach the whole range from Minimum to Maximum.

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
        Public Property ScrollBarArrowStyle() As ScrollBarArrowStyle
        Public Property ShowMinMaxButtons() As DefaultableBoolean
    End Class

    ''' <summary>The range and value of its scroll bar.</summary>
    Public Class ScrollBarInfo
        Private ReadOnly bar As UltraScrollBar
        Private maximumValue As Integer = 100

        Friend Sub New(ByVal bar As UltraScrollBar)
            Me.bar = bar
        End Sub

        Public Property Minimum() As Integer
            Get
                Return bar.BaseMinimum
            End Get
            Set(ByVal value As Integer)
                bar.BaseMinimum = value
            End Set
        End Property

        Public Property Maximum() As Integer
            Get
                Return maximumValue
            End Get
            Set(ByVal value As Integer)
                maximumValue = value
                bar.BaseMaximum = value + LargeChange - 1
            End Set
        End Property

        Public Property LargeChange() As Integer
            Get
                Return bar.BaseLargeChange
            End Get
            Set(ByVal value As Integer)
                bar.BaseLargeChange = value
                Maximum = maximumValue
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

        Public Property Orientation() As Orientation = Orientation.Vertical
        Public Property ScrollBarLook() As ScrollBarLook = New ScrollBarLook
        Public Property SetFocusOnClick() As Boolean
    End Class

    Public Class UltraScrollBar
        Inherits VScrollBar
        Implements ISupportInitialize

        Private ReadOnly info As ScrollBarInfo

        Public Sub New()
            info = New ScrollBarInfo(Me)
        End Sub

        Public ReadOnly Property ScrollBarInfo() As ScrollBarInfo
            Get
                Return info
            End Get
        End Property

        ''' <summary>Kept within Minimum and Maximum.</summary>
        Public Shadows Property Value() As Integer
            Get
                Return MyBase.Value
            End Get
            Set(ByVal v As Integer)
                MyBase.Value = Math.Max(BaseMinimum, Math.Min(v, info.Maximum))
            End Set
        End Property

        Friend Property BaseMinimum() As Integer
            Get
                Return MyBase.Minimum
            End Get
            Set(ByVal v As Integer)
                MyBase.Minimum = v
            End Set
        End Property

        Friend Property BaseMaximum() As Integer
            Get
                Return MyBase.Maximum
            End Get
            Set(ByVal v As Integer)
                MyBase.Maximum = v
            End Set
        End Property

        Friend Property BaseLargeChange() As Integer
            Get
                Return MyBase.LargeChange
            End Get
            Set(ByVal v As Integer)
                MyBase.LargeChange = v
            End Set
        End Property

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            ' Past Maximum lies only the room the thumb takes.
            If se.NewValue > info.Maximum Then se.NewValue = info.Maximum
            MyBase.OnScroll(se)
        End Sub

        Public Property ButtonAppearance() As Appearance = New Appearance
        Public Property NonAutoSize() As Size
        Public Property ShowMinMaxButtons() As DefaultableBoolean
        Public Property UseOsThemes() As DefaultableBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
