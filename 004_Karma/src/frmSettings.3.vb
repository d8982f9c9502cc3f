' Handlers for the settings form that copy each edited control into My.Settings as it changes and
' then ask the main form's second video window to rebuild its scroller text, restyle its scroller,
' or reapply its padding margins, so changes show while the form is open. Venue messages can be
' loaded from and saved to .kvm text files through the venue info textbox, whose TextChanged
' handler carries loaded text on into the settings and the scroller. Ten sound-effect browse
' buttons share one dialog routine that fills the matching path textbox. SaveChanges copies every
' control into My.Settings again in one pass, refreshes the main form's meters, tooltips, scroller
' and sound-effect tooltips, and then calls My.Settings.Save; none of the live handlers call Save
' themselves.
Partial Friend Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loading only sets the textbox text; that assignment raises txtScrollerVenueInfo_TextChanged,
    ''' which stores the text in settings and rebuilds the scroller, so nothing else needs updating
    ''' here.
    ''' </summary>
    Private Sub cmdLoadVenueMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadVenueMessage.Click

        ' Prompt the user to get New TEXT FILE path
        Dim OD1 As New OpenFileDialog()
        OD1.InitialDirectory = VenueMessagesPath
        OD1.Filter = "Karma Venue Messages|*.kvm"
        ' A cancelled dialog normally leaves FileName empty, so either test below ends the handler
        ' before any file is touched.
        Dim Res As DialogResult = OD1.ShowDialog()

        ' Get out if the user cancelled or entered a blank value
        If Res = System.Windows.Forms.DialogResult.Cancel Or Trim(OD1.FileName) = "" Then Exit Sub

        ' Load the Text file
        Try
            Dim TextFromFile As String
            TextFromFile = LoadTextFileString(OD1.FileName, "")
            ' A Nothing result leaves the current message in the textbox, so an unreadable file
            ' does not blank the venue text.
            If Not TextFromFile Is Nothing Then
                txtScrollerVenueInfo.Text = TextFromFile
            End If
        Catch ex As Exception
            ' Any failure is shown as the full exception text, and the textbox keeps what it had
            ' before.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the venue info textbox to a .kvm file the user picks, removing an existing file of
    ''' that name first.
    ''' </summary>
    Private Sub cmdSaveVenueMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveVenueMessage.Click

        ' Prompt the user to get New TEXT FILE path
        Dim SD1 As New SaveFileDialog()
        SD1.InitialDirectory = VenueMessagesPath
        SD1.Filter = "Karma Venue Messages|*.kvm"
        ' The dialog asks for confirmation before an existing file can be chosen, so the delete
        ' below only runs on a name the user agreed to replace.
        SD1.OverwritePrompt = True
        Dim Res As DialogResult = SD1.ShowDialog()

        ' Get out if the user cancelled or entered a blank value
        If Res = System.Windows.Forms.DialogResult.Cancel Or Trim(SD1.FileName) = "" Then Exit Sub

        ' The User chose a file to save to and doesn't have permission -- there's an exception generated here
        ' that Karma fails to catch -- trapping it to prevent Karma from shitting the bed.
        If System.IO.File.Exists(SD1.FileName) = True Then
            Try
                ' If the delete fails, the handler stops before writing, so the old file is left
                ' in place and nothing is saved.
                System.IO.File.Delete(SD1.FileName)
            Catch ex As Exception
                MsgBox("There was a problem overwriting the old file.", MsgBoxStyle.Critical, "Operation Failed")
                Exit Sub
            End Try
        End If

        ' Add the .kvm extension to the selected file if not already present.
        If SD1.FileName.EndsWith(".kvm") = False Then SD1.FileName += ".kvm"

        ' Save The Textbox Contents
        Try
            ' Any error during the write is reported with the full exception text, and the textbox
            ' contents are unchanged.
            SaveTextFileString(txtScrollerVenueInfo.Text, SD1.FileName, "")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Each scroller content option stores its value at once and calls AssembleScrollerText so the
    ''' scroller reflects the change without waiting for SaveChanges.
    ''' </summary>
    Private Sub cbScrollerShowNowPlaying_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbScrollerShowNowPlaying.CheckedChanged
        My.Settings.scrollerShowNowPlaying = cbScrollerShowNowPlaying.Checked
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    Private Sub cbScrollerShowRotation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbScrollerShowRotation.CheckedChanged
        My.Settings.scrollerShowRotation = cbScrollerShowRotation.Checked
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    Private Sub lstScrollerNumberOfSingers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstScrollerNumberOfSingers.SelectedIndexChanged
        ' SelectedIndex is stored directly, so the setting holds the list position (0 for the
        ' first entry, -1 if nothing is selected), not the item text.
        My.Settings.ScrollerNumberOfSingersToShow = lstScrollerNumberOfSingers.SelectedIndex
        ' The rotation list is rebuilt before the scroller text is reassembled, the same order
        ' SaveChanges uses.
        frmMain.AssemblyScrollerRotationList()
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    Private Sub cbScrollerShowKJInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbScrollerShowKJInfo.CheckedChanged
        My.Settings.scrollerShowKJinfo = cbScrollerShowKJInfo.Checked
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    Private Sub cbScrollerShowVenueInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbScrollerShowVenueInfo.CheckedChanged
        My.Settings.scrollerShowVenueInfo = cbScrollerShowVenueInfo.Checked
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so the setting is rewritten and the scroller rebuilt
    ''' once per character typed.
    ''' </summary>
    Private Sub txtScrollerKJinfo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScrollerKJinfo.TextChanged
        My.Settings.scrollerKJinfo = txtScrollerKJinfo.Text
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    Private Sub txtScrollerVenueInfo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScrollerVenueInfo.TextChanged
        ' This also runs when the load handler assigns Text, which is how a loaded .kvm file
        ' reaches settings and the scroller.
        My.Settings.scrollerVenueInfo = txtScrollerVenueInfo.Text
        frmMain.frmVideo2.AssembleScrollerText()
    End Sub

    ''' <summary>
    ''' Appearance changes (colors, font size, speed) call SetupScroller instead of
    ''' AssembleScrollerText; SaveChanges calls both.
    ''' </summary>
    Private Sub ucpScrollerForeColor_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucpScrollerForeColor.ColorChanged
        My.Settings.scrollerForeColor = ucpScrollerForeColor.Color
        frmMain.frmVideo2.SetupScroller()
    End Sub

    Private Sub ucpScrollerBackColor_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucpScrollerBackColor.ColorChanged
        My.Settings.scrollerBackColor = ucpScrollerBackColor.Color
        frmMain.frmVideo2.SetupScroller()
    End Sub

    Private Sub trackbarScrollerFontSize_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackbarScrollerFontSize.Scroll
        My.Settings.ScrollerFontSize = trackbarScrollerFontSize.Value
        ' The group box caption shows the stored size, e.g. a trackbar value of 24 gives "Font
        ' Size (24)"; Refresh repaints it while the thumb is still being dragged.
        gbScrollerFontSize.Text = "Font Size (" & My.Settings.ScrollerFontSize.ToString & ")"
        gbScrollerFontSize.Refresh()
        frmMain.frmVideo2.SetupScroller()
    End Sub

    Private Sub trackbarScollerSpeed_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackbarScollerSpeed.Scroll
        ' Scroll fires while the thumb moves, so the speed setting and scroller update
        ' continuously during a drag.
        My.Settings.ScrollerSpeed = trackbarScollerSpeed.Value
        frmMain.frmVideo2.SetupScroller()
    End Sub

    Private Sub nudV2MarginTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudV2MarginTop.ValueChanged
        ' CInt converts the control's Decimal value, rounding any fraction to the nearest whole
        ' number before it is stored.
        My.Settings.Video2MarginTop = CInt(nudV2MarginTop.Value)
        ' SetV2Margins reads all four margins from settings, so each handler stores its own value
        ' first or the padding would use the old one.
        SetV2Margins()
    End Sub

    Private Sub nudV2MarginBottom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudV2MarginBottom.ValueChanged
        My.Settings.Video2MarginBottom = CInt(nudV2MarginBottom.Value)
        SetV2Margins()
    End Sub

    Private Sub nudV2MarginLeft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudV2MarginLeft.ValueChanged
        My.Settings.Video2MarginLeft = CInt(nudV2MarginLeft.Value)
        SetV2Margins()
    End Sub

    Private Sub nudV2MarginRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudV2MarginRight.ValueChanged
        My.Settings.Video2MarginRight = CInt(nudV2MarginRight.Value)
        SetV2Margins()
    End Sub

    ''' <summary>
    ''' Each assignment raises that control's ValueChanged handler only when the value actually
    ''' changes, so up to four setting updates and padding reapplications follow; margins already at
    ''' 0 trigger nothing.
    ''' </summary>
    Private Sub cmdV2ResetMarginsToZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdV2ResetMarginsToZero.Click
        nudV2MarginTop.Value = 0
        nudV2MarginBottom.Value = 0
        nudV2MarginLeft.Value = 0
        nudV2MarginRight.Value = 0
    End Sub

    Friend Sub SetV2Margins()
        ' Padding takes left, top, right, bottom in that order, which is why the arguments are not
        ' listed top first like the handlers.
        frmMain.frmVideo2.Padding = New Padding(My.Settings.Video2MarginLeft, My.Settings.Video2MarginTop, My.Settings.Video2MarginRight, My.Settings.Video2MarginBottom)
    End Sub

    ''' <summary>
    ''' Only fills the path textbox for slot SFXnumber; the path reaches My.Settings when
    ''' SaveChanges runs, and a number outside 1 to 10 shows the dialog but changes nothing.
    ''' </summary>
    Private Sub BrowseForSFXfile(ByVal SFXnumber As Integer)

        ' Put up an file open dialog.
        Dim OD1 As New OpenFileDialog()
        OD1.Title = "Open Sound Effect"
        OD1.InitialDirectory = SFXPath
        ' One filter entry lists both extensions, so mp3 and wav files appear together.
        OD1.Filter = "Supported Audio Files (*.mp3,*.wav)|*.mp3;*.wav"
        Dim Res As DialogResult = OD1.ShowDialog()

        ' Bail if the user cancelled or entered a blank value
        If Res = System.Windows.Forms.DialogResult.Cancel Or Trim(OD1.FileName) = "" Then Exit Sub

        ' Put the file into the proper textbox
        Select Case SFXnumber
            Case Is = 1
                txtSFXpath1.Text = OD1.FileName
            Case Is = 2
                txtSFXpath2.Text = OD1.FileName
            Case Is = 3
                txtSFXpath3.Text = OD1.FileName
            Case Is = 4
                txtSFXpath4.Text = OD1.FileName
            Case Is = 5
                txtSFXpath5.Text = OD1.FileName
            Case Is = 6
                txtSFXpath6.Text = OD1.FileName
            Case Is = 7
                txtSFXpath7.Text = OD1.FileName
            Case Is = 8
                txtSFXpath8.Text = OD1.FileName
            Case Is = 9
                txtSFXpath9.Text = OD1.FileName
            Case Is = 10
                txtSFXpath10.Text = OD1.FileName
        End Select

    End Sub

    Private Sub cmdSFXBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse1.Click
        ' Each of the ten browse buttons passes its own slot number, matching txtSFXpath1 to
        ' txtSFXpath10.
        BrowseForSFXfile(1)
    End Sub

    Private Sub cmdSFXBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse2.Click
        BrowseForSFXfile(2)
    End Sub

    Private Sub cmdSFXBrowse3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse3.Click
        BrowseForSFXfile(3)
    End Sub

    Private Sub cmdSFXBrowse4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse4.Click
        BrowseForSFXfile(4)
    End Sub

    Private Sub cmdSFXBrowse5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse5.Click
        BrowseForSFXfile(5)
    End Sub

    Private Sub cmdSFXBrowse6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse6.Click
        BrowseForSFXfile(6)
    End Sub

    Private Sub cmdSFXBrowse7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse7.Click
        BrowseForSFXfile(7)
    End Sub

    Private Sub cmdSFXBrowse8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse8.Click
        BrowseForSFXfile(8)
    End Sub

    Private Sub cmdSFXBrowse9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse9.Click
        BrowseForSFXfile(9)
    End Sub

    Private Sub cmdSFXBrowse10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFXBrowse10.Click
        BrowseForSFXfile(10)
    End Sub

    ''' <summary>
    ''' Copies every control into My.Settings, including values the live handlers already stored,
    ''' applies the results to the main form, and then writes all settings to disk.
    ''' </summary>
    Private Sub SaveChanges()

        ' SETTINGS FROM THIS FORM
        My.Settings.AutoPlaySingerlessMedia = cbAutoPlayNonMP3G.Checked
        My.Settings.AutoPlaySingerAssignedMedia = cbAutoPlaySingerAssignedMedia.Checked
        My.Settings.TrackNewSingerHistory = cbTrackSingerHistoryDefaultON.Checked
        My.Settings.SearchDiscIDsInSearches = cbSearchDiscIDsInSearches.Checked

        My.Settings.LRMetersEnabled = cbLRMetersEnabled.Checked
        ' The meters run only if they are enabled and PlayerMain is playing; enabling them while
        ' nothing plays stores the setting but leaves them off.
        frmMain.LRMeterMain.MeterEnabled = My.Settings.LRMetersEnabled And frmMain.PlayerMain.IsPlaying
        My.Settings.EnableTooltips = cbEnableTooltips.Checked
        ' Setting Active on the main form's ToolTip component turns all of its tooltips on or off
        ' together.
        frmMain.ToolTip1.Active = My.Settings.EnableTooltips

        My.Settings.AutoFullScreenVideo1onKaraoke = cbAutoFullScreenVideo1onKaraoke.Checked
        My.Settings.AutoFullScreenVideo1onVideo = cbAutoFullScreenVideo1onVideo.Checked

        My.Settings.DrunkSafetyON = cbDrunkSafetyON.Checked

        My.Settings.ConfirmAppExit = cbConfirmAppExit.Checked
        My.Settings.ConfirmFileDelete = cbConfirmFileDelete.Checked

        ' Background 
        My.Settings.Video2BackgroundColor = cpV2Background.Color
        ' Only the stretch radio button is stored, as a Boolean; any other background choice is
        ' saved as False.
        My.Settings.Video2BackgroundImageStretch = rbBackgroundStretch.Checked

        ' Next Singers Box
        My.Settings.ShowNextSingers = cbShowNextSingers.Checked
        My.Settings.NextSingersShowSongNames = cbNextSingersShowSongNames.Checked

        ' Scroller
        My.Settings.scrollerShowNowPlaying = cbScrollerShowNowPlaying.Checked
        My.Settings.scrollerShowRotation = cbScrollerShowRotation.Checked
        My.Settings.ScrollerNumberOfSingersToShow = lstScrollerNumberOfSingers.SelectedIndex

        My.Settings.scrollerShowKJinfo = cbScrollerShowKJInfo.Checked
        My.Settings.scrollerKJinfo = txtScrollerKJinfo.Text
        My.Settings.scrollerShowVenueInfo = cbScrollerShowVenueInfo.Checked
        My.Settings.scrollerVenueInfo = txtScrollerVenueInfo.Text

        My.Settings.scrollerForeColor = ucpScrollerForeColor.Color
        My.Settings.scrollerBackColor = ucpScrollerBackColor.Color
        My.Settings.ScrollerFontSize = trackbarScrollerFontSize.Value
        My.Settings.ScrollerSpeed = trackbarScollerSpeed.Value
        ' Styling is applied first, then the rotation list is rebuilt, then the scroller text is
        ' reassembled from the values stored above.
        frmMain.frmVideo2.SetupScroller()
        frmMain.AssemblyScrollerRotationList()
        frmMain.frmVideo2.AssembleScrollerText()

        ' Margin
        My.Settings.Video2MarginResetOnStartup = cbV2MarginResetOnStartup.Checked

        ' SFX PATHS
        My.Settings.SFXpath1 = txtSFXpath1.Text
        My.Settings.SFXpath2 = txtSFXpath2.Text
        My.Settings.SFXpath3 = txtSFXpath3.Text
        My.Settings.SFXpath4 = txtSFXpath4.Text
        My.Settings.SFXpath5 = txtSFXpath5.Text
        My.Settings.SFXpath6 = txtSFXpath6.Text
        My.Settings.SFXpath7 = txtSFXpath7.Text
        My.Settings.SFXpath8 = txtSFXpath8.Text
        My.Settings.SFXpath9 = txtSFXpath9.Text
        My.Settings.SFXpath10 = txtSFXpath10.Text
        ' Sound-effect tooltips are refreshed only after all ten paths are stored, so they see the
        ' new values.
        frmMain.SetupSFXToolTips()

        ' CDG ENGINE
        If rbCDGengine0.Checked = True Then
            ' If no engine radio button is checked, CDGengine keeps its previous value; if more
            ' than one were checked, the last test here would win.
            My.Settings.CDGengine = 0
        End If
        If rbCDGengine1.Checked = True Then
            My.Settings.CDGengine = 1
        End If
        If rbCDGengine2.Checked = True Then
            My.Settings.CDGengine = 2
        End If

        ' SAVE SETTINGS TO DISK
        My.Settings.Save()

    End Sub

End Class
