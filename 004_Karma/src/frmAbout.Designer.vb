<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblLicensee = New System.Windows.Forms.Label
        Me.hlLSwebsite = New System.Windows.Forms.LinkLabel
        Me.panelLicensedTo = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.panelCredits = New System.Windows.Forms.Panel
        Me.lblCredits = New System.Windows.Forms.Label
        Me.timerCreditScroll = New System.Windows.Forms.Timer(Me.components)
        Me.panelCopyrightCover = New System.Windows.Forms.Panel
        Me.cmdClose = New Infragistics.Win.Misc.UltraLabel
        Me.panelLicensedTo.SuspendLayout()
        Me.panelCredits.SuspendLayout()
        Me.panelCopyrightCover.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(27, -1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(284, 17)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Licensed to"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLicensee
        '
        Me.lblLicensee.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensee.ForeColor = System.Drawing.Color.DimGray
        Me.lblLicensee.Location = New System.Drawing.Point(29, 16)
        Me.lblLicensee.Name = "lblLicensee"
        Me.lblLicensee.Size = New System.Drawing.Size(281, 22)
        Me.lblLicensee.TabIndex = 8
        Me.lblLicensee.Text = "UNREGISTERED"
        Me.lblLicensee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hlLSwebsite
        '
        Me.hlLSwebsite.AutoSize = True
        Me.hlLSwebsite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hlLSwebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.hlLSwebsite.Location = New System.Drawing.Point(109, 4)
        Me.hlLSwebsite.Margin = New System.Windows.Forms.Padding(0)
        Me.hlLSwebsite.Name = "hlLSwebsite"
        Me.hlLSwebsite.Size = New System.Drawing.Size(117, 16)
        Me.hlLSwebsite.TabIndex = 19
        Me.hlLSwebsite.TabStop = True
        Me.hlLSwebsite.Text = "Privitra Systems"
        Me.hlLSwebsite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.hlLSwebsite.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'panelLicensedTo
        '
        Me.panelLicensedTo.BackColor = System.Drawing.Color.Black
        Me.panelLicensedTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelLicensedTo.Controls.Add(Me.Label6)
        Me.panelLicensedTo.Controls.Add(Me.lblLicensee)
        Me.panelLicensedTo.Location = New System.Drawing.Point(344, 306)
        Me.panelLicensedTo.Name = "panelLicensedTo"
        Me.panelLicensedTo.Size = New System.Drawing.Size(341, 40)
        Me.panelLicensedTo.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(38, 3)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "©Copyright"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Blue
        Me.lblVersion.Location = New System.Drawing.Point(480, 191)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(205, 16)
        Me.lblVersion.TabIndex = 13
        Me.lblVersion.Text = "Version"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panelCredits
        '
        Me.panelCredits.Controls.Add(Me.lblCredits)
        Me.panelCredits.Location = New System.Drawing.Point(344, 210)
        Me.panelCredits.Name = "panelCredits"
        Me.panelCredits.Size = New System.Drawing.Size(341, 90)
        Me.panelCredits.TabIndex = 22
        '
        'lblCredits
        '
        Me.lblCredits.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredits.ForeColor = System.Drawing.Color.Gray
        Me.lblCredits.Location = New System.Drawing.Point(17, 17)
        Me.lblCredits.Name = "lblCredits"
        Me.lblCredits.Size = New System.Drawing.Size(82, 57)
        Me.lblCredits.TabIndex = 1
        Me.lblCredits.Text = "lblCredits"
        Me.lblCredits.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'timerCreditScroll
        '
        Me.timerCreditScroll.Interval = 67
        '
        'panelCopyrightCover
        '
        Me.panelCopyrightCover.Controls.Add(Me.hlLSwebsite)
        Me.panelCopyrightCover.Controls.Add(Me.cmdClose)
        Me.panelCopyrightCover.Controls.Add(Me.Label4)
        Me.panelCopyrightCover.Location = New System.Drawing.Point(303, 352)
        Me.panelCopyrightCover.Name = "panelCopyrightCover"
        Me.panelCopyrightCover.Size = New System.Drawing.Size(404, 37)
        Me.panelCopyrightCover.TabIndex = 24
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.Name = "Arial"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.DarkGray
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.cmdClose.Appearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.Blue
        Appearance2.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.cmdClose.HotTrackAppearance = Appearance2
        Me.cmdClose.Location = New System.Drawing.Point(308, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 26)
        Me.cmdClose.TabIndex = 34
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmAbout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(710, 391)
        Me.Controls.Add(Me.panelCopyrightCover)
        Me.Controls.Add(Me.panelCredits)
        Me.Controls.Add(Me.panelLicensedTo)
        Me.Controls.Add(Me.lblVersion)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.panelLicensedTo.ResumeLayout(False)
        Me.panelCredits.ResumeLayout(False)
        Me.panelCopyrightCover.ResumeLayout(False)
        Me.panelCopyrightCover.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblLicensee As System.Windows.Forms.Label
    Friend WithEvents hlLSwebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents panelLicensedTo As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents panelCredits As System.Windows.Forms.Panel
    Friend WithEvents timerCreditScroll As System.Windows.Forms.Timer
    Friend WithEvents panelCopyrightCover As System.Windows.Forms.Panel
    Friend WithEvents lblCredits As System.Windows.Forms.Label
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraLabel
End Class
