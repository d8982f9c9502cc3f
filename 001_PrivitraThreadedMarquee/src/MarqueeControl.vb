''' <summary>
''' Scrolls a label leftward on a timer and mirrors settings held by a MarqueePropertyProxy.
''' SetProxy copies the proxy's current values and subscribes to its PropertyChanged.
''' ProxyPropertyChanged moves each notification onto this control's thread before applying the
''' named value. Scrolling and ScrollInterval act directly on MarqueeTimer, and ScrollAmount is the
''' pixel step taken on each tick.
''' </summary>
Class MarqueeControl

    Public Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)

    Private proxy As MarqueePropertyProxy

#Region "Properties"
    ''' <summary>
    ''' No backing field; the value is the timer's Enabled state.
    ''' </summary>
    Public Property Scrolling() As Boolean
        Get
            Return MarqueeTimer.Enabled
        End Get
        Set(ByVal value As Boolean)
            If value Then
                MarqueeTimer.Start()
            Else
                MarqueeTimer.Stop()
            End If
            OnPropertyChanged("Scrolling")
        End Set
    End Property

    Dim scrollAmountValue As Integer
    Public Property ScrollAmount() As Integer
        Get
            Return scrollAmountValue
        End Get
        Set(ByVal value As Integer)
            scrollAmountValue = value
            OnPropertyChanged("ScrollAmount")
        End Set
    End Property
    ''' <summary>
    ''' Stored only as the timer's Interval in milliseconds.
    ''' </summary>
    Public Property ScrollInterval() As Integer
        Get
            Return MarqueeTimer.Interval
        End Get
        Set(ByVal value As Integer)
            MarqueeTimer.Interval = value
            OnPropertyChanged("ScrollInterval")
        End Set
    End Property

    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), _
     System.ComponentModel.Bindable(True)> _
    Public Overrides Property Text() As String
        Get
            Return MarqueeTextLabel.Text
        End Get
        Set(ByVal value As String)
            MarqueeTextLabel.Text = value
            OnPropertyChanged("Text")
        End Set
    End Property

    Public Sub SetProxy(ByVal proxy As MarqueePropertyProxy)

        Me.proxy = proxy

        AddHandler proxy.PropertyChanged, AddressOf ProxyPropertyChanged

        Me.BackColor = proxy.BackColor
        Me.ForeColor = proxy.ForeColor
        Me.Font = proxy.Font
        Me.Text = proxy.Text
        Me.ScrollAmount = proxy.ScrollAmount
        ' Timer.Interval rejects values below 1, so a zero or negative proxy value leaves the
        ' existing interval in place.
        If proxy.ScrollInterval > 0 Then
            Me.ScrollInterval = proxy.ScrollInterval
        End If
        ' Set last so the timer starts only after the step and interval are in place.
        Me.Scrolling = proxy.Scrolling

    End Sub

    ''' <summary>
    ''' Returns Nothing only so it can be the body of the single-line Function lambda passed to
    ''' Invoke.
    ''' </summary>
    Private Function ProxyPropertyChanged(ByVal sender As Object, _
            ByVal e As System.ComponentModel.PropertyChangedEventArgs) As Object
        ' The first true case wins. A call from another thread re-enters through Invoke, which
        ' blocks the caller until the call runs on this control's thread. There InvokeRequired is
        ' False, so the property cases apply.
        Select Case True

            Case Me.InvokeRequired
                Me.Invoke(Function() ProxyPropertyChanged(sender, e))

            Case e.PropertyName = "BackColor"
                Me.BackColor = proxy.BackColor

            Case e.PropertyName = "ForeColor"
                Me.ForeColor = proxy.ForeColor

            Case e.PropertyName = "Font"
                Me.Font = proxy.Font

            Case e.PropertyName = "Text"
                Me.Text = proxy.Text

            Case e.PropertyName = "Size"
                Me.Size = proxy.Size

            Case e.PropertyName = "Scrolling"
                Me.Scrolling = proxy.Scrolling

            Case e.PropertyName = "ScrollAmount"
                Me.ScrollAmount = proxy.ScrollAmount

            Case e.PropertyName = "ScrollInterval"
                Me.ScrollInterval = proxy.ScrollInterval

        End Select

        Return Nothing

    End Function

#End Region

    ''' <summary>
    ''' The listed cases do nothing; every name, listed or not, is raised as PropertyChanged.
    ''' </summary>
    Private Sub OnPropertyChanged(ByVal propertyName As String)

        Select Case propertyName

            Case "Font"

            Case "Text"

            Case "Size"

        End Select

        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))

    End Sub

    Private Sub MarqueeTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarqueeTimer.Tick
        ' Wraps once the label is wholly past the left edge. A label 100 wide at Left -101 jumps
        ' to Me.Width, e.g. 300. At Left -100 it still moves by ScrollAmount, e.g. 5 to -105.
        If MarqueeTextLabel.Left < -(MarqueeTextLabel.Width) Then
            MarqueeTextLabel.Left = Me.Width
        Else
            MarqueeTextLabel.Left -= ScrollAmount
        End If
        ' Repaints the label at once instead of waiting for the next paint message.
        MarqueeTextLabel.Refresh()
    End Sub

    Private Sub MarqueeControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The control paints itself through a double buffer, with background erasing done during
        ' WM_PAINT.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer _
            Or ControlStyles.UserPaint Or ControlStyles.CacheText, True)

    End Sub

End Class
