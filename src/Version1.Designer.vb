<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Version1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'Version1
        '
        Me.ClientSize = New System.Drawing.Size(320, 72)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Version1"
        Me.Text = "Version No"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
