''' <summary>
''' Shows one video output window, with VideoNumber choosing its role: 1 is the main video and 2 is
''' the external screen, which also carries a text scroller and a "next singers" table.
''' panelVideo_Resize fits panelCDG to a fixed 1.3889:1 frame inside panelVideo, leaving room for
''' the scroller when it is visible, and then asks frmMain's players to resize their output. Key
''' presses and fullscreen toggling are passed on to frmMain, which owns playback. Scroller state
''' flows in order through SetScrollerOnOrOff, then SetupScroller, then AssembleScrollerText, and
''' ends with a relayout.
''' </summary>
<System.Security.SuppressUnmanagedCodeSecurityAttribute()> _
Friend Class frmVideo

    ''' <summary>
    ''' 1 means the main video and 2 the external one; any other value skips both layout branches in
    ''' panelVideo_Resize.
    ''' </summary>
    Friend VideoNumber As Integer
    ''' <summary>
    ''' Holds the last text built by AssembleScrollerText, which is also pushed to ScrollerMain.
    ''' </summary>
    Friend ScrollText As String = ""

#Region "form control"

    Private Sub frmVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The main video never shows the next-singers table or the scroller; every other number
        ' gets the table filled to the panel.
        If VideoNumber = 1 Then
            tlpanelNextSingers.Visible = False
            ScrollerMain.Visible = False
        Else
            tlpanelNextSingers.Dock = DockStyle.Fill
            SetupNextSingersTable()
            lblComingUp.Text = My.Settings.NextSingersTitleText
        End If

    End Sub

    Private Sub frmVideo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Lays the video out again once the form has its final size, and for the external video
        ' applies the scroller settings, which VisibleChanged would otherwise only do on a later
        ' visibility change.
        panelVideo_Resize(Nothing, Nothing)
        If VideoNumber = 2 Then frmVideo_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub frmVideo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Only the external video refreshes the scroller when shown; on any other video the
        ' scroller is just stopped.
        If VideoNumber = 2 Then
            If Me.Visible Then SetScrollerOnOrOff()
        Else
            ScrollerMain.Stop()
        End If
    End Sub

    Private Sub frmVideo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'passes keypresses from here to main form...main form has all video control functions.

        Select Case CType(e.KeyCode, System.Windows.Forms.Keys)

            ' Escape toggles fullscreen only from the main video; on the external video it is
            ' swallowed and not forwarded.
            Case Keys.Escape
                'Escape on the main video toggles fullscreen on the main form
                If VideoNumber = 1 Then frmMain.PlayerMain_CDG1_DoubleClicked()

            Case Else
                'Pass all other keys to main form
                frmMain.frmMain_KeyDown(sender, e)

        End Select
    End Sub

    Private Sub panelCDG_DoubleClick(sender As Object, e As EventArgs) Handles panelCDG.DoubleClick
        ' Fires only while the main video is fullscreen, so a double click here can leave
        ' fullscreen but not enter it.
        If VideoNumber = 1 And frmMain.Video1FullScreen Then frmMain.PlayerMain_CDG1_DoubleClicked()
    End Sub

#End Region

    Friend Sub panelVideo_Resize(sender As Object, e As EventArgs) Handles panelVideo.Resize

        Select Case VideoNumber
            ' The external video subtracts the scroller's height when it is visible, so the frame
            ' sits above it. For example, a 2000x1000 panel with a 40-pixel scroller gives
            ' videoheight 960, width Int(960*1.3889)=1333 and left Int(667/2)=333.
            Case 2
                'EXTERNAL VIDEO

                'switch between cdg dock top lurve or custom screensize
                If My.Settings.Video2StretchToFill Then
                    panelCDG.Dock = DockStyle.Fill

                Else
                    panelCDG.Dock = DockStyle.None

                    Dim TargetAspectRatio As Double = 1.3888888888888888

                    'decide if we are adding padding to left and right of video, or to the top and bottom
                    Dim videoheight As Integer

                    If ScrollerMain.Visible Then
                        videoheight = panelVideo.Height - ScrollerMain.Height
                    Else
                        videoheight = panelVideo.Height
                    End If

                    ' A wider panel pads the sides; a narrower one fills the width and pads top
                    ' and bottom.
                    If (panelVideo.Width / videoheight) > TargetAspectRatio Then
                        'add padding to left and right
                        panelCDG.Top = 0
                        panelCDG.Height = videoheight
                        panelCDG.Width = Int(panelCDG.Height * TargetAspectRatio)
                        panelCDG.Left = Int((panelVideo.Width - panelCDG.Width) / 2)
                    Else
                        'add padding top and bottom
                        panelCDG.Left = 0
                        panelCDG.Width = panelVideo.Width
                        panelCDG.Height = Int(panelCDG.Width / TargetAspectRatio)
                        panelCDG.Top = Int((videoheight - panelCDG.Height) / 2)
                    End If

                End If

            Case 1
                'MAIN VIDEO
                'switch between cdg dock top lurve or custom screensize
                If My.Settings.Video1StretchToFill Then
                    panelCDG.Dock = DockStyle.Fill
                Else
                    panelCDG.Dock = DockStyle.None

                    Dim TargetAspectRatio As Double = 1.3888888888888888

                    'decide if we are adding padding to left and right of video, or to the top and bottom
                    If (panelVideo.Width / panelVideo.Height) > TargetAspectRatio Then
                        'add padding to left and right
                        panelCDG.Top = 0
                        panelCDG.Height = panelVideo.Height
                        panelCDG.Width = Int(panelCDG.Height * TargetAspectRatio)
                        panelCDG.Left = Int((panelVideo.Width - panelCDG.Width) / 2)
                    Else
                        'add padding top and bottom
                        panelCDG.Left = 0
                        panelCDG.Width = panelVideo.Width
                        panelCDG.Height = Int(panelCDG.Width / TargetAspectRatio)
                        panelCDG.Top = Int((panelVideo.Height - panelCDG.Height) / 2)
                    End If

                End If
        End Select

        'resize cdgs
        If Not AppIsLoading Then
            frmMain.Player1.SetVideoAspectRatio(0, 2) : frmMain.Player2.SetVideoAspectRatio(0, 2)
            If frmMain.PlayerMain.IsLoaded Then frmMain.PlayerMain.ResizeKCDGs()
        End If

    End Sub

    Private Sub tlpanelNextSingers_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlpanelNextSingers.Resize

        Dim newFontSize As Single
        ' Fonts scale with the table height: at 600 pixels the header is about 40 points and each
        ' singer or song label about 35.
        Dim headerTextSize As Double = 0.06666666666666667
        Dim singerTextSize As Double = 0.058333333333333334

        ' A Font cannot be built with a size of zero or less, so a collapsed table is left alone.
        If tlpanelNextSingers.Height <= 0 Then Exit Sub
        lblComingUp.Appearance.FontData.SizeInPoints = tlpanelNextSingers.Height * headerTextSize
        newFontSize = tlpanelNextSingers.Height * singerTextSize

        lblSinger1.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)
        lblSong1.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)

        lblSinger2.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)
        lblSong2.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)

        lblSinger3.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)
        lblSong3.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)

        lblSinger4.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)
        lblSong4.Font = New Font("Arial", newFontSize, FontStyle.Regular, GraphicsUnit.Point)

    End Sub

    Friend Sub ShowNextSingers()
        ' The table appears only when the setting is on and the main player is stopped or is
        ' playing audio only; any other case hides it.
        If (Not frmMain.PlayerMain.IsPlaying Or frmMain.PlayerMain.FileType = FileTypes.AudioOnly) And My.Settings.ShowNextSingers Then
            tlpanelNextSingers.Visible = True
            tlpanelNextSingers.BringToFront()
        Else
            tlpanelNextSingers.Visible = False
        End If
    End Sub

    Friend Sub HideNextSingers()
        tlpanelNextSingers.Visible = False
    End Sub

    Friend Sub SetupNextSingersTable()
        ' With song names shown, each singer sits right-aligned in its own column beside its song;
        ' without them, the singer label spans both columns and is centered.
        If My.Settings.NextSingersShowSongNames Then
            lblSong1.Visible = True
            lblSong2.Visible = True
            lblSong3.Visible = True
            lblSong4.Visible = True
            lblSinger1.TextAlign = ContentAlignment.MiddleRight
            lblSinger2.TextAlign = ContentAlignment.MiddleRight
            lblSinger3.TextAlign = ContentAlignment.MiddleRight
            lblSinger4.TextAlign = ContentAlignment.MiddleRight

            'setup table layout panel which contains Singers/Songs
            tlpanelNextSingers.SetColumnSpan(lblSinger1, 1)
            tlpanelNextSingers.SetColumnSpan(lblSinger2, 1)
            tlpanelNextSingers.SetColumnSpan(lblSinger3, 1)
            tlpanelNextSingers.SetColumnSpan(lblSinger4, 1)
        Else
            lblSong1.Visible = False
            lblSong2.Visible = False
            lblSong3.Visible = False
            lblSong4.Visible = False
            lblSinger1.TextAlign = ContentAlignment.MiddleCenter
            lblSinger2.TextAlign = ContentAlignment.MiddleCenter
            lblSinger3.TextAlign = ContentAlignment.MiddleCenter
            lblSinger4.TextAlign = ContentAlignment.MiddleCenter

            'setup table layout panel which contains Singers/Songs
            tlpanelNextSingers.SetColumnSpan(lblSinger1, 2)
            tlpanelNextSingers.SetColumnSpan(lblSinger2, 2)
            tlpanelNextSingers.SetColumnSpan(lblSinger3, 2)
            tlpanelNextSingers.SetColumnSpan(lblSinger4, 2)
        End If
    End Sub

#Region "scroller"

    Friend Sub SetupScroller()
        ' The scroller exists only on the external video.
        If Not VideoNumber = 2 Then Exit Sub

        ScrollerMain.FontSize = My.Settings.ScrollerFontSize
        ' The bar height follows the font size: a 20-point font gives a 34-pixel bar.
        ScrollerMain.Height = My.Settings.ScrollerFontSize * 1.7
        ScrollerMain.TextColor = ColorToRGB(My.Settings.scrollerForeColor)
        ScrollerMain.BackgroundColor = ColorToRGB(My.Settings.scrollerBackColor)
        ScrollerMain.Speed = My.Settings.ScrollerSpeed

    End Sub

    Friend Sub SetScrollerOnOrOff()

        If VideoNumber = 2 Then
            If My.Settings.ScrollerON Then
                ' The scroller must be made visible before the relayout below, because
                ' panelVideo_Resize reads its visibility and height to size the video above it.
                ScrollerMain.Visible = True
                ScrollerMain.SendToBack()
                SetupScroller()
                AssembleScrollerText()
            Else
                ScrollerMain.Visible = False
            End If
            panelVideo_Resize(Nothing, Nothing)
        Else
            ScrollerMain.Visible = False
        End If

    End Sub

    Friend Sub AssembleScrollerText()

        ' Each enabled section is appended behind ten spaces, so if now playing is off, the text
        ' starts with that gap.
        ScrollText = ""

        If My.Settings.scrollerShowNowPlaying Then ScrollText &= frmMain.ulNowPlayingPanel.Text
        ' The rotation section is the next-singers title, three spaces, then the rotation list
        ' from frmMain.
        If My.Settings.scrollerShowRotation Then ScrollText = ScrollText & "          " & My.Settings.NextSingersTitleText & "   " & frmMain.ScrollerRotationList

        If My.Settings.scrollerShowKJinfo Then ScrollText = ScrollText & "          " & My.Settings.scrollerKJinfo
        If My.Settings.scrollerShowVenueInfo Then ScrollText = ScrollText & "          " & My.Settings.scrollerVenueInfo

        ScrollerMain.ScrollText = ScrollText

    End Sub

#End Region

End Class
