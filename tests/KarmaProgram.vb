Imports Xunit
Imports Karma

''' <summary>
''' Karma started once for the tests that need it, as My.Application starts it: its main window's
''' default instance is shown, which runs the whole start-up (frmMain_Load).
''' </summary>
Public Class KarmaProgram
    Implements IDisposable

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

    ''' <summary>Runs what closing the window runs, without its FormClosed, which ends the process.</summary>
    Friend Sub SaveAsOnClose()
        Main.GetType().GetMethod("frmMain_FormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(Main, New Object() {Main, New FormClosingEventArgs(CloseReason.UserClosing, False)})
    End Sub

    ''' <summary>Forms that run on threads of their own (the LR meter's and the marquee's, except under Mono) are closed.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each other As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If other.InvokeRequired Then other.Invoke(Sub() other.Close())
        Next
    End Sub

End Class

<CollectionDefinition("Karma")>
Public Class KarmaCollection
    Implements ICollectionFixture(Of KarmaProgram)
End Class
