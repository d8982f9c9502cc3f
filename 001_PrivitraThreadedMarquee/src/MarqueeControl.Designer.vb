<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarqueeControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.MarqueeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MarqueeTextLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'MarqueeTimer
        '
        Me.MarqueeTimer.Interval = 10
        '
        'MarqueeTextLabel
        '
        Me.MarqueeTextLabel.AutoSize = True
        Me.MarqueeTextLabel.Location = New System.Drawing.Point(0, 0)
        Me.MarqueeTextLabel.Name = "MarqueeTextLabel"
        Me.MarqueeTextLabel.Size = New System.Drawing.Size(70, 13)
        Me.MarqueeTextLabel.TabIndex = 0
        Me.MarqueeTextLabel.Text = "MarqueeText"
        '
        'MarqueeControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.MarqueeTextLabel)
        Me.DoubleBuffered = True
        Me.Name = "MarqueeControl"
        Me.Size = New System.Drawing.Size(150, 63)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MarqueeTimer As System.Windows.Forms.Timer
    Friend WithEvents MarqueeTextLabel As System.Windows.Forms.Label

End Class
