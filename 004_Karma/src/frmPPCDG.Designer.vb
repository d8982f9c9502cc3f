<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Security.SuppressUnmanagedCodeSecurity()> _
Partial Class frmPPCDG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPPCDG))
        Me.PPCDG1 = New AxPowerPlayCDGLib.AxPowerPlayCDG
        Me.PPCDG2 = New AxPowerPlayCDGLib.AxPowerPlayCDG
        CType(Me.PPCDG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PPCDG2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PPCDG1
        '
        Me.PPCDG1.Enabled = True
        Me.PPCDG1.Location = New System.Drawing.Point(28, 21)
        Me.PPCDG1.Name = "PPCDG1"
        Me.PPCDG1.OcxState = CType(resources.GetObject("PPCDG1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PPCDG1.Size = New System.Drawing.Size(100, 50)
        Me.PPCDG1.TabIndex = 0
        Me.PPCDG1.Visible = False
        '
        'PPCDG2
        '
        Me.PPCDG2.Enabled = True
        Me.PPCDG2.Location = New System.Drawing.Point(148, 21)
        Me.PPCDG2.Name = "PPCDG2"
        Me.PPCDG2.OcxState = CType(resources.GetObject("PPCDG2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PPCDG2.Size = New System.Drawing.Size(100, 50)
        Me.PPCDG2.TabIndex = 1
        Me.PPCDG2.Visible = False
        '
        'frmPPCDG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 186)
        Me.Controls.Add(Me.PPCDG2)
        Me.Controls.Add(Me.PPCDG1)
        Me.Name = "frmPPCDG"
        Me.Text = "frmPPCDG"
        CType(Me.PPCDG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PPCDG2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PPCDG1 As AxPowerPlayCDGLib.AxPowerPlayCDG
    Friend WithEvents PPCDG2 As AxPowerPlayCDGLib.AxPowerPlayCDG
End Class
