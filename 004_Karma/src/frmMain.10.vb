' Handles drops onto the rotation grid and the playlist's menu, file, mouse and keyboard actions,
' all working on the shared playlist table in ds_Show and the grids bound to it. Order is carried
' by a fractional Place value. Handlers write temporary non-whole places (halves, thousandths,
' random fractions) so that new or moved rows sort between existing ones. ReCalcPlayListPlaces or
' ReCalcRotationPlaces then runs to renumber them, and ReCalcSingerSongQuantities follows changes
' to singer assignments. CurrentDrag, set when a drag starts, picks the branch a drop takes and is
' reset to MediaItem afterwards.
Imports System.IO

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ugRotation_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugRotation.DragDrop
        ' Every exit from this handler calls JobPause(False), so the pause taken here is always
        ' released, including the trial-limit and no-op exits.
        JobPause(True)

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridUIElement = ugRotation.DisplayLayout.UIElement
        Dim gridPoint As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
        Dim matchedElem As Infragistics.Win.UIElement
        Dim parentElem As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' e.X and e.Y are screen coordinates, so they must be converted to grid client coordinates
        ' before hit-testing the layout's UI elements.
        matchedElem = row.ElementFromPoint(ugRotation.PointToClient(gridPoint))
        ' GetContext with True searches parent elements, so a drop on any cell resolves to its
        ' row; TryCast leaves parentElem Nothing when the point lies in blank space below the rows
        ' or outside any row.
        parentElem = TryCast(matchedElem.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow), True), Infragistics.Win.UltraWinGrid.UltraGridRow)

        Select Case CurrentDrag
            Case modEnums.DragObjects.MediaItem
                ' A media drop needs a target rotation row to take its singer from; a drop on
                ' blank space adds nothing.
                If Not parentElem Is Nothing Then
                    'drop on existing row, so insert into the rotation at highlighted position

                    ugMedia.Enabled = False

                    Dim ctr As Integer
                    ' Each selected media row is added in turn with the target row's singer and
                    ' zeros for the numeric arguments.
                    For ctr = 0 To ugMedia.Selected.Rows.Count - 1

                        ' The trial check runs before each add, so items added in earlier passes
                        ' of this loop stay when the limit stops the rest; places, quantities and
                        ' the media grid are still restored before leaving.
                        If Licensed = False And ds_Show.dtPlayList.Rows.Count >= 3 Then
                            MsgBox("You are limited to " & (3).ToString & " items in the playlist while in TRIAL MODE.  Please activate the software with a valid license to unlock this limit.", MsgBoxStyle.Information, "Trial limit reached")

                            ReCalcPlayListPlaces()
                            ReCalcSingerSongQuantities()
                            ugMedia.Enabled = True
                            JobPause(False)
                            Exit Sub
                        End If

                        AddBatchSingleToPlaylist(ugMedia.Selected.Rows(ctr).Cells("Path").Value, _
                                                 ugMedia.Selected.Rows(ctr).Cells("Title").Value, _
                                                 ugMedia.Selected.Rows(ctr).Cells("Artist").Value, _
                                                 ugMedia.Selected.Rows(ctr).Cells("DiscID").Value, _
                                                         0.0, _
                                                         0.0, _
                                                         0.0, _
                                                         0.0, _
                                                 parentElem.Cells("Singer").Value, _
                                                         0.0)

                    Next

                    ' Places and singer song counts are recalculated once after the whole batch
                    ' rather than after each added item.
                    ugMedia.Enabled = True
                    ReCalcPlayListPlaces()
                    ReCalcSingerSongQuantities()

                Else
                    CurrentDrag = modEnums.DragObjects.MediaItem
                    JobPause(False)
                    Exit Sub
                End If

            Case modEnums.DragObjects.RotationItem
                'rotation item dropped on a row, so move it there.
                Dim newPlaceVal As Double = 0
                ' The target's Place becomes the insertion point, so the moved rows are placed
                ' just ahead of it.
                If Not parentElem Is Nothing Then
                    'dropped on existing place, so use its place val
                    newPlaceVal = parentElem.Cells("Place").Value

                    ' Dropping onto the place of the first selected row is treated as no move.
                    If newPlaceVal = ugRotation.Selected.Rows(0).Cells("Place").Value Then
                        JobPause(False)
                        Exit Sub
                    End If

                Else
                    'dropped in blank space, so set to place val 1 more than the current record count
                    newPlaceVal = ugRotation.Rows.Count + 1

                End If

                ' This update mode pushes each Place edit to the data source as the cell changes
                ' instead of waiting for a row change; the default mode is restored once all edits
                ' are written.
                ugRotation.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus

                ' Example: with rows at places 1 to 5, dropping two selected rows on place 3 gives
                ' them 2.5 and 2.501. They sort after 2 and before 3 in selection order, and
                ' ReCalcRotationPlaces then renumbers them. The 0.001 step keeps up to 500 rows
                ' below the next whole place.
                If newPlaceVal <= ugRotation.Rows.Count Then
                    Dim ctr2 As Integer
                    For ctr2 = 0 To ugRotation.Selected.Rows.Count - 1
                        ugRotation.Selected.Rows(ctr2).Cells("Place").Value = newPlaceVal - 0.5 + ctr2 * 0.001
                    Next
                Else
                    'dropped at the end of the list, so don't change the site-up...
                    Dim ctr2 As Integer
                    ' Example: with 5 rows, a drop on blank space gives places 6, 6.001 and so on,
                    ' which sort after every existing row.
                    For ctr2 = 0 To ugRotation.Selected.Rows.Count - 1
                        ugRotation.Selected.Rows(ctr2).Cells("Place").Value = newPlaceVal + ctr2 * 0.001
                    Next
                End If

                ugRotation.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange

                ReCalcRotationPlaces()
                ugRotation.Selected.Rows.Clear()

            ' Dragging playlist rows onto a rotation row reassigns them to that row's singer;
            ' dropping them on blank space clears the singer, leaving them unassigned.
            Case modEnums.DragObjects.PlayListItem
                If Not parentElem Is Nothing Then
                    Dim ctr As Integer
                    For ctr = 0 To ugPlaylist.Selected.Rows.Count - 1
                        ugPlaylist.Selected.Rows(ctr).Cells("Singer").Value = parentElem.Cells("Singer").Value
                    Next
                Else
                    Dim ctr As Integer
                    For ctr = 0 To ugPlaylist.Selected.Rows.Count - 1
                        ugPlaylist.Selected.Rows(ctr).Cells("Singer").Value = ""
                    Next
                End If

                ReCalcSingerSongQuantities()

            Case Else
                JobPause(False)
                Exit Sub

        End Select

        ' Runs after every branch that reaches this point, so media, rotation and playlist drops
        ' all propagate to the playlist.
        UpdatePlaylistFromRotationChange()

        ' For a moved rotation row, the row one above the target's index is activated; for media
        ' or playlist drops, the target row itself is activated.
        If Not parentElem Is Nothing Then
            'row was dropped on an existing row, so reselect it.
            If CurrentDrag = modEnums.DragObjects.RotationItem Then
                ugRotation.Rows(parentElem.Index - 1).Activate()
            End If
            If CurrentDrag = modEnums.DragObjects.MediaItem Or _
                CurrentDrag = modEnums.DragObjects.PlayListItem Then
                ugRotation.Rows(parentElem.Index).Activate()
            End If
        Else
            'dropped lower than the last row so activate last row in list
            If CurrentDrag = modEnums.DragObjects.RotationItem Then
                ugRotation.Rows(ugRotation.Rows.Count - 1).Activate()
            End If
        End If

        ugRotation.ActiveRowScrollRegion.ScrollRowIntoView(ugRotation.ActiveRow)
        ' MediaItem is the resting value of CurrentDrag between drags.
        CurrentDrag = modEnums.DragObjects.MediaItem
        JobPause(False)
    End Sub

    Private Sub ulPlaylistMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulPlaylistMenu.Click
        ' Inserting before a selection uses Selected.Rows(0), so it is offered only when exactly
        ' one playlist row is selected.
        menuInsertPlaylistBeforeSelected.Enabled = (ugPlaylist.Selected.Rows.Count = 1)
        cmPlaylistMainMenu.Show(Cursor.Position)
    End Sub

    Private Sub menuOpenPlaylist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuOpenPlaylist.Click
        Dim dlgOpen As New OpenFileDialog
        With dlgOpen
            .Title = "Open Playlist (clear existing)"
            .InitialDirectory = PlaylistsPath
            .Filter = "Karma Playlists|*.kpl"
        End With
        Dim rslt As DialogResult = dlgOpen.ShowDialog()

        ' Cancelling or giving a blank name leaves the current playlist untouched.
        If rslt = Windows.Forms.DialogResult.Cancel Or Trim(dlgOpen.FileName) = "" Then Exit Sub

        ' The file's rows replace the table and keep their stored places until the recalculation
        ' below renumbers them.
        ds_Show.dtPlayList.Clear()
        ds_Show.dtPlayList.ReadXml(dlgOpen.FileName)

        ReCalcPlayListPlaces()
        ReCalcSingerSongQuantities()
    End Sub

    Private Sub menuInsertPlaylist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuInsertPlaylist.Click
        Dim dlgOpen As New OpenFileDialog
        With dlgOpen
            .Title = "Insert Playlist"
            .InitialDirectory = PlaylistsPath
            .Filter = "Karma Playlists|*.kpl"
        End With
        Dim rslt As DialogResult = dlgOpen.ShowDialog()

        If rslt = Windows.Forms.DialogResult.Cancel Or Trim(dlgOpen.FileName) = "" Then Exit Sub

        ' The file is read into a separate dataset so its places can be rewritten before the rows
        ' are copied into ds_Show.
        Dim dsTemp As New dsShow
        dsTemp.dtPlayList.ReadXml(dlgOpen.FileName)

        Dim ctr As Integer
        For ctr = 0 To dsTemp.dtPlayList.Rows.Count - 1
            ' Scaling by 0.001 turns file places 1, 2, 3 into 0.001, 0.002, 0.003. These sort
            ' ahead of any existing row with a place of 1 or more, so the file's rows land at the
            ' top in their own order.
            dsTemp.dtPlayList.Rows(ctr).Item("Place") *= 0.001
            ds_Show.dtPlayList.AdddtPlayListRow(dsTemp.dtPlayList.Rows(ctr).Item("Place"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Singer"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Path"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Title"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Artist"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("DiscID"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Time"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("TimeMS"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("AP"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Pitch"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("Tempo"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("StartPoint"), _
                                                        dsTemp.dtPlayList.Rows(ctr).Item("EndPoint"))
        Next

        ReCalcPlayListPlaces()
        ReCalcSingerSongQuantities()

    End Sub

    Private Sub menuInsertPlaylistBeforeSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuInsertPlaylistBeforeSelected.Click
        Dim dlgOpen As New OpenFileDialog
        With dlgOpen
            .Title = "Insert Playlist before Selected"
            .InitialDirectory = PlaylistsPath
            .Filter = "Karma Playlists|*.kpl"
        End With
        Dim rslt As DialogResult = dlgOpen.ShowDialog()

        If rslt = Windows.Forms.DialogResult.Cancel Or Trim(dlgOpen.FileName) = "" Then Exit Sub

        Dim dsTemp As New dsShow
        dsTemp.dtPlayList.ReadXml(dlgOpen.FileName)

        ' Grid Index is zero-based. When places run 1, 2, 3… in grid order, a selected fifth row
        ' has index 4 and place 5, giving a start of 4.001. File places 1, 2, 3 then become 4.002,
        ' 4.003, 4.004, which fall between places 4 and 5, directly before the selection.
        Dim startInsertAt As Double = ugPlaylist.Selected.Rows(0).Index + 0.001

        Dim ctr As Integer
        For ctr = 0 To dsTemp.dtPlayList.Rows.Count - 1
            dsTemp.dtPlayList.Rows(ctr).Item("Place") = startInsertAt + (dsTemp.dtPlayList.Rows(ctr).Item("Place") * 0.001)
            ds_Show.dtPlayList.AdddtPlayListRow(dsTemp.dtPlayList.Rows(ctr).Item("Place"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Singer"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Path"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Title"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Artist"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("DiscID"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Time"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("TimeMS"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("AP"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Pitch"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Tempo"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("StartPoint"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("EndPoint"))
        Next

        ReCalcPlayListPlaces()
        ReCalcSingerSongQuantities()

    End Sub

    Private Sub menuAppendPlaylist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuAppendPlaylist.Click
        Dim dlgOpen As New OpenFileDialog
        With dlgOpen
            .Title = "Append Playlist"
            .InitialDirectory = PlaylistsPath
            .Filter = "Karma Playlists|*.kpl"
        End With
        Dim rslt As DialogResult = dlgOpen.ShowDialog()

        If rslt = Windows.Forms.DialogResult.Cancel Or Trim(dlgOpen.FileName) = "" Then Exit Sub

        Dim dsTemp As New dsShow
        dsTemp.dtPlayList.ReadXml(dlgOpen.FileName)

        ' Example: with 5 rows, lastPlace is 6 and file places 1 and 2 become 7 and 8, so the
        ' file's rows follow everything already listed in file order.
        Dim lastPlace As Double = ugPlaylist.Rows.Count + 1
        Dim ctr As Integer
        For ctr = 0 To dsTemp.dtPlayList.Rows.Count - 1
            dsTemp.dtPlayList.Rows(ctr).Item("Place") = lastPlace + dsTemp.dtPlayList.Rows(ctr).Item("Place")
            ds_Show.dtPlayList.AdddtPlayListRow(dsTemp.dtPlayList.Rows(ctr).Item("Place"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Singer"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Path"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Title"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Artist"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("DiscID"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Time"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("TimeMS"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("AP"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Pitch"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("Tempo"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("StartPoint"), _
                            dsTemp.dtPlayList.Rows(ctr).Item("EndPoint"))
        Next

        ReCalcPlayListPlaces()
        ReCalcSingerSongQuantities()
    End Sub

    Private Sub menuSavePlaylist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSavePlaylist.Click
        Dim ctr As Integer
        Dim containsSingers As Boolean = False

        ' A playlist is saved only when every row is unassigned; a single non-blank singer blocks
        ' the save.
        If ugPlaylist.Rows.Count > 0 Then
            For ctr = 0 To ugPlaylist.Rows.Count - 1
                If Trim(ugPlaylist.Rows(ctr).Cells("Singer").Value) <> "" Then
                    containsSingers = True
                    Exit For
                End If
            Next
        End If

        If containsSingers Then
            MsgBox("You can not save a playlist that contains songs assigned to singers", MsgBoxStyle.Information, "Human Error")
            Exit Sub
        End If

        Dim dlgSave As New SaveFileDialog
        With dlgSave
            .InitialDirectory = PlaylistsPath
            .Filter = "Karma Playlists|*.kpl"
            .OverwritePrompt = True
        End With

        Dim rslt As DialogResult = dlgSave.ShowDialog()

        If rslt = Windows.Forms.DialogResult.Cancel Or Trim(dlgSave.FileName) = "" Then Exit Sub

        ' Deleting the old file first means a file that cannot be removed reports a failure and
        ' stops before anything is written.
        If File.Exists(dlgSave.FileName) Then
            Try
                File.Delete(dlgSave.FileName)

            Catch ex As Exception
                MsgBox("There was a problem overwriting the old file.", MsgBoxStyle.Critical, "Operation Failed")
                Exit Sub
            End Try
        End If

        If Not dlgSave.FileName.EndsWith(".kpl") Then dlgSave.FileName &= ".kpl"

        ' The whole playlist table is written as XML, the same form the open, insert and append
        ' handlers read back.
        ds_Show.dtPlayList.WriteXml(dlgSave.FileName)
    End Sub

    Private Sub menuShuffleDJSongs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuShuffleDJSongs.Click
        'assign random place values to DJ song entries in the playlist and resort
        'used for DJ events to quickly randomize selections across multiple singers.

        If ugPlaylist.Rows.Count = 0 Then Exit Sub

        Dim nullSingerCount As Integer = 0
        Dim ctr As Integer
        For ctr = 0 To ugPlaylist.Rows.Count - 1
            ' Unassigned rows are the ones being shuffled, so they are counted first and shuffling
            ' needs at least two of them.
            If ugPlaylist.Rows(ctr).Cells("Singer").Value = "" Then nullSingerCount += 1
        Next

        If nullSingerCount < 2 Then Exit Sub

        Cursor = Cursors.WaitCursor

        Dim randomNumberGenerator As New Random()
        Dim ctr2 As Integer

        ugPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus

        For ctr2 = 0 To ugPlaylist.Rows.Count - 1
            If ugPlaylist.Rows(ctr2).Cells("Singer").Value = "" Then
                ' Next(999999) returns 0 to 999998, so places fall between 0 and 0.999998. These
                ' sort ahead of the assigned rows' whole-number places in random order, and
                ' ReCalcPlayListPlaces then renumbers the list.
                ugPlaylist.Rows(ctr2).Cells("Place").Value = randomNumberGenerator.Next(999999) / 1000000
            End If
        Next
        ' Pending cell edits are committed and queued messages processed before the mode is
        ' restored and the list is renumbered.
        ugPlaylist.UpdateData()
        Application.DoEvents()

        ugPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange

        ReCalcPlayListPlaces()
        ShowPlaylist()

        Cursor = Cursors.Default

    End Sub

    Private Sub menuManuallyAddMediaFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuManuallyAddMediaFile.Click
        Dim openMedia As New OpenFileDialog
        With openMedia
            .InitialDirectory = My.Settings.LastPathOpenMediaFile
            .Filter = "Supported Files|*.avi;*.mpg;*.mpeg;*.mp3;*.mp4;*.m4a;*.m4v;*.ogg;*.wma;*.wmv;*.wav;*.zip"
        End With

        Dim rslt As DialogResult = openMedia.ShowDialog()
        If rslt = Windows.Forms.DialogResult.Cancel Or Trim(openMedia.FileName) = "" Then Exit Sub

        ' A manually chosen file is added unassigned, with its file name as the title and blank
        ' artist and disc fields; its folder is remembered as the starting folder for the next
        ' pick.
        Dim mediaFile As New System.IO.FileInfo(openMedia.FileName)
        AddToPlaylist(openMedia.FileName, mediaFile.Name, "", "", 0, 0, 0, 0, "", 0)
        My.Settings.LastPathOpenMediaFile = mediaFile.DirectoryName
    End Sub

    Private Sub menuTogglePlaylistPlaceColumn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuTogglePlaylistPlaceColumn.Click
        ' Each toggle flips the Hidden flag of one column in the grid's first band; the two
        ' handlers below do the same for Artist and Pitch.
        ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Hidden = Not ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Hidden
    End Sub

    Private Sub menuTogglePlaylistArtistColumn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuTogglePlaylistArtistColumn.Click
        ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Hidden = Not ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Hidden
    End Sub

    Private Sub menuTogglePlaylistPitchColumn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuTogglePlaylistPitchColumn.Click
        ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Hidden = Not ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Hidden
    End Sub

    Private Sub menuClearPlaylist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuClearPlaylist.Click
        Dim userConfirm As DialogResult = MsgBox("Are you sure you want to clear the entire list?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
        If Not userConfirm = Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim er As dsShow.dtPlayListRow
        ' Select() returns an array of the rows, so each row can be deleted while the loop runs
        ' without disturbing the enumeration.
        For Each er In ds_Show.dtPlayList.Select()
            er.Delete()
        Next

        ShowPlaylist()
        ReCalcSingerSongQuantities()
    End Sub

    Private Sub ugPlaylist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugPlaylist.KeyDown
        Select Case e.KeyCode
            ' Left hands focus to the rotation grid and drops the playlist selection; the
            ' suppressed keys are kept from the grid's own handling.
            Case Keys.Left
                ugRotation.Focus()
                ugPlaylist.Selected.Rows.Clear()
                e.SuppressKeyPress = True
            Case Keys.Right
                e.SuppressKeyPress = True
            Case Keys.Enter
                If ugPlaylist.Rows.Count > 0 AndAlso ugPlaylist.ActiveRow IsNot Nothing Then
                    ugPlaylist.ActiveRow.Selected = True
                    ' Enter selects the active row and reuses the double-click handler, which
                    ' ignores its arguments, so passing Nothing is enough.
                    ugPlaylist_DoubleClickRow(Nothing, Nothing)
                End If
                e.SuppressKeyPress = True
            Case Keys.Delete
                ' When the DrunkSafetyON setting is on, the Delete key does nothing in the
                ' playlist.
                If My.Settings.DrunkSafetyON Then Exit Sub
                DeleteSelectedRowsFromPlayList()
        End Select
    End Sub

    Private Sub ugPlaylist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugPlaylist.MouseEnter
        ' Entering the playlist clears the rotation selection and takes focus, so the keys handled
        ' above go to this grid.
        ugRotation.Selected.Rows.Clear()
        ugPlaylist.Focus()
    End Sub

    Private Sub ugPlaylist_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugPlaylist.DoubleClickRow
        ' Only a single selected row can be opened, because its values are copied into the one
        ' SelectedSong object.
        If ugPlaylist.Selected.Rows.Count <> 1 Then Exit Sub

        SelectedSong.Path = ugPlaylist.Selected.Rows(0).Cells("Path").Value
        SelectedSong.Singer = ugPlaylist.Selected.Rows(0).Cells("Singer").Value
        SelectedSong.Artist = ugPlaylist.Selected.Rows(0).Cells("Artist").Value
        SelectedSong.Title = ugPlaylist.Selected.Rows(0).Cells("Title").Value
        SelectedSong.DiscID = ugPlaylist.Selected.Rows(0).Cells("DiscID").Value
        SelectedSong.Pitch = ugPlaylist.Selected.Rows(0).Cells("Pitch").Value
        SelectedSong.Tempo = ugPlaylist.Selected.Rows(0).Cells("Tempo").Value
        SelectedSong.AutoPlay = ugPlaylist.Selected.Rows(0).Cells("AP").Value
        SelectedSong.StartPoint = ugPlaylist.Selected.Rows(0).Cells("StartPoint").Value
        SelectedSong.EndPoint = ugPlaylist.Selected.Rows(0).Cells("EndPoint").Value

        If Not SongObjectPathCheck(SelectedSong) Then
            MsgBox("Media File Not Found. Check if drive is connected.  " & _
                   "If it is connected, its possible that the file has been renamed " & _
                   "or deleted, or that the drive letter changed, in which case, you'll " & _
                   "need to update the media folder to reflect this and then update the media database.", _
                    MsgBoxStyle.Exclamation, "Media Not Available")

            Exit Sub
        End If

        ' The path is written back to the row after the check, so any change SongObjectPathCheck
        ' makes to SelectedSong.Path is kept in the playlist.
        ugPlaylist.Selected.Rows(0).Cells("Path").Value = SelectedSong.Path

        Cursor = Cursors.WaitCursor
        ' The editor is modal, so time totals are recalculated only after it closes.
        frmPlaylistObject.ShowDialog(Me)
        UpdatePlaylistTimeTotals()
        Cursor = Cursors.Default
    End Sub

    Private Sub ugPlaylist_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles ugPlaylist.ClickCell
        ' The AP column is matched by header caption. Clicking it flips the flag and saves the
        ' show data at once.
        If e.Cell.Column.Header.Caption = "AP" Then
            e.Cell.Value = Not CBool(e.Cell.Value)
            SaveShowData()
        End If
    End Sub

    Private Sub ugPlaylist_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugPlaylist.SelectionDrag
        If ugPlaylist.Selected.Rows.Count = 0 Then Exit Sub
        ' CurrentDrag must be set before DoDragDrop, which blocks until the drop finishes and
        ' whose drop handlers read it. The drop handlers work from the selection, not from the
        ' Place string carried as data.
        CurrentDrag = modEnums.DragObjects.PlayListItem
        ugPlaylist.DoDragDrop(ugPlaylist.Selected.Rows(0).Cells("Place").Value.ToString, DragDropEffects.Copy Or DragDropEffects.Move)
    End Sub

    Private Sub ugPlaylist_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugPlaylist.DragOver
        ' The effect shown depends on what is being dragged; rotation rows cannot be dropped on
        ' the playlist, so no scrolling is done for them.
        Select Case CurrentDrag
            Case modEnums.DragObjects.MediaItem : e.Effect = DragDropEffects.Copy
            Case modEnums.DragObjects.PlayListItem : e.Effect = DragDropEffects.Move
            Case modEnums.DragObjects.RotationItem : e.Effect = DragDropEffects.None : Exit Sub
        End Select

        Dim gridPoint As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
        Dim clientPoint As System.Drawing.Point
        clientPoint = ugPlaylist.PointToClient(gridPoint)

        ' Within 20 pixels of the top or bottom edge, each DragOver event scrolls the playlist by
        ' one line, letting a drag reach rows out of view.
        If clientPoint.Y < 20 Then
            ugPlaylist.ActiveRowScrollRegion.Scroll(Infragistics.Win.UltraWinGrid.RowScrollAction.LineUp)
        ElseIf clientPoint.Y > ugPlaylist.Height - 20 Then
            ugPlaylist.ActiveRowScrollRegion.Scroll(Infragistics.Win.UltraWinGrid.RowScrollAction.LineDown)
        End If

    End Sub

End Class
