' Loads the settings dialog's controls from My.Settings when it opens, and applies many option
' changes at once by writing My.Settings and updating frmMain and its frmVideo1 and frmVideo2
' forms. My.Settings is the state every handler here reads and writes. Assigning control values in
' the Load handler can raise their change handlers, so loading also reapplies those settings to
' the main and video forms. The appearance item list and the Select Case in
' cbAppearanceItem_SelectedIndexChanged are matched by exact text. Escape and the OK button both
' save through SaveChanges and then close the form.
Imports System.IO

Partial Friend Class frmSettings
    Inherits System.Windows.Forms.Form


    'This file holds all the user controls functionality, EXCEPT
    'the contols that handle browse and loading of graphic, sfx, and lyric files


    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Karma Tab

        cbAutoPlayNonMP3G.Checked = My.Settings.AutoPlaySingerlessMedia
        cbAutoPlaySingerAssignedMedia.Checked = My.Settings.AutoPlaySingerAssignedMedia
        cbTrackSingerHistoryDefaultON.Checked = My.Settings.TrackNewSingerHistory
        cbSearchDiscIDsInSearches.Checked = My.Settings.SearchDiscIDsInSearches
        ' CheckedChanged fires only when Checked actually changes, so a True setting here runs
        ' cbLRMetersEnabled_CheckedChanged, which writes the same value back and re-evaluates the
        ' main form's meter.
        cbLRMetersEnabled.Checked = My.Settings.LRMetersEnabled
        cbEnableTooltips.Checked = My.Settings.EnableTooltips
        cbAutoFullScreenVideo1onKaraoke.Checked = My.Settings.AutoFullScreenVideo1onKaraoke
        cbAutoFullScreenVideo1onVideo.Checked = My.Settings.AutoFullScreenVideo1onVideo
        cbConfirmAppExit.Checked = My.Settings.ConfirmAppExit
        cbConfirmFileDelete.Checked = My.Settings.ConfirmFileDelete

        cbDrunkSafetyON.Checked = My.Settings.DrunkSafetyON
        ' Visibility is set directly because cbDrunkSafetyON_CheckedChanged runs only if the
        ' assignment above changed the box's state.
        gbDrunkSafety.Visible = My.Settings.DrunkSafetyON


        'Layout Tab (the non-appearance controls )
        cbAppearanceItem.Items.Clear()
        'Appearance Item                                ForeColor BackColor
        cbAppearanceItem.Items.Add("Clock ForeColor")          'FC
        ' Each item's text must match a Case string in cbAppearanceItem_SelectedIndexChanged
        ' character for character; an item with no matching Case leaves the color picker showing
        ' its previous color.
        cbAppearanceItem.Items.Add("Form BackColor")           '            BC
        cbAppearanceItem.Items.Add("Gradient Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Gradient Surface BackColor") '           BC
        cbAppearanceItem.Items.Add("Gradient Surface BackColor2") '          BC
        cbAppearanceItem.Items.Add("Grid Header ForeColor")    'FC
        cbAppearanceItem.Items.Add("Label ForeColor")          'FC
        cbAppearanceItem.Items.Add("LR Meters ForeColor")      'FC
        cbAppearanceItem.Items.Add("Media Row ForeColor")      'FC
        cbAppearanceItem.Items.Add("Panel Title ForeColor")    'FC
        cbAppearanceItem.Items.Add("Player Fade Stop Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Player Next Singer Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Player Next Song Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Player Play Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Player Stop Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Player Top Button ForeColor") 'FC
        cbAppearanceItem.Items.Add("Playlist Row ForeColor")   'FC
        cbAppearanceItem.Items.Add("Rotation Row ForeColor")   'FC
        cbAppearanceItem.Items.Add("Scrollbar BackColor")      '           BC
        cbAppearanceItem.Items.Add("Search Text ForeColor")    'FC
        cbAppearanceItem.Items.Add("Selected Row ForeColor")   'FC
        cbAppearanceItem.Items.Add("Selected Row BackColor")   '           BC
        cbAppearanceItem.Items.Add("Selected Row BackColor2")   '          BC
        cbAppearanceItem.Items.Add("Value ForeColor")            'FC
        cbAppearanceItem.Items.Add("Waveform ForeColor")     'FC
        cbAppearanceItem.Items.Add("Waveform Position Indicator Color")
        cbAppearanceItem.Items.Add("Waveform Start Point Indicator Color")
        cbAppearanceItem.Items.Add("Waveform End Point Indicator Color")
        ' Clear reset the index to -1, so setting 0 always raises SelectedIndexChanged and fills
        ' the color picker with the clock fore color before the tab is seen.
        cbAppearanceItem.SelectedIndex = 0
        ShowClockPositions()


        ' These assignments can raise the stretch and topmost handlers below, which resize the
        ' video panels and set TopMost on the video forms during load.
        Me.cbVideo1StretchToFill.Checked = My.Settings.Video1StretchToFill
        Me.cbVideo2StretchToFill.Checked = My.Settings.Video2StretchToFill

        Me.cbVideo1Topmost.Checked = My.Settings.Video1TopMostFormWhenFullScreen
        Me.cbVideo2Topmost.Checked = My.Settings.Video2TopMostForm

        ' The image is loaded only when the stored path names an existing file; otherwise the path
        ' setting is emptied so it never points at a missing file.
        If System.IO.File.Exists(My.Settings.Video2BackgroundImagePath) Then
            Me.pbBackgroundImage.BackgroundImage = Image.FromFile(My.Settings.Video2BackgroundImagePath)
        Else
            'only necessary on first startup with initialized settings file
            My.Settings.Video2BackgroundImagePath = "" 'Keeps setting in sync to existing file.
        End If

        Me.pbBackgroundImage.BackColor = My.Settings.Video2BackgroundColor
        Me.cpV2Background.Color = My.Settings.Video2BackgroundColor
        Me.rbBackgroundStretch.Checked = My.Settings.Video2BackgroundImageStretch
        ' The two radio buttons get opposite values from one setting, so exactly one of them is
        ' checked.
        Me.rbBackgroundZoom.Checked = Not My.Settings.Video2BackgroundImageStretch

        Me.cbShowNextSingers.Checked = My.Settings.ShowNextSingers
        ' The preview panel and the options panel follow the same setting as the checkbox.
        Me.tlpanelNextSingers.Visible = My.Settings.ShowNextSingers
        Me.panelNextSingersOptions.Visible = My.Settings.ShowNextSingers
        Me.txtNextSingersTitleText.Text = My.Settings.NextSingersTitleText
        Me.lblComingUp.Text = My.Settings.NextSingersTitleText
        Me.cbNextSingersShowSongNames.Checked = My.Settings.NextSingersShowSongNames
        ' Called after cbNextSingersShowSongNames has been set from the setting.
        ShowNextSingersSongNamesChange()
        Me.cbNSDcolorItem.Items.Clear()
        Me.cbNSDcolorItem.Items.Add("List BackColor")
        Me.cbNSDcolorItem.Items.Add("Singer ForeColor")
        Me.cbNSDcolorItem.Items.Add("Song ForeColor")
        Me.cbNSDcolorItem.Items.Add("Title ForeColor")
        Me.cbNSDcolorItem.Items.Add("Title BackColor")
        Me.cbNSDcolorItem.Items.Add("Title BackColor2")
        ' As with cbAppearanceItem, Clear resets the index, so selecting 0 raises this combo's
        ' SelectedIndexChanged.
        Me.cbNSDcolorItem.SelectedIndex = 0

        cbScrollerShowNowPlaying.Checked = My.Settings.scrollerShowNowPlaying
        cbScrollerShowRotation.Checked = My.Settings.scrollerShowRotation
        ' The stored count is used directly as a list index, so it must lie within the list's item
        ' range or the assignment throws ArgumentOutOfRangeException.
        lstScrollerNumberOfSingers.SelectedIndex = My.Settings.ScrollerNumberOfSingersToShow
        cbScrollerShowKJInfo.Checked = My.Settings.scrollerShowKJinfo
        txtScrollerKJinfo.Text = My.Settings.scrollerKJinfo
        cbScrollerShowVenueInfo.Checked = My.Settings.scrollerShowVenueInfo
        txtScrollerVenueInfo.Text = My.Settings.scrollerVenueInfo
        ucpScrollerForeColor.Color = My.Settings.scrollerForeColor
        ucpScrollerBackColor.Color = My.Settings.scrollerBackColor
        ' CInt rounds to the nearest whole number with ties to even (12.5 becomes 12), while the
        ' caption below shows the unrounded value; a value outside the track bar's Minimum to
        ' Maximum range throws ArgumentOutOfRangeException.
        trackbarScrollerFontSize.Value = CInt(My.Settings.ScrollerFontSize)
        gbScrollerFontSize.Text = "Font Size (" & My.Settings.ScrollerFontSize.ToString & ")"
        trackbarScollerSpeed.Value = My.Settings.ScrollerSpeed

        ' NumericUpDown throws ArgumentOutOfRangeException if a stored margin lies outside its
        ' Minimum to Maximum range.
        nudV2MarginTop.Value = My.Settings.Video2MarginTop
        nudV2MarginBottom.Value = My.Settings.Video2MarginBottom
        nudV2MarginLeft.Value = My.Settings.Video2MarginLeft
        nudV2MarginRight.Value = My.Settings.Video2MarginRight
        cbV2MarginResetOnStartup.Checked = My.Settings.Video2MarginResetOnStartup

        'Load SFX Path settings.
        txtSFXpath1.Text = My.Settings.SFXpath1
        ' Each text box shows one SFX path setting, in order from 1 to 10.
        txtSFXpath2.Text = My.Settings.SFXpath2
        txtSFXpath3.Text = My.Settings.SFXpath3
        txtSFXpath4.Text = My.Settings.SFXpath4
        txtSFXpath5.Text = My.Settings.SFXpath5
        txtSFXpath6.Text = My.Settings.SFXpath6
        txtSFXpath7.Text = My.Settings.SFXpath7
        txtSFXpath8.Text = My.Settings.SFXpath8
        txtSFXpath9.Text = My.Settings.SFXpath9
        txtSFXpath10.Text = My.Settings.SFXpath10

        'Select the current CDG engine from settings
        Select Case My.Settings.CDGengine
            ' Only values 0, 1 and 2 check a radio button; any other stored value leaves all three
            ' as they were.
            Case 0
                rbCDGengine0.Checked = True
            Case 1
                rbCDGengine1.Checked = True
            Case 2
                rbCDGengine2.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' A tab picked while the dialog is closed (its handles gone) is shown when the dialog opens
    ''' again; Mono's tab control leaves the page shown before visible too, so that one is hidden.
    ''' </summary>
    Private Sub tabcontrol_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabcontrolMain.HandleCreated, tabcontrolVideo2.HandleCreated
        ' Both tab controls share this handler, so the control is taken from sender.
        For Each page As Control In DirectCast(sender, TabControl).TabPages
            If page IsNot DirectCast(sender, TabControl).SelectedTab Then page.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Escape closes through the OK path, so changes are saved, not discarded.
    ''' </summary>
    Private Sub frmSettings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' The arguments are unused by cmdOK_Click, so Nothing is passed for both.
                cmdOK_Click(Nothing, Nothing)

            Case Keys.F1, Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6, Keys.F7, Keys.F8, Keys.F9, Keys.F10, Keys.F11, Keys.F12, Keys.Pause
                ' Function keys and Pause are passed on to the main form's key handler so they
                ' work while this dialog has focus; SuppressKeyPress stops the key from also
                ' reaching the focused control here.
                frmMain.frmMain_KeyDown(sender, e)
                e.SuppressKeyPress = True
        End Select
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Values are saved before Close so nothing typed into the controls is lost.
        SaveChanges()
        ' A modal form that closes keeps its instance and control values for the next time it is
        ' shown; closing, not hiding, also lets Mono enable the main window again.
        Me.Close()

    End Sub

    Private Sub cbLRMetersEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLRMetersEnabled.CheckedChanged
        My.Settings.LRMetersEnabled = cbLRMetersEnabled.Checked
        ' The meter runs only when the option is on and the player is playing; enabling it while
        ' stopped leaves the meter off.
        frmMain.LRMeterMain.MeterEnabled = My.Settings.LRMetersEnabled And frmMain.PlayerMain.IsPlaying
    End Sub

    Private Sub cbDrunkSafetyON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDrunkSafetyON.CheckedChanged
        ' Only the group box's visibility changes here; the DrunkSafetyON setting is not written
        ' by this handler.
        gbDrunkSafety.Visible = cbDrunkSafetyON.Checked
    End Sub

    Private Sub cmdRotateMainPanelSplitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRotateMainPanelSplitter.Click
        ' Cycles the position through 1, 2, 3, 4 and back to 1: from 4 the increment gives 5,
        ' which is reset to 1.
        My.Settings.splitMainClockPosition += 1
        If My.Settings.splitMainClockPosition = 5 Then
            My.Settings.splitMainClockPosition = 1
        End If
        ' The layout is redone first, then the label is updated from the new setting value.
        frmMain.MainScreenLayout()
        ShowClockPositions()
    End Sub

    Private Sub cmdRotateMediaRotationPanels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRotateMediaRotationPanels.Click
        ' Same 1 to 4 cycle as the main splitter, for the media/rotation panels.
        My.Settings.splitMediaRotationClockPosition += 1
        If My.Settings.splitMediaRotationClockPosition = 5 Then
            My.Settings.splitMediaRotationClockPosition = 1
        End If
        frmMain.MainScreenLayout()
        ShowClockPositions()
    End Sub

    Private Sub cmdRotateVideo1PlaylistPanels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRotateVideo1PlaylistPanels.Click
        ' Same 1 to 4 cycle, for the Video1/playlist panels.
        My.Settings.splitVideo1PlaylistClockPosition += 1
        If My.Settings.splitVideo1PlaylistClockPosition = 5 Then
            My.Settings.splitVideo1PlaylistClockPosition = 1
        End If
        frmMain.MainScreenLayout()
        ShowClockPositions()
    End Sub

    Private Sub cmdRestoreDefaultLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestoreDefaultLayout.Click
        ' The labels are refreshed afterwards so they show the positions left in My.Settings by
        ' the restore.
        frmMain.RestoreDefaultLayout()
        ShowClockPositions()
    End Sub

    Private Sub cbVideo1StretchToFill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideo1StretchToFill.CheckedChanged
        My.Settings.Video1StretchToFill = Me.cbVideo1StretchToFill.Checked
        ' Video1 appears in both the main form's panel and frmVideo1, so both resize handlers are
        ' called directly to reapply the stretch setting; neither call depends on its arguments
        ' here.
        frmMain.panelVideo_Resize(Nothing, Nothing)
        frmMain.frmVideo1.panelVideo_Resize(Nothing, Nothing)
    End Sub

    Private Sub cbVideo2StretchToFill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideo2StretchToFill.CheckedChanged
        My.Settings.Video2StretchToFill = Me.cbVideo2StretchToFill.Checked
        ' Only the frmVideo2 panel is resized for this setting.
        frmMain.frmVideo2.panelVideo_Resize(Nothing, Nothing)
    End Sub


    Private Sub cbVideo1Topmost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideo1Topmost.CheckedChanged
        My.Settings.Video1TopMostFormWhenFullScreen = Me.cbVideo1Topmost.Checked
        ' The new value is applied to frmVideo1 at once, not only stored.
        frmMain.frmVideo1.TopMost = My.Settings.Video1TopMostFormWhenFullScreen
    End Sub

    Private Sub cbVideo2Topmost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideo2Topmost.CheckedChanged
        My.Settings.Video2TopMostForm = Me.cbVideo2Topmost.Checked
        frmMain.frmVideo2.TopMost = My.Settings.Video2TopMostForm
    End Sub

    ''' <summary>
    ''' Reads the three splitter settings directly, so it can be called after any change to them to
    ''' bring the labels up to date.
    ''' </summary>
    Friend Sub ShowClockPositions()
        lblMainClockPosition.Text = "Clock Position: " & My.Settings.splitMainClockPosition.ToString
        lblMRClockPosition.Text = "Clock Position: " & My.Settings.splitMediaRotationClockPosition.ToString
        lblVPClockPosition.Text = "Clock Position: " & My.Settings.splitVideo1PlaylistClockPosition.ToString

    End Sub

    Private Sub cbAppearanceItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAppearanceItem.SelectedIndexChanged

        Dim Selection As Object

        ' When nothing is selected SelectedItem is Nothing, no Case matches, and the picker keeps
        ' its current color.
        Selection = Me.cbAppearanceItem.SelectedItem
        Select Case Selection
            Case "Clock ForeColor"      '           FC
                ' This handler only loads the picker from the setting for the chosen item.
                Me.ucpAppearanceColor.Color = My.Settings.skinClockForeColor
            Case "Form BackColor"
                Me.ucpAppearanceColor.Color = My.Settings.skinFormBackColor
            Case "Gradient Button ForeColor"
                Me.ucpAppearanceColor.Color = My.Settings.skinGradientButtonForeColor 'FC
            Case "Gradient Surface BackColor"
                Me.ucpAppearanceColor.Color = My.Settings.skinGradientBackColor
            Case "Gradient Surface BackColor2"
                Me.ucpAppearanceColor.Color = My.Settings.skinGradientBackColor2

            Case "Grid Header ForeColor"   'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinGridHeaderForeColor
            Case "Label ForeColor"       'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinLabelForeColor
            Case "LR Meters ForeColor"   'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinLRmetersForeColor
            Case "Media Row ForeColor"    'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinMediaRowForeColor
            Case "Panel Title ForeColor"    'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPanelTitleForeColor
            Case "Player Fade Stop Button ForeColor" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPlayerFadeStopButtonForeColor
            Case "Player Next Singer Button ForeColor" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPlayerNextSingerButtonForeColor
            Case "Player Next Song Button ForeColor" 'FC
                ' The "Next Song" item reads the skinPlayerNextButtonForeColor setting.
                Me.ucpAppearanceColor.Color = My.Settings.skinPlayerNextButtonForeColor
            Case "Player Play Button ForeColor" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPlayerPlayButtonForeColor
            Case "Player Stop Button ForeColor" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPlayerStopButtonForeColor
            Case "Player Top Button ForeColor" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPlayerTopButtonForeColor
            Case "Playlist Row ForeColor"     'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinPlaylistRowForeColor
            Case "Rotation Row ForeColor"    'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinRotationRowForeColor
            Case "Scrollbar BackColor"
                ' The "Scrollbar BackColor" item reads the scrollbar track back color setting.
                Me.ucpAppearanceColor.Color = My.Settings.skinScrollBarTrackBackColor
            Case "Search Text ForeColor"     'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinSearchTextForeColor
            Case "Selected Row ForeColor"    'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinSelectedRowForeColor
            Case "Selected Row BackColor"      '           BC
                Me.ucpAppearanceColor.Color = My.Settings.skinSelectedRowBackColor
            Case "Selected Row BackColor2"      '           BC
                Me.ucpAppearanceColor.Color = My.Settings.skinSelectedRowBackColor2
            Case "Value ForeColor"            'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinValueForeColor
            Case "Waveform ForeColor"            'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinWaveformForeColor
            Case "Waveform Position Indicator Color"  'FC
                ' Each of the three waveform indicator items reads its own setting.
                Me.ucpAppearanceColor.Color = My.Settings.skinWaveformPosIndicatorColor
            Case "Waveform Start Point Indicator Color" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinWaveformStartPointIndicatorColor
            Case "Waveform End Point Indicator Color" 'FC
                Me.ucpAppearanceColor.Color = My.Settings.skinWaveformEndPointIndicatorColor
        End Select
    End Sub


End Class
