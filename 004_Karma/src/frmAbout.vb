''' <summary>
''' Shows the About dialog with the product version, the licensee name or a trial notice, and a
''' credits label that scrolls upward inside a panel. Load places the label just below the panel's
''' visible area, Shown starts the scroll timer and FormClosing stops it. Each timer tick moves the
''' label up one pixel and wraps it back to the bottom once it has fully passed the top. Escape and
''' the close button close the form, while other keys are passed to the main form's key handler.
''' </summary>
Friend Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set version
        lblVersion.Text = "version " & Application.ProductVersion

        'Set license info
        If Licensed Then
            lblLicensee.Text = LicensedTo
            lblLicensee.ForeColor = System.Drawing.Color.Blue
        Else
            lblLicensee.Text = "Trial Mode"
            lblLicensee.ForeColor = System.Drawing.Color.Red
        End If

        'Define credits label
        lblCredits.Top = panelCredits.Height
        ' Top equal to the panel height puts the label just out of view below the panel, so the
        ' credits scroll in from the bottom.
        lblCredits.Left = 0
        lblCredits.Width = panelCredits.Width
        ' The tick handler uses this fixed height to decide when the label has completely left the
        ' top of the panel.
        lblCredits.Height = 640

        'Enter credits
        lblCredits.Text = "Developed by Jordan A. Sample" & vbNewLine & vbNewLine & vbNewLine & _
                        "Additional Thanks to:" & vbNewLine & vbNewLine & _
                        "Sam Rivers" & vbNewLine & _
                        "Chris Holden" & vbNewLine & _
                        "Pat Morgan" & vbNewLine & _
                        "Dana Whitfield" & vbNewLine & _
                        "Lee Ortiz" & vbNewLine & _
                        "Terry Vance" & vbNewLine & _
                        "Morgan Hale" & vbNewLine & vbNewLine & _
                        "Nick and Ray from Example Hardware for letting us use their machines as guinea pigs" & vbNewLine & vbNewLine & _
                        "Portions of this software are copyrighted by their respective entities" & vbNewLine & vbNewLine & _
                        "Bass® Audio Engine" & vbNewLine & _
                        "©Copyright un4seen developments" & vbNewLine & vbNewLine & _
                        "PowerPlayCDG® lyrics engine" & vbNewLine & _
                        "©Copyright DOBLON / PowerKaraoke" & vbNewLine & vbNewLine & _
                        "KCdgPlayer® lyrics engine" & vbNewLine & _
                        "©Copyright Morgan Hale" & vbNewLine & vbNewLine & _
                        ".Net Advantage® components" & vbNewLine & _
                        "©Copyright Infragistics, Inc." & vbNewLine & vbNewLine & _
                        "Microsoft® .Net Framework" & vbNewLine & _
                        "©Copyright Microsoft® Corporation" & vbNewLine & vbNewLine & _
                        "UltraID3Lib Libary" & vbNewLine & _
                        "©Copyright Hundred Miles Software" & vbNewLine & vbNewLine & _
                        "Xceed® Zip Engine" & vbNewLine & _
                        "©Copyright Xceed Software Inc."

    End Sub

    Private Sub frmAbout_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Scrolling starts only once the form is visible, so the credits begin from their starting
        ' position when the user first sees them.
        timerCreditScroll.Enabled = True
    End Sub

    Private Sub frmAbout_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer here means no further ticks move the label once closing begins.
        timerCreditScroll.Enabled = False
    End Sub

    Private Sub hlLSwebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles hlLSwebsite.LinkClicked
        OpenWithDesktop("http://www.galriro.example")
    End Sub

    Private Sub timerCreditScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCreditScroll.Tick
        ' With a panel height of 200, Top runs from 199 down to -641; at that tick it is reset to
        ' 200 and then decremented to 199, so one full pass takes 841 ticks.
        If lblCredits.Top < 0 - lblCredits.Height Then lblCredits.Top = panelCredits.Height

        lblCredits.Top -= 1
    End Sub

    Private Sub frmAbout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        Else
            ' Passing other keys to the main form's handler lets its key handling still apply
            ' while the About dialog has focus.
            frmMain.frmMain_KeyDown(sender, e)
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
