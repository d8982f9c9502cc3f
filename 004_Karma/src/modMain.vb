''' <summary>
''' Settings and data live in module-wide fields shared by every form. SetFolderPaths fills the path
''' fields from RemoteMode, so it has to run before LoadSettings, ReadData or any save.
''' </summary>
Module modMain
    ''' <summary>
    ''' Lists the extensions separated by spaces, each with its leading dot. SupportedFilesFilter
    ''' gives the same set in file-dialog filter form: a label, a bar, then patterns joined by
    ''' semicolons.
    ''' </summary>
    Friend Const SupportedExtensions As String = ".avi .mpg .mpeg .mp3 .mp4 .m4a .m4v .ogg .wav .wma .wmv .zip"
    Friend Const SupportedFilesFilter As String = "Supported Files|*.avi;*.mpg;*.mpeg;*.mp3;*.mp4;*.m4a;*.m4v;*.ogg;*.wma;*.wmv;*.wav;*.zip"
    Friend KarmaDataFolderPath As String
    Friend DataMediaFilePath As String
    Friend DataMainFilePath As String
    ''' <summary>
    ''' SetFolderPaths replaces this initial value with KarmaDataFolderPath &amp; "DataShow.xml".
    ''' Until then, it points at the local Documents folder.
    ''' </summary>
    Friend DataShowFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Karma Data\DataShow.xml"
    Friend BootLogFilePath As String = Application.StartupPath & "\BootLog.txt"
    Friend UnZipPath As String = Application.StartupPath & "\TempUnZipT"
    Friend RemoteToReceiverFilePath As String
    Friend ReceiverToRemoteFilePath As String
    Friend KioskToReceiverFilePath As String
    Friend ReceiverToKioskFilePath As String
    Friend BadFilesFolderPath As String
    Friend DataSingerHistoryFolderPath As String
    Friend PlaylistsPath As String
    Friend SkinsPath As String
    Friend EQsPath As String
    Friend SingerListsPath As String
    Friend SFXPath As String
    Friend VenueMessagesPath As String
    Friend CommandsPath As String
    Friend CommandText As String
    ''' <summary>
    ''' The three typed datasets are each loaded whole from one XML file and written back whole.
    ''' ReadData fills them and SaveData or SaveShowData writes them.
    ''' </summary>
    Friend ds_Main As New dsMain
    Friend ds_Media As New dsMedia
    Friend ds_Show As New dsShow
    Friend AppIsLoading As Boolean = True
    ''' <summary>
    ''' RemoteMode decides which data folder is used and which command file each side reads and
    ''' writes. None turns command exchange off.
    ''' </summary>
    Friend RemoteMode As RemoteModes = RemoteModes.None
    Friend Cancelled As Boolean
    Friend SelectedSinger As String
    Friend CurrentSong As New SongStructure
    Friend SelectedSong As New SongStructure

    ''' <summary>
    ''' SongStructure is a value type, so assigning CurrentSong from SelectedSong copies every
    ''' field. Later edits to one don't show in the other.
    ''' </summary>
    Friend Structure SongStructure
        Friend Path As String
        Friend Singer As String
        Friend Title As String
        Friend Artist As String
        Friend DiscID As String
        Friend Pitch As Single
        Friend Tempo As Single
        Friend Time As Double
        Friend TimeMS As String
        Friend StartPoint As Double
        Friend EndPoint As Double
        Friend PlaylistRow As Integer
        Friend AutoPlay As Boolean
        Friend MPX As Integer
    End Structure

    ''' <summary>
    ''' These are the older locations under the program folder. LoadSettings moves their contents to
    ''' the current data folder once.
    ''' </summary>
    Friend OldDataMediaFilePath As String = Application.StartupPath & "\data\DataMedia.xml"
    Friend OldDataMainFilePath As String = Application.StartupPath & "\data\DataMain.xml"
    Friend OldDataShowFilePath As String = Application.StartupPath & "\data\DataShow.xml"
    Friend OldDataSingerHistoryFolderPath As String = Application.StartupPath & "\data\SingerHistory\"
    Friend Sub LoadSettings()
        ' Upgrade copies user settings from an earlier install only while the SettingsUpgraded
        ' flag is False. Setting the flag and saving makes this block run once. It also clamps
        ' CrossFadeTime to at most 5 and FontSizeGrids to at least 8.
        If My.Settings.SettingsUpgraded = False Then
            My.Settings.Upgrade()
            My.Settings.SettingsUpgraded = True
            If My.Settings.LastPathOpenMediaFile = "" Then My.Settings.LastPathOpenMediaFile = My.Computer.FileSystem.SpecialDirectories.Desktop
            If My.Settings.CrossFadeTime > 5 Then My.Settings.CrossFadeTime = 5
            If My.Settings.FontSizeGrids < 8 Then My.Settings.FontSizeGrids = 8
            My.Settings.Save()
        End If

        ' A file is moved only when the new location has none yet, so newer data is never
        ' overwritten. A failed move is ignored and the old file stays where it was.
        If System.IO.File.Exists(OldDataMediaFilePath) And Not System.IO.File.Exists(DataMediaFilePath) Then Try : System.IO.File.Move(OldDataMediaFilePath, DataMediaFilePath) : Catch ex As Exception : End Try
        If System.IO.File.Exists(OldDataMainFilePath) And Not System.IO.File.Exists(DataMainFilePath) Then Try : System.IO.File.Move(OldDataMainFilePath, DataMainFilePath) : Catch ex As Exception : End Try
        If System.IO.File.Exists(OldDataShowFilePath) And Not System.IO.File.Exists(DataShowFilePath) Then Try : System.IO.File.Move(OldDataShowFilePath, DataShowFilePath) : Catch ex As Exception : End Try
        If System.IO.Directory.Exists(OldDataSingerHistoryFolderPath) Then
            Dim DirInfo As New System.IO.DirectoryInfo(OldDataSingerHistoryFolderPath)
            For Each f As System.IO.FileSystemInfo In DirInfo.GetFileSystemInfos()
                ' TryCast yields Nothing for subfolders. AndAlso makes the TypeOf test guard every
                ' use of fi, so only plain files are moved.
                Dim fi As System.IO.FileInfo = TryCast(f, System.IO.FileInfo)
                If TypeOf f Is System.IO.FileInfo AndAlso Not System.IO.File.Exists(DataSingerHistoryFolderPath & fi.Name) Then
                    Try : fi.MoveTo(DataSingerHistoryFolderPath & fi.Name) : Catch ex As Exception : End Try
                End If
            Next
        End If

        ' Only empty slots get a default sound from the Sound Effects folder, so sounds the user
        ' picked are kept. SFXPath must already be set by SetFolderPaths.
        If My.Settings.SFXpath1 = "" Then My.Settings.SFXpath1 = SFXPath & "Applause (Concert).mp3"
        If My.Settings.SFXpath2 = "" Then My.Settings.SFXpath2 = SFXPath & "Applause (Golf Clap).mp3"
        If My.Settings.SFXpath3 = "" Then My.Settings.SFXpath3 = SFXPath & "Bomb Explosion.mp3"
        If My.Settings.SFXpath4 = "" Then My.Settings.SFXpath4 = SFXPath & "Bomb Fall.mp3"
        If My.Settings.SFXpath5 = "" Then My.Settings.SFXpath5 = SFXPath & "Cell Phone Ring.mp3"
        If My.Settings.SFXpath6 = "" Then My.Settings.SFXpath6 = SFXPath & "Chicken Cluck.mp3"
        If My.Settings.SFXpath7 = "" Then My.Settings.SFXpath7 = SFXPath & "Glass Break.mp3"
        If My.Settings.SFXpath8 = "" Then My.Settings.SFXpath8 = SFXPath & "Scream.mp3"
        If My.Settings.SFXpath9 = "" Then My.Settings.SFXpath9 = SFXPath & "Tire Screech.mp3"
        If My.Settings.SFXpath10 = "" Then My.Settings.SFXpath10 = SFXPath & "Toilet Flush.mp3"
        frmMain.ugMedia.Cursor = Cursors.Default
        frmMain.ugRotation.Cursor = Cursors.Default
        frmMain.ugPlaylist.Cursor = Cursors.Default
        frmMain.ugRotation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        frmMain.ugPlaylist.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
    End Sub

    Friend Sub ReadData()
        ReadSingerData()
        ReadMediaData()
        ReadShowData()
    End Sub

    Friend Sub ReadSingerData()
        Try
            ds_Main.Clear()
            ' IgnoreSchema reads only the rows that fit the dataset's own schema. A missing or
            ' unreadable file throws, and the catch leaves an empty dataset.
            ds_Main.ReadXml(DataMainFilePath, XmlReadMode.IgnoreSchema)
        Catch ex As Exception
            ds_Main.Clear()
        End Try
        ' AcceptChanges marks the loaded rows as unchanged. Because of that, SaveData writes this
        ' file back only after a real edit.
        ds_Main.AcceptChanges()
    End Sub

    Friend Sub ReadMediaData()
        Try
            ds_Media.Clear()
            ds_Media.ReadXml(DataMediaFilePath, XmlReadMode.IgnoreSchema)
        Catch ex As Exception
            ds_Media.Clear()
        End Try
        ' An empty or missing file gets two default categories. AcceptChanges then runs after
        ' them, so the defaults alone don't make HasChanges true and aren't written until
        ' something else changes.
        If ds_Media.MediaCategories.Rows.Count = 0 Then
            ds_Media.MediaCategories.AddMediaCategoriesRow("Karaoke", True)
            ds_Media.MediaCategories.AddMediaCategoriesRow("DJ Music", True)
        End If
        ds_Media.AcceptChanges()
    End Sub

    Friend Sub ReadShowData()
        Try
            ds_Show.Clear()
            ds_Show.ReadXml(DataShowFilePath, XmlReadMode.IgnoreSchema)
        Catch ex As Exception
            ds_Show.Clear()
        End Try
        ' Changes are accepted before the nulls are filled in. Each replacement below therefore
        ' marks its row modified, so the next save writes the repaired values.
        ds_Show.AcceptChanges()

        ' Fix any nulls.

        If ds_Show.dtPlayList.Rows.Count > 0 Then
            ' Fields missing from the XML load as DBNull. They are set to "" for text, 0 for
            ' numbers and False for AP, so later code can read them without null checks.
            For r As Integer = 0 To ds_Show.dtPlayList.Rows.Count - 1
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("Singer")) Then ds_Show.dtPlayList.Rows(r)("Singer") = ""
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("Title")) Then ds_Show.dtPlayList.Rows(r)("Title") = ""
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("Artist")) Then ds_Show.dtPlayList.Rows(r)("Artist") = ""
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("DiscID")) Then ds_Show.dtPlayList.Rows(r)("DiscID") = ""
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("TimeMS")) Then ds_Show.dtPlayList.Rows(r)("TimeMS") = ""
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("Time")) Then ds_Show.dtPlayList.Rows(r)("Time") = 0
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("StartPoint")) Then ds_Show.dtPlayList.Rows(r)("StartPoint") = 0
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("EndPoint")) Then ds_Show.dtPlayList.Rows(r)("EndPoint") = 0
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("Tempo")) Then ds_Show.dtPlayList.Rows(r)("Tempo") = 0
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("AP")) Then ds_Show.dtPlayList.Rows(r)("AP") = False
                If IsDBNull(ds_Show.dtPlayList.Rows(r)("Pitch")) Then ds_Show.dtPlayList.Rows(r)("Pitch") = 0
            Next
        End If
    End Sub

    Friend Sub SaveData()
        ' HasChanges is tested before AcceptChanges clears it. After a write, the other side is
        ' told by command to reload the file.
        If ds_Main.HasChanges() Then ds_Main.AcceptChanges() : ds_Main.WriteXml(DataMainFilePath, XmlWriteMode.IgnoreSchema) : If RemoteMode <> RemoteModes.None Then SendCommand("ReadDataMain")
        If ds_Media.HasChanges() Then ds_Media.AcceptChanges() : ds_Media.WriteXml(DataMediaFilePath, XmlWriteMode.IgnoreSchema)
        ' Here the file is written before changes are accepted. If WriteXml throws, the show
        ' changes stay pending.
        If ds_Show.HasChanges() Then ds_Show.WriteXml(DataShowFilePath, XmlWriteMode.IgnoreSchema) : ds_Show.AcceptChanges() : If RemoteMode <> RemoteModes.None Then SendCommand("ReadDataShow")
    End Sub

    Friend Sub SaveShowData()
        ' UpdateData commits edits still open in the grids into ds_Show. Without it, HasChanges
        ' could miss the row being edited.
        frmMain.ugPlaylist.UpdateData()
        frmMain.ugRotation.UpdateData()
        If ds_Show.HasChanges() Then
            Try
                ds_Show.WriteXml(DataShowFilePath, XmlWriteMode.IgnoreSchema)
            Catch ex As Exception
                ' On a failed write the changes are left unaccepted. The next call finds
                ' HasChanges still true and tries again.
                Exit Sub
            End Try
            ds_Show.AcceptChanges()
            If RemoteMode <> RemoteModes.None Then SendCommand("ReadDataShow")
        End If
    End Sub

    Friend Sub ReadSingerHistory(ByVal SingerID As Integer, ByRef dsSH As dsSingerHistory)
        dsSH.Clear()
        ' Each singer has a file named by ID, for example "Singer History\42.xml" for ID 42. A
        ' missing file leaves dsSH empty.
        Try : dsSH.ReadXml(DataSingerHistoryFolderPath & SingerID.ToString & ".xml", XmlReadMode.IgnoreSchema) : Catch ex As Exception : End Try
        CleanUpSingerHistory(SingerID, dsSH)
    End Sub

    Friend Sub SaveSingerHistory(ByVal SingerID As Integer, ByRef dsSH As dsSingerHistory)
        If dsSH.HasChanges() Then
            dsSH.AcceptChanges()
            dsSH.WriteXml(DataSingerHistoryFolderPath & SingerID.ToString & ".xml", XmlWriteMode.IgnoreSchema)
        End If
    End Sub

    ''' <summary>
    ''' A missing file or a failed delete is ignored.
    ''' </summary>
    Friend Sub DeleteSingerHistory(ByVal SingerID As Integer)
        Try : System.IO.File.Delete(DataSingerHistoryFolderPath & SingerID.ToString & ".xml") : Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Duplicates are merged only while the first row's Count is still 0. Each remaining entry then
    ''' holds in Count how many times the same Title, Artist and DiscID appeared.
    ''' </summary>
    Friend Sub CleanUpSingerHistory(ByVal SingerID As Integer, ByRef dsSH As dsSingerHistory)
        If dsSH.dtSingerHistory.Rows.Count = 0 Then Exit Sub
        If dsSH.dtSingerHistory.Rows(0)("Count") <> 0 Then Exit Sub
        Dim x As Integer = 0
        Dim l As Integer = 0
        Dim z As Integer = 0
        Do
            z = 0
            ' Rows from ReadXml are still in the Added state, so Delete removes them from Rows at
            ' once. Walking l downward to x keeps the indexes at or below l in place, x included.
            ' For rows A, B, A: with x = 0 the last A is removed and A gets Count 2; with x = 1, B
            ' gets Count 1; then the loop ends.
            For l = dsSH.dtSingerHistory.Rows.Count - 1 To x Step -1
                If dsSH.dtSingerHistory.Rows(x)("Title") = dsSH.dtSingerHistory.Rows(l)("Title") And dsSH.dtSingerHistory.Rows(x)("Artist") = dsSH.dtSingerHistory.Rows(l)("Artist") And dsSH.dtSingerHistory.Rows(x)("DiscID") = dsSH.dtSingerHistory.Rows(l)("DiscID") Then
                    z += 1
                    If l <> x Then dsSH.dtSingerHistory.Rows(l).Delete()
                End If
            Next
            dsSH.dtSingerHistory.Rows(x)("Count") = z
            x += 1
        Loop Until dsSH.dtSingerHistory.Rows.Count < x + 1
        ' The merged counts mark rows modified, so SaveSingerHistory writes the cleaned file back.
        SaveSingerHistory(SingerID, dsSH)
    End Sub

    Friend Sub ClearUnZipFolders()
        ClearFolderOfFiles(Application.StartupPath & "\TempUnZip1")
        ClearFolderOfFiles(Application.StartupPath & "\TempUnZip2")
        ClearFolderOfFiles(Application.StartupPath & "\TempUnZipT")
    End Sub

    Public Function LoadTextFileString(ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As String
        Try
            Dim streamR As New System.IO.StreamReader(FullPath)
            Dim strText As String = streamR.ReadToEnd
            streamR.Close()
            Return strText
        Catch ex As Exception
            ErrInfo = ex.Message
            ' On failure, Nothing is returned and ex.Message goes into ErrInfo. This lets a caller
            ' tell a failed read from an empty file, which returns "".
            Return Nothing
        End Try
    End Function
    Public Function SaveTextFileString(ByVal strData As String, ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As Boolean
        SaveTextFileString = False
        Try

            ' This StreamWriter constructor replaces any existing file at FullPath rather than
            ' appending to it.
            Dim streamW As New System.IO.StreamWriter(FullPath)
            streamW.Write(strData)
            streamW.Close()
            Return True
        Catch ex As Exception
            ErrInfo = ex.Message
            Return False
        End Try
    End Function

    Friend Sub SetFolderPaths()
        Select Case RemoteMode
            Case RemoteModes.None, RemoteModes.Receiver
                ' KarmaDataFolderPath always ends in a backslash, and every path below is joined
                ' to it by plain concatenation. The RemoteKarmaDataFolderPath setting needs that
                ' trailing separator too.
                KarmaDataFolderPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Karma Data\"
            Case RemoteModes.Remote
                KarmaDataFolderPath = My.Settings.RemoteKarmaDataFolderPath
                ' Under Mono a \\ path is a folder of this machine (a mounted share), which the XML
                ' readers would take for a network host: it is used from its root instead.
                If Type.GetType("Mono.Runtime") IsNot Nothing Then KarmaDataFolderPath = Mid(KarmaDataFolderPath, 2)
        End Select
        BadFilesFolderPath = KarmaDataFolderPath & "Bad Files\"
        DataSingerHistoryFolderPath = KarmaDataFolderPath & "Singer History\"
        PlaylistsPath = KarmaDataFolderPath & "Playlists\"
        SkinsPath = KarmaDataFolderPath & "Skins\"
        EQsPath = KarmaDataFolderPath & "EQs\"
        SingerListsPath = KarmaDataFolderPath & "Singer Lists\"
        SFXPath = KarmaDataFolderPath & "Sound Effects\"
        VenueMessagesPath = KarmaDataFolderPath & "Venue Messages\"
        CommandsPath = KarmaDataFolderPath & "Commands\"
        DataMediaFilePath = KarmaDataFolderPath & "DataMedia.xml"
        DataMainFilePath = KarmaDataFolderPath & "DataMain.xml"
        DataShowFilePath = KarmaDataFolderPath & "DataShow.xml"
        ' Each pair of sides talks through two one-way text files. Each side writes one file and
        ' reads the other, as CommandsCheck and SendCommand choose by RemoteMode.
        RemoteToReceiverFilePath = CommandsPath & "RemoteToReceiver.txt"
        ReceiverToRemoteFilePath = CommandsPath & "ReceiverToRemote.txt"
        KioskToReceiverFilePath = CommandsPath & "KioskToReceiver.txt"
        ReceiverToKioskFilePath = CommandsPath & "ReceiverToKiosk.txt"
        ' The data folders, and the players' unzip folders beside the program, are made the first
        ' time they are needed.
        For Each folder As String In New String() {BadFilesFolderPath, DataSingerHistoryFolderPath, PlaylistsPath, SkinsPath, EQsPath, SingerListsPath, SFXPath, VenueMessagesPath, CommandsPath, _
                                                   Application.StartupPath & "\TempUnZip1", Application.StartupPath & "\TempUnZip2", Application.StartupPath & "\TempUnZipT", Application.StartupPath & "\TempUnZipSFX"}
            ' CreateDirectory does nothing for a folder that already exists. It also creates any
            ' missing parent folders.
            IO.Directory.CreateDirectory(folder)
        Next
    End Sub

    Friend Sub WriteToBootLog(ByVal LastBootPhase As String)
        ' The file is overwritten each time, so it only ever holds the most recent phase name.
        Using sw As New IO.StreamWriter(BootLogFilePath)
            sw.Write(LastBootPhase)
            sw.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Returns "" when no boot log exists or it can't be read. Otherwise it returns the phase
    ''' written last by WriteToBootLog.
    ''' </summary>
    Friend Function ReadLastBootPhase() As String
        Dim LastPhase As String = ""
        If System.IO.File.Exists(BootLogFilePath) Then
            Try
                Using rw As New System.IO.StreamReader(BootLogFilePath)
                    LastPhase = rw.ReadToEnd
                    rw.Close()
                    Exit Try
                End Using
            Catch ex As Exception

            End Try
        End If
        Return LastPhase
    End Function

    Friend Sub DeleteBootLog()
        ' Once the log is removed, ReadLastBootPhase returns "" on the next start.
        Try : System.IO.File.Delete(BootLogFilePath) : Catch ex As Exception : End Try
    End Sub

    Friend Sub CommandsCheck()
        Dim FilePath As String = ""
        ' The shared CommandText is reset first. When no command file exists, it stays "" and none
        ' of the cases below match.
        CommandText = ""
        Select Case RemoteMode
            Case RemoteModes.Receiver
                ' The Receiver reads what the Remote writes, and the Remote reads what the
                ' Receiver writes. This mirrors the choice made in SendCommand.
                FilePath = RemoteToReceiverFilePath
            Case RemoteModes.Remote
                FilePath = ReceiverToRemoteFilePath
            Case Else
                Exit Sub
        End Select
        If System.IO.File.Exists(FilePath) Then
            Try
                Using sr As New System.IO.StreamReader(FilePath)
                    CommandText = sr.ReadToEnd
                    sr.Close()
                    Exit Try
                End Using
            Catch ex As Exception

            End Try
            ' An empty or unreadable file is left in place. It is deleted only after a command was
            ' read, which frees the slot for the next command.
            If CommandText = "" Then Exit Sub
            Try : System.IO.File.Delete(FilePath) : Catch ex As Exception : End Try
        End If
        ' Reload commands are handled in both modes. Each reloads the changed dataset from disk
        ' and refreshes the views that show it.
        If CommandText = "ReadDataShow" Then
            ReadShowData()
            frmMain.SetupDataViews()
            frmMain.UpdatePlaylistTimeTotals()
        End If
        If CommandText = "ReadDataMain" Then
            ReadSingerData()
            frmMain.ShowRotation()
        End If
        Select Case RemoteMode
            Case RemoteModes.Receiver

                ' Playback commands take effect only on the Receiver. They run the named frmMain
                ' handler with Nothing for sender and event arguments, and unknown text is
                ' ignored.
                Select Case CommandText
                    Case "cmdMute_Click" : frmMain.cmdMute_Click(Nothing, Nothing)
                    Case "lblVolumeLevel_Click" : frmMain.lblVolumeLevel_Click(Nothing, Nothing)
                    Case "cmdVolumeDown_MouseDown" : frmMain.cmdVolumeDown_MouseDown(Nothing, Nothing)
                    Case "cmdVolumeUp_MouseDown" : frmMain.cmdVolumeUp_MouseDown(Nothing, Nothing)
                    Case "cmdPlayFromStart_MouseDown" : frmMain.cmdPlayFromStart_MouseDown(Nothing, Nothing)
                    Case "cmdPlayPause_MouseDown" : frmMain.cmdPlayPause_MouseDown(Nothing, Nothing)
                    Case "cmdStop_MouseDown" : frmMain.cmdStop_MouseDown(Nothing, Nothing)
                    Case "cmdFadeStop_MouseDown" : frmMain.cmdFadeStop_MouseDown(Nothing, Nothing)
                    Case "cmdNextSong_MouseDown" : frmMain.cmdNextSong_MouseDown(Nothing, Nothing)
                    Case "cmdNextSinger_MouseDown" : frmMain.cmdNextSinger_MouseDown(Nothing, Nothing)
                End Select
            Case RemoteModes.Remote
        End Select
    End Sub

    Friend Sub SendCommand(ByVal CommandText As String)
        ' JobPause(True) is undone in the Finally block. That happens even when the mode has no
        ' command file and Exit Sub leaves early, or when the write throws.
        frmMain.JobPause(True)
        Try
            Dim FilePath As String = ""
            Select Case RemoteMode
                Case RemoteModes.Receiver
                    FilePath = ReceiverToRemoteFilePath
                Case RemoteModes.Remote
                    FilePath = RemoteToReceiverFilePath
                Case Else
                    Exit Sub
            End Select
            ' The command file is overwritten. A second command sent before the other side reads
            ' the first one replaces it.
            Using sw As New System.IO.StreamWriter(FilePath)
                sw.Write(CommandText)
                sw.Close()
            End Using
        Finally
            frmMain.JobPause(False)
        End Try
    End Sub

    Public Function ColorToRGB(ByVal Color As Color) As Integer
        ' RGB packs the channels as R + G*256 + B*65536 and drops alpha. Pure red gives 255 and
        ' pure blue gives 16711680.
        Return RGB(Color.R, Color.G, Color.B)
    End Function

    ''' <summary>
    ''' Opens a web address or a document. Mono opens none by itself: there the desktop's opener is
    ''' given it.
    ''' </summary>
    Friend Sub OpenWithDesktop(ByVal target As String)
        If Type.GetType("Mono.Runtime") Is Nothing Then
            Process.Start(target)
        Else
            Process.Start("xdg-open", target)
        End If
    End Sub
End Module
