''' <summary>
''' The borderless form that Marquee runs on its own thread and attaches beneath itself. It holds
''' one MarqueeControl and takes that control's size, so the control always fills it.
''' </summary>
Class ThreadedMarqueeHostForm
    Inherits Form

    Friend WithEvents HostedMarquee As New MarqueeControl

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        Controls.Add(HostedMarquee)
    End Sub

    Public Sub SetProxy(ByVal proxy As MarqueePropertyProxy)
        HostedMarquee.SetProxy(proxy)
    End Sub

    Private Sub HostedMarquee_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HostedMarquee.SizeChanged
        ClientSize = HostedMarquee.Size
    End Sub

End Class
