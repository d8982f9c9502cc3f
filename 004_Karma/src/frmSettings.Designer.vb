<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.tabcontrolMain = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.cbLRMetersEnabled = New System.Windows.Forms.CheckBox()
        Me.cbAutoFullScreenVideo1onVideo = New System.Windows.Forms.CheckBox()
        Me.cbAutoFullScreenVideo1onKaraoke = New System.Windows.Forms.CheckBox()
        Me.cbAutoPlaySingerAssignedMedia = New System.Windows.Forms.CheckBox()
        Me.gbDrunkSafetyMain = New System.Windows.Forms.GroupBox()
        Me.gbDrunkSafety = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbDrunkSafetyON = New System.Windows.Forms.CheckBox()
        Me.gbConfirmations = New System.Windows.Forms.GroupBox()
        Me.cbConfirmFileDelete = New System.Windows.Forms.CheckBox()
        Me.cbConfirmAppExit = New System.Windows.Forms.CheckBox()
        Me.cbEnableTooltips = New System.Windows.Forms.CheckBox()
        Me.cbSearchDiscIDsInSearches = New System.Windows.Forms.CheckBox()
        Me.cbTrackSingerHistoryDefaultON = New System.Windows.Forms.CheckBox()
        Me.cbAutoPlayNonMP3G = New System.Windows.Forms.CheckBox()
        Me.tpLayout = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbVideo2Topmost = New System.Windows.Forms.CheckBox()
        Me.cbVideo2StretchToFill = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbVideo1Topmost = New System.Windows.Forms.CheckBox()
        Me.cbVideo1StretchToFill = New System.Windows.Forms.CheckBox()
        Me.lblVPClockPosition = New System.Windows.Forms.Label()
        Me.lblMRClockPosition = New System.Windows.Forms.Label()
        Me.lblMainClockPosition = New System.Windows.Forms.Label()
        Me.cmdRestoreDefaultLayout = New System.Windows.Forms.Button()
        Me.cmdRotateVideo1PlaylistPanels = New System.Windows.Forms.Button()
        Me.cmdRotateMediaRotationPanels = New System.Windows.Forms.Button()
        Me.cmdRotateMainPanelSplitter = New System.Windows.Forms.Button()
        Me.tpAppearance = New System.Windows.Forms.TabPage()
        Me.cmdLoadSkin = New System.Windows.Forms.Button()
        Me.cmdSaveSkin = New System.Windows.Forms.Button()
        Me.cbAppearanceItem = New System.Windows.Forms.ComboBox()
        Me.ucpAppearanceColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tpVideo2 = New System.Windows.Forms.TabPage()
        Me.tabcontrolVideo2 = New System.Windows.Forms.TabControl()
        Me.tpBetweenSingersDisplay = New System.Windows.Forms.TabPage()
        Me.pbBackgroundImage = New System.Windows.Forms.Panel()
        Me.tlpanelNextSingers = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSinger4 = New System.Windows.Forms.Label()
        Me.lblSinger3 = New System.Windows.Forms.Label()
        Me.lblSinger2 = New System.Windows.Forms.Label()
        Me.lblSinger1 = New System.Windows.Forms.Label()
        Me.lblSong4 = New System.Windows.Forms.Label()
        Me.lblSong3 = New System.Windows.Forms.Label()
        Me.lblSong2 = New System.Windows.Forms.Label()
        Me.lblComingUp = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSong1 = New System.Windows.Forms.Label()
        Me.gbNSDcolors = New System.Windows.Forms.GroupBox()
        Me.cbNSDcolorItem = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ucpNSDcolor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.panelNextSingersOptions = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNextSingersTitleText = New System.Windows.Forms.TextBox()
        Me.cbNextSingersShowSongNames = New System.Windows.Forms.CheckBox()
        Me.cbShowNextSingers = New System.Windows.Forms.CheckBox()
        Me.gbBackgroundColor = New System.Windows.Forms.GroupBox()
        Me.cpV2Background = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.gbBackgroundImage = New System.Windows.Forms.GroupBox()
        Me.rbBackgroundStretch = New System.Windows.Forms.RadioButton()
        Me.rbBackgroundZoom = New System.Windows.Forms.RadioButton()
        Me.cmdClearV2Background = New System.Windows.Forms.Button()
        Me.cmdSelectVideo2BackgroundImage = New System.Windows.Forms.Button()
        Me.tpScroller = New System.Windows.Forms.TabPage()
        Me.gbScrollerSpeed = New System.Windows.Forms.GroupBox()
        Me.trackbarScollerSpeed = New System.Windows.Forms.TrackBar()
        Me.lstScrollerNumberOfSingers = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdLoadVenueMessage = New System.Windows.Forms.Button()
        Me.cmdSaveVenueMessage = New System.Windows.Forms.Button()
        Me.ucpScrollerForeColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ucpScrollerBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.cbScrollerShowVenueInfo = New System.Windows.Forms.CheckBox()
        Me.cbScrollerShowKJInfo = New System.Windows.Forms.CheckBox()
        Me.txtScrollerVenueInfo = New System.Windows.Forms.TextBox()
        Me.cbScrollerShowRotation = New System.Windows.Forms.CheckBox()
        Me.cbScrollerShowNowPlaying = New System.Windows.Forms.CheckBox()
        Me.txtScrollerKJinfo = New System.Windows.Forms.TextBox()
        Me.gbScrollerFontSize = New System.Windows.Forms.GroupBox()
        Me.trackbarScrollerFontSize = New System.Windows.Forms.TrackBar()
        Me.tpMargins = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbV2MarginResetOnStartup = New System.Windows.Forms.CheckBox()
        Me.cmdV2ResetMarginsToZero = New System.Windows.Forms.Button()
        Me.nudV2MarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudV2MarginRight = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudV2MarginBottom = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nudV2MarginTop = New System.Windows.Forms.NumericUpDown()
        Me.lblV2MarginTop = New System.Windows.Forms.Label()
        Me.tpSFX = New System.Windows.Forms.TabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse10 = New System.Windows.Forms.Button()
        Me.txtSFXpath10 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse9 = New System.Windows.Forms.Button()
        Me.txtSFXpath9 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse8 = New System.Windows.Forms.Button()
        Me.txtSFXpath8 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse7 = New System.Windows.Forms.Button()
        Me.txtSFXpath7 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse6 = New System.Windows.Forms.Button()
        Me.txtSFXpath6 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse5 = New System.Windows.Forms.Button()
        Me.txtSFXpath5 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse4 = New System.Windows.Forms.Button()
        Me.txtSFXpath4 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse3 = New System.Windows.Forms.Button()
        Me.txtSFXpath3 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse2 = New System.Windows.Forms.Button()
        Me.txtSFXpath2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdSFXBrowse1 = New System.Windows.Forms.Button()
        Me.txtSFXpath1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tpAdvanced = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.rbCDGengine0 = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rbCDGengine2 = New System.Windows.Forms.RadioButton()
        Me.rbCDGengine1 = New System.Windows.Forms.RadioButton()
        Me.ofdImage = New System.Windows.Forms.OpenFileDialog()
        Me.tabcontrolMain.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.gbDrunkSafetyMain.SuspendLayout()
        Me.gbDrunkSafety.SuspendLayout()
        Me.gbConfirmations.SuspendLayout()
        Me.tpLayout.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpAppearance.SuspendLayout()
        CType(Me.ucpAppearanceColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpVideo2.SuspendLayout()
        Me.tabcontrolVideo2.SuspendLayout()
        Me.tpBetweenSingersDisplay.SuspendLayout()
        Me.pbBackgroundImage.SuspendLayout()
        Me.tlpanelNextSingers.SuspendLayout()
        Me.gbNSDcolors.SuspendLayout()
        CType(Me.ucpNSDcolor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelNextSingersOptions.SuspendLayout()
        Me.gbBackgroundColor.SuspendLayout()
        CType(Me.cpV2Background, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBackgroundImage.SuspendLayout()
        Me.tpScroller.SuspendLayout()
        Me.gbScrollerSpeed.SuspendLayout()
        CType(Me.trackbarScollerSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpScrollerForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpScrollerBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbScrollerFontSize.SuspendLayout()
        CType(Me.trackbarScrollerFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMargins.SuspendLayout()
        CType(Me.nudV2MarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudV2MarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudV2MarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudV2MarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSFX.SuspendLayout()
        Me.tpAdvanced.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Location = New System.Drawing.Point(607, 415)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Close"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'tabcontrolMain
        '
        Me.tabcontrolMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabcontrolMain.Controls.Add(Me.tpGeneral)
        Me.tabcontrolMain.Controls.Add(Me.tpLayout)
        Me.tabcontrolMain.Controls.Add(Me.tpAppearance)
        Me.tabcontrolMain.Controls.Add(Me.tpVideo2)
        Me.tabcontrolMain.Controls.Add(Me.tpSFX)
        Me.tabcontrolMain.Controls.Add(Me.tpAdvanced)
        Me.tabcontrolMain.Location = New System.Drawing.Point(12, 12)
        Me.tabcontrolMain.Name = "tabcontrolMain"
        Me.tabcontrolMain.SelectedIndex = 0
        Me.tabcontrolMain.Size = New System.Drawing.Size(670, 397)
        Me.tabcontrolMain.TabIndex = 2
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.cbLRMetersEnabled)
        Me.tpGeneral.Controls.Add(Me.cbAutoFullScreenVideo1onVideo)
        Me.tpGeneral.Controls.Add(Me.cbAutoFullScreenVideo1onKaraoke)
        Me.tpGeneral.Controls.Add(Me.cbAutoPlaySingerAssignedMedia)
        Me.tpGeneral.Controls.Add(Me.gbDrunkSafetyMain)
        Me.tpGeneral.Controls.Add(Me.gbConfirmations)
        Me.tpGeneral.Controls.Add(Me.cbEnableTooltips)
        Me.tpGeneral.Controls.Add(Me.cbSearchDiscIDsInSearches)
        Me.tpGeneral.Controls.Add(Me.cbTrackSingerHistoryDefaultON)
        Me.tpGeneral.Controls.Add(Me.cbAutoPlayNonMP3G)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(662, 371)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "General"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'cbLRMetersEnabled
        '
        Me.cbLRMetersEnabled.AutoSize = True
        Me.cbLRMetersEnabled.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbLRMetersEnabled.Location = New System.Drawing.Point(25, 107)
        Me.cbLRMetersEnabled.Name = "cbLRMetersEnabled"
        Me.cbLRMetersEnabled.Size = New System.Drawing.Size(117, 18)
        Me.cbLRMetersEnabled.TabIndex = 13
        Me.cbLRMetersEnabled.Text = "Enable LR Meters"
        Me.cbLRMetersEnabled.UseVisualStyleBackColor = True
        '
        'cbAutoFullScreenVideo1onVideo
        '
        Me.cbAutoFullScreenVideo1onVideo.AutoSize = True
        Me.cbAutoFullScreenVideo1onVideo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbAutoFullScreenVideo1onVideo.Location = New System.Drawing.Point(377, 35)
        Me.cbAutoFullScreenVideo1onVideo.Name = "cbAutoFullScreenVideo1onVideo"
        Me.cbAutoFullScreenVideo1onVideo.Size = New System.Drawing.Size(237, 18)
        Me.cbAutoFullScreenVideo1onVideo.TabIndex = 12
        Me.cbAutoFullScreenVideo1onVideo.Text = "Auto full screen video 1 when playing video"
        Me.cbAutoFullScreenVideo1onVideo.UseVisualStyleBackColor = True
        '
        'cbAutoFullScreenVideo1onKaraoke
        '
        Me.cbAutoFullScreenVideo1onKaraoke.AutoSize = True
        Me.cbAutoFullScreenVideo1onKaraoke.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbAutoFullScreenVideo1onKaraoke.Location = New System.Drawing.Point(377, 11)
        Me.cbAutoFullScreenVideo1onKaraoke.Name = "cbAutoFullScreenVideo1onKaraoke"
        Me.cbAutoFullScreenVideo1onKaraoke.Size = New System.Drawing.Size(250, 18)
        Me.cbAutoFullScreenVideo1onKaraoke.TabIndex = 11
        Me.cbAutoFullScreenVideo1onKaraoke.Text = "Auto full screen video 1 when playing karaoke"
        Me.cbAutoFullScreenVideo1onKaraoke.UseVisualStyleBackColor = True
        '
        'cbAutoPlaySingerAssignedMedia
        '
        Me.cbAutoPlaySingerAssignedMedia.AutoSize = True
        Me.cbAutoPlaySingerAssignedMedia.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbAutoPlaySingerAssignedMedia.Location = New System.Drawing.Point(25, 35)
        Me.cbAutoPlaySingerAssignedMedia.Name = "cbAutoPlaySingerAssignedMedia"
        Me.cbAutoPlaySingerAssignedMedia.Size = New System.Drawing.Size(275, 18)
        Me.cbAutoPlaySingerAssignedMedia.TabIndex = 9
        Me.cbAutoPlaySingerAssignedMedia.Text = "Automatically set singer assigned media to AutoPlay"
        Me.cbAutoPlaySingerAssignedMedia.UseVisualStyleBackColor = True
        '
        'gbDrunkSafetyMain
        '
        Me.gbDrunkSafetyMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDrunkSafetyMain.Controls.Add(Me.gbDrunkSafety)
        Me.gbDrunkSafetyMain.Controls.Add(Me.Label1)
        Me.gbDrunkSafetyMain.Controls.Add(Me.cbDrunkSafetyON)
        Me.gbDrunkSafetyMain.Location = New System.Drawing.Point(25, 179)
        Me.gbDrunkSafetyMain.Name = "gbDrunkSafetyMain"
        Me.gbDrunkSafetyMain.Size = New System.Drawing.Size(291, 157)
        Me.gbDrunkSafetyMain.TabIndex = 8
        Me.gbDrunkSafetyMain.TabStop = False
        Me.gbDrunkSafetyMain.Text = "DrunkSafety®"
        '
        'gbDrunkSafety
        '
        Me.gbDrunkSafety.Controls.Add(Me.Label4)
        Me.gbDrunkSafety.Controls.Add(Me.Label3)
        Me.gbDrunkSafety.Controls.Add(Me.Label2)
        Me.gbDrunkSafety.Location = New System.Drawing.Point(9, 88)
        Me.gbDrunkSafety.Name = "gbDrunkSafety"
        Me.gbDrunkSafety.Size = New System.Drawing.Size(276, 67)
        Me.gbDrunkSafety.TabIndex = 4
        Me.gbDrunkSafety.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "- All function keys disabled"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "- Song position change requires double-click"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "- DEL key won't delete singers or playlist items"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(279, 48)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "DrunkSafety® is a feature that prevents an unruly person who falls on your keyboa" & _
            "rd or mouse from disrupting the show by turning off specific keys or single clic" & _
            "ks"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbDrunkSafetyON
        '
        Me.cbDrunkSafetyON.AutoSize = True
        Me.cbDrunkSafetyON.Location = New System.Drawing.Point(81, 67)
        Me.cbDrunkSafetyON.Name = "cbDrunkSafetyON"
        Me.cbDrunkSafetyON.Size = New System.Drawing.Size(112, 17)
        Me.cbDrunkSafetyON.TabIndex = 2
        Me.cbDrunkSafetyON.Text = "DrunkSafety® ON"
        Me.cbDrunkSafetyON.UseVisualStyleBackColor = True
        '
        'gbConfirmations
        '
        Me.gbConfirmations.Controls.Add(Me.cbConfirmFileDelete)
        Me.gbConfirmations.Controls.Add(Me.cbConfirmAppExit)
        Me.gbConfirmations.Location = New System.Drawing.Point(347, 179)
        Me.gbConfirmations.Name = "gbConfirmations"
        Me.gbConfirmations.Size = New System.Drawing.Size(291, 45)
        Me.gbConfirmations.TabIndex = 7
        Me.gbConfirmations.TabStop = False
        Me.gbConfirmations.Text = "Confirmations"
        '
        'cbConfirmFileDelete
        '
        Me.cbConfirmFileDelete.AutoSize = True
        Me.cbConfirmFileDelete.Location = New System.Drawing.Point(160, 19)
        Me.cbConfirmFileDelete.Name = "cbConfirmFileDelete"
        Me.cbConfirmFileDelete.Size = New System.Drawing.Size(93, 17)
        Me.cbConfirmFileDelete.TabIndex = 3
        Me.cbConfirmFileDelete.Text = "On File Delete"
        Me.cbConfirmFileDelete.UseVisualStyleBackColor = True
        '
        'cbConfirmAppExit
        '
        Me.cbConfirmAppExit.AutoSize = True
        Me.cbConfirmAppExit.Location = New System.Drawing.Point(20, 19)
        Me.cbConfirmAppExit.Name = "cbConfirmAppExit"
        Me.cbConfirmAppExit.Size = New System.Drawing.Size(102, 17)
        Me.cbConfirmAppExit.TabIndex = 2
        Me.cbConfirmAppExit.Text = "On Program Exit"
        Me.cbConfirmAppExit.UseVisualStyleBackColor = True
        '
        'cbEnableTooltips
        '
        Me.cbEnableTooltips.AutoSize = True
        Me.cbEnableTooltips.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbEnableTooltips.Location = New System.Drawing.Point(25, 131)
        Me.cbEnableTooltips.Name = "cbEnableTooltips"
        Me.cbEnableTooltips.Size = New System.Drawing.Size(105, 18)
        Me.cbEnableTooltips.TabIndex = 6
        Me.cbEnableTooltips.Text = "Enable Tooltips"
        Me.cbEnableTooltips.UseVisualStyleBackColor = True
        '
        'cbSearchDiscIDsInSearches
        '
        Me.cbSearchDiscIDsInSearches.AutoSize = True
        Me.cbSearchDiscIDsInSearches.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbSearchDiscIDsInSearches.Location = New System.Drawing.Point(25, 83)
        Me.cbSearchDiscIDsInSearches.Name = "cbSearchDiscIDsInSearches"
        Me.cbSearchDiscIDsInSearches.Size = New System.Drawing.Size(218, 18)
        Me.cbSearchDiscIDsInSearches.TabIndex = 5
        Me.cbSearchDiscIDsInSearches.Text = "Also search DiscIDs in Media Searches"
        Me.cbSearchDiscIDsInSearches.UseVisualStyleBackColor = True
        '
        'cbTrackSingerHistoryDefaultON
        '
        Me.cbTrackSingerHistoryDefaultON.AutoSize = True
        Me.cbTrackSingerHistoryDefaultON.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbTrackSingerHistoryDefaultON.Location = New System.Drawing.Point(25, 59)
        Me.cbTrackSingerHistoryDefaultON.Name = "cbTrackSingerHistoryDefaultON"
        Me.cbTrackSingerHistoryDefaultON.Size = New System.Drawing.Size(241, 18)
        Me.cbTrackSingerHistoryDefaultON.TabIndex = 4
        Me.cbTrackSingerHistoryDefaultON.Text = "Track History 'ON' by default for new singers"
        Me.cbTrackSingerHistoryDefaultON.UseVisualStyleBackColor = True
        '
        'cbAutoPlayNonMP3G
        '
        Me.cbAutoPlayNonMP3G.AutoSize = True
        Me.cbAutoPlayNonMP3G.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbAutoPlayNonMP3G.Location = New System.Drawing.Point(25, 11)
        Me.cbAutoPlayNonMP3G.Name = "cbAutoPlayNonMP3G"
        Me.cbAutoPlayNonMP3G.Size = New System.Drawing.Size(280, 18)
        Me.cbAutoPlayNonMP3G.TabIndex = 3
        Me.cbAutoPlayNonMP3G.Text = "Automatically set any ""Singerless"" media to AutoPlay"
        Me.cbAutoPlayNonMP3G.UseVisualStyleBackColor = True
        '
        'tpLayout
        '
        Me.tpLayout.Controls.Add(Me.GroupBox3)
        Me.tpLayout.Controls.Add(Me.GroupBox2)
        Me.tpLayout.Controls.Add(Me.lblVPClockPosition)
        Me.tpLayout.Controls.Add(Me.lblMRClockPosition)
        Me.tpLayout.Controls.Add(Me.lblMainClockPosition)
        Me.tpLayout.Controls.Add(Me.cmdRestoreDefaultLayout)
        Me.tpLayout.Controls.Add(Me.cmdRotateVideo1PlaylistPanels)
        Me.tpLayout.Controls.Add(Me.cmdRotateMediaRotationPanels)
        Me.tpLayout.Controls.Add(Me.cmdRotateMainPanelSplitter)
        Me.tpLayout.Location = New System.Drawing.Point(4, 22)
        Me.tpLayout.Name = "tpLayout"
        Me.tpLayout.Size = New System.Drawing.Size(662, 371)
        Me.tpLayout.TabIndex = 5
        Me.tpLayout.Text = "Layout"
        Me.tpLayout.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbVideo2Topmost)
        Me.GroupBox3.Controls.Add(Me.cbVideo2StretchToFill)
        Me.GroupBox3.Location = New System.Drawing.Point(311, 206)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(282, 100)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Video 2"
        '
        'cbVideo2Topmost
        '
        Me.cbVideo2Topmost.AutoSize = True
        Me.cbVideo2Topmost.Location = New System.Drawing.Point(15, 57)
        Me.cbVideo2Topmost.Name = "cbVideo2Topmost"
        Me.cbVideo2Topmost.Size = New System.Drawing.Size(109, 17)
        Me.cbVideo2Topmost.TabIndex = 9
        Me.cbVideo2Topmost.Text = "Topmost Window"
        Me.cbVideo2Topmost.UseVisualStyleBackColor = True
        '
        'cbVideo2StretchToFill
        '
        Me.cbVideo2StretchToFill.AutoSize = True
        Me.cbVideo2StretchToFill.Location = New System.Drawing.Point(15, 34)
        Me.cbVideo2StretchToFill.Name = "cbVideo2StretchToFill"
        Me.cbVideo2StretchToFill.Size = New System.Drawing.Size(240, 17)
        Me.cbVideo2StretchToFill.TabIndex = 8
        Me.cbVideo2StretchToFill.Text = "Stretch CDG To Fill Panel (ignore proportions)"
        Me.cbVideo2StretchToFill.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbVideo1Topmost)
        Me.GroupBox2.Controls.Add(Me.cbVideo1StretchToFill)
        Me.GroupBox2.Location = New System.Drawing.Point(23, 206)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 100)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Video 1"
        '
        'cbVideo1Topmost
        '
        Me.cbVideo1Topmost.AutoSize = True
        Me.cbVideo1Topmost.Location = New System.Drawing.Point(16, 57)
        Me.cbVideo1Topmost.Name = "cbVideo1Topmost"
        Me.cbVideo1Topmost.Size = New System.Drawing.Size(192, 17)
        Me.cbVideo1Topmost.TabIndex = 8
        Me.cbVideo1Topmost.Text = "Topmost Window (when fullscreen)"
        Me.cbVideo1Topmost.UseVisualStyleBackColor = True
        '
        'cbVideo1StretchToFill
        '
        Me.cbVideo1StretchToFill.AutoSize = True
        Me.cbVideo1StretchToFill.Location = New System.Drawing.Point(16, 34)
        Me.cbVideo1StretchToFill.Name = "cbVideo1StretchToFill"
        Me.cbVideo1StretchToFill.Size = New System.Drawing.Size(240, 17)
        Me.cbVideo1StretchToFill.TabIndex = 7
        Me.cbVideo1StretchToFill.Text = "Stretch CDG To Fill Panel (ignore proportions)"
        Me.cbVideo1StretchToFill.UseVisualStyleBackColor = True
        '
        'lblVPClockPosition
        '
        Me.lblVPClockPosition.AutoSize = True
        Me.lblVPClockPosition.Location = New System.Drawing.Point(223, 94)
        Me.lblVPClockPosition.Name = "lblVPClockPosition"
        Me.lblVPClockPosition.Size = New System.Drawing.Size(77, 13)
        Me.lblVPClockPosition.TabIndex = 6
        Me.lblVPClockPosition.Text = "Clock Position:"
        '
        'lblMRClockPosition
        '
        Me.lblMRClockPosition.AutoSize = True
        Me.lblMRClockPosition.Location = New System.Drawing.Point(223, 65)
        Me.lblMRClockPosition.Name = "lblMRClockPosition"
        Me.lblMRClockPosition.Size = New System.Drawing.Size(77, 13)
        Me.lblMRClockPosition.TabIndex = 5
        Me.lblMRClockPosition.Text = "Clock Position:"
        '
        'lblMainClockPosition
        '
        Me.lblMainClockPosition.AutoSize = True
        Me.lblMainClockPosition.Location = New System.Drawing.Point(223, 36)
        Me.lblMainClockPosition.Name = "lblMainClockPosition"
        Me.lblMainClockPosition.Size = New System.Drawing.Size(77, 13)
        Me.lblMainClockPosition.TabIndex = 4
        Me.lblMainClockPosition.Text = "Clock Position:"
        '
        'cmdRestoreDefaultLayout
        '
        Me.cmdRestoreDefaultLayout.Location = New System.Drawing.Point(23, 137)
        Me.cmdRestoreDefaultLayout.Name = "cmdRestoreDefaultLayout"
        Me.cmdRestoreDefaultLayout.Size = New System.Drawing.Size(180, 23)
        Me.cmdRestoreDefaultLayout.TabIndex = 3
        Me.cmdRestoreDefaultLayout.Text = "Restore Default Layout"
        Me.cmdRestoreDefaultLayout.UseVisualStyleBackColor = True
        '
        'cmdRotateVideo1PlaylistPanels
        '
        Me.cmdRotateVideo1PlaylistPanels.Location = New System.Drawing.Point(23, 89)
        Me.cmdRotateVideo1PlaylistPanels.Name = "cmdRotateVideo1PlaylistPanels"
        Me.cmdRotateVideo1PlaylistPanels.Size = New System.Drawing.Size(180, 23)
        Me.cmdRotateVideo1PlaylistPanels.TabIndex = 2
        Me.cmdRotateVideo1PlaylistPanels.Text = "Rotate Video1 / Playlist Panels"
        Me.cmdRotateVideo1PlaylistPanels.UseVisualStyleBackColor = True
        '
        'cmdRotateMediaRotationPanels
        '
        Me.cmdRotateMediaRotationPanels.Location = New System.Drawing.Point(23, 60)
        Me.cmdRotateMediaRotationPanels.Name = "cmdRotateMediaRotationPanels"
        Me.cmdRotateMediaRotationPanels.Size = New System.Drawing.Size(180, 23)
        Me.cmdRotateMediaRotationPanels.TabIndex = 1
        Me.cmdRotateMediaRotationPanels.Text = "Rotate Media / Rotation Panels"
        Me.cmdRotateMediaRotationPanels.UseVisualStyleBackColor = True
        '
        'cmdRotateMainPanelSplitter
        '
        Me.cmdRotateMainPanelSplitter.Location = New System.Drawing.Point(23, 31)
        Me.cmdRotateMainPanelSplitter.Name = "cmdRotateMainPanelSplitter"
        Me.cmdRotateMainPanelSplitter.Size = New System.Drawing.Size(180, 23)
        Me.cmdRotateMainPanelSplitter.TabIndex = 0
        Me.cmdRotateMainPanelSplitter.Text = "Rotate Center Split"
        Me.cmdRotateMainPanelSplitter.UseVisualStyleBackColor = True
        '
        'tpAppearance
        '
        Me.tpAppearance.Controls.Add(Me.cmdLoadSkin)
        Me.tpAppearance.Controls.Add(Me.cmdSaveSkin)
        Me.tpAppearance.Controls.Add(Me.cbAppearanceItem)
        Me.tpAppearance.Controls.Add(Me.ucpAppearanceColor)
        Me.tpAppearance.Controls.Add(Me.Label6)
        Me.tpAppearance.Controls.Add(Me.Label7)
        Me.tpAppearance.Location = New System.Drawing.Point(4, 22)
        Me.tpAppearance.Name = "tpAppearance"
        Me.tpAppearance.Size = New System.Drawing.Size(662, 371)
        Me.tpAppearance.TabIndex = 4
        Me.tpAppearance.Text = "Appearance"
        Me.tpAppearance.UseVisualStyleBackColor = True
        '
        'cmdLoadSkin
        '
        Me.cmdLoadSkin.Location = New System.Drawing.Point(32, 21)
        Me.cmdLoadSkin.Name = "cmdLoadSkin"
        Me.cmdLoadSkin.Size = New System.Drawing.Size(75, 23)
        Me.cmdLoadSkin.TabIndex = 4
        Me.cmdLoadSkin.Text = "Load Skin"
        Me.cmdLoadSkin.UseVisualStyleBackColor = True
        '
        'cmdSaveSkin
        '
        Me.cmdSaveSkin.Location = New System.Drawing.Point(113, 21)
        Me.cmdSaveSkin.Name = "cmdSaveSkin"
        Me.cmdSaveSkin.Size = New System.Drawing.Size(75, 23)
        Me.cmdSaveSkin.TabIndex = 5
        Me.cmdSaveSkin.Text = "Save Skin"
        Me.cmdSaveSkin.UseVisualStyleBackColor = True
        '
        'cbAppearanceItem
        '
        Me.cbAppearanceItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAppearanceItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbAppearanceItem.FormattingEnabled = True
        Me.cbAppearanceItem.Location = New System.Drawing.Point(71, 64)
        Me.cbAppearanceItem.Name = "cbAppearanceItem"
        Me.cbAppearanceItem.Size = New System.Drawing.Size(266, 21)
        Me.cbAppearanceItem.Sorted = True
        Me.cbAppearanceItem.TabIndex = 0
        '
        'ucpAppearanceColor
        '
        Me.ucpAppearanceColor.AllowEmpty = False
        Me.ucpAppearanceColor.Location = New System.Drawing.Point(71, 99)
        Me.ucpAppearanceColor.Name = "ucpAppearanceColor"
        Me.ucpAppearanceColor.Size = New System.Drawing.Size(230, 21)
        Me.ucpAppearanceColor.TabIndex = 2
        Me.ucpAppearanceColor.Text = "Control"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(29, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Item"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Color"
        '
        'tpVideo2
        '
        Me.tpVideo2.Controls.Add(Me.tabcontrolVideo2)
        Me.tpVideo2.Location = New System.Drawing.Point(4, 22)
        Me.tpVideo2.Name = "tpVideo2"
        Me.tpVideo2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpVideo2.Size = New System.Drawing.Size(662, 371)
        Me.tpVideo2.TabIndex = 10
        Me.tpVideo2.Text = "Video 2"
        Me.tpVideo2.UseVisualStyleBackColor = True
        '
        'tabcontrolVideo2
        '
        Me.tabcontrolVideo2.Controls.Add(Me.tpBetweenSingersDisplay)
        Me.tabcontrolVideo2.Controls.Add(Me.tpScroller)
        Me.tabcontrolVideo2.Controls.Add(Me.tpMargins)
        Me.tabcontrolVideo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabcontrolVideo2.Location = New System.Drawing.Point(3, 3)
        Me.tabcontrolVideo2.Name = "tabcontrolVideo2"
        Me.tabcontrolVideo2.SelectedIndex = 0
        Me.tabcontrolVideo2.Size = New System.Drawing.Size(656, 365)
        Me.tabcontrolVideo2.TabIndex = 3
        '
        'tpBetweenSingersDisplay
        '
        Me.tpBetweenSingersDisplay.Controls.Add(Me.pbBackgroundImage)
        Me.tpBetweenSingersDisplay.Controls.Add(Me.gbNSDcolors)
        Me.tpBetweenSingersDisplay.Controls.Add(Me.panelNextSingersOptions)
        Me.tpBetweenSingersDisplay.Controls.Add(Me.cbShowNextSingers)
        Me.tpBetweenSingersDisplay.Controls.Add(Me.gbBackgroundColor)
        Me.tpBetweenSingersDisplay.Controls.Add(Me.gbBackgroundImage)
        Me.tpBetweenSingersDisplay.Location = New System.Drawing.Point(4, 22)
        Me.tpBetweenSingersDisplay.Name = "tpBetweenSingersDisplay"
        Me.tpBetweenSingersDisplay.Size = New System.Drawing.Size(648, 339)
        Me.tpBetweenSingersDisplay.TabIndex = 6
        Me.tpBetweenSingersDisplay.Text = "Between Singers Display"
        Me.tpBetweenSingersDisplay.UseVisualStyleBackColor = True
        '
        'pbBackgroundImage
        '
        Me.pbBackgroundImage.Controls.Add(Me.tlpanelNextSingers)
        Me.pbBackgroundImage.Location = New System.Drawing.Point(285, 10)
        Me.pbBackgroundImage.Margin = New System.Windows.Forms.Padding(0)
        Me.pbBackgroundImage.Name = "pbBackgroundImage"
        Me.pbBackgroundImage.Size = New System.Drawing.Size(320, 240)
        Me.pbBackgroundImage.TabIndex = 53
        '
        'tlpanelNextSingers
        '
        Me.tlpanelNextSingers.BackColor = System.Drawing.Color.Black
        Me.tlpanelNextSingers.ColumnCount = 2
        Me.tlpanelNextSingers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpanelNextSingers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpanelNextSingers.Controls.Add(Me.lblSinger4, 0, 4)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSinger3, 0, 3)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSinger2, 0, 2)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSinger1, 0, 1)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSong4, 1, 4)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSong3, 1, 3)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSong2, 1, 2)
        Me.tlpanelNextSingers.Controls.Add(Me.lblComingUp, 0, 0)
        Me.tlpanelNextSingers.Controls.Add(Me.lblSong1, 1, 1)
        Me.tlpanelNextSingers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpanelNextSingers.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        Me.tlpanelNextSingers.Location = New System.Drawing.Point(0, 0)
        Me.tlpanelNextSingers.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpanelNextSingers.Name = "tlpanelNextSingers"
        Me.tlpanelNextSingers.RowCount = 5
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.Size = New System.Drawing.Size(320, 240)
        Me.tlpanelNextSingers.TabIndex = 49
        '
        'lblSinger4
        '
        Me.lblSinger4.BackColor = System.Drawing.Color.Transparent
        Me.lblSinger4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSinger4.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinger4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSinger4.Location = New System.Drawing.Point(3, 192)
        Me.lblSinger4.Name = "lblSinger4"
        Me.lblSinger4.Size = New System.Drawing.Size(122, 48)
        Me.lblSinger4.TabIndex = 16
        Me.lblSinger4.Text = "Singer 4"
        Me.lblSinger4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSinger3
        '
        Me.lblSinger3.BackColor = System.Drawing.Color.Transparent
        Me.lblSinger3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSinger3.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinger3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSinger3.Location = New System.Drawing.Point(3, 144)
        Me.lblSinger3.Name = "lblSinger3"
        Me.lblSinger3.Size = New System.Drawing.Size(122, 48)
        Me.lblSinger3.TabIndex = 15
        Me.lblSinger3.Text = "Singer 3"
        Me.lblSinger3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSinger2
        '
        Me.lblSinger2.BackColor = System.Drawing.Color.Transparent
        Me.lblSinger2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSinger2.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinger2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSinger2.Location = New System.Drawing.Point(3, 96)
        Me.lblSinger2.Name = "lblSinger2"
        Me.lblSinger2.Size = New System.Drawing.Size(122, 48)
        Me.lblSinger2.TabIndex = 14
        Me.lblSinger2.Text = "Singer 2"
        Me.lblSinger2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSinger1
        '
        Me.lblSinger1.BackColor = System.Drawing.Color.Transparent
        Me.lblSinger1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSinger1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinger1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSinger1.Location = New System.Drawing.Point(3, 48)
        Me.lblSinger1.Name = "lblSinger1"
        Me.lblSinger1.Size = New System.Drawing.Size(122, 48)
        Me.lblSinger1.TabIndex = 13
        Me.lblSinger1.Text = "Singer 1"
        Me.lblSinger1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSong4
        '
        Me.lblSong4.BackColor = System.Drawing.Color.Transparent
        Me.lblSong4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSong4.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSong4.ForeColor = System.Drawing.Color.DimGray
        Me.lblSong4.Location = New System.Drawing.Point(131, 192)
        Me.lblSong4.Name = "lblSong4"
        Me.lblSong4.Size = New System.Drawing.Size(186, 48)
        Me.lblSong4.TabIndex = 12
        Me.lblSong4.Text = "Song Title"
        Me.lblSong4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSong3
        '
        Me.lblSong3.BackColor = System.Drawing.Color.Transparent
        Me.lblSong3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSong3.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSong3.ForeColor = System.Drawing.Color.DimGray
        Me.lblSong3.Location = New System.Drawing.Point(131, 144)
        Me.lblSong3.Name = "lblSong3"
        Me.lblSong3.Size = New System.Drawing.Size(186, 48)
        Me.lblSong3.TabIndex = 11
        Me.lblSong3.Text = "Song Title"
        Me.lblSong3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSong2
        '
        Me.lblSong2.BackColor = System.Drawing.Color.Transparent
        Me.lblSong2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSong2.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSong2.ForeColor = System.Drawing.Color.DimGray
        Me.lblSong2.Location = New System.Drawing.Point(131, 96)
        Me.lblSong2.Name = "lblSong2"
        Me.lblSong2.Size = New System.Drawing.Size(186, 48)
        Me.lblSong2.TabIndex = 10
        Me.lblSong2.Text = "Song Title"
        Me.lblSong2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComingUp
        '
        Appearance3.BackColor = System.Drawing.Color.DarkBlue
        Appearance3.BackColor2 = System.Drawing.Color.Black
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.Name = "Arial"
        Appearance3.FontData.SizeInPoints = 20.0!
        Appearance3.ForeColor = System.Drawing.Color.Khaki
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblComingUp.Appearance = Appearance3
        Me.tlpanelNextSingers.SetColumnSpan(Me.lblComingUp, 2)
        Me.lblComingUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblComingUp.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComingUp.Location = New System.Drawing.Point(0, 0)
        Me.lblComingUp.Margin = New System.Windows.Forms.Padding(0)
        Me.lblComingUp.Name = "lblComingUp"
        Me.lblComingUp.Size = New System.Drawing.Size(320, 48)
        Me.lblComingUp.TabIndex = 0
        Me.lblComingUp.Text = "Next Singers..."
        Me.lblComingUp.UseMnemonic = False
        Me.lblComingUp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSong1
        '
        Me.lblSong1.BackColor = System.Drawing.Color.Transparent
        Me.lblSong1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSong1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSong1.ForeColor = System.Drawing.Color.DimGray
        Me.lblSong1.Location = New System.Drawing.Point(131, 48)
        Me.lblSong1.Name = "lblSong1"
        Me.lblSong1.Size = New System.Drawing.Size(186, 48)
        Me.lblSong1.TabIndex = 9
        Me.lblSong1.Text = "Song Title"
        Me.lblSong1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbNSDcolors
        '
        Me.gbNSDcolors.Controls.Add(Me.cbNSDcolorItem)
        Me.gbNSDcolors.Controls.Add(Me.Label17)
        Me.gbNSDcolors.Controls.Add(Me.Label16)
        Me.gbNSDcolors.Controls.Add(Me.ucpNSDcolor)
        Me.gbNSDcolors.Location = New System.Drawing.Point(18, 256)
        Me.gbNSDcolors.Name = "gbNSDcolors"
        Me.gbNSDcolors.Size = New System.Drawing.Size(587, 64)
        Me.gbNSDcolors.TabIndex = 52
        Me.gbNSDcolors.TabStop = False
        Me.gbNSDcolors.Text = "Colors"
        '
        'cbNSDcolorItem
        '
        Me.cbNSDcolorItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNSDcolorItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbNSDcolorItem.FormattingEnabled = True
        Me.cbNSDcolorItem.Location = New System.Drawing.Point(80, 27)
        Me.cbNSDcolorItem.Name = "cbNSDcolorItem"
        Me.cbNSDcolorItem.Size = New System.Drawing.Size(186, 21)
        Me.cbNSDcolorItem.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(300, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Color"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(47, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Item"
        '
        'ucpNSDcolor
        '
        Me.ucpNSDcolor.Location = New System.Drawing.Point(337, 26)
        Me.ucpNSDcolor.Name = "ucpNSDcolor"
        Me.ucpNSDcolor.Size = New System.Drawing.Size(171, 21)
        Me.ucpNSDcolor.TabIndex = 0
        Me.ucpNSDcolor.Text = "Control"
        '
        'panelNextSingersOptions
        '
        Me.panelNextSingersOptions.Controls.Add(Me.Label20)
        Me.panelNextSingersOptions.Controls.Add(Me.Label13)
        Me.panelNextSingersOptions.Controls.Add(Me.txtNextSingersTitleText)
        Me.panelNextSingersOptions.Controls.Add(Me.cbNextSingersShowSongNames)
        Me.panelNextSingersOptions.Location = New System.Drawing.Point(18, 191)
        Me.panelNextSingersOptions.Name = "panelNextSingersOptions"
        Me.panelNextSingersOptions.Size = New System.Drawing.Size(256, 59)
        Me.panelNextSingersOptions.TabIndex = 51
        Me.panelNextSingersOptions.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(15, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(151, 12)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "(also preceeds scroller rotation list)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Title Text"
        '
        'txtNextSingersTitleText
        '
        Me.txtNextSingersTitleText.Location = New System.Drawing.Point(69, 3)
        Me.txtNextSingersTitleText.Name = "txtNextSingersTitleText"
        Me.txtNextSingersTitleText.Size = New System.Drawing.Size(151, 20)
        Me.txtNextSingersTitleText.TabIndex = 47
        '
        'cbNextSingersShowSongNames
        '
        Me.cbNextSingersShowSongNames.AutoSize = True
        Me.cbNextSingersShowSongNames.Location = New System.Drawing.Point(70, 41)
        Me.cbNextSingersShowSongNames.Name = "cbNextSingersShowSongNames"
        Me.cbNextSingersShowSongNames.Size = New System.Drawing.Size(109, 17)
        Me.cbNextSingersShowSongNames.TabIndex = 46
        Me.cbNextSingersShowSongNames.Text = "Show Song Titles"
        Me.cbNextSingersShowSongNames.UseVisualStyleBackColor = True
        '
        'cbShowNextSingers
        '
        Me.cbShowNextSingers.Location = New System.Drawing.Point(29, 161)
        Me.cbShowNextSingers.Name = "cbShowNextSingers"
        Me.cbShowNextSingers.Size = New System.Drawing.Size(209, 27)
        Me.cbShowNextSingers.TabIndex = 50
        Me.cbShowNextSingers.Text = "Show Next Singers between karaoke"
        Me.cbShowNextSingers.UseVisualStyleBackColor = True
        '
        'gbBackgroundColor
        '
        Me.gbBackgroundColor.Controls.Add(Me.cpV2Background)
        Me.gbBackgroundColor.Location = New System.Drawing.Point(18, 22)
        Me.gbBackgroundColor.Name = "gbBackgroundColor"
        Me.gbBackgroundColor.Size = New System.Drawing.Size(256, 46)
        Me.gbBackgroundColor.TabIndex = 48
        Me.gbBackgroundColor.TabStop = False
        Me.gbBackgroundColor.Text = "Background Color"
        '
        'cpV2Background
        '
        Me.cpV2Background.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.cpV2Background.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.cpV2Background.Color = System.Drawing.Color.Black
        Me.cpV2Background.Location = New System.Drawing.Point(30, 19)
        Me.cpV2Background.Name = "cpV2Background"
        Me.cpV2Background.Size = New System.Drawing.Size(190, 17)
        Me.cpV2Background.TabIndex = 44
        Me.cpV2Background.Text = "Black"
        Me.cpV2Background.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'gbBackgroundImage
        '
        Me.gbBackgroundImage.Controls.Add(Me.rbBackgroundStretch)
        Me.gbBackgroundImage.Controls.Add(Me.rbBackgroundZoom)
        Me.gbBackgroundImage.Controls.Add(Me.cmdClearV2Background)
        Me.gbBackgroundImage.Controls.Add(Me.cmdSelectVideo2BackgroundImage)
        Me.gbBackgroundImage.Location = New System.Drawing.Point(18, 74)
        Me.gbBackgroundImage.Name = "gbBackgroundImage"
        Me.gbBackgroundImage.Size = New System.Drawing.Size(256, 81)
        Me.gbBackgroundImage.TabIndex = 47
        Me.gbBackgroundImage.TabStop = False
        Me.gbBackgroundImage.Text = "Background Image"
        '
        'rbBackgroundStretch
        '
        Me.rbBackgroundStretch.AutoSize = True
        Me.rbBackgroundStretch.Location = New System.Drawing.Point(182, 45)
        Me.rbBackgroundStretch.Name = "rbBackgroundStretch"
        Me.rbBackgroundStretch.Size = New System.Drawing.Size(59, 17)
        Me.rbBackgroundStretch.TabIndex = 3
        Me.rbBackgroundStretch.TabStop = True
        Me.rbBackgroundStretch.Text = "Stretch"
        Me.rbBackgroundStretch.UseVisualStyleBackColor = True
        '
        'rbBackgroundZoom
        '
        Me.rbBackgroundZoom.AutoSize = True
        Me.rbBackgroundZoom.Location = New System.Drawing.Point(182, 22)
        Me.rbBackgroundZoom.Name = "rbBackgroundZoom"
        Me.rbBackgroundZoom.Size = New System.Drawing.Size(52, 17)
        Me.rbBackgroundZoom.TabIndex = 2
        Me.rbBackgroundZoom.TabStop = True
        Me.rbBackgroundZoom.Text = "Zoom"
        Me.rbBackgroundZoom.UseVisualStyleBackColor = True
        '
        'cmdClearV2Background
        '
        Me.cmdClearV2Background.Location = New System.Drawing.Point(30, 48)
        Me.cmdClearV2Background.Name = "cmdClearV2Background"
        Me.cmdClearV2Background.Size = New System.Drawing.Size(112, 23)
        Me.cmdClearV2Background.TabIndex = 1
        Me.cmdClearV2Background.Text = "Clear Image"
        Me.cmdClearV2Background.UseVisualStyleBackColor = True
        '
        'cmdSelectVideo2BackgroundImage
        '
        Me.cmdSelectVideo2BackgroundImage.Location = New System.Drawing.Point(30, 19)
        Me.cmdSelectVideo2BackgroundImage.Name = "cmdSelectVideo2BackgroundImage"
        Me.cmdSelectVideo2BackgroundImage.Size = New System.Drawing.Size(112, 23)
        Me.cmdSelectVideo2BackgroundImage.TabIndex = 0
        Me.cmdSelectVideo2BackgroundImage.Text = "Select Image"
        Me.cmdSelectVideo2BackgroundImage.UseVisualStyleBackColor = True
        '
        'tpScroller
        '
        Me.tpScroller.Controls.Add(Me.gbScrollerSpeed)
        Me.tpScroller.Controls.Add(Me.lstScrollerNumberOfSingers)
        Me.tpScroller.Controls.Add(Me.Label5)
        Me.tpScroller.Controls.Add(Me.cmdLoadVenueMessage)
        Me.tpScroller.Controls.Add(Me.cmdSaveVenueMessage)
        Me.tpScroller.Controls.Add(Me.ucpScrollerForeColor)
        Me.tpScroller.Controls.Add(Me.Label15)
        Me.tpScroller.Controls.Add(Me.Label14)
        Me.tpScroller.Controls.Add(Me.ucpScrollerBackColor)
        Me.tpScroller.Controls.Add(Me.cbScrollerShowVenueInfo)
        Me.tpScroller.Controls.Add(Me.cbScrollerShowKJInfo)
        Me.tpScroller.Controls.Add(Me.txtScrollerVenueInfo)
        Me.tpScroller.Controls.Add(Me.cbScrollerShowRotation)
        Me.tpScroller.Controls.Add(Me.cbScrollerShowNowPlaying)
        Me.tpScroller.Controls.Add(Me.txtScrollerKJinfo)
        Me.tpScroller.Controls.Add(Me.gbScrollerFontSize)
        Me.tpScroller.Location = New System.Drawing.Point(4, 22)
        Me.tpScroller.Name = "tpScroller"
        Me.tpScroller.Size = New System.Drawing.Size(648, 339)
        Me.tpScroller.TabIndex = 8
        Me.tpScroller.Text = "Scroller"
        Me.tpScroller.UseVisualStyleBackColor = True
        '
        'gbScrollerSpeed
        '
        Me.gbScrollerSpeed.AutoSize = True
        Me.gbScrollerSpeed.Controls.Add(Me.trackbarScollerSpeed)
        Me.gbScrollerSpeed.Location = New System.Drawing.Point(407, 246)
        Me.gbScrollerSpeed.Name = "gbScrollerSpeed"
        Me.gbScrollerSpeed.Size = New System.Drawing.Size(206, 56)
        Me.gbScrollerSpeed.TabIndex = 21
        Me.gbScrollerSpeed.TabStop = False
        Me.gbScrollerSpeed.Text = "Scroller Speed"
        '
        'trackbarScollerSpeed
        '
        Me.trackbarScollerSpeed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackbarScollerSpeed.LargeChange = 1
        Me.trackbarScollerSpeed.Location = New System.Drawing.Point(3, 16)
        Me.trackbarScollerSpeed.Maximum = 5
        Me.trackbarScollerSpeed.Minimum = 1
        Me.trackbarScollerSpeed.Name = "trackbarScollerSpeed"
        Me.trackbarScollerSpeed.Size = New System.Drawing.Size(200, 37)
        Me.trackbarScollerSpeed.TabIndex = 0
        Me.trackbarScollerSpeed.TickFrequency = 5
        Me.trackbarScollerSpeed.Value = 1
        '
        'lstScrollerNumberOfSingers
        '
        Me.lstScrollerNumberOfSingers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstScrollerNumberOfSingers.FormattingEnabled = True
        Me.lstScrollerNumberOfSingers.Items.AddRange(New Object() {"Entire Rotation", "Next Singer Only", "Next 2 Singers", "Next 3 Singers", "Next 4 Singers", "Next 5 Singers", "Next 6 Singers", "Next 7 Singers", "Next 8 Singers", "Next 9 Singers", "Next 10 Singers"})
        Me.lstScrollerNumberOfSingers.Location = New System.Drawing.Point(83, 64)
        Me.lstScrollerNumberOfSingers.Name = "lstScrollerNumberOfSingers"
        Me.lstScrollerNumberOfSingers.Size = New System.Drawing.Size(132, 21)
        Me.lstScrollerNumberOfSingers.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(50, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Show "
        '
        'cmdLoadVenueMessage
        '
        Me.cmdLoadVenueMessage.Location = New System.Drawing.Point(460, 140)
        Me.cmdLoadVenueMessage.Name = "cmdLoadVenueMessage"
        Me.cmdLoadVenueMessage.Size = New System.Drawing.Size(75, 23)
        Me.cmdLoadVenueMessage.TabIndex = 18
        Me.cmdLoadVenueMessage.Text = "Load"
        Me.cmdLoadVenueMessage.UseVisualStyleBackColor = True
        '
        'cmdSaveVenueMessage
        '
        Me.cmdSaveVenueMessage.Location = New System.Drawing.Point(541, 140)
        Me.cmdSaveVenueMessage.Name = "cmdSaveVenueMessage"
        Me.cmdSaveVenueMessage.Size = New System.Drawing.Size(75, 23)
        Me.cmdSaveVenueMessage.TabIndex = 17
        Me.cmdSaveVenueMessage.Text = "Save"
        Me.cmdSaveVenueMessage.UseVisualStyleBackColor = True
        '
        'ucpScrollerForeColor
        '
        Me.ucpScrollerForeColor.Location = New System.Drawing.Point(104, 196)
        Me.ucpScrollerForeColor.Name = "ucpScrollerForeColor"
        Me.ucpScrollerForeColor.Size = New System.Drawing.Size(197, 21)
        Me.ucpScrollerForeColor.TabIndex = 14
        Me.ucpScrollerForeColor.Text = "Control"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(26, 227)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "BackColor"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(26, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "ForeColor"
        '
        'ucpScrollerBackColor
        '
        Me.ucpScrollerBackColor.Location = New System.Drawing.Point(104, 223)
        Me.ucpScrollerBackColor.Name = "ucpScrollerBackColor"
        Me.ucpScrollerBackColor.Size = New System.Drawing.Size(197, 21)
        Me.ucpScrollerBackColor.TabIndex = 0
        Me.ucpScrollerBackColor.Text = "Control"
        '
        'cbScrollerShowVenueInfo
        '
        Me.cbScrollerShowVenueInfo.AutoSize = True
        Me.cbScrollerShowVenueInfo.Location = New System.Drawing.Point(26, 118)
        Me.cbScrollerShowVenueInfo.Name = "cbScrollerShowVenueInfo"
        Me.cbScrollerShowVenueInfo.Size = New System.Drawing.Size(133, 17)
        Me.cbScrollerShowVenueInfo.TabIndex = 11
        Me.cbScrollerShowVenueInfo.Text = "Show Venue Message"
        Me.cbScrollerShowVenueInfo.UseVisualStyleBackColor = True
        '
        'cbScrollerShowKJInfo
        '
        Me.cbScrollerShowKJInfo.AutoSize = True
        Me.cbScrollerShowKJInfo.Location = New System.Drawing.Point(26, 95)
        Me.cbScrollerShowKJInfo.Name = "cbScrollerShowKJInfo"
        Me.cbScrollerShowKJInfo.Size = New System.Drawing.Size(89, 17)
        Me.cbScrollerShowKJInfo.TabIndex = 10
        Me.cbScrollerShowKJInfo.Text = "Show KJ Info"
        Me.cbScrollerShowKJInfo.UseVisualStyleBackColor = True
        '
        'txtScrollerVenueInfo
        '
        Me.txtScrollerVenueInfo.Location = New System.Drawing.Point(165, 116)
        Me.txtScrollerVenueInfo.Name = "txtScrollerVenueInfo"
        Me.txtScrollerVenueInfo.Size = New System.Drawing.Size(451, 20)
        Me.txtScrollerVenueInfo.TabIndex = 9
        '
        'cbScrollerShowRotation
        '
        Me.cbScrollerShowRotation.AutoSize = True
        Me.cbScrollerShowRotation.Location = New System.Drawing.Point(26, 47)
        Me.cbScrollerShowRotation.Name = "cbScrollerShowRotation"
        Me.cbScrollerShowRotation.Size = New System.Drawing.Size(205, 17)
        Me.cbScrollerShowRotation.TabIndex = 8
        Me.cbScrollerShowRotation.Text = "Show Rotation (starting at next singer)"
        Me.cbScrollerShowRotation.UseVisualStyleBackColor = True
        '
        'cbScrollerShowNowPlaying
        '
        Me.cbScrollerShowNowPlaying.AutoSize = True
        Me.cbScrollerShowNowPlaying.Location = New System.Drawing.Point(26, 24)
        Me.cbScrollerShowNowPlaying.Name = "cbScrollerShowNowPlaying"
        Me.cbScrollerShowNowPlaying.Size = New System.Drawing.Size(143, 17)
        Me.cbScrollerShowNowPlaying.TabIndex = 7
        Me.cbScrollerShowNowPlaying.Text = "Show Now Playing Song"
        Me.cbScrollerShowNowPlaying.UseVisualStyleBackColor = True
        '
        'txtScrollerKJinfo
        '
        Me.txtScrollerKJinfo.Location = New System.Drawing.Point(121, 93)
        Me.txtScrollerKJinfo.Name = "txtScrollerKJinfo"
        Me.txtScrollerKJinfo.Size = New System.Drawing.Size(495, 20)
        Me.txtScrollerKJinfo.TabIndex = 5
        '
        'gbScrollerFontSize
        '
        Me.gbScrollerFontSize.AutoSize = True
        Me.gbScrollerFontSize.Controls.Add(Me.trackbarScrollerFontSize)
        Me.gbScrollerFontSize.Location = New System.Drawing.Point(407, 186)
        Me.gbScrollerFontSize.Name = "gbScrollerFontSize"
        Me.gbScrollerFontSize.Size = New System.Drawing.Size(209, 54)
        Me.gbScrollerFontSize.TabIndex = 4
        Me.gbScrollerFontSize.TabStop = False
        Me.gbScrollerFontSize.Text = "Font Size"
        '
        'trackbarScrollerFontSize
        '
        Me.trackbarScrollerFontSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackbarScrollerFontSize.Location = New System.Drawing.Point(3, 16)
        Me.trackbarScrollerFontSize.Maximum = 60
        Me.trackbarScrollerFontSize.Minimum = 18
        Me.trackbarScrollerFontSize.Name = "trackbarScrollerFontSize"
        Me.trackbarScrollerFontSize.Size = New System.Drawing.Size(203, 35)
        Me.trackbarScrollerFontSize.TabIndex = 0
        Me.trackbarScrollerFontSize.Value = 20
        '
        'tpMargins
        '
        Me.tpMargins.Controls.Add(Me.Label11)
        Me.tpMargins.Controls.Add(Me.cbV2MarginResetOnStartup)
        Me.tpMargins.Controls.Add(Me.cmdV2ResetMarginsToZero)
        Me.tpMargins.Controls.Add(Me.nudV2MarginLeft)
        Me.tpMargins.Controls.Add(Me.Label10)
        Me.tpMargins.Controls.Add(Me.nudV2MarginRight)
        Me.tpMargins.Controls.Add(Me.Label9)
        Me.tpMargins.Controls.Add(Me.nudV2MarginBottom)
        Me.tpMargins.Controls.Add(Me.Label8)
        Me.tpMargins.Controls.Add(Me.nudV2MarginTop)
        Me.tpMargins.Controls.Add(Me.lblV2MarginTop)
        Me.tpMargins.Location = New System.Drawing.Point(4, 22)
        Me.tpMargins.Name = "tpMargins"
        Me.tpMargins.Size = New System.Drawing.Size(648, 339)
        Me.tpMargins.TabIndex = 2
        Me.tpMargins.Text = "Margins"
        Me.tpMargins.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(37, 315)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(291, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "(Uncheck if you use the same secondary monitor every time)"
        '
        'cbV2MarginResetOnStartup
        '
        Me.cbV2MarginResetOnStartup.AutoSize = True
        Me.cbV2MarginResetOnStartup.Checked = True
        Me.cbV2MarginResetOnStartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbV2MarginResetOnStartup.Location = New System.Drawing.Point(19, 295)
        Me.cbV2MarginResetOnStartup.Name = "cbV2MarginResetOnStartup"
        Me.cbV2MarginResetOnStartup.Size = New System.Drawing.Size(182, 17)
        Me.cbV2MarginResetOnStartup.TabIndex = 16
        Me.cbV2MarginResetOnStartup.Text = "Reset to Zero on program startup"
        Me.cbV2MarginResetOnStartup.UseVisualStyleBackColor = True
        '
        'cmdV2ResetMarginsToZero
        '
        Me.cmdV2ResetMarginsToZero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdV2ResetMarginsToZero.AutoSize = True
        Me.cmdV2ResetMarginsToZero.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdV2ResetMarginsToZero.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdV2ResetMarginsToZero.Location = New System.Drawing.Point(19, 258)
        Me.cmdV2ResetMarginsToZero.Name = "cmdV2ResetMarginsToZero"
        Me.cmdV2ResetMarginsToZero.Size = New System.Drawing.Size(108, 22)
        Me.cmdV2ResetMarginsToZero.TabIndex = 15
        Me.cmdV2ResetMarginsToZero.Text = "Reset ALL to Zero"
        Me.cmdV2ResetMarginsToZero.UseVisualStyleBackColor = True
        '
        'nudV2MarginLeft
        '
        Me.nudV2MarginLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nudV2MarginLeft.Location = New System.Drawing.Point(89, 155)
        Me.nudV2MarginLeft.Name = "nudV2MarginLeft"
        Me.nudV2MarginLeft.Size = New System.Drawing.Size(56, 20)
        Me.nudV2MarginLeft.TabIndex = 14
        Me.nudV2MarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(57, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Left"
        '
        'nudV2MarginRight
        '
        Me.nudV2MarginRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudV2MarginRight.Location = New System.Drawing.Point(533, 155)
        Me.nudV2MarginRight.Name = "nudV2MarginRight"
        Me.nudV2MarginRight.Size = New System.Drawing.Size(56, 20)
        Me.nudV2MarginRight.TabIndex = 12
        Me.nudV2MarginRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(501, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Right"
        '
        'nudV2MarginBottom
        '
        Me.nudV2MarginBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudV2MarginBottom.Location = New System.Drawing.Point(315, 256)
        Me.nudV2MarginBottom.Name = "nudV2MarginBottom"
        Me.nudV2MarginBottom.Size = New System.Drawing.Size(56, 20)
        Me.nudV2MarginBottom.TabIndex = 10
        Me.nudV2MarginBottom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(277, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Bottom"
        '
        'nudV2MarginTop
        '
        Me.nudV2MarginTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudV2MarginTop.Location = New System.Drawing.Point(312, 41)
        Me.nudV2MarginTop.Name = "nudV2MarginTop"
        Me.nudV2MarginTop.Size = New System.Drawing.Size(56, 20)
        Me.nudV2MarginTop.TabIndex = 8
        Me.nudV2MarginTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblV2MarginTop
        '
        Me.lblV2MarginTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblV2MarginTop.AutoSize = True
        Me.lblV2MarginTop.Location = New System.Drawing.Point(280, 43)
        Me.lblV2MarginTop.Name = "lblV2MarginTop"
        Me.lblV2MarginTop.Size = New System.Drawing.Size(26, 13)
        Me.lblV2MarginTop.TabIndex = 1
        Me.lblV2MarginTop.Text = "Top"
        '
        'tpSFX
        '
        Me.tpSFX.Controls.Add(Me.Label29)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse10)
        Me.tpSFX.Controls.Add(Me.txtSFXpath10)
        Me.tpSFX.Controls.Add(Me.Label28)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse9)
        Me.tpSFX.Controls.Add(Me.txtSFXpath9)
        Me.tpSFX.Controls.Add(Me.Label27)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse8)
        Me.tpSFX.Controls.Add(Me.txtSFXpath8)
        Me.tpSFX.Controls.Add(Me.Label26)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse7)
        Me.tpSFX.Controls.Add(Me.txtSFXpath7)
        Me.tpSFX.Controls.Add(Me.Label25)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse6)
        Me.tpSFX.Controls.Add(Me.txtSFXpath6)
        Me.tpSFX.Controls.Add(Me.Label24)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse5)
        Me.tpSFX.Controls.Add(Me.txtSFXpath5)
        Me.tpSFX.Controls.Add(Me.Label23)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse4)
        Me.tpSFX.Controls.Add(Me.txtSFXpath4)
        Me.tpSFX.Controls.Add(Me.Label22)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse3)
        Me.tpSFX.Controls.Add(Me.txtSFXpath3)
        Me.tpSFX.Controls.Add(Me.Label21)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse2)
        Me.tpSFX.Controls.Add(Me.txtSFXpath2)
        Me.tpSFX.Controls.Add(Me.Label19)
        Me.tpSFX.Controls.Add(Me.cmdSFXBrowse1)
        Me.tpSFX.Controls.Add(Me.txtSFXpath1)
        Me.tpSFX.Controls.Add(Me.Label18)
        Me.tpSFX.Location = New System.Drawing.Point(4, 22)
        Me.tpSFX.Name = "tpSFX"
        Me.tpSFX.Size = New System.Drawing.Size(662, 371)
        Me.tpSFX.TabIndex = 9
        Me.tpSFX.Text = "SFXs"
        Me.tpSFX.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(12, 294)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(491, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "*Choose audio files of short duration as there is no stop control for sound effec" & _
            "ts once they start playing"
        '
        'cmdSFXBrowse10
        '
        Me.cmdSFXBrowse10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse10.Location = New System.Drawing.Point(591, 258)
        Me.cmdSFXBrowse10.Name = "cmdSFXBrowse10"
        Me.cmdSFXBrowse10.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse10.TabIndex = 29
        Me.cmdSFXBrowse10.Text = "Browse"
        Me.cmdSFXBrowse10.UseVisualStyleBackColor = True
        '
        'txtSFXpath10
        '
        Me.txtSFXpath10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath10.Location = New System.Drawing.Point(74, 260)
        Me.txtSFXpath10.Name = "txtSFXpath10"
        Me.txtSFXpath10.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath10.TabIndex = 28
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 263)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 13)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "Effect 10"
        '
        'cmdSFXBrowse9
        '
        Me.cmdSFXBrowse9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse9.Location = New System.Drawing.Point(591, 232)
        Me.cmdSFXBrowse9.Name = "cmdSFXBrowse9"
        Me.cmdSFXBrowse9.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse9.TabIndex = 26
        Me.cmdSFXBrowse9.Text = "Browse"
        Me.cmdSFXBrowse9.UseVisualStyleBackColor = True
        '
        'txtSFXpath9
        '
        Me.txtSFXpath9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath9.Location = New System.Drawing.Point(74, 234)
        Me.txtSFXpath9.Name = "txtSFXpath9"
        Me.txtSFXpath9.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath9.TabIndex = 25
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 237)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 13)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "Effect 9"
        '
        'cmdSFXBrowse8
        '
        Me.cmdSFXBrowse8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse8.Location = New System.Drawing.Point(591, 206)
        Me.cmdSFXBrowse8.Name = "cmdSFXBrowse8"
        Me.cmdSFXBrowse8.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse8.TabIndex = 23
        Me.cmdSFXBrowse8.Text = "Browse"
        Me.cmdSFXBrowse8.UseVisualStyleBackColor = True
        '
        'txtSFXpath8
        '
        Me.txtSFXpath8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath8.Location = New System.Drawing.Point(74, 208)
        Me.txtSFXpath8.Name = "txtSFXpath8"
        Me.txtSFXpath8.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath8.TabIndex = 22
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 211)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "Effect 8"
        '
        'cmdSFXBrowse7
        '
        Me.cmdSFXBrowse7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse7.Location = New System.Drawing.Point(591, 180)
        Me.cmdSFXBrowse7.Name = "cmdSFXBrowse7"
        Me.cmdSFXBrowse7.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse7.TabIndex = 20
        Me.cmdSFXBrowse7.Text = "Browse"
        Me.cmdSFXBrowse7.UseVisualStyleBackColor = True
        '
        'txtSFXpath7
        '
        Me.txtSFXpath7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath7.Location = New System.Drawing.Point(74, 182)
        Me.txtSFXpath7.Name = "txtSFXpath7"
        Me.txtSFXpath7.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath7.TabIndex = 19
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 185)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Effect 7"
        '
        'cmdSFXBrowse6
        '
        Me.cmdSFXBrowse6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse6.Location = New System.Drawing.Point(591, 154)
        Me.cmdSFXBrowse6.Name = "cmdSFXBrowse6"
        Me.cmdSFXBrowse6.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse6.TabIndex = 17
        Me.cmdSFXBrowse6.Text = "Browse"
        Me.cmdSFXBrowse6.UseVisualStyleBackColor = True
        '
        'txtSFXpath6
        '
        Me.txtSFXpath6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath6.Location = New System.Drawing.Point(74, 156)
        Me.txtSFXpath6.Name = "txtSFXpath6"
        Me.txtSFXpath6.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath6.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 159)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Effect 6"
        '
        'cmdSFXBrowse5
        '
        Me.cmdSFXBrowse5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse5.Location = New System.Drawing.Point(591, 128)
        Me.cmdSFXBrowse5.Name = "cmdSFXBrowse5"
        Me.cmdSFXBrowse5.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse5.TabIndex = 14
        Me.cmdSFXBrowse5.Text = "Browse"
        Me.cmdSFXBrowse5.UseVisualStyleBackColor = True
        '
        'txtSFXpath5
        '
        Me.txtSFXpath5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath5.Location = New System.Drawing.Point(74, 130)
        Me.txtSFXpath5.Name = "txtSFXpath5"
        Me.txtSFXpath5.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath5.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 133)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Effect 5"
        '
        'cmdSFXBrowse4
        '
        Me.cmdSFXBrowse4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse4.Location = New System.Drawing.Point(591, 102)
        Me.cmdSFXBrowse4.Name = "cmdSFXBrowse4"
        Me.cmdSFXBrowse4.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse4.TabIndex = 11
        Me.cmdSFXBrowse4.Text = "Browse"
        Me.cmdSFXBrowse4.UseVisualStyleBackColor = True
        '
        'txtSFXpath4
        '
        Me.txtSFXpath4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath4.Location = New System.Drawing.Point(74, 104)
        Me.txtSFXpath4.Name = "txtSFXpath4"
        Me.txtSFXpath4.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath4.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 107)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Effect 4"
        '
        'cmdSFXBrowse3
        '
        Me.cmdSFXBrowse3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse3.Location = New System.Drawing.Point(591, 76)
        Me.cmdSFXBrowse3.Name = "cmdSFXBrowse3"
        Me.cmdSFXBrowse3.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse3.TabIndex = 8
        Me.cmdSFXBrowse3.Text = "Browse"
        Me.cmdSFXBrowse3.UseVisualStyleBackColor = True
        '
        'txtSFXpath3
        '
        Me.txtSFXpath3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath3.Location = New System.Drawing.Point(74, 78)
        Me.txtSFXpath3.Name = "txtSFXpath3"
        Me.txtSFXpath3.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath3.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 81)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Effect 3"
        '
        'cmdSFXBrowse2
        '
        Me.cmdSFXBrowse2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse2.Location = New System.Drawing.Point(591, 50)
        Me.cmdSFXBrowse2.Name = "cmdSFXBrowse2"
        Me.cmdSFXBrowse2.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse2.TabIndex = 5
        Me.cmdSFXBrowse2.Text = "Browse"
        Me.cmdSFXBrowse2.UseVisualStyleBackColor = True
        '
        'txtSFXpath2
        '
        Me.txtSFXpath2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath2.Location = New System.Drawing.Point(74, 52)
        Me.txtSFXpath2.Name = "txtSFXpath2"
        Me.txtSFXpath2.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath2.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Effect 2"
        '
        'cmdSFXBrowse1
        '
        Me.cmdSFXBrowse1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSFXBrowse1.Location = New System.Drawing.Point(591, 24)
        Me.cmdSFXBrowse1.Name = "cmdSFXBrowse1"
        Me.cmdSFXBrowse1.Size = New System.Drawing.Size(60, 23)
        Me.cmdSFXBrowse1.TabIndex = 2
        Me.cmdSFXBrowse1.Text = "Browse"
        Me.cmdSFXBrowse1.UseVisualStyleBackColor = True
        '
        'txtSFXpath1
        '
        Me.txtSFXpath1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSFXpath1.Location = New System.Drawing.Point(74, 26)
        Me.txtSFXpath1.Name = "txtSFXpath1"
        Me.txtSFXpath1.Size = New System.Drawing.Size(511, 20)
        Me.txtSFXpath1.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Effect 1"
        '
        'tpAdvanced
        '
        Me.tpAdvanced.Controls.Add(Me.GroupBox1)
        Me.tpAdvanced.Location = New System.Drawing.Point(4, 22)
        Me.tpAdvanced.Name = "tpAdvanced"
        Me.tpAdvanced.Size = New System.Drawing.Size(662, 371)
        Me.tpAdvanced.TabIndex = 11
        Me.tpAdvanced.Text = "Advanced"
        Me.tpAdvanced.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.rbCDGengine0)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.rbCDGengine2)
        Me.GroupBox1.Controls.Add(Me.rbCDGengine1)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(516, 216)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CDG Lyrics Display Engine*"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(44, 97)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(440, 30)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "(uses more cpu on dual display and use of scroller not recommended)"
        '
        'rbCDGengine0
        '
        Me.rbCDGengine0.AutoSize = True
        Me.rbCDGengine0.Checked = True
        Me.rbCDGengine0.Location = New System.Drawing.Point(28, 36)
        Me.rbCDGengine0.Name = "rbCDGengine0"
        Me.rbCDGengine0.Size = New System.Drawing.Size(392, 17)
        Me.rbCDGengine0.TabIndex = 4
        Me.rbCDGengine0.TabStop = True
        Me.rbCDGengine0.Text = "Hybrid Mode - PowerPlayCDG on Video1 and KCdgPlayer on Video2  (default)"
        Me.rbCDGengine0.UseMnemonic = False
        Me.rbCDGengine0.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(25, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(317, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "*After changing engine scheme, restarting Karma is recommended"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(44, 143)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(440, 30)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "(Additional cpu savings if you don't need video1 to go full screen)"
        '
        'rbCDGengine2
        '
        Me.rbCDGengine2.AutoSize = True
        Me.rbCDGengine2.Location = New System.Drawing.Point(28, 123)
        Me.rbCDGengine2.Name = "rbCDGengine2"
        Me.rbCDGengine2.Size = New System.Drawing.Size(204, 17)
        Me.rbCDGengine2.TabIndex = 1
        Me.rbCDGengine2.Text = "KCdgPlayer© Engine on both displays"
        Me.rbCDGengine2.UseVisualStyleBackColor = True
        '
        'rbCDGengine1
        '
        Me.rbCDGengine1.AutoSize = True
        Me.rbCDGengine1.Location = New System.Drawing.Point(28, 77)
        Me.rbCDGengine1.Name = "rbCDGengine1"
        Me.rbCDGengine1.Size = New System.Drawing.Size(222, 17)
        Me.rbCDGengine1.TabIndex = 0
        Me.rbCDGengine1.Text = "PowerPlayCDG© Engine on both displays"
        Me.rbCDGengine1.UseVisualStyleBackColor = True
        '
        'ofdImage
        '
        Me.ofdImage.Filter = "Image Files|*.jpg;*.png;*.gif"
        Me.ofdImage.Title = "Select Image"
        '
        'frmSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(694, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabcontrolMain)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.tabcontrolMain.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.gbDrunkSafetyMain.ResumeLayout(False)
        Me.gbDrunkSafetyMain.PerformLayout()
        Me.gbDrunkSafety.ResumeLayout(False)
        Me.gbDrunkSafety.PerformLayout()
        Me.gbConfirmations.ResumeLayout(False)
        Me.gbConfirmations.PerformLayout()
        Me.tpLayout.ResumeLayout(False)
        Me.tpLayout.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpAppearance.ResumeLayout(False)
        Me.tpAppearance.PerformLayout()
        CType(Me.ucpAppearanceColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpVideo2.ResumeLayout(False)
        Me.tabcontrolVideo2.ResumeLayout(False)
        Me.tpBetweenSingersDisplay.ResumeLayout(False)
        Me.pbBackgroundImage.ResumeLayout(False)
        Me.tlpanelNextSingers.ResumeLayout(False)
        Me.gbNSDcolors.ResumeLayout(False)
        Me.gbNSDcolors.PerformLayout()
        CType(Me.ucpNSDcolor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelNextSingersOptions.ResumeLayout(False)
        Me.panelNextSingersOptions.PerformLayout()
        Me.gbBackgroundColor.ResumeLayout(False)
        Me.gbBackgroundColor.PerformLayout()
        CType(Me.cpV2Background, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBackgroundImage.ResumeLayout(False)
        Me.gbBackgroundImage.PerformLayout()
        Me.tpScroller.ResumeLayout(False)
        Me.tpScroller.PerformLayout()
        Me.gbScrollerSpeed.ResumeLayout(False)
        Me.gbScrollerSpeed.PerformLayout()
        CType(Me.trackbarScollerSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpScrollerForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpScrollerBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbScrollerFontSize.ResumeLayout(False)
        Me.gbScrollerFontSize.PerformLayout()
        CType(Me.trackbarScrollerFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMargins.ResumeLayout(False)
        Me.tpMargins.PerformLayout()
        CType(Me.nudV2MarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudV2MarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudV2MarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudV2MarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSFX.ResumeLayout(False)
        Me.tpSFX.PerformLayout()
        Me.tpAdvanced.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
