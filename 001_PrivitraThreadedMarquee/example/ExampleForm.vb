''' <summary>
''' Example: a form with one Marquee scrolling a line of text. The marquee runs on its own thread,
''' so closing the form ends the program with End.
''' </summary>
Public Class ExampleForm
    Inherits Form

    Private WithEvents Marquee1 As New Privitra.ThreadedMarquee.Marquee

    Public Sub New()
        Text = "Privitra.ThreadedMarquee example"
        ClientSize = New Size(400, 80)
        Marquee1.Location = New Point(10, 30)
        Marquee1.Size = New Size(380, 20)
        Controls.Add(Marquee1)
    End Sub

    Private Sub ExampleForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Marquee1.BackColor = Color.Black
        Marquee1.ForeColor = Color.Yellow
        Marquee1.Font = New Font("Arial", 12, FontStyle.Bold)
        Marquee1.Text = "Now singing: the threaded marquee scrolls this line from right to left."
        Marquee1.ScrollAmount = 2
        Marquee1.ScrollInterval = 20
        Marquee1.Scrolling = True
    End Sub

    Private Sub ExampleForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Public Shared Sub Main()
        Application.Run(New ExampleForm)
    End Sub

End Class
