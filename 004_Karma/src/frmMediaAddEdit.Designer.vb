<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMediaAddEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediaAddEdit))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.fbd1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbIncludeSubFolders = New System.Windows.Forms.CheckBox
        Me.txtFolder = New System.Windows.Forms.TextBox
        Me.cmdBrowseFolder = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ddlTitleFormat = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ddlCategory = New System.Windows.Forms.ComboBox
        Me.lblMediaFolderID = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Location = New System.Drawing.Point(295, 179)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancel.Location = New System.Drawing.Point(376, 179)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'fbd1
        '
        Me.fbd1.Description = "Select Folder"
        Me.fbd1.ShowNewFolderButton = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cbIncludeSubFolders)
        Me.GroupBox1.Controls.Add(Me.txtFolder)
        Me.GroupBox1.Controls.Add(Me.cmdBrowseFolder)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(439, 96)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Folder Location"
        '
        'cbIncludeSubFolders
        '
        Me.cbIncludeSubFolders.AutoSize = True
        Me.cbIncludeSubFolders.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbIncludeSubFolders.Location = New System.Drawing.Point(80, 66)
        Me.cbIncludeSubFolders.Name = "cbIncludeSubFolders"
        Me.cbIncludeSubFolders.Size = New System.Drawing.Size(150, 18)
        Me.cbIncludeSubFolders.TabIndex = 2
        Me.cbIncludeSubFolders.Text = "Subs (include subfolders)"
        Me.cbIncludeSubFolders.UseVisualStyleBackColor = True
        '
        'txtFolder
        '
        Me.txtFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFolder.Location = New System.Drawing.Point(6, 19)
        Me.txtFolder.Multiline = True
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.Size = New System.Drawing.Size(427, 37)
        Me.txtFolder.TabIndex = 1
        '
        'cmdBrowseFolder
        '
        Me.cmdBrowseFolder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdBrowseFolder.Location = New System.Drawing.Point(6, 62)
        Me.cmdBrowseFolder.Name = "cmdBrowseFolder"
        Me.cmdBrowseFolder.Size = New System.Drawing.Size(58, 23)
        Me.cmdBrowseFolder.TabIndex = 0
        Me.cmdBrowseFolder.Text = "Browse"
        Me.cmdBrowseFolder.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ddlTitleFormat)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(236, 52)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Title Format"
        '
        'ddlTitleFormat
        '
        Me.ddlTitleFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlTitleFormat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ddlTitleFormat.FormattingEnabled = True
        Me.ddlTitleFormat.Items.AddRange(New Object() {"DiscID - Artist - Title   (Standard Format)", "Title - Artist DiscID   (Baltimore Format)", "Artist - Title - DiscID", "DiscID - Title - Artist", "DiscID Artist - Title", "Artist - Title", "Title - Artist", "Title Only", "iTunes® Music Folder", "Title - Artist - DiscID", "MP3 ID Tag"})
        Me.ddlTitleFormat.Location = New System.Drawing.Point(6, 19)
        Me.ddlTitleFormat.Name = "ddlTitleFormat"
        Me.ddlTitleFormat.Size = New System.Drawing.Size(224, 21)
        Me.ddlTitleFormat.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ddlCategory)
        Me.GroupBox3.Location = New System.Drawing.Point(254, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(197, 52)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Category"
        '
        'ddlCategory
        '
        Me.ddlCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ddlCategory.FormattingEnabled = True
        Me.ddlCategory.Location = New System.Drawing.Point(6, 19)
        Me.ddlCategory.Name = "ddlCategory"
        Me.ddlCategory.Size = New System.Drawing.Size(185, 21)
        Me.ddlCategory.TabIndex = 1
        '
        'lblMediaFolderID
        '
        Me.lblMediaFolderID.AutoSize = True
        Me.lblMediaFolderID.Location = New System.Drawing.Point(15, 184)
        Me.lblMediaFolderID.Name = "lblMediaFolderID"
        Me.lblMediaFolderID.Size = New System.Drawing.Size(86, 13)
        Me.lblMediaFolderID.TabIndex = 9
        Me.lblMediaFolderID.Text = "lblMediaFolderID"
        Me.lblMediaFolderID.Visible = False
        '
        'frmMediaAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(463, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMediaFolderID)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMediaAddEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Media Folder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents fbd1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbIncludeSubFolders As System.Windows.Forms.CheckBox
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseFolder As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ddlTitleFormat As System.Windows.Forms.ComboBox
    Friend WithEvents ddlCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblMediaFolderID As System.Windows.Forms.Label
End Class
