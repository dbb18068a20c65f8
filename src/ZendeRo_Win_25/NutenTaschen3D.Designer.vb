Namespace ZendeRo_Win_25
Partial Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Ha As System.Windows.Forms.CheckBox
    Public WithEvents Ma As System.Windows.Forms.CheckBox
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents De As System.Windows.Forms.NumericUpDown
    Public WithEvents DezAnzeigeT As System.Windows.Forms.Label
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelNut As Panel
    Public WithEvents N_WT3 As RadioButton
    Public WithEvents N_WT2 As RadioButton
    Public WithEvents N_WT1 As RadioButton
    Public WithEvents N_Lmax As Label
    Public WithEvents N_Lmin As Label
    Public WithEvents N_Werte As ComboBox
    Public WithEvents N_WerteT As Label
    Public WithEvents N_Art As ComboBox
    Public WithEvents N_L As ComboBox
    Public WithEvents N_LT As Label
    Public WithEvents N_M4 As Button
    Friend WithEvents N_T As NumericUpDown
    Public WithEvents Label40 As Label
    Public WithEvents N_M3 As Button
    Friend WithEvents N_L2 As NumericUpDown
    Public WithEvents Label39 As Label
    Friend WithEvents N_F2 As NumericUpDown
    Public WithEvents Label32 As Label
    Friend WithEvents N_F1 As NumericUpDown
    Public WithEvents Label36 As Label
    Public WithEvents N_M1 As Button
    Friend WithEvents N_B As NumericUpDown
    Public WithEvents Label37 As Label
    Public WithEvents N_M2 As Button
    Friend WithEvents N_L1 As NumericUpDown
    Public WithEvents Label38 As Label
    Friend WithEvents PanelTaschen As Panel
    Public WithEvents T_M6 As Button
    Friend WithEvents T_R As NumericUpDown
    Public WithEvents Label2 As Label
    Public WithEvents T_M3 As Button
    Friend WithEvents T_T As NumericUpDown
    Public WithEvents Label41 As Label
    Friend WithEvents T_F2 As NumericUpDown
    Public WithEvents Label42 As Label
    Friend WithEvents T_F1 As NumericUpDown
    Public WithEvents Label43 As Label
End Class
End Namespace
