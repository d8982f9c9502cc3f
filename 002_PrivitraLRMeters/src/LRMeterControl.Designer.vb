<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LRMeterControl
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
        Me.LRMeterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.panelRightMeter = New System.Windows.Forms.Panel
        Me.lblRightMeter = New System.Windows.Forms.Label
        Me.panelLeftMeter = New System.Windows.Forms.Panel
        Me.lblLeftMeter = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelRightMeter.SuspendLayout()
        Me.panelLeftMeter.SuspendLayout()
        Me.SuspendLayout()
        '
        'LRMeterTimer
        '
        Me.LRMeterTimer.Interval = 10
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.panelRightMeter, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.panelLeftMeter, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(187, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'panelRightMeter
        '
        Me.panelRightMeter.Controls.Add(Me.lblRightMeter)
        Me.panelRightMeter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelRightMeter.Location = New System.Drawing.Point(0, 18)
        Me.panelRightMeter.Margin = New System.Windows.Forms.Padding(0)
        Me.panelRightMeter.Name = "panelRightMeter"
        Me.panelRightMeter.Size = New System.Drawing.Size(187, 18)
        Me.panelRightMeter.TabIndex = 1
        '
        'lblRightMeter
        '
        Me.lblRightMeter.BackColor = System.Drawing.Color.Navy
        Me.lblRightMeter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRightMeter.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRightMeter.ForeColor = System.Drawing.Color.Black
        Me.lblRightMeter.Location = New System.Drawing.Point(0, 3)
        Me.lblRightMeter.Name = "lblRightMeter"
        Me.lblRightMeter.Size = New System.Drawing.Size(73, 12)
        Me.lblRightMeter.TabIndex = 29
        Me.lblRightMeter.Text = "R"
        Me.lblRightMeter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelLeftMeter
        '
        Me.panelLeftMeter.Controls.Add(Me.lblLeftMeter)
        Me.panelLeftMeter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelLeftMeter.Location = New System.Drawing.Point(0, 0)
        Me.panelLeftMeter.Margin = New System.Windows.Forms.Padding(0)
        Me.panelLeftMeter.Name = "panelLeftMeter"
        Me.panelLeftMeter.Size = New System.Drawing.Size(187, 18)
        Me.panelLeftMeter.TabIndex = 0
        '
        'lblLeftMeter
        '
        Me.lblLeftMeter.BackColor = System.Drawing.Color.Navy
        Me.lblLeftMeter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLeftMeter.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeftMeter.ForeColor = System.Drawing.Color.Black
        Me.lblLeftMeter.Location = New System.Drawing.Point(0, 3)
        Me.lblLeftMeter.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLeftMeter.Name = "lblLeftMeter"
        Me.lblLeftMeter.Size = New System.Drawing.Size(73, 12)
        Me.lblLeftMeter.TabIndex = 28
        Me.lblLeftMeter.Text = "L"
        Me.lblLeftMeter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LRMeterControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "LRMeterControl"
        Me.Size = New System.Drawing.Size(187, 36)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.panelRightMeter.ResumeLayout(False)
        Me.panelLeftMeter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LRMeterTimer As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelLeftMeter As System.Windows.Forms.Panel
    Friend WithEvents panelRightMeter As System.Windows.Forms.Panel
    Friend WithEvents lblLeftMeter As System.Windows.Forms.Label
    Friend WithEvents lblRightMeter As System.Windows.Forms.Label

End Class
