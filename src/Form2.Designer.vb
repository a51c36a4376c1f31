Namespace LandeVel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        DeviceStatusTex = New System.Windows.Forms.TextBox
        DeviceStatusLabel = New System.Windows.Forms.Label
        DeviceLabel2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'DeviceStatusTex
        '
        Me.DeviceStatusTex.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DeviceStatusTex.Location = New System.Drawing.Point(26, 80)
        Me.DeviceStatusTex.Multiline = True
        Me.DeviceStatusTex.Name = "DeviceStatusTex"
        Me.DeviceStatusTex.ReadOnly = True
        Me.DeviceStatusTex.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DeviceStatusTex.Size = New System.Drawing.Size(365, 196)
        Me.DeviceStatusTex.TabIndex = 0
        '
        'DeviceStatusLabel
        '
        Me.DeviceStatusLabel.AutoSize = True
        Me.DeviceStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceStatusLabel.Location = New System.Drawing.Point(37, 28)
        Me.DeviceStatusLabel.Name = "DeviceStatusLabel"
        Me.DeviceStatusLabel.Size = New System.Drawing.Size(344, 24)
        Me.DeviceStatusLabel.TabIndex = 1
        Me.DeviceStatusLabel.Text = "Programming Device. Please Wait..."
        Me.DeviceStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DeviceLabel2
        '
        Me.DeviceLabel2.AutoSize = True
        Me.DeviceLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceLabel2.Location = New System.Drawing.Point(82, 308)
        Me.DeviceLabel2.Name = "DeviceLabel2"
        Me.DeviceLabel2.Size = New System.Drawing.Size(254, 24)
        Me.DeviceLabel2.TabIndex = 2
        Me.DeviceLabel2.Text = "Do Not Disconnect Device"
        Me.DeviceLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(418, 365)
        Me.Controls.Add(Me.DeviceLabel2)
        Me.Controls.Add(Me.DeviceStatusLabel)
        Me.Controls.Add(Me.DeviceStatusTex)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximumSize = New System.Drawing.Size(436, 412)
        Me.MinimumSize = New System.Drawing.Size(436, 412)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DeviceStatusTex As System.Windows.Forms.TextBox
    Friend WithEvents DeviceStatusLabel As System.Windows.Forms.Label
    Friend WithEvents DeviceLabel2 As System.Windows.Forms.Label
End Class
End Namespace
