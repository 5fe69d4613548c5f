<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeLog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Text = "What this version offers:" & vbCrLf & vbCrLf & _
            "- A random whole number from the range that you choose" & vbCrLf & _
            "- Texts in English, German and Croatian" & vbCrLf & _
            "- Update check (Program > Check For Updates)" & vbCrLf & _
            "- Notifications (Help > Check for Notifications)"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'ChangeLog
        '
        Me.ClientSize = New System.Drawing.Size(380, 100)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ChangeLog"
        Me.Text = "Random Number Generator 1.1.0.6 - Change Log"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
