Imports Xunit
Imports Karma

''' <summary>
''' Karma started once for the tests that need it, as My.Application starts it: its main window's
''' default instance is shown, which runs the whole start-up (frmMain_Load).
''' </summary>
Public Class KarmaProgram

    Public Sub New()
        Dim main As Form = Karma.My.MyProject.Forms.frmMain
        main.Show()
        Assert.True(PumpUntil(Function() Not modMain.AppIsLoading, 60000))
    End Sub

    Friend ReadOnly Property Main() As frmMain
        Get
            Return Karma.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Runs what closing the window runs, without its FormClosed, which ends the process; the
    ''' event's arguments tell whether the close was cancelled.
    ''' </summary>
    Friend Function SaveAsOnClose() As FormClosingEventArgs
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Main.GetType().GetMethod("frmMain_FormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, New Object() {Main, e})
        Return e
    End Function

End Class

<CollectionDefinition("Karma")>
Public Class KarmaCollection
    Implements ICollectionFixture(Of KarmaProgram)
End Class
