<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNowPlaying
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MediaCategory")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cmdClose = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ugMedia = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblArtist = New System.Windows.Forms.Label()
        Me.lblArtistLabel = New System.Windows.Forms.Label()
        Me.lblDiscIDLabel = New System.Windows.Forms.Label()
        Me.lblDiscID = New System.Windows.Forms.Label()
        Me.lblSinger = New System.Windows.Forms.Label()
        Me.lblSingerLabel = New System.Windows.Forms.Label()
        Me.lblVersions = New System.Windows.Forms.Label()
        Me.cmdSearchTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdSearchArtist = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.ugMedia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.Name = "Arial"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.DarkGray
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.cmdClose.Appearance = Appearance1
        Appearance4.BackColor = System.Drawing.Color.Blue
        Appearance4.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.cmdClose.HotTrackAppearance = Appearance4
        Me.cmdClose.Location = New System.Drawing.Point(456, 308)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 26)
        Me.cmdClose.TabIndex = 34
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTitle.Location = New System.Drawing.Point(12, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(92, 32)
        Me.lblTitle.TabIndex = 35
        Me.lblTitle.Text = "lblTitle"
        Me.lblTitle.UseMnemonic = False
        '
        'ugMedia
        '
        Me.ugMedia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugMedia.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance8.BackColor = System.Drawing.Color.Black
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.ugMedia.DisplayLayout.Appearance = Appearance8
        Me.ugMedia.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Width = 296
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridColumn3.Width = 223
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn3})
        UltraGridBand2.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        UltraGridBand2.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugMedia.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugMedia.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugMedia.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugMedia.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugMedia.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinGroup
        Me.ugMedia.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
        Me.ugMedia.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugMedia.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugMedia.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.ugMedia.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Me.ugMedia.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugMedia.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.Black
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.FontData.Name = "Arial"
        Appearance10.FontData.SizeInPoints = 8.0!
        Appearance10.ForeColor = System.Drawing.Color.DimGray
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugMedia.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugMedia.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        Appearance11.BackColor = System.Drawing.Color.Black
        Appearance11.FontData.Name = "Arial"
        Appearance11.FontData.SizeInPoints = 8.0!
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Me.ugMedia.DisplayLayout.Override.RowAppearance = Appearance11
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugMedia.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.ugMedia.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugMedia.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Appearance18.BackColor = System.Drawing.Color.MediumBlue
        Appearance18.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.ugMedia.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Me.ugMedia.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugMedia.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugMedia.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        Me.ugMedia.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugMedia.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook1.Appearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.Gray
        Appearance6.BackColor2 = System.Drawing.Color.Black
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ScrollBarLook1.ButtonAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        ScrollBarLook1.TrackAppearance = Appearance7
        Me.ugMedia.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.ugMedia.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ugMedia.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugMedia.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugMedia.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugMedia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugMedia.Location = New System.Drawing.Point(12, 127)
        Me.ugMedia.Name = "ugMedia"
        Me.ugMedia.Size = New System.Drawing.Size(519, 175)
        Me.ugMedia.TabIndex = 36
        Me.ugMedia.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugMedia.Visible = False
        '
        'lblArtist
        '
        Me.lblArtist.AutoSize = True
        Me.lblArtist.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtist.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblArtist.Location = New System.Drawing.Point(81, 41)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(59, 18)
        Me.lblArtist.TabIndex = 37
        Me.lblArtist.Text = "lblArtist"
        Me.lblArtist.UseMnemonic = False
        '
        'lblArtistLabel
        '
        Me.lblArtistLabel.AutoSize = True
        Me.lblArtistLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtistLabel.Location = New System.Drawing.Point(12, 41)
        Me.lblArtistLabel.Name = "lblArtistLabel"
        Me.lblArtistLabel.Size = New System.Drawing.Size(44, 18)
        Me.lblArtistLabel.TabIndex = 38
        Me.lblArtistLabel.Text = "Artist"
        '
        'lblDiscIDLabel
        '
        Me.lblDiscIDLabel.AutoSize = True
        Me.lblDiscIDLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscIDLabel.Location = New System.Drawing.Point(12, 59)
        Me.lblDiscIDLabel.Name = "lblDiscIDLabel"
        Me.lblDiscIDLabel.Size = New System.Drawing.Size(55, 18)
        Me.lblDiscIDLabel.TabIndex = 39
        Me.lblDiscIDLabel.Text = "DiscID"
        '
        'lblDiscID
        '
        Me.lblDiscID.AutoSize = True
        Me.lblDiscID.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscID.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDiscID.Location = New System.Drawing.Point(81, 59)
        Me.lblDiscID.Name = "lblDiscID"
        Me.lblDiscID.Size = New System.Drawing.Size(70, 18)
        Me.lblDiscID.TabIndex = 40
        Me.lblDiscID.Text = "lblDiscID"
        Me.lblDiscID.UseMnemonic = False
        '
        'lblSinger
        '
        Me.lblSinger.AutoSize = True
        Me.lblSinger.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinger.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblSinger.Location = New System.Drawing.Point(81, 77)
        Me.lblSinger.Name = "lblSinger"
        Me.lblSinger.Size = New System.Drawing.Size(69, 18)
        Me.lblSinger.TabIndex = 42
        Me.lblSinger.Text = "lblSinger"
        Me.lblSinger.UseMnemonic = False
        '
        'lblSingerLabel
        '
        Me.lblSingerLabel.AutoSize = True
        Me.lblSingerLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSingerLabel.Location = New System.Drawing.Point(12, 77)
        Me.lblSingerLabel.Name = "lblSingerLabel"
        Me.lblSingerLabel.Size = New System.Drawing.Size(54, 18)
        Me.lblSingerLabel.TabIndex = 41
        Me.lblSingerLabel.Text = "Singer"
        '
        'lblVersions
        '
        Me.lblVersions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersions.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVersions.Location = New System.Drawing.Point(9, 106)
        Me.lblVersions.Name = "lblVersions"
        Me.lblVersions.Size = New System.Drawing.Size(522, 18)
        Me.lblVersions.TabIndex = 51
        Me.lblVersions.Text = "All Versions (double click to play)"
        Me.lblVersions.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdSearchTitle
        '
        Me.cmdSearchTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.Black
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.Name = "Arial"
        Appearance42.FontData.SizeInPoints = 10.0!
        Appearance42.ForeColor = System.Drawing.Color.DarkGray
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        Me.cmdSearchTitle.Appearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.Blue
        Appearance43.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.Color.White
        Me.cmdSearchTitle.HotTrackAppearance = Appearance43
        Me.cmdSearchTitle.Location = New System.Drawing.Point(12, 308)
        Me.cmdSearchTitle.Name = "cmdSearchTitle"
        Me.cmdSearchTitle.Size = New System.Drawing.Size(128, 26)
        Me.cmdSearchTitle.TabIndex = 52
        Me.cmdSearchTitle.Text = "Search Title"
        Me.cmdSearchTitle.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdSearchArtist
        '
        Me.cmdSearchArtist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Black
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.Name = "Arial"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.DarkGray
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.cmdSearchArtist.Appearance = Appearance2
        Appearance44.BackColor = System.Drawing.Color.Blue
        Appearance44.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.ForeColor = System.Drawing.Color.White
        Me.cmdSearchArtist.HotTrackAppearance = Appearance44
        Me.cmdSearchArtist.Location = New System.Drawing.Point(146, 308)
        Me.cmdSearchArtist.Name = "cmdSearchArtist"
        Me.cmdSearchArtist.Size = New System.Drawing.Size(128, 26)
        Me.cmdSearchArtist.TabIndex = 53
        Me.cmdSearchArtist.Text = "Search Artist"
        Me.cmdSearchArtist.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNowPlaying
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(543, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdSearchArtist)
        Me.Controls.Add(Me.cmdSearchTitle)
        Me.Controls.Add(Me.lblVersions)
        Me.Controls.Add(Me.lblSinger)
        Me.Controls.Add(Me.lblSingerLabel)
        Me.Controls.Add(Me.lblDiscID)
        Me.Controls.Add(Me.lblDiscIDLabel)
        Me.Controls.Add(Me.lblArtistLabel)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.ugMedia)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.cmdClose)
        Me.ForeColor = System.Drawing.Color.LightGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmNowPlaying"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Now Playing"
        CType(Me.ugMedia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents ugMedia As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents lblArtistLabel As System.Windows.Forms.Label
    Friend WithEvents lblDiscIDLabel As System.Windows.Forms.Label
    Friend WithEvents lblDiscID As System.Windows.Forms.Label
    Friend WithEvents lblSinger As System.Windows.Forms.Label
    Friend WithEvents lblSingerLabel As System.Windows.Forms.Label
    Friend WithEvents lblVersions As System.Windows.Forms.Label
    Friend WithEvents cmdSearchTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdSearchArtist As Infragistics.Win.Misc.UltraLabel
End Class
