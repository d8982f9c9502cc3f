' Runs the karaoke show queue from the main form. Playlist row 0 is copied into CurrentSong and
' its path is checked, with a media-table lookup if the file is missing. The row is then removed
' and the song goes to LoadSong/PlaySong, or to a crossfade that swaps PlayerMain between Player1
' and Player2. Player event handlers update the meters and the CDG/video surfaces, and they
' auto-advance when the next row's AP cell is True. The rotation methods keep singer places, song
' counts and the up-next Status in step with the playlist, and many of them finish with
' SaveShowData.
Imports Privitra.LRMeters

Imports System.IO


Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, the handlers below call PlayerMain_CDG1_DoubleClicked to leave full screen. When
    ''' False, some handlers call it to enter full screen, so that call acts as a toggle.
    ''' </summary>
    Friend Video1FullScreen As Boolean
    ''' <summary>
    ''' CPUvalue, CPUvalueLast and PlayerMainTickCount smooth the CPU bar, which is refreshed every
    ''' fourth play-monitor tick.
    ''' </summary>
    Private CPUvalue As Integer
    Private CPUvalueLast As Integer
    Private PlayerMainTickCount As Integer

#Region " Playlist "


    ''' <summary>
    ''' Plays playlist row 0. CrossFadeTime matters only if something is already playing. Pass
    ''' AdvanceNextUp False to keep the current up-next singer.
    ''' </summary>
    Friend Sub PlayNextSong(Optional ByVal CrossFadeTime As Integer = 0, Optional ByVal AdvanceNextUp As Boolean = True)

        ' An empty playlist leaves CurrentSong and the players untouched.
        If ugPlaylist.Rows.Count = 0 Then Exit Sub

        If frmPlaylistObject.Visible = True Then
            frmPlaylistObject.cmdClose_Click(Nothing, Nothing)
        End If

        ' The earlier value is put back if the file check fails, and in that case row 0 is not
        ' deleted.
        Dim previousSong As SongStructure = CurrentSong
        CurrentSong.Path = ugPlaylist.Rows(0).Cells("Path").Value.ToString
        CurrentSong.Singer = ugPlaylist.Rows(0).Cells("Singer").Value.ToString
        CurrentSong.Title = ugPlaylist.Rows(0).Cells("Title").Value.ToString
        CurrentSong.Artist = ugPlaylist.Rows(0).Cells("Artist").Value.ToString
        CurrentSong.DiscID = ugPlaylist.Rows(0).Cells("DiscID").Value.ToString

        ' These cell values are assigned without explicit conversion, so the implicit conversions
        ' of the field types apply.
        CurrentSong.Pitch = ugPlaylist.Rows(0).Cells("Pitch").Value
        CurrentSong.Tempo = ugPlaylist.Rows(0).Cells("Tempo").Value
        CurrentSong.Time = ugPlaylist.Rows(0).Cells("Time").Value
        CurrentSong.TimeMS = ugPlaylist.Rows(0).Cells("TimeMS").Value
        CurrentSong.StartPoint = ugPlaylist.Rows(0).Cells("StartPoint").Value
        CurrentSong.EndPoint = ugPlaylist.Rows(0).Cells("EndPoint").Value

        ' SongObjectPathCheck takes the song ByRef and may replace CurrentSong.Path with a
        ' relocated file from the media table.
        If Not SongObjectPathCheck(CurrentSong) Then
            CurrentSong = previousSong
            MsgBox("Media File Not Found. Check if drive is connected.  If it is connected, its possible that the file has been renamed or deleted, or that the drive letter changed, in which case, you'll need to update the media folder to reflect this and then update the media database.", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Media Not Available")
            Exit Sub
        End If

        ' Disabling the monitor timer stops PlayerMain_MonitorTickDuringPlay from starting its own
        ' auto-advance while the queue is being changed.
        PlayerMain.timerMonitor.Enabled = False


        ' Delete(False) removes the row without a confirmation prompt.
        ugPlaylist.Rows(0).Delete(False)


        ' Filler media with an empty singer is not counted. Otherwise only the first rotation row
        ' with a matching name has its Sang count raised by one.
        If CurrentSong.Singer <> "" Then
            For RotationIndex = 0 To ugRotation.Rows.Count - 1
                If ugRotation.Rows(RotationIndex).Cells("Singer").Value = CurrentSong.Singer Then
                    ugRotation.Rows(RotationIndex).Cells("Sang").Value += 1
                    Exit For
                End If
            Next
        End If


        ' Places are renumbered after the delete, and then each singer's Qty is recounted against
        ' the shorter playlist.
        ReCalcPlayListPlaces()
        ReCalcSingerSongQuantities()

        If AdvanceNextUp Then AdvanceNextUpToNextSinger()


        ' A song already playing is faded out on the other player. Otherwise the song loads into
        ' the current PlayerMain and starts at once.
        If PlayerMain.IsPlaying Then
            CrossOverToNewCurrentSong(CrossFadeTime)
        Else
            If LoadSong() Then PlaySong(True)
        End If

    End Sub

    ''' <summary>
    ''' Jumps to the first playlist row that has a singer, skipping filler rows ahead of it, and
    ''' plays it with the configured crossfade.
    ''' </summary>
    Friend Sub PlayNextSinger()

        If ugPlaylist.Rows.Count = 0 Then Exit Sub

        For x = 0 To ugPlaylist.Rows.Count - 1
            If ugPlaylist.Rows(x).Cells("Singer").Value.ToString.Length > 0 Then
                ' A Place of 0.1 is lower than the whole-number places used elsewhere
                ' (AddToPlaylist appends at Count + 1). This ranks the row first when places are
                ' recalculated, before PlayNextSong reads row 0. Exit For makes sure only one row
                ' is promoted.
                ugPlaylist.Rows(x).Cells("Place").Value = 0.1
                ReCalcPlayListPlaces()
                PlayNextSong(My.Settings.CrossFadeTime)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' The old player fades out over CrossFadeTime while PlayerMain is switched to the other
    ''' player. The new song therefore loads on a separate player and the two can overlap.
    ''' </summary>
    Friend Sub CrossOverToNewCurrentSong(Optional ByVal CrossFadeTime As Integer = 0)

        PlayerMain.timerMonitor.Enabled = False
        PlayerMain.StopPlay(CrossFadeTime)

        ' PlayerNumber 1 switches to Player2, and any other number switches to Player1.
        If PlayerMain.PlayerNumber = 1 Then
            PlayerMain = Player2
        Else
            PlayerMain = Player1
        End If

        If LoadSong() Then PlaySong(True, CrossFadeTime)
    End Sub

    ''' <summary>
    ''' The label shows Vol times 10, so 0.8 shows 8. When nothing is loaded, only the label
    ''' changes.
    ''' </summary>
    Private Sub SetVolume(ByVal Vol As Single)

        lblVolumeLevel.Text = (Vol * 10).ToString

        If PlayerMain.IsLoaded Then
            ' Filler songs with no singer are scaled by the FillerVolume percentage. For example,
            ' Vol 0.8 with FillerVolume 50 gives 0.8 × 0.5 = 0.4. OriginalVolume is kept equal to
            ' ChannelVolume.
            If CurrentSong.Singer = "" Then
                Dim fillerVolMultiplier As Single = My.Settings.FillerVolume / 100
                PlayerMain.ChannelVolume = Vol * fillerVolMultiplier
                PlayerMain.OriginalVolume = Vol * fillerVolMultiplier
            Else
                PlayerMain.ChannelVolume = Vol
                PlayerMain.OriginalVolume = Vol
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns off the level meter and empties the CPU bar. It is used when playback pauses or stops.
    ''' </summary>
    Friend Sub ZeroMeters()
        LRMeterMain.MeterEnabled = False
        progressCPU.Value = 0
    End Sub

    ''' <summary>
    ''' Returns True when SONG.Path exists. If it does not, the method searches ds_Media.Media for
    ''' the same Artist, Title and DiscID and writes the first usable match back into SONG.Path. An
    ''' empty path returns False at once.
    ''' </summary>
    Friend Function SongObjectPathCheck(ByRef SONG As SongStructure) As Boolean

        If SONG.Path = "" Then Return False
        If Not File.Exists(SONG.Path) Then
            'go into database and check if path has changed due to network reassignments
            Dim where As String
            ' An empty DiscID is matched against rows whose DiscID is a single space.
            If SONG.DiscID = "" Then
                where = "Artist = " & CleanSQLString(SONG.Artist) & " AND " & _
                "Title = " & CleanSQLString(SONG.Title) & " AND " & _
                "DiscID = ' '"
            Else
                where = "Artist = " & CleanSQLString(SONG.Artist) & " AND " & _
                "Title = " & CleanSQLString(SONG.Title) & " AND " & _
                "DiscID = " & CleanSQLString(SONG.DiscID)
            End If

            ' The filter string becomes the DataView's RowFilter. Only current rows are searched,
            ' with no sort.
            Dim selectedRows As New DataView(ds_Media.Media, where, Nothing, DataViewRowState.CurrentRows)
            If selectedRows.Count = 0 Then Return False

            For y = 1 To selectedRows.Count
                ' A match must end with the same last three characters as the old path; for
                ' example, "song.zip" gives "zip". The candidate file must also exist on disk.
                Dim extension As String = SONG.Path.Substring(SONG.Path.Length - 3, 3)
                If selectedRows(y - 1).Item("Path").ToString.EndsWith(extension) AndAlso _
                File.Exists(selectedRows(y - 1).Item("Path").ToString) Then
                    SONG.Path = selectedRows(y - 1).Item("Path").ToString
                    Return True
                End If
            Next
            ' If no candidate qualifies, the method returns False and SONG.Path is left as it was.
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Replaces the single-row dtNowPlaying table with CurrentSong and persists it, so
    ''' LoadPreviousNowPlayingSong can restore it later.
    ''' </summary>
    Private Sub SaveNowPlayingSong()
        ds_Show.dtNowPlaying.Clear()
        With CurrentSong
            ds_Show.dtNowPlaying.AdddtNowPlayingRow(.Singer, .Path, .Title, .Artist, .DiscID, .Time, .TimeMS, .Pitch, .Tempo, .StartPoint, .EndPoint)
        End With
        SaveData()
    End Sub

    ''' <summary>
    ''' Restores the song saved by SaveNowPlayingSong. It does nothing if no row was saved or if the
    ''' saved file no longer exists.
    ''' </summary>
    Private Sub LoadPreviousNowPlayingSong()

        If ds_Show.dtNowPlaying.Rows.Count = 0 Then Exit Sub
        If Not FileIO.FileSystem.FileExists(ds_Show.dtNowPlaying.Rows(0)("Path")) Then Exit Sub
        With CurrentSong
            .Path = ds_Show.dtNowPlaying.Rows(0)("Path")
            .Singer = ds_Show.dtNowPlaying.Rows(0)("Singer")
            .Title = ds_Show.dtNowPlaying.Rows(0)("Title")
            .Artist = ds_Show.dtNowPlaying.Rows(0)("Artist")
            .DiscID = ds_Show.dtNowPlaying.Rows(0)("DiscID")
            .Pitch = ds_Show.dtNowPlaying.Rows(0)("Pitch")
            .Tempo = ds_Show.dtNowPlaying.Rows(0)("Tempo")
            .Time = ds_Show.dtNowPlaying.Rows(0)("Time")
            .TimeMS = ds_Show.dtNowPlaying.Rows(0)("TimeMS")
            .StartPoint = ds_Show.dtNowPlaying.Rows(0)("StartPoint")
            .EndPoint = ds_Show.dtNowPlaying.Rows(0)("EndPoint")
        End With

        ' Outside remote mode, the song is loaded and positioned at its StartPoint but not
        ' started.
        If RemoteMode <> RemoteModes.Remote Then
            LoadSong()
            PlayerMain.PositionInSeconds = CurrentSong.StartPoint
            ShowPosition()
            ShowSongTime()
        End If

    End Sub

    Friend Sub ShowPlaylist()

        SaveShowData()
        UpdatePlaylistTimeTotals()

    End Sub

#End Region


#Region " clsLSPlayer Handlers "

    ''' <summary>
    ''' Runs on each play-monitor tick. It refreshes the position and time display, and it handles
    ''' the CPU bar and the crossfade trigger.
    ''' </summary>
    Private Sub PlayerMain_MonitorTickDuringPlay() Handles PlayerMain.MonitorTickDuringPlay
        ShowPosition()
        ShowSongTime()
        PlayerMainTickCount += 1

        ' Every fourth tick, the bar shows the average of its previous value and a new reading;
        ' for example, 30 and 50 give 40. Int truncates the counter value. If the assignment
        ' throws, the bar is set to 0.
        If PlayerMainTickCount = 4 Then
            CPUvalueLast = progressCPU.Value
            CPUvalue = Int(PerformanceCounter1.NextValue)
            Try
                progressCPU.Value = (CPUvalue + CPUvalueLast) / 2
            Catch ex As Exception
                progressCPU.Value = 0
            End Try
            PlayerMainTickCount = 0
        End If

        ' Once the remaining time falls within the crossfade window, an AP-flagged next row is
        ' crossfaded in. Exit Sub follows because PlayerMain now refers to the other player.
        If PlayerMain.TimeRemaining <= My.Settings.CrossFadeTime Then
            If ugPlaylist.Rows.Count > 0 AndAlso ugPlaylist.Rows(0).Cells("AP").Value = True Then
                PlayNextSong(My.Settings.CrossFadeTime)
                Exit Sub
            End If
            ' With no autoplay, a song that has a nonzero EndPoint is faded out, unless a fade-out
            ' timer is already running.
            If PlayerMain.EndPoint <> 0 And Not PlayerMain.timerFadeOut.Enabled Then PlayerMain.StopPlay(My.Settings.CrossFadeTime)
        End If

    End Sub

    ''' <summary>
    ''' Sets up the display for the kind of file that started. The CDG sync timer runs only for MP3G
    ''' karaoke files.
    ''' </summary>
    Private Sub PlayerMain_PlayingStarted() Handles PlayerMain.PlayingStarted

        LRMeterMain.MeterEnabled = My.Settings.LRMetersEnabled
        timerCDGSynch.Enabled = PlayerMain.FileType = FileTypes.MP3Gkaraoke

        Select Case PlayerMain.FileType
            Case FileTypes.AudioOnly
                frmVideo2.panelCDG.Visible = False
                panelCDG.Visible = False
                PlayerMain.picVideo1.Visible = False
                PlayerMain.picVideo2.Visible = False
                ' Audio-only files hide every video and CDG surface and drop out of full screen.
                If Video1FullScreen Then PlayerMain_CDG1_DoubleClicked()
            Case FileTypes.MP3Gkaraoke
                frmVideo2.panelCDG.Visible = True
                panelCDG.Visible = True
                PlayerMain.picVideo1.Visible = False
                PlayerMain.picVideo2.Visible = False

                ' CDGengine 1 brings both PPCDG controls to the front, and engine 2 hides them.
                Select Case PlayerMain.CDGengine
                    Case 1
                        PlayerMain.PPCDG1.BringToFront()
                        PlayerMain.PPCDG2.BringToFront()
                    Case 2
                        PlayerMain.PPCDG1.Visible = False
                        PlayerMain.PPCDG2.Visible = False
                End Select

                ' Full screen is entered automatically only if the matching setting is on and the
                ' form is not already full screen.
                If My.Settings.AutoFullScreenVideo1onKaraoke And Not Video1FullScreen Then PlayerMain_CDG1_DoubleClicked()
            Case FileTypes.Video
                frmVideo2.panelCDG.Visible = False
                panelCDG.Visible = False
                PlayerMain.picVideo1.Visible = True
                PlayerMain.picVideo2.Visible = True
                PlayerMain.picVideo1.BringToFront()
                PlayerMain.picVideo2.BringToFront()
                ' Both video outputs, index 0 and index 1, are resized after the picture boxes are
                ' shown.
                PlayerMain.VideoResize(0)
                PlayerMain.VideoResize(1)
                If My.Settings.AutoFullScreenVideo1onVideo And Not Video1FullScreen Then PlayerMain_CDG1_DoubleClicked()
        End Select

        ShowNextSingers()


    End Sub

    ''' <summary>
    ''' A pause leaves full screen, stops the meter and CDG sync, and zeroes the meters. The CDG
    ''' panels stay visible.
    ''' </summary>
    Private Sub PlayerMain_PlayingPaused() Handles PlayerMain.PlayingPaused
        If Video1FullScreen Then PlayerMain_CDG1_DoubleClicked()
        LRMeterMain.MeterEnabled = False
        timerCDGSynch.Enabled = False
        ShowPosition()
        ZeroMeters()
    End Sub

    ''' <summary>
    ''' Same as a pause, but the CDG panels are also hidden and the next-singers display is
    ''' refreshed.
    ''' </summary>
    Private Sub PlayerMain_PlayingStopped() Handles PlayerMain.PlayingStopped
        If Video1FullScreen Then PlayerMain_CDG1_DoubleClicked()
        LRMeterMain.MeterEnabled = False
        timerCDGSynch.Enabled = False
        ShowPosition()
        ZeroMeters()

        frmVideo2.panelCDG.Visible = False
        panelCDG.Visible = False
        ShowNextSingers()
    End Sub

    ''' <summary>
    ''' If the next row is marked AP, it plays with no crossfade and the up-next singer advances.
    ''' This also handles songs that end without the tick handler's crossfade.
    ''' </summary>
    Private Sub PlayerMain_PlayingReachedEnd() Handles PlayerMain.PlayingReachedEnd
        If Video1FullScreen Then PlayerMain_CDG1_DoubleClicked()
        If ugPlaylist.Rows.Count > 0 AndAlso ugPlaylist.Rows(0).Cells("AP").Value = True Then
            PlayNextSong(, True)
            Exit Sub
        End If
    End Sub

#End Region


#Region " Rotation "


#Region " Rotation Showing/Display "

    Friend Sub ShowRotation()
        SaveShowData()
        ' The header count comes from dvRotation, not from the grid's row count.
        ulRotationPanel.Text = "Rotation (" & dvRotation.Count.ToString & ")"
    End Sub

    ''' <summary>
    ''' Renumbers Place from 1 to n in the grid's current row order. An empty rotation only
    ''' refreshes the header.
    ''' </summary>
    Friend Sub ReCalcRotationPlaces()

        If ugRotation.Rows.Count = 0 Then
            ShowRotation()
            Exit Sub
        End If

        ugRotation.UpdateData()
        ' OnUpdate holds back commits while every Place cell is written. The second UpdateData
        ' commits them all, and then the normal OnRowChangeOrLostFocus mode is restored.
        ugRotation.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate

        For misc = 0 To ugRotation.Rows.Count - 1
            ugRotation.Rows(misc).Cells("Place").Value = misc + 1
        Next

        ugRotation.UpdateData()
        ugRotation.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        ShowRotation()
    End Sub

    ''' <summary>
    ''' Sets each rotation row's Qty to the number of dtPlayList rows with that singer; for example,
    ''' two rows for one singer give Qty 2. The grid row count is only used to skip the scan when
    ''' the playlist is empty.
    ''' </summary>
    Friend Sub ReCalcSingerSongQuantities()

        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each r In ugRotation.Rows
            Dim cnt As Integer = 0
            If ugPlaylist.Rows.Count > 0 Then
                For x = ds_Show.dtPlayList.Rows.Count - 1 To 0 Step -1
                    Dim playlistrow As dsShow.dtPlayListRow = ds_Show.dtPlayList.Rows(x)
                    If playlistrow.Singer = r.Cells("Singer").Value Then
                        cnt += 1
                    End If
                Next
            End If

            r.Cells("Qty").Value = cnt
        Next

        SaveShowData()

    End Sub


#End Region


#Region " Add Rows to Rotation and Playlist "


    ''' <summary>
    ''' SelectedSinger is cleared before the dialog opens, so cancelling leaves it empty and the
    ''' method exits. In trial mode the rotation is capped at three singers. A duplicate name is
    ''' reported to the user.
    ''' </summary>
    Friend Sub ManuallyAddSingerToRotation()
        SelectedSinger = ""

        Dim SelectSinger As New frmAddSelectSinger
        SelectSinger.ShowDialog(Me)

        If SelectedSinger = "" Then Exit Sub
        If Not Licensed And ugRotation.Rows.Count >= 3 Then
            MsgBox("You are limited to " & (3).ToString & " singers in the rotation while in trial mode.  Please activate the software with a valid license to unlock this limit.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Trial limit reached")
            Exit Sub
        End If

        For Each dt_row As DataRow In ds_Show.dtRotation
            If dt_row("Singer") = SelectedSinger Then
                MsgBox("Singer already in rotation.", MsgBoxStyle.Exclamation, "Row Exists")
                Exit Sub
            End If
        Next

        AddSingerToRotation(SelectedSinger)
    End Sub

    ''' <summary>
    ''' Silently ignores a name already in the rotation. A singer new to dtSingers gets a record
    ''' whose history tracking follows the TrackNewSingerHistory setting. The new rotation row gets
    ''' Place = Count + 1.
    ''' </summary>
    Friend Sub AddSingerToRotation(ByVal SingerName As String)

        Dim found As Boolean = False
        For Each dt_row As DataRow In ds_Show.dtRotation
            If dt_row("Singer") = SingerName Then
                found = True
                Exit For
            End If
        Next
        If found Then Exit Sub

        If ds_Main.dtSingers.FindBySinger(SingerName) Is Nothing Then
            ds_Main.dtSingers.AdddtSingersRow(SingerName, "", "", "", My.Settings.TrackNewSingerHistory)
        End If
        ds_Show.dtRotation.AdddtRotationRow(ds_Show.dtRotation.Rows.Count + 1, SingerName, 0, 0, False, "")

        ShowRotation()

        ' The first singer added triggers FindNextUp, so an up-next singer is chosen.
        If ugRotation.Rows.Count = 1 Then FindNextUp()

        SaveShowData()
        ShowNextSingers()
    End Sub

    ''' <summary>
    ''' In trial mode the playlist is capped at three rows. The AP flag follows the two auto-play
    ''' settings; for example, a song with a singer gets AP True only if AutoPlaySingerAssignedMedia
    ''' is on.
    ''' </summary>
    Friend Sub AddToPlaylist(ByVal Path As String, ByVal Title As String, ByVal Artist As String, ByVal DiscID As String, ByVal Pitch As Single, ByVal Tempo As Single, ByVal StartPoint As Double, ByVal EndPoint As Double, Optional ByVal Singer As String = "", Optional ByVal Place As Double = 0)

        If Not Licensed And ugPlaylist.Rows.Count >= 3 Then
            MsgBox("You are limited to " & (3).ToString & " items in the playlist while in TRIAL MODE.  Please activate the software with a valid license to unlock this limit.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Trial limit reached")
            Exit Sub
        End If

        Dim autoplay As Boolean = (My.Settings.AutoPlaySingerlessMedia And Singer = "") Or (My.Settings.AutoPlaySingerAssignedMedia And Singer <> "")
        Dim temptime As Double = 0
        Dim temptimeMS As String = ""

        ' Outside remote mode, PlayerTemp opens the file to read its length. In remote mode the
        ' time stays 0 and TimeLengthMS stays empty. A file that fails to open is not added.
        If RemoteMode <> RemoteModes.Remote Then
            Try
                PlayerTemp.OpenFile(Path)
                temptime = PlayerTemp.TimeLength
                temptimeMS = PlayerTemp.TimeLengthMS
            Catch ex As Exception
                MsgBox("There was a problem opening the file" & vbCrLf & vbCrLf & Path & vbCrLf & vbCrLf & "If the file is zipped, it may be using a newer compression scheme that is not yet supported.  Unzipping the file and rezipping it(using windows) should fix the problem.  If it is not a zip file, then there is most likely something wrong with it and it should be discarded if a replacement can be found.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Unable to Open")
                Exit Sub
            End Try
        End If

        ' A Place of 0 appends the row at Count + 1. Any other value is kept and then normalised
        ' by ReCalcPlayListPlaces.
        If Place = 0 Then Place = ugPlaylist.Rows.Count + 1
        ds_Show.dtPlayList.AdddtPlayListRow(Place, Singer, Path, Title, Artist, DiscID, temptime, temptimeMS, autoplay, Pitch, Tempo, StartPoint, EndPoint)

        ReCalcPlayListPlaces()
        If Singer <> "" Then ReCalcSingerSongQuantities()

    End Sub

    ''' <summary>
    ''' Unlike AddToPlaylist, this skips the trial cap and the remote-mode check. It also does not
    ''' recalculate places or singer quantities.
    ''' </summary>
    Friend Sub AddBatchSingleToPlaylist(ByVal Path As String, ByVal Title As String, ByVal Artist As String, ByVal DiscID As String, ByVal Pitch As Single, ByVal Tempo As Single, ByVal StartPoint As Double, ByVal EndPoint As Double, Optional ByVal Singer As String = "", Optional ByVal Place As Double = 0)

        'bypasses the limited to 3 licensing because fo batch inserts for show designer

        Dim autoplay As Boolean = (My.Settings.AutoPlaySingerlessMedia And Singer = "") Or (My.Settings.AutoPlaySingerAssignedMedia And Singer <> "")

        Try
            PlayerTemp.OpenFile(Path)
        Catch ex As Exception
            MsgBox("There was a problem opening the file" & vbCrLf & vbCrLf & Path & vbCrLf & vbCrLf & "If the file is zipped, it may be using a newer compression scheme that is not yet supported.  Unzipping the file and rezipping it(using windows) should fix the problem.  If it is not a zip file, then there is most likely something wrong with it and it should be discarded if a replacement can be found.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Unable to Open")
            Exit Sub
        End Try

        If Place = 0 Then Place = ugPlaylist.Rows.Count + 1
        ds_Show.dtPlayList.AdddtPlayListRow(Place, Singer, Path, Title, Artist, DiscID, PlayerTemp.TimeLength, PlayerTemp.TimeLengthMS, autoplay, Pitch, Tempo, StartPoint, EndPoint)

    End Sub

#End Region

#Region " Delete Rows "

    ''' <summary>
    ''' After deleting without prompts, it commits the grid, renumbers, recounts quantities and
    ''' updates from the rotation, in that order.
    ''' </summary>
    Friend Sub DeleteSelectedRowsFromPlayList()
        If ugPlaylist.Selected.Rows.Count = 0 Then Exit Sub
        ugPlaylist.DeleteSelectedRows(False)
        ugPlaylist.UpdateData()
        ReCalcPlayListPlaces()
        ReCalcSingerSongQuantities()
        UpdatePlaylistFromRotationChange()
    End Sub


    ''' <summary>
    ''' First removes every playlist row belonging to each selected singer. It walks backward so
    ''' deletions do not shift the rows still to be checked.
    ''' </summary>
    Friend Sub DeleteSelectedSingersFromRotation()

        If ugRotation.Selected.Rows.Count = 0 Then Exit Sub
        'remove from playlist
        For rr = 0 To ugRotation.Selected.Rows.Count - 1
            If ugPlaylist.Rows.Count > 0 Then
                For x = ugPlaylist.Rows.Count - 1 To 0 Step -1
                    If ugPlaylist.Rows(x).Cells("Singer").Value = ugRotation.Selected.Rows(rr).Cells("Singer").Value Then
                        ugPlaylist.Rows(x).Delete(False)
                    End If
                Next
            End If
        Next

        ReCalcPlayListPlaces()


        Dim Index As Integer = PlaceOfUpNext() - 1
        Dim UpNextRemovedOK As Boolean = False
        Dim UpNextRemovedButTheresNoOneElseLeft As Boolean = False

        ' If the up-next singer is being removed, the first unselected singer at or after that
        ' position becomes next. If there is none, the choice waits until after deletion.
        If ugRotation.Rows(Index).Selected Then
            'find next singer
            For x = Index To ugRotation.Rows.Count - 1
                If Not ugRotation.Rows(x).Selected Then
                    MarkSingerAsNext(ugRotation.Rows(x).Cells("Singer").Value)
                    UpNextRemovedOK = True
                    Exit For
                End If
            Next

            If Not UpNextRemovedOK Then UpNextRemovedButTheresNoOneElseLeft = True
        End If

        'delete from rotation
        For x = ugRotation.Selected.Rows.Count - 1 To 0 Step -1
            ugRotation.Selected.Rows(x).Delete(False)
        Next


        ReCalcRotationPlaces()

        'get new upnext singer if necessary
        If UpNextRemovedButTheresNoOneElseLeft And ugRotation.Rows.Count > 0 Then MarkSingerAsNext(ugRotation.Rows(0).Cells("Singer").Value)

        UpdatePlaylistFromRotationChange()

        SaveShowData()
        ShowNextSingers()

    End Sub

    ''' <summary>
    ''' Returns the 1-based position of the first rotation row with a non-empty Status, or 0 if
    ''' there is none; for example, the Status values "", "Next", "" give 2.
    ''' </summary>
    Friend Function PlaceOfUpNext() As Integer

        If ugRotation.Rows.Count = 0 Then Return 0

        For x = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(x).Cells("Status").Value.ToString <> "" Then
                Return x + 1
            End If
        Next

        Return 0

    End Function

#End Region

#End Region


End Class
