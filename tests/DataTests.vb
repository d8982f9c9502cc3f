Imports Xunit
Imports Karma

''' <summary>
''' Tests in the "Karma" collection share one KarmaProgram fixture and run one after another against
''' the same main window and data sets, so each test clears or restores the shared tables it
''' changes.
''' </summary>
<Collection("Karma")>
Public Class StartTests

    ''' <summary>
    ''' The fixture xUnit hands to the constructor; every class in the collection gets the same
    ''' instance, already started.
    ''' </summary>
    Private ReadOnly karmaProgram As KarmaProgram

    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
    End Sub

    <Fact>
    Public Sub StartOnAFreshDataFolderGivesTrialModeEmptyGridsAndSavesOnClose()
        ' Main returns the default frmMain instance the fixture has already shown, so start-up has
        ' finished before these checks.
        Dim main As frmMain = karmaProgram.Main
        ' A fresh data folder starts with two media categories, one of them "Karaoke", and with
        ' empty rotation and playlist grids.
        Assert.Equal(2, ds_Media.MediaCategories.Rows.Count)
        Assert.NotNull(ds_Media.MediaCategories.FindByMediaCategory("Karaoke"))
        Assert.Equal(0, main.ugRotation.Rows.Count)
        Assert.Equal(0, main.ugPlaylist.Rows.Count)
        ' With no key file the program stays unlicensed, and the window title ends with the trial
        ' text.
        Assert.False(Licensed)
        Assert.EndsWith("Licensed to Trial Mode", main.Text)
        Assert.True(IO.Directory.Exists(KarmaDataFolderPath & "Singer History"))

        ' The singer gives the data saved on close something to look for after the reload.
        ds_Main.dtSingers.AdddtSingersRow("Start Test", "", "", "", False)
        karmaProgram.SaveAsOnClose()
        Assert.True(IO.File.Exists(DataMainFilePath))
        ' Clearing the tables first proves the singer found afterwards was read from the file, not
        ' left in memory.
        ds_Main.Clear()
        ReadSingerData()
        Assert.NotNull(ds_Main.dtSingers.FindBySinger("Start Test"))
    End Sub

End Class

<Collection("Karma")>
Public Class DataTests

    <Fact>
    Public Sub SavedSettingsReadBackAsTheyWereIncludingTheDefaults()
        Dim settings As Karma.My.MySettings = Karma.My.MySettings.Default
        ' Snapshot of every setting's value in property order, including settings still at their
        ' defaults.
        Dim before As Object() = settings.Properties.Cast(Of Configuration.SettingsProperty)().Select(Function(p) settings(p.Name)).ToArray()
        ' Volume goes through its setter before Save, and Reload then rereads the stored values,
        ' so any setting that does not round-trip shows up as a difference.
        settings.Volume = settings.Volume
        settings.Save()
        settings.Reload()
        Assert.Equal(before, settings.Properties.Cast(Of Configuration.SettingsProperty)().Select(Function(p) settings(p.Name)).ToArray())
    End Sub

    <Fact>
    Public Sub SaveDataWritesTheThreeFilesAndReadDataReadsThemBackWithNullsFixed()
        ' The file names are appended straight to this path, so it must end with a separator.
        Dim folder As String = NewFolder()
        ' Copies of the three data sets, put back in Finally so later tests see the program's data
        ' as it was.
        Dim before As DataSet() = {ds_Main.Copy(), ds_Media.Copy(), ds_Show.Copy()}
        Try
            ' Pointing the three paths into the temporary folder keeps the program's own data
            ' files untouched.
            DataMainFilePath = folder & "DataMain.xml"
            DataMediaFilePath = folder & "DataMedia.xml"
            DataShowFilePath = folder & "DataShow.xml"
            ds_Main.Clear() : ds_Media.Clear() : ds_Show.Clear()

            ds_Main.dtSingers.AdddtSingersRow("Alice", "Al", "Ice", "alice@example.org", True)
            ds_Media.MediaCategories.AddMediaCategoriesRow("Oldies", False)
            ' The generated folder ID is kept to check that the song's link to its folder survives
            ' saving and reading.
            Dim folderID As Integer = ds_Media.MediaFolders.AddMediaFoldersRow("/songs", True, "Artist - Title", 5, "Oldies").MediaFolderID
            Dim song = ds_Media.Media.NewMediaRow()
            song.MFID = folderID : song.Path = "/songs/a.mp3" : song.Artist = "Band" : song.Title = "Tune" : song.DiscID = "" : song.MediaCategory = "Oldies" : song.TitleFormat = 5
            ds_Media.Media.AddMediaRow(song)
            Dim entry = ds_Show.dtPlayList.AdddtPlayListRow(1.5, "Alice", "/songs/a.mp3", "Tune", "Band", "D1", 183.5, "03:03", True, 2, -10, 1.25, 170)
            ' A DBNull title gives ReadData a null to fix, and the check below expects it back as
            ' an empty string.
            entry("Title") = DBNull.Value
            ds_Show.dtRotation.AdddtRotationRow(1, "Alice", 1, 0, True, "Up Next")

            SaveData()
            Assert.True(IO.File.Exists(DataMainFilePath) AndAlso IO.File.Exists(DataMediaFilePath) AndAlso IO.File.Exists(DataShowFilePath))
            ds_Main.Clear() : ds_Media.Clear() : ds_Show.Clear()
            ReadData()

            Dim alice = ds_Main.dtSingers.FindBySinger("Alice")
            Assert.Equal("alice@example.org", alice.Email)
            Assert.True(alice.TrackHistory)
            Assert.Equal(1, ds_Media.MediaCategories.Rows.Count)
            Assert.Equal("Tune", ds_Media.Media(0).Title)
            Assert.Equal(folderID, ds_Media.Media(0).MFID)
            Dim back = ds_Show.dtPlayList(0)
            Assert.Equal("", back.Title)
            ' Time, Tempo and AP come back with their column types, so the stored -10 reads as the
            ' Single -10.0.
            Assert.Equal(183.5, back.Time)
            Assert.Equal(-10.0F, back.Tempo)
            Assert.True(back.AP)
            Assert.Equal("Up Next", ds_Show.dtRotation(0).Status)
        Finally
            ' The program's data goes back to what it held, not to what its files hold.
            SetFolderPaths()
            ' Clearing before Merge leaves only the rows the copies held.
            ds_Main.Clear() : ds_Main.Merge(before(0))
            ds_Media.Clear() : ds_Media.Merge(before(1))
            ds_Show.Clear() : ds_Show.Merge(before(2))
        End Try
    End Sub

    <Fact>
    Public Sub CleanUpSingerHistoryFoldsRepeatedSongsIntoCountsAndSavesThem()
        Dim folder As String = NewFolder()
        Try
            ' Redirects history files into the temporary folder; SetFolderPaths in Finally
            ' restores the program's own path.
            DataSingerHistoryFolderPath = folder
            Dim history As New dsSingerHistory
            ' Titles A, B, A, A: the fold should leave one A row with Count 3 and one B row with
            ' Count 1, in first-seen order.
            For Each title As String In {"A", "B", "A", "A"}
                history.dtSingerHistory.AdddtSingerHistoryRow(0, Date.Now, title, "Artist " & title, "D" & title, 0, "/songs/" & title & ".mp3", 0, 0, 0)
            Next
            ' The same number 7 is passed here and when reading back, so the saved history is
            ' found under it.
            CleanUpSingerHistory(7, history)
            Assert.Equal(2, history.dtSingerHistory.Rows.Count)
            Assert.Equal(3, history.dtSingerHistory(0).Count)
            Assert.Equal("B", history.dtSingerHistory(1).Title)
            Assert.Equal(1, history.dtSingerHistory(1).Count)

            ' A fresh data set read from disk shows the folded counts were saved, not only changed
            ' in memory.
            Dim reread As New dsSingerHistory
            ReadSingerHistory(7, reread)
            Assert.Equal(3, reread.dtSingerHistory(0).Count)
        Finally
            SetFolderPaths()
        End Try
    End Sub

End Class
