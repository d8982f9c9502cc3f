' Adds or edits one media folder row in the shared ds_Media dataset. The constructor binds the
' category list to the MediaCategories table. The browse button fills the folder box and stores
' the chosen path in settings. OK picks its action from its own caption: "Add" appends a row,
' "Save" updates the row keyed by lblMediaFolderID; any other caption closes without changes.
Imports Karma.modEnums


Friend Class frmMediaAddEdit

    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ddlCategory.DataSource = ds_Media.MediaCategories
        ddlCategory.DisplayMember = "MediaCategory"
        ddlCategory.ValueMember = "MediaCategory"
        ' Starting at index 0 keeps SelectedIndex from being -1 when it is later cast to
        ' TitleFormats.
        ddlTitleFormat.SelectedIndex = 0
    End Sub



    Private Sub frmMediaAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdBrowseFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseFolder.Click
        Dim res As DialogResult

        fbd1.SelectedPath = My.Settings.LastMediaFolderPath
        res = fbd1.ShowDialog(Me)

        If res = DialogResult.OK Then
            ' Drive roots such as "C:\" are three characters long and are turned away, while
            ' "C:\a" passes.
            If (fbd1.SelectedPath.ToString.Length < 4) Then
                MsgBox("Root of drive selected.  You must choose a folder.", MsgBoxStyle.Exclamation, "Human Error")
            Else
                txtFolder.Text = fbd1.SelectedPath
                My.Settings.LastMediaFolderPath = fbd1.SelectedPath
            End If
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim row As dsMedia.MediaFoldersRow

        If txtFolder.Text = "" Then
            MsgBox("No Folder Selected")
            Exit Sub
        End If

        Select Case cmdOK.Text
            Case "Add"
                ' The title format is stored both as text and as its index.
                ds_Media.MediaFolders.AddMediaFoldersRow( _
                    txtFolder.Text, _
                    cbIncludeSubFolders.Checked, _
                    TitleFormatToString(CType(ddlTitleFormat.SelectedIndex, TitleFormats)), _
                    ddlTitleFormat.SelectedIndex, _
                    ddlCategory.Text)
            Case "Save"
                row = CType(ds_Media.MediaFolders.Rows.Find( _
                    lblMediaFolderID.Text), dsMedia.MediaFoldersRow)
                ' BeginEdit and EndEdit apply the field changes as one row edit.
                row.BeginEdit()
                row.Path = txtFolder.Text
                row.Subs = cbIncludeSubFolders.Checked
                row.TitleFormatEnum = ddlTitleFormat.SelectedIndex
                row.TitleFormat = TitleFormatToString(CType(ddlTitleFormat.SelectedIndex, TitleFormats))
                row.MediaCategory = ddlCategory.Text
                row.EndEdit()
        End Select

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
