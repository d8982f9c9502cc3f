Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook9 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook10 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook11 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook12 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook13 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.menuTogglePlaylistArtistColumn.Text = "Artist"
        Me.menuTogglePlaylistPitchColumn.Name = "menuTogglePlaylistPitchColumn"
        Me.menuTogglePlaylistPitchColumn.Size = New System.Drawing.Size(102, 22)
        Me.menuTogglePlaylistPitchColumn.Text = "Pitch"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(251, 6)
        '
        'menuClearPlaylist
        '
        Me.menuClearPlaylist.Image = CType(resources.GetObject("menuClearPlaylist.Image"), System.Drawing.Image)
        Me.menuClearPlaylist.Name = "menuClearPlaylist"
        Me.menuClearPlaylist.Size = New System.Drawing.Size(254, 22)
        Me.menuClearPlaylist.Text = "Clear Playlist"
        '
        'timerCDGSynch
        '
        Me.timerCDGSynch.Interval = 5000
        '
        'ulEQmenu
        '
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.Black
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.Name = "Arial"
        Appearance29.FontData.SizeInPoints = 8.0!
        Appearance29.ForeColor = System.Drawing.Color.DarkGray
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextVAlignAsString = "Middle"
        Me.ulEQmenu.Appearance = Appearance29
        Me.ulEQmenu.AutoSize = True
        Appearance31.BackColor = System.Drawing.Color.Blue
        Appearance31.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.Color.White
        Me.ulEQmenu.HotTrackAppearance = Appearance31
        Me.ulEQmenu.Location = New System.Drawing.Point(2, 0)
        Me.ulEQmenu.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQmenu.Name = "ulEQmenu"
        Me.ulEQmenu.Size = New System.Drawing.Size(10, 14)
        Me.ulEQmenu.TabIndex = 57
        Me.ulEQmenu.Text = "≡"
        Me.ToolTip1.SetToolTip(Me.ulEQmenu, "EQ Menu")
        Me.ulEQmenu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.ulEQmenu.WrapText = False
        '
        'ulEqualizer
        '
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.Black
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextVAlignAsString = "Middle"
        Me.ulEqualizer.Appearance = Appearance32
        Me.ulEqualizer.AutoSize = True
        Me.ulEqualizer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEqualizer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEqualizer.Location = New System.Drawing.Point(0, 0)
        Me.ulEqualizer.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEqualizer.Name = "ulEqualizer"
        Me.ulEqualizer.Size = New System.Drawing.Size(269, 15)
        Me.ulEqualizer.TabIndex = 56
        Me.ulEqualizer.Text = "EQ"
        Me.ToolTip1.SetToolTip(Me.ulEqualizer, "Equalizer")
        Me.ulEqualizer.WrapText = False
        '
        'ulMPX
        '
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.Black
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.ulMPX.Appearance = Appearance25
        Me.ulMPX.AutoSize = True
        Me.ulMPX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulMPX.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulMPX.Location = New System.Drawing.Point(822, 1)
        Me.ulMPX.Margin = New System.Windows.Forms.Padding(1)
        Me.ulMPX.Name = "ulMPX"
        Me.ulMPX.Size = New System.Drawing.Size(35, 15)
        Me.ulMPX.TabIndex = 46
        Me.ulMPX.Text = "MPX"
        Me.ToolTip1.SetToolTip(Me.ulMPX, "Multiplex Switch")
        Me.ulMPX.WrapText = False
        '
        'rbMPXStereo
        '
        Me.rbMPXStereo.AutoSize = True
        Me.rbMPXStereo.Checked = True
        Me.rbMPXStereo.ForeColor = System.Drawing.Color.DimGray
        Me.rbMPXStereo.Location = New System.Drawing.Point(1, 1)
        Me.rbMPXStereo.Margin = New System.Windows.Forms.Padding(1)
        Me.rbMPXStereo.Name = "rbMPXStereo"
        Me.rbMPXStereo.Size = New System.Drawing.Size(32, 17)
        Me.rbMPXStereo.TabIndex = 77
        Me.rbMPXStereo.TabStop = True
        Me.rbMPXStereo.Text = "S"
        Me.ToolTip1.SetToolTip(Me.rbMPXStereo, "Stereo (default)")
        Me.rbMPXStereo.UseVisualStyleBackColor = True
        '
        'rbMPXLeft
        '
        Me.rbMPXLeft.AutoSize = True
        Me.rbMPXLeft.ForeColor = System.Drawing.Color.DimGray
        Me.rbMPXLeft.Location = New System.Drawing.Point(1, 28)
        Me.rbMPXLeft.Margin = New System.Windows.Forms.Padding(1)
        Me.rbMPXLeft.Name = "rbMPXLeft"
        Me.rbMPXLeft.Size = New System.Drawing.Size(31, 17)
        Me.rbMPXLeft.TabIndex = 78
        Me.rbMPXLeft.Text = "L"
        Me.ToolTip1.SetToolTip(Me.rbMPXLeft, "Play only LEFT channel out of both speakers")
        Me.rbMPXLeft.UseVisualStyleBackColor = True
        '
        'rbMPXRight
        '
        Me.rbMPXRight.AutoSize = True
        Me.rbMPXRight.ForeColor = System.Drawing.Color.DimGray
        Me.rbMPXRight.Location = New System.Drawing.Point(1, 55)
        Me.rbMPXRight.Margin = New System.Windows.Forms.Padding(1)
        Me.rbMPXRight.Name = "rbMPXRight"
        Me.rbMPXRight.Size = New System.Drawing.Size(33, 17)
        Me.rbMPXRight.TabIndex = 79
        Me.rbMPXRight.Text = "R"
        Me.ToolTip1.SetToolTip(Me.rbMPXRight, "Play only RIGHT channel out of both speakers")
        Me.rbMPXRight.UseVisualStyleBackColor = True
        '
        'ulSongPosition
        '
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.Black
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.ulSongPosition.Appearance = Appearance37
        Me.ulSongPosition.AutoSize = True
        Me.ulSongPosition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulSongPosition.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulSongPosition.Location = New System.Drawing.Point(0, 0)
        Me.ulSongPosition.Margin = New System.Windows.Forms.Padding(1)
        Me.ulSongPosition.Name = "ulSongPosition"
        Me.ulSongPosition.Size = New System.Drawing.Size(266, 15)
        Me.ulSongPosition.TabIndex = 55
        Me.ulSongPosition.Text = "SPI"
        Me.ToolTip1.SetToolTip(Me.ulSongPosition, "Song Position Indicator")
        Me.ulSongPosition.WrapText = False
        '
        'cbViewSFX
        '
        Me.cbViewSFX.AutoSize = True
        Me.cbViewSFX.Checked = True
        Me.cbViewSFX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbViewSFX.ForeColor = System.Drawing.Color.DimGray
        Me.cbViewSFX.Location = New System.Drawing.Point(0, 0)
        Me.cbViewSFX.Margin = New System.Windows.Forms.Padding(0)
        Me.cbViewSFX.Name = "cbViewSFX"
        Me.cbViewSFX.Size = New System.Drawing.Size(46, 17)
        Me.cbViewSFX.TabIndex = 29
        Me.cbViewSFX.Text = "SFX"
        Me.cbViewSFX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cbViewSFX, "View Sound Effects")
        Me.cbViewSFX.UseVisualStyleBackColor = False
        '
        'cbViewEQ
        '
        Me.cbViewEQ.AutoSize = True
        Me.cbViewEQ.ForeColor = System.Drawing.Color.DimGray
        Me.cbViewEQ.Location = New System.Drawing.Point(47, 0)
        Me.cbViewEQ.Margin = New System.Windows.Forms.Padding(0)
        Me.cbViewEQ.Name = "cbViewEQ"
        Me.cbViewEQ.Size = New System.Drawing.Size(41, 17)
        Me.cbViewEQ.TabIndex = 28
        Me.cbViewEQ.Text = "EQ"
        Me.cbViewEQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cbViewEQ, "View Equalizer")
        Me.cbViewEQ.UseVisualStyleBackColor = False
        '
        'cmdEditScroller
        '
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.Black
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "False"
        Appearance38.FontData.Name = "Arial"
        Appearance38.FontData.SizeInPoints = 8.0!
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.cmdEditScroller.Appearance = Appearance38
        Me.cmdEditScroller.AutoSize = True
        Me.cmdEditScroller.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance39.BackColor = System.Drawing.Color.Blue
        Appearance39.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.ForeColor = System.Drawing.Color.White
        Me.cmdEditScroller.HotTrackAppearance = Appearance39
        Me.cmdEditScroller.Location = New System.Drawing.Point(47, 60)
        Me.cmdEditScroller.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdEditScroller.Name = "cmdEditScroller"
        Me.cmdEditScroller.Size = New System.Drawing.Size(47, 23)
        Me.cmdEditScroller.TabIndex = 30
        Me.cmdEditScroller.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.cmdEditScroller, "Edit Scroller settings")
        Me.cmdEditScroller.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ulFillerVolume
        '
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.Black
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.ulFillerVolume.Appearance = Appearance40
        Me.ulFillerVolume.AutoSize = True
        Me.ulFillerVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulFillerVolume.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulFillerVolume.Location = New System.Drawing.Point(738, 1)
        Me.ulFillerVolume.Margin = New System.Windows.Forms.Padding(1)
        Me.ulFillerVolume.Name = "ulFillerVolume"
        Me.ulFillerVolume.Size = New System.Drawing.Size(40, 15)
        Me.ulFillerVolume.TabIndex = 46
        Me.ulFillerVolume.Text = "FV"
        Me.ToolTip1.SetToolTip(Me.ulFillerVolume, "Filler Volume %  (percent of player volume to assign to filler music)")
        Me.ulFillerVolume.WrapText = False
        '
        'PerformanceCounter1
        '
        Me.PerformanceCounter1.CategoryName = "Processor"
        Me.PerformanceCounter1.CounterName = "% Processor Time"
        Me.PerformanceCounter1.InstanceName = "_Total"
        '
        'cmMainMenu
        '
        Me.cmMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuMedia, Me.MenuSingers, Me.MenuSettings, Me.MenuRemoteControl, Me.ToolStripSeparator11, Me.menuFullScreenToggle, Me.ToolStripSeparator9, Me.MenuMP3Gdownloads, Me.MenuHelp, Me.MenuAbout, Me.MenuLicense, Me.ToolStripSeparator6, Me.menuExit})
        Me.cmMainMenu.Name = "cmMainMenu"
        Me.cmMainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmMainMenu.Size = New System.Drawing.Size(195, 402)
        '
        'MenuMedia
        '
        Me.MenuMedia.Image = CType(resources.GetObject("MenuMedia.Image"), System.Drawing.Image)
        Me.MenuMedia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuMedia.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuMedia.Name = "MenuMedia"
        Me.MenuMedia.Size = New System.Drawing.Size(194, 38)
        Me.MenuMedia.Text = "Media"
        '
        'MenuSingers
        '
        Me.MenuSingers.Image = CType(resources.GetObject("MenuSingers.Image"), System.Drawing.Image)
        Me.MenuSingers.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuSingers.Name = "MenuSingers"
        Me.MenuSingers.Size = New System.Drawing.Size(194, 38)
        Me.MenuSingers.Text = "Singers"
        '
        'MenuSettings
        '
        Me.MenuSettings.Image = CType(resources.GetObject("MenuSettings.Image"), System.Drawing.Image)
        Me.MenuSettings.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuSettings.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuSettings.Name = "MenuSettings"
        Me.MenuSettings.Size = New System.Drawing.Size(194, 38)
        Me.MenuSettings.Text = "Settings"
        '
        'MenuRemoteControl
        '
        Me.MenuRemoteControl.Image = CType(resources.GetObject("MenuRemoteControl.Image"), System.Drawing.Image)
        Me.MenuRemoteControl.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuRemoteControl.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuRemoteControl.Name = "MenuRemoteControl"
        Me.MenuRemoteControl.Size = New System.Drawing.Size(194, 38)
        Me.MenuRemoteControl.Text = "Remote Control"
        Me.MenuRemoteControl.Visible = True
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(191, 6)
        '
        'menuFullScreenToggle
        '
        Me.menuFullScreenToggle.Image = CType(resources.GetObject("menuFullScreenToggle.Image"), System.Drawing.Image)
        Me.menuFullScreenToggle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuFullScreenToggle.ImageTransparentColor = System.Drawing.Color.White
        Me.menuFullScreenToggle.Name = "menuFullScreenToggle"
        Me.menuFullScreenToggle.Size = New System.Drawing.Size(194, 38)
        Me.menuFullScreenToggle.Text = "Full Screen Toggle"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(191, 6)
        '
        'MenuMP3Gdownloads
        '
        Me.MenuMP3Gdownloads.Image = CType(resources.GetObject("MenuMP3Gdownloads.Image"), System.Drawing.Image)
        Me.MenuMP3Gdownloads.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuMP3Gdownloads.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuMP3Gdownloads.Name = "MenuMP3Gdownloads"
        Me.MenuMP3Gdownloads.Size = New System.Drawing.Size(194, 38)
        Me.MenuMP3Gdownloads.Text = "Karaoke Downloads"
        Me.MenuMP3Gdownloads.ToolTipText = "Takes you to a page on our web site that lists some places to purchase and downl" & _
            "oad karaoke tracks online (requires internet access)"
        '
        'MenuHelp
        '
        Me.MenuHelp.Image = CType(resources.GetObject("MenuHelp.Image"), System.Drawing.Image)
        Me.MenuHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(194, 38)
        Me.MenuHelp.Text = "Help"
        '
        'MenuAbout
        '
        Me.MenuAbout.Image = CType(resources.GetObject("MenuAbout.Image"), System.Drawing.Image)
        Me.MenuAbout.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Size = New System.Drawing.Size(194, 38)
        Me.MenuAbout.Text = "About"
        '
        'MenuLicense
        '
        Me.MenuLicense.Image = CType(resources.GetObject("MenuLicense.Image"), System.Drawing.Image)
        Me.MenuLicense.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuLicense.Name = "MenuLicense"
        Me.MenuLicense.Size = New System.Drawing.Size(194, 38)
        Me.MenuLicense.Text = "License"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(191, 6)
        '
        'menuExit
        '
        Me.menuExit.Image = CType(resources.GetObject("menuExit.Image"), System.Drawing.Image)
        Me.menuExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Size = New System.Drawing.Size(194, 38)
        Me.menuExit.Text = "Exit"
        '
        'cmRotationMainMenu
        '
        Me.cmRotationMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAddSinger, Me.ToolStripSeparator2, Me.menuAddSingerList, Me.menuSaveSingerList, Me.menuSaveSelectedSingers, Me.ToolStripSeparator4, Me.menuToggleOptionalColumnsRotation, Me.ToolStripSeparator7, Me.menuClearRotationList})
        Me.cmRotationMainMenu.Name = "cmMedia"
        Me.cmRotationMainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmRotationMainMenu.Size = New System.Drawing.Size(212, 154)
        '
        'menuAddSinger
        '
        Me.menuAddSinger.Image = CType(resources.GetObject("menuAddSinger.Image"), System.Drawing.Image)
        Me.menuAddSinger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuAddSinger.Name = "menuAddSinger"
        Me.menuAddSinger.Size = New System.Drawing.Size(211, 22)
        Me.menuAddSinger.Text = "Add Singer [INS]"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(208, 6)
        '
        'menuAddSingerList
        '
        Me.menuAddSingerList.Image = CType(resources.GetObject("menuAddSingerList.Image"), System.Drawing.Image)
        Me.menuAddSingerList.Name = "menuAddSingerList"
        Me.menuAddSingerList.Size = New System.Drawing.Size(211, 22)
        Me.menuAddSingerList.Text = "Add Singer List"
        '
        'menuSaveSingerList
        '
        Me.menuSaveSingerList.Image = CType(resources.GetObject("menuSaveSingerList.Image"), System.Drawing.Image)
        Me.menuSaveSingerList.Name = "menuSaveSingerList"
        Me.menuSaveSingerList.Size = New System.Drawing.Size(211, 22)
        Me.menuSaveSingerList.Text = "Save Singer List"
        '
        'menuSaveSelectedSingers
        '
        Me.menuSaveSelectedSingers.Image = CType(resources.GetObject("menuSaveSelectedSingers.Image"), System.Drawing.Image)
        Me.menuSaveSelectedSingers.Name = "menuSaveSelectedSingers"
        Me.menuSaveSelectedSingers.Size = New System.Drawing.Size(211, 22)
        Me.menuSaveSelectedSingers.Text = "Save Selected Singers"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(208, 6)
        '
        'menuToggleOptionalColumnsRotation
        '
        Me.menuToggleOptionalColumnsRotation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuToggleRotationPlaceColumn, Me.menuToggleRotationSangColumn})
        Me.menuToggleOptionalColumnsRotation.Image = CType(resources.GetObject("menuToggleOptionalColumnsRotation.Image"), System.Drawing.Image)
        Me.menuToggleOptionalColumnsRotation.Name = "menuToggleOptionalColumnsRotation"
        Me.menuToggleOptionalColumnsRotation.Size = New System.Drawing.Size(211, 22)
        Me.menuToggleOptionalColumnsRotation.Text = "Toggle Optional Columns"
        '
        'menuToggleRotationPlaceColumn
        '
        Me.menuToggleRotationPlaceColumn.Name = "menuToggleRotationPlaceColumn"
        Me.menuToggleRotationPlaceColumn.Size = New System.Drawing.Size(102, 22)
        Me.menuToggleRotationPlaceColumn.Text = "Place"
        '
        'menuToggleRotationSangColumn
        '
        Me.menuToggleRotationSangColumn.Name = "menuToggleRotationSangColumn"
        Me.menuToggleRotationSangColumn.Size = New System.Drawing.Size(102, 22)
        Me.menuToggleRotationSangColumn.Text = "Sang"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(208, 6)
        '
        'menuClearRotationList
        '
        Me.menuClearRotationList.Image = CType(resources.GetObject("menuClearRotationList.Image"), System.Drawing.Image)
        Me.menuClearRotationList.Name = "menuClearRotationList"
        Me.menuClearRotationList.Size = New System.Drawing.Size(211, 22)
        Me.menuClearRotationList.Text = "Clear Rotation"
        '
        'cmMediaMainMenu
        '
        Me.cmMediaMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuShowByCategory, Me.menuShowAllCategories})
        Me.cmMediaMainMenu.Name = "cmMedia"
        Me.cmMediaMainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmMediaMainMenu.Size = New System.Drawing.Size(186, 48)
        '
        'menuShowByCategory
        '
        Me.menuShowByCategory.Image = CType(resources.GetObject("menuShowByCategory.Image"), System.Drawing.Image)
        Me.menuShowByCategory.Name = "menuShowByCategory"
        Me.menuShowByCategory.Size = New System.Drawing.Size(185, 22)
        Me.menuShowByCategory.Text = "Show by Category"
        '
        'menuShowAllCategories
        '
        Me.menuShowAllCategories.Image = CType(resources.GetObject("menuShowAllCategories.Image"), System.Drawing.Image)
        Me.menuShowAllCategories.Name = "menuShowAllCategories"
        Me.menuShowAllCategories.Size = New System.Drawing.Size(185, 22)
        Me.menuShowAllCategories.Text = "Show ALL Categories"
        '
        'timerCommandsCheck
        '
        Me.timerCommandsCheck.Interval = 500
        '
        'tlpSecondaryControls
        '
        Me.tlpSecondaryControls.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpSecondaryControls.BackColor = System.Drawing.Color.Black
        Me.tlpSecondaryControls.ColumnCount = 11
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSecondaryControls.Controls.Add(Me.usbFillerVolume, 6, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.ulFillerVolume, 6, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.ulMPX, 8, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.usbFontSize, 3, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.usbTempo, 4, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.usbCrossFadeTime, 5, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.panelEQheader, 2, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.tlpMPX, 8, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.tlpEqualizer, 2, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.panelSongPosition, 0, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.ulSoundEffects, 1, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.tlpSoundEffects, 1, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.ulFontSize, 3, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.ulTempo, 4, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.ulCrossFadeTime, 5, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.ulCPU, 9, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.ulViewBox, 10, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.progressCPU, 9, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.ulMasterVolume, 7, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.panelSongPositionHeader, 0, 0)
        Me.tlpSecondaryControls.Controls.Add(Me.tlpViewBox, 10, 1)
        Me.tlpSecondaryControls.Controls.Add(Me.usbMasterVolume, 7, 1)
        Me.tlpSecondaryControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpSecondaryControls.ForeColor = System.Drawing.Color.Transparent
        Me.tlpSecondaryControls.Location = New System.Drawing.Point(0, 444)
        Me.tlpSecondaryControls.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpSecondaryControls.Name = "tlpSecondaryControls"
        Me.tlpSecondaryControls.RowCount = 2
        Me.tlpSecondaryControls.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSecondaryControls.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSecondaryControls.Size = New System.Drawing.Size(984, 100)
        Me.tlpSecondaryControls.TabIndex = 45
        '
        'usbFillerVolume
        '
        Me.usbFillerVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbFillerVolume.Location = New System.Drawing.Point(738, 18)
        Me.usbFillerVolume.Margin = New System.Windows.Forms.Padding(1)
        Me.usbFillerVolume.MinimumSize = New System.Drawing.Size(40, 0)
        Me.usbFillerVolume.Name = "usbFillerVolume"
        Me.usbFillerVolume.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbFillerVolume.ScrollBarInfo.Enabled = True
        Me.usbFillerVolume.ScrollBarInfo.LargeChange = 1
        Me.usbFillerVolume.ScrollBarInfo.Maximum = -10
        Me.usbFillerVolume.ScrollBarInfo.Minimum = -100
        Me.usbFillerVolume.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance16.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook9.Appearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.Black
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook9.ButtonAppearance = Appearance17
        ScrollBarLook9.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.Standard
        ScrollBarLook9.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook9.TrackAppearance = Appearance18
        Me.usbFillerVolume.ScrollBarInfo.ScrollBarLook = ScrollBarLook9
        Me.usbFillerVolume.ScrollBarInfo.SetFocusOnClick = True
        Me.usbFillerVolume.ScrollBarInfo.Value = -100
        Me.usbFillerVolume.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbFillerVolume.Size = New System.Drawing.Size(40, 81)
        Me.usbFillerVolume.TabIndex = 74
        Me.usbFillerVolume.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'usbFontSize
        '
        Me.usbFontSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbFontSize.Location = New System.Drawing.Point(612, 18)
        Me.usbFontSize.Margin = New System.Windows.Forms.Padding(1)
        Me.usbFontSize.MinimumSize = New System.Drawing.Size(40, 0)
        Me.usbFontSize.Name = "usbFontSize"
        Me.usbFontSize.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbFontSize.ScrollBarInfo.Enabled = True
        Me.usbFontSize.ScrollBarInfo.LargeChange = 1
        Me.usbFontSize.ScrollBarInfo.Maximum = -8
        Me.usbFontSize.ScrollBarInfo.Minimum = -14
        Me.usbFontSize.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance19.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook10.Appearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.Black
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook10.ButtonAppearance = Appearance20
        ScrollBarLook10.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.Standard
        ScrollBarLook10.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook10.TrackAppearance = Appearance21
        Me.usbFontSize.ScrollBarInfo.ScrollBarLook = ScrollBarLook10
        Me.usbFontSize.ScrollBarInfo.SetFocusOnClick = True
        Me.usbFontSize.ScrollBarInfo.Value = -10
        Me.usbFontSize.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbFontSize.Size = New System.Drawing.Size(40, 81)
        Me.usbFontSize.TabIndex = 76
        Me.usbFontSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'usbTempo
        '
        Me.usbTempo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbTempo.Location = New System.Drawing.Point(654, 18)
        Me.usbTempo.Margin = New System.Windows.Forms.Padding(1)
        Me.usbTempo.MinimumSize = New System.Drawing.Size(40, 0)
        Me.usbTempo.Name = "usbTempo"
        Me.usbTempo.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbTempo.ScrollBarInfo.Enabled = True
        Me.usbTempo.ScrollBarInfo.LargeChange = 5
        Me.usbTempo.ScrollBarInfo.Maximum = 50
        Me.usbTempo.ScrollBarInfo.Minimum = -50
        Me.usbTempo.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance22.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook11.Appearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.Black
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook11.ButtonAppearance = Appearance23
        ScrollBarLook11.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.Standard
        ScrollBarLook11.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook11.TrackAppearance = Appearance24
        Me.usbTempo.ScrollBarInfo.ScrollBarLook = ScrollBarLook11
        Me.usbTempo.ScrollBarInfo.SetFocusOnClick = True
        Me.usbTempo.ScrollBarInfo.Value = -1
        Me.usbTempo.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbTempo.Size = New System.Drawing.Size(40, 81)
        Me.usbTempo.TabIndex = 75
        Me.usbTempo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'usbCrossFadeTime
        '
        Me.usbCrossFadeTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbCrossFadeTime.Location = New System.Drawing.Point(696, 18)
        Me.usbCrossFadeTime.Margin = New System.Windows.Forms.Padding(1)
        Me.usbCrossFadeTime.MinimumSize = New System.Drawing.Size(40, 0)
        Me.usbCrossFadeTime.Name = "usbCrossFadeTime"
        Me.usbCrossFadeTime.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbCrossFadeTime.ScrollBarInfo.Enabled = True
        Me.usbCrossFadeTime.ScrollBarInfo.LargeChange = 1
        Me.usbCrossFadeTime.ScrollBarInfo.Maximum = 0
        Me.usbCrossFadeTime.ScrollBarInfo.Minimum = -5
        Me.usbCrossFadeTime.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance35.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook12.Appearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.Black
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance36.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook12.ButtonAppearance = Appearance36
        ScrollBarLook12.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.Standard
        ScrollBarLook12.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook12.TrackAppearance = Appearance33
        Me.usbCrossFadeTime.ScrollBarInfo.ScrollBarLook = ScrollBarLook12
        Me.usbCrossFadeTime.ScrollBarInfo.SetFocusOnClick = True
        Me.usbCrossFadeTime.ScrollBarInfo.Value = -1
        Me.usbCrossFadeTime.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbCrossFadeTime.Size = New System.Drawing.Size(40, 81)
        Me.usbCrossFadeTime.TabIndex = 74
        Me.usbCrossFadeTime.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panelEQheader
        '
        Me.panelEQheader.AutoSize = True
        Me.panelEQheader.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelEQheader.Controls.Add(Me.ulEQmenu)
        Me.panelEQheader.Controls.Add(Me.ulEqualizer)
        Me.panelEQheader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelEQheader.Location = New System.Drawing.Point(341, 1)
        Me.panelEQheader.Margin = New System.Windows.Forms.Padding(1)
        Me.panelEQheader.Name = "panelEQheader"
        Me.panelEQheader.Size = New System.Drawing.Size(269, 15)
        Me.panelEQheader.TabIndex = 57
        Me.panelEQheader.Visible = False
        '
        'tlpMPX
        '
        Me.tlpMPX.AutoSize = True
        Me.tlpMPX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpMPX.ColumnCount = 1
        Me.tlpMPX.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMPX.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMPX.Controls.Add(Me.rbMPXStereo, 0, 0)
        Me.tlpMPX.Controls.Add(Me.rbMPXLeft, 0, 1)
        Me.tlpMPX.Controls.Add(Me.rbMPXRight, 0, 2)
        Me.tlpMPX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMPX.Location = New System.Drawing.Point(822, 18)
        Me.tlpMPX.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpMPX.Name = "tlpMPX"
        Me.tlpMPX.RowCount = 3
        Me.tlpMPX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpMPX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpMPX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpMPX.Size = New System.Drawing.Size(35, 81)
        Me.tlpMPX.TabIndex = 80
        '
        'tlpEqualizer
        '
        Me.tlpEqualizer.AutoSize = True
        Me.tlpEqualizer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpEqualizer.BackColor = System.Drawing.Color.Black
        Me.tlpEqualizer.ColumnCount = 10
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ01, 0, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ10, 9, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ09, 8, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ08, 7, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ07, 6, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ06, 5, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ05, 4, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ04, 3, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ03, 2, 1)
        Me.tlpEqualizer.Controls.Add(Me.usbEQ02, 1, 1)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ01, 0, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ02, 1, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ03, 2, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ04, 3, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ05, 4, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ06, 5, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ07, 6, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ08, 7, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ09, 8, 0)
        Me.tlpEqualizer.Controls.Add(Me.ulEQ10, 9, 0)
        Me.tlpEqualizer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEqualizer.Location = New System.Drawing.Point(340, 17)
        Me.tlpEqualizer.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpEqualizer.Name = "tlpEqualizer"
        Me.tlpEqualizer.RowCount = 2
        Me.tlpEqualizer.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEqualizer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEqualizer.Size = New System.Drawing.Size(271, 83)
        Me.tlpEqualizer.TabIndex = 26
        Me.tlpEqualizer.Visible = False
        '
        'usbEQ01
        '
        Me.usbEQ01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ01.Location = New System.Drawing.Point(1, 15)
        Me.usbEQ01.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ01.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ01.Name = "usbEQ01"
        Me.usbEQ01.NonAutoSize = New System.Drawing.Size(24, 17)
        Me.usbEQ01.ScrollBarInfo.Enabled = True
        Me.usbEQ01.ScrollBarInfo.LargeChange = 1
        Me.usbEQ01.ScrollBarInfo.Maximum = 15
        Me.usbEQ01.ScrollBarInfo.Minimum = -15
        Me.usbEQ01.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance28.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook13.Appearance = Appearance28
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.Black
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook13.ButtonAppearance = Appearance26
        ScrollBarLook13.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.Standard
        ScrollBarLook13.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook13.TrackAppearance = Appearance27
        Me.usbEQ01.ScrollBarInfo.ScrollBarLook = ScrollBarLook13
        Me.usbEQ01.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ01.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ01.Size = New System.Drawing.Size(26, 67)
        Me.usbEQ01.TabIndex = 63
        Me.usbEQ01.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'usbEQ10
        '
        Me.usbEQ10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ10.Location = New System.Drawing.Point(245, 15)
        Me.usbEQ10.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ10.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ10.Name = "usbEQ10"
        Me.usbEQ10.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ10.ScrollBarInfo.Enabled = True
        Me.usbEQ10.ScrollBarInfo.LargeChange = 1
        Me.usbEQ10.ScrollBarInfo.Maximum = 15
        Me.usbEQ10.ScrollBarInfo.Minimum = -15
        Me.usbEQ10.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance5.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook1.Appearance = Appearance5
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance1.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook1.ButtonAppearance = Appearance1
        ScrollBarLook1.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.Standard
        ScrollBarLook1.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook1.TrackAppearance = Appearance2
        Me.usbEQ10.ScrollBarInfo.ScrollBarLook = ScrollBarLook1
        Me.usbEQ10.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ10.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ10.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ10.TabIndex = 72
        Me.usbEQ10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'usbEQ09
        '
        Me.usbEQ09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ09.Location = New System.Drawing.Point(218, 15)
    End Sub

End Class
