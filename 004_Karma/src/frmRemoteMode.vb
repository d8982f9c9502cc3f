''' <summary>
''' Lets the user choose a remote mode (none, remote or receiver) and, for remote mode, a network
''' Karma data folder. On load it copies the shared RemoteMode value and the saved path setting into
''' the controls. The radio handlers show the path group only while Remote is checked. OK checks the
''' path, then writes RemoteMode and the setting and clears Cancelled. Cancel sets Cancelled and
''' changes nothing else. Both buttons close the form, so a caller can read Cancelled afterwards.
''' </summary>
Public Class frmRemoteMode
    Private Sub frmRemoteMode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtKarmaDataPath.Text = My.Settings.RemoteKarmaDataFolderPath
        Select Case RemoteMode
            Case RemoteModes.None
                rbNone.Checked = True
            Case RemoteModes.Remote
                rbRemote.Checked = True
            Case RemoteModes.Receiver
                rbReceiver.Checked = True
        End Select
    End Sub

    Private Sub rbNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged
        ' All three radio handlers use this same expression, so whichever button fires, the group
        ' is visible only while rbRemote is checked.
        gbReceiverKarmaDataFolderPath.Visible = rbRemote.Checked
    End Sub

    Private Sub rbRemote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRemote.CheckedChanged
        gbReceiverKarmaDataFolderPath.Visible = rbRemote.Checked
    End Sub

    Private Sub rbReceiver_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReceiver.CheckedChanged
        gbReceiverKarmaDataFolderPath.Visible = rbRemote.Checked
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtKarmaDataPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Remote mode needs a UNC path that starts with two backslashes and has a Commands
        ' subfolder. For example, "C:\Data" fails the prefix test, and "\\srv\Karma" passes only
        ' if "\\srv\Karma\Commands" exists.
        If rbRemote.Checked AndAlso (Mid(txtKarmaDataPath.Text, 1, 2) <> "\\" _
        Or Not IO.Directory.Exists(txtKarmaDataPath.Text & "\Commands")) Then
            MsgBox("Not a valid Network Karma Data Path")
            Exit Sub
        End If

        If rbNone.Checked Then RemoteMode = RemoteModes.None
        If rbReceiver.Checked Then RemoteMode = RemoteModes.Receiver
        If rbRemote.Checked Then
            RemoteMode = RemoteModes.Remote
            ' The path is stored only for Remote mode. Trailing backslashes are trimmed and then
            ' exactly one is appended, so "\\srv\Karma\\" and "\\srv\Karma" both save as
            ' "\\srv\Karma\".
            My.Settings.RemoteKarmaDataFolderPath = txtKarmaDataPath.Text.TrimEnd("\"c) & "\"
        End If

        ' Closing the modal form keeps the form instance alive.
        Cancelled = False
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Leaves RemoteMode and the saved path untouched.
        Cancelled = True
        Me.Close()
    End Sub
End Class
