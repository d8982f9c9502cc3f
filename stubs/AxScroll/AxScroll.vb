' Stand-in for AxSCROLLLib.AxScroll, the .NET wrapper of the scroller ActiveX control (there is no
' COM here). It is the threaded Marquee of Privitra.ThreadedMarquee with the scroller's members:
' setting ScrollText shows the text scrolling across the strip at Speed until Stop.

Namespace AxSCROLLLib

    Public Class AxScroll
        Inherits Privitra.ThreadedMarquee.Marquee

        Private speedValue As Integer = 1

        Public Sub New()
            ScrollInterval = 20
            ScrollAmount = speedValue
        End Sub

        Public Property OcxState() As AxHost.State

        Public Property ScrollText() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
                Start()
            End Set
        End Property

        Public Property FontSize() As Single
            Get
                Return Font.SizeInPoints
            End Get
            Set(ByVal value As Single)
                Font = New Font(Font.FontFamily, value)
            End Set
        End Property

        ''' <summary>A Windows RGB value (red in the low byte).</summary>
        Public Property TextColor() As Integer
            Get
                Return ColorTranslator.ToWin32(ForeColor)
            End Get
            Set(ByVal value As Integer)
                ForeColor = ColorTranslator.FromWin32(value)
            End Set
        End Property

        ''' <summary>A Windows RGB value (red in the low byte).</summary>
        Public Property BackgroundColor() As Integer
            Get
                Return ColorTranslator.ToWin32(BackColor)
            End Get
            Set(ByVal value As Integer)
                BackColor = ColorTranslator.FromWin32(value)
            End Set
        End Property

        ''' <summary>Pixels the text moves each step.</summary>
        Public Property Speed() As Integer
            Get
                Return speedValue
            End Get
            Set(ByVal value As Integer)
                speedValue = value
                ScrollAmount = value
            End Set
        End Property

        Public Sub Start()
            Scrolling = True
        End Sub

        Public Sub [Stop]()
            Scrolling = False
        End Sub

    End Class

End Namespace
