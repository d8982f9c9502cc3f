Imports Un4seen.Bass

''' <summary>
''' Draws the two bars. Settings arrive through PropertyProxy events, which may be raised on a
''' thread other than this control's.
''' </summary>
Class LRMeterControl

    ''' <summary>
    ''' Packed levels with left in the low word and right in the high word.
    ''' </summary>
    Dim Level As Integer
    Event PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)

    Private proxy As PropertyProxy

    ' This variable stores a property value for the compiler.  If you develop a 
    ' real control, you can use its internal variable instead of this.
    Private BassStreamValue As Integer

    ' Implement MeterEnabled as a property since it needs to be hooked up to the LRMeterTimer
    Public Property MeterEnabled() As Boolean
        Get
            ' The timer state is the only storage for this property.
            Return LRMeterTimer.Enabled
        End Get

        Set(ByVal value As Boolean)
            ' Disabling also clears the bars so a stale level is not left on screen.
            If (value = True) Then
                LRMeterTimer.Start()
            Else
                LRMeterTimer.Stop()
                ZeroMeters()
            End If
            OnPropertyChanged("MeterEnabled")
        End Set
    End Property

    Public Property BassStream() As Integer
        Get
            Return BassStreamValue
        End Get

        Set(ByVal value As Integer)
            BassStreamValue = value
            OnPropertyChanged("BassStream")
        End Set
    End Property

    ' Implement RefreshInterval as a property since LRMeterTimer.Interval needs to be hooked up to the proxy object
    Public Property RefreshInterval() As Integer
        Get
            Return LRMeterTimer.Interval
        End Get

        Set(ByVal value As Integer)
            ' Timer.Interval rejects values below 1 with ArgumentOutOfRangeException.
            LRMeterTimer.Interval = value
            OnPropertyChanged("RefreshInterval")
        End Set
    End Property

    ' The SetProxy method is called by the owner control with a new proxy object
    Public Sub SetProxy(ByVal proxy As PropertyProxy)
        ' Store the new proxy
        Me.proxy = proxy

        ' Associate an event procedure with the proxy PropertyChanged event
        AddHandler proxy.PropertyChanged, AddressOf ProxyPropertyChanged

        ' Set current property values from the proxy
        Me.BackColor = proxy.BackColor

        Me.ForeColor = proxy.ForeColor
        Me.Font = proxy.Font
        BassStream = proxy.BassStream           ' Must be set to default value or user cannot set to same value
        RefreshInterval = proxy.RefreshInterval ' Must be set to default value or user cannot set to same value
        MeterEnabled = proxy.MeterEnabled       ' Must be set to default value or user cannot set to same value
    End Sub

    ''' <summary>
    ''' Declared as a Function so it can be wrapped in the lambda passed to Invoke.
    ''' </summary>
    Private Function ProxyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)

        If Me.InvokeRequired Then
            ' Invoke is synchronous, so the thread that set the proxy property waits until the
            ' change is applied here.
            Me.Invoke(Function() ProxyPropertyChanged(sender, e))
            Return Nothing
        Else

            Select Case e.PropertyName
                Case "BackColor"
                    ' BackColor also colours the L/R letters, and ForeColor below fills the bars.
                    Me.BackColor = proxy.BackColor
                    ' This line was added to customize the behavior relative to the original template
                    lblLeftMeter.ForeColor = proxy.BackColor
                    lblRightMeter.ForeColor = proxy.BackColor
                Case "ForeColor"
                    Me.ForeColor = proxy.ForeColor
                    ' This line was added to customize the behavior relative to the original template
                    lblLeftMeter.BackColor = proxy.ForeColor
                    lblRightMeter.BackColor = proxy.ForeColor
                Case "Font"
                    Me.Font = proxy.Font
                Case "Size"
                    Me.Size = proxy.Size
                Case "MeterEnabled"
                    MeterEnabled = proxy.MeterEnabled
                Case "BassStream"
                    BassStream = proxy.BassStream
                Case "RefreshInterval"
                    RefreshInterval = proxy.RefreshInterval
            End Select
            Return Nothing
        End If
    End Function

    ' OnPropertyChanged raises the PropertyChanged event to those listening for changes
    Private Sub OnPropertyChanged(ByVal propertyName As String)

        Select Case propertyName
            Case "Font"

            Case "Size"

        End Select

        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    Private Sub ZeroMeters()
        lblLeftMeter.Width = 0
        lblRightMeter.Width = 0
    End Sub

    Private Sub LRMeterTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LRMeterTimer.Tick
        ' A handle of 0 means no stream, and the bars are cleared on every tick.
        If (BassStream = 0) Then
            Call ZeroMeters()
            Return
        End If
        Level = Bass.BASS_ChannelGetLevel(BassStreamValue)
        If (Level = -1) Then
            Call ZeroMeters()
            Return
        End If
        ' Each word ranges 0 to 32768. For example, a low word of 16384 on a 187 px panel gives
        ' Int(0.5 × 187) = 93 px.
        lblLeftMeter.Width = Int((Utils.LowWord32(Level) / 32768) * (panelLeftMeter.Width))
        lblRightMeter.Width = Int((Utils.HighWord32(Level) / 32768) * (panelRightMeter.Width))
        ' Repaints immediately instead of waiting for queued paint messages between ticks.
        lblLeftMeter.Refresh()
        lblRightMeter.Refresh()
    End Sub


    Private Sub LRMeterControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call BassNet.Registration("support@vendor.example", "YOUR-REGISTRATION-KEY")

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                     ControlStyles.CacheText Or ControlStyles.OptimizedDoubleBuffer, True)  'reduce flicker

    End Sub

    Private Sub panelLeftMeter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelLeftMeter.Resize
        lblLeftMeter.Top = 2
        lblLeftMeter.Left = 0
        ' Insets the bar 2 px at top and bottom. An 18 px panel gives a 14 px bar.
        lblLeftMeter.Height = panelLeftMeter.Height - 4
    End Sub

    Private Sub panelRightMeter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelRightMeter.Resize
        lblRightMeter.Top = 2
        lblRightMeter.Left = 0
        lblRightMeter.Height = panelRightMeter.Height - 4
    End Sub

End Class
