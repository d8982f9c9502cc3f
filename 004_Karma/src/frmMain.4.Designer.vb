Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ScrollBarLook34 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook35 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook36 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook37 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook38 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook39 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook40 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook41 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook42 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ' 
        ' usbEQ09
        ' 
        Me.usbEQ09.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ09.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ09.Name = "usbEQ09"
        Me.usbEQ09.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ09.ScrollBarInfo.Enabled = True
        Me.usbEQ09.ScrollBarInfo.LargeChange = 1
        Me.usbEQ09.ScrollBarInfo.Maximum = 15
        Me.usbEQ09.ScrollBarInfo.Minimum = -15
        Me.usbEQ09.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance63.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook34.Appearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance64.BackColor2 = System.Drawing.Color.Black
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance64.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook34.ButtonAppearance = Appearance64
        ScrollBarLook34.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook34.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook34.TrackAppearance = Appearance68
        Me.usbEQ09.ScrollBarInfo.ScrollBarLook = ScrollBarLook34
        Me.usbEQ09.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ09.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ09.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ09.TabIndex = 71
        Me.usbEQ09.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ08
        ' 
        Me.usbEQ08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ08.Location = New System.Drawing.Point(191, 15)
        Me.usbEQ08.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ08.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ08.Name = "usbEQ08"
        Me.usbEQ08.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ08.ScrollBarInfo.Enabled = True
        Me.usbEQ08.ScrollBarInfo.LargeChange = 1
        Me.usbEQ08.ScrollBarInfo.Maximum = 15
        Me.usbEQ08.ScrollBarInfo.Minimum = -15
        Me.usbEQ08.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance46.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook35.Appearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance47.BackColor2 = System.Drawing.Color.Black
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance47.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook35.ButtonAppearance = Appearance47
        ScrollBarLook35.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook35.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook35.TrackAppearance = Appearance48
        Me.usbEQ08.ScrollBarInfo.ScrollBarLook = ScrollBarLook35
        Me.usbEQ08.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ08.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ08.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ08.TabIndex = 70
        Me.usbEQ08.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ07
        ' 
        Me.usbEQ07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ07.Location = New System.Drawing.Point(164, 15)
        Me.usbEQ07.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ07.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ07.Name = "usbEQ07"
        Me.usbEQ07.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ07.ScrollBarInfo.Enabled = True
        Me.usbEQ07.ScrollBarInfo.LargeChange = 1
        Me.usbEQ07.ScrollBarInfo.Maximum = 15
        Me.usbEQ07.ScrollBarInfo.Minimum = -15
        Me.usbEQ07.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance28.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook36.Appearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance29.BackColor2 = System.Drawing.Color.Black
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook36.ButtonAppearance = Appearance29
        ScrollBarLook36.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook36.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook36.TrackAppearance = Appearance30
        Me.usbEQ07.ScrollBarInfo.ScrollBarLook = ScrollBarLook36
        Me.usbEQ07.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ07.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ07.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ07.TabIndex = 69
        Me.usbEQ07.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ06
        ' 
        Me.usbEQ06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ06.Location = New System.Drawing.Point(137, 15)
        Me.usbEQ06.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ06.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ06.Name = "usbEQ06"
        Me.usbEQ06.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ06.ScrollBarInfo.Enabled = True
        Me.usbEQ06.ScrollBarInfo.LargeChange = 1
        Me.usbEQ06.ScrollBarInfo.Maximum = 15
        Me.usbEQ06.ScrollBarInfo.Minimum = -15
        Me.usbEQ06.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance9.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook37.Appearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance10.BackColor2 = System.Drawing.Color.Black
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook37.ButtonAppearance = Appearance10
        ScrollBarLook37.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook37.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook37.TrackAppearance = Appearance11
        Me.usbEQ06.ScrollBarInfo.ScrollBarLook = ScrollBarLook37
        Me.usbEQ06.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ06.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ06.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ06.TabIndex = 68
        Me.usbEQ06.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ05
        ' 
        Me.usbEQ05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ05.Location = New System.Drawing.Point(110, 15)
        Me.usbEQ05.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ05.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ05.Name = "usbEQ05"
        Me.usbEQ05.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ05.ScrollBarInfo.Enabled = True
        Me.usbEQ05.ScrollBarInfo.LargeChange = 1
        Me.usbEQ05.ScrollBarInfo.Maximum = 15
        Me.usbEQ05.ScrollBarInfo.Minimum = -15
        Me.usbEQ05.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance69.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook38.Appearance = Appearance69
        Appearance70.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance70.BackColor2 = System.Drawing.Color.Black
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance70.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook38.ButtonAppearance = Appearance70
        ScrollBarLook38.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook38.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance71.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook38.TrackAppearance = Appearance71
        Me.usbEQ05.ScrollBarInfo.ScrollBarLook = ScrollBarLook38
        Me.usbEQ05.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ05.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ05.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ05.TabIndex = 67
        Me.usbEQ05.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ04
        ' 
        Me.usbEQ04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ04.Location = New System.Drawing.Point(83, 15)
        Me.usbEQ04.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ04.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ04.Name = "usbEQ04"
        Me.usbEQ04.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ04.ScrollBarInfo.Enabled = True
        Me.usbEQ04.ScrollBarInfo.LargeChange = 1
        Me.usbEQ04.ScrollBarInfo.Maximum = 15
        Me.usbEQ04.ScrollBarInfo.Minimum = -15
        Me.usbEQ04.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance7.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook39.Appearance = Appearance7
        Appearance24.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance24.BackColor2 = System.Drawing.Color.Black
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook39.ButtonAppearance = Appearance24
        ScrollBarLook39.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook39.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook39.TrackAppearance = Appearance35
        Me.usbEQ04.ScrollBarInfo.ScrollBarLook = ScrollBarLook39
        Me.usbEQ04.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ04.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ04.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ04.TabIndex = 66
        Me.usbEQ04.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ03
        ' 
        Me.usbEQ03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ03.Location = New System.Drawing.Point(56, 15)
        Me.usbEQ03.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ03.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ03.Name = "usbEQ03"
        Me.usbEQ03.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ03.ScrollBarInfo.Enabled = True
        Me.usbEQ03.ScrollBarInfo.LargeChange = 1
        Me.usbEQ03.ScrollBarInfo.Maximum = 15
        Me.usbEQ03.ScrollBarInfo.Minimum = -15
        Me.usbEQ03.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance51.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook40.Appearance = Appearance51
        Appearance53.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance53.BackColor2 = System.Drawing.Color.Black
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance53.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook40.ButtonAppearance = Appearance53
        ScrollBarLook40.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook40.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook40.TrackAppearance = Appearance54
        Me.usbEQ03.ScrollBarInfo.ScrollBarLook = ScrollBarLook40
        Me.usbEQ03.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ03.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ03.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ03.TabIndex = 65
        Me.usbEQ03.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' usbEQ02
        ' 
        Me.usbEQ02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbEQ02.Location = New System.Drawing.Point(29, 15)
        Me.usbEQ02.Margin = New System.Windows.Forms.Padding(1)
        Me.usbEQ02.MinimumSize = New System.Drawing.Size(25, 0)
        Me.usbEQ02.Name = "usbEQ02"
        Me.usbEQ02.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbEQ02.ScrollBarInfo.Enabled = True
        Me.usbEQ02.ScrollBarInfo.LargeChange = 1
        Me.usbEQ02.ScrollBarInfo.Maximum = 15
        Me.usbEQ02.ScrollBarInfo.Minimum = -15
        Me.usbEQ02.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance89.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook41.Appearance = Appearance89
        Appearance90.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance90.BackColor2 = System.Drawing.Color.Black
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance90.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook41.ButtonAppearance = Appearance90
        ScrollBarLook41.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook41.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook41.TrackAppearance = Appearance91
        Me.usbEQ02.ScrollBarInfo.ScrollBarLook = ScrollBarLook41
        Me.usbEQ02.ScrollBarInfo.SetFocusOnClick = True
        Me.usbEQ02.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbEQ02.Size = New System.Drawing.Size(25, 67)
        Me.usbEQ02.TabIndex = 64
        Me.usbEQ02.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' panelSongPositionHeader
        ' 
        Me.panelSongPositionHeader.AutoSize = True
        Me.panelSongPositionHeader.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelSongPositionHeader.Controls.Add(Me.cmdSecondarySizeDecrease)
        Me.panelSongPositionHeader.Controls.Add(Me.cmdNewShow)
        Me.panelSongPositionHeader.Controls.Add(Me.cmdSecondarySizeIncrease)
        Me.panelSongPositionHeader.Controls.Add(Me.ulSongPosition)
        Me.panelSongPositionHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSongPositionHeader.Location = New System.Drawing.Point(1, 1)
        Me.panelSongPositionHeader.Margin = New System.Windows.Forms.Padding(1)
        Me.panelSongPositionHeader.Name = "panelSongPositionHeader"
        Me.panelSongPositionHeader.Size = New System.Drawing.Size(266, 15)
        Me.panelSongPositionHeader.TabIndex = 58
        ' 
        ' tlpViewBox
        ' 
        Me.tlpViewBox.AutoSize = True
        Me.tlpViewBox.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpViewBox.ColumnCount = 2
        Me.tlpViewBox.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F))
        Me.tlpViewBox.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F))
        Me.tlpViewBox.Controls.Add(Me.cmdEditNSD, 0, 3)
        Me.tlpViewBox.Controls.Add(Me.cbViewScroller, 1, 2)
        Me.tlpViewBox.Controls.Add(Me.cbViewVideo1, 0, 1)
        Me.tlpViewBox.Controls.Add(Me.cbViewVideo2, 1, 1)
        Me.tlpViewBox.Controls.Add(Me.cbViewNSD, 0, 2)
        Me.tlpViewBox.Controls.Add(Me.cbViewSFX, 0, 0)
        Me.tlpViewBox.Controls.Add(Me.cbViewEQ, 1, 0)
        Me.tlpViewBox.Controls.Add(Me.cmdEditScroller, 1, 3)
        Me.tlpViewBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpViewBox.Location = New System.Drawing.Point(890, 17)
        Me.tlpViewBox.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpViewBox.Name = "tlpViewBox"
        Me.tlpViewBox.RowCount = 4
        Me.tlpViewBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F))
        Me.tlpViewBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F))
        Me.tlpViewBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F))
        Me.tlpViewBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F))
        Me.tlpViewBox.Size = New System.Drawing.Size(94, 83)
        Me.tlpViewBox.TabIndex = 59
        ' 
        ' usbMasterVolume
        ' 
        Me.usbMasterVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usbMasterVolume.Location = New System.Drawing.Point(780, 18)
        Me.usbMasterVolume.Margin = New System.Windows.Forms.Padding(1)
        Me.usbMasterVolume.MinimumSize = New System.Drawing.Size(40, 0)
        Me.usbMasterVolume.Name = "usbMasterVolume"
        Me.usbMasterVolume.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.usbMasterVolume.ScrollBarInfo.Enabled = True
        Me.usbMasterVolume.ScrollBarInfo.LargeChange = 1
        Me.usbMasterVolume.ScrollBarInfo.Maximum = 0
        Me.usbMasterVolume.ScrollBarInfo.Minimum = -100
        Me.usbMasterVolume.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Appearance57.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook42.Appearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(40)))), (CInt((CByte(40)))), (CInt((CByte(40)))))
        Appearance58.BackColor2 = System.Drawing.Color.Black
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance58.BorderAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook42.ButtonAppearance = Appearance58
        ScrollBarLook42.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.None
        ScrollBarLook42.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BackColor = System.Drawing.Color.Transparent
        ScrollBarLook42.TrackAppearance = Appearance59
        Me.usbMasterVolume.ScrollBarInfo.ScrollBarLook = ScrollBarLook42
        Me.usbMasterVolume.ScrollBarInfo.SetFocusOnClick = True
        Me.usbMasterVolume.ScrollBarInfo.Value = -50
        Me.usbMasterVolume.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.usbMasterVolume.Size = New System.Drawing.Size(40, 81)
        Me.usbMasterVolume.TabIndex = 73
        Me.usbMasterVolume.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' cmEQmenu
        ' 
        Me.cmEQmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOpenEQ, Me.menuSaveEQ, Me.ToolStripSeparator10, Me.menuEQoff})
        Me.cmEQmenu.Name = "cmEQmenu"
        Me.cmEQmenu.Size = New System.Drawing.Size(140, 76)
        ' 
        ' menuOpenEQ
        ' 
        Me.menuOpenEQ.Image = CType(resources.GetObject("menuOpenEQ.Image"), System.Drawing.Image)
        Me.menuOpenEQ.Name = "menuOpenEQ"
        Me.menuOpenEQ.Size = New System.Drawing.Size(139, 22)
        Me.menuOpenEQ.Text = "Open EQ"
        ' 
        ' menuSaveEQ
        ' 
        Me.menuSaveEQ.Image = CType(resources.GetObject("menuSaveEQ.Image"), System.Drawing.Image)
        Me.menuSaveEQ.Name = "menuSaveEQ"
        Me.menuSaveEQ.Size = New System.Drawing.Size(139, 22)
        Me.menuSaveEQ.Text = "Save EQ"
        ' 
        ' ToolStripSeparator10
        ' 
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(136, 6)
        ' 
        ' menuEQoff
        ' 
        Me.menuEQoff.Name = "menuEQoff"
        Me.menuEQoff.Size = New System.Drawing.Size(139, 22)
        Me.menuEQoff.Text = "EQ Off (Flat)"
        ' 
        ' frmMain
        ' 
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(984, 544)
        Me.Controls.Add(Me.splitMain)
        Me.Controls.Add(Me.tlpSecondaryControls)
        Me.Controls.Add(Me.tlpTopPanel)
        Me.ForeColor = System.Drawing.Color.LightGray
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 550)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loading...Please Wait"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelSongPosition.ResumeLayout(False)
        CType((Me.pbSongPosition), System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpSoundEffects.ResumeLayout(False)
        Me.tlpSoundEffects.PerformLayout()
        Me.splitMain.Panel1.ResumeLayout(False)
        Me.splitMain.Panel2.ResumeLayout(False)
        Me.splitMain.ResumeLayout(False)
        Me.panelMain1.ResumeLayout(False)
        Me.splitMediaRotation.Panel1.ResumeLayout(False)
        Me.splitMediaRotation.Panel2.ResumeLayout(False)
        Me.splitMediaRotation.ResumeLayout(False)
        Me.panelMedia.ResumeLayout(False)
        Me.panelMedia.PerformLayout()
        CType((Me.ugMedia), System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpSearch.ResumeLayout(False)
        Me.tlpSearch.PerformLayout()
        CType((Me.cbCategories), System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelRotation.ResumeLayout(False)
        Me.panelRotation.PerformLayout()
        CType((Me.ugRotation), System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelMain2.ResumeLayout(False)
        Me.panelMain2.PerformLayout()
        Me.splitVideo1Playlist.Panel1.ResumeLayout(False)
        Me.splitVideo1Playlist.Panel2.ResumeLayout(False)
        Me.splitVideo1Playlist.ResumeLayout(False)
        Me.panelVideo.ResumeLayout(False)
        Me.panelPlaylist.ResumeLayout(False)
        Me.panelPlaylist.PerformLayout()
        CType((Me.ugPlaylist), System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpTopPanel.ResumeLayout(False)
        Me.tlpTopPanel.PerformLayout()
        Me.tlpPitchControl.ResumeLayout(False)
        Me.tlpPitchControl.PerformLayout()
        Me.tlpCDGtiming.ResumeLayout(False)
        Me.tlpCDGtiming.PerformLayout()
        Me.tlpVolume.ResumeLayout(False)
        Me.tlpVolume.PerformLayout()
        Me.tlpLRmeters.ResumeLayout(False)
        Me.tlpLRmeters.PerformLayout()
        CType((Me.LRMeterMain), System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmPlaylistMainMenu.ResumeLayout(False)
        CType((Me.PerformanceCounter1), System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMainMenu.ResumeLayout(False)
        Me.cmRotationMainMenu.ResumeLayout(False)
        Me.cmMediaMainMenu.ResumeLayout(False)
        Me.tlpSecondaryControls.ResumeLayout(False)
        Me.tlpSecondaryControls.PerformLayout()
        CType((Me.usbFillerVolume), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbFontSize), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbTempo), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbCrossFadeTime), System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelEQheader.ResumeLayout(False)
        Me.panelEQheader.PerformLayout()
        Me.tlpMPX.ResumeLayout(False)
        Me.tlpMPX.PerformLayout()
        Me.tlpEqualizer.ResumeLayout(False)
        Me.tlpEqualizer.PerformLayout()
        CType((Me.usbEQ01), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ10), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ09), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ08), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ07), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ06), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ05), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ04), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ03), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.usbEQ02), System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelSongPositionHeader.ResumeLayout(False)
        Me.panelSongPositionHeader.PerformLayout()
        Me.tlpViewBox.ResumeLayout(False)
        Me.tlpViewBox.PerformLayout()
        CType((Me.usbMasterVolume), System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmEQmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
