''' <summary>
''' Shows the song held in CurrentSong and lists every row of ds_Media.Media with the same title and
''' artist, sorted by disc ID, so another version can be played or a title or artist search can be
''' run on the main form. Load pauses the main form's jobs and Shown resumes them, so skinning,
''' label filling and grid binding all happen while jobs are paused. Searching, playing a row and
''' pressing Escape all end in cmdClose_Click. Pause and F1 to F12 are passed on to the main form's
''' key handler.
''' </summary>
Friend Class frmNowPlaying

    ''' <summary>
    ''' Filtered, sorted view over ds_Media.Media that is bound to ugMedia; ShowAllVersions replaces
    ''' it each time it runs.
    ''' </summary>
    Private dvOV As DataView

    Private Sub frmNowPlaying_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'pause frmMain jobs
        frmMain.JobPause(True)

        ApplySkin()

        ' The labels must be filled before ShowAllVersions runs, because its filter reads the
        ' label text rather than CurrentSong.
        lblTitle.Text = CurrentSong.Title
        lblArtist.Text = CurrentSong.Artist
        lblDiscID.Text = CurrentSong.DiscID
        lblSinger.Text = CurrentSong.Singer

        'apply font settings
        ugMedia.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = My.Settings.FontSizeGrids
        ugMedia.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = My.Settings.FontSizeGrids

        ShowAllVersions()

        Application.DoEvents()
    End Sub

    Private Sub frmNowPlaying_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ugMedia.Focus()

        'resume frmMain jobs
        frmMain.JobPause(False)
    End Sub

    ''' <summary>
    ''' Copies the skin colours in My.Settings onto the form, labels, buttons and grid; each
    ''' BackColor that is paired with a BackColor2 gives the two ends of a gradient.
    ''' </summary>
    Friend Sub ApplySkin()
        Me.BackColor = My.Settings.skinFormBackColor
        Me.ForeColor = My.Settings.skinLabelForeColor

        Me.ugMedia.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = My.Settings.skinFormBackColor

        Me.lblTitle.ForeColor = My.Settings.skinPlaylistRowForeColor
        Me.lblArtist.ForeColor = My.Settings.skinValueForeColor
        Me.lblDiscID.ForeColor = My.Settings.skinValueForeColor
        Me.lblSinger.ForeColor = My.Settings.skinRotationRowForeColor

        Me.ugMedia.DisplayLayout.Override.HeaderAppearance.BackColor = My.Settings.skinGradientBackColor
        Me.ugMedia.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
        Me.cmdClose.Appearance.BackColor = My.Settings.skinGradientBackColor
        Me.cmdSearchTitle.Appearance.BackColor = My.Settings.skinGradientBackColor
        Me.cmdSearchArtist.Appearance.BackColor = My.Settings.skinGradientBackColor

        Me.ugMedia.DisplayLayout.Override.HeaderAppearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.ugMedia.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.cmdClose.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.cmdSearchTitle.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.cmdSearchArtist.Appearance.BackColor2 = My.Settings.skinGradientBackColor2

        Me.ugMedia.DisplayLayout.ScrollBarLook.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.cmdClose.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.cmdSearchTitle.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.cmdSearchArtist.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor

        Me.ugMedia.DisplayLayout.Appearance.BackColor = My.Settings.skinFormBackColor
        Me.ugMedia.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor

        Me.ugMedia.DisplayLayout.Override.HeaderAppearance.ForeColor = My.Settings.skinGridHeaderForeColor
        Me.ugMedia.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinMediaRowForeColor
        Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance.ForeColor = My.Settings.skinSelectedRowForeColor
        Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance.BackColor = My.Settings.skinSelectedRowBackColor
        Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = My.Settings.skinSelectedRowBackColor2
    End Sub

    ''' <summary>
    ''' Puts the shown title into the main search box and runs DoMediaSearch with only its first
    ''' flag set; the artist handler below sets only the second flag instead.
    ''' </summary>
    Private Sub cmdSearchTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchTitle.Click
        frmMain.txtSearch.Text = Me.lblTitle.Text
        frmMain.DoMediaSearch(True, False, False)

        Me.cmdClose_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdSearchArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchArtist.Click
        frmMain.txtSearch.Text = Me.lblArtist.Text
        frmMain.DoMediaSearch(False, True, False)

        Me.cmdClose_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing the modal form keeps the form instance. Search, play and Escape all end here.
        Me.Close()
    End Sub

    Private Sub frmNowPlaying_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Escape closes the form, and Left and Right are swallowed so they have no effect
            ' here.
            Case Keys.Escape
                Me.cmdClose_Click(Nothing, Nothing)
            Case Keys.Left
                e.SuppressKeyPress = True
            Case Keys.Right
                e.SuppressKeyPress = True
            Case Else
                'route Pause, F1-F12 Function/Effect hotkey presses
                If e.KeyCode = Keys.Pause Or e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
                    'pass key event to parent
                    frmMain.frmMain_KeyDown(sender, e)

                    e.SuppressKeyPress = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Swaps playback to the selected version: jobs are paused, the current singer's last history
    ''' record is removed, any playing song is stopped, and the chosen row is loaded and played.
    ''' Sender and e are never read, which lets the Enter handler call this with Nothing.
    ''' </summary>
    Private Sub ugMedia_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugMedia.DoubleClickRow
        Me.Cursor = Cursors.WaitCursor

        frmMain.JobPause(True)

        frmMain.RemoveLastSingerHistoryRecordFromCurrentSinger()

        'stop any current playback
        If frmMain.PlayerMain.IsPlaying Then
            frmMain.StopSong(0)
        End If

        'load selected song
        CurrentSong.Path = CStr(ugMedia.Selected.Rows(0).Cells("Path").Value)
        CurrentSong.Title = CStr(ugMedia.Selected.Rows(0).Cells("Title").Value)
        CurrentSong.Artist = CStr(ugMedia.Selected.Rows(0).Cells("Artist").Value)
        CurrentSong.DiscID = CStr(ugMedia.Selected.Rows(0).Cells("DiscID").Value)
        ' Start and end points are reset to 0 instead of keeping the previous song's values, and
        ' Singer is left unchanged.
        CurrentSong.StartPoint = 0
        CurrentSong.EndPoint = 0
        frmMain.LoadSong()

        'start playback
        frmMain.PlaySong(False, 0)

        'update form
        Me.lblDiscID.Text = CurrentSong.DiscID

        Me.Cursor = Cursors.Default
        ' Jobs resume here before the form closes, not in Shown.
        frmMain.JobPause(False)

        Me.cmdClose_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Enter acts like a double-click on the active row; the key is suppressed even when no row is
    ''' active.
    ''' </summary>
    Private Sub ugMedia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugMedia.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If Me.ugMedia.ActiveRow IsNot Nothing Then
                    Me.ugMedia.ActiveRow.Selected = True

                    Me.ugMedia_DoubleClickRow(Nothing, Nothing)
                End If

                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub ShowAllVersions()
        ' Each label value goes through CleanSQLString before it is joined into the RowFilter, and
        ' CurrentRows leaves out deleted rows. For example, a title of Song A and an artist of
        ' Band B give a filter of the form Title=<cleaned Song A> AND Artist=<cleaned Band B>,
        ' sorted by DiscID.
        dvOV = New DataView( _
        ds_Media.Media, _
        "Title=" & modTextManipulation.CleanSQLString(Me.lblTitle.Text) & " AND " & _
        "Artist=" & modTextManipulation.CleanSQLString(Me.lblArtist.Text), _
        "DiscID", _
        DataViewRowState.CurrentRows)

        Me.ugMedia.DataSource = dvOV
        ' Hides the identity, title, artist, path and format columns, so DiscID and any other
        ' columns stay visible to tell the versions apart.
        Me.ugMedia.DisplayLayout.Bands(0).Columns("MFID").Hidden = True
        Me.ugMedia.DisplayLayout.Bands(0).Columns("Title").Hidden = True
        Me.ugMedia.DisplayLayout.Bands(0).Columns("Artist").Hidden = True
        Me.ugMedia.DisplayLayout.Bands(0).Columns("Path").Hidden = True
        Me.ugMedia.DisplayLayout.Bands(0).Columns("TitleFormat").Hidden = True

        ' The count includes the row of the song now playing, so three matches show "3 versions
        ' (double-click to play)".
        Me.lblVersions.Text = Me.ugMedia.Rows.Count.ToString() & " versions (double-click to play)"

        Me.ugMedia.Visible = True
    End Sub
End Class
