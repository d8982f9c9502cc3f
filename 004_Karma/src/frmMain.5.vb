' Main karaoke window: it starts up, routes keyboard and button input to the players, and saves
' state on exit. Load runs a fixed sequence behind a splash screen: boot-log recovery, settings,
' skin, licence, audio engine, player wiring, data files, then grids. Player1 and Player2 share
' the same display panels, and PlayerMain points at whichever one the transport, volume, pitch and
' timing controls act on. In remote mode, transport buttons forward their handler name through
' SendCommand instead of acting locally, while volume and mute buttons forward and then still act.
' Closing saves grid layout, splitters, settings and data, and then ends the process.
Imports System.Drawing.Drawing2D
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Windows.Forms

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two video windows; only frmVideo2 receives player display controls during load, while
    ''' frmVideo1 only gets its number and TopMost setting here.
    ''' </summary>
    Friend frmVideo1 As frmVideo
    Friend frmVideo2 As frmVideo


    ''' <summary>
    ''' Player1 and Player2 are both wired to the same panels; PlayerTemp and PlayerSFX each get
    ''' only their own unzip folder in this form.
    ''' </summary>
    Friend Player1 As clsLSPlayer
    Friend Player2 As clsLSPlayer
    Friend PlayerTemp As clsLSPlayer
    Friend PlayerSFX As clsLSPlayer
    ''' <summary>
    ''' Text of the last media search run; when the search box is empty, Escape and Backspace re-run
    ''' the search only if this is non-empty.
    ''' </summary>
    Friend MediaSearchString As String

    ''' <summary>
    ''' Tracks whether mute is active so cmdMute_Click can toggle, and so the volume label click and
    ''' volume up can clear the red mute look.
    ''' </summary>
    Dim Muted As Boolean
    ''' <summary>
    ''' Volume label level (0 to 10) saved when muting, and restored as a fraction on unmute.
    ''' </summary>
    Dim PreMutedVolumeLevel As Integer

    ''' <summary>
    ''' Starts the audio engine on the default device and creates the four players and the two
    ''' video windows that the rest of the start-up sets up.
    ''' </summary>
    Private Sub INIT()
        ' BASS must be initialised on the default device (-1) at 44100 Hz before the players below
        ' are created, since they play through it.
        Un4seen.Bass.Bass.BASS_Init(-1, 44100, Un4seen.Bass.BASSInit.BASS_DEVICE_DEFAULT, Me.Handle)

        Player1 = New clsLSPlayer
        Player2 = New clsLSPlayer
        PlayerTemp = New clsLSPlayer
        PlayerSFX = New clsLSPlayer

        frmVideo1 = New frmVideo
        frmVideo2 = New frmVideo
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Meters are zeroed before the splash appears, so no stale levels show while loading.
        ZeroMeters()

        Me.txtSearch.Text = ""

        frmSplash.Show()
        ' DoEvents lets the splash paint before the long, blocking start-up steps run on this
        ' thread.
        Application.DoEvents()

        'check for lost files here.
        frmSplash.lblLoading.Text = "Checking BootLog..."
        frmSplash.lblLoading.Refresh()

        ' DeleteBootLog runs only at the end of a completed load, so any phase still recorded
        ' means the previous start-up stopped part way. If it stopped while loading the playlist
        ' grid, the show data file is deleted so that ReadShowData below does not read the same
        ' file again.
        If ReadLastBootPhase() <> "" Then
            Dim strLastPhase As String = ReadLastBootPhase()

            Select Case strLastPhase
                Case "LoadingPlaylistGrid"
                    File.Delete(DataShowFilePath)
            End Select

        End If

        frmSplash.lblLoading.Text = "Checking version..."
        frmSplash.lblLoading.Refresh()

        VersionCheck()

#Region "LoadSettings"
        frmSplash.lblLoading.Text = "Loading User Settings..."
        frmSplash.lblLoading.Refresh()

        ' Folder paths are set before LoadSettings, which may rely on them.
        SetFolderPaths()
        LoadSettings()

        frmSplash.lblLoading.Text = "Applying Skin..."
        frmSplash.lblLoading.Refresh()
        ApplySkin()

        frmSplash.lblLoading.Text = "Verifying license..."
        frmSplash.lblLoading.Refresh()

        KeyCheckV3()

        frmSplash.lblLoading.Text = "Initializing Zip Engine..."
        frmSplash.lblLoading.Refresh()

        Xceed.Zip.Licenser.LicenseKey = "YOUR-XCEED-ZIP-LICENSE-KEY"

        ' Leftover extracted files are cleared before the players are handed their unzip folders;
        ' the folders are cleared again on close.
        ClearUnZipFolders()

#End Region

#Region "Initialize BASS"
        frmSplash.lblLoading.Text = "Initializing Audio Engine..."
        frmSplash.lblLoading.Refresh()
        ' INIT creates the player and video window objects, so every property set from here on
        ' needs it to have run first.
        INIT()
#End Region

        frmSplash.lblLoading.Text = "Setting up player objects..."
        frmSplash.lblLoading.Refresh()

        ' Each player unzips into its own folder under the start-up path, so two loaded songs
        ' never overwrite each other's files.
        Player1.UnZipLocation = Application.StartupPath & "\TempUnZip1"
        Player2.UnZipLocation = Application.StartupPath & "\TempUnZip2"
        PlayerTemp.UnZipLocation = Application.StartupPath & "\TempUnZipT"
        PlayerSFX.UnZipLocation = Application.StartupPath & "\TempUnZipSFX"

        Player1.PlayerNumber = 1
        Player2.PlayerNumber = 2

        frmVideo1.VideoNumber = 1
        frmVideo1.TopMost = My.Settings.Video1TopMostFormWhenFullScreen
        frmVideo2.VideoNumber = 2
        frmVideo2.TopMost = My.Settings.Video2TopMostForm

        ' Each player's first-screen controls go into this form's panels and its second-screen
        ' controls into frmVideo2. KCDG is given the owning window handle and the parent panel
        ' handle for each screen.
        Player1.picVideo1.Parent = panelVideo
        Player1.PPCDG1.Parent = panelCDG
        Player1.picVideo2.Parent = frmVideo2.panelVideo
        Player1.PPCDG2.Parent = frmVideo2.panelCDG
        Player1.KCDG1AppHandle = Me.Handle
        Player1.KCDG1ParentWindowHandle = panelCDG.Handle
        Player1.KCDG2AppHandle = frmVideo2.Handle
        Player1.KCDG2ParentWindowHandle = frmVideo2.panelCDG.Handle

        Player2.picVideo1.Parent = panelVideo
        Player2.PPCDG1.Parent = panelCDG
        Player2.picVideo2.Parent = frmVideo2.panelVideo
        Player2.PPCDG2.Parent = frmVideo2.panelCDG
        Player2.KCDG1AppHandle = Me.Handle
        Player2.KCDG1ParentWindowHandle = panelCDG.Handle
        Player2.KCDG2AppHandle = frmVideo2.Handle
        Player2.KCDG2ParentWindowHandle = frmVideo2.panelCDG.Handle

        ' Player1 starts as the main player; every handler below acts on PlayerMain, not on a
        ' fixed player.
        PlayerMain = Player1

        frmVideo2.panelCDG.Visible = False
        panelCDG.Visible = False

        ' The sync timer interval depends on the CDG engine: 5000 ms for KCDG and 50 ms for
        ' PowerPlayCDG. Any other engine value keeps the designer interval.
        Select Case PlayerMain.CDGengine
            Case CDGEngines.KCDG
                timerCDGSynch.Interval = 5000
            Case CDGEngines.PowerPlayCDG
                timerCDGSynch.Interval = 50
        End Select

        frmSplash.lblLoading.Text = "Restoring Settings..."
        frmSplash.lblLoading.Refresh()

        ' A missing background image file clears the stored path, so later loads skip the check.
        If System.IO.File.Exists(My.Settings.Video2BackgroundImagePath) Then
            frmVideo2.panelVideo.BackgroundImage = Image.FromFile(My.Settings.Video2BackgroundImagePath)
            If My.Settings.Video2BackgroundImageStretch Then
                frmVideo2.panelVideo.BackgroundImageLayout = ImageLayout.Stretch
            Else
                frmVideo2.panelVideo.BackgroundImageLayout = ImageLayout.Zoom
            End If
        Else
            My.Settings.Video2BackgroundImagePath = ""
        End If
        frmVideo2.panelVideo.BackColor = My.Settings.Video2BackgroundColor

        SetNSDColors()

        ' Any exception while applying the saved layout falls back to the default layout, so a
        ' corrupt layout cannot block start-up.
        Try
            MainScreenLayout()
        Catch ex As Exception
            RestoreDefaultLayout()
        End Try

        ToolTip1.Active = My.Settings.EnableTooltips

        Me.lblVolumeLevel.Text = My.Settings.Volume.ToString

        frmSplash.lblLoading.Text = "Reading Media Database..."
        frmSplash.lblLoading.Refresh()

        ' The media, singer and show data are read before the previous song is reloaded and before
        ' the data views and grids are built on them.
        ReadMediaData()

        frmSplash.lblLoading.Text = "Reading Singer Database..."
        frmSplash.lblLoading.Refresh()

        ReadSingerData()

        frmSplash.lblLoading.Text = "Reading Show Data..."
        frmSplash.lblLoading.Refresh()
        ReadShowData()

        frmSplash.lblLoading.Text = "Loading Player..."
        frmSplash.lblLoading.Refresh()
        LoadPreviousNowPlayingSong()

        frmSplash.lblLoading.Text = "Setting up secondary controls..."
        frmSplash.lblLoading.Refresh()

        SetSecondaryControlValues()

        SetupMediaCategoriesDropDown()

        SetupDataViews()

        LoadGrids()

        frmSplash.lblLoading.Text = "Restoring Grid Visibility..."
        frmSplash.lblLoading.Refresh()

        ' The category drop-down is shown only when the "show all categories" setting is off.
        cbCategories.Visible = Not My.Settings.mediaShowAllCategories
        ugMedia.Visible = True
        ugRotation.Visible = True
        ugPlaylist.Visible = True

        If My.Settings.KarmaFullScreen Then
            frmSplash.lblLoading.Text = "Going Full Screen..."
            frmSplash.lblLoading.Refresh()
            SetKarmaFullScreen(My.Settings.KarmaFullScreen)
            Application.DoEvents()
        End If

        frmSplash.lblLoading.Text = "Finalizing..."
        frmSplash.lblLoading.Refresh()

        Me.Text = Application.ProductName & "        Licensed to " & LicensedTo
        Me.lblKarmaLicensedTo.Text = Application.ProductName & "        Licensed to " & LicensedTo

        ' The window is not disabled in the designer, as Mono can't enable a main window again
        ' once it was created disabled; it is hidden while it loads anyway.
        Me.Enabled = True

        ' AppIsLoading is cleared only after the grids and full-screen state are set up.
        AppIsLoading = False

        frmVideo2.SetScrollerOnOrOff()

        ' The boot log is removed only here, after every phase succeeded; see the recovery check
        ' at the top of this handler.
        DeleteBootLog()

        frmSplash.lblLoading.Text = "Enjoy..."
        frmSplash.lblLoading.Refresh()
        frmSplash.FadeAway()

        ' A negative master volume is taken as no sound device. Otherwise the slider gets the
        ' negated value times 100, truncated: a master volume of 0.5 sets it to -50.
        If PlayerMain.MasterVolume < 0 Then
            MsgBox("No Windows Sound Device Detected." & vbNewLine & vbNewLine & "This product can not run without a Windows sound device. It is recommended that you install a Windows® compatible audio output device to correct the problem.", MsgBoxStyle.Information, "Hardware Communication Error")
        Else
            Me.usbMasterVolume.Value = Int(-PlayerMain.MasterVolume * 100)
            Me.ulMasterVolume.Text = "MV"
        End If

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.ConfirmAppExit Then
            ' Any answer other than Yes cancels the close before anything is saved.
            If MsgBox("Are you sure you wish to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmation") <> MsgBoxResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Files are closed before the unzip folders are cleared, so the players no longer hold the
        ' extracted files.
        Player1.CloseFile()
        Player2.CloseFile()
        PlayerTemp.CloseFile()

        ClearUnZipFolders()

        ' The volume label holds an integer from 0 to 10, which is stored as the start-up volume
        ' for the next run.
        My.Settings.Volume = CInt(lblVolumeLevel.Text)

        My.Settings.LastMediaCategoryIndex = cbCategories.SelectedRow.Index

        ' When reset-on-startup is set, all four video margins are zeroed before settings are
        ' saved.
        If My.Settings.Video2MarginResetOnStartup Then
            My.Settings.Video2MarginBottom = 0
            My.Settings.Video2MarginTop = 0
            My.Settings.Video2MarginLeft = 0
            My.Settings.Video2MarginRight = 0
        End If

        SaveGridColumns()

        SaveSplitterPercentages()

        ' Settings are saved before SaveData, so a failure in SaveData still leaves the settings
        ' stored.
        My.Settings.Save()

        SaveData()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' End stops the process at once, so the hidden or secondary forms do not keep the application
    ''' running.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Friend Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 to F12 call the matching button handlers with no sender or mouse arguments, so those
        ' handlers must not use them. When DrunkSafetyON is set, every function key except F2 does
        ' nothing.
        Select Case e.KeyCode
            Case Keys.F1
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdMute_Click(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F2
                ' F2 toggles the CDG display and is allowed even with DrunkSafetyON set.
                PlayerMain_CDG1_DoubleClicked()
                e.SuppressKeyPress = True
            Case Keys.F3
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdVolumeDown_MouseDown(Nothing, Nothing) 'Decrease the volume
                    e.SuppressKeyPress = True
                End If
            Case Keys.F4
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdVolumeUp_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F5
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdCDGTimingDown_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F6
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdCDGTimingUp_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F7
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdPlayFromStart_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F8
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdPlayPause_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F9
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdStop_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F10
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdFadeStop_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F11
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdNextSong_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.F12
                If My.Settings.DrunkSafetyON Then
                Else
                    cmdNextSinger_MouseDown(Nothing, Nothing)
                    e.SuppressKeyPress = True
                End If
            Case Keys.Escape
                ' Escape clears the search box if it has text. If it is already empty and a search
                ' was run before, the search is run again with the empty box.
                Select Case Me.txtSearch.Text
                    Case ""
                        If MediaSearchString <> "" Then
                            DoMediaSearch(True, True, My.Settings.SearchDiscIDsInSearches)
                        End If
                    Case Else
                        txtSearch.Text = ""
                End Select
            Case Keys.Enter
                ' Enter is left to the grids when one of them has focus; otherwise it runs a
                ' search if the box has text.
                If ugMedia.Focused = True Or ugRotation.Focused = True Or ugPlaylist.Focused = True Then
                    Exit Sub
                End If
                If Me.txtSearch.Text <> "" Then
                    DoMediaSearch(True, True, My.Settings.SearchDiscIDsInSearches)
                End If
            Case Keys.Back
                ' Backspace typed outside the search box deletes the box's last character and
                ' moves the caret to the end. When the box is focused, it edits the text itself.
                ' An empty box instead re-runs the last search, as Escape does.
                If Me.txtSearch.Text <> "" Then
                    If txtSearch.Focused = False Then
                        txtSearch.Text = Mid(Me.txtSearch.Text, 1, Me.txtSearch.Text.Length - 1)
                        txtSearch.Focus()
                        txtSearch.SelectionStart = txtSearch.Text.Length
                    End If
                Else
                    If MediaSearchString <> "" Then
                        DoMediaSearch(True, True, My.Settings.SearchDiscIDsInSearches)
                    End If
                End If
            ' Insert adds a singer to the rotation by hand.
            Case Keys.Insert
                ManuallyAddSingerToRotation()
        End Select
    End Sub

    Private Sub frmMain_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Typing anywhere else on the form sends focus to the search box. Letters, digits,
        ' punctuation and symbols are appended, so typing starts a search; other keys only move
        ' focus.
        If txtSearch.Focused = False Then
            'set focus
            txtSearch.Focus()
            'add text
            If Char.IsLetterOrDigit(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
                txtSearch.Text &= e.KeyChar
            End If
            txtSearch.SelectionStart = txtSearch.Text.Length
        End If
    End Sub

    Private Sub cmdMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenu.Click
        ' The menu opens directly below the menu button.
        cmMainMenu.Show(Me, New Point(0, cmdMenu.Height))
    End Sub

    Private Sub MenuMedia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMedia.Click
        ' The media form opens modeless; the other menu forms below open modally.
        frmMedia.Show(Me)
    End Sub

    Private Sub MenuSingers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSingers.Click
        frmSingers.ShowDialog(Me)
    End Sub

    Private Sub MenuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSettings.Click
        frmSettings.ShowDialog(Me)
    End Sub

    Private Sub MenuRemoteControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRemoteControl.Click
        frmRemoteMode.ShowDialog(Me)

        ' Cancelled is read after the dialog closes; remote mode is applied only if the dialog was
        ' not cancelled.
        If Cancelled Then
            Exit Sub
        End If

        SetRemoteMode()

    End Sub

    Private Sub menuFullScreenToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFullScreenToggle.Click

        ' The setting is toggled first, so the new full-screen state is both applied now and
        ' restored on the next load.
        My.Settings.KarmaFullScreen = Not My.Settings.KarmaFullScreen
        SetKarmaFullScreen(My.Settings.KarmaFullScreen)

    End Sub

    Private Sub MenuMP3Gdownloads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMP3Gdownloads.Click
        OpenWithDesktop("http://www.karaoke-vendor.example/Links_KaraokeDownloads.aspx")
    End Sub

    Private Sub MenuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelp.Click
        OpenWithDesktop(IO.Path.Combine(Application.StartupPath, "help", "index.htm"))
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        frmAbout.ShowDialog(Me)
    End Sub

    Private Sub MenuLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLicense.Click
        frmActivate.ShowDialog(Me)
        ' The title is refreshed because activation may change LicensedTo.
        Me.Text = Application.ProductName & "        Licensed to " & LicensedTo
    End Sub

    Private Sub menuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExit.Click
        Me.Close()
    End Sub

    Friend Sub lblCDGTimingLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCDGTimingLevel.Click

        ' CDG timing works only for MP3G karaoke files. A click resets the offset to 0 and
        ' re-syncs the graphics.
        If PlayerMain.FileType <> FileTypes.MP3Gkaraoke Then
            Exit Sub
        End If

        Me.lblCDGTimingLevel.Text = "0"
        PlayerMain.CDGTimingOffset = 0
        PlayerMain.SynchCDG()

    End Sub

    Friend Sub cmdCDGTimingDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdCDGTimingDown.MouseDown

        If PlayerMain.FileType <> FileTypes.MP3Gkaraoke Then
            Exit Sub
        End If

        ' The offset moves in 0.25 steps from -2 to +2. At -2 this exits; from -1.75 it goes to
        ' -2. The label text is both the display and the source of the current value.
        If CSng(Me.lblCDGTimingLevel.Text) <= -2 Then
            Exit Sub
        End If

        Me.lblCDGTimingLevel.Text = CSng(Me.lblCDGTimingLevel.Text) - 0.25
        PlayerMain.CDGTimingOffset = CSng(Me.lblCDGTimingLevel.Text)
        PlayerMain.SynchCDG()
    End Sub

    Friend Sub cmdCDGTimingUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdCDGTimingUp.MouseDown

        If PlayerMain.FileType <> FileTypes.MP3Gkaraoke Then
            Exit Sub
        End If

        ' Upper bound of the same range: from 1.75 a press gives 2, and the next press exits.
        If CSng(Me.lblCDGTimingLevel.Text) >= 2 Then
            Exit Sub
        End If

        Me.lblCDGTimingLevel.Text = CSng(Me.lblCDGTimingLevel.Text) + 0.25
        PlayerMain.CDGTimingOffset = CSng(Me.lblCDGTimingLevel.Text)
        PlayerMain.SynchCDG()
    End Sub

    Friend Sub lblPitchLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPitchLevel.Click
        ' Already at zero, so the reset is skipped.
        If Me.lblPitchLevel.Text = "0" Then
            Exit Sub
        End If
        Call SetPitch(0)
    End Sub

    Friend Sub cmdPitchDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPitchDown.MouseDown
        ' The check is strict, so pitch can reach -4: from -3 a press sets -4, and only then does
        ' this exit.
        If PlayerMain.Pitch < -3 Then
            Exit Sub
        End If

        Call SetPitch(PlayerMain.Pitch - 1)
    End Sub

    Friend Sub cmdPitchUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPitchUp.MouseDown

        ' Likewise pitch can reach +4: at 3 the check passes and sets 4.
        If PlayerMain.Pitch > 3 Then
            Exit Sub
        End If

        Call SetPitch(PlayerMain.Pitch + 1)
    End Sub

    ''' <summary>
    ''' The player is updated before the label, so DisplayPitch reads back the value the player now
    ''' holds.
    ''' </summary>
    Friend Sub SetPitch(ByVal Pitch As Single)
        PlayerMain.Pitch = Pitch
        DisplayPitch()
    End Sub

    Friend Sub DisplayPitch()
        Dim sngPitch As Single = PlayerMain.Pitch
        ' Zero shows as "0". A negative value already carries its minus sign, and a positive one
        ' gets "+" added: 2 shows as "+2", -1.5 as "-1.5".
        Select Case sngPitch
            Case 0
                lblPitchLevel.Text = "0"
            Case Is < 0
                lblPitchLevel.Text = sngPitch.ToString
            Case Is > 0
                lblPitchLevel.Text = "+" & sngPitch.ToString
        End Select
    End Sub

    Friend Sub cmdMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMute.Click
        ' In remote mode the command is forwarded and the mute toggle still runs locally, unlike
        ' the transport buttons.
        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdMute_Click")
        End If

        If Muted = False Then
            MuteVolume()
        Else
            UnMuteVolume()
        End If
    End Sub

    Friend Sub MuteVolume()

        ' Muting at volume 0 does nothing and leaves Muted False, so no zero level is saved to
        ' restore later.
        If Me.lblVolumeLevel.Text = "0" Then
            Exit Sub
        Else
            PreMutedVolumeLevel = Int(lblVolumeLevel.Text)
        End If

        SetVolume(0)
        Me.cmdMute.Appearance.BackColor2 = Color.Red
        Muted = True
    End Sub

    Friend Sub UnMuteVolume()
        ' The saved 0 to 10 level becomes a fraction: 7 restores SetVolume(0.7).
        SetVolume(PreMutedVolumeLevel / 10)
        Me.cmdMute.Appearance.BackColor2 = Color.Black
        Muted = False
    End Sub

    Friend Sub lblVolumeLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVolumeLevel.Click
        If RemoteMode = RemoteModes.Remote Then
            SendCommand("lblVolumeLevel_Click")
        End If

        ' Clicking the level sets full volume (1.0) and clears the mute look, since the volume is
        ' no longer zero.
        SetVolume(1)

        If Muted = True Then
            Me.cmdMute.Appearance.BackColor2 = Color.Black
            Muted = False
        End If
    End Sub

    Friend Sub cmdVolumeDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdVolumeDown.MouseDown

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdVolumeDown_MouseDown")
        End If

        If Me.lblVolumeLevel.Text = "0" Then
            Exit Sub
        End If

        ' The label level minus one, as a fraction: "7" gives SetVolume(0.6). At "0" the handler
        ' returns first, so the value never goes below zero.
        SetVolume((Int(Me.lblVolumeLevel.Text) - 1) / 10)
    End Sub

    Friend Sub cmdVolumeUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdVolumeUp.MouseDown

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdVolumeUp_MouseDown")
        End If

        ' At "10" this returns; from "9" it gives SetVolume(1.0). Raising the volume also ends a
        ' mute.
        If Me.lblVolumeLevel.Text = "10" Then
            Exit Sub
        End If

        SetVolume((Int(Me.lblVolumeLevel.Text) + 1) / 10)

        If Muted = True Then
            Me.cmdMute.Appearance.BackColor2 = Color.Black
            Muted = False
        End If
    End Sub

    Private Sub lblTime_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTime.MouseDown
        ' The setting is toggled, so the chosen elapsed or remaining display lasts across runs.
        My.Settings.ShowTimeRemaining = Not My.Settings.ShowTimeRemaining
        ShowSongTime()
    End Sub

    Private Sub ShowSongTime()
        If My.Settings.ShowTimeRemaining Then
            ' Remaining time gets a "- " prefix to tell it apart from elapsed time.
            Me.lblTime.Text = "- " & PlayerMain.TimeRemainingMS
        Else
            Me.lblTime.Text = PlayerMain.TimeElapsedMS
        End If
    End Sub

    Friend Sub cmdPlayFromStart_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPlayFromStart.MouseDown

        ' Nothing happens without a loaded song, even in remote mode, so no command is forwarded
        ' then.
        If PlayerMain.IsLoaded = False Then
            Exit Sub
        End If

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdPlayFromStart_MouseDown")
            Exit Sub
        End If

        ' A playing song is paused first, then restarted from position 0.
        If PlayerMain.IsPlaying Then
            PauseSong()
        End If

        'play from begining
        PlaySong(True, 0)
    End Sub

    Friend Sub cmdPlayPause_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPlayPause.MouseDown

        If PlayerMain.IsLoaded = False Then
            Exit Sub
        End If

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdPlayPause_MouseDown")
            Exit Sub
        End If

        ' Toggles: pauses if playing, otherwise resumes from the current position.
        If PlayerMain.IsPlaying Then
            PauseSong()
        Else
            PlaySong(False, 0)
        End If
    End Sub

    Friend Sub cmdStop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdStop.MouseDown
        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdStop_MouseDown")
            Exit Sub
        End If

        ' A plain stop still uses a short 0.3 fade.
        StopSong(0.3)
    End Sub

    Friend Sub cmdFadeStop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdFadeStop.MouseDown

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdFadeStop_MouseDown")
            Exit Sub
        End If

        ' A cross-fade time of 0 would give no fade, so a 3-second fade is used instead.
        If My.Settings.CrossFadeTime = 0 Then
            StopSong(3)
        Else
            StopSong(My.Settings.CrossFadeTime)
        End If
    End Sub

    Friend Sub cmdNextSong_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNextSong.MouseDown

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdNextSong_MouseDown")
            Exit Sub
        End If

        ' The button is disabled while the blocking call runs, so repeated presses are ignored
        ' until the next song has started.
        cmdNextSong.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        ' The next song starts using the configured cross-fade time.
        Call PlayNextSong(My.Settings.CrossFadeTime, True)
        cmdNextSong.Enabled = True

        Me.Cursor = Cursors.Default
    End Sub

    Friend Sub cmdNextSinger_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNextSinger.MouseDown

        If RemoteMode = RemoteModes.Remote Then
            SendCommand("cmdNextSinger_MouseDown")
            Exit Sub
        End If

        ' As with next song, the button is disabled while PlayNextSinger runs, so the singer
        ' cannot be advanced twice.
        cmdNextSinger.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        Call PlayNextSinger()
        cmdNextSinger.Enabled = True

        Me.Cursor = Cursors.Default
    End Sub

End Class
