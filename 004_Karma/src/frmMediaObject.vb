''' <summary>
''' Shows the song in SelectedSong and queues it, for a singer of the rotation or with no singer,
''' with its pitch, tempo and start and end points. Cancel queues nothing.
''' </summary>
Friend Class frmMediaObject

    Private Sub frmMediaObject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowSong(Me, SelectedSong)
    End Sub

    Private Sub frmMediaObject_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'resume frmMain jobs
        frmMain.JobPause(False)
    End Sub

    ''' <summary>
    ''' Fills a song dialog (this one or frmPlaylistObject) from a song: skin, captions, the
    ''' rotation's singers with the song's own selected, and the numbers.
    ''' </summary>
    Friend Shared Sub ShowSong(ByVal dialog As Form, ByVal song As SongStructure)
        dialog.BackColor = My.Settings.skinFormBackColor
        dialog.ForeColor = My.Settings.skinLabelForeColor
        With DirectCast(dialog.Controls, Control.ControlCollection)
            .Item("lblTitle").ForeColor = My.Settings.skinPlaylistRowForeColor
            .Item("lblArtist").ForeColor = My.Settings.skinValueForeColor
            .Item("lblDiscID").ForeColor = My.Settings.skinValueForeColor
            .Item("lblTitle").Text = song.Title
            .Item("lblArtist").Text = song.Artist
            .Item("lblDiscID").Text = song.DiscID

            ' The singers in rotation order, after an empty entry for a song with no singer.
            Dim singers As ComboBox = DirectCast(.Item("cbSinger"), ComboBox)
            singers.Items.Clear()
            singers.Items.Add("")
            For Each singer As DataRowView In New DataView(ds_Show.dtRotation, "", "Place", DataViewRowState.CurrentRows)
                singers.Items.Add(singer("Singer"))
            Next
            singers.SelectedIndex = Math.Max(0, singers.Items.IndexOf(If(song.Singer, "")))

            SetNumber(DirectCast(.Item("nudPitch"), NumericUpDown), song.Pitch)
            SetNumber(DirectCast(.Item("nudTempo"), NumericUpDown), song.Tempo)
            SetNumber(DirectCast(.Item("nudStartPoint"), NumericUpDown), song.StartPoint)
            SetNumber(DirectCast(.Item("nudEndPoint"), NumericUpDown), song.EndPoint)
        End With
    End Sub

    Private Shared Sub SetNumber(ByVal box As NumericUpDown, ByVal value As Double)
        box.Value = Math.Max(box.Minimum, Math.Min(box.Maximum, CDec(value)))
        ' Mono's box can still show text typed before that it never took: the value is shown anew.
        box.Text = box.Value.ToString("F" & box.DecimalPlaces)
    End Sub

    ''' <summary>
    ''' The number typed into a box, within its range: Mono's box may not have taken typed text
    ''' into its Value yet.
    ''' </summary>
    Friend Shared Function TypedNumber(ByVal box As NumericUpDown) As Decimal
        Dim typed As Decimal
        If Decimal.TryParse(box.Text, typed) Then SetNumber(box, typed)
        Return box.Value
    End Function

    ''' <summary>Esc closes; Pause and F1-F12 go to the main window.</summary>
    Friend Shared Sub SongDialogKeyDown(ByVal dialog As Form, ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            dialog.Close()
        ElseIf e.KeyCode = Keys.Pause Or e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            frmMain.frmMain_KeyDown(sender, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' AddToPlaylist keeps the trial limit and places the song.
        frmMain.AddToPlaylist(SelectedSong.Path, SelectedSong.Title, SelectedSong.Artist, SelectedSong.DiscID, _
                              CSng(TypedNumber(nudPitch)), CSng(TypedNumber(nudTempo)), CDbl(TypedNumber(nudStartPoint)), CDbl(TypedNumber(nudEndPoint)), cbSinger.Text)
        ' A singer's song takes its place in the singers' turn order.
        If cbSinger.Text <> "" Then frmMain.UpdatePlaylistFromRotationChange()
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmMediaObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        SongDialogKeyDown(Me, sender, e)
    End Sub

End Class
