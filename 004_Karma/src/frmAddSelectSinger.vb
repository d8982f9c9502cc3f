''' <summary>
''' Lets the user choose or type a singer name from the dtSingers table and stores it in
''' SelectedSinger. OK, or Enter pressed while the list is closed, stores the text and closes;
''' Escape and Cancel close without changing SelectedSinger.
''' </summary>
Friend Class frmAddSelectSinger

    Private Sub frmAddSelectSinger_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        With cbSingers
            .DisplayMember = "Singer"
            .ValueMember = "Singer"
            .DataSource = ds_Main.dtSingers
            ' Clearing the text leaves no singer preselected, so OK with nothing typed stores an
            ' empty name.
            .Text = ""
        End With
    End Sub

    Private mListOpenOnEnter As Boolean

    Private Sub frmAddSelectSinger_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The list state is captured at key down because it may have changed by key up.
        If e.KeyCode = Keys.Enter Then mListOpenOnEnter = cbSingers.DroppedDown
    End Sub

    Private Sub frmAddSelectSinger_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' An open list keeps Enter for choosing an item, so only a list closed at key down confirms.
                If Not mListOpenOnEnter Then Call cmdOK_Click(Nothing, Nothing)
                mListOpenOnEnter = False
            Case Keys.Escape
                Call Close()
        End Select
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' Text rather than SelectedValue is read, so a name not yet in the table is accepted too.
        SelectedSinger = cbSingers.Text
        Call Close()
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Call Close()
    End Sub

End Class
