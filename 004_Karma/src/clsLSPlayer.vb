''' <summary>
''' Runs one playback deck: it plays plain audio, an MP3 (or WAV/WMA) with a matching CDG lyric
''' file, either loose or extracted from a zip, or a video with two picture outputs. OpenFile
''' classifies the file and builds a BASS stream with tempo, a ten-band EQ and a channel-mix effect,
''' then sets IsLoaded. Play, Pause and StopPlay drive the sound, the two lyric displays chosen by
''' CDGengine, and the video outputs together, and raise the matching events. SynchCDG pushes the
''' stream position to the lyric players, timerMonitor polls the remaining time to detect the end,
''' and two 50 ms timers run fades that any seek cancels.
''' </summary>
<System.Security.SuppressUnmanagedCodeSecurity()> _
Public Class clsLSPlayer

   ''' <summary>
   ''' Native CDG player entry points. Each open instance is addressed by the Integer handle that
   ''' CDGPlayerOpen or CDGPlayerOpenExt returns, and every other call takes that handle as its
   ''' first argument.
   ''' </summary>
   Friend Declare Function CDGPlayerOpen Lib "KCdgPlayer.dll" (ByVal AppHandle As IntPtr, ByVal CDGFileName As String, ByVal AudioFileName As String, ByVal ParentWindowHandle As Integer) As Integer
   ''' <summary>
   ''' Takes no audio file, so the instance only follows the positions that SynchCDG pushes through
   ''' CDGPlayerPosSet. The class opens every native instance through this call.
   ''' </summary>
   Friend Declare Function CDGPlayerOpenExt Lib "KCdgPlayer.dll" (ByVal AppHandle As IntPtr, ByVal CDGFileName As String, ByVal ParentWindowHandle As Integer, ByVal InternalAudioTimer As Integer) As Integer
   Friend Declare Sub CDGPlayerClose Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer)
   Friend Declare Sub CDGPlayerShow Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer)
   Friend Declare Sub CDGPlayerHide Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer)
   Friend Declare Function CDGPlayerVisible Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   Friend Declare Sub CDGPlayerPlay Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer)
   Friend Declare Sub CDGPlayerPause Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer)
   Friend Declare Sub CDGPlayerSeek Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal DeltaSecs As Integer)
   Friend Declare Function CDGPlayerLengthGet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   Friend Declare Function CDGPlayerPosGet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   ''' <summary>
   ''' Millisecs is in milliseconds. SynchCDG turns elapsed seconds into this unit by multiplying by
   ''' 1000.
   ''' </summary>
   Friend Declare Sub CDGPlayerPosSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Millisecs As Integer)
   Friend Declare Function CDGPlayerTopGet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   Friend Declare Function CDGPlayerLeftGet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   Friend Declare Sub CDGPlayerTopSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal PosTop As Integer)
   Friend Declare Sub CDGPlayerLeftSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal PosLeft As Integer)
   Friend Declare Function CDGPlayerWidthGet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   Friend Declare Function CDGPlayerHeightGet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer) As Integer
   Friend Declare Sub CDGPlayerWidthSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Width As Integer)
   Friend Declare Sub CDGPlayerHeightSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Height As Integer)
   Friend Declare Sub CDGPlayerCaptionSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Caption As String)
   Friend Declare Sub CDGPlayerTransparencyBackgroundSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal FileName As String)
   Friend Declare Sub CDGPlayerTransparencyEnableSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Enable As Integer)
   Friend Declare Sub CDGPlayerTransparencyScrollEnableSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Enable As Integer)
   Friend Declare Sub CDGPlayerTransparencyBorderEnableSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal Enable As Integer)
   Friend Declare Sub CDGPlayerMaxScreenUpdatesPerSecSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal UpdatesPerSec As Integer)
   Friend Declare Sub CDGPlayerMaxForcedUpdatesPerSecSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal UpdatesPerSec As Integer)
   Friend Declare Sub CDGPlayerScrollFixedUpdatesPerSecSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal UpdatesPerSec As Integer)
   Friend Declare Sub CDGPlayerDefaultColourSet Lib "KCdgPlayer.dll" (ByVal DllHandle As Integer, ByVal ARGB As Integer)

   ''' <summary>
   ''' Holds the media file that was actually streamed. For a zip this is the extracted .mp3, not
   ''' the archive, and Play reopens from this path when nothing is loaded.
   ''' </summary>
   Friend Path As String = ""
   ''' <summary>
   ''' Set only by OpenFile. Nearly every property and method branches on it to choose between
   ''' Stream and StreamVideo and to decide whether the lyric players are involved.
   ''' </summary>
   Friend FileType As FileTypes 'clsLSPlayer.FileTypes
   ''' <summary>
   ''' Gates the position setters, MPX, ResizeKCDGs and CloseFile. OpenFile sets it only after the
   ''' stream and the lengths exist.
   ''' </summary>
   Friend IsLoaded As Boolean = False
   Friend IsPlaying As Boolean = False
   Friend PlayerNumber As Integer
   Friend UnZipLocation As String
   ''' <summary>
   ''' Start position in seconds. Play(FromStart:=True) seeks here through PositionInSeconds.
   ''' </summary>
   Friend StartPoint As Double = 0
   ''' <summary>
   ''' End position in seconds. Zero or less means the end of the media, and TimeRemaining then
   ''' counts down to TimeLength.
   ''' </summary>
   Friend EndPoint As Double = 0
   ''' <summary>
   ''' For audio this is the tempo stream that wraps the decoder. For video OpenFile sets it equal
   ''' to StreamVideo, so the mix FX and PositionByte use the same handle in both cases.
   ''' </summary>
   Friend Stream As Integer
   Friend StreamEQ As Integer ' BASS EQ FX handle, applied to stream channel
   ''' <summary>
   ''' Handle returned by BASS_ChannelSetFX in OpenFile. The MPX setter writes its routing into this
   ''' effect.
   ''' </summary>
   Private StreamMixFX As Integer  ' FX applied to the channel(s) to get the MPX sent to outs
   ''' <summary>
   ''' Length in seconds: the byte length converted for audio, and BASS_Video_GetLength for video.
   ''' PositionInSeconds scales by it.
   ''' </summary>
   Friend TimeLength As Double
   Friend TimeLengthMS As String
   ''' <summary>
   ''' Byte length of the tempo stream. PositionFraction uses it as the denominator for audio.
   ''' </summary>
   Friend ByteTotal As Long
   ''' <summary>
   ''' Last routing that was applied: 0 is Stereo, 1 is Left, 2 is Right. OpenFile reapplies it to
   ''' each new stream.
   ''' </summary>
   Private MPXvalue As Integer = 0
   Private StreamVideo As Integer
   ''' <summary>
   ''' Held in a field so that the delegate handed to native code in OpenFile stays referenced while
   ''' this object lives.
   ''' </summary>
   Private VidProc As New Un4seen.Bass.AddOn.Video.VIDEOPROC(AddressOf BassVideoProcedure)
   Friend WithEvents picVideo1 As New PictureBox
   Friend picVideo2 As New PictureBox
   ''' <summary>
   ''' Stored width/height ratios for the two video outputs, where 0 selects the library's default
   ''' mode. SetVideoAspectRatio records them even when nothing is loaded, and OpenFile reapplies
   ''' them.
   ''' </summary>
   Private Video1AspectRatio As Double = 0
   Private Video2AspectRatio As Double = 0
   ''' <summary>
   ''' 0 shows PPCDG1 on monitor 1 and a native instance on monitor 2; 1 uses both PPCDG controls; 2
   ''' uses two native instances. OpenFile, Play, Pause, StopPlay, CloseFile and SynchCDG all branch
   ''' on it.
   ''' </summary>
   Friend CDGengine As Integer = 0
   Friend fPCDG As New frmPPCDG ' Form that contains the two PowerPlayCDGs used if the layered option is chosen
   Friend WithEvents PPCDG1 As AxPowerPlayCDGLib.AxPowerPlayCDG = fPCDG.PPCDG1 'controls used to play CDGs when one player is chosen
   Friend WithEvents PPCDG2 As AxPowerPlayCDGLib.AxPowerPlayCDG = fPCDG.PPCDG2 'controls used to play CDGs when one player is chosen
   ''' <summary>
   ''' Seconds added to the audio position before it is sent to any lyric player. A negative value
   ''' makes the lyrics lag behind the audio.
   ''' </summary>
   Friend CDGTimingOffset As Single = 0
   Private CDGFilePath As String = ""
   ''' <summary>
   ''' Native instance handles, valid only between OpenFile and CloseFile for the engines that open
   ''' them: handle 1 only under engine 2, handle 2 under engines 0 and 2.
   ''' </summary>
   Private KCDG1DLLHandle As Integer
   Private KCDG2DLLHandle As Integer
   ''' <summary>
   ''' Set by the owner before OpenFile. ResizeKCDGs resolves the parent handles with
   ''' Control.FromHandle to size the native windows.
   ''' </summary>
   Friend KCDG1AppHandle As IntPtr
   Friend KCDG2AppHandle As IntPtr
   Friend KCDG1ParentWindowHandle As Integer
   Friend KCDG2ParentWindowHandle As Integer
   Friend WithEvents timerMonitor As New Timer
   Friend WithEvents timerFadeIn As New Timer
   Friend WithEvents timerFadeOut As New Timer
   ''' <summary>
   ''' Fade length in seconds, taken from Play or StopPlay. FadeInterval is the volume step per
   ''' timer tick, and OriginalVolume is the level a fade returns to or restores afterwards.
   ''' </summary>
   Friend FadeSeconds As Double
   Private FadeInterval As Single
   Friend OriginalVolume As Single

   Friend Sub New()
      PPCDG1.SetLicenceKey("YOUR-LICENCE-KEY")
      PPCDG2.SetLicenceKey("YOUR-LICENCE-KEY")

      PPCDG1.Dock = System.Windows.Forms.DockStyle.Fill
      PPCDG2.Dock = System.Windows.Forms.DockStyle.Fill

      timerMonitor.Enabled = False
      ' End detection runs every 125 ms, so the 0.15 s margin in timerMonitor_Tick is a little
      ' more than one tick.
      timerMonitor.Interval = 125

      timerFadeIn.Enabled = False
      timerFadeOut.Enabled = False

      ' Fades step 20 times a second. StartFadeIn and StartFadeOut rely on this 50 ms interval to
      ' work out the step size.
      timerFadeIn.Interval = 50
      timerFadeOut.Interval = 50

      picVideo1.Dock = System.Windows.Forms.DockStyle.Fill
      picVideo2.Dock = System.Windows.Forms.DockStyle.Fill
      
      picVideo1.BackColor = Color.Transparent
      picVideo2.BackColor = Color.Transparent

      picVideo1.BackgroundImageLayout = ImageLayout.None
      picVideo2.BackgroundImageLayout = ImageLayout.None
   End Sub
   ''' <summary>
   ''' The channel routing of MPX: both channels as they are, or the left or the right one on both
   ''' outputs.
   ''' </summary>
   Friend Enum MPX_Values
      ''' <summary>
      ''' The numeric values 0, 1 and 2 are the cases handled by the MPX setter.
      ''' </summary>
      Stereo
      Left
      Right
   End Enum
   Friend Enum FileTypes
      ''' <summary>
      ''' Only GetFileTypeByPath returns this. OpenFile falls back to AudioOnly for an unknown
      ''' extension.
      ''' </summary>
      NotSupported
      AudioOnly
      Video
      ''' <summary>
      ''' An audio file with a same-named .cdg beside it, or a zip holding an .mp3 and a .cdg.
      ''' </summary>
      MP3Gkaraoke
   End Enum
   ''' <summary>
   ''' Seconds left before EndPoint, or before TimeLength when EndPoint is unset. For example, with
   ''' EndPoint 0, TimeLength 200 and 50 s played, it returns 150. It returns 0 when nothing is
   ''' loaded or the type is unhandled.
   ''' </summary>
   Friend ReadOnly Property TimeRemaining() As Single
      Get
         If IsLoaded Then
            Dim EndTime As Double
            If EndPoint > 0 Then
               EndTime = EndPoint
            Else
               EndTime = TimeLength
            End If
            Select Case FileType
               Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
                  ' For audio, the byte position of the tempo stream is converted to seconds.
                  Return EndTime - Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(Stream, Un4seen.Bass.Bass.BASS_ChannelGetPosition(Stream))
               Case FileTypes.Video
                  Return EndTime - Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetPosition(StreamVideo)
            End Select
         Else
            Return 0
         End If
      End Get
   End Property
   Friend ReadOnly Property TimeRemainingMS() As String
      Get
         ' Formats the remaining seconds as hours, minutes and seconds.
         Return Un4seen.Bass.Utils.FixTimespan(TimeRemaining, "HHMMSS")
      End Get
   End Property
   ''' <summary>
   ''' PlayingStopped is raised before PlayingReachedEnd when the end is reached, because
   ''' timerMonitor_Tick calls StopPlay first.
   ''' </summary>
   Friend Event PlayingStarted()
   Friend Event PlayingStopped()
   Friend Event PlayingPaused()
   Friend Event PlayingReachedEnd()
   Friend Event MonitorTickDuringPlay()
   ''' <summary>
   ''' Seconds played, read from the same handles as TimeRemaining. SynchCDG and the VisibleChanged
   ''' handlers add CDGTimingOffset to this value.
   ''' </summary>
   Friend ReadOnly Property TimeElapsed() As Single
      Get
         If IsLoaded Then
            Select Case FileType
               Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
                  Return Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(Stream, Un4seen.Bass.Bass.BASS_ChannelGetPosition(Stream))
               Case FileTypes.Video
                  Return Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetPosition(StreamVideo)
            End Select
         Else
            Return 0
         End If
      End Get
   End Property
   Friend ReadOnly Property TimeElapsedMS() As String
      Get
         Return Un4seen.Bass.Utils.FixTimespan(TimeElapsed, "HHMMSS")
      End Get
   End Property
   ''' <summary>
   ''' Per-channel volume through BASS_ATTRIB_VOL. The fade timers step this value up and down, so
   ''' it moves during a fade while OriginalVolume does not.
   ''' </summary>
   Friend Property ChannelVolume() As Single
      Get
         Dim Vol As Single
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelGetAttribute(Stream, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, Vol)
               Return Vol
            Case FileTypes.Video
               Un4seen.Bass.Bass.BASS_ChannelGetAttribute(StreamVideo, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, Vol)
               Return Vol
         End Select
      End Get
      Set(ByVal value As Single)
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelSetAttribute(Stream, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, value)
            Case FileTypes.Video
               Un4seen.Bass.Bass.BASS_ChannelSetAttribute(StreamVideo, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, value)
         End Select
      End Set
   End Property
   ''' <summary>
   ''' Device-wide output volume from BASS, not per channel, so it affects every deck playing
   ''' through the same device.
   ''' </summary>
   Friend Property MasterVolume() As Single
      Get
         Return Un4seen.Bass.Bass.BASS_GetVolume()
      End Get
      Set(ByVal value As Single)
         Un4seen.Bass.Bass.BASS_SetVolume(value)
      End Set
   End Property
   ''' <summary>
   ''' Audio uses the tempo stream's pitch attribute directly. Video maps one unit to 60 on a base
   ''' of 1000: setting 2 sends 1120, and reading 1120 gives (1120 - 1000) / 60 = 2.
   ''' </summary>
   Friend Property Pitch() As Single
      Get
         Dim Dial As Single
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelGetAttribute(Stream, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_TEMPO_PITCH, Dial)
            Case FileTypes.Video
               Dim Hz As Integer = Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetPitchValue(StreamVideo)
               Dial = CSng((Hz - 1000) / 60)
         End Select
         Return Dial
      End Get
      Set(ByVal value As Single)
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelSetAttribute(Stream, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_TEMPO_PITCH, value)
            Case FileTypes.Video
               Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetPitchValue(StreamVideo, CInt(1000 + value * 60))
         End Select
      End Set
   End Property
   ''' <summary>
   ''' Audio uses the tempo stream's tempo attribute. Video maps one unit to 10 on a base of 1000,
   ''' so 5 sends 1050. Reading Tempo for video returns 0, because the Video case reads nothing.
   ''' </summary>
   Friend Property Tempo() As Single
      Get
         Dim tempoValue As Single = 0
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelGetAttribute(Stream, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_TEMPO, tempoValue)
            Case FileTypes.Video
         End Select
         Return tempoValue
      End Get
      Set(ByVal value As Single)
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelSetAttribute(Stream, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_TEMPO, value)
            Case FileTypes.Video
               Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetTempoValue(StreamVideo, CInt(1000 + value * 10))
         End Select
      End Set
   End Property
   ''' <summary>
   ''' Routes the source channels to the two outputs through the BFX mix effect. A value set while
   ''' nothing is loaded is dropped and not stored.
   ''' </summary>
   Friend Property MPX() As Integer
      Get
         Return MPXvalue
      End Get
      Set(ByVal value As Integer)
         If IsLoaded = False Then Return
         MPXvalue = value
         ' lChannel lists, for each output in order, which source channel feeds it.
         Dim mix As Un4seen.Bass.AddOn.Fx.BASS_BFX_MIX = New Un4seen.Bass.AddOn.Fx.BASS_BFX_MIX(New Un4seen.Bass.AddOn.Fx.BASSFXChan() {})
         mix.lChannel = New Un4seen.Bass.AddOn.Fx.BASSFXChan(2) {}
         Select Case value
            ' Stereo: CHAN1 feeds output 0 and CHAN2 feeds output 1. Cases 1 and 2 feed one source
            ' channel to both outputs.
            Case 0
               mix.lChannel(0) = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHAN1
               mix.lChannel(1) = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHAN2
            Case 1
               mix.lChannel(0) = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHAN1
               mix.lChannel(1) = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHAN1
            Case 2
               mix.lChannel(0) = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHAN2
               mix.lChannel(1) = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHAN2
         End Select
         Un4seen.Bass.Bass.BASS_FXSetParameters(StreamMixFX, mix)
      End Set
   End Property
   ''' <summary>
   ''' Derived from the fraction, so with a fraction of 0.25 and a TimeLength of 200 it reads 50.
   ''' Setting 50 seeks to 50 / 200 = 0.25 through the PositionFraction setter, which also cancels
   ''' any fade.
   ''' </summary>
   Friend Property PositionInSeconds() As Double
      Get
         Return PositionFraction * TimeLength
      End Get
      Set(ByVal value As Double)
         PositionFraction = value / TimeLength
      End Set
   End Property
   ''' <summary>
   ''' Byte position on the tempo stream. Video also reaches here through Stream, but
   ''' PositionFraction bypasses it for video.
   ''' </summary>
   Friend Property PositionByte() As Long
      Get
         If IsLoaded = False Then Return 0
         Return Un4seen.Bass.Bass.BASS_ChannelGetPosition(Stream, Un4seen.Bass.BASSMode.BASS_POS_BYTES)
      End Get
      Set(ByVal value As Long)
         If IsLoaded = False Then Exit Property
         Un4seen.Bass.Bass.BASS_ChannelSetPosition(Stream, value, Un4seen.Bass.BASSMode.BASS_POS_BYTES)
         ' Moves the lyric players to the new audio position so they follow every audio seek.
         SynchCDG()
      End Set
   End Property
   ''' <summary>
   ''' Position as a fraction of the whole media. For audio, 2,500,000 played of 10,000,000 bytes
   ''' gives 0.25. Video uses its own position divided by its own length.
   ''' </summary>
   Friend Property PositionFraction() As Double
      Get
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Return PositionByte / ByteTotal
            Case FileTypes.Video
               Return Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetPosition(StreamVideo) / Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetLength(StreamVideo)
         End Select
      End Get
      Set(ByVal value As Double)
         ' A seek during a fade cancels it and puts the channel back at OriginalVolume, the level
         ' saved for that fade.
         If timerFadeIn.Enabled Or timerFadeOut.Enabled Then
            timerFadeIn.Enabled = False
            timerFadeOut.Enabled = False
            ChannelVolume = OriginalVolume
         End If
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               ' The product becomes a Long byte offset and goes through PositionByte, so audio
               ' seeks also resync the lyrics.
               PositionByte = value * ByteTotal
            Case FileTypes.Video
               Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetPosition(StreamVideo, value * Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetLength(StreamVideo))
         End Select
      End Set
   End Property
   ''' <summary>
   ''' Classifies a path without opening it; only this method reports NotSupported. A .mp3 counts as
   ''' karaoke only if a same-named .cdg exists, and any zip counts as karaoke without being opened.
   ''' </summary>
   Friend Function GetFileTypeByPath(ByVal FilePath As String) As FileTypes
      Dim fi As System.IO.FileInfo = New System.IO.FileInfo(FilePath)
      Select Case LCase(fi.Extension)
         Case ".mp3"
            Dim cdgPath As String = FilePath
            ' Overwrites the last three characters with "cdg", so "song.mp3" (8 characters, start
            ' 6) becomes "song.cdg". This assumes a three-letter extension.
            Mid(cdgPath, cdgPath.Length - 2, 3) = "cdg"
            If System.IO.File.Exists(cdgPath) Then
               Return FileTypes.MP3Gkaraoke
            Else
               Return FileTypes.AudioOnly
            End If
         Case ".zip"
            Return FileTypes.MP3Gkaraoke
         Case ".m4a", ".ogg", ".wav", ".wma"
            Return FileTypes.AudioOnly
         Case ".avi", ".mp4", ".m4v", ".mpg", ".mpeg", ".wmv"
            Return FileTypes.Video
         Case Else
            Return FileTypes.NotSupported
      End Select
   End Function
   ''' <summary>
   ''' Replaces whatever is loaded. It classifies by extension, builds the stream and lyric or video
   ''' outputs, attaches the mix FX, measures the length, and only then sets IsLoaded and reapplies
   ''' MPX and the aspect ratios.
   ''' </summary>
   Friend Sub OpenFile(ByVal FilePath As String)
      If IsLoaded Then CloseFile()
      ' Empties the extraction folder before a possible zip extraction, so files from an earlier
      ' archive cannot be picked up.
      ClearFolderOfFiles(UnZipLocation)
      Dim fi As System.IO.FileInfo = New System.IO.FileInfo(FilePath)
      Select Case LCase(fi.Extension)
         Case ".mp3", ".wav", ".wma"
            Dim cdgPath As String = FilePath
            Mid(cdgPath, cdgPath.Length - 2, 3) = "cdg"
            If System.IO.File.Exists(cdgPath) Then
               CDGFilePath = cdgPath
               FileType = FileTypes.MP3Gkaraoke
            Else
               FileType = FileTypes.AudioOnly
            End If
         Case ".zip"
            FileType = FileTypes.MP3Gkaraoke
            ' UnZipFile extracts into UnZipPath, which is pointed at this deck's folder first.
            UnZipPath = UnZipLocation
            UnZipFile(FilePath)
            Dim di As New System.IO.DirectoryInfo(UnZipLocation)
            ' If the archive holds several .mp3 or .cdg files, the last one enumerated wins for
            ' each.
            For Each f As System.IO.FileSystemInfo In di.GetFileSystemInfos
               If LCase(f.Extension) = ".mp3" Then FilePath = f.FullName
               If LCase(f.Extension) = ".cdg" Then CDGFilePath = f.FullName
            Next
         Case ".m4a", ".ogg"
            FileType = FileTypes.AudioOnly
         Case ".avi", ".mp4", ".m4v", ".mpg", ".mpeg", ".wmv"
            FileType = FileTypes.Video
         ' An unknown extension is still attempted as plain audio.
         Case Else
            FileType = FileTypes.AudioOnly
      End Select
      ' Stored after the zip branch may have replaced FilePath with the extracted .mp3.
      Path = FilePath
      Select Case FileType
         Case FileTypes.AudioOnly
            If LCase(fi.Extension) = ".wma" Then
               ' WMA needs the BassWma add-on. BASS_STREAM_DECODE is required because the decoder
               ' only feeds the tempo stream created next.
               Stream = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_StreamCreateFile(Path, 0, 0, Un4seen.Bass.BASSFlag.BASS_SAMPLE_FX Or Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
            Else
               Stream = Un4seen.Bass.Bass.BASS_StreamCreateFile(Path, 0, 0, Un4seen.Bass.BASSFlag.BASS_SAMPLE_FX Or Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
            End If
            ' BASS_FX_FREESOURCE makes freeing the tempo stream also free the decoder, so Stream
            ' is the only audio handle CloseFile has to free.
            Stream = Un4seen.Bass.AddOn.Fx.BassFx.BASS_FX_TempoCreate(Stream, Un4seen.Bass.BASSFlag.BASS_FX_FREESOURCE)
            SetupBFX_EQ(Stream)
            PPCDG1.Visible = False
            PPCDG2.Visible = False
            picVideo1.Visible = False
            picVideo2.Visible = False
         Case FileTypes.MP3Gkaraoke
            picVideo1.Visible = False
            picVideo2.Visible = False
            Stream = Un4seen.Bass.Bass.BASS_StreamCreateFile(Path, 0, 0, Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
            Stream = Un4seen.Bass.AddOn.Fx.BassFx.BASS_FX_TempoCreate(Stream, Un4seen.Bass.BASSFlag.BASS_FX_FREESOURCE)
            SetupBFX_EQ(Stream)
            ' The same engine value must be used by CloseFile, Pause and StopPlay, since each one
            ' closes or pauses only the players opened here.
            Select Case CDGengine
               Case 0 'KCDG1 has priority, player controls are invisible in the background
                  PPCDG2.Visible = False
                  PPCDG2.Dock = Windows.Forms.DockStyle.None
                  ' A hidden docked control is also undocked and shrunk to zero, so it takes no
                  ' space in the form.
                  PPCDG2.Height = 0
                  PPCDG2.Width = 0
                  PPCDG1.Dock = Windows.Forms.DockStyle.Fill
                  PPCDG1.Visible = True
                  PPCDG1.LoadFile(CDGFilePath)
                  PPCDG1.AudioMuted = 1
                  ' Monitor 2 gets a native instance; the final argument 1 is passed as
                  ' InternalAudioTimer.
                  KCDG2DLLHandle = CDGPlayerOpenExt(KCDG2AppHandle, CDGFilePath, KCDG2ParentWindowHandle, 1)
                  CDGPlayerDefaultColourSet(KCDG2DLLHandle, 0)
                  CDGPlayerMaxScreenUpdatesPerSecSet(KCDG2DLLHandle, 60)
                  ' Sizes the native window to its parent right away. ResizeKCDGs returns early
                  ' until IsLoaded is set, so Play calls it again later.
                  ResizeKCDGs()
               Case 1 ' Both, overlay PPCDGs, no code behind them needed
                  PPCDG1.Dock = Windows.Forms.DockStyle.Fill
                  PPCDG2.Dock = Windows.Forms.DockStyle.Fill
                  PPCDG1.Visible = True
                  PPCDG2.Visible = True
                  PPCDG1.LoadFile(CDGFilePath)
                  PPCDG2.LoadFile(CDGFilePath)
                  PPCDG1.AudioMuted = 1
                  PPCDG2.AudioMuted = 1
               Case 2 'KCDGs
                  PPCDG1.Visible = False
                  PPCDG2.Visible = False
                  PPCDG1.Dock = Windows.Forms.DockStyle.None
                  PPCDG1.Height = 0
                  PPCDG1.Width = 0
                  PPCDG2.Dock = Windows.Forms.DockStyle.None
                  PPCDG2.Height = 0
                  PPCDG2.Width = 0
                  KCDG1DLLHandle = CDGPlayerOpenExt(KCDG1AppHandle, CDGFilePath, KCDG1ParentWindowHandle, 1)
                  KCDG2DLLHandle = CDGPlayerOpenExt(KCDG2AppHandle, CDGFilePath, KCDG2ParentWindowHandle, 1)
                  CDGPlayerMaxScreenUpdatesPerSecSet(KCDG1DLLHandle, 60)
                  CDGPlayerMaxScreenUpdatesPerSecSet(KCDG2DLLHandle, 60)
                  CDGPlayerDefaultColourSet(KCDG1DLLHandle, 0)
                  CDGPlayerDefaultColourSet(KCDG2DLLHandle, 0)
                  ResizeKCDGs()
            End Select

         Case FileTypes.Video
            ' The video is bound to picVideo1 with VidProc as its callback. The flag value 38 is
            ' passed through unchanged.
            StreamVideo = Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_StreamCreateFile(Path, CType(38, Un4seen.Bass.AddOn.Video.BASSVIDEOFlag), Un4seen.Bass.BASSFlag.BASS_SAMPLE_FX, VidProc, picVideo1.Handle)
            ' Adds picVideo2 as a second output of the same stream, so both windows show one
            ' decode.
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_AddVideo(StreamVideo, picVideo2.Handle, picVideo2.ClientRectangle, CType(0, Un4seen.Bass.AddOn.Video.BASSVIDEOFlag))
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetPitchEnable(StreamVideo, True)
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetTempoEnable(StreamVideo, True)
            SetupBFX_EQ(StreamVideo)
            ' Sharing the handle lets the mix FX, MPX and PositionByte code treat video like
            ' audio.
            Stream = StreamVideo
            PPCDG1.Visible = False
            PPCDG2.Visible = False
            picVideo1.Visible = True
            picVideo2.Visible = True
            VideoResize(0)
            VideoResize(1)
      End Select
      ' The mix FX is given priority 1, above the EQ's 0, so BASS applies the channel routing
      ' before the EQ.
      StreamMixFX = Un4seen.Bass.Bass.BASS_ChannelSetFX(Stream, Un4seen.Bass.BASSFXType.BASS_FX_BFX_MIX, 1)

      Select Case FileType
         Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
            ' ByteTotal and TimeLength are both read from the tempo stream, so positions and
            ' fractions use the same scale.
            ByteTotal = Un4seen.Bass.Bass.BASS_ChannelGetLength(Stream, Un4seen.Bass.BASSMode.BASS_POS_BYTES)
            TimeLength = Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(Stream, ByteTotal)
            TimeLengthMS = Un4seen.Bass.Utils.FixTimespan(TimeLength, "MMSS")
         Case FileTypes.Video
            TimeLength = Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_GetLength(StreamVideo)
            TimeLengthMS = Un4seen.Bass.Utils.FixTimespan(TimeLength, "MMSS")
      End Select
      ' This is set once the streams exist. Until here the VisibleChanged handlers push no
      ' position to the lyric controls.
      IsLoaded = True
      ' Reapplies the stored routing to the new StreamMixFX. This has to come after IsLoaded is
      ' set, because the setter does nothing while nothing is loaded.
      MPX = MPXvalue
      ' Stored ratios apply to the new video. For other file types the setter only records the
      ' value.
      SetVideoAspectRatio(Video1AspectRatio, 1)
      SetVideoAspectRatio(Video2AspectRatio, 2)
   End Sub
   ''' <summary>
   ''' Stops playback with no fade, closes the lyric players opened under the current CDGengine,
   ''' then frees the audio, EQ and video handles.
   ''' </summary>
   Friend Sub CloseFile()
      If IsLoaded = False Then Return
      ' Calling StopPlay with no argument gives a fade time of 0, so the stop is immediate.
      If IsPlaying = True Then StopPlay()
      If FileType = FileTypes.MP3Gkaraoke Then
         Select Case CDGengine
            Case 0
               PPCDG1.Close()
               CDGPlayerClose(KCDG2DLLHandle)
            Case 1
               PPCDG1.Close()
               PPCDG2.Close()
            Case 2
               CDGPlayerClose(KCDG1DLLHandle)
               CDGPlayerClose(KCDG2DLLHandle)
         End Select
      End If
      Un4seen.Bass.Bass.BASS_StreamFree(Stream)
      Un4seen.Bass.Bass.BASS_StreamFree(StreamEQ)
      Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_StreamFree(StreamVideo)
      IsLoaded = False
   End Sub
   ''' <summary>
   ''' Reopens from Path if nothing is loaded and the file exists, and returns silently otherwise.
   ''' FromStart seeks to StartPoint. FadeInTime is in seconds and ramps the volume up from zero
   ''' back to the saved level.
   ''' </summary>
   Friend Sub Play(Optional ByVal FromStart As Boolean = False, Optional ByVal FadeInTime As Integer = 0)
      If IsLoaded = False Then
         If System.IO.File.Exists(Path) Then
            OpenFile(Path)
         Else
            Return
         End If
      End If
      If FadeInTime > 0 Then
         FadeSeconds = FadeInTime
         ' While a fade-out is running the channel is already below its real level, so the level
         ' saved when that fade started is kept.
         If Not timerFadeOut.Enabled Then OriginalVolume = ChannelVolume
      End If
      ' OriginalVolume must be saved above, before this seek, because the PositionFraction setter
      ' cancels a running fade and resets the channel to OriginalVolume. Zeroing the volume before
      ' the seek would be undone by it.
      If FromStart Then PositionInSeconds = StartPoint
      ' Zeroed after the seek, so the seek's own volume restore cannot undo it.
      If FadeInTime > 0 Then ChannelVolume = 0.0

      Select Case FileType
         Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
            ' Passing False resumes from the current position instead of restarting, so paused
            ' play continues where it left off.
            Un4seen.Bass.Bass.BASS_ChannelPlay(Stream, False)
         Case FileTypes.Video
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_Play(StreamVideo)
      End Select
      If FadeInTime > 0 Then StartFadeIn()
      ' Each lyric display is shown and started only if its LyricMonitor setting is on, using the
      ' same engine split as OpenFile.
      If FileType = FileTypes.MP3Gkaraoke Then
         Select Case CDGengine
            Case 0 'KCDG1 has priority
               PPCDG1.Visible = My.Settings.LyricMonitor1_ON
               PPCDG2.Visible = False
               If PPCDG1.Visible Then PPCDG1.Play()
               If My.Settings.LyricMonitor2_ON Then
                  CDGPlayerShow(KCDG2DLLHandle)
                  CDGPlayerPlay(KCDG2DLLHandle)
               End If
            Case 1
               PPCDG1.Visible = My.Settings.LyricMonitor1_ON
               PPCDG2.Visible = My.Settings.LyricMonitor2_ON
               If PPCDG1.Visible Then PPCDG1.Play()
               If PPCDG2.Visible Then PPCDG2.Play()
            Case 2
               PPCDG1.Visible = False
               PPCDG2.Visible = False
               If My.Settings.LyricMonitor1_ON Then
                  CDGPlayerShow(KCDG1DLLHandle)
                  CDGPlayerPlay(KCDG1DLLHandle)
               End If
               If My.Settings.LyricMonitor2_ON Then
                  CDGPlayerShow(KCDG2DLLHandle)
                  CDGPlayerPlay(KCDG2DLLHandle)
               End If
         End Select
         ' Aligns the lyric players with the audio after they start, then sizes the native windows
         ' now that IsLoaded is true.
         SynchCDG()
         ResizeKCDGs()
      Else
         PPCDG1.Visible = False
         PPCDG2.Visible = False
      End If
      If FileType = FileTypes.Video Then
         picVideo1.Dock = System.Windows.Forms.DockStyle.Fill
         picVideo2.Dock = System.Windows.Forms.DockStyle.Fill
         picVideo1.Visible = True
         picVideo2.Visible = True
         VideoResize(0)
         VideoResize(1)
      Else
         ' Non-video playback collapses both picture boxes to zero size so they do not cover the
         ' lyric displays.
         picVideo1.Dock = System.Windows.Forms.DockStyle.None
         picVideo2.Dock = System.Windows.Forms.DockStyle.None
         picVideo1.Width = 0
         picVideo1.Height = 0
         picVideo2.Width = 0
         picVideo2.Height = 0
         picVideo1.Visible = False
         picVideo2.Visible = False
      End If
      IsPlaying = True
      ' Starts the 125 ms end-of-media polling.
      timerMonitor.Enabled = True
      RaiseEvent PlayingStarted()
   End Sub
   ''' <summary>
   ''' Pauses audio and the lyric players of the current engine, or the video. It stops end polling
   ''' but leaves any running fade timer alone.
   ''' </summary>
   Friend Sub Pause()
      Select Case FileType
         Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
            Un4seen.Bass.Bass.BASS_ChannelPause(Stream)
            If FileType = FileTypes.MP3Gkaraoke Then
               Select Case CDGengine
                  Case 0
                     PPCDG1.Pause()
                     CDGPlayerPause(KCDG2DLLHandle)
                  Case 1
                     PPCDG1.Pause()
                     PPCDG2.Pause()
                  Case 2
                     CDGPlayerPause(KCDG1DLLHandle)
                     CDGPlayerPause(KCDG2DLLHandle)
               End Select
            End If
         Case FileTypes.Video
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_Pause(StreamVideo)
      End Select
      IsPlaying = False
      timerMonitor.Enabled = False
      RaiseEvent PlayingPaused()
   End Sub
   ''' <summary>
   ''' A nonzero FadeOutTime, in seconds, starts a fade instead of stopping; the fade calls back
   ''' here with 0 when it reaches silence. It does nothing unless IsPlaying is true.
   ''' </summary>
   Friend Sub StopPlay(Optional ByVal FadeOutTime As Double = 0)
      If IsPlaying = False Then Return
      ' With less than half a second left there is too little time for a fade, so playback stops
      ' at once.
      If FadeOutTime = 0 Or TimeRemaining < 0.5 Then
         timerMonitor.Enabled = False
         timerFadeIn.Enabled = False
         timerFadeOut.Enabled = False
         IsPlaying = False
         Select Case FileType
            Case FileTypes.AudioOnly, FileTypes.MP3Gkaraoke
               Un4seen.Bass.Bass.BASS_ChannelStop(Stream)
               ' Audio is rewound to the start after stopping.
               Un4seen.Bass.Bass.BASS_ChannelSetPosition(Stream, 0L)
               If FileType = FileTypes.MP3Gkaraoke Then
                  Select Case CDGengine
                     Case 0
                        PPCDG1.Stop()                  ' Needed or when FF purge past end will resume play
                        PPCDG1.Visible = False
                        CDGPlayerPause(KCDG2DLLHandle)
                        CDGPlayerHide(KCDG2DLLHandle)
                     Case 1
                        PPCDG1.Stop()
                        PPCDG2.Stop()
                        PPCDG1.Visible = False
                        PPCDG2.Visible = False
                     Case 2
                        CDGPlayerPause(KCDG1DLLHandle)
                        CDGPlayerPause(KCDG2DLLHandle)
                        CDGPlayerHide(KCDG1DLLHandle)
                        CDGPlayerHide(KCDG2DLLHandle)
                  End Select
               End If
            Case FileTypes.Video
               Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_Stop(StreamVideo)
               picVideo1.Dock = System.Windows.Forms.DockStyle.None
               picVideo2.Dock = System.Windows.Forms.DockStyle.None
               picVideo1.Width = 0
               picVideo1.Height = 0
               picVideo2.Width = 0
               picVideo2.Height = 0
               picVideo1.Visible = False
               picVideo2.Visible = False
               ' Applies the collapsed picture box size to the video outputs.
               VideoResize(0)
               VideoResize(1)
         End Select
         RaiseEvent PlayingStopped()
      Else
         ' IsPlaying stays true and the monitor keeps running during the fade, so the end can
         ' still be detected.
         FadeSeconds = FadeOutTime
         StartFadeOut()
      End If
   End Sub

   ''' <summary>
   ''' Showing the control restarts it if the deck is playing and jumps it to the audio position
   ''' plus CDGTimingOffset. Hiding it stops it and sends it behind other controls.
   ''' </summary>
   Private Sub PPCDG1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PPCDG1.VisibleChanged
      If FileType <> FileTypes.MP3Gkaraoke Then Exit Sub
      If PPCDG1.Visible = False Then
         If IsPlaying = True Then PPCDG1.Stop()
         PPCDG1.SendToBack()
      ElseIf PPCDG1.Visible = True Then
         If IsPlaying = True Then
            PPCDG1.Play()
            PPCDG1.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
         Else
            ' While paused the position is still aligned, but only once streams exist, because
            ' TimeElapsed reads the stream handles.
            If IsLoaded = True Then PPCDG1.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
         End If
         PPCDG1.BringToFront()
      End If
   End Sub
   Private Sub PPCDG2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PPCDG2.VisibleChanged
      If FileType <> FileTypes.MP3Gkaraoke Then Exit Sub
      If PPCDG2.Visible = False Then
         If IsPlaying = True Then PPCDG2.Stop()
         PPCDG2.SendToBack()
      ElseIf PPCDG2.Visible = True Then
         If IsPlaying = True Then
            PPCDG2.Play()
            PPCDG2.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
         Else
            If IsLoaded = True Then PPCDG2.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
         End If
         PPCDG2.BringToFront()
      End If
   End Sub
   Friend Event CDG1_DoubleClicked()
   Private Sub PPCDG1_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PPCDG1.DblClick
      RaiseEvent CDG1_DoubleClicked()
   End Sub
   ''' <summary>
   ''' Pushes the audio position plus CDGTimingOffset to each lyric player whose monitor setting is
   ''' on. PPCDG controls take seconds and native instances take milliseconds.
   ''' </summary>
   Friend Sub SynchCDG()
      If FileType <> FileTypes.MP3Gkaraoke Then Exit Sub
      Select Case CDGengine
         Case 0
            If My.Settings.LyricMonitor1_ON Then
               PPCDG1.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
            End If
            If My.Settings.LyricMonitor2_ON Then
               ' For example, 12.3 s elapsed with a 0.5 s offset sends CInt(12.8 * 1000) = 12800.
               CDGPlayerPosSet(KCDG2DLLHandle, CInt((TimeElapsed + CDGTimingOffset) * 1000))
            End If
         Case 1
            If My.Settings.LyricMonitor1_ON Then
               PPCDG1.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
            End If
            If My.Settings.LyricMonitor2_ON Then
               PPCDG2.PlayingPos = CDbl(TimeElapsed + CDGTimingOffset)
            End If
         Case 2
            If My.Settings.LyricMonitor1_ON Then
               CDGPlayerPosSet(KCDG1DLLHandle, CInt((TimeElapsed + CDGTimingOffset) * 1000))
            End If
            If My.Settings.LyricMonitor2_ON Then
               CDGPlayerPosSet(KCDG2DLLHandle, CInt((TimeElapsed + CDGTimingOffset) * 1000))
            End If
      End Select
   End Sub
   ''' <summary>
   ''' Fits each native instance to fill its parent window at the origin. It does nothing for engine
   ''' 1, non-karaoke files, or when nothing is loaded.
   ''' </summary>
   Friend Sub ResizeKCDGs()
      If CDGengine = 1 Or FileType <> FileTypes.MP3Gkaraoke Or IsLoaded = False Then Exit Sub
      ' Monitor 1 uses a native instance only under engine 2; under engine 0 it is PPCDG1, which
      ' docks itself.
      If My.Settings.LyricMonitor1_ON And CDGengine = 2 Then
         CDGPlayerLeftSet(KCDG1DLLHandle, 0)
         CDGPlayerTopSet(KCDG1DLLHandle, 0)
         ' The Integer parent handle is resolved to its control to read its current size.
         CDGPlayerWidthSet(KCDG1DLLHandle, Windows.Forms.Control.FromHandle(KCDG1ParentWindowHandle).Width)
         CDGPlayerHeightSet(KCDG1DLLHandle, Windows.Forms.Control.FromHandle(KCDG1ParentWindowHandle).Height)
      End If
      If My.Settings.LyricMonitor2_ON Then
         CDGPlayerLeftSet(KCDG2DLLHandle, 0)
         CDGPlayerTopSet(KCDG2DLLHandle, 0)
         CDGPlayerWidthSet(KCDG2DLLHandle, Windows.Forms.Control.FromHandle(KCDG2ParentWindowHandle).Width)
         CDGPlayerHeightSet(KCDG2DLLHandle, Windows.Forms.Control.FromHandle(KCDG2ParentWindowHandle).Height)
      End If
   End Sub
   ''' <summary>
   ''' A double-click on video output 1 raises the same event as the lyric display on monitor 1.
   ''' </summary>
   Friend Sub picVideo1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picVideo1.DoubleClick
      RaiseEvent CDG1_DoubleClicked()
   End Sub
   ''' <summary>
   ''' Step size is the volume spread over the fade's 50 ms ticks: with OriginalVolume 0.8 and 4 s,
   ''' 4 / 0.05 = 80 ticks of 0.01 each.
   ''' </summary>
   Private Sub StartFadeIn()
      FadeInterval = CSng(OriginalVolume / (FadeSeconds / (timerFadeOut.Interval / 1000)))
      timerFadeOut.Enabled = False
      timerFadeIn.Enabled = True
   End Sub
   Private Sub StartFadeOut()
      ' The level is saved only when no fade is running. A fade-out that interrupts a fade-in
      ' keeps the full level saved before the fade-in, not the partial level reached so far.
      If Not timerFadeIn.Enabled And Not timerFadeOut.Enabled Then OriginalVolume = ChannelVolume
      timerFadeIn.Enabled = False
      ' Computed from the current volume, so the fade reaches zero in FadeSeconds from wherever it
      ' starts.
      FadeInterval = CSng(ChannelVolume / (FadeSeconds / (timerFadeIn.Interval / 1000)))
      timerFadeOut.Enabled = True
   End Sub
   Private Sub timerFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFadeIn.Tick
      ' The last step is clamped to OriginalVolume so the ramp cannot overshoot the saved level.
      If ChannelVolume + FadeInterval >= OriginalVolume Then
         ChannelVolume = OriginalVolume
         timerFadeIn.Enabled = False
      Else
         ChannelVolume = ChannelVolume + FadeInterval
      End If
   End Sub
   Private Sub timerFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFadeOut.Tick
      ' On reaching silence it stops the timer and calls StopPlay with no fade, which stops at
      ' once. It then restores OriginalVolume so the next Play starts at normal level.
      If ChannelVolume - FadeInterval <= 0 Then
         ChannelVolume = 0
         timerFadeOut.Enabled = False
         StopPlay()
         ChannelVolume = OriginalVolume
      Else
         ChannelVolume = ChannelVolume - FadeInterval
      End If
   End Sub
   Private Sub timerMonitor_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerMonitor.Tick
      ' Ends play once less than 0.15 s remain. Otherwise it raises a tick event about eight times
      ' a second for the owner to refresh its display.
      If TimeRemaining < 0.15 Then
         timerMonitor.Enabled = False
         StopPlay()
         RaiseEvent PlayingReachedEnd()
      Else
         RaiseEvent MonitorTickDuringPlay()
      End If
   End Sub
   ''' <summary>
   ''' Adds a ten-band peak EQ to the channel and stores its handle in StreamEQ, which UpdateEQBand
   ''' edits. Each band gets its own centre frequency, from 70 Hz to 16000 Hz, and starts flat.
   ''' </summary>
   Private Function SetupBFX_EQ(ByVal channel As Integer) As Integer

      ' Priority 0 places the EQ after the mix FX, which is added at priority 1.
      StreamEQ = Un4seen.Bass.Bass.BASS_ChannelSetFX(channel, Un4seen.Bass.BASSFXType.BASS_FX_BFX_PEAKEQ, 0)

      Dim eq As New Un4seen.Bass.AddOn.Fx.BASS_BFX_PEAKEQ()
      eq.fQ = 0
      eq.fBandwidth = 1
      eq.lChannel = Un4seen.Bass.AddOn.Fx.BASSFXChan.BASS_BFX_CHANALL
      eq.lBand = 1
      eq.fCenter = 70
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      ' Each band is reset to 0 gain as soon as its centre is set, so a new stream always starts
      ' flat.
      UpdateEQBand(1, 0)
      eq.lBand = 2
      eq.fCenter = 180
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(2, 0)
      eq.lBand = 3
      eq.fCenter = 320
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(3, 0)
      eq.lBand = 4
      eq.fCenter = 600
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(4, 0)
      eq.lBand = 5
      eq.fCenter = 1000
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(5, 0)
      eq.lBand = 6
      eq.fCenter = 3000
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(6, 0)
      eq.lBand = 7
      eq.fCenter = 6000
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(7, 0)
      eq.lBand = 8
      eq.fCenter = 12000
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(8, 0)
      eq.lBand = 9
      eq.fCenter = 14000
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(9, 0)
      eq.lBand = 10
      eq.fCenter = 16000
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
      UpdateEQBand(10, 0)
   End Function
   ''' <summary>
   ''' Reads the band's current settings, changes only the gain, and writes them back, so the centre
   ''' frequency set in SetupBFX_EQ is kept.
   ''' </summary>
   Friend Sub UpdateEQBand(ByVal band As Integer, ByVal gain As Single)
      Dim eq As New Un4seen.Bass.AddOn.Fx.BASS_BFX_PEAKEQ()
      eq.lBand = band
      Un4seen.Bass.Bass.BASS_FXGetParameters(StreamEQ, eq)
      eq.fGain = gain
      Un4seen.Bass.Bass.BASS_FXSetParameters(StreamEQ, eq)
   End Sub
   ''' <summary>
   ''' Callback from the video library. Of all the actions, only a new frame does anything.
   ''' </summary>
   Public Sub BassVideoProcedure(ByVal handle As Integer, ByVal action As Un4seen.Bass.AddOn.Video.BASSVIDEOAction, ByVal param1 As Integer, ByVal param2 As Integer, ByVal user As IntPtr)
      Select Case action
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_NEWFRAME 'we need to draw a new frame
            ' Only output 0 is rebound on a new frame.
            If handle <> 0 Then VideoWindowUpdate(0) 'update video window
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_SYNC 'on each sync
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_END 'video reached end
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_START 'start video from beginning
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_VOLUME 'volume changed (see param1 for volume)
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_FREEZE 'freeze video (param1 != 0)
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_TEMPO 'tempo changed (see param1 for tempo)
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_PAUSE 'pause video (param1 = 0/1 for stop/play)
         Case Un4seen.Bass.AddOn.Video.BASSVIDEOAction.BASS_VIDEO_ACTION_FREQ
      End Select
   End Sub
   ''' <summary>
   ''' Rebinds the stream to the picture box window with its current client area. It does nothing
   ''' for non-video files.
   ''' </summary>
   Friend Sub VideoWindowUpdate(ByVal VideoNumber As Integer)
      'call this if you move the video window/screen
      If FileType <> FileTypes.Video Then Exit Sub
      Select Case VideoNumber
         Case 0
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetVideoWindow(StreamVideo, picVideo1.Handle, picVideo1.ClientRectangle, 0)
         Case 1
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetVideoWindow(StreamVideo, picVideo2.Handle, picVideo2.ClientRectangle, 0)
      End Select
   End Sub
   ''' <summary>
   ''' Applies the picture box's current client size to video output 0 or 1. It does nothing for
   ''' non-video files.
   ''' </summary>
   Friend Sub VideoResize(ByVal VideoNumber As Integer)
      If FileType <> FileTypes.Video Then Exit Sub
      Select Case VideoNumber
         Case 0
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_WindowResize(StreamVideo, picVideo1.ClientRectangle, VideoNumber)
         Case 1
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_WindowResize(StreamVideo, picVideo2.ClientRectangle, VideoNumber)
      End Select
   End Sub
   Friend Sub VideoWindowMove(ByVal VideoNumber As Integer)
      'call this if you move the video window/screen
      If FileType <> FileTypes.Video Then Exit Sub
      ' The value 3 is passed through unchanged as the library's move argument.
      Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_WindowMove(StreamVideo, 3, 0, 0, VideoNumber) 'call this if you move the video window/screen
   End Sub
   Friend Sub VideoWindowRePaint(ByVal VideoNumber As Integer)
      'call this if you move the video window/screen
      If FileType <> FileTypes.Video Then Exit Sub
      Select Case VideoNumber
         Case 0
            ' Repaints one output, passing the same picture box handle as both window arguments.
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_Repaint(StreamVideo, picVideo1.Handle, picVideo1.Handle, VideoNumber)
         Case 1
            Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_Repaint(StreamVideo, picVideo2.Handle, picVideo2.Handle, VideoNumber)
      End Select
   End Sub
   ''' <summary>
   ''' Records the ratio for output 1 or 2 and applies it only when a video is loaded. A ratio of 0
   ''' sends mode 2 with no ratio; any other value sends mode 4 with that ratio, then resizes the
   ''' output.
   ''' </summary>
   Friend Sub SetVideoAspectRatio(ByVal RatioWidthHeight As Double, ByVal VideoNumber As Integer)
      Select Case VideoNumber
         Case 1
            Video1AspectRatio = RatioWidthHeight
            If IsLoaded And FileType = FileTypes.Video Then
               If RatioWidthHeight = 0 Then
                  Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetRatio(StreamVideo, CType(2, Un4seen.Bass.AddOn.Video.BASSVIDEORatio), 0, 0)
               Else
                  Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetRatio(StreamVideo, CType(4, Un4seen.Bass.AddOn.Video.BASSVIDEORatio), RatioWidthHeight, 0)
               End If
            End If
            ' For output 1 the resize runs even when nothing is applied; VideoResize returns early
            ' for non-video files.
            VideoResize(0)
         Case 2
            Video2AspectRatio = RatioWidthHeight
            If IsLoaded And FileType = FileTypes.Video Then
               If RatioWidthHeight = 0 Then
                  Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetRatio(StreamVideo, CType(2, Un4seen.Bass.AddOn.Video.BASSVIDEORatio), 0, 1)
               Else
                  Un4seen.Bass.AddOn.Video.BassVideo.BASS_Video_SetRatio(StreamVideo, CType(4, Un4seen.Bass.AddOn.Video.BASSVIDEORatio), RatioWidthHeight, 1)
               End If
               VideoResize(1)
            End If
      End Select
   End Sub


End Class
