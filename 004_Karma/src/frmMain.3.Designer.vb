Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ulCPU.Text = "CPU"
        Me.ToolTip1.SetToolTip(Me.ulCPU, "CPU usage %")
        Me.ulCPU.WrapText = False
        '
        'tlpTopPanel
        '
        Me.tlpTopPanel.AutoSize = True
        Me.tlpTopPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpTopPanel.ColumnCount = 13
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpTopPanel.Controls.Add(Me.cmdStop, 8, 0)
        Me.tlpTopPanel.Controls.Add(Me.lblTime, 12, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdMute, 2, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdMenu, 0, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdPlayFromStart, 6, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdFadeStop, 9, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdNextSong, 10, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdPlayPause, 7, 0)
        Me.tlpTopPanel.Controls.Add(Me.tlpPitchControl, 5, 0)
        Me.tlpTopPanel.Controls.Add(Me.tlpCDGtiming, 4, 0)
        Me.tlpTopPanel.Controls.Add(Me.tlpVolume, 3, 0)
        Me.tlpTopPanel.Controls.Add(Me.cmdNextSinger, 11, 0)
        Me.tlpTopPanel.Controls.Add(Me.tlpLRmeters, 1, 0)
        Me.tlpTopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpTopPanel.Location = New System.Drawing.Point(0, 0)
        Me.tlpTopPanel.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpTopPanel.Name = "tlpTopPanel"
        Me.tlpTopPanel.RowCount = 1
        Me.tlpTopPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTopPanel.Size = New System.Drawing.Size(984, 49)
        Me.tlpTopPanel.TabIndex = 25
        '
        'cmdStop
        '
        Me.cmdStop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.Name = "Arial"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.ForeColor = System.Drawing.Color.Red
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.cmdStop.Appearance = Appearance1
        Me.cmdStop.AutoSize = True
        Appearance2.BackColor = System.Drawing.Color.DarkRed
        Appearance2.BackColor2 = System.Drawing.Color.Red
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.cmdStop.HotTrackAppearance = Appearance2
        Me.cmdStop.Location = New System.Drawing.Point(725, 1)
        Me.cmdStop.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(29, 47)
        Me.cmdStop.TabIndex = 30
        Me.cmdStop.Text = "▐▌"
        Me.ToolTip1.SetToolTip(Me.cmdStop, "Stop [F9]")
        Me.cmdStop.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTime.Location = New System.Drawing.Point(885, 1)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(1)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(98, 47)
        Me.lblTime.TabIndex = 4
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblTime, "Playback Time Elapsed / Time Remaining (click to toggle)")
        '
        'cmdMute
        '
        Me.cmdMute.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.Black
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.Name = "Arial"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.cmdMute.Appearance = Appearance3
        Me.cmdMute.AutoSize = True
        Appearance4.BackColor = System.Drawing.Color.Blue
        Appearance4.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.cmdMute.HotTrackAppearance = Appearance4
        Me.cmdMute.Location = New System.Drawing.Point(405, 1)
        Me.cmdMute.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdMute.Name = "cmdMute"
        Me.cmdMute.Size = New System.Drawing.Size(35, 47)
        Me.cmdMute.TabIndex = 31
        Me.cmdMute.Text = "Mute"
        Me.ToolTip1.SetToolTip(Me.cmdMute, "Mute toggle [F1]")
        Me.cmdMute.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdMenu
        '
        Me.cmdMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.Black
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.Name = "Arial"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.cmdMenu.Appearance = Appearance5
        Me.cmdMenu.AutoSize = True
        Appearance6.BackColor = System.Drawing.Color.Blue
        Appearance6.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.cmdMenu.HotTrackAppearance = Appearance6
        Me.cmdMenu.Location = New System.Drawing.Point(1, 1)
        Me.cmdMenu.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdMenu.Name = "cmdMenu"
        Me.cmdMenu.Size = New System.Drawing.Size(39, 47)
        Me.cmdMenu.TabIndex = 18
        Me.cmdMenu.Text = "Menu"
        Me.cmdMenu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdPlayFromStart
        '
        Me.cmdPlayFromStart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.Black
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.Name = "Arial"
        Appearance7.FontData.SizeInPoints = 16.0!
        Appearance7.ForeColor = System.Drawing.Color.ForestGreen
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.cmdPlayFromStart.Appearance = Appearance7
        Me.cmdPlayFromStart.AutoSize = True
        Appearance8.BackColor = System.Drawing.Color.DarkGreen
        Appearance8.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.cmdPlayFromStart.HotTrackAppearance = Appearance8
        Me.cmdPlayFromStart.Location = New System.Drawing.Point(630, 1)
        Me.cmdPlayFromStart.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPlayFromStart.Name = "cmdPlayFromStart"
        Me.cmdPlayFromStart.Size = New System.Drawing.Size(51, 47)
        Me.cmdPlayFromStart.TabIndex = 22
        Me.cmdPlayFromStart.Text = "←►"
        Me.ToolTip1.SetToolTip(Me.cmdPlayFromStart, "Top (Play from start) [F7]")
        Me.cmdPlayFromStart.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdFadeStop
        '
        Me.cmdFadeStop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.Black
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.Name = "Arial"
        Appearance9.FontData.SizeInPoints = 12.0!
        Appearance9.ForeColor = System.Drawing.Color.Red
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.cmdFadeStop.Appearance = Appearance9
        Me.cmdFadeStop.AutoSize = True
        Appearance10.BackColor = System.Drawing.Color.DarkRed
        Appearance10.BackColor2 = System.Drawing.Color.Red
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.cmdFadeStop.HotTrackAppearance = Appearance10
        Me.cmdFadeStop.Location = New System.Drawing.Point(756, 1)
        Me.cmdFadeStop.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdFadeStop.Name = "cmdFadeStop"
        Me.cmdFadeStop.Size = New System.Drawing.Size(29, 47)
        Me.cmdFadeStop.TabIndex = 29
        Me.cmdFadeStop.Text = "▒█"
        Me.ToolTip1.SetToolTip(Me.cmdFadeStop, "Fade Stop [F10]")
        Me.cmdFadeStop.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdNextSong
        '
        Me.cmdNextSong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.Black
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.Name = "Arial"
        Appearance11.FontData.SizeInPoints = 16.0!
        Appearance11.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.cmdNextSong.Appearance = Appearance11
        Me.cmdNextSong.AutoSize = True
        Appearance12.BackColor = System.Drawing.Color.Blue
        Appearance12.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.cmdNextSong.HotTrackAppearance = Appearance12
        Me.cmdNextSong.Location = New System.Drawing.Point(787, 1)
        Me.cmdNextSong.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdNextSong.Name = "cmdNextSong"
        Me.cmdNextSong.Size = New System.Drawing.Size(42, 47)
        Me.cmdNextSong.TabIndex = 19
        Me.cmdNextSong.Text = "▲≡"
        Me.ToolTip1.SetToolTip(Me.cmdNextSong, "Next (play next song in playlist) [F11]")
        Me.cmdNextSong.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdPlayPause
        '
        Me.cmdPlayPause.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.Black
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Arial"
        Appearance13.FontData.SizeInPoints = 16.0!
        Appearance13.ForeColor = System.Drawing.Color.Lime
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.cmdPlayPause.Appearance = Appearance13
        Me.cmdPlayPause.AutoSize = True
        Appearance14.BackColor = System.Drawing.Color.DarkGreen
        Appearance14.BackColor2 = System.Drawing.Color.Lime
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.cmdPlayPause.HotTrackAppearance = Appearance14
        Me.cmdPlayPause.Location = New System.Drawing.Point(683, 1)
        Me.cmdPlayPause.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPlayPause.Name = "cmdPlayPause"
        Me.cmdPlayPause.Size = New System.Drawing.Size(40, 47)
        Me.cmdPlayPause.TabIndex = 21
        Me.cmdPlayPause.Text = "►‖"
        Me.ToolTip1.SetToolTip(Me.cmdPlayPause, "Play/Pause [F8]")
        Me.cmdPlayPause.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'tlpPitchControl
        '
        Me.tlpPitchControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpPitchControl.AutoSize = True
        Me.tlpPitchControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpPitchControl.ColumnCount = 2
        Me.tlpPitchControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPitchControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPitchControl.Controls.Add(Me.lblPitchLevel, 1, 0)
        Me.tlpPitchControl.Controls.Add(Me.cmdPitchDown, 0, 1)
        Me.tlpPitchControl.Controls.Add(Me.lblPitch, 0, 0)
        Me.tlpPitchControl.Controls.Add(Me.cmdPitchUp, 1, 1)
        Me.tlpPitchControl.Location = New System.Drawing.Point(564, 1)
        Me.tlpPitchControl.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpPitchControl.Name = "tlpPitchControl"
        Me.tlpPitchControl.RowCount = 2
        Me.tlpPitchControl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPitchControl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPitchControl.Size = New System.Drawing.Size(64, 47)
        Me.tlpPitchControl.TabIndex = 31
        '
        'lblPitchLevel
        '
        Me.lblPitchLevel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPitchLevel.AutoSize = True
        Me.lblPitchLevel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPitchLevel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitchLevel.Location = New System.Drawing.Point(33, 1)
        Me.lblPitchLevel.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPitchLevel.Name = "lblPitchLevel"
        Me.lblPitchLevel.Size = New System.Drawing.Size(30, 16)
        Me.lblPitchLevel.TabIndex = 4
        Me.lblPitchLevel.Text = "0"
        Me.lblPitchLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdPitchDown
        '
        Me.cmdPitchDown.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.Black
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.Name = "Arial"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.cmdPitchDown.Appearance = Appearance15
        Me.cmdPitchDown.AutoSize = True
        Appearance16.BackColor = System.Drawing.Color.Blue
        Appearance16.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.cmdPitchDown.HotTrackAppearance = Appearance16
        Me.cmdPitchDown.Location = New System.Drawing.Point(1, 19)
        Me.cmdPitchDown.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPitchDown.Name = "cmdPitchDown"
        Me.cmdPitchDown.Size = New System.Drawing.Size(30, 27)
        Me.cmdPitchDown.TabIndex = 25
        Me.cmdPitchDown.Text = "-"
        Me.ToolTip1.SetToolTip(Me.cmdPitchDown, "Pitch Down (Flat)")
        Me.cmdPitchDown.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblPitch
        '
        Me.lblPitch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPitch.AutoSize = True
        Me.lblPitch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch.ForeColor = System.Drawing.Color.DimGray
        Me.lblPitch.Location = New System.Drawing.Point(1, 1)
        Me.lblPitch.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPitch.Name = "lblPitch"
        Me.lblPitch.Size = New System.Drawing.Size(30, 16)
        Me.lblPitch.TabIndex = 28
        Me.lblPitch.Text = "Pitch"
        Me.lblPitch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdPitchUp
        '
        Me.cmdPitchUp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.Black
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.Name = "Arial"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.cmdPitchUp.Appearance = Appearance17
        Me.cmdPitchUp.AutoSize = True
        Appearance18.BackColor = System.Drawing.Color.Blue
        Appearance18.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.cmdPitchUp.HotTrackAppearance = Appearance18
        Me.cmdPitchUp.Location = New System.Drawing.Point(33, 19)
        Me.cmdPitchUp.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPitchUp.Name = "cmdPitchUp"
        Me.cmdPitchUp.Size = New System.Drawing.Size(30, 27)
        Me.cmdPitchUp.TabIndex = 24
        Me.cmdPitchUp.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdPitchUp, "Pitch Up (Sharp)")
        Me.cmdPitchUp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'tlpCDGtiming
        '
        Me.tlpCDGtiming.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpCDGtiming.AutoSize = True
        Me.tlpCDGtiming.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpCDGtiming.ColumnCount = 2
        Me.tlpCDGtiming.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCDGtiming.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCDGtiming.Controls.Add(Me.lblCDGTiming, 0, 0)
        Me.tlpCDGtiming.Controls.Add(Me.lblCDGTimingLevel, 1, 0)
        Me.tlpCDGtiming.Controls.Add(Me.cmdCDGTimingDown, 0, 1)
        Me.tlpCDGtiming.Controls.Add(Me.cmdCDGTimingUp, 1, 1)
        Me.tlpCDGtiming.Location = New System.Drawing.Point(496, 1)
        Me.tlpCDGtiming.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpCDGtiming.Name = "tlpCDGtiming"
        Me.tlpCDGtiming.RowCount = 2
        Me.tlpCDGtiming.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCDGtiming.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCDGtiming.Size = New System.Drawing.Size(66, 47)
        Me.tlpCDGtiming.TabIndex = 32
        '
        'lblCDGTiming
        '
        Me.lblCDGTiming.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCDGTiming.AutoSize = True
        Me.lblCDGTiming.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDGTiming.ForeColor = System.Drawing.Color.DimGray
        Me.lblCDGTiming.Location = New System.Drawing.Point(1, 1)
        Me.lblCDGTiming.Margin = New System.Windows.Forms.Padding(1)
        Me.lblCDGTiming.Name = "lblCDGTiming"
        Me.lblCDGTiming.Size = New System.Drawing.Size(31, 16)
        Me.lblCDGTiming.TabIndex = 27
        Me.lblCDGTiming.Text = "cdgT"
        Me.lblCDGTiming.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCDGTimingLevel
        '
        Me.lblCDGTimingLevel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCDGTimingLevel.AutoSize = True
        Me.lblCDGTimingLevel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCDGTimingLevel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDGTimingLevel.Location = New System.Drawing.Point(34, 1)
        Me.lblCDGTimingLevel.Margin = New System.Windows.Forms.Padding(1)
        Me.lblCDGTimingLevel.Name = "lblCDGTimingLevel"
        Me.lblCDGTimingLevel.Size = New System.Drawing.Size(31, 16)
        Me.lblCDGTimingLevel.TabIndex = 4
        Me.lblCDGTimingLevel.Text = "0"
        Me.lblCDGTimingLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCDGTimingDown
        '
        Me.cmdCDGTimingDown.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.Black
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.Name = "Arial"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.cmdCDGTimingDown.Appearance = Appearance19
        Me.cmdCDGTimingDown.AutoSize = True
        Appearance20.BackColor = System.Drawing.Color.Blue
        Appearance20.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.cmdCDGTimingDown.HotTrackAppearance = Appearance20
        Me.cmdCDGTimingDown.Location = New System.Drawing.Point(1, 19)
        Me.cmdCDGTimingDown.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdCDGTimingDown.Name = "cmdCDGTimingDown"
        Me.cmdCDGTimingDown.Size = New System.Drawing.Size(31, 27)
        Me.cmdCDGTimingDown.TabIndex = 25
        Me.cmdCDGTimingDown.Text = "-"
        Me.ToolTip1.SetToolTip(Me.cmdCDGTimingDown, "Reduce CDG Lyrics Timing [F5]")
        Me.cmdCDGTimingDown.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdCDGTimingUp
        '
        Me.cmdCDGTimingUp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.Black
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.Name = "Arial"
        Appearance21.FontData.SizeInPoints = 10.0!
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.cmdCDGTimingUp.Appearance = Appearance21
        Me.cmdCDGTimingUp.AutoSize = True
        Appearance22.BackColor = System.Drawing.Color.Blue
        Appearance22.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.White
        Me.cmdCDGTimingUp.HotTrackAppearance = Appearance22
        Me.cmdCDGTimingUp.Location = New System.Drawing.Point(34, 19)
        Me.cmdCDGTimingUp.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdCDGTimingUp.Name = "cmdCDGTimingUp"
        Me.cmdCDGTimingUp.Size = New System.Drawing.Size(31, 27)
        Me.cmdCDGTimingUp.TabIndex = 24
        Me.cmdCDGTimingUp.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdCDGTimingUp, "Increase CDG Lyrics Timing [F6]")
        Me.cmdCDGTimingUp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'tlpVolume
        '
        Me.tlpVolume.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpVolume.AutoSize = True
        Me.tlpVolume.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpVolume.ColumnCount = 2
        Me.tlpVolume.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpVolume.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpVolume.Controls.Add(Me.lblVolume, 0, 0)
        Me.tlpVolume.Controls.Add(Me.cmdVolumeDown, 0, 1)
        Me.tlpVolume.Controls.Add(Me.cmdVolumeUp, 1, 1)
        Me.tlpVolume.Controls.Add(Me.lblVolumeLevel, 1, 0)
        Me.tlpVolume.Location = New System.Drawing.Point(442, 1)
        Me.tlpVolume.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpVolume.Name = "tlpVolume"
        Me.tlpVolume.RowCount = 2
        Me.tlpVolume.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpVolume.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpVolume.Size = New System.Drawing.Size(52, 47)
        Me.tlpVolume.TabIndex = 33
        '
        'lblVolume
        '
        Me.lblVolume.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVolume.AutoSize = True
        Me.lblVolume.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolume.ForeColor = System.Drawing.Color.DimGray
        Me.lblVolume.Location = New System.Drawing.Point(3, 1)
        Me.lblVolume.Margin = New System.Windows.Forms.Padding(1)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(22, 16)
        Me.lblVolume.TabIndex = 26
        Me.lblVolume.Text = "Vol"
        Me.lblVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdVolumeDown
        '
        Me.cmdVolumeDown.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.Black
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.Name = "Arial"
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        Me.cmdVolumeDown.Appearance = Appearance23
        Me.cmdVolumeDown.AutoSize = True
        Appearance24.BackColor = System.Drawing.Color.Blue
        Appearance24.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.White
        Me.cmdVolumeDown.HotTrackAppearance = Appearance24
        Me.cmdVolumeDown.Location = New System.Drawing.Point(1, 19)
        Me.cmdVolumeDown.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdVolumeDown.Name = "cmdVolumeDown"
        Me.cmdVolumeDown.Size = New System.Drawing.Size(24, 27)
        Me.cmdVolumeDown.TabIndex = 25
        Me.cmdVolumeDown.Text = "-"
        Me.ToolTip1.SetToolTip(Me.cmdVolumeDown, "Volume Down [F3]")
        Me.cmdVolumeDown.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cmdVolumeUp
        '
        Me.cmdVolumeUp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.Black
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.Name = "Arial"
        Appearance25.FontData.SizeInPoints = 10.0!
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.cmdVolumeUp.Appearance = Appearance25
        Me.cmdVolumeUp.AutoSize = True
        Appearance26.BackColor = System.Drawing.Color.Blue
        Appearance26.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.White
        Me.cmdVolumeUp.HotTrackAppearance = Appearance26
        Me.cmdVolumeUp.Location = New System.Drawing.Point(27, 19)
        Me.cmdVolumeUp.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdVolumeUp.Name = "cmdVolumeUp"
        Me.cmdVolumeUp.Size = New System.Drawing.Size(24, 27)
        Me.cmdVolumeUp.TabIndex = 24
        Me.cmdVolumeUp.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdVolumeUp, "Volume Up [F4]")
        Me.cmdVolumeUp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblVolumeLevel
        '
        Me.lblVolumeLevel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVolumeLevel.AutoSize = True
        Me.lblVolumeLevel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblVolumeLevel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolumeLevel.Location = New System.Drawing.Point(27, 1)
        Me.lblVolumeLevel.Margin = New System.Windows.Forms.Padding(1)
        Me.lblVolumeLevel.Name = "lblVolumeLevel"
        Me.lblVolumeLevel.Size = New System.Drawing.Size(24, 16)
        Me.lblVolumeLevel.TabIndex = 4
        Me.lblVolumeLevel.Text = "10"
        Me.lblVolumeLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdNextSinger
        '
        Me.cmdNextSinger.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.Black
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.Name = "Arial"
        Appearance27.FontData.SizeInPoints = 16.0!
        Appearance27.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance27.TextHAlignAsString = "Center"
        Appearance27.TextVAlignAsString = "Middle"
        Me.cmdNextSinger.Appearance = Appearance27
        Me.cmdNextSinger.AutoSize = True
        Appearance28.BackColor = System.Drawing.Color.Blue
        Appearance28.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.White
        Me.cmdNextSinger.HotTrackAppearance = Appearance28
        Me.cmdNextSinger.Location = New System.Drawing.Point(831, 1)
        Me.cmdNextSinger.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdNextSinger.Name = "cmdNextSinger"
        Me.cmdNextSinger.Size = New System.Drawing.Size(52, 47)
        Me.cmdNextSinger.TabIndex = 30
        Me.cmdNextSinger.Text = "▲☺"
        Me.ToolTip1.SetToolTip(Me.cmdNextSinger, "Next Singer (play next song assigned to a singer) [F12]")
        Me.cmdNextSinger.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'tlpLRmeters
        '
        Me.tlpLRmeters.AutoSize = True
        Me.tlpLRmeters.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpLRmeters.ColumnCount = 1
        Me.tlpLRmeters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLRmeters.Controls.Add(Me.LRMeterMain, 0, 1)
        Me.tlpLRmeters.Controls.Add(Me.lblKarmaLicensedTo, 0, 0)
        Me.tlpLRmeters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLRmeters.Location = New System.Drawing.Point(41, 0)
        Me.tlpLRmeters.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpLRmeters.Name = "tlpLRmeters"
        Me.tlpLRmeters.RowCount = 2
        Me.tlpLRmeters.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLRmeters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLRmeters.Size = New System.Drawing.Size(363, 49)
        Me.tlpLRmeters.TabIndex = 34
        '
        'LRMeterMain
        '
        Me.LRMeterMain.AutoSize = True
        Me.LRMeterMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LRMeterMain.BackColor = System.Drawing.Color.Black
        Me.LRMeterMain.BassStream = 0
        Me.LRMeterMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LRMeterMain.ForeColor = System.Drawing.Color.Navy
        Me.LRMeterMain.Location = New System.Drawing.Point(2, 15)
        Me.LRMeterMain.Margin = New System.Windows.Forms.Padding(2)
        Me.LRMeterMain.MeterEnabled = False
        Me.LRMeterMain.MinimumSize = New System.Drawing.Size(0, 32)
        Me.LRMeterMain.Name = "LRMeterMain"
        Me.LRMeterMain.RefreshInterval = 30
        Me.LRMeterMain.Size = New System.Drawing.Size(359, 32)
        Me.LRMeterMain.TabIndex = 32
        '
        'lblKarmaLicensedTo
        '
        Me.lblKarmaLicensedTo.AutoSize = True
        Me.lblKarmaLicensedTo.BackColor = System.Drawing.Color.Transparent
        Me.lblKarmaLicensedTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKarmaLicensedTo.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKarmaLicensedTo.ForeColor = System.Drawing.Color.Gray
        Me.lblKarmaLicensedTo.Location = New System.Drawing.Point(0, 0)
        Me.lblKarmaLicensedTo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblKarmaLicensedTo.Name = "lblKarmaLicensedTo"
        Me.lblKarmaLicensedTo.Size = New System.Drawing.Size(363, 13)
        Me.lblKarmaLicensedTo.TabIndex = 33
        Me.lblKarmaLicensedTo.Text = "Loading...Please Wait"
        Me.lblKarmaLicensedTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarmaLicensedTo.Visible = False
        '
        'cmPlaylistMainMenu
        '
        Me.cmPlaylistMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuInsertPlaylist, Me.menuInsertPlaylistBeforeSelected, Me.menuAppendPlaylist, Me.menuOpenPlaylist, Me.menuSavePlaylist, Me.ToolStripSeparator1, Me.menuShuffleDJSongs, Me.ToolStripSeparator3, Me.menuManuallyAddMediaFile, Me.ToolStripSeparator8, Me.menuTogglePlaylistColumns, Me.ToolStripSeparator5, Me.menuClearPlaylist})
        Me.cmPlaylistMainMenu.Name = "cmMedia"
        Me.cmPlaylistMainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmPlaylistMainMenu.Size = New System.Drawing.Size(255, 226)
        '
        'menuInsertPlaylist
        '
        Me.menuInsertPlaylist.Image = CType(resources.GetObject("menuInsertPlaylist.Image"), System.Drawing.Image)
        Me.menuInsertPlaylist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuInsertPlaylist.Name = "menuInsertPlaylist"
        Me.menuInsertPlaylist.Size = New System.Drawing.Size(254, 22)
        Me.menuInsertPlaylist.Text = "Insert Playlist"
        '
        'menuInsertPlaylistBeforeSelected
        '
        Me.menuInsertPlaylistBeforeSelected.Image = CType(resources.GetObject("menuInsertPlaylistBeforeSelected.Image"), System.Drawing.Image)
        Me.menuInsertPlaylistBeforeSelected.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuInsertPlaylistBeforeSelected.Name = "menuInsertPlaylistBeforeSelected"
        Me.menuInsertPlaylistBeforeSelected.Size = New System.Drawing.Size(254, 22)
        Me.menuInsertPlaylistBeforeSelected.Text = "Insert Playlist before Selected Item"
        '
        'menuAppendPlaylist
        '
        Me.menuAppendPlaylist.Image = CType(resources.GetObject("menuAppendPlaylist.Image"), System.Drawing.Image)
        Me.menuAppendPlaylist.Name = "menuAppendPlaylist"
        Me.menuAppendPlaylist.Size = New System.Drawing.Size(254, 22)
        Me.menuAppendPlaylist.Text = "Append Playlist (to end of list)"
        '
        'menuOpenPlaylist
        '
        Me.menuOpenPlaylist.Image = CType(resources.GetObject("menuOpenPlaylist.Image"), System.Drawing.Image)
        Me.menuOpenPlaylist.Name = "menuOpenPlaylist"
        Me.menuOpenPlaylist.Size = New System.Drawing.Size(254, 22)
        Me.menuOpenPlaylist.Text = "Open Playlist (clears existing)"
        '
        'menuSavePlaylist
        '
        Me.menuSavePlaylist.Image = CType(resources.GetObject("menuSavePlaylist.Image"), System.Drawing.Image)
        Me.menuSavePlaylist.Name = "menuSavePlaylist"
        Me.menuSavePlaylist.Size = New System.Drawing.Size(254, 22)
        Me.menuSavePlaylist.Text = "Save Playlist"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(251, 6)
        '
        'menuShuffleDJSongs
        '
        Me.menuShuffleDJSongs.Image = CType(resources.GetObject("menuShuffleDJSongs.Image"), System.Drawing.Image)
        Me.menuShuffleDJSongs.Name = "menuShuffleDJSongs"
        Me.menuShuffleDJSongs.Size = New System.Drawing.Size(254, 22)
        Me.menuShuffleDJSongs.Text = "Shuffle DJ Songs"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(251, 6)
        '
        'menuManuallyAddMediaFile
        '
        Me.menuManuallyAddMediaFile.Image = CType(resources.GetObject("menuManuallyAddMediaFile.Image"), System.Drawing.Image)
        Me.menuManuallyAddMediaFile.Name = "menuManuallyAddMediaFile"
        Me.menuManuallyAddMediaFile.Size = New System.Drawing.Size(254, 22)
        Me.menuManuallyAddMediaFile.Text = "Manually Add Media File"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(251, 6)
        '
        'menuTogglePlaylistColumns
        '
        Me.menuTogglePlaylistColumns.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuTogglePlaylistPlaceColumn, Me.menuTogglePlaylistArtistColumn, Me.menuTogglePlaylistPitchColumn})
        Me.menuTogglePlaylistColumns.Image = CType(resources.GetObject("menuTogglePlaylistColumns.Image"), System.Drawing.Image)
        Me.menuTogglePlaylistColumns.Name = "menuTogglePlaylistColumns"
        Me.menuTogglePlaylistColumns.Size = New System.Drawing.Size(254, 22)
        Me.menuTogglePlaylistColumns.Text = "Toggle Optional Columns"
        '
        'menuTogglePlaylistPlaceColumn
        '
        Me.menuTogglePlaylistPlaceColumn.Name = "menuTogglePlaylistPlaceColumn"
        Me.menuTogglePlaylistPlaceColumn.Size = New System.Drawing.Size(102, 22)
        Me.menuTogglePlaylistPlaceColumn.Text = "Place"
        '
        'menuTogglePlaylistArtistColumn
        '
        Me.menuTogglePlaylistArtistColumn.Name = "menuTogglePlaylistArtistColumn"
        Me.menuTogglePlaylistArtistColumn.Size = New System.Drawing.Size(102, 22)
    End Sub


End Class
