' Stand-in for AxPowerPlayCDGLib.AxPowerPlayCDG, the CD+G lyric renderer (an ActiveX control; there
' is no COM here). It keeps the file, the play state and a position in seconds that advances while
' it plays, raises DblClick when double-clicked, and draws nothing but its background.
Imports System.Diagnostics

Namespace AxPowerPlayCDGLib

    Public Class AxPowerPlayCDG
        Inherits Control
        Implements ISupportInitialize

        Public Event DblClick As EventHandler

        Private fileName As String = ""
        Private basePosition As Double
        Private ReadOnly clock As New Stopwatch

        Public Sub New()
            BackColor = Color.Black
        End Sub

        ''' <summary>Takes the key the code passes and does nothing with it.</summary>
        Public Sub SetLicenceKey(ByVal key As String)
        End Sub

        Public Property OcxState() As AxHost.State

        Public Property AudioMuted() As Integer

        Public Sub LoadFile(ByVal path As String)
            fileName = path
            basePosition = 0
            clock.Reset()
        End Sub

        Public Sub Play()
            If fileName <> "" Then clock.Start()
        End Sub

        Public Sub Pause()
            basePosition = PlayingPos
            clock.Reset()
        End Sub

        Public Sub [Stop]()
            basePosition = 0
            clock.Reset()
        End Sub

        Public Sub Close()
            LoadFile("")
        End Sub

        ''' <summary>Seconds; runs on from the value set while the control plays.</summary>
        Public Property PlayingPos() As Double
            Get
                Return basePosition + clock.Elapsed.TotalSeconds
            End Get
            Set(ByVal value As Double)
                basePosition = value
                If clock.IsRunning Then clock.Restart()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

    End Class

End Namespace
