Imports Xunit
Imports Karma

''' <summary>The main window's layout and the Settings dialog, through their controls.</summary>
<Collection("Karma")>
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly karmaProgram As KarmaProgram
    Private ReadOnly main As frmMain
    ''' <summary>
    ''' Bound to the program's default settings object, so changes made by the tests are seen by the
    ''' main window.
    ''' </summary>
    Private ReadOnly settings As Karma.My.MySettings = Karma.My.MySettings.Default
    Private ReadOnly saved As Dictionary(Of String, Object)

    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
        main = karmaProgram.Main
        ' Only user-scoped settings are captured, since these are the ones the tests change and
        ' save. Each value is recorded under its name so Dispose can write it back.
        saved = settings.Properties.Cast(Of Configuration.SettingsProperty)() _
            .Where(Function(p) p.Attributes.Contains(GetType(Configuration.UserScopedSettingAttribute))) _
            .ToDictionary(Function(p) p.Name, Function(p) settings(p.Name))
    End Sub

    ''' <summary>The settings are saved back as they were, and the window laid out and coloured by them.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Writing back and saving undoes both in-memory and persisted changes, because some tests
        ' call Reload or SaveAsOnClose. The window is then laid out and skinned again from the
        ' restored values.
        For Each setting In saved
            settings(setting.Key) = setting.Value
        Next
        settings.Save()
        main.MainScreenLayout()
        main.ApplySkin()
    End Sub

    ''' <summary>Opens Settings from the main menu, runs the action on the dialog and closes it.</summary>
    Private Sub InSettings(ByVal action As Action(Of frmSettings))
        ' The handler runs the action on the dialog and then presses OK, so each test's changes
        ' are applied by the dialog's own OK path before its assertions run.
        WhenShown(Function(f) TypeOf f Is frmSettings, Sub(f)
                                                          action(DirectCast(f, frmSettings))
                                                          DirectCast(f, frmSettings).cmdOK.PerformClick()
                                                      End Sub)
        main.MenuSettings.PerformClick()
    End Sub

    <Fact>
    Public Sub ViewBoxesShowAndHidePanesAndTheStripGrowsShrinksAndCollapses()
        ' Each view box shows or hides its pane. Unchecking SFX also clears the ViewSFX setting.
        ' Unchecking Video1 collapses the splitter's first panel, and it is checked again so later
        ' tests see the video pane.
        main.cbViewEQ.Checked = True
        Assert.True(main.tlpEqualizer.Visible)
        main.cbViewSFX.Checked = False
        Assert.False(main.tlpSoundEffects.Visible)
        Assert.False(settings.ViewSFX)
        main.cbViewVideo1.Checked = False
        Assert.True(main.splitVideo1Playlist.Panel1Collapsed)
        main.cbViewVideo1.Checked = True

        ' Starting from a visible strip of 120, each increase adds 20 up to 140, and a second
        ' increase stays at 140. Two decreases go 140 to 120 to 100. A third collapses the strip
        ' to the song-position bar's height and turns the strip off. An increase then brings it
        ' back at 100.
        settings.SecondaryControlsVisible = True
        settings.SecondaryControlsVisibleOnHeight = 120
        Raise(main.cmdSecondarySizeIncrease, "OnClick", EventArgs.Empty)
        Assert.Equal(140, main.tlpSecondaryControls.Height)
        Raise(main.cmdSecondarySizeIncrease, "OnClick", EventArgs.Empty)
        Assert.Equal(140, settings.SecondaryControlsVisibleOnHeight)
        For i As Integer = 1 To 2
            Raise(main.cmdSecondarySizeDecrease, "OnClick", EventArgs.Empty)
        Next
        Assert.Equal(100, main.tlpSecondaryControls.Height)
        Raise(main.cmdSecondarySizeDecrease, "OnClick", EventArgs.Empty)
        Assert.Equal(main.ulSongPosition.Height, main.tlpSecondaryControls.Height)
        Assert.False(settings.SecondaryControlsVisible)
        Raise(main.cmdSecondarySizeIncrease, "OnClick", EventArgs.Empty)
        Assert.Equal(100, main.tlpSecondaryControls.Height)
        main.cbViewSFX.Checked = True
    End Sub

    <Fact>
    Public Sub TheFontSliderSizesTheGridsTheClockAndTheSearchBox()
        ' The slider is negative, so -12 is expected to give a grid font of 12, a clock of 24
        ' points (twice that) and a search box of 18 points (one and a half times). The values are
        ' applied on mouse-up, not when Value changes.
        main.usbFontSize.Value = -12
        Raise(main.usbFontSize, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.Equal(12, settings.FontSizeGrids)
        Assert.Equal(24.0F, main.lblTime.Font.SizeInPoints)
        Assert.Equal(18.0F, main.txtSearch.Font.SizeInPoints)
        Assert.Equal(12.0F, main.ugPlaylist.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints)
    End Sub

    <Fact>
    Public Sub TheDialogShowsTheSettingsAndCloseSavesWhatChangedForTheNextStart()
        Dim shown As Boolean, autoPlay As Boolean = settings.AutoPlaySingerAssignedMedia
        Dim effect As String = NewFolder() & "Horn.wav"
        InSettings(Sub(dialog)
                       ' shown checks that the dialog opened with the current AutoPlay and SFX 3
                       ' values before they are changed.
                       shown = dialog.cbAutoPlaySingerAssignedMedia.Checked = autoPlay AndAlso dialog.txtSFXpath3.Text = settings.SFXpath3
                       dialog.cbAutoPlaySingerAssignedMedia.Checked = Not autoPlay
                       dialog.cbDrunkSafetyON.Checked = True
                       dialog.txtSFXpath3.Text = effect
                       dialog.rbCDGengine2.Checked = True
                   End Sub)
        Assert.True(shown)
        ' The SFX 3 button's tooltip is expected to be the effect file name without its extension.
        ' Reload reads the saved store, so the following assertions prove OK persisted the
        ' changes.
        Assert.Equal("Horn", main.ToolTip1.GetToolTip(main.cmdSFX3))
        settings.Reload()
        Assert.Equal(Not autoPlay, settings.AutoPlaySingerAssignedMedia)
        Assert.Equal(effect, settings.SFXpath3)
        Assert.Equal(2, settings.CDGengine)

        ' With DrunkSafety on, F-keys other than F2 do nothing.
        Dim volume As String = main.lblVolumeLevel.Text
        ' F3 leaves the volume label unchanged, showing the key was ignored.
        main.frmMain_KeyDown(main, New KeyEventArgs(Keys.F3))
        Assert.Equal(volume, main.lblVolumeLevel.Text)

        ' AutoPlay, DrunkSafety and the CDG engine are put back through the dialog so the main
        ' window's live state matches the restored settings.
        InSettings(Sub(dialog)
                       dialog.cbAutoPlaySingerAssignedMedia.Checked = autoPlay
                       dialog.cbDrunkSafetyON.Checked = False
                       dialog.rbCDGengine0.Checked = True
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheLayoutButtonsTurnThePanesAndTheLayoutComesBackAtTheNextStart()
        Dim turned As Orientation, position As String = Nothing
        ' Rotating the main splitter in the dialog takes effect on the main window at once and
        ' moves the clock to position 2.
        InSettings(Sub(dialog)
                       Raise(dialog.cmdRotateMainPanelSplitter, "OnClick", EventArgs.Empty)
                       turned = main.splitMain.Orientation
                       position = dialog.lblMainClockPosition.Text
                   End Sub)
        Assert.Equal(Orientation.Horizontal, turned)
        Assert.Equal("Clock Position: 2", position)
        ' The splitter is set to half the height and the resulting share is what SaveAsOnClose
        ' must store as splitMainPercent.
        main.splitMain.SplitterDistance = main.splitMain.Height \ 2
        Dim share As Double = main.splitMain.SplitterDistance / main.splitMain.Height
        ' Closing saves the category shown; other tests may have read the media data again.
        If main.cbCategories.SelectedRow Is Nothing Then main.cbCategories.SelectedRow = main.cbCategories.Rows(0)
        karmaProgram.SaveAsOnClose()

        ' RestoreDefaultLayout turns the panes back to vertical without touching the saved
        ' settings. Reload returns the stored share to three decimal places, and MainScreenLayout
        ' restores the horizontal split. The splitter may land one pixel off because of rounding.
        main.RestoreDefaultLayout()
        Assert.Equal(Orientation.Vertical, main.splitMain.Orientation)
        settings.Reload()
        Assert.Equal(share, settings.splitMainPercent, 3)
        main.MainScreenLayout()
        Assert.Equal(Orientation.Horizontal, main.splitMain.Orientation)
        Assert.InRange(main.splitMain.SplitterDistance, CInt(share * main.splitMain.Height) - 1, CInt(share * main.splitMain.Height) + 1)

        ' Restoring the default layout from the dialog sets the clock back to position 1.
        InSettings(Sub(dialog) Raise(dialog.cmdRestoreDefaultLayout, "OnClick", EventArgs.Empty))
        Assert.Equal(1, settings.splitMainClockPosition)
    End Sub

    <Fact>
    Public Sub AColourPickedRecoloursTheMainWindowAndASavedSkinLoadsBackTheSameColours()
        Dim skin As String = NewFolder() & "night", live As Color
        InSettings(Sub(dialog)
                       ' Choosing an appearance item and then a colour recolours the main window
                       ' while the dialog is still open, which live records. The skin is then
                       ' saved with ".ksf" added. Setting the form back to black and loading the
                       ' file must bring DarkRed back.
                       dialog.cbAppearanceItem.SelectedItem = "Form BackColor"
                       dialog.ucpAppearanceColor.Color = Color.DarkRed
                       live = main.BackColor
                       dialog.cbAppearanceItem.SelectedItem = "Clock ForeColor"
                       dialog.ucpAppearanceColor.Color = Color.Orange
                       AnswerFileDialog(skin, "Save")
                       Raise(dialog.cmdSaveSkin, "OnClick", EventArgs.Empty)

                       dialog.cbAppearanceItem.SelectedItem = "Form BackColor"
                       dialog.ucpAppearanceColor.Color = Color.Black
                       AnswerFileDialog(skin & ".ksf", "Open")
                       Raise(dialog.cmdLoadSkin, "OnClick", EventArgs.Empty)
                   End Sub)
        Assert.Equal(Color.DarkRed.ToArgb(), live.ToArgb())
        Assert.Equal(Color.DarkRed.ToArgb(), settings.skinFormBackColor.ToArgb())
        Assert.Equal(Color.DarkRed.ToArgb(), main.BackColor.ToArgb())
        Assert.Equal(Color.Orange.ToArgb(), main.lblTime.ForeColor.ToArgb())
        Assert.Equal(Color.Orange.ToArgb(), settings.skinClockForeColor.ToArgb())

        ' A skin file that holds no skin is refused and changes nothing.
        IO.File.WriteAllText(skin & "-empty.ksf", "<dsSkin xmlns=""http://tempuri.org/dsSkin.xsd"" />")
        Dim refused As String = Nothing
        InSettings(Sub(dialog)
                       WhenShown(Function(f) f.Text = "Operation Failed", Sub(f)
                                                                              refused = f.Text
                                                                              f.Close()
                                                                          End Sub)
                       AnswerFileDialog(skin & "-empty.ksf", "Open")
                       Raise(dialog.cmdLoadSkin, "OnClick", EventArgs.Empty)
                   End Sub)
        Assert.Equal("Operation Failed", refused)
        Assert.Equal(Color.Orange.ToArgb(), settings.skinClockForeColor.ToArgb())
        Assert.Equal(Color.DarkRed.ToArgb(), main.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub TheVideo2TabsSetTheBoardTheBackgroundTheMarginsAndAVenueMessageIsSavedAndLoaded()
        Dim message As String = NewFolder() & "tonight"
        ' The margin boxes are top 20 and left 10, and Padding takes left, top, right and bottom,
        ' hence Padding(10, 20, 0, 0). The venue text is saved as ".kvm", cleared, then loaded
        ' back, so the setting ends up holding the loaded text.
        InSettings(Sub(dialog)
                       dialog.txtNextSingersTitleText.Text = "Coming up"
                       dialog.cpV2Background.Color = Color.Navy
                       dialog.nudV2MarginTop.Value = 20
                       dialog.nudV2MarginLeft.Value = 10
                       dialog.txtScrollerVenueInfo.Text = "Half-price wings"
                       AnswerFileDialog(message, "Save")
                       Raise(dialog.cmdSaveVenueMessage, "OnClick", EventArgs.Empty)
                       dialog.txtScrollerVenueInfo.Text = ""
                       AnswerFileDialog(message & ".kvm", "Open")
                       Raise(dialog.cmdLoadVenueMessage, "OnClick", EventArgs.Empty)
                   End Sub)
        Assert.Equal("Coming up", main.frmVideo2.lblComingUp.Text)
        Assert.Equal(Color.Navy.ToArgb(), settings.Video2BackgroundColor.ToArgb())
        Assert.Equal(Color.Navy.ToArgb(), main.frmVideo2.panelVideo.BackColor.ToArgb())
        Assert.Equal(New Padding(10, 20, 0, 0), main.frmVideo2.Padding)
        Assert.Equal("Half-price wings", settings.scrollerVenueInfo)
        ' Resetting the margins from the dialog leaves the second video window with no padding.
        InSettings(Sub(dialog) Raise(dialog.cmdV2ResetMarginsToZero, "OnClick", EventArgs.Empty))
        Assert.Equal(Padding.Empty, main.frmVideo2.Padding)
    End Sub

    <Fact>
    Public Sub AnEditButtonOpensSettingsOnItsOwnPageAndTheTabsStillSwitch()
        ' Only the selected page of a TabControl is Visible, so this yields the name of the page
        ' on show.
        Dim shownPages = Function(tabs As TabControl) tabs.TabPages.Cast(Of TabPage)().Where(Function(p) p.Visible).Select(Function(p) p.Name).ToArray()
        ' Leaving the dialog on the Layout page first shows that the edit button picks its own
        ' page rather than reopening the last one used.
        InSettings(Sub(dialog) dialog.tabcontrolMain.SelectTab("tpLayout"))
        Dim onOpen As String() = Nothing, afterPick As String() = Nothing, video2 As String() = Nothing
        WhenShown(Function(f) TypeOf f Is frmSettings, Sub(f)
                                                          Dim dialog As frmSettings = DirectCast(f, frmSettings)
                                                          onOpen = shownPages(dialog.tabcontrolMain)
                                                          dialog.tabcontrolMain.SelectTab("tpGeneral")
                                                          afterPick = shownPages(dialog.tabcontrolMain)
                                                          dialog.cmdOK.PerformClick()
                                                      End Sub)
        ' The SFX edit button must open on the SFX page, and selecting General afterwards must
        ' still switch pages.
        Raise(main.cmdEditSFX, "OnClick", EventArgs.Empty)
        Assert.Equal({"tpSFX"}, onOpen)
        Assert.Equal({"tpGeneral"}, afterPick)

        WhenShown(Function(f) TypeOf f Is frmSettings, Sub(f)
                                                          video2 = shownPages(DirectCast(f, frmSettings).tabcontrolMain).Concat(shownPages(DirectCast(f, frmSettings).tabcontrolVideo2)).ToArray()
                                                          DirectCast(f, frmSettings).cmdOK.PerformClick()
                                                      End Sub)
        ' The scroller edit button must open both the Video2 page and its Scroller sub-page.
        Raise(main.cmdEditScroller, "OnClick", EventArgs.Empty)
        Assert.Equal({"tpVideo2", "tpScroller"}, video2)
    End Sub

End Class
