Imports Un4seen.Bass

''' <summary>
''' Example: writes a five-second WAV file, plays it as a BASS stream and shows its levels on an
''' LRMeter; the bars clear when the stream ends. Closing the form ends the program with End,
''' since the meter runs on its own thread.
''' </summary>
Public Class ExampleForm
    Inherits Form

    Private WithEvents Meter As New Privitra.LRMeters.LRMeter
    Private ReadOnly status As New Label
    Private stream As Integer

    Public Sub New()
        Text = "Privitra.LRMeters example"
        ClientSize = New Size(300, 90)
        Meter.Location = New Point(10, 10)
        Meter.Size = New Size(280, 40)
        status.Location = New Point(10, 60)
        status.AutoSize = True
        Controls.Add(Meter)
        Controls.Add(status)
    End Sub

    Private Sub ExampleForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "lrmeter-example.wav")
        WriteTone(path, 5)
        stream = Bass.BASS_StreamCreateFile(path, 0, 0, BASSFlag.BASS_DEFAULT)
        Meter.RefreshInterval = 30
        Meter.BackColor = Color.White
        Meter.ForeColor = Color.SeaGreen
        Meter.BassStream = stream
        Meter.MeterEnabled = True
        Bass.BASS_ChannelPlay(stream, False)
        status.Text = "Playing " & path
    End Sub

    ''' <summary>A 16-bit stereo 44.1 kHz sine tone.</summary>
    Public Shared Sub WriteTone(ByVal path As String, ByVal seconds As Integer)
        Dim samples As Integer = 44100 * seconds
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

    Private Sub ExampleForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Public Shared Sub Main()
        Application.Run(New ExampleForm)
    End Sub

End Class
