Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents JikiType1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiType2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiType3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiType4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer15ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer25ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer35ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer45ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleBarOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleBarOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MouseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MousePlayOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MousePlayOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuuGageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CircleLineGageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KabegamiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KabegamiOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KabegamiOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WideScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
