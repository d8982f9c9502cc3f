<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMediaObject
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblArtist = New System.Windows.Forms.Label()
        Me.lblDiscID = New System.Windows.Forms.Label()
        Me.lblSingerCaption = New System.Windows.Forms.Label()
        Me.cbSinger = New System.Windows.Forms.ComboBox()
        Me.lblPitchCaption = New System.Windows.Forms.Label()
        Me.nudPitch = New System.Windows.Forms.NumericUpDown()
        Me.lblTempoCaption = New System.Windows.Forms.Label()
        Me.nudTempo = New System.Windows.Forms.NumericUpDown()
        Me.lblStartPointCaption = New System.Windows.Forms.Label()
        Me.nudStartPoint = New System.Windows.Forms.NumericUpDown()
        Me.lblEndPointCaption = New System.Windows.Forms.Label()
        Me.nudEndPoint = New System.Windows.Forms.NumericUpDown()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(330, 18)
        Me.lblTitle.Text = "Title"
        Me.lblTitle.TabIndex = 0
        '
        'lblArtist
        '
        Me.lblArtist.Location = New System.Drawing.Point(12, 34)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(330, 18)
        Me.lblArtist.Text = "Artist"
        Me.lblArtist.TabIndex = 1
        '
        'lblDiscID
        '
        Me.lblDiscID.Location = New System.Drawing.Point(12, 54)
        Me.lblDiscID.Name = "lblDiscID"
        Me.lblDiscID.Size = New System.Drawing.Size(330, 18)
        Me.lblDiscID.Text = "DiscID"
        Me.lblDiscID.TabIndex = 2
        '
        'lblSingerCaption
        '
        Me.lblSingerCaption.Location = New System.Drawing.Point(12, 84)
        Me.lblSingerCaption.Name = "lblSingerCaption"
        Me.lblSingerCaption.Size = New System.Drawing.Size(80, 18)
        Me.lblSingerCaption.Text = "Singer:"
        Me.lblSingerCaption.TabIndex = 3
        '
        'cbSinger
        '
        Me.cbSinger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSinger.Location = New System.Drawing.Point(100, 81)
        Me.cbSinger.Name = "cbSinger"
        Me.cbSinger.Size = New System.Drawing.Size(242, 21)
        Me.cbSinger.TabIndex = 4
        '
        'lblPitchCaption
        '
        Me.lblPitchCaption.Location = New System.Drawing.Point(12, 112)
        Me.lblPitchCaption.Name = "lblPitchCaption"
        Me.lblPitchCaption.Size = New System.Drawing.Size(80, 18)
        Me.lblPitchCaption.Text = "Pitch:"
        Me.lblPitchCaption.TabIndex = 5
        '
        'nudPitch
        '
        Me.nudPitch.DecimalPlaces = 0
        Me.nudPitch.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPitch.Location = New System.Drawing.Point(100, 110)
        Me.nudPitch.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPitch.Minimum = New Decimal(New Integer() {4, 0, 0, -2147483648})
        Me.nudPitch.Name = "nudPitch"
        Me.nudPitch.Size = New System.Drawing.Size(80, 20)
        Me.nudPitch.TabIndex = 6
        '
        'lblTempoCaption
        '
        Me.lblTempoCaption.Location = New System.Drawing.Point(192, 112)
        Me.lblTempoCaption.Name = "lblTempoCaption"
        Me.lblTempoCaption.Size = New System.Drawing.Size(60, 18)
        Me.lblTempoCaption.Text = "Tempo:"
        Me.lblTempoCaption.TabIndex = 7
        '
        'nudTempo
        '
        Me.nudTempo.DecimalPlaces = 0
        Me.nudTempo.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTempo.Location = New System.Drawing.Point(262, 110)
        Me.nudTempo.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudTempo.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudTempo.Name = "nudTempo"
        Me.nudTempo.Size = New System.Drawing.Size(80, 20)
        Me.nudTempo.TabIndex = 8
        '
        'lblStartPointCaption
        '
        Me.lblStartPointCaption.Location = New System.Drawing.Point(12, 140)
        Me.lblStartPointCaption.Name = "lblStartPointCaption"
        Me.lblStartPointCaption.Size = New System.Drawing.Size(80, 18)
        Me.lblStartPointCaption.Text = "Start (s):"
        Me.lblStartPointCaption.TabIndex = 9
        '
        'nudStartPoint
        '
        Me.nudStartPoint.DecimalPlaces = 1
        Me.nudStartPoint.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudStartPoint.Location = New System.Drawing.Point(100, 138)
        Me.nudStartPoint.Maximum = New Decimal(New Integer() {36000, 0, 0, 0})
        Me.nudStartPoint.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudStartPoint.Name = "nudStartPoint"
        Me.nudStartPoint.Size = New System.Drawing.Size(80, 20)
        Me.nudStartPoint.TabIndex = 10
        '
        'lblEndPointCaption
        '
        Me.lblEndPointCaption.Location = New System.Drawing.Point(192, 140)
        Me.lblEndPointCaption.Name = "lblEndPointCaption"
        Me.lblEndPointCaption.Size = New System.Drawing.Size(60, 18)
        Me.lblEndPointCaption.Text = "End (s):"
        Me.lblEndPointCaption.TabIndex = 11
        '
        'nudEndPoint
        '
        Me.nudEndPoint.DecimalPlaces = 1
        Me.nudEndPoint.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudEndPoint.Location = New System.Drawing.Point(262, 138)
        Me.nudEndPoint.Maximum = New Decimal(New Integer() {36000, 0, 0, 0})
        Me.nudEndPoint.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudEndPoint.Name = "nudEndPoint"
        Me.nudEndPoint.Size = New System.Drawing.Size(80, 20)
        Me.nudEndPoint.TabIndex = 12
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Location = New System.Drawing.Point(186, 172)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.Text = "Add"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.TabIndex = 13
        '
        'cmdClose
        '
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClose.Location = New System.Drawing.Point(267, 172)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.Text = "Cancel"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.TabIndex = 14
        '
        'frmMediaObject
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(354, 207)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.lblDiscID)
        Me.Controls.Add(Me.lblSingerCaption)
        Me.Controls.Add(Me.cbSinger)
        Me.Controls.Add(Me.lblPitchCaption)
        Me.Controls.Add(Me.nudPitch)
        Me.Controls.Add(Me.lblTempoCaption)
        Me.Controls.Add(Me.nudTempo)
        Me.Controls.Add(Me.lblStartPointCaption)
        Me.Controls.Add(Me.nudStartPoint)
        Me.Controls.Add(Me.lblEndPointCaption)
        Me.Controls.Add(Me.nudEndPoint)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMediaObject"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Media"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents lblDiscID As System.Windows.Forms.Label
    Friend WithEvents lblSingerCaption As System.Windows.Forms.Label
    Friend WithEvents cbSinger As System.Windows.Forms.ComboBox
    Friend WithEvents lblPitchCaption As System.Windows.Forms.Label
    Friend WithEvents nudPitch As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTempoCaption As System.Windows.Forms.Label
    Friend WithEvents nudTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStartPointCaption As System.Windows.Forms.Label
    Friend WithEvents nudStartPoint As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEndPointCaption As System.Windows.Forms.Label
    Friend WithEvents nudEndPoint As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
