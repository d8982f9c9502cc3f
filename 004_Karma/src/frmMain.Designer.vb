<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance527 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance273 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.panelSongPosition = New System.Windows.Forms.Panel
        Me.ulPositionEndPointIndicator = New Infragistics.Win.Misc.UltraLabel
        Me.ulPositionIndicator = New Infragistics.Win.Misc.UltraLabel
        Me.ulPositionStartPointIndicator = New Infragistics.Win.Misc.UltraLabel
        Me.pbSongPosition = New System.Windows.Forms.PictureBox
        Me.ulEQ01 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ09 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ02 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ03 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ04 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ05 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ06 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ07 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ08 = New Infragistics.Win.Misc.UltraLabel
        Me.ulEQ10 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdEditNSD = New Infragistics.Win.Misc.UltraLabel
        Me.cbViewNSD = New System.Windows.Forms.CheckBox
        Me.tlpSoundEffects = New System.Windows.Forms.TableLayoutPanel
        Me.cmdSFX10 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX9 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX8 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX7 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX6 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX5 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX4 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX2 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSFX1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdEditSFX = New Infragistics.Win.Misc.UltraLabel
        Me.ulSoundEffects = New Infragistics.Win.Misc.UltraLabel
        Me.cbViewScroller = New System.Windows.Forms.CheckBox
        Me.ulFontSize = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSecondarySizeIncrease = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSecondarySizeDecrease = New Infragistics.Win.Misc.UltraLabel
        Me.cmdNewShow = New Infragistics.Win.Misc.UltraLabel
        Me.cbViewVideo2 = New System.Windows.Forms.CheckBox
        Me.cbViewVideo1 = New System.Windows.Forms.CheckBox
        Me.ulViewBox = New Infragistics.Win.Misc.UltraLabel
        Me.splitMain = New System.Windows.Forms.SplitContainer
        Me.panelMain1 = New System.Windows.Forms.Panel
        Me.splitMediaRotation = New System.Windows.Forms.SplitContainer
        Me.panelMedia = New System.Windows.Forms.Panel
        Me.ugMedia = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tlpSearch = New System.Windows.Forms.TableLayoutPanel
        Me.cmdDiscIDSearchOnly = New Infragistics.Win.Misc.UltraLabel
        Me.cmdArtistSearchOnly = New Infragistics.Win.Misc.UltraLabel
        Me.ulSearch = New Infragistics.Win.Misc.UltraLabel
        Me.cmdTitleSearchOnly = New Infragistics.Win.Misc.UltraLabel
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.ulMediaMenu = New Infragistics.Win.Misc.UltraLabel
        Me.cbCategories = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ulMediaPanel = New Infragistics.Win.Misc.UltraLabel
        Me.panelRotation = New System.Windows.Forms.Panel
        Me.ugRotation = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ulRotationMenu = New Infragistics.Win.Misc.UltraLabel
        Me.ulRotationPanel = New Infragistics.Win.Misc.UltraLabel
        Me.panelMain2 = New System.Windows.Forms.Panel
        Me.splitVideo1Playlist = New System.Windows.Forms.SplitContainer
        Me.panelVideo = New System.Windows.Forms.Panel
        Me.lblRemoteControl = New System.Windows.Forms.Label
        Me.panelCDG = New System.Windows.Forms.Panel
        Me.panelPlaylist = New System.Windows.Forms.Panel
        Me.ulPlaylistMenu = New Infragistics.Win.Misc.UltraLabel
        Me.ugPlaylist = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ulPlaylistPanel = New Infragistics.Win.Misc.UltraLabel
        Me.ulNowPlayingPanel = New Infragistics.Win.Misc.UltraLabel
        Me.ulTempo = New Infragistics.Win.Misc.UltraLabel
        Me.ulCrossFadeTime = New Infragistics.Win.Misc.UltraLabel
        Me.ulMasterVolume = New Infragistics.Win.Misc.UltraLabel
        Me.progressCPU = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.ulCPU = New Infragistics.Win.Misc.UltraLabel
        Me.tlpTopPanel = New System.Windows.Forms.TableLayoutPanel
        Me.cmdStop = New Infragistics.Win.Misc.UltraLabel
        Me.lblTime = New System.Windows.Forms.Label
        Me.cmdMute = New Infragistics.Win.Misc.UltraLabel
        Me.cmdMenu = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPlayFromStart = New Infragistics.Win.Misc.UltraLabel
        Me.cmdFadeStop = New Infragistics.Win.Misc.UltraLabel
        Me.cmdNextSong = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPlayPause = New Infragistics.Win.Misc.UltraLabel
        Me.tlpPitchControl = New System.Windows.Forms.TableLayoutPanel
        Me.lblPitchLevel = New System.Windows.Forms.Label
        Me.cmdPitchDown = New Infragistics.Win.Misc.UltraLabel
        Me.lblPitch = New System.Windows.Forms.Label
        Me.cmdPitchUp = New Infragistics.Win.Misc.UltraLabel
        Me.tlpCDGtiming = New System.Windows.Forms.TableLayoutPanel
        Me.lblCDGTiming = New System.Windows.Forms.Label
        Me.lblCDGTimingLevel = New System.Windows.Forms.Label
        Me.cmdCDGTimingDown = New Infragistics.Win.Misc.UltraLabel
        Me.cmdCDGTimingUp = New Infragistics.Win.Misc.UltraLabel
        Me.tlpVolume = New System.Windows.Forms.TableLayoutPanel
        Me.lblVolume = New System.Windows.Forms.Label
        Me.cmdVolumeDown = New Infragistics.Win.Misc.UltraLabel
        Me.cmdVolumeUp = New Infragistics.Win.Misc.UltraLabel
        Me.lblVolumeLevel = New System.Windows.Forms.Label
        Me.cmdNextSinger = New Infragistics.Win.Misc.UltraLabel
        Me.tlpLRmeters = New System.Windows.Forms.TableLayoutPanel
        Me.LRMeterMain = New Privitra.LRMeters.LRMeter
        Me.lblKarmaLicensedTo = New System.Windows.Forms.Label
        Me.cmPlaylistMainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuInsertPlaylist = New System.Windows.Forms.ToolStripMenuItem
        Me.menuInsertPlaylistBeforeSelected = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAppendPlaylist = New System.Windows.Forms.ToolStripMenuItem
        Me.menuOpenPlaylist = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSavePlaylist = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.menuShuffleDJSongs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.menuManuallyAddMediaFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.menuTogglePlaylistColumns = New System.Windows.Forms.ToolStripMenuItem
        Me.menuTogglePlaylistPlaceColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.menuTogglePlaylistArtistColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.menuTogglePlaylistPitchColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.menuClearPlaylist = New System.Windows.Forms.ToolStripMenuItem
        Me.timerCDGSynch = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ulEQmenu = New Infragistics.Win.Misc.UltraLabel
        Me.ulEqualizer = New Infragistics.Win.Misc.UltraLabel
        Me.ulMPX = New Infragistics.Win.Misc.UltraLabel
        Me.rbMPXStereo = New System.Windows.Forms.RadioButton
        Me.rbMPXLeft = New System.Windows.Forms.RadioButton
        Me.rbMPXRight = New System.Windows.Forms.RadioButton
        Me.ulSongPosition = New Infragistics.Win.Misc.UltraLabel
        Me.cbViewSFX = New System.Windows.Forms.CheckBox
        Me.cbViewEQ = New System.Windows.Forms.CheckBox
        Me.cmdEditScroller = New Infragistics.Win.Misc.UltraLabel
        Me.ulFillerVolume = New Infragistics.Win.Misc.UltraLabel
        Me.PerformanceCounter1 = New System.Diagnostics.PerformanceCounter
        Me.cmMainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuMedia = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSingers = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRemoteControl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.menuFullScreenToggle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuMP3Gdownloads = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLicense = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmRotationMainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuAddSinger = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.menuAddSingerList = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveSingerList = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveSelectedSingers = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.menuToggleOptionalColumnsRotation = New System.Windows.Forms.ToolStripMenuItem
        Me.menuToggleRotationPlaceColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.menuToggleRotationSangColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.menuClearRotationList = New System.Windows.Forms.ToolStripMenuItem
        Me.cmMediaMainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuShowByCategory = New System.Windows.Forms.ToolStripMenuItem
        Me.menuShowAllCategories = New System.Windows.Forms.ToolStripMenuItem
        Me.timerCommandsCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tlpSecondaryControls = New System.Windows.Forms.TableLayoutPanel
        Me.usbFillerVolume = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbFontSize = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbTempo = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbCrossFadeTime = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.panelEQheader = New System.Windows.Forms.Panel
        Me.tlpMPX = New System.Windows.Forms.TableLayoutPanel
        Me.tlpEqualizer = New System.Windows.Forms.TableLayoutPanel
        Me.usbEQ01 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ10 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ09 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ08 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ07 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ06 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ05 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ04 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ03 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.usbEQ02 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.panelSongPositionHeader = New System.Windows.Forms.Panel
        Me.tlpViewBox = New System.Windows.Forms.TableLayoutPanel
        Me.usbMasterVolume = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.cmEQmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuOpenEQ = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveEQ = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.menuEQoff = New System.Windows.Forms.ToolStripMenuItem
        Me.panelSongPosition.SuspendLayout()
        CType(Me.pbSongPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpSoundEffects.SuspendLayout()
        Me.splitMain.Panel1.SuspendLayout()
        Me.splitMain.Panel2.SuspendLayout()
        Me.splitMain.SuspendLayout()
        Me.panelMain1.SuspendLayout()
        Me.splitMediaRotation.Panel1.SuspendLayout()
        Me.splitMediaRotation.Panel2.SuspendLayout()
        Me.splitMediaRotation.SuspendLayout()
        Me.panelMedia.SuspendLayout()
        CType(Me.ugMedia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpSearch.SuspendLayout()
        CType(Me.cbCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelRotation.SuspendLayout()
        CType(Me.ugRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelMain2.SuspendLayout()
        Me.splitVideo1Playlist.Panel1.SuspendLayout()
        Me.splitVideo1Playlist.Panel2.SuspendLayout()
        Me.splitVideo1Playlist.SuspendLayout()
        Me.panelVideo.SuspendLayout()
        Me.panelPlaylist.SuspendLayout()
        CType(Me.ugPlaylist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpTopPanel.SuspendLayout()
        Me.tlpPitchControl.SuspendLayout()
        Me.tlpCDGtiming.SuspendLayout()
        Me.tlpVolume.SuspendLayout()
        Me.tlpLRmeters.SuspendLayout()
        CType(Me.LRMeterMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmPlaylistMainMenu.SuspendLayout()
        CType(Me.PerformanceCounter1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMainMenu.SuspendLayout()
        Me.cmRotationMainMenu.SuspendLayout()
        Me.cmMediaMainMenu.SuspendLayout()
        Me.tlpSecondaryControls.SuspendLayout()
        CType(Me.usbFillerVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbCrossFadeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelEQheader.SuspendLayout()
        Me.tlpMPX.SuspendLayout()
        Me.tlpEqualizer.SuspendLayout()
        CType(Me.usbEQ01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.usbEQ02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelSongPositionHeader.SuspendLayout()
        Me.tlpViewBox.SuspendLayout()
        CType(Me.usbMasterVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmEQmenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelSongPosition
        '
        Me.panelSongPosition.AutoSize = True
        Me.panelSongPosition.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelSongPosition.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panelSongPosition.Controls.Add(Me.ulPositionEndPointIndicator)
        Me.panelSongPosition.Controls.Add(Me.ulPositionIndicator)
        Me.panelSongPosition.Controls.Add(Me.ulPositionStartPointIndicator)
        Me.panelSongPosition.Controls.Add(Me.pbSongPosition)
        Me.panelSongPosition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSongPosition.Location = New System.Drawing.Point(0, 17)
        Me.panelSongPosition.Margin = New System.Windows.Forms.Padding(0)
        Me.panelSongPosition.Name = "panelSongPosition"
        Me.panelSongPosition.Size = New System.Drawing.Size(268, 83)
        Me.panelSongPosition.TabIndex = 27
        '
        'ulPositionEndPointIndicator
        '
        Me.ulPositionEndPointIndicator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Appearance69.AlphaLevel = CType(150, Short)
        Appearance69.BackColor = System.Drawing.Color.Red
        Me.ulPositionEndPointIndicator.Appearance = Appearance69
        Me.ulPositionEndPointIndicator.Location = New System.Drawing.Point(150, 0)
        Me.ulPositionEndPointIndicator.Margin = New System.Windows.Forms.Padding(0)
        Me.ulPositionEndPointIndicator.Name = "ulPositionEndPointIndicator"
        Me.ulPositionEndPointIndicator.Size = New System.Drawing.Size(1, 83)
        Me.ulPositionEndPointIndicator.TabIndex = 36
        Me.ulPositionEndPointIndicator.Visible = False
        Me.ulPositionEndPointIndicator.WrapText = False
        '
        'ulPositionIndicator
        '
        Me.ulPositionIndicator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Appearance70.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.ulPositionIndicator.Appearance = Appearance70
        Me.ulPositionIndicator.Location = New System.Drawing.Point(142, 0)
        Me.ulPositionIndicator.Margin = New System.Windows.Forms.Padding(0)
        Me.ulPositionIndicator.Name = "ulPositionIndicator"
        Me.ulPositionIndicator.Size = New System.Drawing.Size(1, 83)
        Me.ulPositionIndicator.TabIndex = 35
        Me.ulPositionIndicator.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.ulPositionIndicator.Visible = False
        Me.ulPositionIndicator.WrapText = False
        '
        'ulPositionStartPointIndicator
        '
        Me.ulPositionStartPointIndicator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Appearance78.BackColor = System.Drawing.Color.Green
        Me.ulPositionStartPointIndicator.Appearance = Appearance78
        Me.ulPositionStartPointIndicator.Location = New System.Drawing.Point(134, 0)
        Me.ulPositionStartPointIndicator.Margin = New System.Windows.Forms.Padding(0)
        Me.ulPositionStartPointIndicator.Name = "ulPositionStartPointIndicator"
        Me.ulPositionStartPointIndicator.Size = New System.Drawing.Size(1, 83)
        Me.ulPositionStartPointIndicator.TabIndex = 34
        Me.ulPositionStartPointIndicator.Visible = False
        Me.ulPositionStartPointIndicator.WrapText = False
        '
        'pbSongPosition
        '
        Me.pbSongPosition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbSongPosition.Location = New System.Drawing.Point(0, 0)
        Me.pbSongPosition.Margin = New System.Windows.Forms.Padding(0)
        Me.pbSongPosition.Name = "pbSongPosition"
        Me.pbSongPosition.Size = New System.Drawing.Size(268, 83)
        Me.pbSongPosition.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbSongPosition.TabIndex = 33
        Me.pbSongPosition.TabStop = False
        '
        'ulEQ01
        '
        Appearance527.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance527.BackColor2 = System.Drawing.Color.Black
        Appearance527.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance527.ForeColor = System.Drawing.Color.DarkGray
        Appearance527.TextHAlignAsString = "Center"
        Appearance527.TextVAlignAsString = "Middle"
        Me.ulEQ01.Appearance = Appearance527
        Me.ulEQ01.AutoSize = True
        Me.ulEQ01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ01.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ01.Location = New System.Drawing.Point(1, 1)
        Me.ulEQ01.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ01.Name = "ulEQ01"
        Me.ulEQ01.Size = New System.Drawing.Size(26, 12)
        Me.ulEQ01.TabIndex = 25
        Me.ulEQ01.Text = "70H"
        Me.ulEQ01.WrapText = False
        '
        'ulEQ09
        '
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.Black
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.ForeColor = System.Drawing.Color.DarkGray
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.TextVAlignAsString = "Middle"
        Me.ulEQ09.Appearance = Appearance48
        Me.ulEQ09.AutoSize = True
        Me.ulEQ09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ09.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ09.Location = New System.Drawing.Point(218, 1)
        Me.ulEQ09.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ09.Name = "ulEQ09"
        Me.ulEQ09.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ09.TabIndex = 25
        Me.ulEQ09.Text = "14K"
        Me.ulEQ09.WrapText = False
        '
        'ulEQ02
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.DarkGray
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ulEQ02.Appearance = Appearance1
        Me.ulEQ02.AutoSize = True
        Me.ulEQ02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ02.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ02.Location = New System.Drawing.Point(29, 1)
        Me.ulEQ02.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ02.Name = "ulEQ02"
        Me.ulEQ02.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ02.TabIndex = 25
        Me.ulEQ02.Text = "180"
        Me.ulEQ02.WrapText = False
        '
        'ulEQ03
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Black
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.DarkGray
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ulEQ03.Appearance = Appearance2
        Me.ulEQ03.AutoSize = True
        Me.ulEQ03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ03.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ03.Location = New System.Drawing.Point(56, 1)
        Me.ulEQ03.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ03.Name = "ulEQ03"
        Me.ulEQ03.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ03.TabIndex = 25
        Me.ulEQ03.Text = "320"
        Me.ulEQ03.WrapText = False
        '
        'ulEQ04
        '
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.Black
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.ForeColor = System.Drawing.Color.DarkGray
        Appearance77.TextHAlignAsString = "Center"
        Appearance77.TextVAlignAsString = "Middle"
        Me.ulEQ04.Appearance = Appearance77
        Me.ulEQ04.AutoSize = True
        Me.ulEQ04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ04.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ04.Location = New System.Drawing.Point(83, 1)
        Me.ulEQ04.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ04.Name = "ulEQ04"
        Me.ulEQ04.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ04.TabIndex = 25
        Me.ulEQ04.Text = "600"
        Me.ulEQ04.WrapText = False
        '
        'ulEQ05
        '
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.Black
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.ForeColor = System.Drawing.Color.DarkGray
        Appearance61.TextHAlignAsString = "Center"
        Appearance61.TextVAlignAsString = "Middle"
        Me.ulEQ05.Appearance = Appearance61
        Me.ulEQ05.AutoSize = True
        Me.ulEQ05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ05.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ05.Location = New System.Drawing.Point(110, 1)
        Me.ulEQ05.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ05.Name = "ulEQ05"
        Me.ulEQ05.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ05.TabIndex = 25
        Me.ulEQ05.Text = "1 K"
        Me.ulEQ05.WrapText = False
        '
        'ulEQ06
        '
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance79.BackColor2 = System.Drawing.Color.Black
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.ForeColor = System.Drawing.Color.DarkGray
        Appearance79.TextHAlignAsString = "Center"
        Appearance79.TextVAlignAsString = "Middle"
        Me.ulEQ06.Appearance = Appearance79
        Me.ulEQ06.AutoSize = True
        Me.ulEQ06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ06.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ06.Location = New System.Drawing.Point(137, 1)
        Me.ulEQ06.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ06.Name = "ulEQ06"
        Me.ulEQ06.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ06.TabIndex = 25
        Me.ulEQ06.Text = "3 K"
        Me.ulEQ06.WrapText = False
        '
        'ulEQ07
        '
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.Black
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.ForeColor = System.Drawing.Color.DarkGray
        Appearance71.TextHAlignAsString = "Center"
        Appearance71.TextVAlignAsString = "Middle"
        Me.ulEQ07.Appearance = Appearance71
        Me.ulEQ07.AutoSize = True
        Me.ulEQ07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ07.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ07.Location = New System.Drawing.Point(164, 1)
        Me.ulEQ07.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ07.Name = "ulEQ07"
        Me.ulEQ07.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ07.TabIndex = 25
        Me.ulEQ07.Text = "6 K"
        Me.ulEQ07.WrapText = False
        '
        'ulEQ08
        '
        Appearance273.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance273.BackColor2 = System.Drawing.Color.Black
        Appearance273.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance273.ForeColor = System.Drawing.Color.DarkGray
        Appearance273.TextHAlignAsString = "Center"
        Appearance273.TextVAlignAsString = "Middle"
        Me.ulEQ08.Appearance = Appearance273
        Me.ulEQ08.AutoSize = True
        Me.ulEQ08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ08.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ08.Location = New System.Drawing.Point(191, 1)
        Me.ulEQ08.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ08.Name = "ulEQ08"
        Me.ulEQ08.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ08.TabIndex = 25
        Me.ulEQ08.Text = "12K"
        Me.ulEQ08.WrapText = False
        '
        'ulEQ10
        '
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance88.BackColor2 = System.Drawing.Color.Black
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.ForeColor = System.Drawing.Color.DarkGray
        Appearance88.TextHAlignAsString = "Center"
        Appearance88.TextVAlignAsString = "Middle"
        Me.ulEQ10.Appearance = Appearance88
        Me.ulEQ10.AutoSize = True
        Me.ulEQ10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulEQ10.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulEQ10.Location = New System.Drawing.Point(245, 1)
        Me.ulEQ10.Margin = New System.Windows.Forms.Padding(1)
        Me.ulEQ10.Name = "ulEQ10"
        Me.ulEQ10.Size = New System.Drawing.Size(25, 12)
        Me.ulEQ10.TabIndex = 25
        Me.ulEQ10.Text = "16K"
        Me.ulEQ10.WrapText = False
        '
        'cmdEditNSD
        '
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance92.BackColor2 = System.Drawing.Color.Black
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.FontData.BoldAsString = "False"
        Appearance92.FontData.Name = "Arial"
        Appearance92.FontData.SizeInPoints = 8.0!
        Appearance92.ForeColor = System.Drawing.Color.Gray
        Appearance92.TextHAlignAsString = "Center"
        Appearance92.TextVAlignAsString = "Middle"
        Me.cmdEditNSD.Appearance = Appearance92
        Me.cmdEditNSD.AutoSize = True
        Me.cmdEditNSD.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance17.BackColor = System.Drawing.Color.Blue
        Appearance17.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.cmdEditNSD.HotTrackAppearance = Appearance17
        Me.cmdEditNSD.Location = New System.Drawing.Point(0, 60)
        Me.cmdEditNSD.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdEditNSD.Name = "cmdEditNSD"
        Me.cmdEditNSD.Size = New System.Drawing.Size(47, 23)
        Me.cmdEditNSD.TabIndex = 28
        Me.cmdEditNSD.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.cmdEditNSD, "Edit Next Singer Display settings")
        Me.cmdEditNSD.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cbViewNSD
        '
        Me.cbViewNSD.AutoSize = True
        Me.cbViewNSD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbViewNSD.ForeColor = System.Drawing.Color.DimGray
        Me.cbViewNSD.Location = New System.Drawing.Point(0, 40)
        Me.cbViewNSD.Margin = New System.Windows.Forms.Padding(0)
        Me.cbViewNSD.Name = "cbViewNSD"
        Me.cbViewNSD.Size = New System.Drawing.Size(47, 18)
        Me.cbViewNSD.TabIndex = 27
        Me.cbViewNSD.Text = "NSD"
        Me.cbViewNSD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cbViewNSD, "View Next Singers Display (on Video 2)")
        Me.cbViewNSD.UseVisualStyleBackColor = False
        '
        'tlpSoundEffects
        '
        Me.tlpSoundEffects.AutoSize = True
        Me.tlpSoundEffects.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpSoundEffects.ColumnCount = 4
        Me.tlpSoundEffects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSoundEffects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSoundEffects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSoundEffects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX10, 1, 2)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX9, 0, 2)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX8, 3, 1)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX7, 2, 1)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX6, 1, 1)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX5, 0, 1)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX4, 3, 0)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX3, 2, 0)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX2, 1, 0)
        Me.tlpSoundEffects.Controls.Add(Me.cmdSFX1, 0, 0)
        Me.tlpSoundEffects.Controls.Add(Me.cmdEditSFX, 2, 2)
        Me.tlpSoundEffects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSoundEffects.Location = New System.Drawing.Point(268, 17)
        Me.tlpSoundEffects.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpSoundEffects.Name = "tlpSoundEffects"
        Me.tlpSoundEffects.RowCount = 3
        Me.tlpSoundEffects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpSoundEffects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpSoundEffects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpSoundEffects.Size = New System.Drawing.Size(72, 83)
        Me.tlpSoundEffects.TabIndex = 30
        '
        'cmdSFX10
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.Black
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.Name = "Arial"
        Appearance31.FontData.SizeInPoints = 8.0!
        Appearance31.ForeColor = System.Drawing.Color.DarkGray
        Appearance31.TextHAlignAsString = "Center"
        Appearance31.TextVAlignAsString = "Middle"
        Me.cmdSFX10.Appearance = Appearance31
        Me.cmdSFX10.AutoSize = True
        Me.cmdSFX10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSFX10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance58.BackColor = System.Drawing.Color.Blue
        Appearance58.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.ForeColor = System.Drawing.Color.White
        Me.cmdSFX10.HotTrackAppearance = Appearance58
        Me.cmdSFX10.Location = New System.Drawing.Point(19, 55)
        Me.cmdSFX10.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSFX10.Name = "cmdSFX10"
        Me.cmdSFX10.Size = New System.Drawing.Size(16, 27)
        Me.cmdSFX10.TabIndex = 38
        Me.cmdSFX10.Text = "10"
        Me.cmdSFX10.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSFX10.WrapText = False
        '
        'cmdSFX9
        '
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.Black
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.FontData.Name = "Arial"
        Appearance59.FontData.SizeInPoints = 8.0!
        Appearance59.ForeColor = System.Drawing.Color.DarkGray
        Appearance59.TextHAlignAsString = "Center"
        Appearance59.TextVAlignAsString = "Middle"
        Me.cmdSFX9.Appearance = Appearance59
        Me.cmdSFX9.AutoSize = True
        Me.cmdSFX9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSFX9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance62.BackColor = System.Drawing.Color.Blue
        Appearance62.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.ForeColor = System.Drawing.Color.White
        Me.cmdSFX9.HotTrackAppearance = Appearance62
        Me.cmdSFX9.Location = New System.Drawing.Point(1, 55)
        Me.cmdSFX9.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSFX9.Name = "cmdSFX9"
        Me.cmdSFX9.Size = New System.Drawing.Size(16, 27)
        Me.cmdSFX9.TabIndex = 37
        Me.cmdSFX9.Text = "9"
        Me.cmdSFX9.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSFX9.WrapText = False
        '
        'cmdSFX8
        '
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.Black
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.FontData.Name = "Arial"
        Appearance63.FontData.SizeInPoints = 8.0!
        Appearance63.ForeColor = System.Drawing.Color.DarkGray
        Appearance63.TextHAlignAsString = "Center"
        Appearance63.TextVAlignAsString = "Middle"
        Me.cmdSFX8.Appearance = Appearance63
        Me.cmdSFX8.AutoSize = True
        Me.cmdSFX8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSFX8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance64.BackColor = System.Drawing.Color.Blue
        Appearance64.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.ForeColor = System.Drawing.Color.White
        Me.cmdSFX8.HotTrackAppearance = Appearance64
        Me.cmdSFX8.Location = New System.Drawing.Point(55, 28)
        Me.cmdSFX8.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSFX8.Name = "cmdSFX8"
        Me.cmdSFX8.Size = New System.Drawing.Size(16, 25)
        Me.cmdSFX8.TabIndex = 36
        Me.cmdSFX8.Text = "8"
        Me.cmdSFX8.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSFX8.WrapText = False
        '
        'cmdSFX7
        '
        Appearance65.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance65.BackColor2 = System.Drawing.Color.Black
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance65.FontData.Name = "Arial"
        Appearance65.FontData.SizeInPoints = 8.0!
        Appearance65.ForeColor = System.Drawing.Color.DarkGray
        Appearance65.TextHAlignAsString = "Center"
        Appearance65.TextVAlignAsString = "Middle"
        Me.cmdSFX7.Appearance = Appearance65
        Me.cmdSFX7.AutoSize = True
        Me.cmdSFX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSFX7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance168.BackColor = System.Drawing.Color.Blue
        Appearance168.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance168.ForeColor = System.Drawing.Color.White
        Me.cmdSFX7.HotTrackAppearance = Appearance168
        Me.cmdSFX7.Location = New System.Drawing.Point(37, 28)
        Me.cmdSFX7.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSFX7.Name = "cmdSFX7"
        Me.cmdSFX7.Size = New System.Drawing.Size(16, 25)
        Me.cmdSFX7.TabIndex = 35
        Me.cmdSFX7.Text = "7"
        Me.cmdSFX7.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSFX7.WrapText = False
        '
        'cmdSFX6
        '
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.Black
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.FontData.Name = "Arial"
        Appearance36.FontData.SizeInPoints = 8.0!
        Appearance36.ForeColor = System.Drawing.Color.DarkGray
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextVAlignAsString = "Middle"
        Me.cmdSFX6.Appearance = Appearance36
        Me.cmdSFX6.AutoSize = True
        Me.cmdSFX6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSFX6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance57.BackColor = System.Drawing.Color.Blue
        Appearance57.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.ForeColor = System.Drawing.Color.White
        Me.cmdSFX6.HotTrackAppearance = Appearance57
        Me.cmdSFX6.Location = New System.Drawing.Point(19, 28)
        Me.cmdSFX6.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSFX6.Name = "cmdSFX6"
        Me.cmdSFX6.Size = New System.Drawing.Size(16, 25)
        Me.cmdSFX6.TabIndex = 34
        Me.cmdSFX6.Text = "6"
        Me.cmdSFX6.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSFX6.WrapText = False
        '
        'cmdSFX5
        '
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.Black
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.FontData.Name = "Arial"
        Appearance32.FontData.SizeInPoints = 8.0!
        Appearance32.ForeColor = System.Drawing.Color.DarkGray
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextVAlignAsString = "Middle"
        Me.cmdSFX5.Appearance = Appearance32
        Me.cmdSFX5.AutoSize = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
