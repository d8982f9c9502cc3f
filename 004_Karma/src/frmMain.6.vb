' Rearranges the main window's three split containers from saved user settings. For each
' container, a position setting from 1 to 4 chooses the orientation and which of its two panels
' hosts each content panel. A stored fraction then sets the splitter distance against the
' container's current height or width. RestoreDefaultLayout writes default values into the
' settings and reapplies them through MainScreenLayout.
#Region " Imports "

Imports System
#If CONFIG = "Debug" Then
#End If
Imports Microsoft.Win32
Imports System.Math
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.VisualBasic
Imports Karma.Playlist

#End Region

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Methods "

    ''' <summary>
    ''' Positions must be applied before the fractions, because the later blocks pick height or
    ''' width from the orientation just set.
    ''' </summary>
    Friend Sub MainScreenLayout()
        ' Layout is suspended on all three containers so that reparenting and orientation changes
        ' do not trigger a layout pass after each step; the matching resumes come at the end.
        splitMain.SuspendLayout()
        splitVideo1Playlist.SuspendLayout()
        splitMediaRotation.SuspendLayout()

        ' Swap panels, for Stick to Clock layouts
        Select Case My.Settings.splitMainClockPosition
            ' Values 1 and 3 differ only in which panel holds panelMain1, and 2 and 4 likewise;
            ' any value outside 1 to 4 leaves the orientation and parents as they were.
            Case 1 ' Stick To Left
                splitMain.Orientation = Orientation.Vertical
                panelMain1.Parent = splitMain.Panel1
                panelMain2.Parent = splitMain.Panel2
            Case 2 ' Stick To Top
                splitMain.Orientation = Orientation.Horizontal
                panelMain1.Parent = splitMain.Panel1
                panelMain2.Parent = splitMain.Panel2
            Case 3 ' Stick To Right
                splitMain.Orientation = Orientation.Vertical
                panelMain1.Parent = splitMain.Panel2
                panelMain2.Parent = splitMain.Panel1
            Case 4 ' Stick To Bottom
                splitMain.Orientation = Orientation.Horizontal
                panelMain1.Parent = splitMain.Panel2
                panelMain2.Parent = splitMain.Panel1
        End Select

        ' Same mapping as splitMain: for example, value 3 makes the split vertical and places
        ' panelRotation in Panel1 and panelMedia in Panel2.
        Select Case My.Settings.splitMediaRotationClockPosition
            Case 1 ' Stick To Left
                splitMediaRotation.Orientation = Orientation.Vertical
                panelMedia.Parent = splitMediaRotation.Panel1
                panelRotation.Parent = splitMediaRotation.Panel2
            Case 2 ' Stick To Top
                splitMediaRotation.Orientation = Orientation.Horizontal
                panelMedia.Parent = splitMediaRotation.Panel1
                panelRotation.Parent = splitMediaRotation.Panel2
            Case 3 ' Stick To Right
                splitMediaRotation.Orientation = Orientation.Vertical
                panelMedia.Parent = splitMediaRotation.Panel2
                panelRotation.Parent = splitMediaRotation.Panel1
            Case 4 ' Stick To Bottom
                splitMediaRotation.Orientation = Orientation.Horizontal
                panelMedia.Parent = splitMediaRotation.Panel2
                panelRotation.Parent = splitMediaRotation.Panel1
        End Select

        ' This container maps positions differently from the other two: 1 and 3 give a horizontal
        ' split and 2 and 4 a vertical one, and value 2 puts panelPlaylist first.
        Select Case My.Settings.splitVideo1PlaylistClockPosition
            Case 1 ' Stick To Left
                splitVideo1Playlist.Orientation = Orientation.Horizontal
                panelVideo.Parent = splitVideo1Playlist.Panel1
                panelPlaylist.Parent = splitVideo1Playlist.Panel2
            Case 2 ' Stick To Top
                splitVideo1Playlist.Orientation = Orientation.Vertical
                panelVideo.Parent = splitVideo1Playlist.Panel2
                panelPlaylist.Parent = splitVideo1Playlist.Panel1
            Case 3 ' Stick To Right
                splitVideo1Playlist.Orientation = Orientation.Horizontal
                panelVideo.Parent = splitVideo1Playlist.Panel2
                panelPlaylist.Parent = splitVideo1Playlist.Panel1
            Case 4 ' Stick To Bottom
                splitVideo1Playlist.Orientation = Orientation.Vertical
                panelVideo.Parent = splitVideo1Playlist.Panel1
                panelPlaylist.Parent = splitVideo1Playlist.Panel2
        End Select

        ' Percent of screen size,
        Select Case splitMain.Orientation
            ' The setting is a fraction, not a whole percent: with splitMainPercent 0.66 and a
            ' vertical split 1000 pixels wide, CInt(660.0) gives a SplitterDistance of 660.
            Case Orientation.Horizontal
                splitMain.SplitterDistance = CInt(My.Settings.splitMainPercent * splitMain.Height)
            Case Orientation.Vertical
                splitMain.SplitterDistance = CInt(My.Settings.splitMainPercent * splitMain.Width)
        End Select

        Select Case splitMediaRotation.Orientation
            Case Orientation.Horizontal
                splitMediaRotation.SplitterDistance = CInt(My.Settings.splitMediaRotationPercent * splitMediaRotation.Height)
            Case Orientation.Vertical
                splitMediaRotation.SplitterDistance = CInt(My.Settings.splitMediaRotationPercent * splitMediaRotation.Width)
        End Select

        ' Reads the orientation chosen above, so changing the position mapping changes which
        ' dimension this fraction scales.
        Select Case splitVideo1Playlist.Orientation
            Case Orientation.Horizontal
                splitVideo1Playlist.SplitterDistance = CInt(My.Settings.splitVideo1PlaylistPercent * splitVideo1Playlist.Height)
            Case Orientation.Vertical
                splitVideo1Playlist.SplitterDistance = CInt(My.Settings.splitVideo1PlaylistPercent * splitVideo1Playlist.Width)
        End Select

        splitMain.ResumeLayout()
        splitVideo1Playlist.ResumeLayout()
        splitMediaRotation.ResumeLayout()
    End Sub

    Friend Sub RestoreDefaultLayout()
        My.Settings.splitMainClockPosition = 1
        My.Settings.splitMediaRotationClockPosition = 1
        My.Settings.splitVideo1PlaylistClockPosition = 1

        ' These fractions give, for a 900-pixel container, splitter distances of 594, 495 and 297.
        My.Settings.splitMainPercent = 0.66
        My.Settings.splitMediaRotationPercent = 0.55
        My.Settings.splitVideo1PlaylistPercent = 0.33
        ' Reapplies the new settings at once, so the window changes without a restart.
        MainScreenLayout()
    End Sub

#End Region

End Class
