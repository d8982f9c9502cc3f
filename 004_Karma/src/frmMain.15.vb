' Keeps the playlist grid and the singer rotation grid in step, and mirrors both onto captions,
' singer history and the second video form. The rotation's "UpNext" cell is the shared marker:
' FindNextUp, MarkSingerAsNext and AdvanceNextUpToNextSinger set it, and
' UpdatePlaylistFromRotationChange and ShowNextSingers read it. MarkSingerAsNext goes on to
' re-deal the playlist's singer slots in rotation order, and that ends by refreshing the playlist
' and the next-singers display. Bulk grid edits are wrapped by switching UpdateMode to
' OnCellChangeOrLostFocus, writing, calling UpdateData and restoring OnRowChange.
Imports Un4seen.Bass

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the Place column as 1-based grid order, so three rows get 1, 2 and 3, whatever
    ''' values they held before.
    ''' </summary>
    Friend Sub ReCalcPlayListPlaces()
        Dim I As Integer

        If ugPlaylist.Rows.Count = 0 Then
            ShowPlaylist()
            Exit Sub
        End If
        ' Commits any pending edit before the update mode changes, so the renumbering starts from
        ' committed rows.
        ugPlaylist.UpdateData()
        ugPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus

        For I = 0 To ugPlaylist.Rows.Count - 1
            ugPlaylist.Rows(I).Cells("Place").Value = I + 1
        Next I
        ugPlaylist.UpdateData()

        ugPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange
        ShowPlaylist()
        Exit Sub
    End Sub

    ''' <summary>
    ''' A row's length is EndPoint minus StartPoint, or Time minus StartPoint when EndPoint is 0.
    ''' For example, Time 200, StartPoint 10 and EndPoint 0 give 190. Rows with a singer add to the
    ''' first total, and every row adds to the second.
    ''' </summary>
    Friend Sub UpdatePlaylistTimeTotals()
        Dim TotalingSingersOnly As Double
        Dim TotalTimePlayed As Double
        Dim TotalTimePending As Double
        Dim iTotalingSingersOnly As Integer
        Dim sTotalTimePlayed As String
        Dim sTotalTimePending As String
        Dim I As Integer

        ' In remote mode only the row count is shown, and no times are summed.
        If RemoteMode = modEnums.RemoteModes.Remote Then
            ulPlaylistPanel.Text = "Playlist (" & ugPlaylist.Rows.Count.ToString & ")"
            Exit Sub
        End If

        TotalTimePending = 0
        TotalingSingersOnly = 0
        iTotalingSingersOnly = 0
        TotalTimePlayed = 0
        If ugPlaylist.Rows.Count > 0 Then
            For I = 0 To ugPlaylist.Rows.Count - 1
                ' A DBNull singer converts to an empty string here, so that row counts only toward
                ' the total of all rows.
                If ugPlaylist.Rows(I).Cells("Singer").Value.ToString.Length > 0 Then
                    iTotalingSingersOnly = iTotalingSingersOnly + 1
                    If ugPlaylist.Rows(I).Cells("EndPoint").Value = 0 Then
                        TotalingSingersOnly = TotalingSingersOnly + (ugPlaylist.Rows(I).Cells("Time").Value - ugPlaylist.Rows(I).Cells("StartPoint").Value)
                    Else
                        TotalingSingersOnly = TotalingSingersOnly + (ugPlaylist.Rows(I).Cells("EndPoint").Value - ugPlaylist.Rows(I).Cells("StartPoint").Value)
                    End If
                End If
                If ugPlaylist.Rows(I).Cells("EndPoint").Value = 0 Then
                    TotalTimePending = TotalTimePending + (ugPlaylist.Rows(I).Cells("Time").Value - ugPlaylist.Rows(I).Cells("StartPoint").Value)
                Else
                    TotalTimePending = TotalTimePending + (ugPlaylist.Rows(I).Cells("EndPoint").Value - ugPlaylist.Rows(I).Cells("StartPoint").Value)
                End If
            Next I
        End If

        sTotalTimePlayed = Utils.FixTimespan(TotalingSingersOnly, "HHMMSS")
        sTotalTimePending = Utils.FixTimespan(TotalTimePending, "HHMMSS")

        ' The caption reads singer rows / dvPlayList rows, then singer time / time of all rows,
        ' each time formatted by Utils.FixTimespan.
        ulPlaylistPanel.Text = "Playlist (" & iTotalingSingersOnly.ToString & "/" & dvPlayList.Count.ToString & ")  " & sTotalTimePlayed & " / " & sTotalTimePending

    End Sub

    ''' <summary>
    ''' Chooses the up-next singer in this order: the first rotation row already flagged, then the
    ''' first singer found in playlist order, then the first rotation row. Every path goes through
    ''' MarkSingerAsNext, so the playlist is reordered as well.
    ''' </summary>
    Friend Sub FindNextUp()
        If ugRotation.Rows.Count = 0 Then Exit Sub
        Dim RotationSinger As String = ""
        Dim I As Integer

        For I = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(I).Cells("UpNext").Value = True Then
                RotationSinger = ugRotation.Rows(I).Cells("Singer").Value
                Exit For
            End If
        Next I

        If RotationSinger <> "" Then
            MarkSingerAsNext(RotationSinger)
        Else
            RotationSinger = ""
            If ugPlaylist.Rows.Count > 0 Then
                For I = 0 To ugPlaylist.Rows.Count - 1
                    If ugPlaylist.Rows(I).Cells("Singer").Value <> "" Then
                        RotationSinger = ugPlaylist.Rows(I).Cells("Singer").Value
                        Exit For
                    End If
                Next I
                If RotationSinger <> "" Then
                    MarkSingerAsNext(RotationSinger)
                Else
                    MarkFirstSingerAsNext()
                End If
            Else
                MarkFirstSingerAsNext()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads row 0, so the rotation must have at least one row; FindNextUp only calls this after
    ''' checking that.
    ''' </summary>
    Friend Sub MarkFirstSingerAsNext()
        MarkSingerAsNext(ugRotation.Rows(0).Cells("Singer").Value)
    End Sub

    ''' <summary>
    ''' Show data is saved before the flags change. Every rotation row whose Singer equals the
    ''' argument is flagged and all others are cleared. If the name is not in the rotation, no row
    ''' stays flagged, and the reorder that follows leaves the playlist order alone.
    ''' </summary>
    Friend Sub MarkSingerAsNext(ByVal Singer As String)
        SaveShowData()

        Dim I As Integer

        For I = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(I).Cells("Singer").Value = Singer Then
                ugRotation.Rows(I).Cells("UpNext").Value = True
                ugRotation.Rows(I).Cells("Status").Value = "Up Next"
            Else
                ugRotation.Rows(I).Cells("UpNext").Value = False
                ugRotation.Rows(I).Cells("Status").Value = ""
            End If
        Next
        UpdatePlaylistFromRotationChange()
    End Sub

    ''' <summary>
    ''' Moves the flag to the rotation row after the current song's singer, wrapping from the last
    ''' row to the first. With rotation A, B, C and C singing, A becomes up next. The playlist is
    ''' not reordered here; the change is only saved.
    ''' </summary>
    Friend Sub AdvanceNextUpToNextSinger()

        If ugRotation.Rows.Count < 2 Then Exit Sub
        If IsDBNull(CurrentSong.Singer) Then Exit Sub
        If CurrentSong.Singer = "" Then Exit Sub

        Dim I As Integer
        Dim RotationSinger As String = ""

        ' Cell-change mode commits each flag write as it is made, and the mode is restored after
        ' UpdateData below.
        ugRotation.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus

        For I = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(I).Cells("UpNext").Value = True Then
                ugRotation.Rows(I).Cells("UpNext").Value = False
                ugRotation.Rows(I).Cells("Status").Value = ""
            End If
        Next

        ' The loop does not stop at a match, so a singer listed twice flags the row after each
        ' entry. A singer missing from the rotation leaves every row unflagged.
        For I = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(I).Cells("Singer").Value = CurrentSong.Singer Then
                If I = ugRotation.Rows.Count - 1 Then
                    ugRotation.Rows(0).Cells("UpNext").Value = True
                    ugRotation.Rows(0).Cells("Status").Value = "Up Next"
                Else
                    ugRotation.Rows(I + 1).Cells("UpNext").Value = True
                    ugRotation.Rows(I + 1).Cells("Status").Value = "Up Next"
                End If
            End If
        Next

        ugRotation.UpdateData()
        ugRotation.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange

        SaveShowData()
    End Sub

    ''' <summary>
    ''' Singer slots keep their grid positions, but their songs are re-dealt by walking the rotation
    ''' from the up-next singer. Each visit takes that singer's first remaining song in playlist
    ''' order. Rows without a singer are copied unchanged.
    ''' </summary>
    Friend Sub UpdatePlaylistFromRotationChange()
        If ugPlaylist.Rows.Count = 0 Then
            ShowNextSingers()
            Exit Sub
        End If

        Dim dtNewPlaylist As dsShow.dtPlayListDataTable
        Dim I As Integer
        Dim iNextPosition As Integer
        Dim iDataRowNo As Integer
        Dim iSingerRow() As Integer
        Dim CurrentLocation As Integer
        Dim sPath As String
        Dim J As Integer
        Dim K As Integer
        Dim iRotationsUpdated As Integer
        Dim iMissedVisits As Integer

        ' Holds a 1-based rotation index, and 0 means no row is flagged.
        iNextPosition = 0
        For I = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(I).Cells("UpNext").Value = True Then
                iNextPosition = I + 1
                Exit For
            End If
        Next I

        dtNewPlaylist = New dsShow.dtPlayListDataTable
        CurrentLocation = 0
        iDataRowNo = 0
        sPath = ""
        ' Singer rows are first copied with an empty singer and path, as slots to be filled.
        ' iSingerRow(n) records the grid index of the nth slot, and element 0 is never used.
        For J = 0 To ugPlaylist.Rows.Count - 1
            If ugPlaylist.Rows(J).Cells("Singer").Value <> "" Then
                sPath = ""
                iDataRowNo = iDataRowNo + 1
                ReDim Preserve iSingerRow(iDataRowNo)
                iSingerRow(iDataRowNo) = J
            Else
                sPath = ugPlaylist.Rows(J).Cells("Path").Value
            End If
            dtNewPlaylist.AdddtPlayListRow((J + 1), _
                                           "", _
                                           sPath, _
                                           ugPlaylist.Rows(J).Cells("Title").Value, _
                                           ugPlaylist.Rows(J).Cells("Artist").Value, _
                                           ugPlaylist.Rows(J).Cells("DiscID").Value, _
                                           ugPlaylist.Rows(J).Cells("Time").Value, _
                                           ugPlaylist.Rows(J).Cells("TimeMS").Value, _
                                           ugPlaylist.Rows(J).Cells("AP").Value, _
                                           ugPlaylist.Rows(J).Cells("Pitch").Value, _
                                           ugPlaylist.Rows(J).Cells("Tempo").Value, _
                                           ugPlaylist.Rows(J).Cells("StartPoint").Value, _
                                           ugPlaylist.Rows(J).Cells("EndPoint").Value)
        Next J

        ' With no singer rows, or no rotation row marked up next, there is nothing to reorder, so
        ' the rebuilt table is thrown away and the grid stays as it is.
        If iDataRowNo = 0 Or iNextPosition = 0 Then
            ShowNextSingers()
            Exit Sub
        End If

        ' Example: playlist A1, (no singer), B1, A2 with rotation A, B and B up next. B1 fills
        ' slot 0 and A1 fills slot 2. The next visit to B finds nothing, then A2 fills slot 3,
        ' giving B1, (none), A1, A2.
        I = iNextPosition
        iRotationsUpdated = 0
        iMissedVisits = 0

        If I > 0 Then
            ' The loop runs until every slot is filled. Each match consumes one singer row, and
            ' the fallback below guarantees that a match follows once a full pass of the rotation
            ' finds nothing.
            Do While iRotationsUpdated < iDataRowNo
                iMissedVisits = iMissedVisits + 1
                ' After a full pass of the rotation with no match, the next remaining song of a
                ' singer not in the rotation takes the next free slot.
                For K = 0 To ugPlaylist.Rows.Count - 1
                    If ugPlaylist.Rows(K).Cells("Singer").Value = ugRotation.Rows(I - 1).Cells("Singer").Value _
                            Or (iMissedVisits > ugRotation.Rows.Count And ugPlaylist.Rows(K).Cells("Singer").Value <> "") Then
                        iMissedVisits = 0
                        iRotationsUpdated = iRotationsUpdated + 1
                        ' Place is set to the slot's grid index plus 1, so positions stay 1-based.
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Place") = iSingerRow(iRotationsUpdated) + 1
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Singer") = ugPlaylist.Rows(K).Cells("Singer").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Path") = ugPlaylist.Rows(K).Cells("Path").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Title") = ugPlaylist.Rows(K).Cells("Title").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Artist") = ugPlaylist.Rows(K).Cells("Artist").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("DiscID") = ugPlaylist.Rows(K).Cells("DiscID").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Time") = ugPlaylist.Rows(K).Cells("Time").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("TimeMS") = ugPlaylist.Rows(K).Cells("TimeMS").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("AP") = ugPlaylist.Rows(K).Cells("AP").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Pitch") = ugPlaylist.Rows(K).Cells("Pitch").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("Tempo") = ugPlaylist.Rows(K).Cells("Tempo").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("StartPoint") = ugPlaylist.Rows(K).Cells("StartPoint").Value
                        dtNewPlaylist.Rows(iSingerRow(iRotationsUpdated))("EndPoint") = ugPlaylist.Rows(K).Cells("EndPoint").Value

                        ' Blanking the consumed row stops it from matching again. The grid is
                        ' overwritten from dtNewPlaylist afterwards anyway.
                        ugPlaylist.Rows(K).Cells("Singer").Value = ""

                        Exit For
                    End If
                Next K

                If I = ugRotation.Rows.Count Then
                    I = 1
                Else
                    I = I + 1
                End If
            Loop
        End If

        ugPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus

        For J = 0 To ugPlaylist.Rows.Count - 1
            For K = 0 To ugPlaylist.Rows(J).Cells.Count - 1
                ' Values are copied by column index, so the grid's columns must be in the same
                ' order as dtPlayList's columns.
                ugPlaylist.Rows(J).Cells(K).Value = dtNewPlaylist.Rows(J)(K)
            Next K
        Next J
        ugPlaylist.UpdateData()
        ugPlaylist.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange
        ShowPlaylist()
        ShowNextSingers()
    End Sub

    ''' <summary>
    ''' The history is read, changed and saved as a whole, and only for a singer found in dtSingers
    ''' with TrackHistory on. A song counts as already sung when Title, Artist and DiscID all match.
    ''' Then Count rises and the time and playback settings are refreshed; otherwise a new row is
    ''' added with Count 1.
    ''' </summary>
    Friend Sub SaveCurrentSongToSingerHistory()
        If CurrentSong.Singer = "" Then Exit Sub

        Dim drSinger As dsMain.dtSingersRow
        Dim dsSingerHistory As dsSingerHistory
        Dim Found As Boolean
        Dim I As Integer

        drSinger = ds_Main.dtSingers.FindBySinger(CurrentSong.Singer)

        If drSinger Is Nothing Then Exit Sub

        If drSinger.TrackHistory = False Then
            Exit Sub
        End If

        dsSingerHistory = New dsSingerHistory
        ReadSingerHistory(drSinger.ID, dsSingerHistory)

        Found = False

        For I = 0 To dsSingerHistory.dtSingerHistory.Rows.Count - 1
            If dsSingerHistory.dtSingerHistory.Rows(I).Item("Title") = CurrentSong.Title _
                    And dsSingerHistory.dtSingerHistory.Rows(I).Item("Artist") = CurrentSong.Artist _
                    And dsSingerHistory.dtSingerHistory.Rows(I).Item("DiscID") = CurrentSong.DiscID Then
                Found = True
                dsSingerHistory.dtSingerHistory.Rows(I).Item("Count") += 1
                dsSingerHistory.dtSingerHistory.Rows(I).Item("DateTimeSang") = Now()
                dsSingerHistory.dtSingerHistory.Rows(I).Item("Path") = CurrentSong.Path
                dsSingerHistory.dtSingerHistory.Rows(I).Item("Tempo") = CurrentSong.Tempo
                dsSingerHistory.dtSingerHistory.Rows(I).Item("Pitch") = CurrentSong.Pitch
                dsSingerHistory.dtSingerHistory.Rows(I).Item("StartPoint") = CurrentSong.StartPoint
                dsSingerHistory.dtSingerHistory.Rows(I).Item("EndPoint") = CurrentSong.EndPoint
                Exit For
            End If
        Next

        If Found = False Then
            dsSingerHistory.dtSingerHistory.AdddtSingerHistoryRow(1, Now(), CurrentSong.Title, CurrentSong.Artist, CurrentSong.DiscID, CurrentSong.Pitch, CurrentSong.Path, CurrentSong.Tempo, CurrentSong.StartPoint, CurrentSong.EndPoint)
        End If

        SaveSingerHistory(drSinger.ID, dsSingerHistory)

    End Sub

    ''' <summary>
    ''' Undoes the latest sing by taking the history row with the newest DateTimeSang. A Count of 1
    ''' deletes that row, and a higher Count is only lowered, with its DateTimeSang unchanged. The
    ''' sorted view reads its first row, so the history must hold at least one row.
    ''' </summary>
    Friend Sub RemoveLastSingerHistoryRecordFromCurrentSinger()
        If CurrentSong.Singer = "" Then Exit Sub

        Dim drSinger As dsMain.dtSingersRow
        Dim dsSingerHistory As dsSingerHistory
        Dim dvSortSingerHistory As DataView

        drSinger = ds_Main.dtSingers.FindBySinger(CurrentSong.Singer)

        If drSinger Is Nothing Then Exit Sub

        If drSinger.TrackHistory = False Then
            Exit Sub
        End If

        dsSingerHistory = New dsSingerHistory
        ReadSingerHistory(drSinger.ID, dsSingerHistory)

        dvSortSingerHistory = New DataView(dsSingerHistory.dtSingerHistory, "", "DateTimeSang DESC", DataViewRowState.CurrentRows)
        If dvSortSingerHistory(0).Item("Count") < 2 Then
            ' Deleting through the view marks the row in dtSingerHistory as deleted.
            dvSortSingerHistory.Delete(0)
        Else
            dvSortSingerHistory(0).Item("Count") -= 1
        End If

        SaveSingerHistory(drSinger.ID, dsSingerHistory)
    End Sub

    ''' <summary>
    ''' The scroller list is refreshed first, even when the next-singers panel is off or hidden.
    ''' </summary>
    Friend Sub ShowNextSingers()
        If My.Settings.ScrollerON = True Then
            AssemblyScrollerRotationList()
        End If

        ' Either setting being off hides the panel on frmVideo2 before any rotation rows are read.
        If My.Settings.ShowNextSingers = False Or My.Settings.LyricMonitor2_ON = False Then
            frmVideo2.tlpanelNextSingers.Visible = False
            Exit Sub
        End If

        Dim I As Integer
        Dim CurrentPlace As Integer
        Dim TotalSingers As Integer

        TotalSingers = ugRotation.Rows.Count
        If TotalSingers = 0 Then
            HideNextSingers()
            Exit Sub
        End If

        ' If no row is flagged, the list starts at row 0.
        CurrentPlace = 0
        For I = 0 To ugRotation.Rows.Count - 1
            If ugRotation.Rows(I).Cells("UpNext").Value = True Then
                CurrentPlace = I
                Exit For
            End If
        Next I

        ' The labels fill from the up-next row and wrap at the end. With five rows and row 3 up
        ' next, they show rows 3, 4, 0 and 1. With fewer than four singers, the unused label pairs
        ' are blanked.
        frmVideo2.lblSinger1.Text = ugRotation.Rows(CurrentPlace).Cells("Singer").Value
        frmVideo2.lblSong1.Text = SingersNextSong(ugRotation.Rows(CurrentPlace).Cells("Singer").Value)
        If TotalSingers < 2 Then
            frmVideo2.lblSinger2.Text = ""
            frmVideo2.lblSong2.Text = ""
        Else
            CurrentPlace += 1
            If CurrentPlace = ugRotation.Rows.Count() Then CurrentPlace = 0
            frmVideo2.lblSinger2.Text = ugRotation.Rows(CurrentPlace).Cells("Singer").Value
            frmVideo2.lblSong2.Text = SingersNextSong(ugRotation.Rows(CurrentPlace).Cells("Singer").Value)
        End If

        If TotalSingers < 3 Then
            frmVideo2.lblSinger3.Text = ""
            frmVideo2.lblSong3.Text = ""
        Else
            CurrentPlace += 1
            If CurrentPlace = ugRotation.Rows.Count() Then CurrentPlace = 0
            frmVideo2.lblSinger3.Text = ugRotation.Rows(CurrentPlace).Cells("Singer").Value
            frmVideo2.lblSong3.Text = SingersNextSong(ugRotation.Rows(CurrentPlace).Cells("Singer").Value)
        End If

        If TotalSingers < 4 Then
            frmVideo2.lblSinger4.Text = ""
            frmVideo2.lblSong4.Text = ""
        Else
            CurrentPlace += 1
            If CurrentPlace = ugRotation.Rows.Count() Then CurrentPlace = 0
            frmVideo2.lblSinger4.Text = ugRotation.Rows(CurrentPlace).Cells("Singer").Value
            frmVideo2.lblSong4.Text = SingersNextSong(ugRotation.Rows(CurrentPlace).Cells("Singer").Value)
        End If
        ' Runs after all four label pairs are set.
        frmVideo2.ShowNextSingers()
    End Sub
End Class
