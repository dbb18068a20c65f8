Namespace ZendeRo_Win_25
Partial Class OFZ
    Inherits System.Windows.Forms.Form

    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab4 As System.Windows.Forms.TabPage
    Friend WithEvents OFZTAB_IMAGELISTE As System.Windows.Forms.ImageList
    Friend WithEvents Tab5 As System.Windows.Forms.TabPage
    Public WithEvents GenEin0 As System.Windows.Forms.TextBox
    Public WithEvents GenEin1 As System.Windows.Forms.TextBox
    Public WithEvents GenEin2 As System.Windows.Forms.TextBox
    Friend WithEvents Tab2 As System.Windows.Forms.TabPage
    Friend WithEvents Tab3 As System.Windows.Forms.TabPage
    Friend WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl_1_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_1_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_1_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_1_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_1_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_1_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_1_6 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_2_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_2_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_3_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl_3_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2 As System.Windows.Forms.ToolStrip
    Friend WithEvents W2_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3 As System.Windows.Forms.ToolStrip
    Friend WithEvents W3_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3_11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1 As System.Windows.Forms.ToolStrip
    Friend WithEvents W1_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W1_3 As System.Windows.Forms.ToolStripButton
End Class
End Namespace
