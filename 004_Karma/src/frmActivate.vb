Friend Class frmActivate

End Class
