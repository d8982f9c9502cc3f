Imports Xunit
Imports Karma

''' <summary>Karma's player, clsLSPlayer, on the BASS, CD+G and zip stand-ins, on files the tests make.</summary>
<Collection("Karma")>
Public Class PlayerTests

    Private Shared Function NewPlayer() As clsLSPlayer
        ' Each player gets its own new unzip folder, so files unpacked in one test cannot be found
        ' by another.
        Return New clsLSPlayer With {.UnZipLocation = NewFolder()}
    End Function

    <Fact>
    Public Sub ASongOpensWithItsLengthPlaysAndRaisesReachedEndAtItsEnd()
        Dim song As String = NewFolder() & "Artist - Title.wav"
        WriteWav(song, 0.6)
        Dim player As clsLSPlayer = NewPlayer()
        Dim reachedEnd As Boolean
        ' The event sets a flag that PumpUntil polls, with a limit of 5000, while the 0.6 second
        ' song plays out.
        AddHandler player.PlayingReachedEnd, Sub() reachedEnd = True
        player.OpenFile(song)
        Assert.Equal(clsLSPlayer.FileTypes.AudioOnly, player.FileType)
        Assert.InRange(player.TimeLength, 0.55, 0.65)
        ' A length of 0.6 seconds shows as "00:00", so the fraction of a second is dropped rather
        ' than rounded up.
        Assert.Equal("00:00", player.TimeLengthMS)
        player.Play(True)
        Assert.True(player.IsPlaying)
        Assert.True(PumpUntil(Function() reachedEnd, 5000))
        Assert.False(player.IsPlaying)
        player.CloseFile()
    End Sub

    <Fact>
    Public Sub AFadeOutEndsInPlayingStoppedWithTheVolumeRestored()
        Dim song As String = NewFolder() & "Long.wav"
        WriteWav(song, 5)
        Dim player As clsLSPlayer = NewPlayer()
        Dim stopped As Boolean
        AddHandler player.PlayingStopped, Sub() stopped = True
        player.OpenFile(song)
        player.Play(True)
        Dim volume As Single = player.ChannelVolume
        ' StopPlay(0.5) fades instead of stopping at once, so the player still plays right after
        ' the call.
        player.StopPlay(0.5)
        Assert.True(player.IsPlaying)
        Assert.True(PumpUntil(Function() stopped, 5000))
        Assert.False(player.IsPlaying)
        ' Once PlayingStopped has fired, the channel volume is back at its value before the fade.
        Assert.Equal(volume, player.ChannelVolume)
        player.CloseFile()
    End Sub

    <Fact>
    Public Sub AFadeInStartsSilentAndReachesTheVolume()
        Dim song As String = NewFolder() & "Long.wav"
        WriteWav(song, 5)
        Dim player As clsLSPlayer = NewPlayer()
        player.OpenFile(song)
        player.ChannelVolume = 0.8F
        ' The fade-in starts near silence and must climb to the 0.8 set just before, within a
        ' limit of 3000.
        player.Play(True, 1)
        Assert.True(player.ChannelVolume < 0.1F)
        Assert.True(PumpUntil(Function() player.ChannelVolume = 0.8F, 3000))
        player.CloseFile()
    End Sub

    <Fact>
    Public Sub AnMp3WithItsCdgOpensAsKaraoke()
        Dim song As String = NewFolder() & "SC1001-01 - Artist - Title.mp3"
        WriteMp3(song, 2)
        ' A .cdg file with the same base name next to the MP3 is what makes the file open as MP3+G
        ' karaoke.
        IO.File.WriteAllBytes(IO.Path.ChangeExtension(song, ".cdg"), New Byte(2399) {})
        Dim player As clsLSPlayer = NewPlayer()
        player.OpenFile(song)
        Assert.Equal(clsLSPlayer.FileTypes.MP3Gkaraoke, player.FileType)
        Assert.InRange(player.TimeLength, 1.8, 2.2)
        player.CloseFile()
    End Sub

    <Fact>
    Public Sub AZippedPairIsUnpackedFlatAndOpensAsKaraoke()
        Dim source As String = NewFolder()
        WriteMp3(source & "song.mp3", 1)
        IO.File.WriteAllBytes(source & "song.cdg", New Byte(2399) {})
        Dim zipPath As String = NewFolder() & "SC1001-02 - Artist - Title.zip"
        Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(zipPath, IO.Compression.ZipArchiveMode.Create)
            ' Both entries sit in an "inner/" folder, yet the player must unpack them straight
            ' into UnZipLocation and point Path at the unpacked MP3.
            IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, source & "song.mp3", "inner/song.mp3")
            IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, source & "song.cdg", "inner/song.cdg")
        End Using

        Dim player As clsLSPlayer = NewPlayer()
        player.OpenFile(zipPath)
        Assert.Equal(clsLSPlayer.FileTypes.MP3Gkaraoke, player.FileType)
        Assert.Equal(player.UnZipLocation & "song.mp3", player.Path)
        Assert.True(IO.File.Exists(player.UnZipLocation & "song.cdg"))
        Assert.InRange(player.TimeLength, 0.8, 1.2)
        player.CloseFile()
    End Sub

End Class
