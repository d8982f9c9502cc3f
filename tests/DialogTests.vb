Imports Xunit
Imports Karma

''' <summary>The licence, media and playlist dialogs, as the main window opens them.</summary>
<Collection("Karma")>
Public Class DialogTests

    ''' <summary>
    ''' The shared, already started program from the collection fixture.
    ''' </summary>
    Private ReadOnly karmaProgram As KarmaProgram

    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
    End Sub

    <Fact>
    Public Sub AWrongLicenceKeyLeavesTrialModeAndNoKeyFile()
        ' The dialog is shown with the main window as owner, as the program opens it.
        Using dialog As New frmActivate
            dialog.Show(karmaProgram.Main)
            dialog.txtName.Text = "Somebody"
            ' This key does not match the name, so activation reports a mismatch in the status
            ' label.
            dialog.txtKey.Text = "1234567"
            dialog.cmdActivate.PerformClick()
            Assert.Contains("does not match", dialog.lblStatus.Text)
        End Using
        ' A failed activation leaves the licence state as it was and writes no key file.
        Assert.False(Licensed)
        Assert.Equal("Trial Mode", LicensedTo)
        Assert.False(IO.File.Exists(KeyFilePath))
    End Sub

    <Fact>
    Public Sub TheMediaDialogQueuesTheSongForTheChosenRotationSingerInTurnWithTheNumberTypedAndGivesTheCursorBack()
        Dim main As frmMain = karmaProgram.Main
        ' The file name follows the DiscID - Artist - Title pattern.
        Dim song As String = NewFolder() & "SC05 - Band - Queued.wav"
        ' Half a second of sound, so the queued row's Time must fall between 0.45 and 0.55
        ' seconds.
        WriteWav(song, 0.5)
        ds_Show.dtPlayList.Clear()
        ' "First" is up next and already has songs; "Queue Test" comes after it and has none yet.
        ds_Show.dtRotation.AdddtRotationRow(98, "First", 0, 0, True, "Up Next")
        ds_Show.dtRotation.AdddtRotationRow(99, "Queue Test", 0, 0, False, "")
        Try
            ' With two songs for "First", the expected order F1, Queued, F2 puts the new singer's
            ' song after one turn of the first singer, not at the end.
            QueueSong(main, "First", "/songs/F1.wav")
            QueueSong(main, "First", "/songs/F2.wav")
            ' SelectedSong is the record the dialog reads; every field is set so no value from an
            ' earlier test leaks in.
            SelectedSong.Path = song : SelectedSong.Title = "Queued" : SelectedSong.Artist = "Band" : SelectedSong.DiscID = "SC05"
            SelectedSong.Singer = "" : SelectedSong.Pitch = 0 : SelectedSong.Tempo = 0 : SelectedSong.StartPoint = 0 : SelectedSong.EndPoint = 0
            ' The main window opens the dialog under a wait cursor, as a double-click on a song does.
            main.Cursor = Cursors.WaitCursor
            Using dialog As New frmMediaObject
                dialog.Show(main)
                ' Opening the dialog sets the owner's cursor back to the default.
                Assert.Equal(Cursors.Default, main.Cursor)
                dialog.cbSinger.SelectedItem = "Queue Test"
                ' The pitch typed as text "2" must reach the row as the Single 2.0.
                dialog.nudPitch.Text = "2"
                dialog.cmdOK.PerformClick()
            End Using
            ' The cursor stays at the default after the dialog closes.
            Assert.Equal(Cursors.Default, main.Cursor)
            Assert.Equal({"F1", "Queued", "F2"}, ColumnValues(main.ugPlaylist, "Title"))
            Dim queued = ds_Show.dtPlayList.First(Function(r) r.Title = "Queued")
            Assert.Equal("Queue Test", queued.Singer)
            Assert.Equal(song, queued.Path)
            Assert.Equal(2.0F, queued.Pitch)
            Assert.InRange(queued.Time, 0.45, 0.55)
        Finally
            ' The shared playlist and rotation are emptied even when an assertion fails.
            ds_Show.dtPlayList.Clear()
            ds_Show.dtRotation.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub AnEditTypedInThePlaylistDialogReachesTheRow()
        Dim main As frmMain = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        ds_Show.dtPlayList.AdddtPlayListRow(1, "", "/songs/x.mp3", "X", "Y", "Z", 60, "01:00", False, 0, 0, 0, 0)
        Try
            ' Selecting the only row makes it the row the playlist dialog edits.
            main.ugPlaylist.Rows(0).Selected = True
            SelectedSong.Singer = "" : SelectedSong.Pitch = 0 : SelectedSong.Tempo = 0 : SelectedSong.AutoPlay = False
            SelectedSong.StartPoint = 0 : SelectedSong.EndPoint = 0
            Using dialog As New frmPlaylistObject
                dialog.Show(main)
                ' Values typed as text must reach the row as numbers: tempo -10 and end point
                ' 42.5.
                dialog.nudTempo.Text = "-10"
                dialog.nudEndPoint.Text = "42.5"
                dialog.chkAutoPlay.Checked = True
                dialog.cmdOK.PerformClick()
            End Using
            Dim row = ds_Show.dtPlayList(0)
            Assert.Equal(-10.0F, row.Tempo)
            Assert.Equal(42.5, row.EndPoint)
            Assert.True(row.AP)
        Finally
            ' The shared playlist is emptied even when an assertion fails.
            ds_Show.dtPlayList.Clear()
        End Try
    End Sub

End Class
