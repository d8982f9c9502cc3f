''' <summary>
''' Shows the playlist entry in SelectedSong, the selected row of the playlist, and saves what the
''' user changes of it (singer, pitch, tempo, AutoPlay, start and end points) to that row and the
''' show data.
''' </summary>
Friend Class frmPlaylistObject

    Private entry As Infragistics.Win.UltraWinGrid.UltraGridRow

    Private Sub frmPlaylistObject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        entry = frmMain.ugPlaylist.Selected.Rows(0)
        frmMediaObject.ShowSong(Me, SelectedSong)
        chkAutoPlay.Checked = SelectedSong.AutoPlay
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        entry.Cells("Singer").Value = cbSinger.Text
        entry.Cells("Pitch").Value = CSng(frmMediaObject.TypedNumber(nudPitch))
        entry.Cells("Tempo").Value = CSng(frmMediaObject.TypedNumber(nudTempo))
        entry.Cells("AP").Value = chkAutoPlay.Checked
        entry.Cells("StartPoint").Value = CDbl(frmMediaObject.TypedNumber(nudStartPoint))
        entry.Cells("EndPoint").Value = CDbl(frmMediaObject.TypedNumber(nudEndPoint))
        ' A new singer changes the singers' song counts.
        If cbSinger.Text <> SelectedSong.Singer Then frmMain.ReCalcSingerSongQuantities()
        SaveShowData()
        Me.Close()
    End Sub

    ''' <summary>Closes without saving; PlayNextSong calls it with Nothing.</summary>
    Friend Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmPlaylistObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        frmMediaObject.SongDialogKeyDown(Me, sender, e)
    End Sub

End Class
