Imports System.Threading

''' <summary>Helpers for tests that drive forms: tests run one at a time, under Xvfb.</summary>
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
Module UI

    ''' <summary>Runs this thread's messages until the condition holds or the time is up.</summary>
    Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 3000) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If clock.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>The value of a private field.</summary>
    Function FieldOf(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(owner)
    End Function

    ''' <summary>Writes a 16-bit stereo 44.1 kHz tone of the given length.</summary>
    Sub WriteWav(ByVal path As String, ByVal seconds As Double)
        Dim samples As Integer = CInt(44100 * seconds)
        Using w As New IO.BinaryWriter(IO.File.Create(path))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + samples * 4) : w.Write("WAVE".ToCharArray())
            w.Write("fmt ".ToCharArray()) : w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(2))
            w.Write(44100) : w.Write(44100 * 4) : w.Write(CShort(4)) : w.Write(CShort(16))
            w.Write("data".ToCharArray()) : w.Write(samples * 4)
            For i As Integer = 0 To samples - 1
                Dim v As Short = CShort(8000 * Math.Sin(2 * Math.PI * 440 * i / 44100))
                w.Write(v) : w.Write(v)
            Next
        End Using
    End Sub

    ''' <summary>Writes MPEG-1 layer III frames (128 kbit/s, 44.1 kHz) of silence, about this long.</summary>
    Sub WriteMp3(ByVal path As String, ByVal seconds As Double)
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H64
        Using output As IO.FileStream = IO.File.Create(path)
            For i As Integer = 1 To CInt(seconds * 44100 / 1152)
                output.Write(frame, 0, frame.Length)
            Next
        End Using
    End Sub

    ''' <summary>A new empty folder, its path ending in the separator.</summary>
    Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "karma-" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs the action on the first shown form that is wanted, once it shows: a modal dialog's own
    ''' message loop runs this timer too.
    ''' </summary>
    Sub WhenShown(ByVal isWanted As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso isWanted(f))
                                   If found Is Nothing Then Return
                                   timer.Stop()
                                   action(found)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Every control inside a control, at any depth.</summary>
    Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Clicks the button of a dialog (a message box, an input box) whose text is given.</summary>
    Sub ClickButton(ByVal dialog As Form, ByVal text As String)
        AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ''' <summary>Answers the next file dialog with this file name.</summary>
    Sub AnswerFileDialog(ByVal fileName As String, ByVal button As String)
        WhenShown(Function(f) f.GetType().FullName.Contains("DialogForm"),
                  Sub(f)
                      AllControls(f).OfType(Of ComboBox)().First(Function(c) c.Name.ToLower().Contains("filename") OrElse c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                      ClickButton(f, button)
                  End Sub)
    End Sub

    ''' <summary>Raises a control's event the way Windows Forms does, through its OnXxx method.</summary>
    Sub Raise(ByVal control As Control, ByVal onEvent As String, ByVal args As EventArgs)
        control.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    ''' <summary>One column's values, row by row in the order the grid shows them.</summary>
    Function ColumnValues(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal key As String) As String()
        Return Enumerable.Range(0, grid.Rows.Count).Select(Function(i) CStr(grid.Rows(i).Cells(key).Value)).ToArray()
    End Function

    ''' <summary>A tone of the given length as "title.wav" in a new folder.</summary>
    Function NewSong(ByVal title As String, ByVal seconds As Double) As String
        Dim path As String = NewFolder() & title & ".wav"
        WriteWav(path, seconds)
        Return path
    End Function

    ''' <summary>A twelve-second MP3 with its CD+G lyrics beside it, in a new folder.</summary>
    Function NewKaraokeSong() As String
        Dim karaoke As String = NewFolder() & "SC1-01 - Band - Sing.mp3"
        WriteMp3(karaoke, 12)
        IO.File.WriteAllBytes(IO.Path.ChangeExtension(karaoke, ".cdg"), New Byte(2399) {})
        Return karaoke
    End Function

    ''' <summary>Queues a song last on the playlist, titled by its file name, by "Band".</summary>
    Sub QueueSong(ByVal main As Karma.frmMain, ByVal singer As String, ByVal path As String, Optional ByVal autoPlay As Boolean = False, Optional ByVal endPoint As Double = 0)
        Karma.ds_Show.dtPlayList.AdddtPlayListRow(Karma.ds_Show.dtPlayList.Rows.Count + 1, singer, path, IO.Path.GetFileNameWithoutExtension(path), "Band", "D1", 5, "00:05", autoPlay, 0, 0, 0, endPoint)
        main.ReCalcPlayListPlaces()
    End Sub

    ''' <summary>Queues a song and starts it with Next Song.</summary>
    Sub PlayNext(ByVal main As Karma.frmMain, ByVal path As String, Optional ByVal singer As String = "")
        QueueSong(main, singer, path)
        main.cmdNextSong_MouseDown(Nothing, Nothing)
        Xunit.Assert.True(main.PlayerMain.IsPlaying)
    End Sub

    ''' <summary>A drop on a grid's row, or below its rows when the row is -1.</summary>
    Sub DropOn(ByVal grid As DataGridView, ByVal row As Integer, ByVal data As String, Optional ByVal dragged As Integer = -1)
        PumpUntil(Function() grid.RowCount = DirectCast(grid, Infragistics.Win.UltraWinGrid.UltraGrid).Rows.Count, 1000)
        grid.PerformLayout()
        If dragged >= 0 Then
            DirectCast(grid, Infragistics.Win.UltraWinGrid.UltraGrid).Selected.Rows.Clear()
            DirectCast(grid, Infragistics.Win.UltraWinGrid.UltraGrid).Rows(dragged).Selected = True
        End If
        Dim target As Rectangle = grid.GetRowDisplayRectangle(If(row < 0, grid.RowCount - 1, row), False)
        Dim client As New Point(target.X + 5, If(row < 0, target.Bottom + 10, target.Y + target.Height \ 2))
        If row < 0 AndAlso grid.RowCount = 0 Then client = New Point(5, grid.ColumnHeadersHeight + 10)
        Dim screen As Point = grid.PointToScreen(client)
        Raise(grid, "OnDragDrop", New DragEventArgs(New DataObject(data), 0, screen.X, screen.Y, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

End Module
