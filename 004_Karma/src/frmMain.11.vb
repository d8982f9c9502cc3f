' Handles a set of the main form's interactive controls. It drops media-library rows or DJ-music
' playlist rows onto the playlist grid, and moves the lyric and video surfaces between the main
' form and a full-screen form. It fits the CDG panel to a fixed aspect ratio and restores the
' secondary slider values from settings. It also grows, shrinks or hides the secondary control
' strip, clears the show, seeks or sets an end point on the song position bar, renders a waveform
' image, and loads, saves or resets EQ presets. Playlist order rests on a fractional "Place" key
' that ReCalcPlayListPlaces is called to settle. The EQ and other sliders hold the negation of the
' values kept in My.Settings.
#Region "Imports"

Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.Net
Imports System.Security
Imports System.Security.Principal
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolTip
Imports Un4seen
Imports Xceed.Zip
Imports Xceed.FileSystem

#End Region

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region "DRAG AND DROP"

    ''' <summary>
    ''' Opens with JobPause(True), and each early exit pairs it with JobPause(False) before
    ''' returning.
    ''' </summary>
    Private Sub ugPlaylist_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugPlaylist.DragDrop
        JobPause(True)

        Dim layoutElement As UIElement = ugPlaylist.DisplayLayout.UIElement
        Dim gridRow As UltraGridRow
        ' Converts the screen drop point into grid coordinates and hit-tests it. gridRow stays
        ' Nothing when the drop lands below the last row or on anything that is not a row.
        Dim element As UIElement = layoutElement.ElementFromPoint(ugPlaylist.PointToClient(New Point(e.X, e.Y)))
        gridRow = TryCast(element.GetContext(GetType(UltraGridRow), True), UltraGridRow)

        Select Case CurrentDrag
            Case modEnums.DragObjects.MediaItem

                ' A fractional Place puts new items between rows. Dropping on a row whose Place is
                ' 4 gives w = 3.5, between 3 and 4. Dropping past the end gives w = row count + 1,
                ' after the last row.
                Dim w As Double = 0
                If Not gridRow Is Nothing Then
                    w = gridRow.Cells("Place").Value - 0.5
                Else
                    w = ugPlaylist.Rows.Count + 1
                End If

                ' The media grid is disabled while its selection is copied. Both the trial-limit
                ' exit and the normal path turn it back on.
                ugMedia.Enabled = False

                Dim z As Integer
                For z = 0 To ugMedia.Selected.Rows.Count - 1
                    ' Checked on every item against the playlist table's row count, so adding
                    ' stops once 3 rows exist. Items already added in this drop stay, and the
                    ' places are still recalculated.
                    If Not Licensed And ds_Show.dtPlayList.Rows.Count >= 3 Then
                        MsgBox("You are limited to " & (3).ToString & " items in the playlist while in TRIAL MODE.  Please activate the software with a valid license to unlock this limit.", MsgBoxStyle.Information, "Trial limit reached")
                        ReCalcPlayListPlaces()
                        ugMedia.Enabled = True
                        JobPause(False)
                        Exit Sub
                    End If
                    ' Each item gets an extra z * 0.001 so the selection keeps its order. With w =
                    ' 3.5, three items land at 3.5, 3.501 and 3.502.
                    AddBatchSingleToPlaylist(ugMedia.Selected.Rows(z).Cells("Path").Value, ugMedia.Selected.Rows(z).Cells("Title").Value, ugMedia.Selected.Rows(z).Cells("Artist").Value, ugMedia.Selected.Rows(z).Cells("DiscID").Value, 0, 0, 0, 0, "", w + z * 0.001)
                Next

                ugMedia.Enabled = True
                ' Called once, after all the fractional keys are written, rather than once per
                ' item.
                ReCalcPlayListPlaces()

            Case modEnums.DragObjects.PlayListItem
                Dim x As Integer
                For x = 0 To ugPlaylist.Selected.Rows.Count - 1
                    ' One selected row with a non-empty Singer aborts the whole move before any
                    ' Place is changed.
                    If ugPlaylist.Selected.Rows(x).Cells("Singer").Value <> "" Then
                        MsgBox("You may only drag songs without a singer (DJ music).  If you want to change the order of the rotation, change it in the rotation list.", MsgBoxStyle.Information, "Not Allowed")
                        JobPause(False)
                        Exit Sub
                    End If
                Next

                Dim r As Double = 0
                ' q is the Place carried as text in the drag data. Dropping onto a row whose Place
                ' equals q is treated as dropping an item on itself and does nothing.
                Dim q As Double = e.Data.GetData(System.Windows.Forms.DataFormats.Text)

                If Not gridRow Is Nothing Then
                    r = gridRow.Cells("Place").Value
                    If r = q Then
                        JobPause(False)
                        Exit Sub
                    End If
                Else
                    r = ugPlaylist.Rows.Count + 1
                End If

                ' Holds row commits while several Place cells are rewritten, then OnRowChange is
                ' restored before the recalculation.
                ugPlaylist.UpdateMode = UpdateMode.OnUpdate
                ' A target inside the grid puts the moved rows just before it. With r = 2 and two
                ' rows selected, they get 1.5 and 1.501. With no target row, r = count + 1, so
                ' they follow the last row at count + 1 and count + 1.001.
                If r <= ugPlaylist.Rows.Count Then
                    Dim c As Integer
                    For c = 0 To ugPlaylist.Selected.Rows.Count - 1
                        ugPlaylist.Selected.Rows(c).Cells("Place").Value = r - 0.5 + c * 0.001
                    Next
                Else
                    Dim c As Integer
                    For c = 0 To ugPlaylist.Selected.Rows.Count - 1
                        ugPlaylist.Selected.Rows(c).Cells("Place").Value = r + c * 0.001
                    Next
                End If
                ugPlaylist.UpdateMode = UpdateMode.OnRowChange
                ReCalcPlayListPlaces()

                ugPlaylist.Selected.Rows.Clear()

            ' Rotation items and any other drag kind are ignored here. Rotation order is changed
            ' elsewhere.
            Case modEnums.DragObjects.RotationItem
                JobPause(False)
                Exit Sub

            Case Else
                JobPause(False)
                Exit Sub
        End Select

        ' Activates a row near the drop position, or the last row when the drop fell past the end,
        ' and scrolls it into view.
        If Not gridRow Is Nothing Then
            ugPlaylist.Rows(gridRow.Index - 1).Activate()
        Else
            ugPlaylist.Rows(ugPlaylist.Rows.Count - 1).Activate()
        End If
        ugPlaylist.ActiveRowScrollRegion.ScrollRowIntoView(ugPlaylist.ActiveRow)

        ' CurrentDrag goes back to MediaItem, and the show is saved so the new order persists.
        CurrentDrag = modEnums.DragObjects.MediaItem
        SaveShowData()

        JobPause(False)
    End Sub

#End Region

    Private Sub ulNowPlayingPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ulNowPlayingPanel.Click
        ' With nothing loaded there is nothing to show in the now-playing dialog.
        If Not PlayerMain.IsLoaded Then Exit Sub
        frmNowPlaying.ShowDialog(Me)
    End Sub

#Region "SECONDARY VIDEO CONTROL SECTION"
    ''' <summary>
    ''' Flips Video1FullScreen and moves the lyric (CDG) and video controls of both Player1 and
    ''' Player2, so whichever player is PlayerMain draws in the same place. The CDG panel is shown
    ''' only for MP3Gkaraoke files. For those, PlayerMain's CDG control is brought in front of the
    ''' other player's. VideoResize(0) runs after the reparenting so the video fits its new host.
    ''' </summary>
    Friend Sub PlayerMain_CDG1_DoubleClicked() Handles PlayerMain.CDG1_DoubleClicked
        If Not PlayerMain.IsLoaded Then Exit Sub
        Video1FullScreen = Not Video1FullScreen

        If Video1FullScreen Then
            frmVideo1.Bounds = Screen.PrimaryScreen.Bounds
            Player1.PPCDG1.Parent = frmVideo1.panelCDG
            Player2.PPCDG1.Parent = frmVideo1.panelCDG
            Player1.picVideo1.Parent = frmVideo1.panelVideo
            Player2.picVideo1.Parent = frmVideo1.panelVideo
            Select Case PlayerMain.FileType
                Case FileTypes.AudioOnly
                    frmVideo1.panelCDG.Visible = False
                Case FileTypes.MP3Gkaraoke
                    frmVideo1.panelCDG.Visible = True
                    PlayerMain.PPCDG1.BringToFront()
                Case FileTypes.Video
                    frmVideo1.panelCDG.Visible = False
            End Select
            frmVideo1.Show()
            PlayerMain.VideoResize(0)
        Else
            Player1.PPCDG1.Parent = panelCDG
            Player2.PPCDG1.Parent = panelCDG
            Player1.picVideo1.Parent = panelVideo
            Player2.picVideo1.Parent = panelVideo
            frmVideo1.Hide()
            Select Case PlayerMain.FileType
                Case FileTypes.AudioOnly
                    panelCDG.Visible = False
                Case FileTypes.MP3Gkaraoke
                    panelCDG.Visible = True
                    PlayerMain.PPCDG1.BringToFront()
                Case FileTypes.Video
                    panelCDG.Visible = False
            End Select
            PlayerMain.VideoResize(0)
            ' Returns keyboard focus to the main form after the full-screen form is hidden.
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking either the CDG panel or the video panel routes to the same full-screen
    ''' toggle.
    ''' </summary>
    Private Sub panelCDG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelCDG.DoubleClick
        PlayerMain_CDG1_DoubleClicked()
    End Sub

    Private Sub panelVideo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelVideo.DoubleClick
        PlayerMain_CDG1_DoubleClicked()
    End Sub

    ''' <summary>
    ''' When stretching is off, the CDG panel is fitted inside panelVideo at a 5000:3600 ratio
    ''' (about 1.389). For an 800x400 panel, the ratio 2 is wider than that, so the height is 400,
    ''' the width is Int(555.5) = 555 and the left is Int(122.5) = 122. For 400x600, the width is
    ''' 400, the height is 288 and the top is 156.
    ''' </summary>
    Friend Sub panelVideo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelVideo.Resize
        If My.Settings.Video1StretchToFill Then
            panelCDG.Dock = DockStyle.Fill
        Else
            panelCDG.Dock = DockStyle.None
            Dim aspecttodesire As Double = 5000 / 3600

            If panelVideo.Width / panelVideo.Height > aspecttodesire Then
                panelCDG.Top = 0
                panelCDG.Height = panelVideo.Height
                panelCDG.Width = Int(panelCDG.Height * aspecttodesire)
                panelCDG.Left = Int((panelVideo.Width - panelCDG.Width) / 2)
            Else
                panelCDG.Left = 0
                panelCDG.Width = panelVideo.Width
                panelCDG.Height = Int(panelCDG.Width / aspecttodesire)
                panelCDG.Top = Int((panelVideo.Height - panelCDG.Height) / 2)
            End If
        End If

        ' Skipped during startup. Afterwards both players' aspect ratios are reapplied, and the
        ' KCDG surfaces are resized only when a song is loaded on that engine.
        If Not AppIsLoading Then
            Player1.SetVideoAspectRatio(0, 1)
            Player2.SetVideoAspectRatio(0, 1)
            If PlayerMain.IsLoaded And PlayerMain.CDGengine = CDGEngines.KCDG Then PlayerMain.ResizeKCDGs()
        End If
    End Sub

    ''' <summary>
    ''' Pushes saved settings into the secondary controls. Each slider gets the negation of its
    ''' stored value, matching the handlers that negate it back. Tempo is always reset to 0 rather
    ''' than restored.
    ''' </summary>
    Friend Sub SetSecondaryControlValues()

        usbEQ01.Value = -My.Settings.EQB01
        usbEQ02.Value = -My.Settings.EQB02
        usbEQ03.Value = -My.Settings.EQB03
        usbEQ04.Value = -My.Settings.EQB04
        usbEQ05.Value = -My.Settings.EQB05
        usbEQ06.Value = -My.Settings.EQB06
        usbEQ07.Value = -My.Settings.EQB07
        usbEQ08.Value = -My.Settings.EQB08
        usbEQ09.Value = -My.Settings.EQB09
        usbEQ10.Value = -My.Settings.EQB10
        usbTempo.Value = 0

        usbCrossFadeTime.Value = -My.Settings.CrossFadeTime
        usbFillerVolume.Value = -My.Settings.FillerVolume
        usbFontSize.Value = -My.Settings.FontSizeGrids
        ChangeFontSize(My.Settings.FontSizeGrids)
        cbViewVideo1.Checked = My.Settings.LyricMonitor1_ON
        cbViewVideo2.Checked = My.Settings.LyricMonitor2_ON
        ' The first video panel is collapsed whenever its view checkbox ends up unchecked.
        splitVideo1Playlist.Panel1Collapsed = Not cbViewVideo1.Checked
        frmSettings.SetV2Margins()
        cbViewNSD.Checked = My.Settings.ShowNextSingers
        cbViewScroller.Checked = My.Settings.ScrollerON

        SetupSFXToolTips()

        ' Only a master volume strictly between 0 and 1 is shown, on the bar's scale of 100, as
        ' usbMasterVolume_ValueChanged reads it. Example: 0.75 gives -75. Exactly 0 or 1 leaves
        ' the bar as it is.
        If PlayerMain.MasterVolume > 0 And PlayerMain.MasterVolume < 1 Then
            usbMasterVolume.Value = -Int(PlayerMain.MasterVolume * 100)
        End If

        cbViewEQ.Checked = My.Settings.ViewEQ
        cbViewSFX.Checked = My.Settings.ViewSFX
    End Sub
    ''' <summary>
    ''' A strip exactly as tall as ulSongPosition counts as collapsed, and any other height counts
    ''' as expanded. Expanding restores the saved height, and collapsing keeps that saved height for
    ''' next time.
    ''' </summary>
    Friend Sub SecondaryPanelToggleVisibility()
        If tlpSecondaryControls.Height <> ulSongPosition.Height Then
            tlpSecondaryControls.Height = ulSongPosition.Height
            My.Settings.SecondaryControlsVisible = False
        Else
            tlpSecondaryControls.Height = My.Settings.SecondaryControlsVisibleOnHeight
            My.Settings.SecondaryControlsVisible = True
        End If
    End Sub

    ''' <summary>
    ''' When the strip is hidden, a click only reopens it at its saved height. Otherwise the height
    ''' grows by 20 up to a cap of 140. From 120 it goes to 140, and at 140 further clicks do
    ''' nothing.
    ''' </summary>
    Private Sub cmdSecondarySizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSecondarySizeIncrease.Click
        If Not My.Settings.SecondaryControlsVisible Then
            SecondaryPanelToggleVisibility()
            Exit Sub
        End If
        If My.Settings.SecondaryControlsVisibleOnHeight >= 140 Then Exit Sub
        My.Settings.SecondaryControlsVisibleOnHeight += 20
        tlpSecondaryControls.Height = My.Settings.SecondaryControlsVisibleOnHeight
        If Not My.Settings.SecondaryControlsVisible Then SecondaryPanelToggleVisibility()
    End Sub

    ''' <summary>
    ''' Shrinks by 20 down to 100. At 100 or below, the next click collapses the strip instead and
    ''' leaves the saved height unchanged. Example: 140 goes to 120, then 100, then collapsed.
    ''' </summary>
    Private Sub cmdSecondarySizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSecondarySizeDecrease.Click
        If My.Settings.SecondaryControlsVisibleOnHeight <= 100 Then
            tlpSecondaryControls.Height = ulSongPosition.Height
            My.Settings.SecondaryControlsVisible = False
            Exit Sub
        End If
        My.Settings.SecondaryControlsVisibleOnHeight -= 20
        tlpSecondaryControls.Height = My.Settings.SecondaryControlsVisibleOnHeight
    End Sub

    Private Sub cmdNewShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewShow.Click
        ClearShow(True)
    End Sub

    ''' <summary>
    ''' Only the New Show button asks for confirmation. Answering No leaves both tables untouched.
    ''' </summary>
    Friend Sub ClearShow(Optional ByVal Prompt As Boolean = False)
        If Prompt Then
            If MsgBox("Clear BOTH Rotation and PlayList?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then Exit Sub
        End If
        Dim r As dsShow.dtPlayListRow
        Dim rr As dsShow.dtRotationRow
        ' Select() returns an array of rows, so deleting while looping does not disturb the
        ' enumeration.
        For Each rr In ds_Show.dtRotation.Select()
            rr.Delete()
        Next
        For Each r In ds_Show.dtPlayList.Select()
            r.Delete()
        Next

        ' After both tables are cleared, the grids and the next-singers display are refreshed and
        ' the emptied show is saved.
        ShowPlaylist()
        ShowRotation()
        SaveShowData()
        ShowNextSingers()
    End Sub

#End Region

#Region "SONG POSITION CONTROL SECTION"

    ''' <summary>
    ''' Left click seeks and right click sets the end point. With DrunkSafetyON, only the
    ''' double-click (Clicks = 2) acts and the single-click pass is ignored. Without it, only single
    ''' clicks act. A seek to X = 150 on a 600-pixel bar gives fraction 0.25.
    ''' </summary>
    Private Sub pbSongPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbSongPosition.MouseDown
        If Not PlayerMain.IsLoaded Then Exit Sub
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Select Case e.Clicks
                    Case 1
                        If My.Settings.DrunkSafetyON Then Exit Sub
                        PlayerMain.PositionFraction = e.X / panelSongPosition.Width
                        ' While paused, the indicator and time display are moved here directly.
                        If Not PlayerMain.IsPlaying And PlayerMain.IsLoaded Then
                            ulPositionIndicator.Left = e.X
                            ShowSongTime()
                        End If
                    Case 2
                        If Not My.Settings.DrunkSafetyON Then Exit Sub
                        PlayerMain.PositionFraction = e.X / panelSongPosition.Width
                        If Not PlayerMain.IsPlaying And PlayerMain.IsLoaded Then
                            ulPositionIndicator.Left = e.X
                            ShowSongTime()
                        End If
                End Select

            Case Windows.Forms.MouseButtons.Right
                Select Case e.Clicks
                    Case 1
                        If My.Settings.DrunkSafetyON Then Exit Sub
                        ' An end point left of the current position indicator is refused.
                        If e.X < ulPositionIndicator.Left Then Exit Sub
                        ' Converts pixels to song time. X = 450 on a 600-pixel bar with TimeLength
                        ' 200 gives an EndPoint of 150.
                        PlayerMain.EndPoint = (e.X / panelSongPosition.Width) * PlayerMain.TimeLength
                        ulPositionEndPointIndicator.Left = e.X
                        ulPositionEndPointIndicator.Visible = True

                    Case 2
                        If Not My.Settings.DrunkSafetyON Then Exit Sub
                        If e.X < ulPositionIndicator.Left Then Exit Sub
                        PlayerMain.EndPoint = (e.X / panelSongPosition.Width) * PlayerMain.TimeLength
                        ulPositionEndPointIndicator.Left = e.X
                        ulPositionEndPointIndicator.Visible = True

                End Select
                ' Also reached for other click counts, in which case the unchanged end point is
                ' copied and saved again.
                CurrentSong.EndPoint = PlayerMain.EndPoint
                SaveNowPlayingSong()
        End Select
    End Sub

    Private Sub ShowPosition()
        ' Maps the play fraction to pixels. For example, 0.5 on a 600-pixel bar puts the indicator
        ' at 300.
        ulPositionIndicator.Left = PlayerMain.PositionFraction * panelSongPosition.Width
    End Sub

    ''' <summary>
    ''' With nothing loaded, both markers are hidden and moved to 0. Otherwise the start and end
    ''' times are scaled by TimeLength to pixels, and a point of 0 keeps its marker hidden as unset.
    ''' </summary>
    Private Sub ShowStartAndEndPoints()
        If Not PlayerMain.IsLoaded Then
            ulPositionStartPointIndicator.Visible = False
            ulPositionEndPointIndicator.Visible = False
            ulPositionStartPointIndicator.Left = 0
            ulPositionEndPointIndicator.Left = 0
            Exit Sub
        End If
        ulPositionStartPointIndicator.Left = PlayerMain.StartPoint / PlayerMain.TimeLength * panelSongPosition.Width
        ulPositionEndPointIndicator.Left = PlayerMain.EndPoint / PlayerMain.TimeLength * panelSongPosition.Width
        ulPositionStartPointIndicator.Visible = PlayerMain.StartPoint <> 0
        ulPositionEndPointIndicator.Visible = PlayerMain.EndPoint <> 0
    End Sub

    ''' <summary>
    ''' Marker pixel positions depend on the bar width, so they are recomputed on every resize after
    ''' startup.
    ''' </summary>
    Private Sub panelSongPosition_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelSongPosition.Resize
        If AppIsLoading Then Exit Sub
        ShowStartAndEndPoints()
    End Sub

#End Region

#Region "WAVE FORM CONTROL SECTION"

    ''' <summary>
    ''' Renders the current waveform at the picture box's size. Without a waveform object, the image
    ''' is cleared.
    ''' </summary>
    Friend Sub DrawWave(Optional ByVal highQuality As Boolean = False)
        If wf IsNot Nothing Then
            pbSongPosition.Image = wf.CreateBitmap(pbSongPosition.Width, pbSongPosition.Height, -1, -1, highQuality)
            If wf.IsRenderingInProgress Then
                Exit Sub
            End If
        Else
            pbSongPosition.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds a new waveform for the file at PlayerMain.Path and starts rendering it in the
    ''' background. Progress is reported through MyWaveFormCallback, using the skin's background and
    ''' foreground colours.
    ''' </summary>
    Friend Sub SetupWaveForm()
        wf = New Un4seen.Bass.Misc.WaveForm(PlayerMain.Path, AddressOf MyWaveFormCallback, Me)
        wf.FrameResolution = 0.01
        wf.DrawEnvelope = False
        wf.CallbackFrequency = 500
        wf.ColorBackground = My.Settings.skinFormBackColor
        wf.ColorLeft = My.Settings.skinWaveformForeColor
        wf.ColorRight = My.Settings.skinWaveformForeColor
        wf.RenderStart(True, Bass.BASSFlag.BASS_STREAM_PRESCAN Or Bass.BASSFlag.BASS_SAMPLE_FLOAT)
    End Sub

    ''' <summary>
    ''' Progress callbacks redraw at normal quality outside startup. The final callback also draws
    ''' once in high quality, so a finished render after startup is drawn twice.
    ''' </summary>
    Friend Sub MyWaveFormCallback(ByVal framesDone As Integer, ByVal framesTotal As Integer, ByVal elapsedTime As TimeSpan, ByVal finished As Boolean)
        If Not AppIsLoading Then DrawWave()
        If finished Then DrawWave(True)
    End Sub


#End Region

#Region "SECONDARY AUDIO CONTROLS"

    Private Sub ulEQmenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ulEQmenu.Click
        cmEQmenu.Show(Cursor.Position)
    End Sub

    Private Sub menuOpenEQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOpenEQ.Click
        Dim dialog As New OpenFileDialog
        dialog.InitialDirectory = EQsPath
        dialog.Filter = "Karma EQ Files|*.keq"
        Dim diares As DialogResult = dialog.ShowDialog
        ' A cancelled dialog or a blank file name leaves the current EQ unchanged.
        If diares = Windows.Forms.DialogResult.Cancel Or Trim$(dialog.FileName) = "" Then Exit Sub

        Dim ds As New dsEQ
        ds.dtEQ.Clear()
        ' The preset is read with DTD processing prohibited and no XML resolver.
        Dim readerSettings As New System.Xml.XmlReaderSettings
        readerSettings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
        readerSettings.XmlResolver = Nothing
        Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(dialog.FileName, readerSettings)
            ds.dtEQ.ReadXml(reader)
        End Using

        ' Only the first row of the file is used. Each stored band value is negated onto its
        ' slider, and setting it raises that slider's ValueChanged handler where one is attached.
        usbEQ01.Value = -ds.dtEQ.Rows(0)("EQ01")
        usbEQ02.Value = -ds.dtEQ.Rows(0)("EQ02")
        usbEQ03.Value = -ds.dtEQ.Rows(0)("EQ03")
        usbEQ04.Value = -ds.dtEQ.Rows(0)("EQ04")
        usbEQ05.Value = -ds.dtEQ.Rows(0)("EQ05")
        usbEQ06.Value = -ds.dtEQ.Rows(0)("EQ06")
        usbEQ07.Value = -ds.dtEQ.Rows(0)("EQ07")
        usbEQ08.Value = -ds.dtEQ.Rows(0)("EQ08")
        usbEQ09.Value = -ds.dtEQ.Rows(0)("EQ09")
        usbEQ10.Value = -ds.dtEQ.Rows(0)("EQ10")
    End Sub

    Private Sub menuSaveEQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSaveEQ.Click
        Dim dialog As New SaveFileDialog
        dialog.InitialDirectory = EQsPath
        dialog.Filter = "Karma EQ Files|*.keq"
        dialog.OverwritePrompt = True
        Dim diares As DialogResult = dialog.ShowDialog
        If diares = Windows.Forms.DialogResult.Cancel Or Trim$(dialog.FileName) = "" Then Exit Sub

        ' An existing file is deleted before writing. If the delete fails, the save stops with a
        ' message.
        If File.Exists(dialog.FileName) Then
            Try
                File.Delete(dialog.FileName)
            Catch ex As Exception
                MsgBox("There was a problem overwriting the old file.", MsgBoxStyle.Critical, "Operation Failed")
                Exit Sub
            End Try
        End If

        If Not dialog.FileName.EndsWith(".keq") Then dialog.FileName &= ".keq"

        Dim ds As New dsEQ
        ds.dtEQ.Clear()
        ' Writes a single row holding all ten bands, with signs restored to their stored form.
        ds.dtEQ.AdddtEQRow(-usbEQ01.Value, -usbEQ02.Value, -usbEQ03.Value, -usbEQ04.Value, -usbEQ05.Value, -usbEQ06.Value, -usbEQ07.Value, -usbEQ08.Value, -usbEQ09.Value, -usbEQ10.Value)
        ds.dtEQ.WriteXml(dialog.FileName)

    End Sub

    ''' <summary>
    ''' Sets every band slider to 0, a flat EQ, through the same ValueChanged path as manual
    ''' changes.
    ''' </summary>
    Private Sub menuEQoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuEQoff.Click
        usbEQ01.Value = 0
        usbEQ02.Value = 0
        usbEQ03.Value = 0
        usbEQ04.Value = 0
        usbEQ05.Value = 0
        usbEQ06.Value = 0
        usbEQ07.Value = 0
        usbEQ08.Value = 0
        usbEQ09.Value = 0
        usbEQ10.Value = 0
    End Sub

    ''' <summary>
    ''' While a band slider is dragged, its value is shown with the sign restored. Each of the ten
    ''' bands repeats this pattern.
    ''' </summary>
    Private Sub usbEQ01_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ01.Scroll
        ulEqualizer.Text = -usbEQ01.Value
    End Sub
    Private Sub usbEQ02_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ02.Scroll
        ulEqualizer.Text = -usbEQ02.Value
    End Sub
    Private Sub usbEQ03_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ03.Scroll
        ulEqualizer.Text = -usbEQ03.Value
    End Sub
    Private Sub usbEQ04_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ04.Scroll
        ulEqualizer.Text = -usbEQ04.Value
    End Sub
    Private Sub usbEQ05_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ05.Scroll
        ulEqualizer.Text = -usbEQ05.Value
    End Sub
    Private Sub usbEQ06_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ06.Scroll
        ulEqualizer.Text = -usbEQ06.Value
    End Sub
    Private Sub usbEQ07_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ07.Scroll
        ulEqualizer.Text = -usbEQ07.Value
    End Sub
    Private Sub usbEQ08_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ08.Scroll
        ulEqualizer.Text = -usbEQ08.Value
    End Sub
    Private Sub usbEQ09_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ09.Scroll
        ulEqualizer.Text = -usbEQ09.Value
    End Sub
    Private Sub usbEQ10_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles usbEQ10.Scroll
        ulEqualizer.Text = -usbEQ10.Value
    End Sub

    ''' <summary>
    ''' Applies band 1 to the player, indexed from 1, and stores it for SetSecondaryControlValues. A
    ''' slider at -6 sends gain 6. Bands 2 to 5 follow the same pattern.
    ''' </summary>
    Private Sub usbEQ01_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbEQ01.ValueChanged
        PlayerMain.UpdateEQBand(1, -usbEQ01.Value)
        My.Settings.EQB01 = -usbEQ01.Value
    End Sub

    Private Sub usbEQ02_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbEQ02.ValueChanged
        PlayerMain.UpdateEQBand(2, -usbEQ02.Value)
        My.Settings.EQB02 = -usbEQ02.Value
    End Sub

    Private Sub usbEQ03_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbEQ03.ValueChanged
        PlayerMain.UpdateEQBand(3, -usbEQ03.Value)
        My.Settings.EQB03 = -usbEQ03.Value
    End Sub

    Private Sub usbEQ04_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbEQ04.ValueChanged
        PlayerMain.UpdateEQBand(4, -usbEQ04.Value)
        My.Settings.EQB04 = -usbEQ04.Value
    End Sub

    Private Sub usbEQ05_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usbEQ05.ValueChanged
        PlayerMain.UpdateEQBand(5, -usbEQ05.Value)
        My.Settings.EQB05 = -usbEQ05.Value
    End Sub


#End Region

End Class
