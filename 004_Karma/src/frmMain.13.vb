' Scales the main window's fonts from one base size, and ties its sliders, channel radio buttons
' and view check boxes to the active player (PlayerMain) and to My.Settings. It also loads the
' current song into the player and starts, pauses and stops playback. Many handlers share the
' AppIsLoading flag: while it is set, most of them skip pushing values to the player or saving
' settings, so restoring the form's state does not act as user input. The sliders work negated:
' each value is sign-flipped before it is shown, stored or applied. LoadSong copies CurrentSong's
' stored pitch, tempo and channel mode into both PlayerMain and the matching controls, which can
' fire those controls' change handlers again.
Option Explicit On

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Set Font Size"
    ''' <summary>
    ''' Every font is a fixed multiple of the base size FS. For FS = 10: most controls get 10, play
    ''' and pause 12, stop and fade-stop 9, next song and next singer 13, the time readout 20 bold,
    ''' the search box 15 bold, the secondary captions and sound-effect buttons 8, and the EQ band
    ''' labels 7.
    ''' </summary>
    Friend Sub ChangeFontSize(ByVal FS As Single)
        ' Layout is suspended across the many size changes, and ResumeLayout(True) at the end runs
        ' one layout pass instead of one per change.
        Me.SuspendLayout()

        'menu
        cmdMenu.Appearance.FontData.SizeInPoints = FS

        ' VolumeDown/ VolumeUp
        cmdMute.Appearance.FontData.SizeInPoints = FS
        ' Standard WinForms labels need a whole new Font object because a Font's size cannot be
        ' changed. The Appearance-based controls only have their SizeInPoints updated.
        lblVolume.Font = New System.Drawing.Font("Arial", FS, System.Drawing.FontStyle.Regular)
        lblVolumeLevel.Font = New System.Drawing.Font("Arial", FS, System.Drawing.FontStyle.Regular)
        cmdVolumeDown.Appearance.FontData.SizeInPoints = FS
        cmdVolumeUp.Appearance.FontData.SizeInPoints = FS

        ' MP3G Timing Down/ MP3G Timing Up
        lblCDGTiming.Font = New System.Drawing.Font("Arial", FS, System.Drawing.FontStyle.Regular)
        lblCDGTimingLevel.Font = New System.Drawing.Font("Arial", FS, System.Drawing.FontStyle.Regular)
        cmdCDGTimingDown.Appearance.FontData.SizeInPoints = FS
        cmdCDGTimingUp.Appearance.FontData.SizeInPoints = FS

        ' Pitch Down / Pitch UP
        lblPitch.Font = New System.Drawing.Font("Arial", FS, System.Drawing.FontStyle.Regular)
        lblPitchLevel.Font = New System.Drawing.Font("Arial", FS, System.Drawing.FontStyle.Regular)
        cmdPitchDown.Appearance.FontData.SizeInPoints = FS
        cmdPitchUp.Appearance.FontData.SizeInPoints = FS

        ' Play Buttons
        cmdPlayFromStart.Appearance.FontData.SizeInPoints = CSng(FS * 1.2)
        cmdPlayPause.Appearance.FontData.SizeInPoints = CSng(FS * 1.2)
        cmdStop.Appearance.FontData.SizeInPoints = CSng(FS * 0.9)
        cmdFadeStop.Appearance.FontData.SizeInPoints = CSng(FS * 0.9)
        cmdNextSong.Appearance.FontData.SizeInPoints = CSng(FS * 1.3)
        cmdNextSinger.Appearance.FontData.SizeInPoints = CSng(FS * 1.3)

        ' Time Remaining
        Dim MyFontSize As Single = FS * 2
        lblTime.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Bold)

        ' Tables
        ugMedia.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = FS
        ugMedia.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = FS
        ugRotation.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = FS
        ugRotation.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = FS
        ugPlaylist.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = FS
        ugPlaylist.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = FS

        ' Titles on other panels
        ulNowPlayingPanel.Appearance.FontData.SizeInPoints = FS
        ulMediaPanel.Appearance.FontData.SizeInPoints = FS
        ulMediaMenu.Appearance.FontData.SizeInPoints = FS
        ulRotationPanel.Appearance.FontData.SizeInPoints = FS
        ulRotationMenu.Appearance.FontData.SizeInPoints = FS
        ulPlaylistPanel.Appearance.FontData.SizeInPoints = FS
        ulPlaylistMenu.Appearance.FontData.SizeInPoints = FS

        ' Singer Dropdown
        cbCategories.Appearance.FontData.SizeInPoints = FS
        ' Band 0's row appearance sizes the rows of the dropdown list, separately from the box's
        ' own text set on the previous line.
        cbCategories.DisplayLayout.Bands(0).Override.RowAppearance.FontData.SizeInPoints = FS

        ' Search
        MyFontSize = CSng(FS * 1.5)
        txtSearch.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Bold)
        ulSearch.Appearance.FontData.SizeInPoints = FS
        cmdTitleSearchOnly.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdArtistSearchOnly.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdDiscIDSearchOnly.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)

        'titles below search
        cmdSecondarySizeIncrease.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSecondarySizeDecrease.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdNewShow.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulSongPosition.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulEQmenu.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulEqualizer.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulSoundEffects.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulFontSize.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulTempo.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulCrossFadeTime.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulCPU.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulFillerVolume.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulMasterVolume.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulMPX.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        ulViewBox.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)

        'EQ bands/ sound effects
        ulEQ01.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ02.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ03.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ04.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ05.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ06.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ07.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ08.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ09.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        ulEQ10.Appearance.FontData.SizeInPoints = CSng(FS * 0.7)
        cmdSFX1.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX2.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX3.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX4.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX5.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX6.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX7.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX8.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX9.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdSFX10.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdEditSFX.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)

        'radiobuttons
        MyFontSize = CSng(FS * 0.8)
        ' The radio buttons state the point unit and character set 0 explicitly, while the check
        ' boxes after them use the shorter Font overload.
        rbMPXStereo.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbMPXLeft.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbMPXRight.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbViewSFX.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular)
        cbViewEQ.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular)
        cbViewVideo1.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular)
        cbViewVideo2.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular)
        cbViewNSD.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular)
        cbViewScroller.Font = New System.Drawing.Font("Arial", MyFontSize, System.Drawing.FontStyle.Regular)
        cmdEditNSD.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)
        cmdEditScroller.Appearance.FontData.SizeInPoints = CSng(FS * 0.8)

        Me.ResumeLayout(True)
    End Sub

#End Region

#Region "Timing controls"

    ''' <summary>
    ''' While the slider is pressed, its caption shows the negated slider value instead of its name.
    ''' For example, Value -5 shows "5". MouseUp restores the caption.
    ''' </summary>
    Private Sub usbTempo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbTempo.MouseDown
        ulTempo.Text = CStr(-usbTempo.Value)
    End Sub

    Private Sub usbTempo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbTempo.ValueChanged

        ' During startup nothing is sent to the player and the synch timer interval is left as it
        ' is.
        If AppIsLoading Then Exit Sub

        ' The player receives the negated slider value, and only when a song is loaded. Otherwise
        ' the tempo is picked up from CurrentSong in LoadSong.
        If PlayerMain.IsLoaded Then PlayerMain.Tempo = -Me.usbTempo.Value

        ' The CDG synch timer ticks every 3000 ms at normal tempo and every 250 ms whenever tempo
        ' is changed.
        If Me.usbTempo.Value = 0 Then
            Me.timerCDGSynch.Interval = 3000
        Else
            Me.timerCDGSynch.Interval = 250
        End If
        ' Values from -2 to 2 snap to 0. The player has already received the unsnapped value at
        ' this point: Value 2 first sets Tempo to -2 and the interval to 250. If the assignment
        ' raises ValueChanged, the handler runs again with 0 and resets both.
        If Me.usbTempo.Value < 3 And Me.usbTempo.Value > -3 Then
            'snap slider to zero when it is near 0
            Me.usbTempo.Value = 0
        End If

        ' The label shows the tempo as the player sees it, the negation of the slider value.
        Me.ulTempo.Text = CStr(-usbTempo.Value)
    End Sub

    ''' <summary>
    ''' Releasing the slider restores the "Tempo" caption and moves focus back to the media grid,
    ''' off the slider.
    ''' </summary>
    Private Sub trackbarTempo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbTempo.MouseUp
        ulTempo.Text = "Tempo"
        ugMedia.Focus()
    End Sub

    ''' <summary>
    ''' Setting Value to 0 goes through usbTempo_ValueChanged, which applies tempo 0 to a loaded
    ''' song and sets the 3000 ms timer interval.
    ''' </summary>
    Private Sub ulTempo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulTempo.Click
        'reset tempo to 0
        usbTempo.Value = 0
    End Sub

    ''' <summary>
    ''' Restores the caption after the reset click, since the value change above wrote a number into
    ''' it.
    ''' </summary>
    Private Sub ulTempo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ulTempo.MouseUp
        ulTempo.Text = "Tempo"
    End Sub

#End Region

#Region "CrossFade Time"

    ''' <summary>
    ''' Same negated display pattern as tempo: Value -4 shows "4" while the slider is held.
    ''' </summary>
    Private Sub usbCrossFadeTime_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbCrossFadeTime.MouseDown
        ulCrossFadeTime.Text = CStr(-usbCrossFadeTime.Value)
    End Sub

    Private Sub usbCrossFadeTime_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbCrossFadeTime.MouseUp
        ulCrossFadeTime.Text = "XF"
        ugMedia.Focus()
    End Sub

    Private Sub usbCrossFadeTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbCrossFadeTime.ValueChanged
        If AppIsLoading Then Exit Sub
        ' The crossfade time is only saved to settings here. Nothing is pushed to the player.
        My.Settings.CrossFadeTime = -usbCrossFadeTime.Value
        ulCrossFadeTime.Text = CStr(-usbCrossFadeTime.Value)
    End Sub

#End Region

#Region "FillerVolume Controls"

    Private Sub usbFillerVolume_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbFillerVolume.MouseDown
        ' The filler volume is shown as a percentage, for example Value -60 shows "60%".
        ulFillerVolume.Text = CStr(-usbFillerVolume.Value) & "%"
    End Sub

    Private Sub usbFillerVolume_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbFillerVolume.MouseUp
        ugMedia.Focus()
        ulFillerVolume.Text = "FV"
    End Sub

    Private Sub usbFillerVolume_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbFillerVolume.ValueChanged

        If AppIsLoading Then Exit Sub

        ulFillerVolume.Text = CStr(-usbFillerVolume.Value) & "%"
        ' Refresh repaints the caption at once, so it updates while the slider is still being
        ' dragged.
        Me.ulFillerVolume.Refresh()
        My.Settings.FillerVolume = -usbFillerVolume.Value
        ' Volume is reapplied from the main volume label's text divided by 10, so "7" gives 0.7.
        ' CDbl throws if that label does not hold numeric text. The setting is written first, so
        ' any read of it inside SetVolume sees the new value.
        Call SetVolume(CDbl(lblVolumeLevel.Text) / 10.0R)

    End Sub

#End Region

#Region "Master Volume Controls"

    Private Sub usbMasterVolume_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbMasterVolume.MouseDown
        ulMasterVolume.Text = CStr(-usbMasterVolume.Value)
    End Sub

    Private Sub usbMasterVolume_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbMasterVolume.ValueChanged
        If AppIsLoading Then Exit Sub
        ulMasterVolume.Text = CStr(-usbMasterVolume.Value)
        Me.ulMasterVolume.Refresh()
        ' Master volume is the negated slider value over 100, so Value -80 gives 0.8. Unlike
        ' tempo, it is applied without checking IsLoaded.
        PlayerMain.MasterVolume = -usbMasterVolume.Value / 100.0R
    End Sub

    Private Sub usbMasterVolume_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbMasterVolume.MouseUp
        ugMedia.Focus()
        ulMasterVolume.Text = "MV"
    End Sub

#End Region

#Region "MPX combo box code"

    ''' <summary>
    ''' CheckedChanged fires on both the radio button being unchecked and the one being checked.
    ''' Only the newly checked button calls SetMPX, so one switch makes one call.
    ''' </summary>
    Private Sub rbMPXStereo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMPXStereo.CheckedChanged
        If rbMPXStereo.Checked = True Then SetMPX()
    End Sub

    Private Sub rbMPXLeft_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMPXLeft.CheckedChanged
        If rbMPXLeft.Checked = True Then SetMPX()
    End Sub

    Private Sub rbMPXRight_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMPXRight.CheckedChanged
        If rbMPXRight.Checked = True Then SetMPX()
    End Sub

    ''' <summary>
    ''' Maps whichever radio button is checked to the player's channel mode. Select Case True takes
    ''' the first checked button in the order stereo, left, right. If none is checked, the player is
    ''' left unchanged. The call is ignored during startup.
    ''' </summary>
    Friend Sub SetMPX()
        If AppIsLoading Then Exit Sub
        Select Case True
        Case rbMPXStereo.Checked
            PlayerMain.MPX = clsLSPlayer.MPX_Values.Stereo
        Case rbMPXLeft.Checked
            PlayerMain.MPX = clsLSPlayer.MPX_Values.Left
        Case rbMPXRight.Checked
            PlayerMain.MPX = clsLSPlayer.MPX_Values.Right
        End Select
    End Sub

#End Region

#Region "CheckChanged"

    ''' <summary>
    ''' Visibility always follows the box, but the setting is saved only after startup, so restoring
    ''' saved state does not write it back.
    ''' </summary>
    Private Sub cbViewSFX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewSFX.CheckedChanged

        ulSoundEffects.Visible = cbViewSFX.Checked
        tlpSoundEffects.Visible = cbViewSFX.Checked
        If AppIsLoading = False Then My.Settings.ViewSFX = cbViewSFX.Checked

    End Sub

    Private Sub cbViewEQ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewEQ.CheckedChanged

        panelEQheader.Visible = cbViewEQ.Checked
        tlpEqualizer.Visible = cbViewEQ.Checked
        If AppIsLoading = False Then My.Settings.ViewEQ = cbViewEQ.Checked

    End Sub

    Private Sub cbViewVideo1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewVideo1.CheckedChanged

        ' Unlike the SFX and EQ toggles, this setting is written even while the app is loading.
        My.Settings.LyricMonitor1_ON = cbViewVideo1.Checked

        ' The lyric display is set on both players, not just PlayerMain.
        Player1.PPCDG1.Visible = cbViewVideo1.Checked
        Player2.PPCDG1.Visible = cbViewVideo1.Checked
        splitVideo1Playlist.Panel1Collapsed = Not cbViewVideo1.Checked
        ' The CDG display is raised only when the loaded file is MP3G karaoke and the box has just
        ' been checked.
        If PlayerMain.FileType = FileTypes.MP3Gkaraoke And PlayerMain.IsLoaded And cbViewVideo1.Checked Then PlayerMain.PPCDG1.BringToFront()

    End Sub

    ''' <summary>
    ''' Video 2 needs a non-primary screen. frmVideo2 takes the bounds of the first one found in
    ''' Screen.AllScreens.
    ''' </summary>
    Private Sub cbViewVideo2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewVideo2.CheckedChanged

        Dim ActiveScreenFound As Boolean
        Dim S As System.Windows.Forms.Screen

        If cbViewVideo2.Checked = True Then
            ActiveScreenFound = False
            For Each S In Screen.AllScreens
                If Not S.Primary Then
                    'Found a non-primary screen, use it.
                    frmVideo2.Bounds = S.Bounds
                    frmVideo2.Show()
                    ' The resize handler is called directly with Nothing arguments to re-fit the
                    ' video panel to the new bounds.
                    frmVideo2.panelVideo_Resize(Nothing, Nothing)
                    ActiveScreenFound = True
                    Exit For
                End If
            Next

            'if we didn't find it, show error, 
            If Not ActiveScreenFound Then
                'turn off Video 2 button
                My.Settings.LyricMonitor2_ON = False
                ' Unchecking raises this handler again on the unchecked branch, which hides
                ' frmVideo2 and stores False. The message box is skipped during startup, so a
                ' missing second screen at launch only turns the option off.
                cbViewVideo2.Checked = False
                If Not AppIsLoading Then
                    MsgBox("Secondary Display not detected", MsgBoxStyle.Information, "Video Link Failed")
                End If
                Exit Sub
            End If
        Else
            frmVideo2.Hide()
        End If

        ' Reached only when a secondary screen was found or the box was unchecked. The setting is
        ' saved even during startup.
        My.Settings.LyricMonitor2_ON = cbViewVideo2.Checked

        Player1.PPCDG2.Visible = cbViewVideo2.Checked
        Player2.PPCDG2.Visible = cbViewVideo2.Checked
        frmVideo2.panelVideo_Resize(Nothing, Nothing)

        ' The CDG layer is raised for a loaded MP3G karaoke file. In every other case the
        ' picVideo2 surface is raised.
        If PlayerMain.FileType = FileTypes.MP3Gkaraoke And PlayerMain.IsLoaded Then
            PlayerMain.PPCDG2.BringToFront()
        Else
            PlayerMain.picVideo2.BringToFront()
        End If

        ' The next-singers display is refreshed for the new state, and focus returns to the main
        ' form.
        ShowNextSingers()
        Me.Focus()

    End Sub

    ''' <summary>
    ''' The setting is saved before frmVideo2 refreshes its next-singers display.
    ''' </summary>
    Private Sub cbViewNSD_ON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewNSD.CheckedChanged
        My.Settings.ShowNextSingers = cbViewNSD.Checked
        frmVideo2.ShowNextSingers()
    End Sub

    ''' <summary>
    ''' Selects the Video 2 tab and its between-singers sub-tab by page name before opening settings
    ''' modally, owned by this form.
    ''' </summary>
    Private Sub cmdEditNSD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditNSD.Click
        Call frmSettings.tabcontrolMain.SelectTab(frmSettings.tabcontrolMain.TabPages("tpVideo2"))
        Call frmSettings.tabcontrolVideo2.SelectTab(frmSettings.tabcontrolVideo2.TabPages("tpBetweenSingersDisplay"))
        frmSettings.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The setting is saved first, then frmVideo2 switches the scroller on or off.
    ''' </summary>
    Private Sub cbViewScroller_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbViewScroller.CheckedChanged
        My.Settings.ScrollerON = cbViewScroller.Checked
        frmVideo2.SetScrollerOnOrOff()
    End Sub

    Private Sub cmdEditScroller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditScroller.Click
        Call frmSettings.tabcontrolMain.SelectTab(frmSettings.tabcontrolMain.TabPages("tpVideo2"))
        Call frmSettings.tabcontrolVideo2.SelectTab(frmSettings.tabcontrolVideo2.TabPages("tpScroller"))
        frmSettings.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Ticks do nothing while paused or stopped. Once fewer than 7 seconds remain, the timer
    ''' disables itself. Nothing in this form sets Enabled back to True; the tempo handler only
    ''' changes the interval.
    ''' </summary>
    Private Sub timerCDGSynch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCDGSynch.Tick
        If Not PlayerMain.IsPlaying Then Exit Sub
        'stop synching if less than 7 seconds remaining
        If PlayerMain.TimeRemaining < 7.0R Then
            timerCDGSynch.Enabled = False
            Exit Sub
        End If
        PlayerMain.SynchCDG()
    End Sub

#End Region

    ''' <summary>
    ''' When pausing ends, pending window messages are processed before the default cursor returns,
    ''' so queued repaints happen under the wait cursor.
    ''' </summary>
    Friend Sub JobPause(ByVal PauseOn As Boolean)
        If PauseOn Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End If
    End Sub

#Region "Player Functions"

    ''' <summary>
    ''' Returns False and leaves the player untouched if the song's path check fails. Otherwise it
    ''' opens the file and then applies the song's stored settings, and it returns True whenever it
    ''' gets past the path check.
    ''' </summary>
    Friend Function LoadSong() As Boolean
        Dim Title As String

        If Not SongObjectPathCheck(CurrentSong) Then
            MsgBox("Media file not accessible.  If it is located on an external drive, make sure the drive is turned on and connected.  If you think the file may have been removed or changed since the last time you ran " & My.Application.Info.ProductName & ", you will need to use the Update Database function.", _
                   MsgBoxStyle.Critical, "File Not Found")
            Return False
        End If

        PlayerMain.CDGengine = My.Settings.CDGengine
        PlayerMain.OpenFile(CurrentSong.Path)

        ' The level meter is attached to the stream created by OpenFile, so it must come after
        ' that call.
        LRMeterMain.BassStream = PlayerMain.Stream
        PlayerMain.ChannelVolume = CDbl(lblVolumeLevel.Text) / 10.0R
        UpdatePlayerEQ_AllBands(PlayerMain)
        PlayerMain.StartPoint = CurrentSong.StartPoint
        PlayerMain.EndPoint = CurrentSong.EndPoint

        PlayerMain.Pitch = CurrentSong.Pitch
        DisplayPitch()
        PlayerMain.Tempo = CurrentSong.Tempo
        ' The slider is set to the negated stored tempo; CInt rounds, so a stored tempo of 4.6
        ' sets the slider to -5. If the assignment raises ValueChanged, the tempo is re-sent
        ' unchanged. A stored tempo of -2 to 2 would then be snapped: a stored 2 makes the slider
        ' -2, which snaps to 0 and sets the player tempo back to 0.
        usbTempo.Value = CInt(-CurrentSong.Tempo)

        PlayerMain.MPX = CurrentSong.MPX
        ' Checking the matching radio button fires SetMPX, which sends the same channel mode again
        ' after startup.
        Select Case CurrentSong.MPX
        Case clsLSPlayer.MPX_Values.Stereo
            Me.rbMPXStereo.Checked = True
        Case clsLSPlayer.MPX_Values.Left
            Me.rbMPXLeft.Checked = True
        Case clsLSPlayer.MPX_Values.Right
            Me.rbMPXRight.Checked = True
        End Select

        ' The now-playing record is not saved while the app is loading.
        If AppIsLoading = False Then SaveNowPlayingSong()

        ' CDG timing applies only to MP3G karaoke. Other file types show "NA".
        If PlayerMain.FileType = FileTypes.MP3Gkaraoke Then
            lblCDGTimingLevel.Text = "0"
        Else
            lblCDGTimingLevel.Text = "NA"
        End If

        ShowPosition()
        ulPositionIndicator.Visible = True
        ShowStartAndEndPoints()

        'now playing display
        Title = ""
        ' With no singer the text reads "T" by "A". With singer S it reads S singing "T" by "A",
        ' where T is the title and A the artist.
        If CurrentSong.Singer = "" Then
            Title = """" & CurrentSong.Title & """ by """ & CurrentSong.Artist & """"
        Else
            Title = CurrentSong.Singer & " singing """ & CurrentSong.Title & """ by """ & CurrentSong.Artist & """"
        End If
        ulNowPlayingPanel.Text = "Now Playing:  " & Title
        ' The tooltip repeats the full now-playing text, which may be too long for the panel.
        ToolTip1.SetToolTip(ulNowPlayingPanel, ulNowPlayingPanel.Text)

        ' Singer history is written only when the song has a singer.
        If CurrentSong.Singer <> "" Then
            Call SaveCurrentSongToSingerHistory()
        End If

        ' A waveform is built for audio file types. For video, the position image is cleared
        ' instead.
        If PlayerMain.FileType <> FileTypes.Video Then
            'setup the wave form
            SetupWaveForm()
            DrawWave(False)
        Else
            Me.pbSongPosition.Image = Nothing
        End If

        Return True

    End Function

#End Region

#Region "Player 3 Code"

    ''' <summary>
    ''' Does nothing if already playing. Otherwise the volume is reapplied from the volume label,
    ''' and FromStart and FadeInTime are passed straight to the player. The karaoke displays are
    ''' resized once play begins.
    ''' </summary>
    Friend Sub PlaySong(Optional ByVal FromStart As Boolean = False, Optional ByVal FadeInTime As Integer = 0)

        If PlayerMain.IsPlaying Then Exit Sub
        Call SetVolume(CDbl(lblVolumeLevel.Text) / 10.0R)
        PlayerMain.Play(FromStart, FadeInTime)
        PlayerMain.ResizeKCDGs()

    End Sub

    Friend Sub PauseSong()

        PlayerMain.Pause()

    End Sub


    ''' <summary>
    ''' A FadeOutTime of 0 (the default) is passed through unchanged to StopPlay.
    ''' </summary>
    Friend Sub StopSong(Optional ByVal FadeOutTime As Double = 0)

        PlayerMain.StopPlay(FadeOutTime)

    End Sub

#End Region

End Class
