Imports System.Data.SqlClient
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Tags
Imports Un4seen.Bass.AddOn.Mix
Imports Karma.Module1
Imports Infragistics.Win.UltraWinGrid
Imports Karma.CDGMaker.Classes
Imports System.Net.Sockets
Imports System.Threading
Imports System.Windows.Forms.Control

Partial Friend NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses. Assigning a new
    ''' instance to one of these fields moves those handlers to it, and assigning Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents splitMediaRotation As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Each SplitContainer divides its area into Panel1 and Panel2 with a movable splitter between
    ''' them, so nesting these three gives the form its resizable regions.
    ''' </summary>
    Friend WithEvents splitMain As System.Windows.Forms.SplitContainer
    Friend WithEvents splitVideo1Playlist As System.Windows.Forms.SplitContainer
    Friend WithEvents ulPlaylistPanel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulRotationPanel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulMediaPanel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panelPlaylist As System.Windows.Forms.Panel
    Friend WithEvents panelCDG As System.Windows.Forms.Panel
    ''' <summary>
    ''' These declarations spell out the full Infragistics namespace, while the Imports of
    ''' UltraWinGrid above lets the rest of the class name rows and bands without qualifying them.
    ''' </summary>
    Friend WithEvents ugMedia As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' The command controls are UltraLabel rather than Button. They act through Click handlers, but
    ''' they cannot serve as a form's AcceptButton and have no PerformClick method.
    ''' </summary>
    Friend WithEvents cmdMenu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdNextSong As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents cmdPlayFromStart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPlayPause As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents cmdVolumeUp As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Each adjustable setting has a down control, an up control and a plain Label. Only their
    ''' names pair them; nothing in these declarations links the three together.
    ''' </summary>
    Friend WithEvents lblVolumeLevel As System.Windows.Forms.Label
    Friend WithEvents cmdVolumeDown As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents cmdPitchDown As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPitchUp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPitchLevel As System.Windows.Forms.Label

    Friend WithEvents cmdCDGTimingDown As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdCDGTimingUp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCDGTimingLevel As System.Windows.Forms.Label

    Friend WithEvents lblTime As System.Windows.Forms.Label

    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread. Lyric redraws therefore never
    ''' overlap other UI work, but they are delayed whenever the message loop is busy, so any long
    ''' handler on this form stalls lyric sync.
    ''' </summary>
    Friend WithEvents timerCDGSynch As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents ugPlaylist As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugRotation As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ulNowPlayingPanel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmPlaylistMainMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents panelSongPosition As System.Windows.Forms.Panel
    ''' <summary>
    ''' For rate counters, the first NextValue call returns 0 because a rate needs two samples, so
    ''' any reading taken right after creation is not meaningful.
    ''' </summary>
    Friend WithEvents PerformanceCounter1 As PerformanceCounter
    Friend WithEvents ulCPU As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulViewBox As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it, so a handler on
    ''' these boxes also runs on programmatic updates.
    ''' </summary>
    Friend WithEvents cbViewVideo2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbViewVideo1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdNewShow As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulMasterVolume As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraCombo is a dropdown backed by a grid, from the same UltraWinGrid namespace as the grids
    ''' above.
    ''' </summary>
    Friend WithEvents cbCategories As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents progressCPU As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ulCrossFadeTime As Infragistics.Win.Misc.UltraLabel
#End Region

    ''' <summary>
    ''' Fields below the region are ordinary members of the same class. A region only folds text in
    ''' the editor, so placing them outside it changes nothing at run time.
    ''' </summary>
    Friend WithEvents ulRotationMenu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdFadeStop As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panelRotation As System.Windows.Forms.Panel
    Friend WithEvents panelMedia As System.Windows.Forms.Panel
    Friend WithEvents panelMain1 As System.Windows.Forms.Panel
    Friend WithEvents panelMain2 As System.Windows.Forms.Panel
    Friend WithEvents panelVideo As System.Windows.Forms.Panel
    Friend WithEvents ulTempo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulEQ10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulEQ07 As Infragistics.Win.Misc.UltraLabel

End Class
