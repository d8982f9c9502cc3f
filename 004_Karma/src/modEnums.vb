''' <summary>
''' The program's shared enumerations and the drag state of its grids.
''' </summary>
Module modEnums

    ''' <summary>
    ''' What the current drag carries: media rows, playlist rows or rotation rows.
    ''' </summary>
    Friend Enum DragObjects
        MediaItem
        PlayListItem
        RotationItem
    End Enum

    ''' <summary>
    ''' How this PC shares the Karma Data folder: not at all, as the receiver that plays, or as the
    ''' remote that sends it commands.
    ''' </summary>
    Friend Enum RemoteModes
        None
        Receiver
        Remote
    End Enum

    ''' <summary>
    ''' How a media folder's file names are read; in the order of the title-format drop-down, whose
    ''' index is cast to it.
    ''' </summary>
    Friend Enum TitleFormats
        StandardMP3G
        BaltimoreMP3G
        ATD
        DTA
        D_AT
        AT
        TA
        TitleOnly
        iTunes
        TAD
        MP3_IDTag
    End Enum

    ''' <summary>
    ''' The CD+G lyric engines of clsLSPlayer.CDGengine: PowerPlayCDG on both screens, or the
    ''' KCdgPlayer DLL on both (0 mixes them).
    ''' </summary>
    Friend Enum CDGEngines
        PowerPlayCDG = 1
        KCDG = 2
    End Enum

    ''' <summary>
    ''' What the current drag carries; MediaItem when no drag is under way.
    ''' </summary>
    Friend CurrentDrag As DragObjects = DragObjects.MediaItem

    ''' <summary>
    ''' The title format as the drop-down shows it, which is stored with each media folder.
    ''' </summary>
    Friend Function TitleFormatToString(ByVal titleFormat As TitleFormats) As String
        Select Case titleFormat
            Case TitleFormats.StandardMP3G : Return "DiscID - Artist - Title   (Standard Format)"
            Case TitleFormats.BaltimoreMP3G : Return "Title - Artist DiscID   (Baltimore Format)"
            Case TitleFormats.ATD : Return "Artist - Title - DiscID"
            Case TitleFormats.DTA : Return "DiscID - Title - Artist"
            Case TitleFormats.D_AT : Return "DiscID Artist - Title"
            Case TitleFormats.AT : Return "Artist - Title"
            Case TitleFormats.TA : Return "Title - Artist"
            Case TitleFormats.TitleOnly : Return "Title Only"
            Case TitleFormats.iTunes : Return "iTunes® Music Folder"
            Case TitleFormats.TAD : Return "Title - Artist - DiscID"
            Case Else : Return "MP3 ID Tag"
        End Select
    End Function

End Module
