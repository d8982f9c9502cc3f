Friend Class frmMediaObject

End Class
