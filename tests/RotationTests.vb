Imports Xunit
Imports Karma

''' <summary>The singer and rotation jobs, through the main window and the singer forms.</summary>
<Collection("Karma")>
Public Class RotationTests
    Implements IDisposable

    Private ReadOnly karmaProgram As KarmaProgram
    Private ReadOnly main As frmMain

    ''' <summary>
    ''' Besides the playlist and rotation, the saved singers table is cleared, because Insert and
    ''' the singers window add rows to it.
    ''' </summary>
    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
        main = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        ds_Main.dtSingers.Clear()
    End Sub

    ''' <summary>
    ''' Resets the same three tables and refreshes the rotation grid so the next test in the shared
    ''' window starts empty.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
        ds_Main.dtSingers.Clear()
        main.ShowRotation()
    End Sub

    Private Function RotationSingers() As String()
        Return ColumnValues(main.ugRotation, "Singer")
    End Function

    ''' <summary>
    ''' Returns the first rotation singer whose UpNext cell is True, or Nothing when no row is
    ''' marked. The row is found by IndexOf on the name, so this relies on singer names being unique
    ''' in the rotation.
    ''' </summary>
    Private Function UpNext() As String
        Return RotationSingers().FirstOrDefault(Function(s) CBool(main.ugRotation.Rows(Array.IndexOf(RotationSingers(), s)).Cells("UpNext").Value))
    End Function

    ''' <summary>
    ''' Unlike the playlist tests' Queue, this one does not recalculate places, so callers queue
    ''' everything and then call ReCalcPlayListPlaces once.
    ''' </summary>
    Private Sub Queue(ByVal singer As String, ByVal title As String)
        ds_Show.dtPlayList.AdddtPlayListRow(ds_Show.dtPlayList.Rows.Count + 1, singer, "/songs/" & title & ".mp3", title, "", "", 60, "01:00", False, 0, 0, 0, 0)
    End Sub

    ''' <summary>Ann, Ben and Cid in the rotation, the songs ("singer|title") queued, one singer up next.</summary>
    Private Sub ThreeSingersQueued(ByVal upNext As String, ByVal ParamArray songs As String())
        ' Each song string is "singer|title"; a leading bar, as in "|Filler", gives an empty
        ' singer, which is a singerless row.
        For Each singer In {"Ann", "Ben", "Cid"}
            main.AddSingerToRotation(singer)
        Next
        For Each song In songs
            Queue(song.Split("|"c)(0), song.Split("|"c)(1))
        Next
        ' Places are recalculated before the up-next singer is marked, so the reordering that
        ' marking triggers starts from numbered rows.
        main.ReCalcPlayListPlaces()
        main.MarkSingerAsNext(upNext)
    End Sub

    Private Function PlaylistTitles() As String()
        Return ColumnValues(main.ugPlaylist, "Title")
    End Function

    Private Sub Insert(ByVal singer As String)
        ' The add-singer dialog is answered by typing the name into its combo box and pressing OK.
        ' The Insert key is then sent through the main window's key handler, which opens the
        ' dialog.
        WhenShown(Function(f) TypeOf f Is frmAddSelectSinger,
                  Sub(f)
                      DirectCast(f, frmAddSelectSinger).cbSingers.Text = singer
                      DirectCast(f, frmAddSelectSinger).cmdOK.PerformClick()
                  End Sub)
        main.frmMain_KeyDown(main, New KeyEventArgs(Keys.Insert))
    End Sub

    ''' <summary>
    ''' The first singer inserted becomes up next and is also stored in the singers table. Inserting
    ''' Ann again gives "Row Exists". A fourth singer gives "Trial limit reached" and the rotation
    ''' stays at three.
    ''' </summary>
    <Fact>
    Public Sub InsertAddsASingerOnceTheFirstIsUpNextAndTheTrialStopsAtThree()
        Insert("Ann")
        Assert.Equal({"Ann"}, RotationSingers())
        Assert.Equal("Ann", UpNext())
        Assert.NotNull(ds_Main.dtSingers.FindBySinger("Ann"))

        Dim said As String = Nothing
        WhenShown(Function(f) f.Text = "Row Exists", Sub(f)
                                                          said = f.Text
                                                          f.Close()
                                                      End Sub)
        Insert("Ann")
        Assert.Equal("Row Exists", said)

        Insert("Ben") : Insert("Cid")
        WhenShown(Function(f) f.Text = "Trial limit reached", Sub(f)
                                                                   said = f.Text
                                                                   f.Close()
                                                               End Sub)
        Insert("Dee")
        Assert.Equal("Trial limit reached", said)
        Assert.Equal({"Ann", "Ben", "Cid"}, RotationSingers())
    End Sub

    ''' <summary>
    ''' The list is saved with ".ksl" added to the name given. Adding it back to a rotation holding
    ''' only Cid appends Ann and Ben after Cid.
    ''' </summary>
    <Fact>
    Public Sub ASavedSingerListAddsItsSingersBack()
        For Each singer In {"Ann", "Ben"}
            main.AddSingerToRotation(singer)
        Next
        Dim list As String = NewFolder() & "show"
        AnswerFileDialog(list, "Save")
        main.menuSaveSingerList.PerformClick()
        Assert.True(IO.File.Exists(list & ".ksl"))

        ds_Show.dtRotation.Clear()
        main.AddSingerToRotation("Cid")
        AnswerFileDialog(list & ".ksl", "Open")
        main.menuAddSingerList.PerformClick()
        Assert.Equal({"Cid", "Ann", "Ben"}, RotationSingers())
    End Sub

    <Fact>
    Public Sub DroppingARotationRowOnAnotherMovesTheSingerThere()
        For Each singer In {"Ann", "Ben", "Cid"}
            main.AddSingerToRotation(singer)
        Next
        main.ugRotation.Rows(2).Selected = True
        CurrentDrag = modEnums.DragObjects.RotationItem
        ' Layout is forced first so GetRowDisplayRectangle returns row 0's real position. The drop
        ' point is 5 pixels into that row at half its height, converted to screen coordinates as
        ' DragEventArgs expects.
        main.ugRotation.PerformLayout()
        Dim target As Rectangle = DirectCast(main.ugRotation, DataGridView).GetRowDisplayRectangle(0, False)
        Dim onFirst As Point = main.ugRotation.PointToScreen(New Point(target.X + 5, target.Y + target.Height \ 2))
        ' The data "3" names the dragged rotation row, Cid's; dropping it on the first row moves
        ' Cid to the top.
        Raise(main.ugRotation, "OnDragDrop", New DragEventArgs(New DataObject("3"), 0, onFirst.X, onFirst.Y, DragDropEffects.Move, DragDropEffects.Move))
        Assert.Equal({"Cid", "Ann", "Ben"}, RotationSingers())
    End Sub

    ''' <summary>
    ''' Ann is first and so up next. Deleting her row also removes her song A1 from the playlist and
    ''' moves up next to Ben.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesTheSingerWithTheirSongsAndUpNextMovesOn()
        For Each singer In {"Ann", "Ben"}
            main.AddSingerToRotation(singer)
        Next
        Queue("Ann", "A1") : Queue("Ben", "B1")
        main.ReCalcPlayListPlaces()
        main.ugRotation.Rows(0).Selected = True
        Raise(main.ugRotation, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal({"Ben"}, RotationSingers())
        Assert.Equal("Ben", UpNext())
        Assert.Equal({"B1"}, PlaylistTitles())
    End Sub

    <Fact>
    Public Sub TheSingerDialogSetsTheSingerUpNext()
        For Each singer In {"Ann", "Ben"}
            main.AddSingerToRotation(singer)
        Next
        ' The dialog opens for the active row, so row 1 (Ben) is activated before Enter is sent.
        main.ugRotation.Rows(1).Activate()
        WhenShown(Function(f) TypeOf f Is frmSingerInRotation,
                  Sub(f)
                      Dim dialog = DirectCast(f, frmSingerInRotation)
                      Raise(dialog.cmdSetAsUpNext, "OnClick", EventArgs.Empty)
                      Raise(dialog.cmdClose, "OnClick", EventArgs.Empty)
                  End Sub)
        Raise(main.ugRotation, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("Ben", UpNext())
    End Sub

    <Fact>
    Public Sub ASongDraggedInTheSingerDialogTakesItsPlaceInTheirQueueAndThePlaylist()
        ' With Ann up next, the playlist starts round-robin as A1, B1, C1, A2, A3. In her dialog,
        ' row 2 (A3), identified by its Place, is dropped on row 0, so her queue becomes A3, A1,
        ' A2. Her songs then refill her own slots in that order, giving A3, B1, C1, A1, A2. The
        ' same order must be written to the saved show file.
        ThreeSingersQueued("Ann", "Ann|A1", "Ben|B1", "Cid|C1", "Ann|A2", "Ann|A3")
        Dim singerQueue As String() = Nothing
        main.ugRotation.Rows(0).Activate()
        WhenShown(Function(f) TypeOf f Is frmSingerInRotation,
                  Sub(f)
                      Dim dialog = DirectCast(f, frmSingerInRotation)
                      DropOn(dialog.ugSingerPlaylist, 0, CStr(dialog.ugSingerPlaylist.Rows(2).Cells("Place").Value), 2)
                      singerQueue = ColumnValues(dialog.ugSingerPlaylist, "Title")
                      Raise(dialog.cmdClose, "OnClick", EventArgs.Empty)
                  End Sub)
        Raise(main.ugRotation, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({"A3", "A1", "A2"}, singerQueue)
        Assert.Equal({"A3", "B1", "C1", "A1", "A2"}, PlaylistTitles())
        Dim saved As New dsShow
        saved.ReadXml(DataShowFilePath)
        Assert.Equal({"A3", "B1", "C1", "A1", "A2"}, saved.dtPlayList.OrderBy(Function(r) r.Place).Select(Function(r) r.Title).ToArray())
    End Sub

    <Fact>
    Public Sub SingerSongsAreOrderedRoundRobinFromUpNextAndSingerlessRowsStay()
        ' With Ben up next, the singer songs cycle Ben, Cid, Ann, then Ann's remaining song.
        ' Filler, queued third with no singer, keeps place 3, so the result is B1, C1, Filler, A1,
        ' A2. Once the current song is Cid's, advancing moves up next past Cid and wraps to Ann.
        ThreeSingersQueued("Ben", "Ann|A1", "Ben|B1", "|Filler", "Ann|A2", "Cid|C1")
        Assert.Equal({"B1", "C1", "Filler", "A1", "A2"}, PlaylistTitles())

        CurrentSong.Singer = "Cid"
        main.AdvanceNextUpToNextSinger()
        Assert.Equal("Ann", UpNext())
    End Sub

    <Fact>
    Public Sub ReorderingKeepsTheSongsOfASingerNotInTheRotationAndLeavesThePlaylistWhenNobodyIsUpNext()
        ' Zed is not in the rotation, but his song is kept and placed after the rotation singers'
        ' songs.
        ThreeSingersQueued("Ann", "Ann|A1", "Zed|Z1", "Ben|B1")
        Assert.Equal({"A1", "B1", "Z1"}, PlaylistTitles())
        Assert.Equal({"Ann", "Ben", "Zed"}, ColumnValues(main.ugPlaylist, "Singer"))

        ' UpdateData commits the cell edit to the table before the playlist is rebuilt. With
        ' nobody up next, the singers and paths must keep their order.
        main.ugRotation.Rows(0).Cells("UpNext").Value = False
        main.ugRotation.UpdateData()
        main.UpdatePlaylistFromRotationChange()
        Assert.Equal({"Ann", "Ben", "Zed"}, ColumnValues(main.ugPlaylist, "Singer"))
        Assert.Equal({"/songs/A1.mp3", "/songs/B1.mp3", "/songs/Z1.mp3"}, ColumnValues(main.ugPlaylist, "Path"))
    End Sub

    <Fact>
    Public Sub ASongSungByATrackedSingerIsCountedInTheirHistory()
        ' The final True makes Ann a tracked singer. Her history is deleted first so the count
        ' starts from zero. Saving the same song twice must give one history row with Count 2, not
        ' two rows.
        ds_Main.dtSingers.AdddtSingersRow("Ann", "", "", "", True)
        Dim id As Integer = ds_Main.dtSingers.FindBySinger("Ann").ID
        DeleteSingerHistory(id)
        CurrentSong.Singer = "Ann" : CurrentSong.Title = "Tune" : CurrentSong.Artist = "Band" : CurrentSong.DiscID = "D1" : CurrentSong.Path = "/songs/tune.mp3"
        main.SaveCurrentSongToSingerHistory()
        main.SaveCurrentSongToSingerHistory()
        Dim history As New dsSingerHistory
        ReadSingerHistory(id, history)
        Assert.Equal(1, history.dtSingerHistory.Rows.Count)
        Assert.Equal(2, history.dtSingerHistory(0).Count)
    End Sub

    <Fact>
    Public Sub TheSingerWindowAddsASingerAndDeletesOneWithTheirRotationRow()
        main.AddSingerToRotation("Ann")
        Using singers As New frmSingers
            singers.Show(main)
            ' The "New" prompt is the window with a text box and that title; its first text box
            ' takes the name before OK is clicked.
            WhenShown(Function(f) AllControls(f).OfType(Of TextBox)().Any() AndAlso f.Text = "New", Sub(f)
                                                                                                      AllControls(f).OfType(Of TextBox)().First().Text = "Zed"
                                                                                                      ClickButton(f, "OK")
                                                                                                  End Sub)
            singers.cmdAdd.PerformClick()
            Assert.NotNull(ds_Main.dtSingers.FindBySinger("Zed"))

            singers.lstSingers.SelectedValue = "Ann"
            ' The window's own title is excluded so only a separate confirmation is answered Yes.
            ' Deleting Ann removes her from the singers table and her rotation row with her.
            WhenShown(Function(f) f.Text <> singers.Text AndAlso AllControls(f).OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Yes"), Sub(f) ClickButton(f, "Yes"))
            singers.cmdDelete.PerformClick()
            Assert.Null(ds_Main.dtSingers.FindBySinger("Ann"))
            Assert.Empty(RotationSingers())

            ' Delete All removes the singer added in this window too, and leaves no history to clear.
            WhenShown(Function(f) f.Text <> singers.Text AndAlso AllControls(f).OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Yes"), Sub(f) ClickButton(f, "Yes"))
            singers.cmdDeleteAll.PerformClick()
            Assert.Equal(0, ds_Main.dtSingers.Rows.Count)
            Raise(singers.cmdClearSingerHistory, "OnClick", EventArgs.Empty)
        End Using
    End Sub

End Class
