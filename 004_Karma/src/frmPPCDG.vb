''' <summary>
''' Declares an empty Friend form class; this file adds no members.
''' </summary>
Friend Class frmPPCDG

End Class
