Imports Xunit
Imports Karma
Imports Un4seen.Bass

''' <summary>The playback jobs, through the main window's buttons, keys and sliders, on songs the tests write.</summary>
<Collection("Karma")>
Public Class PlaybackTests
    Implements IDisposable

    ''' <summary>
    ''' The window comes from the shared "Karma" collection fixture, so every test here drives the
    ''' same frmMain and its shared datasets, and each test must leave them as it found them.
    ''' </summary>
    Private ReadOnly main As frmMain

    ''' <summary>
    ''' Each test starts with an empty playlist and rotation, and ShowRotation runs after the
    ''' clearing so the window's rotation display matches the emptied table.
    ''' </summary>
    Public Sub New(ByVal karmaProgram As KarmaProgram)
        main = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        main.ShowRotation()
    End Sub

    ''' <summary>
    ''' Both players are closed before the tables are cleared, so a song still playing or fading out
    ''' from one test cannot carry into the next test on the same window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        main.Player1.CloseFile()
        main.Player2.CloseFile()
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        main.ShowRotation()
    End Sub

    ''' <summary>
    ''' First throws when no rotation row has that singer, so a missing singer fails the test
    ''' instead of returning Nothing.
    ''' </summary>
    Private Function SingerRow(ByVal singer As String) As dsShow.dtRotationRow
        Return ds_Show.dtRotation.Cast(Of dsShow.dtRotationRow)().First(Function(r) r.Singer = singer)
    End Function

    <Fact>
    Public Sub NextSongPlaysTheFirstRowCountsTheSongAndMovesUpNextOn()
        main.AddSingerToRotation("Ann")
        main.AddSingerToRotation("Ben")
        QueueSong(main, "Ann", NewSong("Ann Song", 5))
        QueueSong(main, "Ben", NewSong("Ben Song", 5))
        ' With nothing playing, Next Song takes Ann's row from the top of the playlist, leaving
        ' only Ben's song queued.
        main.cmdNextSong_MouseDown(Nothing, Nothing)
        Assert.True(main.PlayerMain.IsPlaying)
        Assert.Equal("Now Playing:  Ann singing ""Ann Song"" by ""Band""", main.ulNowPlayingPanel.Text)
        Assert.Equal({"Ben Song"}, ColumnValues(main.ugPlaylist, "Title"))
        Assert.Equal(1, SingerRow("Ann").Sang)
        Assert.Equal("Up Next", SingerRow("Ben").Status)

        ' While a song plays, the next one comes in on the other player and the first fades out.
        Dim first As clsLSPlayer = main.PlayerMain
        ' A second press while Ann's song plays must hand PlayerMain to the other player object,
        ' and the old one is then polled until its fade-out ends.
        main.cmdNextSong_MouseDown(Nothing, Nothing)
        Assert.NotSame(first, main.PlayerMain)
        Assert.True(main.PlayerMain.IsPlaying)
        Assert.True(PumpUntil(Function() Not first.IsPlaying))
        Assert.Equal("Ben Song", CurrentSong.Title)
    End Sub

    <Fact>
    Public Sub ANextSongWhoseFileIsGoneIsReportedAndStaysQueuedWhileTheSongPlayingStaysCurrent()
        ' "Tune" is playing first, so a failed open of the queued missing file must not replace
        ' the current song.
        PlayNext(main, NewSong("Tune", 5))
        QueueSong(main, "", "/missing/gone.wav")
        Dim reported As String = Nothing
        ' The handler is registered before the button press because the dialog appears during
        ' cmdNextSong_MouseDown; it records the caption and closes the form so the press can
        ' return.
        WhenShown(Function(f) f.Text = "Media Not Available", Sub(f)
                                                                 reported = f.Text
                                                                 f.Close()
                                                             End Sub)
        main.cmdNextSong_MouseDown(Nothing, Nothing)
        Assert.Equal("Media Not Available", reported)
        Assert.Equal("Tune", CurrentSong.Title)
        ' The queued row's title is the missing file's name without its extension, and the row
        ' stays in the playlist.
        Assert.Equal({"gone"}, ColumnValues(main.ugPlaylist, "Title"))
    End Sub

    <Fact>
    Public Sub NextSingerSkipsTheSingerlessSongsAhead()
        main.AddSingerToRotation("Ann")
        QueueSong(main, "", NewSong("Filler", 5))
        QueueSong(main, "Ann", NewSong("Ann Song", 5))
        ' "Filler" has no singer and is ahead of Ann's song, so Next Singer passes over it to
        ' Ann's row and leaves it queued.
        main.cmdNextSinger_MouseDown(Nothing, Nothing)
        Assert.Equal("Ann Song", CurrentSong.Title)
        Assert.Equal({"Filler"}, ColumnValues(main.ugPlaylist, "Title"))
    End Sub

    <Fact>
    Public Sub AnAutoPlayRowFollowsBothNearTheEndAndAtTheEndAndAnEndPointStops()
        ' CrossFadeTime is an application setting shared by all tests, so it is saved here and put
        ' back in Finally.
        Dim crossFade As Integer = Karma.My.MySettings.Default.CrossFadeTime
        Try
            ' Within the cross-fade time of the end, the monitor tick starts the next row.
            Karma.My.MySettings.Default.CrossFadeTime = 1
            ' "One" is 1.5 seconds long, so with a 1 second cross-fade the monitor tick should
            ' start "Two" once about 0.5 seconds of "One" have played.
            QueueSong(main, "", NewSong("One", 1.5), True)
            QueueSong(main, "", NewSong("Two", 1.2), True)
            main.cmdNextSong_MouseDown(Nothing, Nothing)
            Assert.True(PumpUntil(Function() CurrentSong.Title = "Two"))
            Assert.True(main.PlayerMain.IsPlaying)

            ' Without a cross-fade, the song's end starts it.
            Karma.My.MySettings.Default.CrossFadeTime = 0
            ' "Three" is queued while "Two" (1.2 seconds) is still playing; with no cross-fade it
            ' starts only when "Two" ends.
            QueueSong(main, "", NewSong("Three", 1), True)
            Assert.True(PumpUntil(Function() CurrentSong.Title = "Three"))

            ' A row that is not auto-played waits; a song's end point stops it there.
            QueueSong(main, "", NewSong("Four", 5))
            ' "Four" is not an auto-play row, so when "Three" ends playback simply stops and
            ' "Three" stays the current song.
            Assert.True(PumpUntil(Function() Not main.PlayerMain.IsPlaying))
            Assert.Equal("Three", CurrentSong.Title)
            main.cmdNextSong_MouseDown(Nothing, Nothing)
            ' The end point is set just after "Four" starts, so the 5 second song stops at 1
            ' second, while TimeLength still reports the full 5 seconds.
            main.PlayerMain.EndPoint = 1
            Assert.True(PumpUntil(Function() Not main.PlayerMain.IsPlaying))
            Assert.InRange(main.PlayerMain.TimeLength, 4.9, 5.1)
        Finally
            Karma.My.MySettings.Default.CrossFadeTime = crossFade
        End Try
    End Sub

    <Fact>
    Public Sub PlayPausesAndResumesAndPlayFromTheTopStartsAtTheStartPoint()
        PlayNext(main, NewSong("Tune", 5))
        ' F8 acts as play/pause here; pausing also switches the level meter off.
        main.frmMain_KeyDown(main, New KeyEventArgs(Keys.F8))
        Assert.False(main.PlayerMain.IsPlaying)
        Assert.False(main.LRMeterMain.MeterEnabled)
        Dim pausedAt As Double = main.PlayerMain.TimeElapsed
        ' Waiting 300 ms while paused, then resuming within 0.2 seconds of pausedAt, shows the
        ' pause held the position instead of letting it run on.
        Threading.Thread.Sleep(300)
        main.cmdPlayPause_MouseDown(Nothing, Nothing)
        Assert.True(main.PlayerMain.IsPlaying)
        Assert.InRange(main.PlayerMain.TimeElapsed, pausedAt, pausedAt + 0.2)

        ' With a start point of 2 seconds, Play From Start must begin at 2 s, not at 0.
        main.PlayerMain.StartPoint = 2
        main.cmdPlayFromStart_MouseDown(Nothing, Nothing)
        Assert.True(main.PlayerMain.IsPlaying)
        Assert.InRange(main.PlayerMain.TimeElapsed, 2, 2.2)
    End Sub

    <Fact>
    Public Sub StopFadesOutQuicklyAndFadeStopTakesTheCrossFadeTime()
        PlayNext(main, NewSong("Tune", 10))
        main.cmdStop_MouseDown(Nothing, Nothing)
        ' The quick fade of Stop has to finish within the 1000 limit, and the lyric panel is
        ' hidden afterwards.
        Assert.True(PumpUntil(Function() Not main.PlayerMain.IsPlaying, 1000))
        Assert.False(main.panelCDG.Visible)

        Dim crossFade As Integer = Karma.My.MySettings.Default.CrossFadeTime
        Try
            Karma.My.MySettings.Default.CrossFadeTime = 0
            ' Play/pause after the stop starts the song again, so Fade Stop has something to fade.
            main.cmdPlayPause_MouseDown(Nothing, Nothing)
            main.cmdFadeStop_MouseDown(Nothing, Nothing)
            ' A cross-fade time of 0 fades over 3 seconds.
            Assert.False(PumpUntil(Function() Not main.PlayerMain.IsPlaying, 2000))
            Assert.True(main.PlayerMain.ChannelVolume < 1)
            ' Still playing after 2000 but stopped within a further 3000 matches the 3 second
            ' fade; the volume below 1 shows the fade was under way.
            Assert.True(PumpUntil(Function() Not main.PlayerMain.IsPlaying, 3000))
            ' After the fade the channel volume is back at the level label divided by 10, e.g. a
            ' label of "10" gives 1.0.
            Assert.Equal(CSng(main.lblVolumeLevel.Text) / 10, main.PlayerMain.ChannelVolume, 3)
        Finally
            Karma.My.MySettings.Default.CrossFadeTime = crossFade
        End Try
    End Sub

    <Fact>
    Public Sub VolumeStepsMuteAndFillerVolumeSetTheChannelVolume()
        main.AddSingerToRotation("Ann")
        PlayNext(main, NewSong("Tune", 5), "Ann")
        ' The label click followed by F3 is expected to leave the level at 9, and the channel
        ' volume follows as 9 / 10 = 0.9.
        main.lblVolumeLevel_Click(Nothing, Nothing)
        main.frmMain_KeyDown(main, New KeyEventArgs(Keys.F3))
        Assert.Equal("9", main.lblVolumeLevel.Text)
        Assert.Equal(0.9F, main.PlayerMain.ChannelVolume, 3)
        ' Mute drops the channel to 0 and turns the button red; the second click restores the 0.9
        ' it had before.
        main.cmdMute_Click(Nothing, Nothing)
        Assert.Equal(0.0F, main.PlayerMain.ChannelVolume)
        Assert.Equal(Color.Red, main.cmdMute.Appearance.BackColor2)
        main.cmdMute_Click(Nothing, Nothing)
        Assert.Equal(0.9F, main.PlayerMain.ChannelVolume, 3)
        ' Two steps up from 9 end at "10", so the second press is held at the top of the range.
        main.cmdVolumeUp_MouseDown(Nothing, Nothing)
        main.cmdVolumeUp_MouseDown(Nothing, Nothing)
        Assert.Equal("10", main.lblVolumeLevel.Text)

        ' A singerless song plays at the filler volume's share of the level.
        Dim filler As Integer = Karma.My.MySettings.Default.FillerVolume
        Try
            PlayNext(main, NewSong("Filler", 5))
            ' The slider holds the negated setting (-50 for 50, and Finally writes back -filler);
            ' at level 10 a filler share of 50 gives 1.0 × 50% = 0.5.
            main.usbFillerVolume.Value = -50
            Assert.Equal(0.5F, main.PlayerMain.ChannelVolume, 3)
        Finally
            main.usbFillerVolume.Value = -filler
        End Try
    End Sub

    <Fact>
    Public Sub TheMasterVolumeAndCrossFadeSlidersSetTheirValuesAndStartShowsTheMasterVolume()
        Dim crossFade As Integer = Karma.My.MySettings.Default.CrossFadeTime
        Try
            ' The master slider also runs negated: -80 sets the BASS output volume to 0.8.
            main.usbMasterVolume.Value = -80
            Assert.Equal(0.8F, Bass.BASS_GetVolume(), 3)
            main.usbMasterVolume.Value = 0
            ' The volume is changed behind the slider's back, and SetSecondaryControlValues must
            ' read it back as -75 for 0.75.
            Bass.BASS_SetVolume(0.75F)
            main.SetSecondaryControlValues()
            Assert.Equal(-75, main.usbMasterVolume.Value)
            ' A cross-fade slider value of -4 is stored as a CrossFadeTime of 4.
            main.usbCrossFadeTime.Value = -4
            Assert.Equal(4, Karma.My.MySettings.Default.CrossFadeTime)
        Finally
            ' The BASS output volume is global to the process, so it is reset to full for the
            ' tests that follow.
            Bass.BASS_SetVolume(1)
            main.usbCrossFadeTime.Value = -crossFade
        End Try
    End Sub

    <Fact>
    Public Sub PitchStepsBetweenMinusAndPlusFourAndTheLabelResetsIt()
        PlayNext(main, NewSong("Tune", 5))
        ' Six steps up from 0 stop at +4, and the BASS tempo-pitch attribute of the stream reads
        ' back that same 4.
        For i As Integer = 1 To 6
            main.cmdPitchUp_MouseDown(Nothing, Nothing)
        Next
        Assert.Equal("+4", main.lblPitchLevel.Text)
        Dim pitch As Single
        Bass.BASS_ChannelGetAttribute(main.PlayerMain.Stream, BASSAttribute.BASS_ATTRIB_TEMPO_PITCH, pitch)
        Assert.Equal(4.0F, pitch)
        ' Ten steps down from +4 stop at -4, and clicking the label resets the pitch to 0.
        For i As Integer = 1 To 10
            main.cmdPitchDown_MouseDown(Nothing, Nothing)
        Next
        Assert.Equal("-4", main.lblPitchLevel.Text)
        main.lblPitchLevel_Click(Nothing, Nothing)
        Assert.Equal(0.0F, main.PlayerMain.Pitch)
    End Sub

    <Fact>
    Public Sub TempoFollowsTheSliderSnapsToZeroNearItAndResyncsTheLyricsMoreOften()
        PlayNext(main, NewSong("Tune", 5))
        ' Slider -10 gives a tempo of 10, and while the tempo is not zero the lyric sync timer
        ' runs every 250 ms instead of 3000 ms.
        main.usbTempo.Value = -10
        Assert.Equal(10.0F, main.PlayerMain.Tempo)
        Assert.Equal(250, main.timerCDGSynch.Interval)
        ' A slider value of -2 is close enough to zero that the slider snaps back to 0, the tempo
        ' goes to 0 and the timer returns to 3000 ms.
        main.usbTempo.Value = -2
        Assert.Equal(0, main.usbTempo.Value)
        Assert.Equal(0.0F, main.PlayerMain.Tempo)
        Assert.Equal(3000, main.timerCDGSynch.Interval)
    End Sub

    <Fact>
    Public Sub TheLyricOffsetStepsAQuarterSecondWithinTwoForKaraokeOnly()
        PlayNext(main, NewSong("Tune", 5))
        ' An audio-only song has no lyrics, so the timing button leaves the label at "NA".
        main.cmdCDGTimingUp_MouseDown(Nothing, Nothing)
        Assert.Equal("NA", main.lblCDGTimingLevel.Text)

        PlayNext(main, NewKaraokeSong())
        Assert.Equal("0", main.lblCDGTimingLevel.Text)
        Assert.True(main.timerCDGSynch.Enabled)
        ' Ten quarter-second steps would reach 2.5, but the offset is held at 2.0; F5 then steps
        ' down once to 1.75.
        For i As Integer = 1 To 10
            main.cmdCDGTimingUp_MouseDown(Nothing, Nothing)
        Next
        Assert.Equal(2.0F, main.PlayerMain.CDGTimingOffset)
        main.frmMain_KeyDown(main, New KeyEventArgs(Keys.F5))
        Assert.Equal("1.75", main.lblCDGTimingLevel.Text)
        main.lblCDGTimingLevel_Click(Nothing, Nothing)
        Assert.Equal(0.0F, main.PlayerMain.CDGTimingOffset)
    End Sub

    <Fact>
    Public Sub EachLyricEngineOpensTheSongAndFollowsItsPosition()
        ' CDGengine picks which lyric engine opens karaoke songs; the setting is restored in
        ' Finally.
        Dim engine As Integer = Karma.My.MySettings.Default.CDGengine
        Try
            Karma.My.MySettings.Default.CDGengine = 1
            PlayNext(main, NewKaraokeSong())
            ' Moving to half of the song must move engine 1's PlayingPos into the range 5.9 to
            ' 6.3.
            main.PlayerMain.PositionFraction = 0.5
            Assert.InRange(main.PlayerMain.PPCDG1.PlayingPos, 5.9, 6.3)

            Karma.My.MySettings.Default.CDGengine = 2
            PlayNext(main, NewKaraokeSong())
            Assert.Equal(2, main.PlayerMain.CDGengine)
            ' For engine 2 the player's private KCDG1DLLHandle must be non-zero after opening,
            ' read through FieldOf.
            Assert.NotEqual(0, CInt(FieldOf(main.PlayerMain, "KCDG1DLLHandle")))
            Assert.True(main.PlayerMain.IsPlaying)
        Finally
            Karma.My.MySettings.Default.CDGengine = engine
        End Try
    End Sub

    <Fact>
    Public Sub TheMultiplexButtonsSendOneChannelToBothOutputs()
        PlayNext(main, NewSong("Tune", 5))
        ' The right-channel button is checked by reading the parameters of the player's private
        ' StreamMixFX effect: both output channels must take input channel 2.
        main.rbMPXRight.Checked = True
        Dim mix As New AddOn.Fx.BASS_BFX_MIX()
        Assert.True(Bass.BASS_FXGetParameters(CInt(FieldOf(main.PlayerMain, "StreamMixFX")), mix))
        Assert.Equal({AddOn.Fx.BASSFXChan.BASS_BFX_CHAN2, AddOn.Fx.BASSFXChan.BASS_BFX_CHAN2}, mix.lChannel.Take(2).ToArray())
        main.rbMPXStereo.Checked = True
        Assert.Equal(0, main.PlayerMain.MPX)
    End Sub

    <Fact>
    Public Sub ThePositionBarSeeksSetsTheEndPointAndTheClockShowsElapsedOrRemaining()
        PlayNext(main, NewSong("Tune", 10))
        Assert.NotNull(main.pbSongPosition.Image)
        Dim width As Integer = main.panelSongPosition.Width
        ' A left click at half the bar's width on a 10 second song seeks to about 5 seconds.
        Raise(main.pbSongPosition, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, width \ 2, 5, 0))
        Assert.InRange(main.PlayerMain.TimeElapsed, 4.9, 5.3)
        ' A right click at 80% of the width sets the end point to about 8 seconds, shows its
        ' indicator and copies it into the now-playing row.
        Raise(main.pbSongPosition, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, width * 8 \ 10, 5, 0))
        Assert.InRange(main.PlayerMain.EndPoint, 7.8, 8.2)
        Assert.True(main.ulPositionEndPointIndicator.Visible)
        Assert.Equal(main.PlayerMain.EndPoint, ds_Show.dtNowPlaying(0).EndPoint)

        Dim remaining As Boolean = Karma.My.MySettings.Default.ShowTimeRemaining
        ' Each click on the clock flips between elapsed and remaining time ("- " prefix); the
        ' second click brings ShowTimeRemaining back to its saved value.
        Raise(main.lblTime, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.Equal(Not remaining, main.lblTime.Text.StartsWith("- "))
        Raise(main.lblTime, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.Equal(remaining, Karma.My.MySettings.Default.ShowTimeRemaining)
    End Sub

    <Fact>
    Public Sub TheLevelMeterShowsThePlayingSong()
        PlayNext(main, NewSong("Tune", 5))
        Assert.Equal(main.PlayerMain.Stream, main.LRMeterMain.BassStream)
        ' The meter's private MarqueeControl is read through FieldOf; its left bar grows while the
        ' song plays and drops to 0 on pause.
        Dim control As Privitra.LRMeters.LRMeterControl = DirectCast(FieldOf(main.LRMeterMain, "MarqueeControl"), Privitra.LRMeters.LRMeterControl)
        Assert.True(PumpUntil(Function() control.lblLeftMeter.Width > 0))
        main.cmdPlayPause_MouseDown(Nothing, Nothing)
        Assert.Equal(0, control.lblLeftMeter.Width)
    End Sub

    <Fact>
    Public Sub TheNowPlayingDialogListsTheVersionsAndPlaysTheOneChosen()
        ' Two files with the same artist and title on different discs give the now-playing dialog
        ' two versions to list.
        Dim first As String = NewSong("Tune", 5), second As String = NewSong("Tune", 6)
        ds_Media.Media.Clear()
        For Each version In {New With {.Path = first, .Disc = "D1"}, New With {.Path = second, .Disc = "D2"}}
            Dim row = ds_Media.Media.NewMediaRow()
            ' MFID is the row count plus one, so the two rows get 1 and 2.
            row.MFID = ds_Media.Media.Rows.Count + 1 : row.Path = version.Path : row.Artist = "Band" : row.Title = "Tune" : row.DiscID = version.Disc : row.MediaCategory = "Karaoke" : row.TitleFormat = 0
            ds_Media.Media.AddMediaRow(row)
        Next
        Try
            PlayNext(main, first)
            Dim versions As String = Nothing
            ' The handler runs when the dialog opens: it records the versions label, activates the
            ' second row (index 1) and presses Enter on the grid to play it.
            WhenShown(Function(f) TypeOf f Is frmNowPlaying, Sub(f)
                                                                   Dim dialog As frmNowPlaying = DirectCast(f, frmNowPlaying)
                                                                   versions = dialog.lblVersions.Text
                                                                   dialog.ugMedia.Selected.Rows.Clear()
                                                                   dialog.ugMedia.Rows(1).Activate()
                                                                   Raise(dialog.ugMedia, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                                               End Sub)
            ' Clicking the now-playing panel opens the dialog that the handler above answers.
            Raise(main.ulNowPlayingPanel, "OnClick", EventArgs.Empty)
            Assert.Equal("2 versions (double-click to play)", versions)
            Assert.Equal(second, main.PlayerMain.Path)
            Assert.Equal("D2", CurrentSong.DiscID)
            Assert.True(main.PlayerMain.IsPlaying)
        Finally
            ' The media table is shared with other tests, so it is emptied even when an assertion
            ' fails.
            ds_Media.Media.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub TheNowPlayingSongIsSavedAndComesBackLoadedAtItsStartPoint()
        Dim path As String = NewSong("Tune", 5)
        PlayNext(main, path)
        Assert.Equal(path, ds_Show.dtNowPlaying(0).Path)
        ' The saved start point is changed in the now-playing row, then the player is closed and
        ' CurrentSong reset, so only the saved row can bring the song back.
        ds_Show.dtNowPlaying(0).StartPoint = 1.5
        main.PlayerMain.CloseFile()
        CurrentSong = New SongStructure
        ' LoadPreviousNowPlayingSong is private, so it is called through reflection; it must load
        ' the saved path paused at 1.5 seconds.
        main.GetType().GetMethod("LoadPreviousNowPlayingSong", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
        Assert.Equal(path, main.PlayerMain.Path)
        Assert.False(main.PlayerMain.IsPlaying)
        Assert.InRange(main.PlayerMain.TimeElapsed, 1.4, 1.6)
    End Sub

End Class
