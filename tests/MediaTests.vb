Imports Xunit
Imports Karma

''' <summary>The media library jobs, through the main window and the media forms.</summary>
<Collection("Karma")>
Public Class MediaTests

    ''' <summary>
    ''' The shared, already started program from the collection fixture.
    ''' </summary>
    Private ReadOnly karmaProgram As KarmaProgram

    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
    End Sub

    ''' <summary>Media rows of the given titles and artists, as the main window shows them.</summary>
    Private Sub LoadMedia(ByVal ParamArray songs As String())
        ' Replaces all media rows; each string is "Artist|Title|DiscID|Path" with an optional
        ' fifth part, the category, which defaults to "Karaoke". For example
        ' "Abba|Waterloo|SC01|/a.wav" gives artist Abba, title Waterloo, disc ID SC01.
        ds_Media.Media.Clear()
        For Each song As String In songs
            Dim parts As String() = song.Split("|"c)
            Dim row = ds_Media.Media.NewMediaRow()
            ' Every row gets folder ID 1 and title format 0.
            row.MFID = 1 : row.Path = parts(3) : row.Artist = parts(0) : row.Title = parts(1) : row.DiscID = parts(2)
            row.MediaCategory = If(parts.Length > 4, parts(4), "Karaoke") : row.TitleFormat = 0
            ds_Media.Media.AddMediaRow(row)
        Next
        ' Showing all categories with an empty search text lets the search fill the media grid
        ' with every row just loaded.
        Karma.My.MySettings.Default.mediaShowAllCategories = True
        karmaProgram.Main.txtSearch.Text = ""
        karmaProgram.Main.DoMediaSearch(True, True, False)
    End Sub

    Private Function ShownTitles() As String()
        ' Reads the Title column in the grid's displayed order, so assertions see its filtering
        ' and sorting.
        Return ColumnValues(karmaProgram.Main.ugMedia, "Title")
    End Function

    ''' <summary>Runs a job with the main window showing one category, then shows all again.</summary>
    Private Sub WithCategoryShown(ByVal category As Integer, ByVal job As Action)
        ' The selected category is remembered and restored in Finally, together with show-all,
        ' even when the job's assertions fail.
        Dim main As frmMain = karmaProgram.Main
        Dim shown = main.cbCategories.SelectedRow
        ' Turning show-all off makes the chosen category filter the grid.
        Karma.My.MySettings.Default.mediaShowAllCategories = False
        Try
            main.cbCategories.SelectedRow = main.cbCategories.Rows(category)
            job()
        Finally
            Karma.My.MySettings.Default.mediaShowAllCategories = True
            main.cbCategories.SelectedRow = shown
        End Try
    End Sub

    ''' <summary>Changes the volume and closes the main window: the volume and the category shown are saved.</summary>
    Private Sub ClosingSavesTheVolumeAndCategory(ByVal category As Integer)
        Dim settings As Karma.My.MySettings = Karma.My.MySettings.Default
        ' The volume is taken from this label when the window closes, so 42 is the value expected
        ' in the settings.
        karmaProgram.Main.lblVolumeLevel.Text = "42"
        karmaProgram.SaveAsOnClose()
        ' Reload rereads what the close saved, not the values held in memory.
        settings.Reload()
        Assert.Equal(category, settings.LastMediaCategoryIndex)
        Assert.Equal(42, settings.Volume)
    End Sub

    <Fact>
    Public Sub TheFolderDialogAddsAndSavesAFolderAndTheMediaWindowRemovesIt()
        Dim folder As String = NewFolder()
        ds_Media.MediaFolders.Clear()
        Using dialog As New frmMediaAddEdit
            ' The OK button's caption sets the dialog's mode: "Add" creates a folder row, while
            ' "Save" edits the row whose ID is in lblMediaFolderID.
            dialog.cmdOK.Text = "Add"
            dialog.txtFolder.Text = folder
            dialog.cbIncludeSubFolders.Checked = True
            ' Index 2 in the format list is "Artist - Title - DiscID", which is stored both as
            ' text and as format number 2.
            dialog.ddlTitleFormat.SelectedIndex = 2
            dialog.Show(karmaProgram.Main)
            dialog.cmdOK.PerformClick()
        End Using
        Dim added = ds_Media.MediaFolders(0)
        Assert.Equal(folder, added.Path)
        Assert.Equal("Artist - Title - DiscID", added.TitleFormat)
        Assert.Equal(2, added.TitleFormatEnum)
        Assert.True(added.Subs)

        Using dialog As New frmMediaAddEdit
            dialog.cmdOK.Text = "Save"
            dialog.lblMediaFolderID.Text = added.MediaFolderID.ToString()
            dialog.txtFolder.Text = folder
            ' Index 7 is "Title Only"; the subfolder box is left unchecked, so Subs turns False.
            dialog.ddlTitleFormat.SelectedIndex = 7
            dialog.Show(karmaProgram.Main)
            dialog.cmdOK.PerformClick()
        End Using
        Assert.Equal("Title Only", added.TitleFormat)
        Assert.False(added.Subs)

        Dim media As frmMedia = Karma.My.MyProject.Forms.frmMedia
        media.Show(karmaProgram.Main)
        ' Remove acts on the selected folder row.
        media.ugMediaFolders.Rows(0).Selected = True
        media.cmdRemove.PerformClick()
        Assert.Equal(0, ds_Media.MediaFolders.Rows.Count)
        media.Close()
    End Sub

    <Fact>
    Public Sub RemovingTheCategoryShownAddedThisSessionDeletesItsNewFoldersShowsTheNextAndClosingSaves()
        ds_Media.MediaFolders.Clear()
        ' "/kept" is accepted before the rest, so only the two "Oldies" folders count as added
        ' this session.
        ds_Media.MediaFolders.AddMediaFoldersRow("/kept", False, "Artist - Title", 5, "Karaoke")
        ds_Media.MediaFolders.AcceptChanges()
        ds_Media.MediaCategories.AddMediaCategoriesRow("Oldies", False)
        ds_Media.MediaFolders.AddMediaFoldersRow("/oldies", False, "Artist - Title", 5, "Oldies")
        ds_Media.MediaFolders.AddMediaFoldersRow("/more oldies", False, "Artist - Title", 5, "Oldies")
        ' The category expected to replace "Oldies" is the one that moves into its index, or the
        ' last one if "Oldies" was last. With Karaoke, DJ Music, Oldies: place is 2 and others is
        ' Karaoke, DJ Music, so Min(2, 1) = 1 gives DJ Music.
        Dim place As Integer = ds_Media.MediaCategories.Rows.IndexOf(ds_Media.MediaCategories.FindByMediaCategory("Oldies"))
        Dim others = ds_Media.MediaCategories.Select(Function(c) c.MediaCategory).Where(Function(c) c <> "Oldies").ToArray()
        Dim taking As String = others(Math.Min(place, others.Length - 1))
        ' One song in "Oldies" and one in the expected next category, so the grid shows which
        ' category ends up chosen.
        LoadMedia("Abba|Waterloo|SC01|/a.wav|Oldies", "DJ|Mix|D1|/b.wav|" & taking)
        Dim main As frmMain = karmaProgram.Main
        WithCategoryShown(place,
                          Sub()
                              Assert.Equal({"Waterloo"}, ShownTitles())
                              Using categories As New frmMediaCategories
                                  categories.Show(main)
                                  categories.lstCategories.SelectedIndex = place
                                  ' The answer to the confirmation is set up before the click that
                                  ' brings the confirmation up.
                                  WhenShown(Function(f) f.Text = "Confirmation", Sub(f) ClickButton(f, "Yes"))
                                  categories.cmdRemove.PerformClick()
                              End Using
                              Assert.Null(ds_Media.MediaCategories.FindByMediaCategory("Oldies"))
                              ' Only "/kept" remains, so both folders added this session under
                              ' "Oldies" are deleted.
                              Assert.Equal({"/kept"}, ds_Media.MediaFolders.Select().Select(Function(r) CStr(r("Path"))).ToArray())
                              Assert.Equal(taking, main.cbCategories.Text)
                              Assert.Equal({"Mix"}, ShownTitles())
                              ' The next category's index among the remaining categories is what
                              ' closing must save.
                              ClosingSavesTheVolumeAndCategory(Array.IndexOf(others, taking))
                          End Sub)
    End Sub

    <Fact>
    Public Sub UpdateDatabaseReadsEveryTitleFormatAndTheSubfolders()
        Dim root As String = NewFolder()
        ' Title format, file name (a path under the format's folder), disc ID expected.
        Dim cases = {
            Tuple.Create(0, "SC01 - Abba - Waterloo.wav", "SC01"),
            Tuple.Create(0, "sub/SC08 - Abba - Waterloo.wav", "SC08"),
            Tuple.Create(1, "Waterloo - Abba SC02.wav", "SC02"),
            Tuple.Create(2, "Abba - Waterloo - SC03.wav", "SC03"),
            Tuple.Create(3, "SC04 - Waterloo - Abba.wav", "SC04"),
            Tuple.Create(4, "SC05 Abba - Waterloo.wav", "SC05"),
            Tuple.Create(5, "Abba - Waterloo.wav", ""),
            Tuple.Create(6, "Waterloo - Abba.wav", ""),
            Tuple.Create(7, "Waterloo.wav", ""),
            Tuple.Create(8, "Abba/Gold/01 Waterloo.wav", "Gold"),
            Tuple.Create(9, "Waterloo - Abba - SC06.wav", "SC06"),
            Tuple.Create(10, "tagged.mp3", "SC07")}
        ds_Media.MediaFolders.Clear()
        ' One folder per format; subfolders are included only for formats 0 and 8, whose cases
        ' have files one folder down. Format 8 takes its disc ID, "Gold", from the folder.
        For Each format As Integer In cases.Select(Function(c) c.Item1).Distinct()
            IO.Directory.CreateDirectory(root & format)
            ds_Media.MediaFolders.AddMediaFoldersRow(root & format, format = 0 OrElse format = 8, modEnums.TitleFormatToString(CType(format, modEnums.TitleFormats)), format, "Karaoke")
        Next
        For Each c In cases
            Dim path As String = root & c.Item1 & "/" & c.Item2
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            ' Format 10 reads tags, so it gets a tagged MP3 whose album, SC07, is expected as the
            ' disc ID.
            If c.Item1 = 10 Then
                WriteMp3(path, 1)
                Using tagged As TagLib.File = TagLib.File.Create(path)
                    tagged.Tag.Title = "Waterloo" : tagged.Tag.Performers = {"Abba"} : tagged.Tag.Album = "SC07"
                    tagged.Save()
                End Using
            Else
                WriteWav(path, 0.1)
            End If
        Next

        Dim media As frmMedia = Karma.My.MyProject.Forms.frmMedia
        media.Show(karmaProgram.Main)
        ' Update scans every folder row and rebuilds the media rows.
        media.cmdUpdate.PerformClick()

        ' One media row per file: none skipped, none duplicated.
        Assert.Equal(cases.Length, ds_Media.Media.Rows.Count)
        For Each c In cases
            ' Paths are compared as full paths, and Single also fails if two rows share a path.
            Dim found = ds_Media.Media.Single(Function(m) m.Path = IO.Path.GetFullPath(root & c.Item1 & "/" & c.Item2))
            Assert.Equal("Waterloo", found.Title)
            ' "Title Only" files give an empty artist.
            Assert.Equal(If(c.Item1 = 7, "", "Abba"), found.Artist)
            Assert.Equal(c.Item3, found.DiscID)
        Next
        ' The update writes the media file.
        Assert.True(IO.File.Exists(DataMediaFilePath))
        Assert.Equal(cases.Length, karmaProgram.Main.ugMedia.Rows.Count)
    End Sub

    <Fact>
    Public Sub TheCategoryShownStaysThroughAMediaUpdateAndClosingSavesItWithTheVolume()
        Dim folder As String = NewFolder()
        WriteWav(folder & "DJ - Mix.wav", 0.1)
        ds_Media.MediaFolders.Clear()
        ' A single folder in "DJ Music", so the update yields just the "Mix" song in that
        ' category.
        ds_Media.MediaFolders.AddMediaFoldersRow(folder, False, "Artist - Title", 5, "DJ Music")
        Dim category As Integer = ds_Media.MediaCategories.Rows.IndexOf(ds_Media.MediaCategories.FindByMediaCategory("DJ Music"))
        WithCategoryShown(category,
                          Sub()
                              Dim media As frmMedia = Karma.My.MyProject.Forms.frmMedia
                              media.Show(karmaProgram.Main)
                              media.cmdUpdate.PerformClick()
                              ' After the update the chosen category is still selected, and the
                              ' grid is still filtered to it.
                              Assert.Equal("DJ Music", karmaProgram.Main.cbCategories.Text)
                              Assert.Equal({"Mix"}, ShownTitles())
                              ClosingSavesTheVolumeAndCategory(category)
                          End Sub)
    End Sub

    <Fact>
    Public Sub SearchKeepsRowsWithEveryWordAndTheTitleButtonSearchesTitlesOnly()
        LoadMedia("Abba|Waterloo|SC01|/a.wav", "Queen|Love of my life|SC02|/b.wav", "Love|Abba song|SC03|/c.wav", "Abba|Waterloo [live]|SC04|/d.wav")
        Dim main As frmMain = karmaProgram.Main
        ' Enter goes through the form's KeyDown with the search box focused, as a typed Enter
        ' does.
        main.txtSearch.Focus()
        PumpUntil(Function() main.txtSearch.Focused, 1000)
        ' A row is kept only when it has every word: "Abba song" by Love has both words, "Love of
        ' my life" has no "abba", and the Waterloo rows have no "love".
        main.txtSearch.Text = "abba love"
        main.frmMain_KeyDown(main, New KeyEventArgs(Keys.Enter))
        Assert.Equal({"Abba song"}, ShownTitles())
        ' The panel caption carries the count of rows shown.
        Assert.Equal("Media (1)", main.ulMediaPanel.Text)

        main.txtSearch.Text = "love"
        ' Searching titles only, "love" no longer matches "Abba song", whose "love" is in the
        ' artist.
        Raise(main.cmdTitleSearchOnly, "OnClick", EventArgs.Empty)
        Assert.Equal({"Love of my life"}, ShownTitles())

        ' Brackets and wildcard characters are searched for as they stand.
        main.txtSearch.Text = "[live]"
        Raise(main.cmdTitleSearchOnly, "OnClick", EventArgs.Empty)
        Assert.Equal({"Waterloo [live]"}, ShownTitles())
    End Sub

    <Fact>
    Public Sub DroppingAMediaRowOnTSearchesItsTitle()
        LoadMedia("Abba|Waterloo|SC01|/a.wav", "Queen|Innuendo|SC02|/b.wav")
        Dim main As frmMain = karmaProgram.Main
        ' With the second row selected, a drop of a media item on the title button puts "Innuendo"
        ' in the search box and searches titles for it.
        main.ugMedia.Rows(1).Selected = True
        CurrentDrag = modEnums.DragObjects.MediaItem
        Raise(main.cmdTitleSearchOnly, "OnDragDrop", New DragEventArgs(New DataObject("/b.wav"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal("Innuendo", main.txtSearch.Text)
        Assert.Equal({"Innuendo"}, ShownTitles())
    End Sub

    <Fact>
    Public Sub ChoosingACategoryShowsItsSongsOnly()
        LoadMedia("Abba|Waterloo|SC01|/a.wav|Karaoke", "DJ|Mix|D1|/b.wav|DJ Music")
        Dim main As frmMain = karmaProgram.Main
        WithCategoryShown(ds_Media.MediaCategories.Rows.IndexOf(ds_Media.MediaCategories.FindByMediaCategory("DJ Music")),
                          Sub()
                              Assert.Equal({"Mix"}, ShownTitles())
                              ' When a single category is shown, the category column is hidden.
                              Assert.True(main.ugMedia.DisplayLayout.Bands(0).Columns("MediaCategory").Hidden)
                          End Sub)
    End Sub

    <Fact>
    Public Sub AHeaderClickSortsTheMediaByThatColumnAndAgainTheOtherWay()
        LoadMedia("Abba|Waterloo|SC01|/a.wav", "Queen|Bicycle|SC02|/b.wav", "Cher|Believe|SC03|/c.wav")
        Dim grid As DataGridView = karmaProgram.Main.ugMedia
        ' Row index -1 makes this a click on the Title column header.
        Dim click = New DataGridViewCellMouseEventArgs(grid.Columns("Title").Index, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Raise(grid, "OnColumnHeaderMouseClick", click)
        Assert.Equal({"Believe", "Bicycle", "Waterloo"}, ShownTitles())
        ' A second click on the same header reverses the order.
        Raise(grid, "OnColumnHeaderMouseClick", click)
        Assert.Equal({"Waterloo", "Bicycle", "Believe"}, ShownTitles())
    End Sub

    <Fact>
    Public Sub EnterOnAMediaRowOpensTheMediaDialogAndAMissingFileIsReported()
        Dim song As String = NewFolder() & "SC09 - Band - Here.wav"
        WriteWav(song, 0.3)
        LoadMedia("Band|Here|SC09|" & song, "Band|Gone|SC10|/missing/gone.wav")
        ds_Show.dtPlayList.Clear()
        Dim main As frmMain = karmaProgram.Main
        Try
            main.ugMedia.Focus()
            ' Enter on the active row opens the media dialog; clicking its OK button queues the
            ' existing file into the playlist.
            main.ugMedia.Rows(0).Activate()
            WhenShown(Function(f) TypeOf f Is frmMediaObject, Sub(f) DirectCast(f, frmMediaObject).cmdOK.PerformClick())
            Raise(main.ugMedia, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(song, ds_Show.dtPlayList(0).Path)

            ' With the selection cleared and the missing file's row active, Enter brings up "File
            ' Missing" instead, and the playlist keeps its one row.
            main.ugMedia.Selected.Rows.Clear()
            main.ugMedia.Rows(1).Activate()
            Dim reported As String = Nothing
            WhenShown(Function(f) f.Text = "File Missing", Sub(f)
                                                                reported = f.Text
                                                                f.Close()
                                                            End Sub)
            Raise(main.ugMedia, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal("File Missing", reported)
            Assert.Equal(1, ds_Show.dtPlayList.Rows.Count)
        Finally
            ds_Show.dtPlayList.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub RightFromTheMediaGridGoesToTheRotationAndClearsTheMediaSelection()
        LoadMedia("Abba|Waterloo|SC01|/a.wav")
        Dim main As frmMain = karmaProgram.Main
        main.ugMedia.Rows(0).Selected = True
        main.ugMedia.Focus()
        ' Right arrow moves focus to the rotation grid and leaves no media row selected.
        Raise(main.ugMedia, "OnKeyDown", New KeyEventArgs(Keys.Right))
        Assert.True(PumpUntil(Function() main.ugRotation.Focused, 1000))
        Assert.Equal(0, main.ugMedia.Selected.Rows.Count)
    End Sub

End Class
