Imports Xunit
Imports Privitra.ThreadedMarquee
Imports Privitra.LRMeters
Imports Un4seen.Bass

Public Class MarqueeTests

    <Fact>
    Public Sub TextScrollsLeftAndWrapsAtTheLeftEdge()
        ' The scrolling control on its own, outside the hosting Marquee.
        Using control As New MarqueeControl
            control.Width = 200
            control.Text = "Karaoke"
            control.ScrollAmount = 4
            control.ScrollInterval = 5
            control.CreateControl()
            ' The label starts at 50 and moves 4 pixels a step, so every position it reaches is 50
            ' less a multiple of 4, for example 46 or 42, which the Mod check tests.
            control.MarqueeTextLabel.Left = 50
            control.Scrolling = True
            Assert.True(PumpUntil(Function() control.MarqueeTextLabel.Left < 50))
            Assert.Equal(0, (50 - control.MarqueeTextLabel.Left) Mod 4)
            ' One pixel past fully hidden at the left, the label must wrap to the control's right
            ' edge, its width of 200.
            control.MarqueeTextLabel.Left = -(control.MarqueeTextLabel.Width) - 1
            Assert.True(PumpUntil(Function() control.MarqueeTextLabel.Left = control.Width))
        End Using
    End Sub

    <Fact>
    Public Sub ValuesSetBeforeAndAfterLoadReachTheHostedMarquee()
        ' The hosting control is given text before it is added and shown, then changed afterwards.
        Using owner As New Form, marquee As New Marquee
            marquee.Text = "Now: Bob"
            owner.Controls.Add(marquee)
            owner.Show()
            ' Under Mono the marquee runs on the owner's thread (see Marquee.CreateMarqueeControl).
            Dim control As MarqueeControl = DirectCast(FieldOf(marquee, "MarqueeControl"), MarqueeControl)
            Assert.Equal("Now: Bob", control.MarqueeTextLabel.Text)
            ' Values set after loading must pass through to the hosted control.
            marquee.Text = "Next: Alice"
            marquee.ForeColor = Color.Yellow
            Assert.Equal("Next: Alice", control.Text)
            ' Colours are compared by ARGB value, because Color equality also compares names.
            Assert.Equal(Color.Yellow.ToArgb(), control.ForeColor.ToArgb())
        End Using
    End Sub

End Class

Public Class LRMeterTests

    <Fact>
    Public Sub BarsClearWhenTheMeterIsDisabledOrHasNoStream()
        Using control As New LRMeterControl
            control.CreateControl()
            ' Both bars get a width first so that clearing them is visible.
            control.lblLeftMeter.Width = 50
            control.lblRightMeter.Width = 50
            ' Disabling clears both bars at once, with no message pumping.
            control.MeterEnabled = False
            Assert.Equal(0, control.lblLeftMeter.Width + control.lblRightMeter.Width)

            control.lblLeftMeter.Width = 50
            control.RefreshInterval = 5
            ' Stream 0 stands for no stream; with a 5 ms refresh, enabling the meter must bring
            ' the bar back to zero.
            control.BassStream = 0
            control.MeterEnabled = True
            Assert.True(PumpUntil(Function() control.lblLeftMeter.Width = 0))
        End Using
    End Sub

    <Fact>
    Public Sub BarsFillAMeterSizedBeforeLoadFollowAPlayingStreamAndClearWhenItStops()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "lrmeter-test.wav")
        WriteWav(path, 0.5)
        ' The stream is created from the half-second file and freed in Finally.
        Dim stream As Integer = Bass.BASS_StreamCreateFile(path, 0, 0, BASSFlag.BASS_DEFAULT)
        Using owner As New Form, meter As New LRMeter
            ' The meter is sized before it is added and shown, and the hosted control must take
            ' that same size.
            meter.Size = New Size(500, 40)
            owner.ClientSize = New Size(600, 100)
            owner.Controls.Add(meter)
            owner.Show()
            ' Under Mono the meter runs on the owner's thread (see LRMeter.CreateLRMeterControl).
            Dim control As LRMeterControl = DirectCast(FieldOf(meter, "MarqueeControl"), LRMeterControl)
            Assert.Equal(New Size(500, 40), control.Size)
            Try
                meter.RefreshInterval = 10
                meter.BassStream = stream
                meter.MeterEnabled = True
                Bass.BASS_ChannelPlay(stream, False)
                ' While the stream plays, the level gives the left bar some width.
                Assert.True(PumpUntil(Function() control.lblLeftMeter.Width > 0))
                ' The half-second stream ends by itself and the bars go back to nothing.
                Assert.True(PumpUntil(Function() control.lblLeftMeter.Width = 0))
                Assert.False(Bass.BASS_ChannelPlay(0, False))
            Finally
                ' The stream is freed even when an assertion fails.
                Bass.BASS_StreamFree(stream)
            End Try
        End Using
    End Sub

End Class
