''' <summary>
''' Edits the singer table ds_Main.dtSingers through a list bound to a name-sorted DataView, copying
''' the chosen row into text boxes and writing edits back when the selection changes or OK is
''' pressed. The current row is held in SR, so ShowRecord and SaveRecord only act after SR has been
''' looked up from the list's selected value. Renames and deletions also update frmMain's rotation
''' and playlist grids so they keep matching the table. Each selected singer's song history is read
''' into dsSH, shown newest first, and written back after row deletions.
''' </summary>
Friend Class frmSingers
    ''' <summary>
    ''' Row shown in the edit fields; Nothing when no singer is selected, and then SaveRecord and
    ''' ShowRecord do nothing.
    ''' </summary>
    Private SR As dsMain.dtSingersRow
    ''' <summary>
    ''' Only current rows are shown, so rows marked Deleted drop out of the list at once.
    ''' </summary>
    Private dvSingers As New System.Data.DataView(ds_Main.dtSingers, Nothing, "Singer", DataViewRowState.CurrentRows)
    Private dvSH As DataView
    ''' <summary>
    ''' Holds the history of the selected singer only; ShowSingerHistory refills it on each
    ''' selection.
    ''' </summary>
    Friend dsSH As New dsSingerHistory

    Private Sub frmSingers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ValueMember is set before DataSource so SelectedValue yields the singer name, which
        ' FindBySinger uses as the key.
        lstSingers.ValueMember = "Singer"
        lstSingers.DisplayMember = "Singer"
        lstSingers.DataSource = dvSingers
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim NewSinger As String = InputBox("Singer Name", "New")
        ' A cancelled InputBox returns an empty string, so cancelling and entering a blank name
        ' both stop here.
        If NewSinger = "" Then Exit Sub
        If ds_Main.dtSingers.FindBySinger(NewSinger) Is Nothing Then
            ' New singers start with empty names and email and the default track-history setting.
            ds_Main.dtSingers.AdddtSingersRow(NewSinger, "", "", "", My.Settings.TrackNewSingerHistory)
        Else
            MsgBox("Singer already exists")
        End If
        ' The name is selected whether it was just added or already existed; the selection change
        ' saves the previous record and shows this one.
        lstSingers.SelectedValue = NewSinger
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim i As Integer

        If lstSingers.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Delete Singer " & lstSingers.SelectedValue.ToString & "?", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then

            'remove from rotation
            If frmMain.ugRotation.Rows.Count > 0 Then
                ' Rows for this singer are selected and all others deselected, so
                ' DeleteSelectedSingersFromRotation removes only this singer's entries.
                For i = 0 To frmMain.ugRotation.Rows.Count - 1
                    If frmMain.ugRotation.Rows(i).Cells("Singer").Value = lstSingers.SelectedValue Then
                        frmMain.ugRotation.Rows(i).Selected = True
                    Else
                        frmMain.ugRotation.Rows(i).Selected = False
                    End If
                Next
            End If
            If frmMain.ugRotation.Selected.Rows.Count > 0 Then
                frmMain.DeleteSelectedSingersFromRotation()
            End If

            'remove from singer history
            DeleteSingerHistory(SR.ID)

            'remove from singers
            SR = Nothing
            ' SR was cleared first so that a selection change raised while the list updates has no
            ' row to save the text boxes into.
            ds_Main.dtSingers.Rows.Remove(ds_Main.dtSingers.FindBySinger(lstSingers.SelectedValue))
            ClearRecord()
            ' After removal the first remaining singer is selected, and SR and the fields are
            ' loaded explicitly instead of relying on the change event.
            If lstSingers.Items.Count > 0 Then
                lstSingers.SelectedIndex = 0
                SR = ds_Main.dtSingers.FindBySinger(lstSingers.SelectedValue)
                ShowRecord()
            End If
        End If
    End Sub

    Private Sub cmdDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAll.Click
        If lstSingers.Items.Count = 0 Then MsgBox("Nothing to Delete", MsgBoxStyle.Information) : Exit Sub
        If MsgBox("Delete All Singers?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbNo Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        frmMain.ClearShow(False)
        ClearRecord()

        'remove from singers
        lstSingers.DataSource = Nothing
        ' The list is unbound while every row is deleted and rebound to a new view at the end.
        dvSingers = Nothing
        Application.DoEvents()
        ' Select() returns an array, so deleting rows does not disturb the collection being looped
        ' over.
        For Each r As dsMain.dtSingersRow In ds_Main.dtSingers.Select()
            r.Delete()
        Next
        Application.DoEvents()
        SaveData()

        'delete singer history files
        Dim di As New System.IO.DirectoryInfo(DataSingerHistoryFolderPath)
        ' Every file in the history folder is removed; a file that fails to delete is skipped so
        ' the rest still go.
        For Each sysinfo As System.IO.FileSystemInfo In di.GetFileSystemInfos
            Dim fi As System.IO.FileInfo = TryCast(sysinfo, System.IO.FileInfo)
            ' TryCast gives Nothing for subfolders, so this test is false for them and they are
            ' left alone.
            If TypeOf (fi) Is System.IO.FileInfo Then
                Try
                    fi.Delete()
                Catch ex As Exception
                    'do nothing, move on
                End Try
            End If
        Next

        dvSingers = New System.Data.DataView(ds_Main.dtSingers, Nothing, "Singer", DataViewRowState.CurrentRows)
        lstSingers.DataSource = dvSingers
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdCopyEmailsToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyEmailsToClipboard.Click
        Dim NumEmails As Integer
        Dim Emails As String = ""
        NumEmails = 0
        Dim idx As Integer
        ' Non-empty addresses are joined with "; ", so two singers with x and y give "x; y; ",
        ' trailing separator included.
        For idx = 0 To ds_Main.dtSingers.Rows.Count - 1
            If Not IsDBNull(ds_Main.dtSingers.Rows(idx).Item("Email")) Then
                If ds_Main.dtSingers.Rows(idx).Item("Email").ToString.Length > 0 Then
                    Emails = Emails & ds_Main.dtSingers.Rows(idx).Item("Email").ToString & "; "
                    NumEmails = NumEmails + 1
                End If
            End If
        Next
        If NumEmails > 0 Then
            Clipboard.SetDataObject(Emails)
            MsgBox(NumEmails.ToString & " email addresses successfully copied to the clipboard.", MsgBoxStyle.Information, "Copy Complete")
        Else
            MsgBox("No email addresses found.", MsgBoxStyle.Critical, "Copy Aborted")
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The shown record is copied into its row before SaveData so the last edits are written
        ' out.
        SaveRecord()
        SaveData()
        Application.DoEvents()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing here calls neither SaveRecord nor SaveData, so edits still in the text boxes are not
    ''' copied to the row.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'close form
        Me.Close()
    End Sub

    Private Sub frmSingers_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                cmdCancel_Click(Nothing, Nothing)
            Case Keys.F1, Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6, Keys.F7, Keys.F8, Keys.F9, Keys.F10, Keys.F11, Keys.F12, Keys.Pause
                'send key down event to main form
                frmMain.frmMain_KeyDown(sender, e)
                ' Function keys and Pause are handled by the main form and kept from reaching the
                ' focused control.
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub cbTrackHistory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTrackHistory.CheckedChanged
        If cbTrackHistory.Checked Then
            ugSingerHistory.Visible = True
            lblSingerHistory.Visible = True
            cmdClearSingerHistory.Visible = True
        Else
            ugSingerHistory.Visible = False
            lblSingerHistory.Visible = False
            cmdClearSingerHistory.Visible = False
        End If
    End Sub

    Private Sub lstSingers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSingers.SelectedIndexChanged
        ' The edits are saved before SR moves, so they go to the previously shown singer's row.
        SaveRecord()
        SR = ds_Main.dtSingers.FindBySinger(lstSingers.SelectedValue)
        ShowRecord()
    End Sub

    Private Sub ShowRecord()
        If SR Is Nothing Then Exit Sub

        txtName.Text = SR.Singer
        txtFirstName.Text = SR.FirstName
        txtLastName.Text = SR.LastName
        txtEmail.Text = SR.Email
        ' Setting Checked may raise CheckedChanged, which sets the same visibility as the block
        ' below.
        cbTrackHistory.Checked = SR.TrackHistory
        If cbTrackHistory.Checked Then
            ugSingerHistory.Visible = True
            lblSingerHistory.Visible = True
            cmdClearSingerHistory.Visible = True
        Else
            ugSingerHistory.Visible = False
            lblSingerHistory.Visible = False
            cmdClearSingerHistory.Visible = False
        End If
        ShowSingerHistory(SR.ID)
    End Sub

    Private Sub SaveRecord()
        If SR Is Nothing Then Exit Sub
        ' A blank name skips the whole save, including first name, last name, email and tracking.
        If txtName.Text = "" Then Exit Sub
        ' On a rename, the loop stops at the first rotation row with the old name; playlist rows
        ' are renamed only when such a rotation row exists.
        If SR.Singer <> txtName.Text Then
            'update rotation with new Singer name
            If frmMain.ugRotation.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To frmMain.ugRotation.Rows.Count - 1
                    If frmMain.ugRotation.Rows(i).Cells("Singer").Value = SR.Singer Then
                        frmMain.ugRotation.Rows(i).Cells("Singer").Value = txtName.Text
                        'update playlist with new singer name
                        If frmMain.ugPlaylist.Rows.Count > 0 Then
                            Dim j As Integer
                            For j = 0 To frmMain.ugPlaylist.Rows.Count - 1
                                If frmMain.ugPlaylist.Rows(j).Cells("Singer").Value = SR.Singer Then
                                    frmMain.ugPlaylist.Rows(j).Cells("Singer").Value = txtName.Text
                                End If
                            Next
                        End If
                        Exit For
                    End If
                Next
            End If
            ' The key is changed only after the grids, since their loops compare against the old
            ' SR.Singer.
            SR.Singer = txtName.Text
        End If

        ' Each field is assigned only when it differs, so an unchanged row is not written.
        If SR.FirstName <> txtFirstName.Text Then
            SR.FirstName = txtFirstName.Text
        End If

        If SR.LastName <> txtLastName.Text Then
            SR.LastName = txtLastName.Text
        End If

        If SR.Email <> txtEmail.Text Then
            SR.Email = txtEmail.Text
        End If

        If SR.TrackHistory <> cbTrackHistory.Checked Then
            SR.TrackHistory = cbTrackHistory.Checked
        End If

    End Sub

    Private Sub ClearRecord()
        txtName.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtEmail.Text = ""
        ' The checkbox falls back to the default used for new singers.
        cbTrackHistory.Checked = My.Settings.TrackNewSingerHistory
    End Sub

    Private Sub ugSingerHistory_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugSingerHistory.MouseEnter
        ' Focusing the grid on hover lets the Delete key reach its KeyDown handler.
        ugSingerHistory.Focus()
    End Sub

    Private Sub ugSingerHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugSingerHistory.KeyDown
        If (ugSingerHistory.Selected.Rows.Count = 0) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                ' Only the first selected history row is deleted, then the whole of dsSH is saved
                ' under the current singer's ID.
                ugSingerHistory.Selected.Rows(0).Delete(False)
                SaveSingerHistory(SR.ID, dsSH)
        End Select
    End Sub

    Private Sub ShowSingerHistory(ByVal SingerID As Integer)
        ' Nothing is loaded when the list has no selection, as after Delete All empties it.
        If lstSingers.SelectedItems.Count = 0 Then Exit Sub
        ReadSingerHistory(SingerID, dsSH)
        ' DateTimeSang DESC lists the most recent songs first.
        dvSH = New DataView(dsSH.dtSingerHistory, "", "DateTimeSang DESC", DataViewRowState.CurrentRows)
        ugSingerHistory.DataSource = dvSH
        ugSingerHistory.DisplayLayout.Bands(0).Columns("DateTimeSang").Format = "MM/d/yy hh:mm tt"
        ugSingerHistory.DisplayLayout.Bands(0).Columns("Path").Hidden = True
        ugSingerHistory.DataBind()
    End Sub

    Private Sub cmdClearSingerHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearSingerHistory.Click
        ' A deleted or detached row is skipped before its ID is read for the history calls.
        If SR Is Nothing OrElse SR.RowState = DataRowState.Deleted OrElse SR.RowState = DataRowState.Detached Then Exit Sub
        DeleteSingerHistory(SR.ID)
        ShowSingerHistory(SR.ID)
    End Sub
End Class
