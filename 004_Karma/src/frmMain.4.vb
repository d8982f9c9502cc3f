' Imports the BASS audio library and its FX, mixer, encoder and misc add-ons, and declares part of
' the main form's fields: the controls placed by the designer, the player object and its waveform.
' The controls include a context menu with three items, song position marker labels, several
' scroll bars, three radio buttons, search labels, table layout panels and a licence label.
' Because the class is partial, every field here is visible to all other parts of frmMain.
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Enc

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Friend WithEvents lets any method in frmMain bind to these controls with a Handles clause;
    ''' assigning a different instance to a field detaches those handlers from the old object and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents ulEQmenu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmEQmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuOpenEQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSaveEQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelSongPositionHeader As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuEQoff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpViewBox As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cbViewSFX As System.Windows.Forms.CheckBox
    Friend WithEvents cbViewEQ As System.Windows.Forms.CheckBox
    Friend WithEvents usbMasterVolume As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents ulPositionEndPointIndicator As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulPositionIndicator As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulPositionStartPointIndicator As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents usbCrossFadeTime As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents usbTempo As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents usbFontSize As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents ulMPX As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents rbMPXStereo As System.Windows.Forms.RadioButton
    Friend WithEvents rbMPXLeft As System.Windows.Forms.RadioButton
    Friend WithEvents rbMPXRight As System.Windows.Forms.RadioButton
    Friend WithEvents tlpMPX As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdEditScroller As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdDiscIDSearchOnly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdArtistSearchOnly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdTitleSearchOnly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuFullScreenToggle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpLRmeters As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblKarmaLicensedTo As System.Windows.Forms.Label
    Friend WithEvents usbFillerVolume As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents ulFillerVolume As Infragistics.Win.Misc.UltraLabel
#End Region
    ''' <summary>
    ''' Also WithEvents, so events raised by clsLSPlayer reach frmMain handlers only while this
    ''' field holds that instance; setting it to Nothing silences them.
    ''' </summary>
    Friend WithEvents PlayerMain As clsLSPlayer
    ''' <summary>
    ''' The waveform of the song in PlayerMain, drawn into pbSongPosition.
    ''' </summary>
    Friend wf As Un4seen.Bass.Misc.WaveForm
End Class
