Imports Xunit
Imports Karma

''' <summary>The playlist jobs, through the main window's handlers.</summary>
<Collection("Karma")>
Public Class PlaylistTests
    Implements IDisposable

    ''' <summary>
    ''' The one main window shared by every test in the "Karma" collection, so a test sees whatever
    ''' state the previous test left behind unless the constructor and Dispose reset it.
    ''' </summary>
    Private ReadOnly main As frmMain

    ''' <summary>
    ''' Both show tables are emptied before each test, so the playlist and rotation start empty
    ''' whichever test ran before in the shared window.
    ''' </summary>
    Public Sub New(ByVal karmaProgram As KarmaProgram)
        main = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
    End Sub

    ''' <summary>
    ''' The tables are emptied again and ShowRotation is called so the rotation grid matches the
    ''' empty table before the next test builds on the same window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        main.ShowRotation()
    End Sub

    ''' <summary>
    ''' Reads the Title column from the grid rather than the table, so assertions check the order
    ''' the user sees.
    ''' </summary>
    Private Function Titles() As String()
        Return ColumnValues(main.ugPlaylist, "Title")
    End Function

    Private Function Singers() As String()
        Return ColumnValues(main.ugPlaylist, "Singer")
    End Function

    ''' <summary>
    ''' Appends a row whose place is the current row count plus one (a third row gets 3), with a
    ''' 60-second length shown as "01:00"; an empty singer makes it a DJ song. ReCalcPlayListPlaces
    ''' then renumbers the entries and refreshes the grid.
    ''' </summary>
    Private Sub Queue(ByVal singer As String, ByVal title As String)
        ds_Show.dtPlayList.AdddtPlayListRow(ds_Show.dtPlayList.Rows.Count + 1, singer, "/songs/" & title & ".mp3", title, "", "", 60, "01:00", False, 0, 0, 0, 0)
        main.ReCalcPlayListPlaces()
    End Sub

    ''' <summary>
    ''' Writes a 0.4-second WAV and makes it the only media row. It turns on showing all categories
    ''' so the search is not filtered by category, runs an empty search and selects the first
    ''' result. CurrentDrag is set to a media item, so a later DropOn is treated as a drag from the
    ''' media grid.
    ''' </summary>
    Private Function MediaSong(ByVal title As String) As String
        Dim path As String = NewFolder() & title & ".wav"
        WriteWav(path, 0.4)
        ds_Media.Media.Clear()
        Dim row = ds_Media.Media.NewMediaRow()
        row.MFID = 1 : row.Path = path : row.Artist = "Band" : row.Title = title : row.DiscID = "D1" : row.MediaCategory = "Karaoke" : row.TitleFormat = 0
        ds_Media.Media.AddMediaRow(row)
        Karma.My.MySettings.Default.mediaShowAllCategories = True
        main.txtSearch.Text = ""
        main.DoMediaSearch(True, True, False)
        main.ugMedia.Rows(0).Selected = True
        CurrentDrag = modEnums.DragObjects.MediaItem
        Return path
    End Function

    ''' <summary>
    ''' A drop on row 0 puts the song before that row. Its Time lies between 0.35 and 0.45, which is
    ''' the measured length of the 0.4-second file in seconds, not a fixed 60. A drop on row -1,
    ''' below all rows, appends at the end; "Last" arrives even with empty drag data, so the song
    ''' comes from the selected media row.
    ''' </summary>
    <Fact>
    Public Sub MediaDroppedOnThePlaylistGoesBeforeTheRowOrToTheEndWithItsLength()
        Queue("", "First")
        Dim path As String = MediaSong("Dropped")
        DropOn(main.ugPlaylist, 0, path)
        Assert.Equal({"Dropped", "First"}, Titles())
        Assert.InRange(CDbl(main.ugPlaylist.Rows(0).Cells("Time").Value), 0.35, 0.45)
        MediaSong("Last")
        DropOn(main.ugPlaylist, -1, "")
        Assert.Equal({"Dropped", "First", "Last"}, Titles())
    End Sub

    ''' <summary>
    ''' Dropping on Ann's rotation row queues the song under her name, and her Qty cell counts it as
    ''' 1.
    ''' </summary>
    <Fact>
    Public Sub MediaDroppedOnARotationSingerIsQueuedForThem()
        main.AddSingerToRotation("Ann")
        MediaSong("Hers")
        DropOn(main.ugRotation, 0, "")
        Assert.Equal({"Ann"}, Singers())
        Assert.Equal(1, CInt(main.ugRotation.Rows(0).Cells("Qty").Value))
    End Sub

    ''' <summary>
    ''' The drag data "1" is the place of the playlist entry being dragged. A drop on Ann assigns
    ''' the song to her, and a second drop on blank rotation space (row -1) clears the singer again.
    ''' </summary>
    <Fact>
    Public Sub APlaylistSongDroppedOnASingerIsTheirsAndOnBlankRotationIsNobodys()
        main.AddSingerToRotation("Ann")
        Queue("", "Song")
        main.ugPlaylist.Rows(0).Selected = True
        CurrentDrag = modEnums.DragObjects.PlayListItem
        DropOn(main.ugRotation, 0, "1")
        Assert.Equal({"Ann"}, Singers())
        main.ugPlaylist.Rows(0).Selected = True
        CurrentDrag = modEnums.DragObjects.PlayListItem
        DropOn(main.ugRotation, -1, "1")
        Assert.Equal({""}, Singers())
    End Sub

    ''' <summary>
    ''' The drag data "3" is the place of "C", so dropping it on row 0 moves C to the top and shifts
    ''' A and B down one.
    ''' </summary>
    <Fact>
    Public Sub ADjSongDraggedWithinThePlaylistMovesAndASingerSongIsRefused()
        Queue("", "A") : Queue("", "B") : Queue("", "C")
        CurrentDrag = modEnums.DragObjects.PlayListItem
        DropOn(main.ugPlaylist, 0, "3", 2)
        Assert.Equal({"C", "A", "B"}, Titles())

        ' Ann's song becomes place 4. Dragging a singer's song inside the playlist must raise a
        ' "Not Allowed" message, leave the song at index 3 and put the cursor back to the default.
        main.AddSingerToRotation("Ann")
        Queue("Ann", "Hers")
        CurrentDrag = modEnums.DragObjects.PlayListItem
        Dim said As String = Nothing
        ' The handler is registered before the drop because the message box appears while the drop
        ' is being handled.
        WhenShown(Function(f) f.Text = "Not Allowed", Sub(f)
                                                           said = f.Text
                                                           f.Close()
                                                       End Sub)
        DropOn(main.ugPlaylist, 0, "4", 3)
        Assert.Equal("Not Allowed", said)
        Assert.Equal("Hers", Titles()(3))
        Assert.Equal(Cursors.Default, main.Cursor)
    End Sub

    ''' <summary>
    ''' The AP column index is found through the DataGridView view of the grid. Each click on that
    ''' cell flips the AP flag on the underlying table row: the first click sets it, the second
    ''' clears it.
    ''' </summary>
    <Fact>
    Public Sub AClickOnTheApCellTurnsAutoPlayOnAndOff()
        Queue("", "Song")
        Dim ap As Integer = DirectCast(main.ugPlaylist, DataGridView).Columns("AP").Index
        Raise(main.ugPlaylist, "OnCellClick", New DataGridViewCellEventArgs(ap, 0))
        Assert.True(ds_Show.dtPlayList(0).AP)
        Raise(main.ugPlaylist, "OnCellClick", New DataGridViewCellEventArgs(ap, 0))
        Assert.False(ds_Show.dtPlayList(0).AP)
    End Sub

    ''' <summary>
    ''' Deleting row 1 ("B") leaves A and C, and places are renumbered, so C goes from place 3 to
    ''' place 2.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesTheSelectedEntryAndRenumbers()
        Queue("", "A") : Queue("", "B") : Queue("", "C")
        main.ugPlaylist.Rows(1).Selected = True
        Raise(main.ugPlaylist, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal({"A", "C"}, Titles())
        Assert.Equal(2.0, CDbl(main.ugPlaylist.Rows(1).Cells("Place").Value))
    End Sub

    ''' <summary>
    ''' The save dialog is answered without an extension and the file is expected with ".kpl" added.
    ''' Append puts A and B after X. Insert with row 1 selected puts them before that row, giving X,
    ''' A, B, A, B. Open replaces the whole playlist.
    ''' </summary>
    <Fact>
    Public Sub ASavedPlaylistOpensAppendsAndIsInsertedBeforeTheSelectedEntry()
        Queue("", "A") : Queue("", "B")
        Dim list As String = NewFolder() & "night"
        AnswerFileDialog(list, "Save")
        main.menuSavePlaylist.PerformClick()
        Assert.True(IO.File.Exists(list & ".kpl"))

        ds_Show.dtPlayList.Clear()
        Queue("", "X")
        AnswerFileDialog(list & ".kpl", "Open")
        main.menuAppendPlaylist.PerformClick()
        Assert.Equal({"X", "A", "B"}, Titles())

        main.ugPlaylist.Rows(1).Selected = True
        AnswerFileDialog(list & ".kpl", "Open")
        main.menuInsertPlaylistBeforeSelected.PerformClick()
        Assert.Equal({"X", "A", "B", "A", "B"}, Titles())

        AnswerFileDialog(list & ".kpl", "Open")
        main.menuOpenPlaylist.PerformClick()
        Assert.Equal({"A", "B"}, Titles())
    End Sub

    ''' <summary>
    ''' The refusal counts if it shows either as a visible window with a label about songs assigned
    ''' to singers or as a window whose title contains "Error".
    ''' </summary>
    <Fact>
    Public Sub APlaylistWithSingerSongsIsNotSaved()
        main.AddSingerToRotation("Ann")
        Queue("Ann", "Hers")
        Dim said As String = Nothing
        WhenShown(Function(f) f.Visible AndAlso AllControls(f).OfType(Of Label)().Any(Function(l) l.Text.Contains("assigned to singers")) OrElse f.Text.Contains("Error"), Sub(f)
                                                                                                                                                                            said = "refused"
                                                                                                                                                                            f.Close()
                                                                                                                                                                        End Sub)
        main.menuSavePlaylist.PerformClick()
        Assert.Equal("refused", said)
    End Sub

    ''' <summary>
    ''' The shuffle order is random, so only the set of the first three titles is checked, by
    ''' sorting them; the singer's song must stay fourth.
    ''' </summary>
    <Fact>
    Public Sub ShuffleKeepsTheDjSongsAndPutsThemBeforeSingerSongs()
        main.AddSingerToRotation("Ann")
        Queue("Ann", "Hers") : Queue("", "A") : Queue("", "B") : Queue("", "C")
        main.menuShuffleDJSongs.PerformClick()
        Assert.Equal({"A", "B", "C"}, Titles().Take(3).OrderBy(Function(t) t).ToArray())
        Assert.Equal("Hers", Titles()(3))
    End Sub

    ''' <summary>
    ''' With no song title supplied, the entry's Title is the file name with its extension, and its
    ''' Path is the full path chosen in the dialog.
    ''' </summary>
    <Fact>
    Public Sub AFileAddedByHandIsAppendedWithItsName()
        Dim path As String = NewFolder() & "by hand.wav"
        WriteWav(path, 0.3)
        AnswerFileDialog(path, "Open")
        main.menuManuallyAddMediaFile.PerformClick()
        Assert.Equal({"by hand.wav"}, Titles())
        Assert.Equal(path, CStr(main.ugPlaylist.Rows(0).Cells("Path").Value))
    End Sub

    ''' <summary>
    ''' The confirmation is matched by any window with a Yes button, with "&amp;" removed for the
    ''' accelerator key, and answered Yes; both grids must then be empty.
    ''' </summary>
    <Fact>
    Public Sub NewShowClearsRotationAndPlaylistAfterAsking()
        main.AddSingerToRotation("Ann")
        Queue("", "A")
        WhenShown(Function(f) AllControls(f).OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Yes"), Sub(f) ClickButton(f, "Yes"))
        Raise(main.cmdNewShow, "OnClick", EventArgs.Empty)
        Assert.Equal(0, main.ugRotation.Rows.Count)
        Assert.Equal(0, main.ugPlaylist.Rows.Count)
    End Sub

    ''' <summary>
    ''' The test compares against the starting state because the shared window may already have the
    ''' column hidden. Hidden on the layout column and Visible on the DataGridView column move
    ''' together as opposites, and the second toggle restores the start.
    ''' </summary>
    <Fact>
    Public Sub TheOptionalColumnsShowAndHide()
        Dim artist = main.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist")
        Dim was As Boolean = artist.Hidden
        main.menuTogglePlaylistArtistColumn.PerformClick()
        Assert.Equal(Not was, artist.Hidden)
        Assert.Equal(was, DirectCast(main.ugPlaylist, DataGridView).Columns("Artist").Visible)
        main.menuTogglePlaylistArtistColumn.PerformClick()
        Assert.Equal(was, artist.Hidden)
    End Sub

    ''' <summary>
    ''' One singer song and one DJ song of 60 seconds each give "(1/2)" songs and totals of 00:01:00
    ''' for singer songs and 00:02:00 for all songs.
    ''' </summary>
    <Fact>
    Public Sub TheHeaderTotalsSingerSongsAndAllSongs()
        main.AddSingerToRotation("Ann")
        Queue("Ann", "Hers") : Queue("", "Filler")
        main.UpdatePlaylistTimeTotals()
        Assert.Equal("Playlist (1/2)  00:01:00 / 00:02:00", main.ulPlaylistPanel.Text)
    End Sub

End Class
