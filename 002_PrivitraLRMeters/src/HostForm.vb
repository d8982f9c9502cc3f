''' <summary>
''' The borderless form that LRMeter runs on its own thread and attaches beneath itself. It holds
''' one LRMeterControl and takes that control's size, so the control always fills it.
''' </summary>
Class HostForm
    Inherits Form

    Friend WithEvents HostedMeter As New LRMeterControl

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        Controls.Add(HostedMeter)
    End Sub

    Public Sub SetProxy(ByVal proxy As PropertyProxy)
        HostedMeter.SetProxy(proxy)
        ' The proxy raises Size only when it changes, so a size it already holds is taken here.
        If Not proxy.Size.IsEmpty Then HostedMeter.Size = proxy.Size
    End Sub

    Private Sub HostedMeter_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HostedMeter.SizeChanged
        ClientSize = HostedMeter.Size
    End Sub

End Class
