' Restyles the main form by copying color values from the application's user settings onto its
' controls, so the color scheme comes from settings rather than from the designer layout. Its
' single method, ApplySkin, reads each setting through My.Settings at the moment it runs. It
' writes that value into the control's own color property or into the control's Infragistics
' appearance object. Calling it again repaints the form with whatever the settings hold then.
' Assignments run top to bottom, so a later write to the same property replaces an earlier one.
' The whole body sits in one Try block whose empty Catch ends the method quietly at the first
' exception.
#Region " Imports "

Imports Bass.Net
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.EnDe

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Imports Un4seen.Bass.Misc

#End Region

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies every skin color to the form and its child controls in one pass; it is Friend so
    ''' other code in the assembly can call it again after the skin settings change, and because it
    ''' touches controls it has to run on the UI thread like any other WinForms control access.
    ''' </summary>
    Friend Sub ApplySkin()
        ' Every assignment below shares this one Try, so if any setting lookup or property write
        ' throws, execution jumps to the empty Catch: colors already assigned stay in place, the
        ' remaining controls keep their previous colors, and the caller gets no error.
        Try
            ' Setting the form's ForeColor and BackColor first matters because in WinForms these
            ' are ambient properties: any child control that never had its own color assigned
            ' inherits these values, so controls absent from the lists below still follow the
            ' skin.
            Me.ForeColor = My.Settings.skinLabelForeColor

            ' form background
            Me.BackColor = My.Settings.skinFormBackColor
            ' The position panel, CPU progress bar background and both table layout panels get the
            ' plain form background so they blend into the form instead of showing their designer
            ' colors; the progress bar uses its Infragistics Appearance object rather than the
            ' Windows Forms property.
            Me.panelSongPosition.BackColor = My.Settings.skinFormBackColor
            Me.progressCPU.Appearance.BackColor = My.Settings.skinFormBackColor
            Me.tlpEqualizer.BackColor = My.Settings.skinFormBackColor
            Me.tlpSecondaryControls.BackColor = My.Settings.skinFormBackColor

            ' set labels color
            Me.lblKarmaLicensedTo.ForeColor = My.Settings.skinLabelForeColor

            ' Captions and the view and MPX check boxes and radio buttons all share one label
            ' color, so changing skinLabelForeColor recolors every static caption at once.
            Me.lblVolume.ForeColor = My.Settings.skinLabelForeColor
            Me.lblCDGTiming.ForeColor = My.Settings.skinLabelForeColor
            Me.lblPitch.ForeColor = My.Settings.skinLabelForeColor
            Me.rbMPXStereo.ForeColor = My.Settings.skinLabelForeColor
            Me.rbMPXLeft.ForeColor = My.Settings.skinLabelForeColor
            Me.rbMPXRight.ForeColor = My.Settings.skinLabelForeColor
            Me.cbViewSFX.ForeColor = My.Settings.skinLabelForeColor
            Me.cbViewEQ.ForeColor = My.Settings.skinLabelForeColor
            Me.cbViewVideo1.ForeColor = My.Settings.skinLabelForeColor
            Me.cbViewVideo2.ForeColor = My.Settings.skinLabelForeColor
            Me.cbViewNSD.ForeColor = My.Settings.skinLabelForeColor
            Me.cbViewScroller.ForeColor = My.Settings.skinLabelForeColor

            ' set values color
            Me.lblVolumeLevel.ForeColor = My.Settings.skinValueForeColor
            ' Numeric readouts get a separate value color from their captions, so the current
            ' volume, CDG timing and pitch numbers can stand out from the labels beside them.
            Me.lblCDGTimingLevel.ForeColor = My.Settings.skinValueForeColor
            Me.lblPitchLevel.ForeColor = My.Settings.skinValueForeColor

            ' set background and foreground color for LRmeters
            Me.LRMeterMain.BackColor = My.Settings.skinFormBackColor
            ' The level meter is colored through its plain BackColor and ForeColor properties
            ' rather than an Appearance object, with its background matching the form.
            Me.LRMeterMain.ForeColor = My.Settings.skinLRmetersForeColor
            ' The three waveform markers are colored through their background fill, each from its
            ' own setting, so the playback position, start point and end point stay visually
            ' distinct; giving two of them the same setting would make those markers
            ' indistinguishable.
            Me.ulPositionIndicator.Appearance.BackColor = My.Settings.skinWaveformPosIndicatorColor
            Me.ulPositionStartPointIndicator.Appearance.BackColor = My.Settings.skinWaveformStartPointIndicatorColor
            Me.ulPositionEndPointIndicator.Appearance.BackColor = My.Settings.skinWaveformEndPointIndicatorColor

            ' search text color
            txtSearch.ForeColor = My.Settings.skinSearchTextForeColor
            ' The search box background reuses the form background so the box blends into the
            ' form, while its text color comes from its own setting.
            txtSearch.BackColor = My.Settings.skinFormBackColor

            ' The six transport buttons each take a ForeColor from a separate setting, so each one
            ' can carry its own text color; they are left out of the shared gradient button
            ' ForeColor list further down but are included in both gradient back color lists.
            Me.cmdPlayFromStart.Appearance.ForeColor = My.Settings.skinPlayerTopButtonForeColor
            Me.cmdPlayPause.Appearance.ForeColor = My.Settings.skinPlayerPlayButtonForeColor
            Me.cmdStop.Appearance.ForeColor = My.Settings.skinPlayerStopButtonForeColor
            Me.cmdFadeStop.Appearance.ForeColor = My.Settings.skinPlayerFadeStopButtonForeColor
            Me.cmdNextSong.Appearance.ForeColor = My.Settings.skinPlayerNextButtonForeColor
            Me.cmdNextSinger.Appearance.ForeColor = My.Settings.skinPlayerNextSingerButtonForeColor

            ' set clock forecolor
            Me.lblTime.ForeColor = My.Settings.skinClockForeColor

            ' media category combo
            Me.cbCategories.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor
            ' For the category combo, normal rows use the form background with the value text
            ' color, matching the readouts above.
            Me.cbCategories.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinValueForeColor
            ' Selected-row colors for the combo come from the same three settings the grids use
            ' further down, so a selected category and a selected grid row look the same.
            Me.cbCategories.DisplayLayout.Override.SelectedRowAppearance.ForeColor = My.Settings.skinSelectedRowForeColor
            Me.cbCategories.DisplayLayout.Override.SelectedRowAppearance.BackColor = My.Settings.skinSelectedRowBackColor
            Me.cbCategories.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = My.Settings.skinSelectedRowBackColor2
            ' The active row in the combo gets the same colors as the selected row, so the focused
            ' entry looks identical to a selected one rather than falling back to a different
            ' default highlight.
            Me.cbCategories.DisplayLayout.Override.ActiveRowAppearance.ForeColor = My.Settings.skinSelectedRowForeColor
            Me.cbCategories.DisplayLayout.Override.ActiveRowAppearance.BackColor = My.Settings.skinSelectedRowBackColor
            Me.cbCategories.DisplayLayout.Override.ActiveRowAppearance.BackColor2 = My.Settings.skinSelectedRowBackColor2

            ' panel title forecolor
            Me.ulMediaPanel.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor
            ' Panel title text color; note that the media, rotation and playlist menu captions set
            ' here are assigned again further down from the gradient button color, and that later
            ' assignment is the one that stays.
            Me.ulMediaMenu.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor
            Me.ulRotationPanel.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor
            Me.ulRotationMenu.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor
            Me.ulNowPlayingPanel.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor
            Me.ulPlaylistPanel.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor
            Me.ulPlaylistMenu.Appearance.ForeColor = My.Settings.skinPanelTitleForeColor

            ' Grid HeaderForeColor
            Me.ulSearch.Appearance.ForeColor = My.Settings.skinGridHeaderForeColor

            ' grid backcolor
            Me.ugMedia.DisplayLayout.Appearance.BackColor = My.Settings.skinFormBackColor
            ' DisplayLayout.Appearance colors the grid area itself, including any empty space
            ' below the last row, so this and the row background below are both needed for the
            ' grids to show one uniform background.
            Me.ugRotation.DisplayLayout.Appearance.BackColor = My.Settings.skinFormBackColor
            Me.ugPlaylist.DisplayLayout.Appearance.BackColor = My.Settings.skinFormBackColor

            ' grid row backcolor
            Me.ugMedia.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor
            ' Row backgrounds are set through the layout Override, which applies to every band in
            ' the grid, and use the form background so rows and empty grid area match.
            Me.ugRotation.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor
            Me.ugPlaylist.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor

            ' grid HeaderForeColor
            Me.ugMedia.DisplayLayout.Override.HeaderAppearance.ForeColor = My.Settings.skinGridHeaderForeColor
            ' Column headers of all three grids share one text color; their backgrounds come from
            ' the gradient back color lists further down.
            Me.ugRotation.DisplayLayout.Override.HeaderAppearance.ForeColor = My.Settings.skinGridHeaderForeColor
            Me.ugPlaylist.DisplayLayout.Override.HeaderAppearance.ForeColor = My.Settings.skinGridHeaderForeColor

            ' grid row forecolor
            Me.ugMedia.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinMediaRowForeColor
            ' Row text color is the one grid setting that differs per grid: media, rotation and
            ' playlist rows each read their own setting, so the three lists can be told apart
            ' while everything else about the grids is shared.
            Me.ugRotation.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinRotationRowForeColor
            Me.ugPlaylist.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinPlaylistRowForeColor

            ' grid row selected
            Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance.ForeColor = My.Settings.skinSelectedRowForeColor
            ' Selected rows get one shared text color across the three grids.
            Me.ugRotation.DisplayLayout.Override.SelectedRowAppearance.ForeColor = My.Settings.skinSelectedRowForeColor
            Me.ugPlaylist.DisplayLayout.Override.SelectedRowAppearance.ForeColor = My.Settings.skinSelectedRowForeColor
            ' The selected-row background uses the same pair of settings as the category combo;
            ' only SelectedRowAppearance is set for the grids, not ActiveRowAppearance as for the
            ' combo.
            Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance.BackColor = My.Settings.skinSelectedRowBackColor
            Me.ugRotation.DisplayLayout.Override.SelectedRowAppearance.BackColor = My.Settings.skinSelectedRowBackColor
            Me.ugPlaylist.DisplayLayout.Override.SelectedRowAppearance.BackColor = My.Settings.skinSelectedRowBackColor
            ' BackColor2 is the second color Infragistics appearances use when a gradient
            ' background style is in effect; this method assigns the color but never sets a
            ' gradient style.
            Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = My.Settings.skinSelectedRowBackColor2
            Me.ugRotation.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = My.Settings.skinSelectedRowBackColor2
            Me.ugPlaylist.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = My.Settings.skinSelectedRowBackColor2

            ' grid scrollbars
            Me.ugMedia.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = My.Settings.skinScrollBarTrackBackColor
            ' Only the scrollbar track color is set here; the scrollbar arrow buttons get their
            ' text and background colors in the gradient button lists below.
            Me.ugRotation.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = My.Settings.skinScrollBarTrackBackColor
            Me.ugPlaylist.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = My.Settings.skinScrollBarTrackBackColor

            ' gradient button forecolor
            Me.cmdMenu.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' Start of the shared text color list for gradient-styled buttons and captions; a
            ' control added to the form that should follow this color needs a line here as well as
            ' matching lines in both back color lists.
            Me.cmdMute.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdVolumeDown.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdVolumeUp.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdCDGTimingDown.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdCDGTimingUp.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdPitchDown.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdPitchUp.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' This line overrides the earlier panel title color for the media menu caption, and
            ' lines for ulSearch, ulRotationMenu and ulPlaylistMenu below do the same, so
            ' skinPanelTitleForeColor ends up applying to the panel captions only.
            Me.ulMediaMenu.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdTitleSearchOnly.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdArtistSearchOnly.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdDiscIDSearchOnly.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulSearch.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulRotationMenu.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulPlaylistMenu.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdNewShow.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSecondarySizeDecrease.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSecondarySizeIncrease.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdEditNSD.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdEditScroller.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' Captions of the secondary control area, such as song position, effects, equalizer,
            ' tempo, cross fade, volumes, MPX, CPU and the view box, share the gradient button
            ' text color.
            Me.ulSongPosition.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulSoundEffects.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEqualizer.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQmenu.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulFontSize.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulTempo.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulCrossFadeTime.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulFillerVolume.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulMasterVolume.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulViewBox.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulMPX.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulCPU.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' The category combo gets the gradient text color for its edit area and its drop-down
            ' button, separate from the row colors set earlier through its DisplayLayout.
            Me.cbCategories.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cbCategories.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' Scrollbar arrow buttons of the three grids use the gradient button text color so
            ' they match the other buttons.
            Me.ugMedia.DisplayLayout.ScrollBarLook.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ugRotation.DisplayLayout.ScrollBarLook.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ugPlaylist.DisplayLayout.ScrollBarLook.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' The ten equalizer band captions are listed one by one; each band caption has its own
            ' control, so adding a band means adding a line in this list and in both back color
            ' lists.
            Me.ulEQ01.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ02.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ03.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ04.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ05.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ06.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ07.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ08.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ09.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.ulEQ10.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            ' The effects edit button and the ten effect buttons take the same gradient text color
            ' as the other buttons.
            Me.cmdEditSFX.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX1.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX2.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX3.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX4.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX5.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX6.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX7.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX8.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX9.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
            Me.cmdSFX10.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor

            ' gradient button backcolor1
            Me.cmdMenu.Appearance.BackColor = My.Settings.skinGradientBackColor
            ' First gradient color, paired with the BackColor2 list below; every control in this
            ' list has a matching BackColor2 line so both ends of a gradient come from the skin
            ' and never mix a skin color with a designer default.
            Me.cmdMute.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdVolumeDown.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdVolumeUp.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdCDGTimingDown.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdCDGTimingUp.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdPitchDown.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdPitchUp.Appearance.BackColor = My.Settings.skinGradientBackColor
            ' Unlike the text colors, the transport buttons share the common gradient background
            ' here, so they differ from the other buttons only in text color.
            Me.cmdPlayFromStart.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdPlayPause.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdStop.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdFadeStop.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdNextSong.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdNextSinger.Appearance.BackColor = My.Settings.skinGradientBackColor
            ' Panel and menu captions, search buttons and the search caption take the gradient
            ' background, so title bars and buttons share one look.
            Me.ulMediaPanel.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulMediaMenu.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdTitleSearchOnly.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdArtistSearchOnly.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdDiscIDSearchOnly.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulSearch.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulRotationPanel.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulRotationMenu.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulNowPlayingPanel.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulPlaylistPanel.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulPlaylistMenu.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdNewShow.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSecondarySizeDecrease.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSecondarySizeIncrease.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdEditNSD.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdEditScroller.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulSongPosition.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulSoundEffects.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEqualizer.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQmenu.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulFontSize.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulTempo.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulCrossFadeTime.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulFillerVolume.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulMasterVolume.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulMPX.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulCPU.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulViewBox.Appearance.BackColor = My.Settings.skinGradientBackColor
            ' The combo's edit area and drop-down button both take the gradient background, while
            ' its drop-down rows keep the form background set earlier.
            Me.cbCategories.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cbCategories.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            ' Grid column headers take the gradient background, pairing with the shared header
            ' text color set earlier.
            Me.ugMedia.DisplayLayout.Override.HeaderAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.ugRotation.DisplayLayout.Override.HeaderAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.ugPlaylist.DisplayLayout.Override.HeaderAppearance.BackColor = My.Settings.skinGradientBackColor
            ' Scrollbar arrow buttons of the three grids also take the gradient background, while
            ' the track behind them keeps its separate track color.
            Me.ugMedia.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.ugRotation.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.ugPlaylist.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            ' Equalizer band captions take the gradient background in the same order as their text
            ' color lines.
            Me.ulEQ01.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ02.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ03.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ04.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ05.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ06.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ07.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ08.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ09.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.ulEQ10.Appearance.BackColor = My.Settings.skinGradientBackColor
            ' The spin buttons beside the equalizer bands and the tempo, font size, cross fade and
            ' volume values are colored only through ButtonAppearance, so only their buttons
            ' follow the skin and the value area keeps its own colors.
            Me.usbEQ01.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ02.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ03.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ04.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ05.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ06.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ07.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ08.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ09.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbEQ10.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbFontSize.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbTempo.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbCrossFadeTime.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbFillerVolume.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            Me.usbMasterVolume.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
            ' Effect buttons finish the first gradient color list, matching the last entries of
            ' the text color list above.
            Me.cmdEditSFX.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX1.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX2.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX3.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX4.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX5.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX6.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX7.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX8.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX9.Appearance.BackColor = My.Settings.skinGradientBackColor
            Me.cmdSFX10.Appearance.BackColor = My.Settings.skinGradientBackColor

            ' Second gradient color for the same controls in the same order as the BackColor list,
            ' so the two lists can be checked against each other line by line when a control is
            ' added or removed.
            Me.cmdMenu.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdMute.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdVolumeDown.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdVolumeUp.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdCDGTimingDown.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdCDGTimingUp.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdPitchDown.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdPitchUp.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            ' Transport buttons take the shared second gradient color, so their background matches
            ' the other buttons at both ends.
            Me.cmdPlayFromStart.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdPlayPause.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdStop.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdFadeStop.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdNextSong.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdNextSinger.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulMediaPanel.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulMediaMenu.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdTitleSearchOnly.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdArtistSearchOnly.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdDiscIDSearchOnly.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulSearch.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulRotationPanel.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulRotationMenu.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulNowPlayingPanel.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulPlaylistPanel.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulPlaylistMenu.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdNewShow.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSecondarySizeDecrease.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSecondarySizeIncrease.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdEditNSD.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdEditScroller.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulSongPosition.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulSoundEffects.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEqualizer.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQmenu.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulFontSize.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulTempo.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulCrossFadeTime.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulFillerVolume.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulMasterVolume.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulMPX.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulCPU.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulViewBox.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cbCategories.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cbCategories.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            ' Headers and scrollbar buttons of the three grids get the second gradient color,
            ' completing the pairs started in the first list.
            Me.ugMedia.DisplayLayout.Override.HeaderAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ugRotation.DisplayLayout.Override.HeaderAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ugPlaylist.DisplayLayout.Override.HeaderAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ugMedia.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ugRotation.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ugPlaylist.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            ' Second gradient color for the ten equalizer band captions, one line per band as in
            ' the earlier lists.
            Me.ulEQ01.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ02.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ03.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ04.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ05.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ06.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ07.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ08.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ09.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.ulEQ10.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            ' Second gradient color for the spin buttons, matching the usb lines in the first
            ' list, so their button faces show the same pair of colors as the rest of the form.
            Me.usbEQ01.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ02.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ03.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ04.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ05.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ06.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ07.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ08.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ09.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbEQ10.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbFontSize.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbTempo.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbCrossFadeTime.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbFillerVolume.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.usbMasterVolume.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
            ' Effect buttons end the second list.
            Me.cmdEditSFX.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX1.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX2.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX3.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX4.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX5.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX6.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX7.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX8.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            Me.cmdSFX9.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
            ' This is the last assignment inside the Try; if any earlier line throws, this and
            ' every line after the failing one are skipped, so the second gradient color is the
            ' part most likely to be left at its previous value.
            Me.cmdSFX10.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Catch
        End Try
    End Sub

End Class
