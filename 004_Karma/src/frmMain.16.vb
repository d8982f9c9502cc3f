' Builds the scroller list of upcoming singers from the rotation grid, finds a singer's next song
' in the playlist grid, applies next-singers display colors from settings, and switches remote
' mode. AssemblyScrollerRotationList sets the shared ScrollerRotationList field before calling
' frmVideo2.AssembleScrollerText, so that call sees the new list. SetRemoteMode reloads data
' behind the splash form while jobs are paused, then sets up timerCommandsCheck. The timer's tick
' handler then polls CommandsCheck.
Imports Infragistics.Win.Misc
Imports Xceed.Zip

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Fields "

    ''' <summary>
    ''' Singer names joined by ", ", starting at the up-next row. It is empty when the rotation grid
    ''' has no rows.
    ''' </summary>
    Friend ScrollerRotationList As String

#End Region

#Region " Methods "

#Region " Scroller Text "

    Friend Sub AssemblyScrollerRotationList()

        Dim NumberOfSongsForSinger As Integer
        Dim RowIndex As Integer
        Dim SongsPerSinger As Integer
        Dim SingersToShow As Integer

        ' An empty rotation still refreshes the scroller, so old names do not stay on screen.
        If ugRotation.Rows.Count = 0 Then
            ScrollerRotationList = ""
            frmVideo2.AssembleScrollerText()
            Exit Sub
        End If

        ' If no row is flagged UpNext, the index stays 0 and the list starts at the first row.
        For RowIndex = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(RowIndex).Cells("UpNext").Value = True Then
                NumberOfSongsForSinger = RowIndex
                Exit For
            End If
        Next

        ScrollerRotationList = ugRotation.Rows(NumberOfSongsForSinger).Cells("Singer").Value

        SongsPerSinger = 1

        ' Zero means every singer, and larger values are capped at the row count. With 5 rows, a
        ' setting of 3 gives 3 names and a setting of 8 gives 5.
        If My.Settings.ScrollerNumberOfSingersToShow = 0 Then
            SingersToShow = ugRotation.Rows.Count
        ElseIf My.Settings.ScrollerNumberOfSingersToShow <= ugRotation.Rows.Count Then
            SingersToShow = My.Settings.ScrollerNumberOfSingersToShow
        Else
            SingersToShow = ugRotation.Rows.Count
        End If

        ' SongsPerSinger counts the names already added, so the up-next name counts as 1. The
        ' index wraps from the last row to row 0. With 4 rows, up-next at row 2 and 4 to show, the
        ' rows used are 2, 3, 0, 1.
        Do While SongsPerSinger < SingersToShow

            NumberOfSongsForSinger += 1

            If NumberOfSongsForSinger = ugRotation.Rows.Count Then
                NumberOfSongsForSinger = 0
            End If

            ScrollerRotationList += ", " & ugRotation.Rows(NumberOfSongsForSinger).Cells("Singer").Value

            SongsPerSinger += 1

        Loop

        frmVideo2.AssembleScrollerText()

    End Sub

#End Region

#Region " Next Singers Display "

    Friend Sub HideNextSingers()
        frmVideo2.HideNextSingers()
    End Sub

    ''' <summary>
    ''' Searches from the top and returns the Title of the first playlist row whose Singer matches.
    ''' It returns an empty string when no row matches.
    ''' </summary>
    Friend Function SingersNextSong(ByVal Singer As String) As String

        Dim RowIndex As Integer
        SingersNextSong = ""

        For RowIndex = 0 To (ugPlaylist.Rows.Count - 1)
            If ugPlaylist.Rows(RowIndex).Cells("Singer").Value = Singer Then
                SingersNextSong = ugPlaylist.Rows(RowIndex).Cells("Title").Value
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Both forms have the same label and panel names and get identical values, so the settings
    ''' form shows the same look as the video form.
    ''' </summary>
    Friend Sub SetNSDColors()

        With frmVideo2
            .lblComingUp.Appearance.ForeColor = My.Settings.NSDTitleForeColor
            .lblComingUp.Appearance.BackColor = My.Settings.NSDTitleBackColor
            .lblComingUp.Appearance.BackColor2 = My.Settings.NSDTitleBackColor2
            .tlpanelNextSingers.BackColor = My.Settings.NSDListBackColor

            .lblSinger1.ForeColor = My.Settings.NSDSingerForeColor
            .lblSinger2.ForeColor = My.Settings.NSDSingerForeColor
            .lblSinger3.ForeColor = My.Settings.NSDSingerForeColor
            .lblSinger4.ForeColor = My.Settings.NSDSingerForeColor

            .lblSong1.ForeColor = My.Settings.NSDSongTitleForeColor
            .lblSong2.ForeColor = My.Settings.NSDSongTitleForeColor
            .lblSong3.ForeColor = My.Settings.NSDSongTitleForeColor
            .lblSong4.ForeColor = My.Settings.NSDSongTitleForeColor
        End With

        With frmSettings
            .lblComingUp.Appearance.ForeColor = My.Settings.NSDTitleForeColor
            .lblComingUp.Appearance.BackColor = My.Settings.NSDTitleBackColor
            .lblComingUp.Appearance.BackColor2 = My.Settings.NSDTitleBackColor2
            .tlpanelNextSingers.BackColor = My.Settings.NSDListBackColor

            .lblSinger1.ForeColor = My.Settings.NSDSingerForeColor
            .lblSinger2.ForeColor = My.Settings.NSDSingerForeColor
            .lblSinger3.ForeColor = My.Settings.NSDSingerForeColor
            .lblSinger4.ForeColor = My.Settings.NSDSingerForeColor

            .lblSong1.ForeColor = My.Settings.NSDSongTitleForeColor
            .lblSong2.ForeColor = My.Settings.NSDSongTitleForeColor
            .lblSong3.ForeColor = My.Settings.NSDSongTitleForeColor
            .lblSong4.ForeColor = My.Settings.NSDSongTitleForeColor
        End With

    End Sub

#End Region

#Region " Remote Mode "

    Friend Sub SetRemoteMode()

        ' Jobs stay paused for the whole reload and are resumed only after the timer is set up.
        JobPause(True)

        frmSplash.Show()
        frmSplash.lblLoading.Text = "Loading Data..."
        frmSplash.lblLoading.Refresh()

        ' Folder paths are set before reading data, and the data views are built before the grids
        ' load.
        SetFolderPaths()
        ReadData()

        SetupMediaCategoriesDropDown()
        SetupDataViews()

        LoadGrids()
        LoadPreviousNowPlayingSong()
        ' As at the end of a start: the grids loaded, so the next start keeps the show data.
        DeleteBootLog()

        frmSplash.Hide()

        ' None stops polling and hides the overlay. Receiver polls every 250 ms without an
        ' overlay. Remote fills the form with lblRemoteControl on top and polls every 1000 ms.
        Select Case RemoteMode
            Case RemoteModes.None
                timerCommandsCheck.Enabled = False

                lblRemoteControl.Visible = False
            Case RemoteModes.Receiver
                lblRemoteControl.Visible = False

                timerCommandsCheck.Interval = 250
                timerCommandsCheck.Enabled = True
            Case RemoteModes.Remote
                lblRemoteControl.Dock = DockStyle.Fill
                lblRemoteControl.Visible = True
                lblRemoteControl.BringToFront()

                timerCommandsCheck.Interval = 1000
                timerCommandsCheck.Enabled = True
        End Select

        JobPause(False)

    End Sub

    ''' <summary>
    ''' Stopping the timer around CommandsCheck means the next interval counts from the end of the
    ''' check. Any other mode turns polling off at the first tick.
    ''' </summary>
    Private Sub timerCommandsCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCommandsCheck.Tick

        Select Case RemoteMode
            Case RemoteModes.Receiver
                timerCommandsCheck.Enabled = False
                CommandsCheck()
                timerCommandsCheck.Enabled = True
            Case RemoteModes.Remote
                timerCommandsCheck.Enabled = False
                CommandsCheck()
                timerCommandsCheck.Enabled = True
            Case Else
                timerCommandsCheck.Enabled = False
        End Select

    End Sub

#End Region

#End Region

End Class
