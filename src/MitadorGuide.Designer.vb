Namespace LandeVel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MitadorGuide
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
        GuideText = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'GuideText
        '
        Me.GuideText.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GuideText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GuideText.Multiline = True
        Me.GuideText.Name = "GuideText"
        Me.GuideText.ReadOnly = True
        Me.GuideText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GuideText.Text = "1. Pick a button: click one of the buttons 1 to 29. Buttons 20 to 29 are inputs and cannot take the standard mode." & _
            vbCrLf & vbCrLf & "2. Set its options: the action type (standard, momentary, or a timer in seconds or minutes with its value), wig-wag, siren audio or speaker tones, dual delay, and on the tabs the ports it turns on, the buttons it activates and deactivates and the light bar options. Each Clear button clears its own tab. Clicking another button keeps these settings." & _
            vbCrLf & vbCrLf & "3. Files: New starts an untitled configuration, Save writes it to an XML file and Open reads one back." & _
            vbCrLf & vbCrLf & "4. Device: Send Program writes all 29 buttons to the connected device, Read From Device reads them back, and Device Status looks for the device again; the status bar says whether one is connected."
        '
        'MitadorGuide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 360)
        Me.Controls.Add(Me.GuideText)
        Me.Name = "MitadorGuide"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Guide"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GuideText As System.Windows.Forms.TextBox
End Class
End Namespace
