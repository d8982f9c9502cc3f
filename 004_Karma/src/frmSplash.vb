''' <summary>
''' Shown while the program starts; lblLoading says which step is running.
''' </summary>
Friend Class frmSplash

    ''' <summary>
    ''' Fades the window out over half a second, then closes it.
    ''' </summary>
    Friend Sub FadeAway()
        For level As Integer = 10 To 1 Step -1
            Me.Opacity = level / 10
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next
        Me.Close()
    End Sub

End Class
