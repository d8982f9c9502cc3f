' Stand-in for the Bass.Net add-ons BASS_FX, BASSWMA and the BASS video add-on (namespaces
' Un4seen.Bass.AddOn.*). Tempo and video streams are handles on the same clock as Bass's own
' streams; effect parameters are kept and read back; video windows are accepted and drawn on by
' nothing.

Namespace Un4seen.Bass.AddOn.Fx

    Public Enum BASSFXChan
        BASS_BFX_CHANALL = -1
        BASS_BFX_CHANNONE = 0
        BASS_BFX_CHAN1 = 1
        BASS_BFX_CHAN2 = 2
    End Enum

    Public Class BASS_BFX_PEAKEQ
        Public lBand As Integer
        Public fBandwidth As Single
        Public fQ As Single
        Public fCenter As Single
        Public fGain As Single
        Public lChannel As BASSFXChan = BASSFXChan.BASS_BFX_CHANALL

        Friend Function Copy() As BASS_BFX_PEAKEQ
            Return DirectCast(MemberwiseClone(), BASS_BFX_PEAKEQ)
        End Function

        Friend Sub CopyTo(ByVal other As BASS_BFX_PEAKEQ)
            other.lBand = lBand
            other.fBandwidth = fBandwidth
            other.fQ = fQ
            other.fCenter = fCenter
            other.fGain = fGain
            other.lChannel = lChannel
        End Sub
    End Class

    Public Class BASS_BFX_MIX
        Public lChannel As BASSFXChan()

        Public Sub New(ByVal ParamArray channels As BASSFXChan())
            lChannel = channels
        End Sub
    End Class

    Public NotInheritable Class BassFx
        Private Sub New()
        End Sub

        ''' <summary>
        ''' A tempo stream over a decoding stream: same file and length, its own position and
        ''' attributes. With BASS_FX_FREESOURCE, freeing it frees the source too.
        ''' </summary>
        Public Shared Function BASS_FX_TempoCreate(ByVal channel As Integer, ByVal flags As BASSFlag) As Integer
            ' This stub does not check that the source is a decoding channel. BASS_FX does check
            ' this and fails with a source that is not decoding.
            Dim source As Channel = Bass.Find(channel)
            If source Is Nothing Then Return 0
            Dim tempo As New Channel With {.Path = source.Path, .Length = source.Length}
            If (flags And BASSFlag.BASS_FX_FREESOURCE) <> 0 Then tempo.Source = channel
            Return Bass.Register(tempo)
        End Function
    End Class

End Namespace

Namespace Un4seen.Bass.AddOn.Wma

    Public NotInheritable Class BassWma
        Private Sub New()
        End Sub

        Public Shared Function BASS_WMA_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            ' Offset, length and flags are ignored and the whole file is opened. BASSWMA instead
            ' starts streaming at the given offset and honours the flags.
            Return Bass.CreateStream(file)
        End Function
    End Class

End Namespace

Namespace Un4seen.Bass.AddOn.Video

    Public Enum BASSVIDEOAction
        BASS_VIDEO_ACTION_NEWFRAME = 1
        BASS_VIDEO_ACTION_SYNC
        BASS_VIDEO_ACTION_END
        BASS_VIDEO_ACTION_START
        BASS_VIDEO_ACTION_VOLUME
        BASS_VIDEO_ACTION_FREEZE
        BASS_VIDEO_ACTION_TEMPO
        BASS_VIDEO_ACTION_PAUSE
        BASS_VIDEO_ACTION_FREQ
    End Enum

    Public Enum BASSVIDEOFlag
        BASS_VIDEO_DEFAULT = 0
    End Enum

    Public Enum BASSVIDEORatio
        BASS_VIDEO_RATIO_DEFAULT = 0
    End Enum

    Public Delegate Sub VIDEOPROC(ByVal handle As Integer, ByVal action As BASSVIDEOAction, ByVal param1 As Integer, ByVal param2 As Integer, ByVal user As IntPtr)

    Public NotInheritable Class BassVideo
        Private Sub New()
        End Sub

        Public Shared Function BASS_Video_StreamCreateFile(ByVal file As String, ByVal flags As BASSVIDEOFlag, ByVal streamFlags As BASSFlag, ByVal proc As VIDEOPROC, ByVal win As IntPtr) As Integer
            Return Bass.CreateStream(file)
        End Function

        Public Shared Function BASS_Video_StreamFree(ByVal handle As Integer) As Boolean
            Return Bass.BASS_StreamFree(handle)
        End Function

        Public Shared Function BASS_Video_Play(ByVal handle As Integer) As Boolean
            Return Bass.BASS_ChannelPlay(handle, False)
        End Function

        Public Shared Function BASS_Video_Pause(ByVal handle As Integer) As Boolean
            Return Bass.BASS_ChannelPause(handle)
        End Function

        Public Shared Function BASS_Video_Stop(ByVal handle As Integer) As Boolean
            Return Bass.BASS_ChannelStop(handle)
        End Function

        ''' <summary>Seconds.</summary>
        Public Shared Function BASS_Video_GetLength(ByVal handle As Integer) As Double
            Return Bass.BASS_ChannelBytes2Seconds(handle, Bass.BASS_ChannelGetLength(handle, BASSMode.BASS_POS_BYTES))
        End Function

        ''' <summary>Seconds.</summary>
        Public Shared Function BASS_Video_GetPosition(ByVal handle As Integer) As Double
            Return Bass.BASS_ChannelBytes2Seconds(handle, Bass.BASS_ChannelGetPosition(handle))
        End Function

        Public Shared Function BASS_Video_SetPosition(ByVal handle As Integer, ByVal seconds As Double) As Boolean
            Return Bass.BASS_ChannelSetPosition(handle, CLng(seconds * Bass.BytesPerSecond))
        End Function

        Public Shared Function BASS_Video_GetPitchValue(ByVal handle As Integer) As Integer
            Dim c As Channel = Bass.Find(handle)
            Return If(c Is Nothing, 0, c.PitchValue)
        End Function

        Public Shared Function BASS_Video_SetPitchValue(ByVal handle As Integer, ByVal value As Integer) As Boolean
            Dim c As Channel = Bass.Find(handle)
            If c Is Nothing Then Return False
            c.PitchValue = value
            Return True
        End Function

        ''' <summary>1000 is the normal speed, and each 10 above or below it one percent of tempo.</summary>
        Public Shared Function BASS_Video_SetTempoValue(ByVal handle As Integer, ByVal value As Integer) As Boolean
            Return Bass.BASS_ChannelSetAttribute(handle, BASSAttribute.BASS_ATTRIB_TEMPO, CSng((value - 1000) / 10))
        End Function

        Public Shared Function BASS_Video_SetPitchEnable(ByVal handle As Integer, ByVal enable As Boolean) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_SetTempoEnable(ByVal handle As Integer, ByVal enable As Boolean) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_AddVideo(ByVal handle As Integer, ByVal win As IntPtr, ByVal rect As Rectangle, ByVal flags As BASSVIDEOFlag) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_SetVideoWindow(ByVal handle As Integer, ByVal win As IntPtr, ByVal rect As Rectangle, ByVal videoIndex As Integer) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_WindowResize(ByVal handle As Integer, ByVal rect As Rectangle, ByVal videoIndex As Integer) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_WindowMove(ByVal handle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal flags As Integer, ByVal videoIndex As Integer) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_Repaint(ByVal handle As Integer, ByVal win As IntPtr, ByVal dc As IntPtr, ByVal videoIndex As Integer) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function

        Public Shared Function BASS_Video_SetRatio(ByVal handle As Integer, ByVal ratio As BASSVIDEORatio, ByVal value As Double, ByVal videoIndex As Integer) As Boolean
            Return Bass.Find(handle) IsNot Nothing
        End Function
    End Class

End Namespace
