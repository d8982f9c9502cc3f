Imports Xunit
Imports Karma
Imports Un4seen.Bass

''' <summary>
''' The equaliser, sound effect, Video 1, Video 2, next-singers and scroller jobs, through the main
''' window's controls. The tests run on two screens (test.sh), as Video 2 needs a second one.
''' </summary>
<Collection("Karma")>
Public Class VideoAndEffectsTests
    Implements IDisposable

    Private ReadOnly main As frmMain
    Private ReadOnly settings As Karma.My.MySettings = Karma.My.MySettings.Default

    Public Sub New(ByVal karmaProgram As KarmaProgram)
        main = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        ' ShowRotation refreshes the rotation display from the table that was just emptied.
        main.ShowRotation()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' PlayerMain_CDG1_DoubleClicked toggles full screen, so it is called only when a test left
        ' Video 1 full screen.
        If main.Video1FullScreen Then main.PlayerMain_CDG1_DoubleClicked()
        main.cbViewScroller.Checked = False
        main.cbViewVideo2.Checked = False
        ' EQ off zeroes every band and its setting, so equaliser values never leak into the next
        ' test.
        main.menuEQoff.PerformClick()
        main.Player1.CloseFile()
        main.Player2.CloseFile()
        main.PlayerSFX.CloseFile()
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        main.ShowRotation()
    End Sub

    ''' <summary>
    ''' Reads the live gain of one band from the player's BASS peak EQ effect: lBand selects the
    ''' band, BASS_FXGetParameters fills in fGain, and the assertion makes sure the call succeeded.
    ''' </summary>
    Private Shared Function Gain(ByVal player As clsLSPlayer, ByVal band As Integer) As Single
        Dim eq As New AddOn.Fx.BASS_BFX_PEAKEQ With {.lBand = band}
        Assert.True(Bass.BASS_FXGetParameters(player.StreamEQ, eq))
        Return eq.fGain
    End Function

    <Fact>
    Public Sub TheEqualiserSlidersSetTheBandsOfThisSongAndTheNextTheLabelResetsOneAndOffFlattensAll()
        PlayNext(main, NewSong("One", 5))
        ' The slider's sign is inverted: a value of -6 gives a gain of +6 dB on band 3 and stores
        ' 6 in the setting.
        main.usbEQ03.Value = -6
        Assert.Equal(6.0F, Gain(main.PlayerMain, 3))
        Assert.Equal(6, settings.EQB03)
        main.usbEQ10.Value = 4
        ' Band 10 was set before this song started, and the new stream takes both bands from the
        ' settings: band 3 at +6 and band 10 at -4 for a slider value of 4.
        PlayNext(main, NewSong("Two", 5))
        Assert.Equal(6.0F, Gain(main.PlayerMain, 3))
        Assert.Equal(-4.0F, Gain(main.PlayerMain, 10))

        ' A click on a band's label resets only that band, to 0 in both the stream and the
        ' setting.
        Raise(main.ulEQ03, "OnClick", EventArgs.Empty)
        Assert.Equal(0.0F, Gain(main.PlayerMain, 3))
        Assert.Equal(0, settings.EQB03)
        main.menuEQoff.PerformClick()
        Assert.Equal(0.0F, Gain(main.PlayerMain, 10))
        Assert.Equal(0, settings.EQB10)
    End Sub

    <Fact>
    Public Sub AnEqualiserPresetIsSavedAndOpenedBack()
        main.usbEQ01.Value = -3
        main.usbEQ07.Value = 5
        Dim preset As String = NewFolder() & "loud"
        ' The file-dialog answer is armed before the menu click because the dialog is modal; the
        ' saved preset gains the .keq extension.
        AnswerFileDialog(preset, "Save")
        main.menuSaveEQ.PerformClick()
        Assert.True(IO.File.Exists(preset & ".keq"))

        main.menuEQoff.PerformClick()
        AnswerFileDialog(preset & ".keq", "Open")
        main.menuOpenEQ.PerformClick()
        Assert.Equal(-3, main.usbEQ01.Value)
        Assert.Equal(5, main.usbEQ07.Value)
        ' Opening the preset restores the sliders, and the settings hold the negated values, so a
        ' slider at 5 gives -5.
        Assert.Equal(-5, settings.EQB07)
    End Sub

    <Fact>
    Public Sub ASoundEffectPlaysItsFileOverTheSongAndItsTooltipNamesIt()
        Dim effect As String = NewSong("Applause", 1)
        Dim saved As String = settings.SFXpath2
        Try
            ' The effect path is a stored setting, restored in Finally; SetupSFXToolTips rebuilds
            ' the tooltips from the settings, naming the file without its extension.
            settings.SFXpath2 = effect
            main.SetupSFXToolTips()
            Assert.Equal("Applause", main.ToolTip1.GetToolTip(main.cmdSFX2))
            PlayNext(main, NewSong("Tune", 5))
            Raise(main.cmdSFX2, "OnClick", EventArgs.Empty)
            Assert.True(main.PlayerSFX.IsPlaying)
            Assert.Equal(effect, main.PlayerSFX.Path)
            Assert.True(main.PlayerMain.IsPlaying)
            ' The effect plays on its own player beside the song, and this one-second tone must
            ' end within PumpUntil's default three seconds.
            Assert.True(PumpUntil(Function() Not main.PlayerSFX.IsPlaying))
        Finally
            settings.SFXpath2 = saved
            main.SetupSFXToolTips()
        End Try
    End Sub

    <Fact>
    Public Sub Video1GoesFullScreenOnADoubleClickAndBackOnEscape()
        PlayNext(main, NewSong("Tune", 5))
        ' A double click moves the video picture into a form covering the primary screen; Escape
        ' on that form moves it back into the main window's panel.
        Raise(main.panelVideo, "OnDoubleClick", EventArgs.Empty)
        Assert.True(main.Video1FullScreen)
        Assert.True(main.frmVideo1.Visible)
        Assert.Equal(Screen.PrimaryScreen.Bounds, main.frmVideo1.Bounds)
        Assert.Same(main.frmVideo1.panelVideo, main.PlayerMain.picVideo1.Parent)

        Raise(main.frmVideo1, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.False(main.Video1FullScreen)
        Assert.False(main.frmVideo1.Visible)
        Assert.Same(main.panelVideo, main.PlayerMain.picVideo1.Parent)
    End Sub

    <Fact>
    Public Sub Video2CoversTheSecondScreenAndShowsTheNextSingersBetweenSongs()
        main.AddSingerToRotation("Ann")
        main.AddSingerToRotation("Ben")
        ' The path is never opened; the board shows the title QueueSong took from the file name
        ' without its extension.
        QueueSong(main, "Ben", "/songs/Ben's Song.mp3")
        main.cbViewVideo2.Checked = True
        ' Video 2 covers the first screen that is not the primary one, and turning it on also sets
        ' LyricMonitor2_ON.
        Dim second As Screen = Screen.AllScreens.First(Function(s) Not s.Primary)
        Assert.True(main.frmVideo2.Visible)
        Assert.Equal(second.Bounds, main.frmVideo2.Bounds)
        Assert.True(settings.LyricMonitor2_ON)
        Assert.True(main.frmVideo2.tlpanelNextSingers.Visible)
        Assert.Equal({"Ann", "Ben"}, {main.frmVideo2.lblSinger1.Text, main.frmVideo2.lblSinger2.Text})
        Assert.Equal("Ben's Song", main.frmVideo2.lblSong2.Text)

        ' A karaoke song hides the board while it plays.
        ds_Show.dtPlayList.Clear()
        PlayNext(main, NewKaraokeSong(), "Ann")
        Assert.False(main.frmVideo2.tlpanelNextSingers.Visible)
        Assert.True(main.frmVideo2.panelCDG.Visible)
        main.cmdStop_MouseDown(Nothing, Nothing)
        ' PumpUntil is used because the board is not required to come back at once after Stop.
        Assert.True(PumpUntil(Function() main.frmVideo2.tlpanelNextSingers.Visible))

        main.cbViewVideo2.Checked = False
        Assert.False(main.frmVideo2.Visible)
        Assert.False(settings.LyricMonitor2_ON)
    End Sub

    <Fact>
    Public Sub TheScrollerOnVideo2ShowsNowPlayingTheComingSingersAndTheKJText()
        ' Both scroller settings are stored values, so they are saved here and restored in
        ' Finally.
        Dim kj As String = settings.scrollerKJinfo, showKJ As Boolean = settings.scrollerShowKJinfo
        Try
            settings.scrollerKJinfo = "Your host: DJ Kim"
            settings.scrollerShowKJinfo = True
            main.AddSingerToRotation("Ann")
            main.cbViewVideo2.Checked = True
            main.cbViewScroller.Checked = True
            PlayNext(main, NewSong("Tune", 5), "Ann")
            ' AssembleScrollerText is called directly so the text is built now rather than waiting
            ' for the scroller to rebuild it.
            main.frmVideo2.AssembleScrollerText()
            Dim text As String = main.frmVideo2.ScrollerMain.ScrollText
            Assert.True(main.frmVideo2.ScrollerMain.Visible)
            ' The text runs in this order: now playing first, then the next-singers title and
            ' rotation list, with the host text last.
            Assert.StartsWith("Now Playing:  Ann singing ""Tune""", text)
            Assert.Contains(settings.NextSingersTitleText & "   " & main.ScrollerRotationList, text)
            Assert.EndsWith("Your host: DJ Kim", text)
            ' The scroller's height is the font size times 1.7, rounded by CInt; a font size of
            ' 20, for example, gives 34.
            Assert.Equal(CInt(settings.ScrollerFontSize * 1.7), main.frmVideo2.ScrollerMain.Height)
        Finally
            settings.scrollerKJinfo = kj
            settings.scrollerShowKJinfo = showKJ
        End Try
    End Sub

End Class
