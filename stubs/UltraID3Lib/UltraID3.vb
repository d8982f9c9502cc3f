' Stand-in for UltraID3Lib's UltraID3 (namespace HundredMilesSoftware.UltraID3Lib): reads an MP3's
' title, artist and album through TagLibSharp.

Namespace HundredMilesSoftware.UltraID3Lib

    Public Class UltraID3
        Public ReadOnly Property Title() As String = ""
        Public ReadOnly Property Artist() As String = ""
        Public ReadOnly Property Album() As String = ""

        Public Sub Read(ByVal fileName As String)
            Using media As TagLib.File = TagLib.File.Create(fileName)
                _Title = If(media.Tag.Title, "")
                _Artist = If(media.Tag.FirstPerformer, "")
                _Album = If(media.Tag.Album, "")
            End Using
        End Sub
    End Class

End Namespace
