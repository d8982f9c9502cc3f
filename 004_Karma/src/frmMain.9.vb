' Runs the media grid and the rotation grid of the main form: searching, sorting, opening and
' dragging media rows, and the rotation's context-menu and keyboard actions. A search turns the
' text box into a DataView row filter held in MediaSearchString. ShowMedia joins that filter with
' the category filter and MediaSortString to rebuild dvMedia and rebind ugMedia, and a sort change
' on the grid rewrites MediaSortString and calls ShowMedia again. Drag handlers record the kind of
' item in CurrentDrag, which the drop and drag-over handlers read to choose an action. Enter
' reuses the double-click handlers, which fill SelectedSong before opening a dialog.
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region "MEDIA"


    ''' <summary>
    ''' The view bound to ugMedia. ShowMedia replaces it with a new DataView on each call instead of
    ''' changing the filter of the old one.
    ''' </summary>
    Friend dvMedia As DataView
    ''' <summary>
    ''' Sort expression that ShowMedia passes to each new DataView. Within this file only
    ''' AfterSortChange sets it, so the chosen order carries over to later searches.
    ''' </summary>
    Friend MediaSortString As String

    ''' <summary>
    ''' Takes the DiscID of the first selected row of the grid the drag came from and keeps only the
    ''' text before the first hyphen, then searches DiscID alone; for example "ABC12-05" searches
    ''' "ABC12". A DiscID that starts with a hyphen gives an empty first part and nothing happens.
    ''' </summary>
    Private Sub cmdDiscIDSearchOnly_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdDiscIDSearchOnly.DragDrop
        Select Case CurrentDrag
            Case modEnums.DragObjects.MediaItem
                Dim strDiscIDArray() As String = ugMedia.Selected.Rows(0).Cells("DiscID").Value.Split("-")
                If strDiscIDArray(0) = "" Then Exit Sub
                txtSearch.Text = strDiscIDArray(0)
                DoMediaSearch(False, False, True)
            Case modEnums.DragObjects.PlayListItem
                Dim strDiscIDArray() As String = ugPlaylist.Selected.Rows(0).Cells("DiscID").Value.Split("-")
                If strDiscIDArray(0) = "" Then Exit Sub
                txtSearch.Text = strDiscIDArray(0)
                DoMediaSearch(False, False, True)
        End Select
    End Sub


    ''' <summary>
    ''' The wait cursor stays on through the sort and is restored at the end of AfterSortChange,
    ''' after ShowMedia has rebuilt the view.
    ''' </summary>
    Private Sub ugMedia_BeforeSortChange(ByVal sender As Object, ByVal e As BeforeSortChangeEventArgs) Handles ugMedia.BeforeSortChange
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub ugMedia_AfterSortChange(ByVal sender As Object, ByVal e As BandEventArgs) Handles ugMedia.AfterSortChange
        ' Goes by the header caption of the first sorted column, not its key. The caption
        ' "Category" maps to the MediaCategory field, and a caption matching none of the four
        ' branches leaves MediaSortString unchanged.
        Dim SortColumnName As String = ugMedia.DisplayLayout.Bands(0).SortedColumns(0).Header.Caption
        If SortColumnName = "Artist" Then
            ' Each ascending or descending choice adds the other fields as tie-breakers. With no
            ' sort indicator, every branch falls back to Artist, Title, DiscID; for example Title
            ' descending gives "Title DESC, Artist DESC, DiscID DESC".
            Select Case ugMedia.DisplayLayout.Bands(0).SortedColumns(0).SortIndicator
                Case SortIndicator.Ascending
                    MediaSortString = "Artist, Title, DiscID"
                Case SortIndicator.Descending
                    MediaSortString = "Artist DESC, Title DESC, DiscID DESC"
                Case Else
                    MediaSortString = "Artist, Title, DiscID"
            End Select
        ElseIf SortColumnName = "Title" Then
            Select Case ugMedia.DisplayLayout.Bands(0).SortedColumns(0).SortIndicator
                Case SortIndicator.Ascending
                    MediaSortString = "Title, Artist, DiscID"
                Case SortIndicator.Descending
                    MediaSortString = "Title DESC, Artist DESC, DiscID DESC"
                Case Else
                    MediaSortString = "Artist, Title, DiscID"
            End Select
        ElseIf SortColumnName = "DiscID" Then
            Select Case ugMedia.DisplayLayout.Bands(0).SortedColumns(0).SortIndicator
                Case SortIndicator.Ascending
                    ' DiscID alone needs no tie-breaker in this branch.
                    MediaSortString = "DiscID"
                Case SortIndicator.Descending
                    MediaSortString = "DiscID DESC"
                Case Else
                    MediaSortString = "Artist, Title, DiscID"
            End Select
        ElseIf SortColumnName = "Category" Then
            Select Case ugMedia.DisplayLayout.Bands(0).SortedColumns(0).SortIndicator
                Case SortIndicator.Ascending
                    MediaSortString = "MediaCategory, Artist, Title, DiscID"
                Case SortIndicator.Descending
                    MediaSortString = "MediaCategory DESC, Artist DESC, Title DESC, DiscID DESC"
                Case Else
                    MediaSortString = "Artist, Title, DiscID"
            End Select
        End If

        ' The order is applied to the DataView itself, so the grid keeps it after ShowMedia
        ' rebinds.
        ShowMedia()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works only when exactly one row is selected. The file check runs only outside remote mode,
    ''' where the path must exist on a local or connected drive.
    ''' </summary>
    Private Sub ugMedia_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles ugMedia.DoubleClickRow
        If ugMedia.Selected.Rows.Count <> 1 Then Exit Sub

        If RemoteMode <> modEnums.RemoteModes.Remote Then
            Dim strPath As String = ugMedia.Selected.Rows(0).Cells("Path").Value
            If Not IO.File.Exists(strPath) Then
                MsgBox("File Not Found.  Verify that all drives in Media Database are connected and that the Media Database is up to date.", MsgBoxStyle.Critical, "File Missing")
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        SelectedSong.Title = ugMedia.Selected.Rows(0).Cells("Title").Value
        SelectedSong.Artist = ugMedia.Selected.Rows(0).Cells("Artist").Value
        SelectedSong.DiscID = ugMedia.Selected.Rows(0).Cells("DiscID").Value
        SelectedSong.Path = ugMedia.Selected.Rows(0).Cells("Path").Value
        ' Pitch, tempo, start and end points and singer are cleared so values left from an earlier
        ' song do not reach the modal media dialog.
        SelectedSong.Pitch = 0
        SelectedSong.Tempo = 0
        SelectedSong.StartPoint = 0
        SelectedSong.EndPoint = 0
        SelectedSong.Singer = ""
        frmMediaObject.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Focusing on hover lets keys and the wheel act on the grid without a click first.
    ''' </summary>
    Private Sub ugMedia_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugMedia.MouseEnter
        ugMedia.Focus()
    End Sub

    ''' <summary>
    ''' Only the first selected row is dragged, and its Path is the drag data. CurrentDrag must be
    ''' set before DoDragDrop, because that call blocks until the drop and the drop targets read
    ''' CurrentDrag while it runs.
    ''' </summary>
    Private Sub ugMedia_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugMedia.SelectionDrag
        Dim strPath As String = ugMedia.Selected.Rows(0).Cells("Path").Value
        If RemoteMode <> modEnums.RemoteModes.Remote Then
            If Not IO.File.Exists(strPath) Then
                MsgBox("File Not Found.  Verify that all drives in Media Database are connected and that the Media Database is up to date.", MsgBoxStyle.Critical, "File Missing")
                Exit Sub
            End If
        End If

        CurrentDrag = modEnums.DragObjects.MediaItem
        ugMedia.DoDragDrop(ugMedia.Selected.Rows(0).Cells("Path").Value.ToString, DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' A drop back onto the media grid only resets CurrentDrag to MediaItem.
    ''' </summary>
    Private Sub ugMedia_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugMedia.DragDrop
        CurrentDrag = modEnums.DragObjects.MediaItem
    End Sub

    ''' <summary>
    ''' Down moves from the search box into the media grid, and Up is swallowed. ugMedia_KeyDown
    ''' sends Up at row 0 back here.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                ugMedia.Focus()
            Case Keys.Up
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Enter and Escape are marked handled so the text box takes no default action on them.
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(27) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Left is swallowed, and Right moves to the rotation grid and clears the media selection.
    ''' Enter selects the active row and calls the double-click handler with Nothing arguments,
    ''' which works because that handler reads only grid state.
    ''' </summary>
    Private Sub ugMedia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugMedia.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Left
                e.SuppressKeyPress = True
            Case System.Windows.Forms.Keys.Right
                ugRotation.Focus()
                ugMedia.Selected.Rows.Clear()
                e.SuppressKeyPress = True
            Case System.Windows.Forms.Keys.Enter
                If ugMedia.Rows.Count > 0 AndAlso ugMedia.ActiveRow IsNot Nothing Then
                    ugMedia.ActiveRow.Selected = True
                    ugMedia_DoubleClickRow(Nothing, Nothing)
                End If
                e.SuppressKeyPress = True
            Case System.Windows.Forms.Keys.Up
                ' Up leaves the grid only from the first row; on other rows the grid moves up
                ' normally.
                If ugMedia.ActiveRow IsNot Nothing AndAlso ugMedia.ActiveRow.Index = 0 Then
                    txtSearch.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' JobPause(True) and JobPause(False) bracket the rebuild.
    ''' </summary>
    Friend Sub ShowMedia()


        JobPause(True)
        ' The category combo shows only when categories are filtered, and the MediaCategory column
        ' shows only when all categories are shown.
        cbCategories.Visible = Not My.Settings.mediaShowAllCategories
        Dim strSearch As String

        If My.Settings.mediaShowAllCategories Then
            If MediaSearchString = "" Then
                strSearch = ""
            Else
                strSearch = MediaSearchString
            End If
        Else
            ' With filtering on, the category test is ANDed with the search in parentheses,
            ' because the search holds OR terms. For example, category Rock 'n Roll and a search
            ' on love give "MediaCategory = 'Rock ''n Roll' AND (Title LIKE '%love%')", with the
            ' quote doubled.
            If MediaSearchString = "" Then
                strSearch = "MediaCategory = '" & Replace(cbCategories.Text, "'", "''") & "'"
            Else
                strSearch = "MediaCategory = '" & Replace(cbCategories.Text, "'", "''") & "' AND (" & MediaSearchString & ")"
            End If
        End If


        ' CurrentRows leaves out rows marked deleted.
        dvMedia = New DataView(ds_Media.Media, strSearch, MediaSortString, DataViewRowState.CurrentRows)

        ugMedia.DataSource = dvMedia
        ugMedia.DisplayLayout.Bands(0).Columns("MediaCategory").Hidden = Not My.Settings.mediaShowAllCategories
        ' The panel caption counts only the rows that pass the filter.
        ulMediaPanel.Text = "Media (" & dvMedia.Count.ToString & ")"
        ugMedia.Focus()
        ' The first row is activated so keyboard navigation starts at the top. The guard covers an
        ' empty result.
        If ugMedia.Rows.Count > 0 Then
            ugMedia.Rows(0).Activate()
        End If
        JobPause(False)
    End Sub


    ''' <summary>
    ''' Builds MediaSearchString from txtSearch. Within a word, any chosen field may match (OR), and
    ''' every word must match (AND). Text of exactly "" or " ", or no field chosen, clears the
    ''' search so every row in the category shows. CurrentDrag is reset after the refresh.
    ''' </summary>
    Friend Sub DoMediaSearch(ByVal SearchTitle As Boolean, ByVal SearchArtist As Boolean, ByVal SearchDiscID As Boolean)
        If Not txtSearch.Text = " " And Not txtSearch.Text = "" And (SearchArtist Or SearchTitle Or SearchDiscID) Then
            MediaSearchString = ""
            Dim strWordArray() As String
            ' Quotes are doubled first, then wildcard and bracket characters are bracketed; the
            ' brackets leave the doubled quotes as they are.
            Dim strInput As String = EscapeLikeValue(Replace(txtSearch.Text, "'", "''"))
            Dim w As Integer
            ' Splits on single spaces, so two spaces in a row give an empty word and the term LIKE
            ' '%%'.
            strWordArray = strInput.Split(" "c)
            For w = strWordArray.GetLowerBound(0) To strWordArray.GetUpperBound(0)
                ' Parentheses are added only when there is more than one word. For example, "love
                ' me" on Title and Artist gives "(Title LIKE '%love%' OR Artist LIKE '%love%') AND
                ' (Title LIKE '%me%' OR Artist LIKE '%me%')".
                If strWordArray.GetUpperBound(0) > 0 Then MediaSearchString &= "("
                If SearchTitle = True Then _
                  MediaSearchString = MediaSearchString & "Title LIKE '%" & strWordArray(w) & "%'"
                If SearchArtist = True Then
                    If SearchTitle = True Then MediaSearchString = MediaSearchString & " OR "
                    MediaSearchString = MediaSearchString & "Artist LIKE '%" & strWordArray(w) & "%'"
                End If
                If SearchDiscID = True Then
                    ' " OR " goes in only after a term already written, so no group starts with
                    ' OR.
                    If SearchTitle = True Or SearchArtist = True Then MediaSearchString = MediaSearchString & " OR "
                    MediaSearchString = MediaSearchString & "DiscID LIKE '%" & strWordArray(w) & "%'"
                End If
                If strWordArray.GetUpperBound(0) > 0 Then MediaSearchString &= ")"
                ' " AND " joins the groups but does not follow the last one.
                If strWordArray.GetUpperBound(0) > 0 And w < strWordArray.GetUpperBound(0) Then
                    MediaSearchString = MediaSearchString & " AND "
                End If
            Next
        Else
            MediaSearchString = ""
        End If

        ShowMedia()
        CurrentDrag = modEnums.DragObjects.MediaItem
    End Sub

    Private Function EscapeLikeValue(ByVal value As String) As String
        ' Wildcard and bracket characters are wrapped in brackets so LIKE matches them literally.
        Dim sb As New System.Text.StringBuilder(value.Length)
        ' For example, "50%" becomes "50[%]" and "[A]" becomes "[[]A[]]".
        For Each c As Char In value
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function


#End Region

#Region "ROTATION"


#Region "-----------CONTEXT MENU-------------"

    Private Sub menuAddSinger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuAddSinger.Click
        ManuallyAddSingerToRotation()
    End Sub

    ''' <summary>
    ''' Loads a singer list file from SingerListsPath and adds its singers to the rotation in file
    ''' order.
    ''' </summary>
    Private Sub menuAddSingerList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuAddSingerList.Click
        Dim dr As DialogResult
        Dim ds As dsSingerList


        Dim fd As New OpenFileDialog
        fd.InitialDirectory = SingerListsPath
        fd.Filter = "Karma Singer Lists|*.ksl"
        dr = fd.ShowDialog
        If dr = DialogResult.Cancel Or Trim(fd.FileName) = "" Then Exit Sub


        ' From here on, every exit path calls JobPause(False) to undo this pause.
        JobPause(True)

        ds = New dsSingerList()
        ds.dtSingers.Clear()


        Try
            ' A file that cannot be read as the singer table ends the load before any singer is
            ' added.
            ds.dtSingers.ReadXml(fd.FileName)
        Catch ex As Exception
            JobPause(False)
            MsgBox("There was a problem reading the singer list file.", MsgBoxStyle.Critical, "Operation Failed")
            Exit Sub
        End Try

        For i As Integer = 0 To ds.dtSingers.Rows.Count - 1
            ' The trial limit is checked against the rotation grid's row count before each add.
            ' When it is reached, the load stops and singers already added stay.
            If Licensed = False And ugRotation.Rows.Count >= 3 Then
                JobPause(False)
                MsgBox("You are limited to " & (3).ToString & " singers in the rotation while in trial mode.  Please activate the software with a valid license to unlock this limit.", MsgBoxStyle.Information, "Trial limit reached")
                Exit Sub
            End If
            AddSingerToRotation(CStr(ds.dtSingers.Rows(i).Item("Singer")))
        Next

        JobPause(False)
    End Sub

    ''' <summary>
    ''' Writes every rotation singer to a chosen file. If the existing file cannot be deleted, the
    ''' save stops with nothing written.
    ''' </summary>
    Private Sub menuSaveSingerList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuSaveSingerList.Click
        Dim d As DialogResult
        Dim fd As New SaveFileDialog
        Dim ds As dsSingerList

        fd.InitialDirectory = SingerListsPath
        fd.Filter = "Karma Singer Lists|*.ksl"
        fd.OverwritePrompt = True
        d = fd.ShowDialog
        If d = DialogResult.Cancel Or Trim(fd.FileName) = "" Then Exit Sub

        Dim i As Integer

        'If they picked an existing file, get rid of it.
        If IO.File.Exists(fd.FileName) Then
            Try
                IO.File.Delete(fd.FileName)
            Catch ex As Exception
                MsgBox("There was a problem overwriting the old file.", MsgBoxStyle.Critical, "Operation Failed")
                Exit Sub
            End Try
        End If

        'If the file name entered has no extension, add the proper extension
        If Not fd.FileName.EndsWith(".ksl") Then fd.FileName &= ".ksl"

        ds = New dsSingerList()
        ds.dtSingers.Clear()

        ' Rows are written in grid order, so the file lists singers in the current rotation order.
        For i = 0 To ugRotation.Rows.Count - 1
            ds.dtSingers.AdddtSingersRow(ugRotation.Rows(i).Cells("Singer").Value)
        Next

        ds.dtSingers.WriteXml(fd.FileName)
    End Sub

    ''' <summary>
    ''' Same as saving the whole list, but only the selected rotation rows are written. The menu
    ''' item is enabled only when two or more rows are selected.
    ''' </summary>
    Private Sub menuSaveSelectedSingers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuSaveSelectedSingers.Click
        Dim d As DialogResult
        Dim fd As New SaveFileDialog
        Dim ds As dsSingerList

        fd.InitialDirectory = SingerListsPath
        fd.Filter = "Karma Singer Lists|*.ksl"
        fd.OverwritePrompt = True
        d = fd.ShowDialog
        If d = DialogResult.Cancel Or Trim(fd.FileName) = "" Then Exit Sub

        Dim i As Integer

        'If they picked an existing file, get rid of it.
        If IO.File.Exists(fd.FileName) Then
            Try
                IO.File.Delete(fd.FileName)
            Catch ex As Exception
                MsgBox("There was a problem overwriting the old file.", MsgBoxStyle.Critical, "Operation Failed")
                Exit Sub
            End Try
        End If

        'If the file name entered has no extension, add the proper extension
        If Not fd.FileName.EndsWith(".ksl") Then fd.FileName &= ".ksl"

        ds = New dsSingerList()
        ds.dtSingers.Clear()

        For i = 0 To ugRotation.Selected.Rows.Count - 1
            ds.dtSingers.AdddtSingersRow(ugRotation.Selected.Rows(i).Cells("Singer").Value)
        Next

        ds.dtSingers.WriteXml(fd.FileName)
    End Sub

    Private Sub menuToggleRotationPlaceColumn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuToggleRotationPlaceColumn.Click
        ' Flips the column's Hidden flag on each click, so the column shows or hides in turn.
        ugRotation.DisplayLayout.Bands(0).Columns("Place").Hidden = Not ugRotation.DisplayLayout.Bands(0).Columns("Place").Hidden
    End Sub

    Private Sub menuToggleRotationSangColumn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuToggleRotationSangColumn.Click
        ugRotation.DisplayLayout.Bands(0).Columns("Sang").Hidden = Not ugRotation.DisplayLayout.Bands(0).Columns("Sang").Hidden
    End Sub

    ''' <summary>
    ''' After confirmation, marks every rotation row deleted, refreshes the grid, then removes
    ''' playlist rows whose Singer is not blank. Last, it renumbers playlist places, saves the show
    ''' data and updates the next-singers display.
    ''' </summary>
    Private Sub menuClearRotationList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuClearRotationList.Click
        Dim dr As DialogResult
        dr = MsgBox("Are you sure you want to clear the entire list?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")
        If dr = DialogResult.Yes Then
            Dim rRotation As dsShow.dtRotationRow
            ' Select() returns an array, so deleting rows inside the loop does not disturb the
            ' iteration.
            For Each rRotation In ds_Show.dtRotation.Select()
                rRotation.Delete()
            Next

            ShowRotation()

            'now make a pass through the playlist and remove any items that are assigned to a singer that is not in the rotation.
            For i As Integer = ugPlaylist.Rows.Count - 1 To 0 Step -1
                ' The loop walks backwards so each deletion does not shift rows not yet visited.
                ' Delete(False) removes the row without the grid's confirmation prompt.
                If ugPlaylist.Rows(i).Cells("Singer").Value <> "" Then
                    ugPlaylist.Rows(i).Delete(False)

                End If
            Next
            ReCalcPlayListPlaces()
            SaveShowData()
            ShowNextSingers()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Enables saving the selected rows only with two or more selected, then opens the menu at the
    ''' mouse position.
    ''' </summary>
    Private Sub ulRotationMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ulRotationMenu.Click
        menuSaveSelectedSingers.Enabled = ugRotation.Selected.Rows.Count > 1
        cmRotationMainMenu.Show(System.Windows.Forms.Cursor.Position)
    End Sub

    ''' <summary>
    ''' Left and Right move focus to the media grid or the playlist grid and clear the rotation
    ''' selection. Enter reuses the double-click handler.
    ''' </summary>
    Private Sub ugRotation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugRotation.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                ugMedia.Focus()
                ugRotation.Selected.Rows.Clear()
                e.SuppressKeyPress = True
            Case Keys.Right
                ugPlaylist.Focus()
                ugRotation.Selected.Rows.Clear()
                e.SuppressKeyPress = True
            Case Keys.Enter
                If ugRotation.Rows.Count > 0 AndAlso ugRotation.ActiveRow IsNot Nothing Then
                    ugRotation.ActiveRow.Selected = True
                    ugRotation_DoubleClickRow(Nothing, Nothing)
                End If
                e.SuppressKeyPress = True
            Case Keys.Delete
                ' When the DrunkSafetyON setting is on, the Delete key does nothing here.
                If My.Settings.DrunkSafetyON Then Exit Sub
                DeleteSelectedSingersFromRotation()
        End Select
    End Sub

    Private Sub ugRotation_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugRotation.MouseEnter
        ' If a media drag is under way, the playlist selection is cleared on entering this grid,
        ' before focus moves here.
        If CurrentDrag = modEnums.DragObjects.MediaItem Then ugPlaylist.Selected.Rows.Clear()
        ugRotation.Focus()
    End Sub

    ''' <summary>
    ''' Path is cleared before frmSingerInRotation opens, so a non-blank Path afterward means a song
    ''' was chosen in that dialog. A PlaylistRow of 0 opens the media dialog for a new song; any
    ''' other value goes through the playlist double-click handler.
    ''' </summary>
    Private Sub ugRotation_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles ugRotation.DoubleClickRow
        If ugRotation.Selected.Rows.Count <> 1 Then Exit Sub

        ugMedia.Selected.Rows.Clear()
        SelectedSong.Path = ""

        frmSingerInRotation.ShowDialog(Me)

        If SelectedSong.Path <> "" Then
            If SelectedSong.PlaylistRow = 0 Then
                frmMediaObject.ShowDialog(Me)
            Else
                ugPlaylist_DoubleClickRow(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub ugRotation_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugRotation.SelectionDrag
        If ugRotation.Selected.Rows.Count = 0 Then Exit Sub
        CurrentDrag = modEnums.DragObjects.RotationItem
        ' The drag data is the Place value of the first selected row, as text, and the drag may
        ' move or copy.
        ugRotation.DoDragDrop(ugRotation.Selected.Rows(0).Cells("Place").Value.ToString, DragDropEffects.Move Or DragDropEffects.Copy)
    End Sub

    Private Sub ugRotation_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugRotation.DragOver
        ' A media item copies, and rotation and playlist items move. Any other CurrentDrag value
        ' leaves Effect as it is.
        Select Case CurrentDrag
            Case modEnums.DragObjects.MediaItem
                e.Effect = DragDropEffects.Copy
            Case modEnums.DragObjects.RotationItem
                e.Effect = DragDropEffects.Move
            Case modEnums.DragObjects.PlayListItem
                e.Effect = DragDropEffects.Move
        End Select

        ' e.X and e.Y are screen coordinates, so they are turned into grid coordinates. Within 20
        ' pixels of the top or bottom, each DragOver event scrolls one line; for a grid 300 high,
        ' Y = 290 is past 280 and scrolls down.
        Dim p As Point = ugRotation.PointToClient(New Point(e.X, e.Y))
        If p.Y < 20 Then
            ugRotation.ActiveRowScrollRegion.Scroll(RowScrollAction.LineUp)
        ElseIf p.Y > ugRotation.Height - 20 Then
            ugRotation.ActiveRowScrollRegion.Scroll(RowScrollAction.LineDown)
        End If
    End Sub

#End Region

End Class
