Friend Class frmPlaylistObject

    Friend Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
