' Handles the appearance and second-video-window parts of the settings form. Each change is
' written straight into My.Settings and pushed at once to the main window or to frmVideo2; no
' separate save step is needed. Skin colours go from the appearance picker into settings and then
' through frmMain.ApplySkin. A whole skin travels as one row of a dsSkin table: the save button
' writes it with WriteXml and the load button reads it back by column name. The background image,
' back colour, layout and next-singers options are mirrored between the preview controls here and
' frmVideo2. Both colour pickers rely on a combo box whose selected text picks the setting, so
' those strings must match the combo items exactly.
Partial Friend Class frmSettings
    Inherits System.Windows.Forms.Form

    Private Sub ucpAppearanceColor_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucpAppearanceColor.ColorChanged
        'user has changed a color in one of the appearance items
        If ucpAppearanceColor.Color = Color.Transparent Then
            MsgBox("Transparent is not a valid option.  Please choose any another color.", MsgBoxStyle.Information, "Invalid Color")
            ucpAppearanceColor.Color = Color.White
            ' Leaving here means this call stores nothing in My.Settings and does not reapply the
            ' skin.
            Exit Sub
        End If

        ' SelectedItem is an Object compared against string literals, so each Case text must equal
        ' the combo item text character for character. If nothing is selected or no text matches,
        ' no setting changes, but ApplySkin below still runs.
        Select Case cbAppearanceItem.SelectedItem
            Case "Clock ForeColor"
                My.Settings.skinClockForeColor = ucpAppearanceColor.Color
            Case "Form BackColor"
                My.Settings.skinFormBackColor = ucpAppearanceColor.Color
                ' The waveform image is drawn with the form back colour, so it is rebuilt only
                ' while a track is loaded. SetupWaveForm must run before DrawWave so the redraw
                ' uses the new colour.
                If frmMain.PlayerMain.IsLoaded Then
                    frmMain.SetupWaveForm()
                    frmMain.DrawWave(False)
                End If
            Case "Gradient Button ForeColor"
                My.Settings.skinGradientButtonForeColor = ucpAppearanceColor.Color
            Case "Gradient Surface BackColor"
                My.Settings.skinGradientBackColor = ucpAppearanceColor.Color
            Case "Gradient Surface BackColor2"
                My.Settings.skinGradientBackColor2 = ucpAppearanceColor.Color
            Case "Grid Header ForeColor"
                My.Settings.skinGridHeaderForeColor = ucpAppearanceColor.Color
            Case "Label ForeColor"
                My.Settings.skinLabelForeColor = ucpAppearanceColor.Color
            Case "LR Meters ForeColor"
                My.Settings.skinLRmetersForeColor = ucpAppearanceColor.Color
            Case "Media Row ForeColor"
                My.Settings.skinMediaRowForeColor = ucpAppearanceColor.Color
            Case "Panel Title ForeColor"
                My.Settings.skinPanelTitleForeColor = ucpAppearanceColor.Color
            Case "Player Fade Stop Button ForeColor"
                My.Settings.skinPlayerFadeStopButtonForeColor = ucpAppearanceColor.Color
            Case "Player Next Singer Button ForeColor"
                My.Settings.skinPlayerNextSingerButtonForeColor = ucpAppearanceColor.Color
            Case "Player Next Song Button ForeColor"
                My.Settings.skinPlayerNextButtonForeColor = ucpAppearanceColor.Color
            Case "Player Play Button ForeColor"
                My.Settings.skinPlayerPlayButtonForeColor = ucpAppearanceColor.Color
            Case "Player Stop Button ForeColor"
                My.Settings.skinPlayerStopButtonForeColor = ucpAppearanceColor.Color
            Case "Player Top Button ForeColor"
                My.Settings.skinPlayerTopButtonForeColor = ucpAppearanceColor.Color
            Case "Playlist Row ForeColor"
                My.Settings.skinPlaylistRowForeColor = ucpAppearanceColor.Color
            Case "Rotation Row ForeColor"
                My.Settings.skinRotationRowForeColor = ucpAppearanceColor.Color
            Case "Scrollbar BackColor"
                My.Settings.skinScrollBarTrackBackColor = ucpAppearanceColor.Color
            Case "Search Text ForeColor"
                My.Settings.skinSearchTextForeColor = ucpAppearanceColor.Color
            Case "Selected Row ForeColor"
                My.Settings.skinSelectedRowForeColor = ucpAppearanceColor.Color
            Case "Selected Row BackColor"
                My.Settings.skinSelectedRowBackColor = ucpAppearanceColor.Color
            Case "Selected Row BackColor2"
                My.Settings.skinSelectedRowBackColor2 = ucpAppearanceColor.Color
            Case "Value ForeColor"
                My.Settings.skinValueForeColor = ucpAppearanceColor.Color
            Case "Waveform ForeColor"
                My.Settings.skinWaveformForeColor = ucpAppearanceColor.Color
                ' Same rebuild as for the form back colour, because the waveform foreground is
                ' part of the drawn image. Without it the old colour stays until the next track
                ' loads.
                If frmMain.PlayerMain.IsLoaded Then
                    frmMain.SetupWaveForm()
                    frmMain.DrawWave(False)
                End If
            Case "Waveform Position Indicator Color"
                My.Settings.skinWaveformPosIndicatorColor = ucpAppearanceColor.Color
            Case "Waveform Start Point Indicator Color"
                My.Settings.skinWaveformStartPointIndicatorColor = ucpAppearanceColor.Color
            Case "Waveform End Point Indicator Color"
                My.Settings.skinWaveformEndPointIndicatorColor = ucpAppearanceColor.Color
        End Select

        ' Runs for every handled change, including the waveform cases, so all other skinned
        ' controls pick up the new colour at once.
        frmMain.ApplySkin()
    End Sub

    Private Sub cmdLoadSkin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLoadSkin.Click
        Dim ofdSkin As New OpenFileDialog
        ofdSkin.InitialDirectory = SkinsPath
        ofdSkin.Filter = "Karma Skin Files|*.ksf"
        Dim dr As DialogResult
        dr = ofdSkin.ShowDialog
        ' A cancelled dialog or a blank file name ends the handler before any setting is touched.
        If dr = DialogResult.Cancel Or Trim(ofdSkin.FileName) = "" Then Exit Sub

        ' Only the first row of the file is read. A file that cannot be read or holds no skin
        ' leaves all settings as they were. A colour missing from a row reads as 0.
        Dim ds As New dsSkin
        ds.Skins.Clear()
        Try
            ds.Skins.ReadXml(ofdSkin.FileName)
        Catch ex As Exception
            ds.Skins.Clear()
        End Try
        If ds.Skins.Rows.Count = 0 Then
            MsgBox("The skin file could not be read.", MsgBoxStyle.Critical, Title:="Operation Failed")
            Exit Sub
        End If

        ' Each colour is stored as a signed ARGB integer. For example, opaque white is saved as -1
        ' (FF FF FF FF), and FromArgb(-1) gives back alpha 255, red 255, green 255, blue 255. A
        ' stored 0 therefore comes back as fully transparent black.
        My.Settings.skinClockForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("ClockForeColor")))
        My.Settings.skinFormBackColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("FormBackColor")))
        My.Settings.skinGradientBackColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("GradientBackColor")))
        My.Settings.skinGradientBackColor2 = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("GradientBackColor2")))
        My.Settings.skinGradientButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("GradientButtonForeColor")))
        My.Settings.skinGridHeaderForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("GridHeaderForeColor")))
        My.Settings.skinLabelForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("LabelForeColor")))
        My.Settings.skinLRmetersForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("LRmetersForeColor")))
        My.Settings.skinMediaRowForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("MediaRowForeColor")))
        My.Settings.skinPanelTitleForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PanelTitleForeColor")))
        My.Settings.skinPlayerFadeStopButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlayerFadeStopButtonForeColor")))
        My.Settings.skinPlayerNextButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlayerNextButtonForeColor")))
        My.Settings.skinPlayerNextSingerButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlayerNextSingerButtonForeColor")))
        My.Settings.skinPlayerPlayButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlayerPlayButtonForeColor")))
        My.Settings.skinPlayerStopButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlayerStopButtonForeColor")))
        My.Settings.skinPlayerTopButtonForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlayerTopButtonForeColor")))
        My.Settings.skinPlaylistRowForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("PlaylistRowForeColor")))
        My.Settings.skinRotationRowForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("RotationRowForeColor")))
        ' The column names here differ from the setting names, for example ScrollBarBackColor
        ' feeds skinScrollBarTrackBackColor. The names must match the dsSkin columns, not the
        ' settings.
        My.Settings.skinScrollBarTrackBackColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("ScrollBarBackColor")))
        My.Settings.skinSearchTextForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("SearchTextForeColor")))
        My.Settings.skinSelectedRowBackColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("SelectedRowBackColor")))
        My.Settings.skinSelectedRowBackColor2 = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("SelectedRowBackColor2")))
        My.Settings.skinSelectedRowForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("SelectedRowForeColor")))
        My.Settings.skinValueForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("ValueForeColor")))
        My.Settings.skinWaveformEndPointIndicatorColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("WaveformEndPointIndicatorColor")))
        My.Settings.skinWaveformForeColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("WaveformForeColor")))
        My.Settings.skinWaveformPosIndicatorColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("WaveformPositionIndicatorColor")))
        My.Settings.skinWaveformStartPointIndicatorColor = Color.FromArgb(CInt(ds.Skins.Rows(0).Item("WaveformStartPointIndicatorColor")))


        ' The selection handler is called directly with Nothing for sender and e, so it must not
        ' use either argument. Calling it updates the appearance controls to the colours just
        ' loaded for the current item.
        cbAppearanceItem_SelectedIndexChanged(Nothing, Nothing)
        frmMain.ApplySkin()
        ' The waveform is only rebuilt when a track is loaded, matching the check in the
        ' colour-changed handler.
        If frmMain.PlayerMain.IsLoaded Then
            frmMain.SetupWaveForm()
            frmMain.DrawWave(False)
        End If
    End Sub

    Private Sub cmdSaveSkin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSaveSkin.Click
        Dim sfdSkin As New SaveFileDialog
        sfdSkin.InitialDirectory = SkinsPath
        sfdSkin.Filter = "Karma Skin Files|*.ksf"
        ' With OverwritePrompt the user has already agreed to replace an existing file before the
        ' delete below runs.
        sfdSkin.OverwritePrompt = True
        Dim dr As DialogResult

        dr = sfdSkin.ShowDialog
        If dr = DialogResult.Cancel Or Trim(sfdSkin.FileName) = "" Then Exit Sub
        ' The old file is removed before writing. If the delete fails, the handler stops and
        ' nothing is written, so the existing file stays whole.
        If IO.File.Exists(sfdSkin.FileName) Then
            Try
                IO.File.Delete(sfdSkin.FileName)
            Catch ex As Exception
                MsgBox("There was a problem overwriting the old file.", MsgBoxStyle.Critical, Title:="Operation Failed")
                Exit Sub
            End Try
        End If

        ' The check ignores case. Any name not ending in ".ksf" gets the extension
        ' added.
        If Not sfdSkin.FileName.EndsWith(".ksf", StringComparison.OrdinalIgnoreCase) Then
            sfdSkin.FileName &= ".ksf"
        End If

        Dim ds As New dsSkin
        ds.Skins.Clear()
        ' AddSkinsRow takes its values by position, so this order must follow the dsSkin column
        ' order. For example, GradientButtonForeColor comes third here, while the load handler
        ' reads every column by name and does not depend on order. ToArgb keeps the alpha byte, so
        ' a colour round-trips through the file unchanged.
        ds.Skins.AddSkinsRow(My.Settings.skinClockForeColor.ToArgb, _
                             My.Settings.skinFormBackColor.ToArgb, _
                             My.Settings.skinGradientButtonForeColor.ToArgb, _
                             My.Settings.skinGradientBackColor.ToArgb, _
                             My.Settings.skinGradientBackColor2.ToArgb, _
                             My.Settings.skinGridHeaderForeColor.ToArgb, _
                             My.Settings.skinLabelForeColor.ToArgb, _
                             My.Settings.skinLRmetersForeColor.ToArgb, _
                             My.Settings.skinMediaRowForeColor.ToArgb, _
                             My.Settings.skinPanelTitleForeColor.ToArgb, _
                             My.Settings.skinPlayerFadeStopButtonForeColor.ToArgb, _
                             My.Settings.skinPlayerNextSingerButtonForeColor.ToArgb, _
                             My.Settings.skinPlayerNextButtonForeColor.ToArgb, _
                             My.Settings.skinPlayerPlayButtonForeColor.ToArgb, _
                             My.Settings.skinPlayerStopButtonForeColor.ToArgb, _
                             My.Settings.skinPlayerTopButtonForeColor.ToArgb, _
                             My.Settings.skinPlaylistRowForeColor.ToArgb, _
                             My.Settings.skinRotationRowForeColor.ToArgb, _
                             My.Settings.skinScrollBarTrackBackColor.ToArgb, _
                             My.Settings.skinSearchTextForeColor.ToArgb, _
                             My.Settings.skinSelectedRowForeColor.ToArgb, _
                             My.Settings.skinSelectedRowBackColor.ToArgb, _
                             My.Settings.skinSelectedRowBackColor2.ToArgb, _
                             My.Settings.skinValueForeColor.ToArgb, _
                             My.Settings.skinWaveformForeColor.ToArgb, _
                             My.Settings.skinWaveformPosIndicatorColor.ToArgb, _
                             My.Settings.skinWaveformStartPointIndicatorColor.ToArgb, _
                             My.Settings.skinWaveformEndPointIndicatorColor.ToArgb)

        ' The file holds a single Skins row, which is the only row the load handler reads.
        ds.Skins.WriteXml(sfdSkin.FileName)
    End Sub

    Private Sub rbCDGengine1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCDGengine1.CheckedChanged

    End Sub

    Private Sub rbCDGengine2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCDGengine2.CheckedChanged

    End Sub

    Private Sub cmdSelectVideo2BackgroundImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectVideo2BackgroundImage.Click
        ' The ofdImage dialog is shared with the form and shown with this form as owner. Only
        ' Cancel is treated as no choice.
        Dim dr As DialogResult = ofdImage.ShowDialog(Me)
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' The image is loaded before the path is stored. If the file cannot be read as an image,
        ' the saved path stays as it was.
        ' Each panel gets its own Image from a separate FromFile call. Image.FromFile keeps the
        ' file open for as long as that image lives.
        Dim newPreview As System.Drawing.Image = Nothing
        Dim newVideo As System.Drawing.Image = Nothing
        Try
            newPreview = System.Drawing.Image.FromFile(ofdImage.FileName)
            newVideo = System.Drawing.Image.FromFile(ofdImage.FileName)
        Catch ex As Exception
            ' Reaching here with newPreview set means the second load failed. Disposing the first
            ' image releases the file handle it holds.
            If newPreview IsNot Nothing Then newPreview.Dispose()
            MsgBox("The selected file could not be loaded as an image.", MsgBoxStyle.Critical, Title:="Operation Failed")
            Exit Sub
        End Try
        ' The path is saved only after both images have loaded, so a stored path always points at
        ' a file that opened as an image at the time.
        My.Settings.Video2BackgroundImagePath = ofdImage.FileName
        ' The old images are taken before the new ones are assigned and disposed only afterwards.
        ' This way neither control ever holds an image that has already been disposed.
        Dim oldPreview As System.Drawing.Image = pbBackgroundImage.BackgroundImage
        Dim oldVideo As System.Drawing.Image = frmMain.frmVideo2.panelVideo.BackgroundImage
        pbBackgroundImage.BackgroundImage = newPreview
        frmMain.frmVideo2.panelVideo.BackgroundImage = newVideo
        If oldPreview IsNot Nothing Then oldPreview.Dispose()
        If oldVideo IsNot Nothing Then oldVideo.Dispose()
    End Sub

    Private Sub cmdClearVideo2BackgroundImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearV2Background.Click
        ' The same order as in the select handler applies: capture, clear the controls, then
        ' dispose.
        Dim oldPreview As System.Drawing.Image = pbBackgroundImage.BackgroundImage
        Dim oldVideo As System.Drawing.Image = frmMain.frmVideo2.panelVideo.BackgroundImage
        pbBackgroundImage.BackgroundImage = Nothing
        ' An empty path records that no background image is set.
        My.Settings.Video2BackgroundImagePath = ""
        frmMain.frmVideo2.panelVideo.BackgroundImage = Nothing
        If oldPreview IsNot Nothing Then oldPreview.Dispose()
        If oldVideo IsNot Nothing Then oldVideo.Dispose()

    End Sub

    Private Sub colorpickerV2Background_ColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpV2Background.ColorChanged
        ' The colour goes to the preview box and the video panel together, so the preview matches
        ' what is shown on the second screen. This handler does not write it to My.Settings.
        pbBackgroundImage.BackColor = cpV2Background.Color
        frmMain.frmVideo2.panelVideo.BackColor = cpV2Background.Color
    End Sub

    Private Sub rbBackgroundZoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBackgroundZoom.CheckedChanged
        ' Both radio buttons route to one handler, which decides by rbBackgroundStretch.Checked
        ' alone. Whichever event fires, the layout comes out the same: Stretch when that button is
        ' checked, Zoom otherwise.
        rbBackgroundStretch_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub rbBackgroundStretch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBackgroundStretch.CheckedChanged
        If rbBackgroundStretch.Checked Then
            pbBackgroundImage.BackgroundImageLayout = ImageLayout.Stretch
            frmMain.frmVideo2.panelVideo.BackgroundImageLayout = ImageLayout.Stretch
        Else
            pbBackgroundImage.BackgroundImageLayout = ImageLayout.Zoom
            frmMain.frmVideo2.panelVideo.BackgroundImageLayout = ImageLayout.Zoom
        End If
    End Sub

    ''' <summary>
    ''' The preview table, its options panel and the colour group all follow the check box, so the
    ''' options are hidden while the display is off.
    ''' </summary>
    Private Sub cbShowNextSingers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowNextSingers.CheckedChanged
        tlpanelNextSingers.Visible = cbShowNextSingers.Checked
        panelNextSingersOptions.Visible = cbShowNextSingers.Checked
        gbNSDcolors.Visible = cbShowNextSingers.Checked

        ' Mirrors the choice onto the main window's check box so both places show the same state.
        frmMain.cbViewNSD.Checked = cbShowNextSingers.Checked
    End Sub

    Private Sub cbNextSingersShowSongNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNextSingersShowSongNames.CheckedChanged
        ' The setting is stored before the layout routine runs because that routine reads
        ' My.Settings, not the check box.
        My.Settings.NextSingersShowSongNames = cbNextSingersShowSongNames.Checked
        ShowNextSingersSongNamesChange()
    End Sub

    ''' <summary>
    ''' With song names shown, each singer label takes one column, aligned right next to its song
    ''' label. With them hidden, the singer label spans both columns, centred. This covers the four
    ''' rows lblSinger1 to lblSinger4.
    ''' </summary>
    Private Sub ShowNextSingersSongNamesChange()
        If My.Settings.NextSingersShowSongNames Then
            lblSong1.Visible = True
            lblSong2.Visible = True
            lblSong3.Visible = True
            lblSong4.Visible = True
            lblSinger1.TextAlign = ContentAlignment.MiddleRight
            lblSinger2.TextAlign = ContentAlignment.MiddleRight
            lblSinger3.TextAlign = ContentAlignment.MiddleRight
            lblSinger4.TextAlign = ContentAlignment.MiddleRight
            tlpanelNextSingers.SetColumnSpan(lblSinger1, 1)
            tlpanelNextSingers.SetColumnSpan(lblSinger2, 1)
            tlpanelNextSingers.SetColumnSpan(lblSinger3, 1)
            tlpanelNextSingers.SetColumnSpan(lblSinger4, 1)
        Else
            lblSong1.Visible = False
            lblSong2.Visible = False
            lblSong3.Visible = False
            lblSong4.Visible = False
            lblSinger1.TextAlign = ContentAlignment.MiddleCenter
            lblSinger2.TextAlign = ContentAlignment.MiddleCenter
            lblSinger3.TextAlign = ContentAlignment.MiddleCenter
            lblSinger4.TextAlign = ContentAlignment.MiddleCenter
            tlpanelNextSingers.SetColumnSpan(lblSinger1, 2)
            tlpanelNextSingers.SetColumnSpan(lblSinger2, 2)
            tlpanelNextSingers.SetColumnSpan(lblSinger3, 2)
            tlpanelNextSingers.SetColumnSpan(lblSinger4, 2)
        End If
        ' frmVideo2 rebuilds its own next-singers table, so the second screen follows the same
        ' setting as this preview.
        frmMain.frmVideo2.SetupNextSingersTable()
    End Sub

    Private Sub txtNextSingersTitleText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNextSingersTitleText.TextChanged
        ' Runs on every keystroke, so the setting and both title labels always hold the current
        ' text, including an empty string.
        My.Settings.NextSingersTitleText = txtNextSingersTitleText.Text
        lblComingUp.Text = My.Settings.NextSingersTitleText
        frmMain.frmVideo2.lblComingUp.Text = My.Settings.NextSingersTitleText
    End Sub

    Private Sub cbNSDcolorItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNSDcolorItem.SelectedIndexChanged
        ' Loads the picker with the stored colour for the chosen item. The strings must match
        ' those in ucpNSDcolor_ColorChanged so that reading and writing use the same setting.
        Select Case cbNSDcolorItem.SelectedItem
            Case "List BackColor"
                ucpNSDcolor.Color = My.Settings.NSDListBackColor
            Case "Singer ForeColor"
                ucpNSDcolor.Color = My.Settings.NSDSingerForeColor
            Case "Song ForeColor"
                ucpNSDcolor.Color = My.Settings.NSDSongTitleForeColor
            Case "Title ForeColor"
                ucpNSDcolor.Color = My.Settings.NSDTitleForeColor
            Case "Title BackColor"
                ucpNSDcolor.Color = My.Settings.NSDTitleBackColor
            Case "Title BackColor2"
                ucpNSDcolor.Color = My.Settings.NSDTitleBackColor2
        End Select
    End Sub

    Private Sub ucpNSDcolor_ColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucpNSDcolor.ColorChanged
        ' Writes the picked colour to the setting named by the current combo item. If no item
        ' matches, nothing is stored.
        Select Case cbNSDcolorItem.SelectedItem
            Case "List BackColor"
                My.Settings.NSDListBackColor = ucpNSDcolor.Color
            Case "Singer ForeColor"
                My.Settings.NSDSingerForeColor = ucpNSDcolor.Color
            Case "Song ForeColor"
                My.Settings.NSDSongTitleForeColor = ucpNSDcolor.Color
            Case "Title ForeColor"
                My.Settings.NSDTitleForeColor = ucpNSDcolor.Color
            Case "Title BackColor"
                My.Settings.NSDTitleBackColor = ucpNSDcolor.Color
            Case "Title BackColor2"
                My.Settings.NSDTitleBackColor2 = ucpNSDcolor.Color
        End Select
        ' Applies all next-singers colours on the main side after every picker change, even when
        ' no setting changed.
        frmMain.SetNSDColors()
    End Sub

End Class
