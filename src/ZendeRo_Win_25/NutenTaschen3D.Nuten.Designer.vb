Namespace ZendeRo_Win_25
Partial Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

    Public WithEvents T_M1 As Button
    Friend WithEvents T_B As NumericUpDown
    Public WithEvents Label44 As Label
    Public WithEvents T_M2 As Button
    Friend WithEvents T_L As NumericUpDown
    Public WithEvents Label45 As Label
    Friend WithEvents InfoText As TextBox
    Friend WithEvents PanelOpNut As Panel
    Public WithEvents Label1 As Label
    Public WithEvents Label3 As Label
    Public WithEvents NutInEingabe As Button
    Friend WithEvents Wahl3 As ToolStripButton
    Friend WithEvents PanelTnut As Panel
    Public WithEvents TN_M7 As Button
    Friend WithEvents TN_r2 As NumericUpDown
    Public WithEvents Label10 As Label
    Public WithEvents TN_M6 As Button
    Friend WithEvents TN_r1 As NumericUpDown
    Public WithEvents Label4 As Label
    Public WithEvents TN_M4 As Button
    Friend WithEvents TN_h As NumericUpDown
    Public WithEvents Label6 As Label
    Public WithEvents TN_M5 As Button
    Friend WithEvents TN_n As NumericUpDown
    Public WithEvents Label7 As Label
    Public WithEvents TN_M3 As Button
    Friend WithEvents TN_c As NumericUpDown
    Public WithEvents Label5 As Label
    Public WithEvents TN_M1 As Button
    Friend WithEvents TN_a As NumericUpDown
    Public WithEvents Label8 As Label
    Public WithEvents TN_M2 As Button
    Friend WithEvents TN_b As NumericUpDown
    Public WithEvents Label9 As Label
    Friend WithEvents PanelOpTNut As Panel
    Friend WithEvents PanelOP As Panel
    Public WithEvents TNutInEingabe As Button
    Public WithEvents TN_Werte As ComboBox
    Public WithEvents TN_WerteT As Label
    Public WithEvents TN_M8 As Button
    Friend WithEvents TN_L As NumericUpDown
    Public WithEvents Label11 As Label
    Friend WithEvents TT As ToolTip
    Public WithEvents T_M5 As Button
    Public WithEvents T_M4 As Button
    Public WithEvents N_M6 As Button
    Public WithEvents N_M5 As Button
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
