Imports Xunit
Imports Karma

''' <summary>Exit, the version check, help and about, the licence check, remote and receiver mode, and the data files.</summary>
<Collection("Karma")>
Public Class StartExitTests
    Implements IDisposable

    Private ReadOnly karmaProgram As KarmaProgram
    Private ReadOnly main As frmMain
    Private ReadOnly settings As Karma.My.MySettings = Karma.My.MySettings.Default

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so this constructor and Dispose
    ''' bracket every test; the program and its main window come from the shared fixture and persist
    ''' between tests, so the playlist and rotation tables are emptied here before each one.
    ''' </summary>
    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
        main = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
    End Sub

    ''' <summary>
    ''' Runs after each test: it turns remote mode off, stops the command poll and closes both
    ''' players, so no polling, song or queued row carries into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        RemoteMode = RemoteModes.None
        main.timerCommandsCheck.Enabled = False
        main.Player1.CloseFile()
        main.Player2.CloseFile()
        ds_Show.dtPlayList.Clear()
        ds_Show.dtRotation.Clear()
    End Sub

    <Fact>
    Public Sub WithTheConfirmationOnExitAsksAndNoKeepsTheProgramOpen()
        settings.ConfirmAppExit = True
        Try
            Dim asked As String = Nothing
            ' The handler must be armed before SaveAsOnClose, because the confirmation is modal
            ' and blocks; the handler's timer still ticks inside the dialog's own message loop,
            ' where it records the title and answers No.
            WhenShown(Function(f) f.Text = "Confirmation", Sub(f)
                                                                asked = f.Text
                                                                ClickButton(f, "No")
                                                            End Sub)
            ' Cancel set to True on the returned arguments is what keeps the window open after the
            ' No.
            Assert.True(karmaProgram.SaveAsOnClose().Cancel)
            Assert.Equal("Confirmation", asked)
        Finally
            ' The setting is turned back off so that later tests which close the program are not
            ' stopped by this prompt.
            settings.ConfirmAppExit = False
        End Try
    End Sub

    <Fact>
    Public Sub TheVersionCheckFindsNoServiceHereAndOffersNothing()
        Dim offered As Boolean
        WhenShown(Function(f) f.Text = "Version Check", Sub(f)
                                                             offered = True
                                                             f.Close()
                                                         End Sub)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        VersionCheck()
        ' Pumping for 500 ms gives any Version Check dialog time to appear; the test passes only
        ' if none did, and the elapsed time below bounds the whole check at five seconds.
        PumpUntil(Function() offered, 500)
        Assert.False(offered)
        Assert.InRange(clock.ElapsedMilliseconds, 0, 5000)
    End Sub

    <Fact>
    Public Sub HelpAndTheWebLinksReachTheDesktopsOpenerAndTheAboutBoxShowsTheVersionTheTrialAndScrollsTheCredits()
        ' The desktop's opener hands the page to the browser named in BROWSER: here a script that notes it.
        Dim folder As String = NewFolder()
        ' The script writes its first argument and a newline to the file "opened".
        IO.File.WriteAllText(folder & "browser", "#!/bin/sh" & vbLf & "echo ""$1"" > '" & folder & "opened'" & vbLf)
        ' WriteAllText creates a file that is not executable, so chmod is needed before the opener
        ' can run the script.
        Process.Start("chmod", "+x '" & folder & "browser'").WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", folder & "browser")
        ' Deletes the marker first so that a page from an earlier call is never read as this
        ' one's, then waits up to five seconds for a complete line ending in the newline, so a
        ' half-written file is not read.
        Dim opened = Function(open As Action) As String
                         IO.File.Delete(folder & "opened")
                         open()
                         Assert.True(PumpUntil(Function() IO.File.Exists(folder & "opened") AndAlso IO.File.ReadAllText(folder & "opened").EndsWith(vbLf), 5000))
                         Return IO.File.ReadAllText(folder & "opened").Trim()
                     End Function
        Dim page As String = opened(Sub() main.MenuHelp.PerformClick())
        Assert.EndsWith("help/index.htm", page)
        ' Help opens a local file path rather than a URL, so the page's contents can be read back.
        Assert.Contains("Karma Help", IO.File.ReadAllText(page))
        Assert.StartsWith("http://", opened(Sub() main.MenuMP3Gdownloads.PerformClick()))

        Using about As New frmAbout
            about.Show()
            ' The credits label's starting Top is kept so that the scroll shows up as a smaller
            ' Top later.
            Dim start As Integer = about.lblCredits.Top
            Assert.Equal("Trial Mode", about.lblLicensee.Text)
            Assert.Equal(Color.Red, about.lblLicensee.ForeColor)
            ' Karma's product version is a plain version (the runner's stands in the label here).
            Assert.Matches("^[0-9.]+$", GetType(frmAbout).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute)().Single().InformationalVersion)
            Assert.Equal("version " & Application.ProductVersion, about.lblVersion.Text)
            Assert.True(PumpUntil(Function() about.lblCredits.Top < start))
            ' The protected OnLinkClicked is invoked through reflection with the label's first
            ' link, as a real click on it would be.
            Assert.StartsWith("http://", opened(Sub() Raise(about.hlLSwebsite, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.hlLSwebsite.Links(0)))))
            about.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ATamperedKeyFileIsRefusedAndRemoved()
        Dim keyFile As String = KeyFilePath
        Try
            ' The key file path is shared program state, so it is pointed at a fresh folder and
            ' restored in Finally, and the real key file is never touched.
            KeyFilePath = NewFolder() & "KARMA_License.txt"
            ' One comma-separated line whose fields do not form a valid key, so KeyCheckV3 must
            ' refuse it.
            IO.File.WriteAllText(KeyFilePath, """Someone"",123456789,1,638000000000000000,2" & vbCrLf)
            KeyCheckV3()
            Assert.False(Licensed)
            Assert.Equal("Trial Mode", LicensedTo)
            Assert.False(IO.File.Exists(KeyFilePath))
        Finally
            KeyFilePath = keyFile
        End Try
    End Sub

    <Fact>
    Public Sub TheRemoteModeDialogMakesAReceiverThatPollsAndNoneStopsIt()
        WhenShown(Function(f) TypeOf f Is frmRemoteMode, Sub(f)
                                                              DirectCast(f, frmRemoteMode).rbReceiver.Checked = True
                                                              DirectCast(f, frmRemoteMode).cmdOK.PerformClick()
                                                          End Sub)
        ' The default form instance is shown modally; the handler armed above chooses Receiver and
        ' clicks OK from inside that dialog's loop.
        Karma.My.MyProject.Forms.frmRemoteMode.ShowDialog(main)
        Assert.False(Cancelled)
        ' The dialog only records the choice; SetRemoteMode applies it, which in receiver mode
        ' starts polling every 250 ms.
        main.SetRemoteMode()
        Assert.Equal(RemoteModes.Receiver, RemoteMode)
        Assert.True(main.timerCommandsCheck.Enabled)
        Assert.Equal(250, main.timerCommandsCheck.Interval)
        Assert.Equal("", ReadLastBootPhase())

        WhenShown(Function(f) TypeOf f Is frmRemoteMode, Sub(f)
                                                              DirectCast(f, frmRemoteMode).rbNone.Checked = True
                                                              DirectCast(f, frmRemoteMode).cmdOK.PerformClick()
                                                          End Sub)
        Karma.My.MyProject.Forms.frmRemoteMode.ShowDialog(main)
        main.SetRemoteMode()
        Assert.False(main.timerCommandsCheck.Enabled)
    End Sub

    <Fact>
    Public Sub AReceiverCarriesOutWhatTheRemoteSendsAndRereadsItsShowData()
        Dim song As String = NewSong("Tune", 5)
        QueueSong(main, "", song)

        ' The remote's Next Song is only sent; its show data is saved with a note to reread it.
        RemoteMode = RemoteModes.Remote
        ' Nothing is passed for the sender and the event arguments.
        main.cmdNextSong_MouseDown(Nothing, Nothing)
        Assert.False(main.PlayerMain.IsPlaying)
        Assert.Equal("cmdNextSong_MouseDown", IO.File.ReadAllText(RemoteToReceiverFilePath))

        RemoteMode = RemoteModes.Receiver
        ' CommandsCheck is the work of the 250 ms poll, called directly so the test need not wait.
        ' It carries out the command named in the file, which starts the queued song, and then
        ' deletes the file.
        CommandsCheck()
        Assert.True(main.PlayerMain.IsPlaying)
        Assert.Equal("Tune", CurrentSong.Title)
        Assert.False(IO.File.Exists(RemoteToReceiverFilePath))

        RemoteMode = RemoteModes.Remote
        ' The row is added straight to the table, so in remote mode the only way the receiver can
        ' see it is through the saved show data.
        ds_Show.dtPlayList.AdddtPlayListRow(1, "", song, "Encore", "Band", "", 5, "00:05", False, 0, 0, 0, 0)
        SaveShowData()
        Assert.Equal("ReadDataShow", IO.File.ReadAllText(RemoteToReceiverFilePath))
        ds_Show.dtPlayList.Clear()
        ' The local tables are emptied and their changes accepted, so a title in the grid after
        ' CommandsCheck can only have come from rereading the saved file.
        ds_Show.AcceptChanges()
        RemoteMode = RemoteModes.Receiver
        CommandsCheck()
        Assert.Equal({"Encore"}, ColumnValues(main.ugPlaylist, "Title"))
    End Sub

    <Fact>
    Public Sub TheDataFilesAreWrittenOnlyWhenTheirDataChanged()
        SaveData()
        Dim written As Date = IO.File.GetLastWriteTimeUtc(DataShowFilePath)
        ' Waiting over a second means that an unneeded rewrite would give a later write time, even
        ' where file times are kept to the second.
        Threading.Thread.Sleep(1100)
        SaveData()
        Assert.Equal(written, IO.File.GetLastWriteTimeUtc(DataShowFilePath))
        ds_Show.dtRotation.AdddtRotationRow(1, "Ann", 0, 0, False, "")
        SaveData()
        Assert.True(IO.File.GetLastWriteTimeUtc(DataShowFilePath) > written)
        ' Clearing and then reading back shows that the added rotation row made it into the file.
        ds_Show.Clear()
        ReadShowData()
        Assert.Equal("Ann", ds_Show.dtRotation(0).Singer)
        ' The row is deleted and saved again, so the data file does not keep the added singer for
        ' later tests.
        ds_Show.dtRotation(0).Delete()
        SaveData()
    End Sub

End Class
