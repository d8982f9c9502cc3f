<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Marquee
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
        Me.lblTestHeight = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblTestHeight
        '
        Me.lblTestHeight.AutoSize = True
        Me.lblTestHeight.Location = New System.Drawing.Point(3, 0)
        Me.lblTestHeight.Name = "lblTestHeight"
        Me.lblTestHeight.Size = New System.Drawing.Size(69, 13)
        Me.lblTestHeight.TabIndex = 0
        Me.lblTestHeight.Text = "lblTestHeight"
        Me.lblTestHeight.Visible = False
        '
        'Marquee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lblTestHeight)
        Me.Name = "Marquee"
        Me.Size = New System.Drawing.Size(120, 59)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTestHeight As System.Windows.Forms.Label

End Class
