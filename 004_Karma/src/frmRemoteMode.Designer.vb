<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemoteMode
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.rbNone = New System.Windows.Forms.RadioButton
        Me.rbRemote = New System.Windows.Forms.RadioButton
        Me.rbReceiver = New System.Windows.Forms.RadioButton
        Me.gbReceiverKarmaDataFolderPath = New System.Windows.Forms.GroupBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtKarmaDataPath = New System.Windows.Forms.TextBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.gbReceiverKarmaDataFolderPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(248, 151)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(167, 151)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'rbNone
        '
        Me.rbNone.AutoSize = True
        Me.rbNone.Location = New System.Drawing.Point(12, 12)
        Me.rbNone.Name = "rbNone"
        Me.rbNone.Size = New System.Drawing.Size(92, 17)
        Me.rbNone.TabIndex = 2
        Me.rbNone.TabStop = True
        Me.rbNone.Text = "None (default)"
        Me.rbNone.UseVisualStyleBackColor = True
        '
        'rbRemote
        '
        Me.rbRemote.AutoSize = True
        Me.rbRemote.Location = New System.Drawing.Point(136, 12)
        Me.rbRemote.Name = "rbRemote"
        Me.rbRemote.Size = New System.Drawing.Size(62, 17)
        Me.rbRemote.TabIndex = 3
        Me.rbRemote.TabStop = True
        Me.rbRemote.Text = "Remote"
        Me.rbRemote.UseVisualStyleBackColor = True
        '
        'rbReceiver
        '
        Me.rbReceiver.AutoSize = True
        Me.rbReceiver.Location = New System.Drawing.Point(248, 12)
        Me.rbReceiver.Name = "rbReceiver"
        Me.rbReceiver.Size = New System.Drawing.Size(68, 17)
        Me.rbReceiver.TabIndex = 4
        Me.rbReceiver.TabStop = True
        Me.rbReceiver.Text = "Receiver"
        Me.rbReceiver.UseVisualStyleBackColor = True
        '
        'gbReceiverKarmaDataFolderPath
        '
        Me.gbReceiverKarmaDataFolderPath.Controls.Add(Me.cmdBrowse)
        Me.gbReceiverKarmaDataFolderPath.Controls.Add(Me.txtKarmaDataPath)
        Me.gbReceiverKarmaDataFolderPath.Location = New System.Drawing.Point(12, 45)
        Me.gbReceiverKarmaDataFolderPath.Name = "gbReceiverKarmaDataFolderPath"
        Me.gbReceiverKarmaDataFolderPath.Size = New System.Drawing.Size(311, 88)
        Me.gbReceiverKarmaDataFolderPath.TabIndex = 5
        Me.gbReceiverKarmaDataFolderPath.TabStop = False
        Me.gbReceiverKarmaDataFolderPath.Text = "Receiver Karma Data Folder Path"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBrowse.Location = New System.Drawing.Point(230, 61)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 23)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'txtKarmaDataPath
        '
        Me.txtKarmaDataPath.Location = New System.Drawing.Point(6, 19)
        Me.txtKarmaDataPath.Multiline = True
        Me.txtKarmaDataPath.Name = "txtKarmaDataPath"
        Me.txtKarmaDataPath.Size = New System.Drawing.Size(298, 44)
        Me.txtKarmaDataPath.TabIndex = 0
        '
        'frmRemoteMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(335, 186)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbReceiverKarmaDataFolderPath)
        Me.Controls.Add(Me.rbReceiver)
        Me.Controls.Add(Me.rbRemote)
        Me.Controls.Add(Me.rbNone)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Name = "frmRemoteMode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Remote Mode"
        Me.gbReceiverKarmaDataFolderPath.ResumeLayout(False)
        Me.gbReceiverKarmaDataFolderPath.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents rbNone As System.Windows.Forms.RadioButton
    Friend WithEvents rbRemote As System.Windows.Forms.RadioButton
    Friend WithEvents rbReceiver As System.Windows.Forms.RadioButton
    Friend WithEvents gbReceiverKarmaDataFolderPath As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents txtKarmaDataPath As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
