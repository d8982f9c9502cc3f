' Stand-in for Bass.Net's Un4seen.Bass.Misc.WaveForm: it renders no samples, only a plain
' picture as long as the file plays, and reports the render finished on the window's thread.

Namespace Un4seen.Bass.Misc

    Public Delegate Sub WAVEFORMPROC(ByVal framesDone As Integer, ByVal framesTotal As Integer, ByVal elapsedTime As TimeSpan, ByVal finished As Boolean)

    Public Class WaveForm
        Private ReadOnly fileName As String
        Private ReadOnly proc As WAVEFORMPROC
        Private ReadOnly win As Control
        Private framesTotal As Integer
        Private rendering As Boolean

        Public Property FrameResolution() As Double = 0.02
        Public Property DrawEnvelope() As Boolean
        Public Property CallbackFrequency() As Integer
        Public Property ColorBackground() As Color = Color.Black
        Public Property ColorLeft() As Color = Color.Green
        Public Property ColorRight() As Color = Color.Green

        Public Sub New(ByVal fileName As String, ByVal proc As WAVEFORMPROC, ByVal win As Control)
            Me.fileName = fileName
            Me.proc = proc
            Me.win = win
        End Sub

        Public ReadOnly Property IsRenderingInProgress() As Boolean
            Get
                Return rendering
            End Get
        End Property

        Public Function RenderStart(ByVal background As Boolean, ByVal flags As BASSFlag) As Boolean
            Dim stream As Integer = Bass.CreateStream(fileName)
            If stream = 0 Then Return False
            Dim seconds As Double = Bass.BASS_ChannelBytes2Seconds(stream, Bass.BASS_ChannelGetLength(stream, BASSMode.BASS_POS_BYTES))
            Bass.BASS_StreamFree(stream)
            framesTotal = CInt(seconds / FrameResolution)
            rendering = True
            Dim finish As Action = Sub()
                                       rendering = False
                                       ' A single callback reports every frame done with zero
                                       ' elapsed time, whereas Bass.Net's WaveForm calls back as
                                       ' the frames are rendered.
                                       If proc IsNot Nothing Then proc(framesTotal, framesTotal, TimeSpan.Zero, True)
                                   End Sub
            If background AndAlso win IsNot Nothing AndAlso win.IsHandleCreated Then
                win.BeginInvoke(finish)
            Else
                finish()
            End If
            Return True
        End Function

        ''' <summary>The background with a band in the left and right colours, one frame per column.</summary>
        Public Function CreateBitmap(ByVal width As Integer, ByVal height As Integer, ByVal frameStart As Integer, ByVal frameEnd As Integer, ByVal highQuality As Boolean) As Bitmap
            ' frameStart, frameEnd and highQuality are ignored, so any range gives the same
            ' picture, whereas Bass.Net draws the frames of the range it is given.
            Dim picture As New Bitmap(Math.Max(1, width), Math.Max(1, height))
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(ColorBackground)
                If framesTotal > 0 Then
                    Dim middle As Integer = height \ 2
                    Using left As New SolidBrush(ColorLeft), right As New SolidBrush(ColorRight)
                        g.FillRectangle(left, 0, middle \ 2, width, middle - middle \ 2)
                        g.FillRectangle(right, 0, middle, width, middle - middle \ 2)
                    End Using
                End If
            End Using
            Return picture
        End Function
    End Class

End Namespace
