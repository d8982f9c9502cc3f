' Manages the list of media folders and rebuilds the media list from them. The grid is bound to
' ds_Media.MediaFolders. The add, edit, remove and categories buttons either open dialogs or
' change that table, and cmdUpdate checks that every folder path exists before calling
' ImportTitles. ImportTitles clears and saves the Media table, then walks each folder (and its
' subfolders when Subs is set). It turns each accepted audio or video file into a Media row,
' taking title, artist and disc from the file name via ParseSong, from folder names, or from the
' ID3 tag via GetIDTag. A shared Cancelled flag, reset when the progress panel appears and set by
' its Cancel button, stops the scan early.
Imports System.IO

Friend Class frmMedia

    ''' <summary>
    ''' These hold ParseSong's output and the values for each file in ImportTitles; they are
    ''' overwritten for every accepted file, so they only mean something straight after being set.
    ''' </summary>
    Friend sArtist As String
    Friend sTitle As String
    Friend sDiscID As String
    ''' <summary>
    ''' Used as the empty value for artist and disc when a name can't be split.
    ''' </summary>
    Friend Blank As String = ""

    ''' <summary>
    ''' GetIDTag fills these with the tag's title, artist and album, resetting them to empty before
    ''' each read.
    ''' </summary>
    Private TT As String
    Private TA As String
    Private TALB As String = ""

    Private Sub frmMedia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The grid is bound directly to the MediaFolders table, so changes to the table appear in
        ' the grid without rebinding.
        ugMediaFolders.DataSource = ds_Media.MediaFolders
        ugMediaFolders.DataBind()
        ' The key and the numeric format are hidden but are still read from the row cells in
        ' cmdEdit_Click and cmdRemove_Click.
        ugMediaFolders.DisplayLayout.Bands(0).Columns("MediaFolderID").Hidden = True
        ugMediaFolders.DisplayLayout.Bands(0).Columns("TitleFormatEnum").Hidden = True
        ' Puts the progress panel above the grid so it overlays the grid whenever it is shown.
        panelProgress.BringToFront()
    End Sub
    Private Sub frmMedia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'center
        panelProgress.Left = panelMAIN.Width / 2 - panelProgress.Width / 2
        panelProgress.Top = panelMAIN.Height / 2 - panelProgress.Height / 2
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim frm As New frmMediaAddEdit
        frm.Text = "Add Media Folder"
        frm.cmdOK.Text = "Add"
        frm.ShowDialog(Me)
    End Sub
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' Edit needs a selected row, and only the first selected row is used.
        If ugMediaFolders.Selected.Rows.Count = 0 Then Exit Sub
        Dim frm As New frmMediaAddEdit
        frm.Text = "Edit Media Folder"
        frm.cmdOK.Text = "Save"
        frm.lblMediaFolderID.Text = ugMediaFolders.Selected.Rows(0).Cells("MediaFolderID").Value
        frm.txtFolder.Text = ugMediaFolders.Selected.Rows(0).Cells("Path").Value
        frm.cbIncludeSubFolders.Checked = ugMediaFolders.Selected.Rows(0).Cells("Subs").Value
        ' The enum value is used directly as the dropdown index, so the dropdown's item order must
        ' match the numeric values of TitleFormats.
        frm.ddlTitleFormat.SelectedIndex = ugMediaFolders.Selected.Rows(0).Cells("TitleFormatEnum").Value
        frm.ddlCategory.Text = ugMediaFolders.Selected.Rows(0).Cells("MediaCategory").Value
        frm.ShowDialog(Me)
    End Sub
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        If ugMediaFolders.Selected.Rows.Count = 0 Then Exit Sub
        ' Finds the table row by its primary key (the hidden MediaFolderID) rather than by grid
        ' position, then removes it from the table, which also drops it from the bound grid.
        ds_Media.MediaFolders.Rows.Remove(ds_Media.MediaFolders.Rows.Find(ugMediaFolders.Selected.Rows(0).Cells("MediaFolderID").Value))
    End Sub
    Private Sub cmdCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCategories.Click
        frmMediaCategories.ShowDialog(Me)
    End Sub
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If ds_Media.MediaFolders.Rows.Count = 0 Then
            MsgBox("No Folders Exists", MsgBoxStyle.Information, "Oops")
            Exit Sub
        End If
        'check all rows to insure folders exist
        Dim row As dsMedia.MediaFoldersRow
        ' Every path is checked before any import starts, because ImportTitles clears and saves
        ' the Media list first; a single missing folder stops here and leaves the existing list as
        ' it was.
        For Each row In ds_Media.MediaFolders.Rows
            If Not Directory.Exists(row.Path) Then
                MsgBox("Folder " & vbCrLf & vbCrLf & row.Path & vbCrLf & vbCrLf & "doesn't exist.  If it is on an external drive, make sure the external drive is turned on and connected and try again.", MsgBoxStyle.Information, "Oops")
                Exit Sub
            End If
        Next
        ImportTitles()
        Me.Close()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        frmMain.BringToFront()
        Me.Close()
    End Sub

#Region "Grid"
    'Grid
    Private Sub ugMediaFolders_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugMediaFolders.AfterSelectChange
        ' Edit and Remove are only usable while a row is selected.
        If ugMediaFolders.Selected.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdRemove.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdRemove.Enabled = False
        End If
    End Sub
    Private Sub ugMediaFolders_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugMediaFolders.DoubleClickRow
        ' The edit handler ignores its arguments, so passing Nothing is enough to reuse it.
        cmdEdit_Click(Nothing, Nothing)
    End Sub
#End Region

#Region "Progress"
    Private Sub panelProgress_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelProgress.VisibleChanged
        ' VisibleChanged fires only when visibility actually changes, so the repeated Show calls
        ' in ImportTitles don't reset Cancelled mid-scan; the flag is cleared only when the panel
        ' first appears.
        If panelProgress.Visible Then
            Cancelled = False
            Me.Cursor = Cursors.WaitCursor
            ugMediaFolders.Enabled = False
            panelProgress.Cursor = Cursors.Arrow
            cmdCancelProgress.Enabled = True
        Else
            lblMessage.Text = ""
            lbl2.Text = ""
            Me.Cursor = Cursors.Default
            ugMediaFolders.Enabled = True
            panelProgress.Cursor = Cursors.Default
            ProgressBar1.Style = ProgressBarStyle.Continuous
        End If
    End Sub
    Private Sub cmdCancelProgress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelProgress.Click
        lblMessage.Text = "Cancelling..."
        ' Refresh repaints the label at once, since this click is only handled while ImportTitles
        ' is inside Application.DoEvents.
        lblMessage.Refresh()
        ' ImportTitles checks this flag after each file and jumps to Done.
        Cancelled = True
        cmdCancelProgress.Enabled = False
    End Sub
#End Region

    Private Sub ImportTitles()
        'top level variables
        Dim col As New Collection
        ' nCount counts files in the current folder for the progress bar, while nTotal and
        ' nTotalAccepted count across the whole import.
        Dim nCount As Long = 0
        Dim dirRoot As DirectoryInfo
        Dim nTotal As Long = 0
        Dim nTotalAccepted As Long = 0
        Dim FileNameMinusExt As String = ""
        'progress panel
        lblMessage.Text = "Reading Files..."
        lbl2.Text = ""
        ProgressBar1.Value = 0
        panelProgress.Show()
        Application.DoEvents()
        'disable main
        frmMain.Enabled = False
        frmMain.ugMedia.BeginUpdate()
        'clear data and save
        ds_Media.Media.Clear()
        SaveData()
        ds_Media.Media.BeginLoadData()
        'loop through Media Folders
        Dim row As dsMedia.MediaFoldersRow
        For Each row In ds_Media.MediaFolders.Rows
            'get the mp3 tag type
            Dim titleFormat As modEnums.TitleFormats = row.TitleFormatEnum
            Dim titleFmt As String = modEnums.TitleFormatToString(titleFormat)
            col.Add(New DirectoryInfo(row.Path))
            Do
                'get the dirRoot object from the collection
                dirRoot = col(1)
                lblMessage.Text = "Reading Files..."
                lbl2.Text = dirRoot.FullName
                lbl2.Refresh()
                ProgressBar1.Value = 0
                ' The maximum counts both files and subfolders, though only files advance the
                ' value.
                ProgressBar1.Maximum = dirRoot.GetFileSystemInfos.Length
                panelProgress.Show()
                panelProgress.Refresh()
                Application.DoEvents()
                nCount = 0
                'find all files and folder in dirRoot
                For Each fs As FileSystemInfo In dirRoot.GetFileSystemInfos
                    ' Subfolders are queued only when the folder row has Subs set; otherwise just
                    ' the top folder is read.
                    If TypeOf fs Is DirectoryInfo And row.Subs Then
                        col.Add(fs)
                    End If
                    If TypeOf fs Is FileInfo Then
                        nCount = nCount + 1
                        nTotal = nTotal + 1
                        ProgressBar1.Value = nCount
                        Application.DoEvents()
                        ' A cancel jumps past all remaining folders to Done, which still ends
                        ' loading and saves the rows already added.
                        If Cancelled = True Then GoTo Done
                        'only accept video and audio files
                        If InStr(".avi .mpg .mpeg .mp3 .mp4 .m4a .m4v .ogg .wav .wma .wmv .zip", fs.Extension, CompareMethod.Text) <> 0 Then
                            ' Drops the extension, e.g. 'Song.mp3' (length 8, extension 4) gives
                            ' Mid(name, 1, 4) = 'Song'.
                            FileNameMinusExt = Mid(fs.Name, 1, fs.Name.Length - fs.Extension.Length)
                            If titleFormat = modEnums.TitleFormats.TitleOnly Then
                                'title only
                                sTitle = FileNameMinusExt
                                sArtist = ""
                                sDiscID = ""
                            ElseIf titleFormat = modEnums.TitleFormats.iTunes Then
                                ' iTunes format - in path: disc folder\artist folder\nn song.m4a
                                ' strip leading two digits, artist is parent folder, disc is folder, title is file name
                                sTitle = Mid(FileNameMinusExt, 4)
                                sArtist = dirRoot.Parent.Name
                                sDiscID = dirRoot.Name
                            ElseIf titleFormat = modEnums.TitleFormats.MP3_IDTag Then
                                'MP3 ID tag
                                GetIDTag(fs.FullName)
                                sTitle = TT
                                sArtist = TA
                                sDiscID = TALB
                            Else
                                'process the file name
                                ParseSong(titleFormat, FileNameMinusExt)
                            End If
                            'add row
                            Dim rowNew As dsMedia.MediaRow = ds_Media.Media.NewMediaRow
                            ' Each media row keeps the MediaFolderID of its source folder, along
                            ' with that folder's category and format.
                            rowNew.MFID = row.MediaFolderID
                            rowNew.Path = fs.FullName
                            rowNew.Artist = sArtist
                            rowNew.Title = sTitle
                            rowNew.DiscID = sDiscID
                            rowNew.MediaCategory = row.MediaCategory
                            rowNew.TitleFormat = titleFormat
                            ds_Media.Media.AddMediaRow(rowNew)
                            nTotalAccepted += 1
                        End If
                    End If
                Next
                ' Removes the scanned folder from the front of the queue; when no queued
                ' subfolders remain, the next media folder row starts with an empty queue.
                col.Remove(1)
            Loop While col.Count > 0
        Next
Done:
        panelProgress.Show()
        lblMessage.Text = "Cleaning Up..."
        lbl2.Text = ""
        panelProgress.Refresh()
        ' EndLoadData pairs with BeginLoadData above and is reached on both the normal and the
        ' cancelled path.
        ds_Media.Media.EndLoadData()
        lblMessage.Text = "Saving List..."
        panelProgress.Refresh()
        ' Marks the first category row as modified so the categories table carries a pending
        ' change into SaveData.
        ds_Media.MediaCategories.Rows(0).SetModified()
        SaveData()
        lblMessage.Text = "Loading Data into Grid..."
        panelProgress.Refresh()
        'update the grid
        frmMain.ugMedia.EndUpdate()
        frmMain.ShowMedia()
        panelProgress.Hide()
        'reenable main
        frmMain.Enabled = True
    End Sub
    ''' <summary>
    ''' Splits a file name at ' - ' separators according to the format, storing the parts in
    ''' sDiscID, sArtist and sTitle. A name whose separator count doesn't suit the format, or any
    ''' slicing error, falls back to the whole name as title with blank artist and disc.
    ''' </summary>
    Private Sub ParseSong(ByVal TF As modEnums.TitleFormats, ByVal FileNameMinusExt As String)
        Dim Sep As String = " - "
        Dim l As Integer
        Dim s As String = FileNameMinusExt
        'replace underscores with spaces
        s = Replace(s, "_", " ")
        Dim Dash() As Integer = New Integer(10) {}
        'get number of separators
        Dim NumOfDashes As Integer
        If InStr(s, " - ") = 0 Then
            NumOfDashes = 0
        Else
            Dim C As Integer = 0
            ' Dash(C) holds the 1-based position of the C-th separator's leading space.
            For i As Integer = 1 To Len(s) - 3
                If Mid(s, i, 3) = " - " Then
                    C = C + 1
                    Dash(C) = i
                End If
            Next
            NumOfDashes = C
        End If
        'if no seps, then title = filename
        If NumOfDashes = 0 Then
            sTitle = s
            sArtist = Blank
            sDiscID = Blank
            Exit Sub
        End If
        'go parse
        '------------------------
        'set sep length
        l = Sep.Length
        Try
            Select Case TF
                Case modEnums.TitleFormats.StandardMP3G
                    If NumOfDashes = 2 Then
                        ' Disc - Artist - Title: for 'ABC123 - Artist - Song', Dash(1) = 7 and
                        ' Dash(2) = 16. That gives disc Mid(s,1,6) = 'ABC123', artist Mid(s,10,6)
                        ' = 'Artist' and title Mid(s,19) = 'Song'.
                        sDiscID = Mid(s, 1, Dash(1) - 1)
                        sArtist = Mid(s, Dash(1) + l, Dash(2) - (Dash(1) + l))
                        sTitle = Mid(s, Dash(2) + l)
                    Else
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    End If
                Case modEnums.TitleFormats.BaltimoreMP3G
                    If NumOfDashes <> 1 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        Dim i As Integer
                        ''looking for last space
                        For i = s.Length - 1 To 2 Step -1
                            If Mid(s, i, 1) = " " Then Exit For
                        Next
                        sDiscID = Mid(s, i + 1, s.Length - i)
                        s = Mid(s, 1, i - 1)
                        i = Dash(1)
                        sTitle = Mid(s, 1, i - 1)
                        sArtist = Mid(s, i + l)
                    End If
                Case modEnums.TitleFormats.DTA
                    If NumOfDashes <> 2 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        ' DTA, ATD and TAD use the same two-separator slicing as StandardMP3G,
                        ' only assigning the three parts in a different order.
                        sDiscID = Mid(s, 1, Dash(1) - 1)
                        sTitle = Mid(s, Dash(1) + l, Dash(2) - (Dash(1) + l))
                        sArtist = Mid(s, Dash(2) + l)
                    End If
                Case modEnums.TitleFormats.ATD
                    If NumOfDashes <> 2 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        sArtist = Mid(s, 1, Dash(1) - 1)
                        sTitle = Mid(s, Dash(1) + l, Dash(2) - (Dash(1) + l))
                        sDiscID = Mid(s, Dash(2) + l)
                    End If
                Case modEnums.TitleFormats.TAD
                    If NumOfDashes <> 2 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        sTitle = Mid(s, 1, Dash(1) - 1)
                        sArtist = Mid(s, Dash(1) + l, Dash(2) - (Dash(1) + l))
                        sDiscID = Mid(s, Dash(2) + l)
                    End If
                Case modEnums.TitleFormats.AT
                    If NumOfDashes < 1 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        ' AT and TA split at the first separator only, so extra separators stay in
                        ' the second part: 'A - B - C' gives artist 'A' and title 'B - C'.
                        sArtist = Mid(s, 1, Dash(1) - 1)
                        sTitle = Mid(s, Dash(1) + l)
                        sDiscID = Blank
                    End If
                Case modEnums.TitleFormats.TA
                    If NumOfDashes < 1 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        sTitle = Mid(s, 1, Dash(1) - 1)
                        sArtist = Mid(s, Dash(1) + l)
                        sDiscID = Blank
                    End If
                Case modEnums.TitleFormats.D_AT
                    If NumOfDashes <> 1 Then
                        sTitle = s
                        sArtist = Blank
                        sDiscID = Blank
                    Else
                        Dim i As Integer
                        ' Disc Artist - Title: for 'ABC12 Artist - Song', Dash(1) = 13 gives
                        ' 'ABC12 Artist' and title 'Song'. The first space after position 1 (here
                        ' 6) then splits disc 'ABC12' from artist 'Artist'.
                        i = Dash(1)
                        sArtist = Mid(s, 1, i - 1)
                        sTitle = Mid(s, i + 3)
                        For i = 2 To sArtist.Length - 1
                            If Mid(sArtist, i, 1) = " " Then Exit For
                        Next
                        sDiscID = Mid(sArtist, 1, i - 1)
                        sArtist = Mid(sArtist, i + 1)
                    End If
                ' These cases leave the fields untouched, because ImportTitles handles TitleOnly
                ' and iTunes itself and doesn't pass them here.
                Case modEnums.TitleFormats.TitleOnly
                    'nothing to do
                Case modEnums.TitleFormats.iTunes
            End Select
        Catch ex As Exception
            ' Catches slicing failures such as a negative Mid length from a name laid out
            ' differently than the format expects.
            sTitle = s
            sArtist = Blank
            sDiscID = Blank
        End Try
    End Sub
    ''' <summary>
    ''' Reads the file's ID3 tag into TT, TA and TALB, which ImportTitles copies right after the
    ''' call.
    ''' </summary>
    Private Sub GetIDTag(ByVal FileName As String)
        Dim oTag As HundredMilesSoftware.UltraID3Lib.UltraID3
        oTag = New HundredMilesSoftware.UltraID3Lib.UltraID3
        TT = ""
        TA = ""
        TALB = ""
        ' Any read failure leaves all three values empty rather than stopping the import.
        Try
            oTag.Read(FileName)
            TT = oTag.Title
            TA = oTag.Artist
            TALB = oTag.Album
        Catch ex As Exception
            TA = ""
            TT = ""
            TALB = ""
        End Try
    End Sub

End Class
