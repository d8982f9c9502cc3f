''' <summary>
''' The values a Marquee hands to the MarqueeControl that runs on its own thread. Each setter
''' raises PropertyChanged with the property's name; the control replays it on its own thread.
''' </summary>
Public Class MarqueePropertyProxy

    ''' <summary>
    ''' Only the property's name travels with the event, so a handler has to read the new value back
    ''' from the property itself.
    ''' </summary>
    Public Event PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)

    ''' <summary>
    ''' These are the starting values an ordinary WinForms control has, so a Marquee that never sets
    ''' them looks like one.
    ''' </summary>
    Private backColorValue As Color = SystemColors.Control
    Private foreColorValue As Color = SystemColors.ControlText
    Private fontValue As Font = Control.DefaultFont
    Private textValue As String = ""
    ' The control's timer rejects an interval below 1.
    Private scrollIntervalValue As Integer = 10
    Private scrollAmountValue As Integer
    Private scrollingValue As Boolean
    ''' <summary>
    ''' Starts as Size.Empty (0 by 0) until it is set.
    ''' </summary>
    Private sizeValue As Size

    Public Property BackColor() As Color
        Get
            Return backColorValue
        End Get
        Set(ByVal value As Color)
            ' The field is stored before the event is raised, so a handler that reads the property
            ' gets the new value. There is no check for equality, so setting Scrolling to True
            ' twice raises PropertyChanged twice.
            backColorValue = value
            OnPropertyChanged("BackColor")
        End Set
    End Property

    Public Property ForeColor() As Color
        Get
            Return foreColorValue
        End Get
        Set(ByVal value As Color)
            foreColorValue = value
            OnPropertyChanged("ForeColor")
        End Set
    End Property

    Public Property Font() As Font
        Get
            Return fontValue
        End Get
        Set(ByVal value As Font)
            ' The Font object itself is stored, not a copy, so the caller and the control's thread
            ' share that one object.
            fontValue = value
            OnPropertyChanged("Font")
        End Set
    End Property

    Public Property Text() As String
        Get
            Return textValue
        End Get
        Set(ByVal value As String)
            ' The value is stored as given, Nothing included; only the starting value is an empty
            ' string.
            textValue = value
            OnPropertyChanged("Text")
        End Set
    End Property

    Public Property ScrollInterval() As Integer
        Get
            Return scrollIntervalValue
        End Get
        Set(ByVal value As Integer)
            scrollIntervalValue = value
            OnPropertyChanged("ScrollInterval")
        End Set
    End Property

    Public Property ScrollAmount() As Integer
        Get
            Return scrollAmountValue
        End Get
        Set(ByVal value As Integer)
            scrollAmountValue = value
            OnPropertyChanged("ScrollAmount")
        End Set
    End Property

    Public Property Scrolling() As Boolean
        Get
            Return scrollingValue
        End Get
        Set(ByVal value As Boolean)
            scrollingValue = value
            OnPropertyChanged("Scrolling")
        End Set
    End Property

    Public Property Size() As Size
        Get
            Return sizeValue
        End Get
        Set(ByVal value As Size)
            sizeValue = value
            OnPropertyChanged("Size")
        End Set
    End Property

    ''' <summary>
    ''' A new PropertyChangedEventArgs is built for each change. With no handler attached,
    ''' RaiseEvent does nothing.
    ''' </summary>
    Private Sub OnPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
