Namespace ZendeRo_Win_25
Partial Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    Friend WithEvents WahlF15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlF17 As System.Windows.Forms.ToolStripButton
    Public WithEvents W4 As System.Windows.Forms.ToolStrip
    Friend WithEvents WahlG0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WahlG8 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl1 As System.Windows.Forms.TabPage
    Friend WithEvents W As System.Windows.Forms.TabControl
    Public WithEvents W1 As System.Windows.Forms.Panel
    Friend WithEvents Eingabe_3 As System.Windows.Forms.TextBox
    Public WithEvents OP_3 As System.Windows.Forms.CheckBox
    Public WithEvents OP_4 As System.Windows.Forms.CheckBox
    Friend WithEvents WahlD As System.Windows.Forms.ToolStrip
    Friend WithEvents WahlDu As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents WahlDu0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDu1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDu2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDu3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDu5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDu4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDo As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents WahlDo0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDo1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDo2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDo3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlDo4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlC As System.Windows.Forms.ToolStrip
    Friend WithEvents WahlCo As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents WahlCo0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlCo1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlCo2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlCo3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WahlCo4 As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
