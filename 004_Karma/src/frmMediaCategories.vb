Friend Class frmMediaCategories


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmMediaCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstCategories.ValueMember = "MediaCategory"
        lstCategories.DisplayMember = "MediaCategory"
        lstCategories.DataSource = ds_Media.MediaCategories

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim str As String

        str = InputBox("New Category Name?", "Add Category")
        ' InputBox also returns an empty string on Cancel, so cancelling adds nothing.
        If str = "" Then Exit Sub

        ' InStr returns the match position, so any apostrophe gives a nonzero result.
        If InStr(str, "'", CompareMethod.Text) Then
            MsgBox("Apostrophes not allowed in category names", MsgBoxStyle.Information, "No No")
            Exit Sub
        End If
        If ds_Media.MediaCategories.Rows.Find(str) Is Nothing Then
            ' Categories added here are never flagged as system ones, so they stay removable.
            ds_Media.MediaCategories.AddMediaCategoriesRow(str, False)
        Else
            MsgBox("Category Name already exists", MsgBoxStyle.Information, "Error")
            Exit Sub
        End If
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Dim cat As dsMedia.MediaCategoriesRow
        Dim fol As dsMedia.MediaFoldersRow
        Dim res As DialogResult

        cat = ds_Media.MediaCategories.FindByMediaCategory(CStr(lstCategories.SelectedValue))
        If cat.IsSystem Then
            MsgBox("Category is a built-in system category and can not be removed", MsgBoxStyle.Information, "Can't Remove")
            Exit Sub
        End If

        res = MsgBox("Are you sure you want to delete the category " & lstCategories.SelectedValue & "?" _
            & vbCrLf & vbCrLf & "Any media folders using the category will be " _
            & " deleted from the list of folders, and you will need to update the database.", _
            MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Confirmation")

        If res <> DialogResult.Yes Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' Folders using the category are deleted first so that no folder row is left pointing at a
        ' removed category. Select() lists the rows first: deleting a folder added since the last
        ' save takes it out of the table.
        For Each fol In ds_Media.MediaFolders.Select()
            If fol.MediaCategory = cat.MediaCategory Then
                fol.Delete()
            End If
        Next
        cat.Delete()
        ' The removal is saved at once, not when the dialog closes.
        modMain.SaveData()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
