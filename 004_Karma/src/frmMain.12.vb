' Wires the main form's equalizer sliders, sound-effect buttons and grid font-size slider to the
' audio players and saved settings. Each EQ slider's value is negated before it reaches
' UpdateEQBand and the matching My.Settings entry, and clicking a band's label sets that band back
' to zero. A sound effect is looked up by slot number in My.Settings, opened in PlayerSFX, given
' the level from the volume label and the current EQ through UpdatePlayerEQ_AllBands, then played.
' Pressing a slider shows its value in a caption label and releasing restores the caption; the
' font slider applies its size only on release, with the job paused and the form disabled
' meanwhile.
Imports System.IO
Imports Xceed.FileSystem
Imports Xceed.Zip
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    'VOLUME BANDS
    Private Sub usbEQ06_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usbEQ06.ValueChanged
        ' The slider value is negated for both the player and the saved setting, so a slider at -4
        ' applies and stores 4; the same sign flip is used in every EQ handler here and in
        ' UpdatePlayerEQ_AllBands.
        PlayerMain.UpdateEQBand(6, -usbEQ06.Value)
        ' Saving on every change keeps My.Settings in step with what PlayerMain is playing.
        My.Settings.EQB06 = -usbEQ06.Value
    End Sub
    Private Sub usbEQ07_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usbEQ07.ValueChanged
        PlayerMain.UpdateEQBand(7, -usbEQ07.Value)
        My.Settings.EQB07 = -usbEQ07.Value
    End Sub
    Private Sub usbEQ08_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usbEQ08.ValueChanged
        PlayerMain.UpdateEQBand(8, -usbEQ08.Value)
        My.Settings.EQB08 = -usbEQ08.Value
    End Sub
    Private Sub usbEQ09_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usbEQ09.ValueChanged
        PlayerMain.UpdateEQBand(9, -usbEQ09.Value)
        My.Settings.EQB09 = -usbEQ09.Value
    End Sub
    Private Sub usbEQ10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usbEQ10.ValueChanged
        PlayerMain.UpdateEQBand(10, -usbEQ10.Value)
        My.Settings.EQB10 = -usbEQ10.Value
    End Sub

    ''' <summary>
    ''' While the button is held, the shared caption label shows the band's value in the same
    ''' negated form that is applied, for example 3 for a slider at -3. The caption is set once, at
    ''' the moment the button goes down.
    ''' </summary>
    Private Sub usbEQ01_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ01.MouseDown
        ulEqualizer.Text = -usbEQ01.Value
    End Sub
    Private Sub usbEQ02_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ02.MouseDown
        ulEqualizer.Text = -usbEQ02.Value
    End Sub
    Private Sub usbEQ03_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ03.MouseDown
        ulEqualizer.Text = -usbEQ03.Value
    End Sub
    Private Sub usbEQ04_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ04.MouseDown
        ulEqualizer.Text = -usbEQ04.Value
    End Sub
    Private Sub usbEQ05_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ05.MouseDown
        ulEqualizer.Text = -usbEQ05.Value
    End Sub
    Private Sub usbEQ06_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ06.MouseDown
        ulEqualizer.Text = -usbEQ06.Value
    End Sub
    Private Sub usbEQ07_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ07.MouseDown
        ulEqualizer.Text = -usbEQ07.Value
    End Sub
    Private Sub usbEQ08_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ08.MouseDown
        ulEqualizer.Text = -usbEQ08.Value
    End Sub
    Private Sub usbEQ09_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ09.MouseDown
        ulEqualizer.Text = -usbEQ09.Value
    End Sub
    Private Sub usbEQ10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ10.MouseDown
        ulEqualizer.Text = -usbEQ10.Value
    End Sub

    ''' <summary>
    ''' Releasing any band's slider puts the shared caption back to its resting text, undoing the
    ''' value shown on MouseDown.
    ''' </summary>
    Private Sub usbEQ01_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ01.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ02_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ02.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ03_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ03.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ04_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ04.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ05_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ05.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ06_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ06.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ07_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ07.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ08_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ08.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ09_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ09.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub
    Private Sub usbEQ10_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbEQ10.MouseUp
        ulEqualizer.Text = "EQ"
    End Sub

    ''' <summary>
    ''' Clicking a band's label sets that band back to zero. The player update and the setting are
    ''' written here directly rather than left to the slider's change event, so the band is applied
    ''' as 0 and stored as 0 whatever the slider held before.
    ''' </summary>
    Private Sub ulEQ01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ01.Click
        usbEQ01.Value = 0
        PlayerMain.UpdateEQBand(1, 0)
        My.Settings.EQB01 = 0
    End Sub
    Private Sub ulEQ02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ02.Click
        usbEQ02.Value = 0
        PlayerMain.UpdateEQBand(2, 0)
        My.Settings.EQB02 = 0
    End Sub
    Private Sub ulEQ03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ03.Click
        usbEQ03.Value = 0
        PlayerMain.UpdateEQBand(3, 0)
        My.Settings.EQB03 = 0
    End Sub
    Private Sub ulEQ04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ04.Click
        usbEQ04.Value = 0
        PlayerMain.UpdateEQBand(4, 0)
        My.Settings.EQB04 = 0
    End Sub
    Private Sub ulEQ05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ05.Click
        usbEQ05.Value = 0
        PlayerMain.UpdateEQBand(5, 0)
        My.Settings.EQB05 = 0
    End Sub
    Private Sub ulEQ06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ06.Click
        usbEQ06.Value = 0
        PlayerMain.UpdateEQBand(6, 0)
        My.Settings.EQB06 = 0
    End Sub
    Private Sub ulEQ07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ07.Click
        usbEQ07.Value = 0
        PlayerMain.UpdateEQBand(7, 0)
        My.Settings.EQB07 = 0
    End Sub
    Private Sub ulEQ08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ08.Click
        usbEQ08.Value = 0
        PlayerMain.UpdateEQBand(8, 0)
        My.Settings.EQB08 = 0
    End Sub
    Private Sub ulEQ09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ09.Click
        usbEQ09.Value = 0
        PlayerMain.UpdateEQBand(9, 0)
        My.Settings.EQB09 = 0
    End Sub
    Private Sub ulEQ10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ulEQ10.Click
        usbEQ10.Value = 0
        PlayerMain.UpdateEQBand(10, 0)
        My.Settings.EQB10 = 0
    End Sub

    ''' <summary>
    ''' Pushes all ten current slider values, negated as in the single-band handlers, into the given
    ''' player. Bands 1 to 10 map to usbEQ01 to usbEQ10. PlaySFX uses it so the effect player gets
    ''' the same equalizer settings as the sliders show.
    ''' </summary>
    Private Sub UpdatePlayerEQ_AllBands(ByRef Player As clsLSPlayer)
        Player.UpdateEQBand(1, -usbEQ01.Value)
        Player.UpdateEQBand(2, -usbEQ02.Value)
        Player.UpdateEQBand(3, -usbEQ03.Value)
        Player.UpdateEQBand(4, -usbEQ04.Value)
        Player.UpdateEQBand(5, -usbEQ05.Value)
        Player.UpdateEQBand(6, -usbEQ06.Value)
        Player.UpdateEQBand(7, -usbEQ07.Value)
        Player.UpdateEQBand(8, -usbEQ08.Value)
        Player.UpdateEQBand(9, -usbEQ09.Value)
        Player.UpdateEQBand(10, -usbEQ10.Value)
    End Sub

    ''' <summary>
    ''' Plays the sound effect stored in settings slot FXnumber (1 to 10) on PlayerSFX. The file is
    ''' opened first; the volume and EQ are set only after it opens, and then playback starts.
    ''' </summary>
    Friend Sub PlaySFX(ByVal FXnumber As Integer)
        Dim FXpath As String = ""
        ' Each number picks its own SFXpath setting; a number outside 1 to 10 matches no case and
        ' leaves FXpath at its initial value.
        Select Case FXnumber
            Case 1
                FXpath = My.Settings.SFXpath1
            Case 2
                FXpath = My.Settings.SFXpath2
            Case 3
                FXpath = My.Settings.SFXpath3
            Case 4
                FXpath = My.Settings.SFXpath4
            Case 5
                FXpath = My.Settings.SFXpath5
            Case 6
                FXpath = My.Settings.SFXpath6
            Case 7
                FXpath = My.Settings.SFXpath7
            Case 8
                FXpath = My.Settings.SFXpath8
            Case 9
                FXpath = My.Settings.SFXpath9
            Case 10
                FXpath = My.Settings.SFXpath10
        End Select

        'Send the new track filename
        Try
            ' If opening fails, the user gets an error box and the method returns before any
            ' volume, EQ or Play call, so PlayerSFX is never started on a file that did not open.
            PlayerSFX.OpenFile(FXpath)
        Catch ex As Exception
            MsgBox("There was a problem opening the selected sound effect audio file.", MsgBoxStyle.Critical, "Error opening file")
            Exit Sub
        End Try

        ' The level is read from the volume label's text and divided by 10, so a label showing 7
        ' gives 0.7. The same value is written to both ChannelVolume and OriginalVolume.
        PlayerSFX.ChannelVolume = CDbl(lblVolumeLevel.Text) / 10
        PlayerSFX.OriginalVolume = CDbl(lblVolumeLevel.Text) / 10
        ' The EQ is applied after the file is opened and before Play, so the effect starts with
        ' the current slider settings.
        UpdatePlayerEQ_AllBands(PlayerSFX)
        PlayerSFX.Play(True, 0)
    End Sub

    ''' <summary>
    ''' Sets each of the ten SFX buttons' tooltip to the file name of its configured sound, without
    ''' the extension. Each slot is wrapped in its own Try, so one bad path marks only that button
    ''' NOT SET and the other buttons are still filled in.
    ''' </summary>
    Friend Sub SetupSFXToolTips()
        Dim myFI As FileInfo
        Try
            myFI = New FileInfo(My.Settings.SFXpath1)
            ' The extension is cut off by length: for a file named Horn.wav, Name has 8 characters
            ' and Extension ".wav" has 4, so Mid takes the first 4 characters, giving Horn.
            ' FileInfo does not check that the file exists, so a missing file still shows its
            ' name.
            ToolTip1.SetToolTip(cmdSFX1, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX1, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath2)
            ToolTip1.SetToolTip(cmdSFX2, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX2, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath3)
            ToolTip1.SetToolTip(cmdSFX3, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX3, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath4)
            ToolTip1.SetToolTip(cmdSFX4, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX4, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath5)
            ToolTip1.SetToolTip(cmdSFX5, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX5, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath6)
            ToolTip1.SetToolTip(cmdSFX6, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX6, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath7)
            ToolTip1.SetToolTip(cmdSFX7, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX7, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath8)
            ToolTip1.SetToolTip(cmdSFX8, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX8, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath9)
            ToolTip1.SetToolTip(cmdSFX9, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX9, "NOT SET")
        End Try
        Try
            myFI = New FileInfo(My.Settings.SFXpath10)
            ToolTip1.SetToolTip(cmdSFX10, Mid(myFI.Name, 1, myFI.Name.Length - myFI.Extension.Length))
        Catch ex As Exception
            ToolTip1.SetToolTip(cmdSFX10, "NOT SET")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the settings dialog already on its sound-effects tab. The tab must be selected before
    ''' ShowDialog because ShowDialog blocks until the dialog is closed; ShowDialog(Me) makes this
    ''' form its owner.
    ''' </summary>
    Private Sub cmdEditSFX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditSFX.Click
        frmSettings.tabcontrolMain.SelectTab(frmSettings.tabcontrolMain.TabPages("tpSFX"))
        frmSettings.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Each of the ten effect buttons plays its own slot, cmdSFXn playing slot n.
    ''' </summary>
    Private Sub cmdSFX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX1.Click
        PlaySFX(1)
    End Sub
    Private Sub cmdSFX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX2.Click
        PlaySFX(2)
    End Sub
    Private Sub cmdSFX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX3.Click
        PlaySFX(3)
    End Sub
    Private Sub cmdSFX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX4.Click
        PlaySFX(4)
    End Sub
    Private Sub cmdSFX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX5.Click
        PlaySFX(5)
    End Sub
    Private Sub cmdSFX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX6.Click
        PlaySFX(6)
    End Sub
    Private Sub cmdSFX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX7.Click
        PlaySFX(7)
    End Sub
    Private Sub cmdSFX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX8.Click
        PlaySFX(8)
    End Sub
    Private Sub cmdSFX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX9.Click
        PlaySFX(9)
    End Sub
    Private Sub cmdSFX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFX10.Click
        PlaySFX(10)
    End Sub

    ''' <summary>
    ''' Shows the font slider's value, negated as when it is applied, in the font caption while the
    ''' button is held.
    ''' </summary>
    Private Sub usbFontSize_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbFontSize.MouseDown
        ulFontSize.Text = -usbFontSize.Value
    End Sub

    ''' <summary>
    ''' The new font size is applied only when the slider is released, not while it is dragged.
    ''' JobPause(True) and disabling the form come first so no job work or user input runs while
    ''' ChangeFontSize restyles the grids. They are undone in reverse order afterwards, and focus is
    ''' then returned to the media grid.
    ''' </summary>
    Private Sub usbFontSize_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles usbFontSize.MouseUp
        JobPause(True)
        Me.Enabled = False
        ulFontSize.Text = "Font"
        ' Stored negated like the EQ values, so a slider at -10 saves and applies 10.
        My.Settings.FontSizeGrids = -usbFontSize.Value
        ChangeFontSize(My.Settings.FontSizeGrids)
        ' Lets the pending window messages from the font change, such as repaints, be processed
        ' while the form is still disabled, before input is allowed again.
        Application.DoEvents()
        Me.Enabled = True
        JobPause(False)
        ugMedia.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the font caption tracking the slider as it moves. While AppIsLoading is true the
    ''' caption is left unchanged, so value changes made during startup do not overwrite it.
    ''' </summary>
    Private Sub usbFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usbFontSize.ValueChanged
        If Not AppIsLoading Then
            ulFontSize.Text = -usbFontSize.Value
        End If
    End Sub

End Class
