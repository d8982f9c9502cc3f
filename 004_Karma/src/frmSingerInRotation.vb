' Shows one singer from the rotation in a dialog with their name fields, upcoming songs and song
' history, and lets the user edit, reorder, delete or requeue songs. On load it finds the singer's
' row in the main dataset by the name on the main form's selected rotation row. It binds the
' playlist grid to a Place-sorted view of the show playlist and the history grid to the singer's
' history dataset. Drops, double-clicks and deletes go through the main form's methods, which then
' refresh its own grids. Field edits are written into the singer row and saved when the dialog
' closes through the close handler.
Option Explicit On

Imports UltraID3Lib
Imports System.Data.OleDb
Imports System.IO

Friend Class frmSingerInRotation
    ''' <summary>
    ''' Where the current drag started; the playlist's drag-over and drop handlers branch on it to
    ''' choose Move or Copy and to reorder or insert.
    ''' </summary>
    Private Enum DragItemType
        PlayListSong = 0
        HistorySong = 1
    End Enum
    ''' <summary>
    ''' Singer's row in the main dataset, set on load; every save, history read and history delete
    ''' uses its fields and ID.
    ''' </summary>
    Private DR As dsMain.dtSingersRow
    Private PDV As DataView
    Private dvSH As DataView
    ''' <summary>
    ''' History rows for this singer, filled by ReadSingerHistory and written back by
    ''' SaveSingerHistory after a row is deleted.
    ''' </summary>
    Friend dsSH As New dsSingerHistory
    ''' <summary>
    ''' Set when a drag starts from either grid and put back to PlayListSong at the end of each drop
    ''' on the playlist.
    ''' </summary>
    Dim DraggedItem As DragItemType = DragItemType.PlayListSong

    Private Sub frmSingerInRotation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The grids stay disabled with tips hidden until timerEnable ticks after the form is
        ' shown, so input during opening does not reach them.
        Me.ugSingerHistory.Enabled = False
        Me.ugSingerPlaylist.Enabled = False

        Me.ugSingerHistory.DisplayLayout.Override.TipStyleHeader = Infragistics.Win.UltraWinGrid.TipStyle.Hide
        Me.ugSingerPlaylist.DisplayLayout.Override.TipStyleHeader = Infragistics.Win.UltraWinGrid.TipStyle.Hide
        Me.ugSingerHistory.DisplayLayout.Override.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Hide
        Me.ugSingerPlaylist.DisplayLayout.Override.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Hide

        Me.lblSingerName.Text = ""


        ' The main form's jobs stay paused while the dialog loads and resume in the Shown handler.
        frmMain.JobPause(True)

        ApplySkin()

        Me.ugSingerPlaylist.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = My.Settings.FontSizeGrids
        Me.ugSingerPlaylist.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = My.Settings.FontSizeGrids
        Me.ugSingerHistory.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = My.Settings.FontSizeGrids
        Me.ugSingerHistory.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = My.Settings.FontSizeGrids

        ' Needs a selected row in the main rotation grid; its Singer value is the key for DR and
        ' for the playlist filter.
        Me.lblSingerName.Text = CStr(frmMain.ugRotation.Selected.Rows(0).Cells("Singer").Value)


        DR = ds_Main.dtSingers.FindBySinger(lblSingerName.Text)

        txtFirstName.Text = DR.FirstName
        txtLastName.Text = DR.LastName
        txtEmail.Text = DR.Email
        cbTrackHistory.Checked = DR.TrackHistory

        Me.Refresh()

        ' show playlist
        ShowSingerPlaylist()

        ' show singer history
        Me.lblSingerHistory.Visible = DR.TrackHistory
        ' History is read even with tracking off; only the label and grid are hidden.
        Me.ugSingerHistory.Visible = DR.TrackHistory
        ShowSingerHistory(DR.ID)

        ' Focus goes to history when it is shown, with its first row active, otherwise to the
        ' playlist.
        If ugSingerHistory.Visible Then
            ' set focus
            Me.ugSingerHistory.Focus()
            If Me.ugSingerHistory.Rows.Count > 0 Then
                Me.ugSingerHistory.ActiveRow = Me.ugSingerHistory.Rows(0)
            End If
        Else
            Me.ugSingerPlaylist.Focus()
        End If

    End Sub

    Private Sub frmSingerInRotation_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' timerEnable starts here, so the grids turn on one tick after the form first appears.
        frmMain.JobPause(False)
        Me.timerEnable.Enabled = True

    End Sub

    ''' <summary>
    ''' The flag goes straight into DR and is saved later with the other fields; history is reloaded
    ''' only when tracking is switched on.
    ''' </summary>
    Private Sub cbTrackHistory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTrackHistory.CheckedChanged

        DR.TrackHistory = Me.cbTrackHistory.Checked
        Me.lblSingerHistory.Visible = DR.TrackHistory
        Me.ugSingerHistory.Visible = DR.TrackHistory
        If DR.TrackHistory Then
            ShowSingerHistory(DR.ID)
        End If

    End Sub

    ''' <summary>
    ''' Closing the modal form keeps the form instance alive. The grids are disabled again so they
    ''' are not live while hidden.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        SaveChanges()
        Me.Close()
        Me.ugSingerHistory.Enabled = False
        Me.ugSingerPlaylist.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies the text boxes into DR, then SaveData stores the data. The TrackHistory flag was
    ''' already set on the row, so it is saved too.
    ''' </summary>
    Private Sub SaveChanges()
        DR.FirstName = txtFirstName.Text
        DR.LastName = txtLastName.Text
        DR.Email = txtEmail.Text
        SaveData()
    End Sub

    Private Sub cmdRemoveFromRotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveFromRotation.Click

        Me.Cursor = Cursors.WaitCursor
        ' The main form acts on its own rotation selection, which is the row this dialog was
        ' opened from.
        frmMain.DeleteSelectedSingersFromRotation()
        Me.Cursor = Cursors.Default
        ' Closing through the close handler saves the name and email edits before the dialog goes.
        cmdClose_Click(Nothing, Nothing)

    End Sub

    Private Sub cmdSetAsUpNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetAsUpNext.Click

        Me.Cursor = Cursors.WaitCursor

        ' The singer is passed by name, the same key used to find DR.
        frmMain.MarkSingerAsNext(Me.lblSingerName.Text)

        Me.Cursor = Cursors.Default
        cmdClose_Click(Nothing, Nothing)

    End Sub

    Private Sub frmSingerInRotation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                cmdClose_Click(Nothing, Nothing)
            ' Function keys and Pause go to the main form's key handler so its shortcuts still
            ' work while this dialog has focus. SuppressKeyPress stops the key from also reaching
            ' the focused control.
            Case Keys.F1, Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6, Keys.F7, Keys.F8, Keys.F9, Keys.F10, Keys.F11, Keys.F12, Keys.Pause
                frmMain.frmMain_KeyDown(sender, e)
                e.SuppressKeyPress = True
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Colours all come from user settings. History rows use the rotation row colour and playlist
    ''' rows use the playlist row colour.
    ''' </summary>
    Private Sub ApplySkin()
        Me.BackColor = My.Settings.skinFormBackColor
        Me.ForeColor = My.Settings.skinLabelForeColor

        Me.txtEmail.BackColor = My.Settings.skinFormBackColor
        Me.txtFirstName.BackColor = My.Settings.skinFormBackColor
        Me.txtLastName.BackColor = My.Settings.skinFormBackColor

        Me.ugSingerHistory.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = My.Settings.skinScrollBarTrackBackColor
        Me.ugSingerPlaylist.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = My.Settings.skinScrollBarTrackBackColor

        Me.lblSingerName.ForeColor = My.Settings.skinRotationRowForeColor

        Me.txtEmail.ForeColor = My.Settings.skinValueForeColor
        Me.txtFirstName.ForeColor = My.Settings.skinValueForeColor
        Me.txtLastName.ForeColor = My.Settings.skinValueForeColor

        Me.cmdClearSingerHistory.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.cmdClose.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.cmdRemoveFromRotation.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.cmdSetAsUpNext.Appearance.ForeColor = My.Settings.skinGradientButtonForeColor

        Me.cmdClearSingerHistory.Appearance.BackColor = My.Settings.skinGradientBackColor
        Me.cmdClose.Appearance.BackColor = My.Settings.skinGradientBackColor
        Me.cmdRemoveFromRotation.Appearance.BackColor = My.Settings.skinGradientBackColor
        Me.cmdSetAsUpNext.Appearance.BackColor = My.Settings.skinGradientBackColor
        Me.ugSingerHistory.DisplayLayout.Override.HeaderAppearance.BackColor = My.Settings.skinGradientBackColor
        Me.ugSingerPlaylist.DisplayLayout.Override.HeaderAppearance.BackColor = My.Settings.skinGradientBackColor
        Me.ugSingerHistory.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor
        Me.ugSingerPlaylist.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = My.Settings.skinGradientBackColor

        Me.cmdClearSingerHistory.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.cmdClose.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.cmdRemoveFromRotation.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.cmdSetAsUpNext.Appearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.ugSingerHistory.DisplayLayout.Override.HeaderAppearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.ugSingerPlaylist.DisplayLayout.Override.HeaderAppearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.ugSingerHistory.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2
        Me.ugSingerPlaylist.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor2 = My.Settings.skinGradientBackColor2

        Me.ugSingerHistory.DisplayLayout.Appearance.BackColor = My.Settings.skinFormBackColor
        Me.ugSingerPlaylist.DisplayLayout.Appearance.BackColor = My.Settings.skinFormBackColor
        Me.ugSingerHistory.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor
        Me.ugSingerPlaylist.DisplayLayout.Override.RowAppearance.BackColor = My.Settings.skinFormBackColor

        Me.ugSingerHistory.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinRotationRowForeColor
        Me.ugSingerPlaylist.DisplayLayout.Override.RowAppearance.ForeColor = My.Settings.skinPlaylistRowForeColor
        Me.ugSingerHistory.DisplayLayout.ScrollBarLook.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor
        Me.ugSingerPlaylist.DisplayLayout.ScrollBarLook.ButtonAppearance.ForeColor = My.Settings.skinGradientButtonForeColor

        Me.ugSingerHistory.DisplayLayout.Override.HeaderAppearance.ForeColor = My.Settings.skinGridHeaderForeColor
        Me.ugSingerPlaylist.DisplayLayout.Override.HeaderAppearance.ForeColor = My.Settings.skinGridHeaderForeColor

    End Sub

    Private Sub ugSingerPlaylist_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugSingerPlaylist.DoubleClickRow
        frmMain.ugPlaylist.Selected.Rows.Clear()
        ' Selects the main playlist row whose index is one less than this song's Place, so Place 3
        ' selects row index 2. This assumes the main grid's row order matches Place starting at 1.
        frmMain.ugPlaylist.Rows(Me.ugSingerPlaylist.Selected.Rows(0).Cells("Place").Value - 1).Selected = True
        SelectedSong.PlaylistRow = CInt(ugSingerPlaylist.Selected.Rows(0).Cells("Place").Value)
        SelectedSong.Path = "something"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focusing on hover sends keyboard and mouse wheel input to the grid under the pointer.
    ''' </summary>
    Private Sub ugSingerPlaylist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugSingerPlaylist.MouseEnter
        Me.ugSingerPlaylist.Focus()
    End Sub

    ''' <summary>
    ''' A playlist row is moved within the list, while a history song is copied into it.
    ''' </summary>
    Private Sub ugSingerPlaylist_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSingerPlaylist.DragOver
        Select Case DraggedItem
            Case DragItemType.PlayListSong
                e.Effect = DragDropEffects.Move
            Case DragItemType.HistorySong
                e.Effect = DragDropEffects.Copy
        End Select
    End Sub

    ''' <summary>
    ''' Only one row may be dragged. The drag data is the row's Place as text, which the drop
    ''' handler reads back as OldPlace.
    ''' </summary>
    Private Sub ugSingerPlaylist_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugSingerPlaylist.SelectionDrag
        If Me.ugSingerPlaylist.Selected.Rows.Count = 0 Then Exit Sub
        If Me.ugSingerPlaylist.Selected.Rows.Count > 1 Then
            MsgBox("Only one row may be dragged at a time")
            e.Cancel = True
            Exit Sub
        End If

        DraggedItem = DragItemType.PlayListSong
        ugSingerPlaylist.DoDragDrop(Me.ugSingerPlaylist.Selected.Rows(0).Cells("Place").Value.ToString, DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' Handles both kinds of drop. A history song is inserted through AddToPlaylist, and a playlist
    ''' row is given a new Place with the rows between the old and new spots shifted by one slot.
    ''' The main form is refreshed and the dropped-on index is reselected.
    ''' </summary>
    Private Sub ugSingerPlaylist_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSingerPlaylist.DragDrop

        Me.Cursor = Cursors.WaitCursor
        frmMain.JobPause(True)

        Dim oElem As Infragistics.Win.UIElement
        Dim oGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim newPlace As Double
        Dim iIndex As Integer
        Dim OldPlace As Double

        ' Drop coordinates are in screen space and are changed to grid client space before
        ' hit-testing. oGridRow is Nothing when the drop lands below the last row.
        oElem = ugSingerPlaylist.DisplayLayout.UIElement.ElementFromPoint(ugSingerPlaylist.PointToClient(New System.Drawing.Point(e.X, e.Y)))
        oGridRow = TryCast(oElem.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow), True), Infragistics.Win.UltraWinGrid.UltraGridRow)
        iIndex = 0

        newPlace = 0
        Select Case DraggedItem
            Case DragItemType.HistorySong
                If Not oGridRow Is Nothing Then
                    ' A half step below the target's Place makes the new song sort just above it;
                    ' dropping on Place 4 gives 3.5. A drop on empty space passes 0.
                    newPlace = oGridRow.Cells("Place").Value - 0.5
                Else
                    newPlace = 0
                End If
                frmMain.AddToPlaylist(Me.ugSingerHistory.Selected.Rows(0).Cells("Path").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Title").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Artist").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("DiscID").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Pitch").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Tempo").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("StartPoint").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("EndPoint").Value, DR.Singer, newPlace)

                Application.DoEvents()
                ShowSingerPlaylist()

            Case DragItemType.PlayListSong

                Dim RowIndexBeingMoved As Integer
                RowIndexBeingMoved = Me.ugSingerPlaylist.Selected.Rows(0).Index
                ' ArrayPlaces is a snapshot of every Place taken before any edit, so shifted rows
                ' take a neighbour's old value rather than one already changed in this loop.
                OldPlace = e.Data.GetData(DataFormats.Text)
                Dim ArrayPlaces(Me.ugSingerPlaylist.Rows.Count - 1) As Double
                For k As Integer = 0 To Me.ugSingerPlaylist.Rows.Count - 1
                    ArrayPlaces(k) = Me.ugSingerPlaylist.Rows(k).Cells("Place").Value
                Next
                ' Dropping a row on itself leaves early. The cursor and pause must be undone here
                ' because the common exit code at the end is skipped.
                If Not oGridRow Is Nothing Then
                    ' is the drop on the same as the drag???
                    If oGridRow.Cells("Place").Value = OldPlace Then
                        Me.Cursor = Cursors.Default
                        frmMain.JobPause(False)
                        Exit Sub
                    End If
                    iIndex = oGridRow.Index
                    newPlace = oGridRow.Cells("Place").Value - 0.5
                Else
                    ' Dropping below the last row gives last Place plus 0.5 and targets the last
                    ' index.
                    newPlace = Me.ugSingerPlaylist.Rows(Me.ugSingerPlaylist.Rows.Count - 1).Cells("Place").Value + 0.5
                    iIndex = Me.ugSingerPlaylist.Rows.Count - 1
                End If
                ' Each cell assignment commits at once while the mode is OnCellChangeOrLostFocus.
                ' UpdateData flushes any pending edit, and OnRowChange is restored afterward.
                Me.ugSingerPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
                Me.ugSingerPlaylist.Selected.Rows(0).Cells("Place").Value = newPlace
                Dim StartIndex As Integer
                Dim EndIndex As Integer
                ' Rows from the lower to the higher of the two indices are touched, skipping the
                ' moved row itself.
                If iIndex > RowIndexBeingMoved Then
                    StartIndex = RowIndexBeingMoved
                    EndIndex = iIndex
                Else
                    StartIndex = iIndex
                    EndIndex = RowIndexBeingMoved
                End If
                ' Moving index 1 (Place 2) onto index 3 (Place 4): the moved row gets 3.5, row 2
                ' gets ArrayPlaces(1)=2 and row 3 gets ArrayPlaces(2)=3. Moving index 3 onto index
                ' 1 instead gives 1.5, with row 1 set to 3 and row 2 set to 4.
                For k As Integer = StartIndex To EndIndex
                    If iIndex < RowIndexBeingMoved Then
                        If k <> RowIndexBeingMoved Then
                            Me.ugSingerPlaylist.Rows(k).Cells("Place").Value = ArrayPlaces(k + 1)
                        End If
                    Else
                        If k <> RowIndexBeingMoved Then
                            Me.ugSingerPlaylist.Rows(k).Cells("Place").Value = ArrayPlaces(k - 1)
                        End If
                    End If
                Next

                Me.ugSingerPlaylist.UpdateData()
                Application.DoEvents()
                Me.ugSingerPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange

        End Select

        ' The main form rebuilds its playlist from the changed rows before the target index is
        ' reselected here.
        frmMain.UpdatePlaylistFromRotationChange()
        Me.ugSingerPlaylist.Rows(iIndex).Selected = True
        Me.ugSingerPlaylist.Rows(iIndex).Activated = True

        Me.Cursor = Cursors.Default
        frmMain.JobPause(False)

        DraggedItem = DragItemType.PlayListSong

    End Sub

    Private Sub ShowSingerPlaylist()
        ' songs are added to the main playlist only at time of singing
        ' so we need to update before continuting
        frmMain.ugPlaylist.UpdateData()
        ' Lists only this singer's rows, sorted by Place. The name passes through CleanString
        ' before it goes inside the quoted filter text.
        PDV = New DataView(ds_Show.dtPlayList, "Singer='" & CleanString(Me.lblSingerName.Text) & "'", "Place", DataViewRowState.CurrentRows)
        Me.ugSingerPlaylist.DataSource = PDV

        ' These columns are bound but hidden from view.
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("Path").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("AP").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("Time").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("TimeMS").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("Singer").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("Tempo").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("StartPoint").Hidden = True
        Me.ugSingerPlaylist.DisplayLayout.Bands(0).Columns("EndPoint").Hidden = True

        Me.ugSingerPlaylist.DataBind()

    End Sub

    ''' <summary>
    ''' Requeues the selected history song with all its stored settings and a place of 0. The main
    ''' form is refreshed and the dialog closes.
    ''' </summary>
    Private Sub ugSingerHistory_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugSingerHistory.DoubleClickRow
        ' adds the selected song to the playlist
        If Me.ugSingerHistory.Selected.Rows.Count <> 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        frmMain.JobPause(True)

        frmMain.AddToPlaylist(Me.ugSingerHistory.Selected.Rows(0).Cells("Path").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Title").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Artist").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("DiscID").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Pitch").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("Tempo").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("StartPoint").Value, Me.ugSingerHistory.Selected.Rows(0).Cells("EndPoint").Value, Me.lblSingerName.Text, 0)
        frmMain.UpdatePlaylistFromRotationChange()

        Me.Cursor = Cursors.Default
        frmMain.JobPause(False)
        Me.Close()
    End Sub

    Private Sub ugSingerHistory_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugSingerHistory.MouseEnter
        Me.ugSingerHistory.Focus()
    End Sub

    ''' <summary>
    ''' Starts a copy-drag of one history row; its Path is the drag data. The drop handler itself
    ''' reads the selected history row, not this data.
    ''' </summary>
    Private Sub ugSingerHistory_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugSingerHistory.SelectionDrag
        If Me.ugSingerHistory.Selected.Rows.Count <> 1 Then Exit Sub
        If Me.ugSingerHistory.Selected.Rows.Count > 1 Then
            MsgBox("Only one row may be dragged at a time")
            e.Cancel = True
            Exit Sub
        End If

        DraggedItem = DragItemType.HistorySong
        ugSingerHistory.DoDragDrop(Me.ugSingerHistory.Selected.Rows(0).Cells("Path").Value.ToString, DragDropEffects.Copy)

    End Sub

    ''' <summary>
    ''' Delete removes the first selected history row without the grid's prompt and saves the whole
    ''' history set at once. Enter reuses the double-click path.
    ''' </summary>
    Private Sub ugSingerHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugSingerHistory.KeyDown
        ' pressing enter adds the song to the playlist
        If Me.ugSingerHistory.Selected.Rows.Count = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                Me.ugSingerHistory.Selected.Rows(0).Delete(False)
                SaveSingerHistory(DR.ID, dsSH)
            Case Keys.Enter
                ' Marking the active row selected meets the double-click handler's need for
                ' exactly one selected row.
                Me.ugSingerHistory.ActiveRow.Selected = True
                ugSingerHistory_DoubleClickRow(Nothing, Nothing)
                e.SuppressKeyPress = True
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Rereads the history from storage into dsSH on every call, so a clear or reload shows the
    ''' stored state. Rows are listed newest first.
    ''' </summary>
    Private Sub ShowSingerHistory(ByVal SingerID As Integer)
        ReadSingerHistory(SingerID, dsSH)
        dvSH = New DataView(dsSH.dtSingerHistory, "", "DateTimeSang DESC", DataViewRowState.CurrentRows)
        Me.ugSingerHistory.DataSource = dvSH
        ' Times show in 12-hour form with AM or PM.
        Me.ugSingerHistory.DisplayLayout.Bands(0).Columns("DateTimeSang").Format = "MM/d/yy hh:mm tt"
        Me.ugSingerHistory.DisplayLayout.Bands(0).Columns("Path").Hidden = True
        Me.ugSingerHistory.DataBind()
    End Sub

    ''' <summary>
    ''' Handles the playlist grid's Delete key, pausing main-form jobs while the row is removed.
    ''' </summary>
    Private Sub ugPlaylist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugSingerPlaylist.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                Me.Cursor = Cursors.WaitCursor
                frmMain.JobPause(True)
                DeleteSelectedRowsFromPlayList()

                frmMain.JobPause(False)
                Me.Cursor = Cursors.Default
        End Select
    End Sub

    ''' <summary>
    ''' Removes the first selected row. The main form then renumbers playlist places, recounts each
    ''' singer's songs and refreshes its grids, in that order.
    ''' </summary>
    Friend Sub DeleteSelectedRowsFromPlayList()
        ' remove the singers rows from the playlist grid
        If Me.ugSingerPlaylist.Selected.Rows.Count = 0 Then Exit Sub
        Me.ugSingerPlaylist.Selected.Rows(0).Delete(False)
        frmMain.ReCalcPlayListPlaces()
        frmMain.ReCalcSingerSongQuantities()
        frmMain.UpdatePlaylistFromRotationChange()
    End Sub

    ''' <summary>
    ''' After a confirmed clear, history is read again so the grid shows the emptied set.
    ''' </summary>
    Private Sub cmdClearSingerHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearSingerHistory.Click
        Dim response As DialogResult
        response = MsgBox("Clear Singer's History?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Confirmation")
        If response = DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            frmMain.JobPause(True)
            DeleteSingerHistory(DR.ID)
            ShowSingerHistory(DR.ID)
            frmMain.JobPause(False)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the timer turns itself off, then enables both grids and their tips once the form
    ''' is on screen.
    ''' </summary>
    Private Sub timerEnable_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerEnable.Tick
        Me.timerEnable.Enabled = False
        Me.ugSingerHistory.Enabled = True
        Me.ugSingerPlaylist.Enabled = True

        Me.ugSingerHistory.DisplayLayout.Override.TipStyleHeader = Infragistics.Win.UltraWinGrid.TipStyle.Show
        Me.ugSingerPlaylist.DisplayLayout.Override.TipStyleHeader = Infragistics.Win.UltraWinGrid.TipStyle.Show
        Me.ugSingerHistory.DisplayLayout.Override.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Show
        Me.ugSingerPlaylist.DisplayLayout.Override.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Show

    End Sub

End Class
