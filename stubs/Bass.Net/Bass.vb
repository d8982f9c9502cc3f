' Stand-in for Un4seen's Bass.Net (namespace Un4seen.Bass), which is a sound device and can't be
' had here. Nothing is heard: a stream is a handle for a real file whose play time is read from
' its headers (TagLibSharp), and its position runs with the clock while it plays.
Imports System.Diagnostics

Namespace Un4seen.Bass

    Public Enum BASSFlag
        BASS_DEFAULT = 0
        BASS_SAMPLE_FX = &H80
        BASS_SAMPLE_FLOAT = &H100
        BASS_FX_FREESOURCE = &H10000
        BASS_STREAM_PRESCAN = &H20000
        BASS_STREAM_DECODE = &H200000
    End Enum

    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    Public Enum BASSAttribute
        BASS_ATTRIB_VOL = 2
        BASS_ATTRIB_TEMPO = &H10000
        BASS_ATTRIB_TEMPO_PITCH = &H10001
    End Enum

    Public Enum BASSMode
        BASS_POS_BYTES = 0
    End Enum

    Public Enum BASSFXType
        BASS_FX_BFX_PEAKEQ = &H10004
        BASS_FX_BFX_MIX = &H10007
    End Enum

    Public Enum BASSError
        BASS_OK = 0
        BASS_ERROR_FILEOPEN = 2
        BASS_ERROR_HANDLE = 5
        BASS_ERROR_FILEFORM = 41
    End Enum

    ''' <summary>
    ''' One open stream: its file, its length and a position that advances with the clock while it
    ''' plays, at the rate its tempo gives.
    ''' </summary>
    Friend Class Channel
        Public Path As String
        Public Length As Long
        Public Source As Integer
        Public Attributes As New Dictionary(Of BASSAttribute, Single) From {{BASSAttribute.BASS_ATTRIB_VOL, 1.0F}}
        Public PitchValue As Integer = 1000
        Private basePosition As Long
        Private ReadOnly clock As New Stopwatch

        Public ReadOnly Property Playing() As Boolean
            Get
                Position()
                Return clock.IsRunning
            End Get
        End Property

        Private Function Rate() As Double
            Dim tempo As Single = 0
            Attributes.TryGetValue(BASSAttribute.BASS_ATTRIB_TEMPO, tempo)
            Return 1 + tempo / 100
        End Function

        Public Function Position() As Long
            Dim pos As Long = basePosition + CLng(clock.Elapsed.TotalSeconds * Rate() * Bass.BytesPerSecond)
            If pos >= Length Then
                ' A channel at its end stops there.
                pos = Length
                clock.Reset()
                basePosition = Length
            End If
            Return pos
        End Function

        Public Sub SetPosition(ByVal pos As Long)
            Dim wasPlaying As Boolean = Playing
            basePosition = Math.Max(0, Math.Min(pos, Length))
            clock.Reset()
            If wasPlaying AndAlso basePosition < Length Then clock.Start()
        End Sub

        Public Sub Play(ByVal restart As Boolean)
            If restart OrElse Position() >= Length Then SetPosition(0)
            If Length > 0 Then clock.Start()
        End Sub

        Public Sub Halt()
            basePosition = Position()
            clock.Reset()
        End Sub

        Public Function SecondsPlayed() As Double
            Return clock.Elapsed.TotalSeconds
        End Function
    End Class

    ''' <summary>
    ''' An effect on a channel; what is set is kept (the EQ per band) and read back.
    ''' </summary>
    Friend Class Effect
        Public Owner As Integer
        Public Kind As BASSFXType
        Public Bands As New Dictionary(Of Integer, AddOn.Fx.BASS_BFX_PEAKEQ)
        Public Mix As AddOn.Fx.BASSFXChan()
    End Class

    Public NotInheritable Class Bass

        ''' <summary>Bytes and seconds convert at one fixed PCM rate: 44.1 kHz, 16-bit stereo.</summary>
        Friend Const BytesPerSecond As Integer = 44100 * 2 * 2

        Friend Shared ReadOnly Channels As New Dictionary(Of Integer, Channel)
        Private Shared ReadOnly Effects As New Dictionary(Of Integer, Effect)
        Private Shared nextHandle As Integer = &H10000
        Private Shared masterVolume As Single = 1
        Friend Shared LastError As BASSError

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Reports success for any device, rate and flags, and opens no output at all, whereas BASS
        ''' opens the chosen device and returns False when it cannot.
        ''' </summary>
        Public Shared Function BASS_Init(ByVal device As Integer, ByVal freq As Integer, ByVal flags As BASSInit, ByVal win As IntPtr) As Boolean
            Return True
        End Function

        Public Shared Function BASS_Free() As Boolean
            SyncLock Channels
                Channels.Clear()
                Effects.Clear()
            End SyncLock
            Return True
        End Function

        Public Shared Function BASS_GetVolume() As Single
            Return masterVolume
        End Function

        Public Shared Function BASS_SetVolume(ByVal volume As Single) As Boolean
            If volume < 0 OrElse volume > 1 Then Return False
            ' The level is only kept for BASS_GetVolume to read back and changes no output,
            ' whereas BASS sets the volume of the output device.
            masterVolume = volume
            Return True
        End Function

        ''' <summary>Opens a file as a stream; 0 when it is missing or not a media file.</summary>
        Friend Shared Function CreateStream(ByVal file As String) As Integer
            If Not IO.File.Exists(file) Then
                LastError = BASSError.BASS_ERROR_FILEOPEN
                Return 0
            End If
            Dim seconds As Double
            Try
                Using media As TagLib.File = TagLib.File.Create(file)
                    seconds = media.Properties.Duration.TotalSeconds
                End Using
            Catch ex As Exception
                LastError = BASSError.BASS_ERROR_FILEFORM
                Return 0
            End Try
            Return Register(New Channel With {.Path = file, .Length = CLng(seconds * BytesPerSecond)})
        End Function

        Friend Shared Function Register(ByVal c As Channel) As Integer
            SyncLock Channels
                nextHandle += 1
                Channels(nextHandle) = c
                LastError = BASSError.BASS_OK
                Return nextHandle
            End SyncLock
        End Function

        Friend Shared Function Find(ByVal handle As Integer) As Channel
            Dim c As Channel = Nothing
            SyncLock Channels
                If Not Channels.TryGetValue(handle, c) Then LastError = BASSError.BASS_ERROR_HANDLE
            End SyncLock
            Return c
        End Function

        Public Shared Function BASS_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            ' Offset, length and flags are ignored, so each call opens the whole file as an
            ' ordinary stream, whereas BASS honours them: it can open only the given byte range,
            ' or make a decode-only channel that cannot be played when BASS_STREAM_DECODE is set.
            Return CreateStream(file)
        End Function

        ''' <summary>Frees a stream (with the source it was made from) or an effect; unknown handles are ignored.</summary>
        Public Shared Function BASS_StreamFree(ByVal handle As Integer) As Boolean
            SyncLock Channels
                Dim c As Channel = Nothing
                If Channels.TryGetValue(handle, c) Then
                    Channels.Remove(handle)
                    If c.Source <> 0 Then Channels.Remove(c.Source)
                    For Each fx In Effects.Where(Function(p) p.Value.Owner = handle).ToList()
                        Effects.Remove(fx.Key)
                    Next
                    Return True
                End If
                ' An effect handle is freed here too, and the result of removing it is returned,
                ' whereas BASS removes effects with BASS_ChannelRemoveFX.
                Return Effects.Remove(handle)
            End SyncLock
        End Function

        Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
            Dim c As Channel = Find(handle)
            If c Is Nothing Then Return False
            c.Play(restart)
            Return True
        End Function

        Public Shared Function BASS_ChannelPause(ByVal handle As Integer) As Boolean
            Dim c As Channel = Find(handle)
            If c Is Nothing Then Return False
            c.Halt()
            Return True
        End Function

        Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
            Return BASS_ChannelPause(handle)
        End Function

        Public Shared Function BASS_ChannelGetLength(ByVal handle As Integer, ByVal mode As BASSMode) As Long
            Dim c As Channel = Find(handle)
            Return If(c Is Nothing, -1, c.Length)
        End Function

        Public Shared Function BASS_ChannelGetPosition(ByVal handle As Integer) As Long
            Return BASS_ChannelGetPosition(handle, BASSMode.BASS_POS_BYTES)
        End Function

        Public Shared Function BASS_ChannelGetPosition(ByVal handle As Integer, ByVal mode As BASSMode) As Long
            Dim c As Channel = Find(handle)
            Return If(c Is Nothing, -1, c.Position())
        End Function

        Public Shared Function BASS_ChannelSetPosition(ByVal handle As Integer, ByVal pos As Long) As Boolean
            Return BASS_ChannelSetPosition(handle, pos, BASSMode.BASS_POS_BYTES)
        End Function

        Public Shared Function BASS_ChannelSetPosition(ByVal handle As Integer, ByVal pos As Long, ByVal mode As BASSMode) As Boolean
            Dim c As Channel = Find(handle)
            If c Is Nothing OrElse pos < 0 OrElse pos > c.Length Then Return False
            c.SetPosition(pos)
            Return True
        End Function

        Public Shared Function BASS_ChannelBytes2Seconds(ByVal handle As Integer, ByVal pos As Long) As Double
            If Find(handle) Is Nothing OrElse pos < 0 Then Return -1
            ' Every channel converts at 176400 bytes per second, whatever its file holds, so
            ' 441000 bytes give 2.5 s, whereas BASS converts with the channel's own sample rate,
            ' channel count and sample size.
            Return pos / BytesPerSecond
        End Function

        Public Shared Function BASS_ChannelGetAttribute(ByVal handle As Integer, ByVal attrib As BASSAttribute, ByRef value As Single) As Boolean
            Dim c As Channel = Find(handle)
            If c Is Nothing Then Return False
            value = 0
            c.Attributes.TryGetValue(attrib, value)
            Return True
        End Function

        Public Shared Function BASS_ChannelSetAttribute(ByVal handle As Integer, ByVal attrib As BASSAttribute, ByVal value As Single) As Boolean
            Dim c As Channel = Find(handle)
            If c Is Nothing Then Return False
            ' A new tempo takes effect from the current position on.
            Dim wasPlaying As Boolean = c.Playing
            c.Halt()
            ' Any attribute is stored on any channel, and a tempo speeds up the position of
            ' whatever channel it is set on, whereas in BASS the tempo attribute exists only on
            ' tempo streams made by the BASS_FX add-on.
            c.Attributes(attrib) = value
            If wasPlaying Then c.Play(False)
            Return True
        End Function

        ''' <summary>
        ''' -1 (an error) for a channel that is not playing or not there; while one plays, a left (low
        ''' word) and right (high word) level of 0 to 32768 that follows its volume.
        ''' </summary>
        Public Shared Function BASS_ChannelGetLevel(ByVal handle As Integer) As Integer
            Dim c As Channel = Find(handle)
            If c Is Nothing OrElse Not c.Playing Then Return -1
            Dim volume As Single = 1
            c.Attributes.TryGetValue(BASSAttribute.BASS_ATTRIB_VOL, volume)
            ' The levels are made from the time played and the channel's volume rather than from
            ' any sound, whereas BASS measures the audio. At 0 s and volume 1, the left level is
            ' CInt(32768 * 0.6) = 19661 and the right is 32768.
            Dim t As Double = c.SecondsPlayed()
            Dim left As Integer = CInt(32768 * volume * (0.6 + 0.4 * Math.Sin(t * 7)))
            Dim right As Integer = CInt(32768 * volume * (0.6 + 0.4 * Math.Cos(t * 5)))
            Return (right << 16) Or left
        End Function

        Public Shared Function BASS_ChannelSetFX(ByVal handle As Integer, ByVal type As BASSFXType, ByVal priority As Integer) As Integer
            If Find(handle) Is Nothing Then Return 0
            SyncLock Channels
                nextHandle += 1
                Effects(nextHandle) = New Effect With {.Owner = handle, .Kind = type}
                Return nextHandle
            End SyncLock
        End Function

        Private Shared Function FindEffect(ByVal handle As Integer) As Effect
            Dim fx As Effect = Nothing
            SyncLock Channels
                Effects.TryGetValue(handle, fx)
            End SyncLock
            Return fx
        End Function

        Public Shared Function BASS_FXSetParameters(ByVal handle As Integer, ByVal par As Object) As Boolean
            Dim fx As Effect = FindEffect(handle)
            If fx Is Nothing Then Return False
            If TypeOf par Is AddOn.Fx.BASS_BFX_PEAKEQ Then
                Dim eq As AddOn.Fx.BASS_BFX_PEAKEQ = DirectCast(par, AddOn.Fx.BASS_BFX_PEAKEQ)
                fx.Bands(eq.lBand) = eq.Copy()
            ElseIf TypeOf par Is AddOn.Fx.BASS_BFX_MIX Then
                fx.Mix = CType(DirectCast(par, AddOn.Fx.BASS_BFX_MIX).lChannel.Clone(), AddOn.Fx.BASSFXChan())
            Else
                Return False
            End If
            Return True
        End Function

        ''' <summary>Fills the object it is given with what was set (for an EQ, for the band it names).</summary>
        Public Shared Function BASS_FXGetParameters(ByVal handle As Integer, ByVal par As Object) As Boolean
            Dim fx As Effect = FindEffect(handle)
            If fx Is Nothing Then Return False
            If TypeOf par Is AddOn.Fx.BASS_BFX_PEAKEQ Then
                Dim eq As AddOn.Fx.BASS_BFX_PEAKEQ = DirectCast(par, AddOn.Fx.BASS_BFX_PEAKEQ)
                Dim stored As AddOn.Fx.BASS_BFX_PEAKEQ = Nothing
                If Not fx.Bands.TryGetValue(eq.lBand, stored) Then Return False
                stored.CopyTo(eq)
            ElseIf TypeOf par Is AddOn.Fx.BASS_BFX_MIX AndAlso fx.Mix IsNot Nothing Then
                DirectCast(par, AddOn.Fx.BASS_BFX_MIX).lChannel = CType(fx.Mix.Clone(), AddOn.Fx.BASSFXChan())
            Else
                Return False
            End If
            Return True
        End Function

    End Class

    Public NotInheritable Class BassNet
        Private Sub New()
        End Sub

        ''' <summary>Takes the e-mail and key the code passes and does nothing with them.</summary>
        Public Shared Sub Registration(ByVal email As String, ByVal registrationKey As String)
        End Sub
    End Class

    Public NotInheritable Class Utils
        Private Sub New()
        End Sub

        Public Shared Function LowWord32(ByVal dword As Integer) As Integer
            Return dword And &HFFFF
        End Function

        Public Shared Function HighWord32(ByVal dword As Integer) As Integer
            Return (dword >> 16) And &HFFFF
        End Function

        ''' <summary>Seconds as "hh:mm:ss" (format "HHMMSS") or "mm:ss" (format "MMSS").</summary>
        Public Shared Function FixTimespan(ByVal seconds As Double, ByVal format As String) As String
            Dim span As TimeSpan = TimeSpan.FromSeconds(Math.Max(0, seconds))
            If format = "HHMMSS" Then
                Return String.Format("{0:00}:{1:00}:{2:00}", Math.Floor(span.TotalHours), span.Minutes, span.Seconds)
            End If
            Return String.Format("{0:00}:{1:00}", Math.Floor(span.TotalMinutes), span.Seconds)
        End Function
    End Class

End Namespace
