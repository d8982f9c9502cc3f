Imports Un4seen.Bass
Imports System.Threading
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' Owner control that forwards every property change to one PropertyProxy. At design time it hosts
''' an LRMeterControl directly; at run time it hosts a HostForm that runs on its own thread and is
''' embedded with SetParent.
''' </summary>
Public Class LRMeter
    Inherits System.Windows.Forms.UserControl
    Implements ISupportInitialize

    ' Import the SetParent API method of the Windows using platform invoke
    <DllImport("user32", EntryPoint:="SetParent", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)> _
     Private Shared Function SetParent(ByVal hWndChild As System.IntPtr, ByVal hWndNewParent As System.IntPtr) As System.IntPtr
    End Function

    Private MarqueeControl As Control = Nothing
    ''' <summary>
    ''' Read on the meter thread, which created the form, so the owner's thread never reads Handle
    ''' of a window it doesn't own.
    ''' </summary>
    Private marqueeControlHandle As IntPtr = IntPtr.Zero

    ''' <summary>
    ''' The only link between this control and the hosted meter. Both sides hold this same instance.
    ''' </summary>
    Private proxy As New PropertyProxy
    ''' <summary>
    ''' Released once the host form exists and its handle is stored.
    ''' </summary>
    Private waitEvent As New AutoResetEvent(False)

    Private RefreshIntervalValue As Integer
    Private BassStreamValue As Integer
    Private MeterEnabledValue As Boolean
    Private sizeValue As Size
    ''' <summary>
    ''' Stays False unless BeginInit/EndInit run, so a control created in code always takes the
    ''' threaded path.
    ''' </summary>
    Private isDesignMode As Boolean = False


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' Redefine control properties that we care about.  Each property simply sets 
    ' the corresponding property in the proxy object.

    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get

        Set(ByVal value As Color)
            MyBase.BackColor = value
            OnPropertyChanged("BackColor")
        End Set
    End Property

    Public Overrides Property ForeColor() As Color
        Get
            Return MyBase.ForeColor
        End Get

        Set(ByVal value As Color)
            MyBase.ForeColor = value
            OnPropertyChanged("ForeColor")
        End Set
    End Property

    Public Overrides Property Font() As Font
        Get
            Return MyBase.Font
        End Get

        Set(ByVal Font As Font)
            MyBase.Font = Font
            OnPropertyChanged("Font")
        End Set
    End Property

    ' Redefine the new properties that we care about.  Each property simply sets 
    ' the corresponding property in the proxy object.
    Public Property RefreshInterval() As Integer
        Get
            Return RefreshIntervalValue
        End Get

        Set(ByVal value As Integer)
            RefreshIntervalValue = value
            OnPropertyChanged("RefreshInterval")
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

    Public Property MeterEnabled() As Boolean
        Get
            Return MeterEnabledValue
        End Get

        Set(ByVal value As Boolean)
            MeterEnabledValue = value
            OnPropertyChanged("MeterEnabled")
        End Set
    End Property


    ''' <summary>
    ''' Overloads hides the base Size only for calls typed as LRMeter. Calls through a Control
    ''' reference bypass OnPropertyChanged, and LRMeter_SizeChanged forwards those instead.
    ''' </summary>
    Public Overloads Property Size() As Size
        Get
            Return MyBase.Size
        End Get

        Set(ByVal Size As Size)
            MyBase.Size = Size
            OnPropertyChanged("Size")
        End Set
    End Property


    ' This Sub is used to send properties that affect the owner's layout to the proxy object

    Private Sub OnPropertyChanged(ByVal propertyName As String)

        ' Only these names reach the proxy. Any other string is ignored, so each setter's name
        ' must match a case exactly.
        Select Case propertyName

            Case "BackColor"
                proxy.BackColor = BackColor
            Case "ForeColor"
                proxy.ForeColor = ForeColor
            Case "Font"
                proxy.Font = Font
            Case "RefreshInterval"
                proxy.RefreshInterval = RefreshInterval
            Case "BassStream"
                proxy.BassStream = BassStream
            Case "MeterEnabled"
                proxy.MeterEnabled = MeterEnabled
            Case "Size"
                proxy.Size = Size

        End Select

    End Sub ' OnPropertyChanged


    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        isDesignMode = Me.DesignMode
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        isDesignMode = Me.DesignMode
    End Sub

    Private Function IsDesignTime() As Boolean
        Return isDesignMode
    End Function

    ''' <summary>
    ''' Load must not continue until MarqueeControl and its handle are set, because SetControlParent
    ''' uses both.
    ''' </summary>
    Private Sub CreateLRMeterControl()
        ' Mono's X11 driver lets the thread that reads an X event change the invalid areas of a
        ' window that another thread draws, without a lock, and the program fails there: under
        ' Mono the meter runs on the owner's thread, as at design time.
        If Me.IsDesignTime() OrElse Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim LRMeterControlInstance As LRMeterControl = New LRMeterControl
            LRMeterControlInstance.SetProxy(proxy)
            ' As HostForm.SetProxy: the proxy raises Size only when it changes.
            If Not proxy.Size.IsEmpty Then LRMeterControlInstance.Size = proxy.Size
            MarqueeControl = LRMeterControlInstance
        Else

            Dim trd As Thread = New Thread(AddressOf CreateLRMeter)
            trd.IsBackground = True
            trd.Start()
            waitEvent.WaitOne()
        End If


    End Sub


    ' This is the separate thread’s entry point

    Private Sub CreateLRMeter()

        ' A 1x1 form is shown so its window and handle exist before it is re-parented. Its real
        ' size arrives through the proxy afterwards.
        Dim HostFormInstance As HostForm = New HostForm
        HostFormInstance.Top = 0
        HostFormInstance.Left = 0
        HostFormInstance.Width = 1
        HostFormInstance.Height = 1
        HostFormInstance.Show()
        MarqueeControl = HostFormInstance
        marqueeControlHandle = MarqueeControl.Handle
        HostFormInstance.SetProxy(proxy)
        waitEvent.Set()

        ' This loop services the host form's messages on this thread, so the meter never waits on
        ' the owner's UI thread.
        System.Windows.Forms.Application.Run(HostFormInstance)

    End Sub

    Private Sub SetControlParent()
        ' A form created on another thread cannot be added to Controls, so its window is attached
        ' beneath this control's window instead.
        If TypeOf (MarqueeControl) Is System.Windows.Forms.Form Then
            SetParent(marqueeControlHandle, Me.Handle)
        Else
            MarqueeControl.Top = 0
            MarqueeControl.Left = 0
            Me.Controls.Add(MarqueeControl)
        End If
        ' Sends the current size once the child is in place, because earlier size changes had
        ' nothing to resize.
        proxy.Size = Size

    End Sub


    ''' <summary>
    ''' Create must come before parenting, since SetControlParent reads what CreateLRMeterControl
    ''' sets.
    ''' </summary>
    Private Sub LRMeter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CreateLRMeterControl()
        SetControlParent()
    End Sub

    Private Sub LRMeter_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        proxy.Size = Size
    End Sub

    Private Sub LRMeter_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The host form belongs to the meter thread, so it is closed on that thread, which ends its loop.
        If TypeOf (MarqueeControl) Is System.Windows.Forms.Form AndAlso MarqueeControl.IsHandleCreated Then
            Dim hostForm As System.Windows.Forms.Form = CType(MarqueeControl, System.Windows.Forms.Form)
            hostForm.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf hostForm.Close))
        End If
    End Sub
End Class
