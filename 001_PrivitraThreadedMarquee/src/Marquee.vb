' Shows scrolling text through a separate marquee control and keeps that control in step through a
' shared MarqueePropertyProxy. Each property setter stores its value and calls OnPropertyChanged,
' which copies the current value onto the proxy. On Load, CreateMarqueeControl builds the marquee.
' At design time or under Mono it is a MarqueeControl created on this thread. Otherwise a
' background thread creates a ThreadedMarqueeHostForm, hands it the proxy and runs its message
' loop while Load waits on waitEvent. SetMarqueeParent then places the marquee inside this control
' and pushes the current size.
Imports System.ComponentModel

Public Class Marquee
    Implements ISupportInitialize

    ''' <summary>
    ''' Holds either the MarqueeControl child or the host form made on the background thread; it
    ''' stays Nothing until CreateMarqueeControl runs during Load.
    ''' </summary>
    Private MarqueeControl As Control = Nothing
    ''' <summary>
    ''' Read on the marquee thread, so SetParent on the owner thread can use the window without
    ''' reading the form's Handle from there.
    ''' </summary>
    Private marqueeControlHandle As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Shared by both threads, and the only route by which later property changes reach the
    ''' marquee.
    ''' </summary>
    Private proxy As New MarqueePropertyProxy()
    ''' <summary>
    ''' Starts unsignaled; CreateMarqueeControl blocks on it until CreateThreadedMarquee has stored
    ''' the form and its handle.
    ''' </summary>
    Private waitEvent As New System.Threading.AutoResetEvent(False)

    Dim textValue As String = "MarqueeText"
    Dim scrollIntervalValue As Integer
    Dim scrollAmountValue As Integer
    Dim scrollingValue As Boolean

    Dim sizeValue As Size


#Region "Native Calls"

    ''' <summary>
    ''' Win32 SetParent makes the hWndChild window a child of hWndNewParent.
    ''' </summary>
    Private Declare Auto Function SetParent Lib "user32" ( _
    ByVal hWndChild As IntPtr, _
    ByVal hWndNewParent As IntPtr) _
    As IntPtr

#End Region

#Region "Properties"
    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            MyBase.BackColor = value
            OnPropertyChanged("BackColor")
        End Set
    End Property
    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            MyBase.ForeColor = value
            OnPropertyChanged("ForeColor")
        End Set
    End Property
    Public Overrides Property Font() As System.Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            MyBase.Font = value
            lblTestHeight.Font = value
            ' Width is kept and height follows the label's height after its font change, so both
            ' Font and Size are forwarded.
            MyBase.Size = New Size(Me.Width, lblTestHeight.Height)
            OnPropertyChanged("Font")
            OnPropertyChanged("Size")
        End Set
    End Property
    <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), Bindable(True)> _
    Public Overrides Property Text() As String
        Get
            Return textValue
        End Get
        Set(ByVal value As String)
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

    Public Overloads Property Size() As Size
        Get
            Return MyBase.Size
        End Get
        Set(ByVal Value As Size)
            ' The requested height is ignored: asking for 200x50 while lblTestHeight is 20 high
            ' gives 200x20.
            MyBase.Size = New Size(Value.Width, lblTestHeight.Height)
            OnPropertyChanged("Size")
        End Set
    End Property

    ''' <summary>
    ''' Reads the current value from Me and writes it to the matching proxy property; names not
    ''' listed here change nothing.
    ''' </summary>
    Private Sub OnPropertyChanged(ByVal propertyName As String)

        Select Case propertyName

            Case "BackColor"
                proxy.BackColor = Me.BackColor

            Case "ForeColor"
                proxy.ForeColor = Me.ForeColor

            Case "Font"
                proxy.Font = Me.Font

            Case "Text"
                proxy.Text = Me.Text

            Case "ScrollInterval"
                proxy.ScrollInterval = Me.ScrollInterval

            Case "ScrollAmount"
                proxy.ScrollAmount = Me.ScrollAmount

            Case "Scrolling"
                proxy.Scrolling = Me.Scrolling

            Case "Size"
                proxy.Size = Me.Size

        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Set from DesignMode in BeginInit and EndInit; if neither is called it stays False and the
    ''' threaded path is taken.
    ''' </summary>
    Dim isDesignMode As Boolean = False

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        isDesignMode = (Me.DesignMode)
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
        isDesignMode = (Me.DesignMode)
    End Sub
    Private Function IsDesignTime() As Boolean
        Return isDesignMode
    End Function
    Private Sub CreateMarqueeControl()

        ' Mono's X11 driver lets the thread that reads an X event change the invalid areas of a
        ' window that another thread draws, without a lock, and the program fails there: under
        ' Mono the marquee runs on the owner's thread, as at design time.
        If Me.IsDesignTime OrElse Type.GetType("Mono.Runtime") IsNot Nothing Then

            Dim designMarquee As New MarqueeControl()
            designMarquee.SetProxy(proxy)
            ' The proxy holds no text until Text is set, and SetProxy takes no size.
            designMarquee.Text = Me.Text
            designMarquee.Size = Me.Size
            Me.MarqueeControl = designMarquee

        Else

            Dim createMarqueeThread As New Threading.Thread( _
                    New System.Threading.ThreadStart(AddressOf CreateThreadedMarquee))
            ' A background thread does not keep the process alive once the foreground threads end.
            createMarqueeThread.IsBackground = True
            createMarqueeThread.Start()
            ' Without this wait, SetMarqueeParent would run while MarqueeControl is still Nothing.
            waitEvent.WaitOne()

        End If

    End Sub

    Private Sub CreateThreadedMarquee()

        Dim marqueeForm As New ThreadedMarqueeHostForm
        marqueeForm.Top = 0
        marqueeForm.Left = 0
        marqueeForm.Width = 1
        marqueeForm.Height = 1
        ' Showing the 1x1 form at the origin creates its window, so Handle is valid before it is
        ' reparented.
        marqueeForm.Show()

        Me.MarqueeControl = marqueeForm

        marqueeControlHandle = Me.MarqueeControl.Handle

        marqueeForm.SetProxy(proxy)

        ' Signalled only after SetProxy, so the marquee already holds the proxy's values when Load
        ' continues.
        waitEvent.Set()

        ' Runs the form's message loop on this thread until the form closes; the marquee's timer
        ' and paints are handled here.
        Application.Run(marqueeForm)

    End Sub

    Private Sub SetMarqueeParent()

        ' The design-time or Mono child shares this thread and is added normally.
        If Not TypeOf Me.MarqueeControl Is System.Windows.Forms.Form Then
            Me.MarqueeControl.Top = 0
            Me.MarqueeControl.Left = 0
            Me.Controls.Add(Me.MarqueeControl)
        Else
            ' The form belongs to another thread, so its window is embedded with SetParent instead
            ' of Controls.Add.
            SetParent(marqueeControlHandle, Me.Handle)
        End If

        ' Sizes the marquee to this control once it is in place.
        proxy.Size = Me.Size

    End Sub

    Private Sub Marquee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateMarqueeControl()
        ' Must follow CreateMarqueeControl, which supplies MarqueeControl and its handle.
        SetMarqueeParent()
    End Sub

    Private Sub Marquee_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Resizes made outside the Size property still reach the marquee.
        proxy.Size = Me.Size
    End Sub

End Class
