Imports Karma.com.galriro.www

''' <summary>
''' Activates a licence: the name and key must match (ValidateKey), the licence server must
''' confirm it and give its expiry, and the key file must be written (CreateKey). Only then is the
''' program licensed; otherwise it says why and stays in trial mode.
''' </summary>
Friend Class frmActivate

    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.skinFormBackColor
        Me.ForeColor = My.Settings.skinLabelForeColor
        Me.lblStatus.ForeColor = My.Settings.skinValueForeColor
        Me.lblStatus.Text = "Licensed to " & LicensedTo
        Me.txtName.Text = ""
        Me.txtKey.Text = ""
    End Sub

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Dim name As String = Trim(txtName.Text)
        Dim key As Integer
        If Not Integer.TryParse(Trim(txtKey.Text), key) OrElse Not ValidateKey(name, key) Then
            lblStatus.Text = "The key does not match the name. Check both and try again."
            Exit Sub
        End If

        Dim expirationDate As Long
        Try
            Dim wsLRMT As New WebServices
            wsLRMT.Timeout = 2000
            Dim oAL As objActivateLicenseV3 = GetOAL()
            oAL.KeyName = name
            expirationDate = wsLRMT.KeyCheckV3(oAL)
        Catch ex As Exception
            lblStatus.Text = "The license server could not be reached, so the license could not be activated. Try again later."
            Exit Sub
        End Try

        If DateTime.FromBinary(expirationDate) < Now Then
            lblStatus.Text = "This license has expired."
            Exit Sub
        End If
        If Not CreateKey(name, key, expirationDate) Then
            lblStatus.Text = "The license file could not be written."
            Exit Sub
        End If

        Licensed = True
        LicensedTo = name
        LicenseKey = key
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmActivate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Else
                'route Pause, F1-F12 Function/Effect hotkey presses
                If e.KeyCode = Keys.Pause Or e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
                    frmMain.frmMain_KeyDown(sender, e)
                    e.SuppressKeyPress = True
                End If
        End Select
    End Sub

End Class
