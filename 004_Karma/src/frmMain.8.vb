' Loads, lays out and saves the layout of the form's media, rotation and playlist grids, and also
' handles full-screen mode, media menu toggles and the three search buttons. At startup, LoadGrids
' fills each grid while updating the splash label, then RestoreGridColumns reapplies the column
' visibility, order and width kept in My.Settings. SaveGridColumns and SaveSplitterPercentages
' write the same values back. Column widths and splitter positions are stored as fractions of the
' control's size, so they scale with the window. Search buttons, and drops on them, put a cell
' from the dragged grid's selected row into txtSearch and call DoMediaSearch with one flag set,
' with CurrentDrag choosing which grid is read.
Partial Friend Class frmMain
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' View over ds_Show.dtRotation sorted by Place, holding current rows only; it stays Nothing
  ''' until SetupDataViews runs, and ugRotation is bound to it.
  ''' </summary>
  Friend dvRotation As DataView
  ''' <summary>
  ''' View over ds_Show.dtPlayList sorted by Place, built in SetupDataViews and bound to ugPlaylist,
  ''' so the playlist grid shows rows in Place order.
  ''' </summary>
  Friend dvPlayList As DataView

#Region " Load Grids "

  ''' <summary>
  ''' Fills the three grids before ReCalcSingerSongQuantities, FindNextUp and ShowNextSingers run.
  ''' Column layout is restored last, because RestoreGridColumns looks up columns by key in band 0
  ''' and so needs the grids already bound.
  ''' </summary>
  Friend Sub LoadGrids()
    'Show Media, Rotation and Playlist Grids

    frmSplash.lblLoading.Text = "Loading Media Grid..."
    ' Refresh repaints the splash label at once; the loading runs on the UI thread, so without it
    ' the new text would not appear until loading finished.
    frmSplash.lblLoading.Refresh()
    Call ShowMedia() 'Media

    frmSplash.lblLoading.Text = "Loading Rotation Grid..."
    frmSplash.lblLoading.Refresh()
    Call ShowRotation() 'Rotation

    frmSplash.lblLoading.Text = "Loading Playlist Grid..."
    frmSplash.lblLoading.Refresh()
    Call WriteToBootLog("LoadingPlaylistGrid")
    Call ShowPlaylist() 'PlayList

    Call ReCalcSingerSongQuantities()
    Call FindNextUp()
    Call ShowNextSingers()
    frmSplash.lblLoading.Text = "Restoring Grid Columns..."
    frmSplash.lblLoading.Refresh()
    Call RestoreGridColumns()
  End Sub

  Friend Sub SetupMediaCategoriesDropDown()
    frmSplash.lblLoading.Text = "Loading Media Categories..."
    frmSplash.lblLoading.Refresh()
    ' Display and value both use the MediaCategory column, so the selected value is the category
    ' text itself; the IsSystem column is hidden from the drop-down.
    Me.cbCategories.DataSource = ds_Media.MediaCategories
    Me.cbCategories.DisplayMember = "MediaCategory"
    Me.cbCategories.ValueMember = "MediaCategory"
    Me.cbCategories.DisplayLayout.Bands(0).ColHeadersVisible = False
    Me.cbCategories.DisplayLayout.Bands(0).Columns("IsSystem").Hidden = True
    ' Clamps the saved index. A negative value becomes 0, and an index past the last row falls
    ' back to row 0. For example, a saved 7 with 5 categories selects the first row.
    If My.Settings.LastMediaCategoryIndex < 0 Then My.Settings.LastMediaCategoryIndex = 0
    If My.Settings.LastMediaCategoryIndex < Me.cbCategories.Rows.Count Then
      Me.cbCategories.SelectedRow = Me.cbCategories.Rows(My.Settings.LastMediaCategoryIndex)
    Else
      Me.cbCategories.SelectedRow = Me.cbCategories.Rows(0)
    End If
  End Sub

  Friend Sub SetupDataViews()
    'Setup Rotation
    frmSplash.lblLoading.Text = "Setting Up Rotation Dataview..."
    frmSplash.lblLoading.Refresh()
    ' The empty filter keeps every row, the "Place" sort fixes the grid order, and CurrentRows
    ' leaves deleted rows out of the view.
    dvRotation = New DataView(ds_Show.dtRotation, "", "Place", DataViewRowState.CurrentRows)
    Me.ugRotation.DataSource = dvRotation
    'Setup Playlist 
    frmSplash.lblLoading.Text = "Setting Up Playlist Dataview..."
    frmSplash.lblLoading.Refresh()
    dvPlayList = New DataView(ds_Show.dtPlayList, "", "Place", DataViewRowState.CurrentRows)
    Me.ugPlaylist.DataSource = dvPlayList
  End Sub

  ''' <summary>
  ''' Applies saved visibility, order and width to the grids. Only Place and Sang in the rotation
  ''' grid, and Place, Artist and Pitch in the playlist grid, can be hidden; all other columns keep
  ''' their current visibility.
  ''' </summary>
  Friend Sub RestoreGridColumns()
    'Columns that can be hidden
    Me.ugMedia.SuspendLayout()
    Me.ugRotation.SuspendLayout()
    Me.ugPlaylist.SuspendLayout()

    'Rotation
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Place").Hidden = Not My.Settings.cvPlace_Rotation
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Sang").Hidden = Not My.Settings.cvSang_Rotation
    'Playlist
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Hidden = Not My.Settings.cvPlace_Playlist
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Hidden = Not My.Settings.cvArtist_Playlist
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Hidden = Not My.Settings.cvPitch_Playlist

    'Set Column Position
    'Media
    For i As Integer = 0 To 3 'Artist, Title, DiscID, MediaCategory
      If My.Settings.ciArtist_Media = i Then Me.ugMedia.DisplayLayout.Bands(0).Columns("Artist").Header.VisiblePosition = i
      If My.Settings.ciTitle_Media = i Then Me.ugMedia.DisplayLayout.Bands(0).Columns("Title").Header.VisiblePosition = i
      If My.Settings.ciDiscID_Media = i Then Me.ugMedia.DisplayLayout.Bands(0).Columns("DiscID").Header.VisiblePosition = i
      If My.Settings.ciCategory_Media = i Then Me.ugMedia.DisplayLayout.Bands(0).Columns("MediaCategory").Header.VisiblePosition = i
    Next
    ' Same scheme for the rotation grid's five columns, positions 0 to 4.
    For i As Integer = 0 To 4 'Place, Singer, Qty, Sang, Status
      If My.Settings.ciPlace_Rotation = i Then Me.ugRotation.DisplayLayout.Bands(0).Columns("Place").Header.VisiblePosition = i
      If My.Settings.ciSinger_Rotation = i Then Me.ugRotation.DisplayLayout.Bands(0).Columns("Singer").Header.VisiblePosition = i
      If My.Settings.ciQTY_Rotation = i Then Me.ugRotation.DisplayLayout.Bands(0).Columns("Qty").Header.VisiblePosition = i
      If My.Settings.ciSang_Rotation = i Then Me.ugRotation.DisplayLayout.Bands(0).Columns("Sang").Header.VisiblePosition = i
      If My.Settings.ciStatus_Rotation = i Then Me.ugRotation.DisplayLayout.Bands(0).Columns("Status").Header.VisiblePosition = i
    Next
    ' Same scheme for the playlist grid's six columns (Place, Singer, Title, Artist, AP, Pitch),
    ' positions 0 to 5.
    For i As Integer = 0 To 5
      If My.Settings.ciPlace_Playlist = i Then Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Header.VisiblePosition = i
      If My.Settings.ciSinger_Playlist = i Then Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Singer").Header.VisiblePosition = i
      If My.Settings.ciTitle_Playlist = i Then Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Title").Header.VisiblePosition = i
      If My.Settings.ciArtist_Playlist = i Then Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Header.VisiblePosition = i
      If My.Settings.ciAP_Playlist = i Then Me.ugPlaylist.DisplayLayout.Bands(0).Columns("AP").Header.VisiblePosition = i
      If My.Settings.ciPitch_Playlist = i Then Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Header.VisiblePosition = i
    Next

    'Set column width
    'Media
    Me.ugMedia.DisplayLayout.Bands(0).Columns("Artist").Width = Math.Round(Me.ugMedia.Width * My.Settings.cwArtist_Media)
    Me.ugMedia.DisplayLayout.Bands(0).Columns("Title").Width = Math.Round(Me.ugMedia.Width * My.Settings.cwTitle_Media)
    Me.ugMedia.DisplayLayout.Bands(0).Columns("DiscID").Width = Math.Round(Me.ugMedia.Width * My.Settings.cwDiscID_Media)
    Me.ugMedia.DisplayLayout.Bands(0).Columns("MediaCategory").Width = Math.Round(Me.ugMedia.Width * My.Settings.cwCategory_Media)
    'Rotation
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Place").Width = Math.Round(Me.ugRotation.Width * My.Settings.cwPlace_Rotation)
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Singer").Width = Math.Round(Me.ugRotation.Width * My.Settings.cwSinger_Rotation)
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Qty").Width = Math.Round(Me.ugRotation.Width * My.Settings.cwQTY_Rotation)
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Sang").Width = Math.Round(Me.ugRotation.Width * My.Settings.cwSang_Rotation)
    Me.ugRotation.DisplayLayout.Bands(0).Columns("Status").Width = Math.Round(Me.ugRotation.Width * My.Settings.cwStatus_Rotation)
    'Playlist
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Width = Math.Round(Me.ugPlaylist.Width * My.Settings.cwPlace_Playlist)
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Singer").Width = Math.Round(Me.ugPlaylist.Width * My.Settings.cwSinger_Playlist)
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Title").Width = Math.Round(Me.ugPlaylist.Width * My.Settings.cwTitle_Playlist)
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Width = Math.Round(Me.ugPlaylist.Width * My.Settings.cwArtist_Playlist)
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("AP").Width = Math.Round(Me.ugPlaylist.Width * My.Settings.cwAP_Playlist)
    Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Width = Math.Round(Me.ugPlaylist.Width * My.Settings.cwPitch_Playlist)

    Me.ugMedia.ResumeLayout()
    Me.ugRotation.ResumeLayout()
    Me.ugPlaylist.ResumeLayout()
  End Sub

#End Region

#Region " Save Setup "

  ''' <summary>
  ''' Mirrors RestoreGridColumns, column for column, so each value saved here is read back by the
  ''' matching line there.
  ''' </summary>
  Friend Sub SaveGridColumns()
    'This Sub will save the Order of the Columns and the width
    'of the columns in the Media, Playlist and Rotation Windows
    'Save Visible of Playlist columns of Rotation and Playlist Grids
    My.Settings.cvPlace_Rotation = Not Me.ugRotation.DisplayLayout.Bands(0).Columns("Place").Hidden
    My.Settings.cvSang_Rotation = Not Me.ugRotation.DisplayLayout.Bands(0).Columns("Sang").Hidden
    My.Settings.cvPlace_Playlist = Not Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Hidden
    My.Settings.cvArtist_Playlist = Not Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Hidden
    My.Settings.cvPitch_Playlist = Not Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Hidden

    'Save Column Position
    My.Settings.ciArtist_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("Artist").Header.VisiblePosition
    My.Settings.ciTitle_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("Title").Header.VisiblePosition
    My.Settings.ciDiscID_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("DiscID").Header.VisiblePosition
    My.Settings.ciCategory_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("MediaCategory").Header.VisiblePosition
    My.Settings.ciPlace_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Place").Header.VisiblePosition
    My.Settings.ciSinger_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Singer").Header.VisiblePosition
    My.Settings.ciQTY_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Qty").Header.VisiblePosition
    My.Settings.ciSang_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Sang").Header.VisiblePosition
    My.Settings.ciStatus_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Status").Header.VisiblePosition
    My.Settings.ciPlace_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Header.VisiblePosition
    My.Settings.ciSinger_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Singer").Header.VisiblePosition
    My.Settings.ciTitle_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Title").Header.VisiblePosition
    My.Settings.ciArtist_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Header.VisiblePosition
    My.Settings.ciAP_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("AP").Header.VisiblePosition
    My.Settings.ciPitch_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Header.VisiblePosition

    'Save Column Width (Percentage of total width)
    My.Settings.cwArtist_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("Artist").Width / Me.ugMedia.Width
    My.Settings.cwTitle_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("Title").Width / Me.ugMedia.Width
    My.Settings.cwDiscID_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("DiscID").Width / Me.ugMedia.Width
    My.Settings.cwCategory_Media = Me.ugMedia.DisplayLayout.Bands(0).Columns("MediaCategory").Width / Me.ugMedia.Width
    'Rotation
    My.Settings.cwPlace_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Place").Width / Me.ugRotation.Width
    My.Settings.cwSinger_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Singer").Width / Me.ugRotation.Width
    My.Settings.cwQTY_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Qty").Width / Me.ugRotation.Width
    My.Settings.cwSang_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Sang").Width / Me.ugRotation.Width
    My.Settings.cwStatus_Rotation = Me.ugRotation.DisplayLayout.Bands(0).Columns("Status").Width / Me.ugRotation.Width
    'Playlist
    My.Settings.cwPlace_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Place").Width / Me.ugPlaylist.Width
    My.Settings.cwSinger_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Singer").Width / Me.ugPlaylist.Width
    My.Settings.cwTitle_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Title").Width / Me.ugPlaylist.Width
    My.Settings.cwArtist_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Artist").Width / Me.ugPlaylist.Width
    My.Settings.cwAP_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("AP").Width / Me.ugPlaylist.Width
    My.Settings.cwPitch_Playlist = Me.ugPlaylist.DisplayLayout.Bands(0).Columns("Pitch").Width / Me.ugPlaylist.Width
  End Sub

  ''' <summary>
  ''' Saves each splitter's position as a fraction of the dimension it moves along. A horizontal
  ''' splitter is measured against Height and a vertical one against Width. For example, a distance
  ''' of 300 on a 600 pixel high horizontal splitter stores 0.5.
  ''' </summary>
  Friend Sub SaveSplitterPercentages()
    'Store Splitter percentages
    Select Case Me.splitMain.Orientation
      Case Orientation.Horizontal : My.Settings.splitMainPercent = Me.splitMain.SplitterDistance / Me.splitMain.Height
      Case Orientation.Vertical : My.Settings.splitMainPercent = Me.splitMain.SplitterDistance / Me.splitMain.Width
    End Select
    Select Case Me.splitMediaRotation.Orientation
      Case Orientation.Horizontal : My.Settings.splitMediaRotationPercent = Me.splitMediaRotation.SplitterDistance / Me.splitMediaRotation.Height
      Case Orientation.Vertical : My.Settings.splitMediaRotationPercent = Me.splitMediaRotation.SplitterDistance / Me.splitMediaRotation.Width
    End Select
    Select Case Me.splitVideo1Playlist.Orientation
      Case Orientation.Horizontal : My.Settings.splitVideo1PlaylistPercent = Me.splitVideo1Playlist.SplitterDistance / Me.splitVideo1Playlist.Height
      Case Orientation.Vertical : My.Settings.splitVideo1PlaylistPercent = Me.splitVideo1Playlist.SplitterDistance / Me.splitVideo1Playlist.Width
    End Select
  End Sub

#End Region

#Region " Full Screen "

  ''' <summary>
  ''' False gives a sizable, maximized window with the licence label hidden. True gives a borderless
  ''' window covering the primary screen, shows lblKarmaLicensedTo, and drops the meter's top and
  ''' bottom margin.
  ''' </summary>
  Friend Sub SetKarmaFullScreen(ByVal FullScreen As Boolean)
    Select Case FullScreen
      Case False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.WindowState = FormWindowState.Maximized
        Me.lblKarmaLicensedTo.Visible = False
        Me.LRMeterMain.Margin = New Padding(2)
      Case True
        ' WindowState is set to Normal before Bounds, because a maximized form ignores new bounds.
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Bounds = Screen.PrimaryScreen.Bounds
        Me.lblKarmaLicensedTo.Visible = True
        Me.LRMeterMain.Margin = New Padding(2, 0, 2, 0)
    End Select
  End Sub

#End Region

#Region " Menu Handlers "

  ''' <summary>
  ''' Both menu handlers store the mode in My.Settings.mediaShowAllCategories before calling
  ''' ShowMedia, so the media grid is rebuilt in the new mode.
  ''' </summary>
  Private Sub menuShowByCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuShowByCategory.Click
    My.Settings.mediaShowAllCategories = False
    Call ShowMedia()
  End Sub

  Private Sub menuShowAllCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuShowAllCategories.Click
    My.Settings.mediaShowAllCategories = True
    Call ShowMedia()
  End Sub

  ''' <summary>
  ''' Only the menu item for the mode not currently active is enabled; the context menu then opens
  ''' at the mouse pointer.
  ''' </summary>
  Private Sub ulMediaMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulMediaMenu.Click
    Me.menuShowAllCategories.Enabled = Not My.Settings.mediaShowAllCategories
    Me.menuShowByCategory.Enabled = My.Settings.mediaShowAllCategories
    Me.cmMediaMainMenu.Show(Cursor.Position)
  End Sub

#End Region

#Region " Search "

  ''' <summary>
  ''' Each button passes a single True in its own position: the first flag for title, the second for
  ''' artist, the third for disc ID.
  ''' </summary>
  Private Sub cmdTitleSearchOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTitleSearchOnly.Click
    Call DoMediaSearch(True, False, False)
  End Sub

  Private Sub cmdArtistSearchOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArtistSearchOnly.Click
    Call DoMediaSearch(False, True, False)
  End Sub

  Private Sub cmdDiscIDSearchOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDiscIDSearchOnly.Click
    Call DoMediaSearch(False, False, True)
  End Sub

#End Region

#Region " Category Selection "

  Private Sub cbCategories_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbCategories.RowSelected
    ' Setting SelectedRow in SetupMediaCategoriesDropDown can raise this event. While AppIsLoading
    ' is set, it returns at once instead of loading the media grid during startup.
    If AppIsLoading Then Exit Sub
    Me.Cursor = Cursors.WaitCursor
    Call ShowMedia()
    ' Focus moves back to the media grid after it is refilled for the new category.
    Me.ugMedia.Select()
    Me.Cursor = Cursors.Default
  End Sub

#End Region

#Region " Searcj Drag and drops "
  ''' <summary>
  ''' Media, playlist and rotation drags all show the Copy effect. Any other CurrentDrag value
  ''' leaves e.Effect unchanged.
  ''' </summary>
  Private Sub cmdTitleSearchOnly_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdTitleSearchOnly.DragOver
    Select Case CurrentDrag
      Case DragObjects.MediaItem
        e.Effect = DragDropEffects.Copy
      Case DragObjects.PlayListItem
        e.Effect = DragDropEffects.Copy
      Case DragObjects.RotationItem
        e.Effect = DragDropEffects.Copy
    End Select
  End Sub

  ''' <summary>
  ''' Reads only the first selected row of the grid the drag came from. A rotation drop fills the
  ''' search box with the Singer cell, because rotation rows have no Title among the columns this
  ''' form lays out.
  ''' </summary>
  Private Sub cmdTitleSearchOnly_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdTitleSearchOnly.DragDrop
    'Put text in Search and search
    Select Case CurrentDrag
      Case DragObjects.MediaItem
        Me.txtSearch.Text = Me.ugMedia.Selected.Rows(0).Cells("Title").Value
        Call DoMediaSearch(True, False, False)
      Case DragObjects.PlayListItem
        Me.txtSearch.Text = Me.ugPlaylist.Selected.Rows(0).Cells("Title").Value
        Call DoMediaSearch(True, False, False)
      Case DragObjects.RotationItem
        Me.txtSearch.Text = Me.ugRotation.Selected.Rows(0).Cells("Singer").Value
        Call DoMediaSearch(True, False, False)
    End Select
  End Sub

  Private Sub cmdArtistSearchOnly_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdArtistSearchOnly.DragOver
    Select Case CurrentDrag
      Case DragObjects.MediaItem
        e.Effect = DragDropEffects.Copy
      Case DragObjects.PlayListItem
        e.Effect = DragDropEffects.Copy
      Case DragObjects.RotationItem
        e.Effect = DragDropEffects.Copy
    End Select
  End Sub

  ''' <summary>
  ''' Like the title drop, but it copies the Artist cell from media or playlist rows and the Singer
  ''' cell from rotation rows, then runs an artist-only search.
  ''' </summary>
  Private Sub cmdArtistSearchOnly_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdArtistSearchOnly.DragDrop
    'Put text in search and search
    Select Case CurrentDrag
      Case DragObjects.MediaItem
        Me.txtSearch.Text = Me.ugMedia.Selected.Rows(0).Cells("Artist").Value
        Call DoMediaSearch(False, True, False)
      Case DragObjects.PlayListItem
        Me.txtSearch.Text = Me.ugPlaylist.Selected.Rows(0).Cells("Artist").Value
        Call DoMediaSearch(False, True, False)
      Case DragObjects.RotationItem
        Me.txtSearch.Text = Me.ugRotation.Selected.Rows(0).Cells("Singer").Value
        Call DoMediaSearch(False, True, False)
    End Select
  End Sub

  ''' <summary>
  ''' Media and playlist items are accepted as Copy, while rotation items are refused with None.
  ''' </summary>
  Private Sub cmdDiscIDSearchOnly_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdDiscIDSearchOnly.DragOver
    Select Case CurrentDrag
      Case DragObjects.MediaItem
        e.Effect = DragDropEffects.Copy
      Case DragObjects.PlayListItem
        e.Effect = DragDropEffects.Copy
      Case DragObjects.RotationItem
        e.Effect = DragDropEffects.None
    End Select
  End Sub

#End Region

End Class
