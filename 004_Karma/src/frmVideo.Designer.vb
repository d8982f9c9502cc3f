<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideo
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
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideo))
        Me.panelCDG = New System.Windows.Forms.Panel()
        Me.panelVideo = New System.Windows.Forms.Panel()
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
        Me.ScrollerMain = New AxSCROLLLib.AxScroll()
        Me.panelVideo.SuspendLayout()
        Me.tlpanelNextSingers.SuspendLayout()
        CType(Me.ScrollerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelCDG
        '
        Me.panelCDG.BackColor = System.Drawing.Color.Transparent
        Me.panelCDG.Location = New System.Drawing.Point(12, 12)
        Me.panelCDG.Name = "panelCDG"
        Me.panelCDG.Size = New System.Drawing.Size(110, 78)
        Me.panelCDG.TabIndex = 0
        '
        'panelVideo
        '
        Me.panelVideo.BackColor = System.Drawing.Color.Black
        Me.panelVideo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.panelVideo.Controls.Add(Me.panelCDG)
        Me.panelVideo.Controls.Add(Me.tlpanelNextSingers)
        Me.panelVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelVideo.Location = New System.Drawing.Point(0, 0)
        Me.panelVideo.Name = "panelVideo"
        Me.panelVideo.Size = New System.Drawing.Size(663, 403)
        Me.panelVideo.TabIndex = 1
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
        Me.tlpanelNextSingers.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        Me.tlpanelNextSingers.Location = New System.Drawing.Point(143, 12)
        Me.tlpanelNextSingers.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpanelNextSingers.Name = "tlpanelNextSingers"
        Me.tlpanelNextSingers.RowCount = 5
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpanelNextSingers.Size = New System.Drawing.Size(348, 260)
        Me.tlpanelNextSingers.TabIndex = 48
        '
        'lblSinger4
        '
        Me.lblSinger4.BackColor = System.Drawing.Color.Transparent
        Me.lblSinger4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSinger4.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinger4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSinger4.Location = New System.Drawing.Point(3, 208)
        Me.lblSinger4.Name = "lblSinger4"
        Me.lblSinger4.Size = New System.Drawing.Size(133, 52)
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
        Me.lblSinger3.Location = New System.Drawing.Point(3, 156)
        Me.lblSinger3.Name = "lblSinger3"
        Me.lblSinger3.Size = New System.Drawing.Size(133, 52)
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
        Me.lblSinger2.Location = New System.Drawing.Point(3, 104)
        Me.lblSinger2.Name = "lblSinger2"
        Me.lblSinger2.Size = New System.Drawing.Size(133, 52)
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
        Me.lblSinger1.Location = New System.Drawing.Point(3, 52)
        Me.lblSinger1.Name = "lblSinger1"
        Me.lblSinger1.Size = New System.Drawing.Size(133, 52)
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
        Me.lblSong4.Location = New System.Drawing.Point(142, 208)
        Me.lblSong4.Name = "lblSong4"
        Me.lblSong4.Size = New System.Drawing.Size(203, 52)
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
        Me.lblSong3.Location = New System.Drawing.Point(142, 156)
        Me.lblSong3.Name = "lblSong3"
        Me.lblSong3.Size = New System.Drawing.Size(203, 52)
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
        Me.lblSong2.Location = New System.Drawing.Point(142, 104)
        Me.lblSong2.Name = "lblSong2"
        Me.lblSong2.Size = New System.Drawing.Size(203, 52)
        Me.lblSong2.TabIndex = 10
        Me.lblSong2.Text = "Song Title"
        Me.lblSong2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComingUp
        '
        appearance1.BackColor = System.Drawing.Color.DarkBlue
        appearance1.BackColor2 = System.Drawing.Color.Black
        appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance1.FontData.Name = "Arial"
        appearance1.FontData.SizeInPoints = 20.0!
        appearance1.ForeColor = System.Drawing.Color.Khaki
        appearance1.TextHAlignAsString = "Center"
        appearance1.TextVAlignAsString = "Middle"
        Me.lblComingUp.Appearance = appearance1
        Me.tlpanelNextSingers.SetColumnSpan(Me.lblComingUp, 2)
        Me.lblComingUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblComingUp.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComingUp.Location = New System.Drawing.Point(0, 0)
        Me.lblComingUp.Margin = New System.Windows.Forms.Padding(0)
        Me.lblComingUp.Name = "lblComingUp"
        Me.lblComingUp.Size = New System.Drawing.Size(348, 52)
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
        Me.lblSong1.Location = New System.Drawing.Point(142, 52)
        Me.lblSong1.Name = "lblSong1"
        Me.lblSong1.Size = New System.Drawing.Size(203, 52)
        Me.lblSong1.TabIndex = 9
        Me.lblSong1.Text = "Song Title"
        Me.lblSong1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScrollerMain
        '
        Me.ScrollerMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ScrollerMain.Enabled = True
        Me.ScrollerMain.Location = New System.Drawing.Point(0, 403)
        Me.ScrollerMain.Name = "ScrollerMain"
        Me.ScrollerMain.OcxState = CType(resources.GetObject("ScrollerMain.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ScrollerMain.Size = New System.Drawing.Size(663, 38)
        Me.ScrollerMain.TabIndex = 49
        '
        'frmVideo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(663, 441)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelVideo)
        Me.Controls.Add(Me.ScrollerMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.panelVideo.ResumeLayout(False)
        Me.tlpanelNextSingers.ResumeLayout(False)
        CType(Me.ScrollerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelCDG As System.Windows.Forms.Panel
    Friend WithEvents panelVideo As System.Windows.Forms.Panel
    Friend WithEvents tlpanelNextSingers As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSinger4 As System.Windows.Forms.Label
    Friend WithEvents lblSinger3 As System.Windows.Forms.Label
    Friend WithEvents lblSinger2 As System.Windows.Forms.Label
    Friend WithEvents lblSinger1 As System.Windows.Forms.Label
    Friend WithEvents lblSong4 As System.Windows.Forms.Label
    Friend WithEvents lblSong3 As System.Windows.Forms.Label
    Friend WithEvents lblSong2 As System.Windows.Forms.Label
    Friend WithEvents lblComingUp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSong1 As System.Windows.Forms.Label
    Friend WithEvents ScrollerMain As AxSCROLLLib.AxScroll
End Class
