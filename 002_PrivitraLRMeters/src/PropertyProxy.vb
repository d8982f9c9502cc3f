''' <summary>
''' The values an LRMeter hands to the LRMeterControl that runs on its own thread. A setter raises
''' PropertyChanged only when the value changes.
''' </summary>
Public Class PropertyProxy

    ''' <summary>
    ''' Because each setter compares first, repeats are filtered out: setting MeterEnabled to True
    ''' twice raises this once.
    ''' </summary>
    Public Event PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)

    ''' <summary>
    ''' BackColor and Font start at the WinForms control defaults, but ForeColor starts at Navy
    ''' rather than ControlText.
    ''' </summary>
    Private backColorValue As Color = SystemColors.Control
    Private foreColorValue As Color = Color.Navy
    Private fontValue As Font = Control.DefaultFont
    ' The control's timer rejects an interval below 1.
    Private refreshIntervalValue As Integer = 10
    ''' <summary>
    ''' Starts at 0, so setting BassStream to 0 before any other value raises nothing.
    ''' </summary>
    Private bassStreamValue As Integer
    Private meterEnabledValue As Boolean
    ''' <summary>
    ''' Starts as Size.Empty, which HostForm.SetProxy treats as no size set yet.
    ''' </summary>
    Private sizeValue As Size

    Public Property BackColor() As Color
        Get
            Return backColorValue
        End Get
        Set(ByVal value As Color)
            ' Color equality also compares the colour's name and known-colour state, so Color.Red
            ' and Color.FromArgb(255, 255, 0, 0) count as different and the event is raised.
            If value <> backColorValue Then
                backColorValue = value
                OnPropertyChanged("BackColor")
            End If
        End Set
    End Property

    Public Property ForeColor() As Color
        Get
            Return foreColorValue
        End Get
        Set(ByVal value As Color)
            If value <> foreColorValue Then
                foreColorValue = value
                OnPropertyChanged("ForeColor")
            End If
        End Set
    End Property

    Public Property Font() As Font
        Get
            Return fontValue
        End Get
        Set(ByVal value As Font)
            ' Shared Equals copes with Nothing on either side. Font.Equals compares the font's
            ' attributes, so a new but equal Font raises nothing and the proxy keeps the old
            ' object.
            If Not Equals(value, fontValue) Then
                fontValue = value
                OnPropertyChanged("Font")
            End If
        End Set
    End Property

    Public Property RefreshInterval() As Integer
        Get
            Return refreshIntervalValue
        End Get
        Set(ByVal value As Integer)
            If value <> refreshIntervalValue Then
                refreshIntervalValue = value
                OnPropertyChanged("RefreshInterval")
            End If
        End Set
    End Property

    Public Property BassStream() As Integer
        Get
            Return bassStreamValue
        End Get
        Set(ByVal value As Integer)
            If value <> bassStreamValue Then
                bassStreamValue = value
                OnPropertyChanged("BassStream")
            End If
        End Set
    End Property

    Public Property MeterEnabled() As Boolean
        Get
            Return meterEnabledValue
        End Get
        Set(ByVal value As Boolean)
            If value <> meterEnabledValue Then
                meterEnabledValue = value
                OnPropertyChanged("MeterEnabled")
            End If
        End Set
    End Property

    Public Property Size() As Size
        Get
            Return sizeValue
        End Get
        Set(ByVal value As Size)
            If value <> sizeValue Then
                sizeValue = value
                OnPropertyChanged("Size")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The event is raised only after the field already holds the new value.
    ''' </summary>
    Private Sub OnPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
