Namespace ZendeRo_Win_25
Partial Class Bohrung3D
    Inherits System.Windows.Forms.Form

    Public WithEvents B2_M3 As Button
    Public WithEvents Label18 As Label
    Public WithEvents Label17 As Label
    Public WithEvents Label19 As Label
    Friend WithEvents PanelBohrung1 As Panel
    Friend WithEvents B1_F2 As NumericUpDown
    Public WithEvents Label10 As Label
    Friend WithEvents B1_F1 As NumericUpDown
    Public WithEvents Label5 As Label
    Public WithEvents B1_M1 As Button
    Friend WithEvents B1_D1 As NumericUpDown
    Public WithEvents Label8 As Label
    Public WithEvents B1_M2 As Button
    Friend WithEvents B1_L1 As NumericUpDown
    Public WithEvents B1_L1T As Label
    Public WithEvents Wahl As ToolStrip
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Friend WithEvents Wahl3 As ToolStripButton
    Friend WithEvents Wahl4 As ToolStripButton
    Friend WithEvents De As NumericUpDown
    Public WithEvents DezAnzeigeT As Label
    Public WithEvents InfoBild As PictureBox
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents B4_W2 As ComboBox
    Public WithEvents Sw2T As Label
    Friend WithEvents PanelOp As Panel
    Friend WithEvents TT As ToolTip
    Friend WithEvents Panel1 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
