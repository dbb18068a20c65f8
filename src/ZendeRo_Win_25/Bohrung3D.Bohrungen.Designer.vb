Namespace ZendeRo_Win_25
Partial Class Bohrung3D
    Inherits System.Windows.Forms.Form

    Public WithEvents SC1 As SplitContainer
    Public WithEvents Ha As CheckBox
    Public WithEvents Ma As CheckBox
    Friend WithEvents PanelBohrung4 As Panel
    Friend WithEvents B4_F1 As NumericUpDown
    Public WithEvents Label13 As Label
    Public WithEvents B4_M1 As Button
    Friend WithEvents B4_D1 As NumericUpDown
    Public WithEvents B4_M2 As Button
    Friend WithEvents B4_L2 As NumericUpDown
    Public WithEvents B4_W1 As ComboBox
    Friend WithEvents B4_L1 As NumericUpDown
    Public WithEvents B4_M3 As Button
    Public WithEvents D1T As Label
    Public WithEvents L2T As Label
    Public WithEvents Sw1T As Label
    Public WithEvents L1T As Label
    Friend WithEvents B4_L3 As NumericUpDown
    Public WithEvents B4_M6 As Button
    Public WithEvents B4_M4 As Button
    Public WithEvents B4_M5 As Button
    Friend WithEvents B4_L4 As NumericUpDown
    Friend WithEvents B4_D2 As NumericUpDown
    Public WithEvents L4T As Label
    Public WithEvents L3T As Label
    Public WithEvents D2T As Label
    Friend WithEvents PanelBohrung3 As Panel
    Friend WithEvents B3_F1 As NumericUpDown
    Public WithEvents Label27 As Label
    Public WithEvents B3_M1 As Button
    Friend WithEvents B3_D1 As NumericUpDown
    Public WithEvents B3_M2 As Button
    Friend WithEvents B3_L2 As NumericUpDown
    Public WithEvents B3_W1 As ComboBox
    Friend WithEvents B3_L1 As NumericUpDown
    Public WithEvents B3_M3 As Button
    Public WithEvents Label28 As Label
    Public WithEvents Label29 As Label
    Public WithEvents Label30 As Label
    Public WithEvents Label31 As Label
    Friend WithEvents B3_F2 As NumericUpDown
    Public WithEvents Label35 As Label
    Friend WithEvents B3_L3 As NumericUpDown
    Public WithEvents B3_M4 As Button
    Public WithEvents B3_M5 As Button
    Friend WithEvents B3_D2 As NumericUpDown
    Public WithEvents Label33 As Label
    Public WithEvents Label34 As Label
    Friend WithEvents PanelBohrung2 As Panel
    Friend WithEvents B2_F1 As NumericUpDown
    Public WithEvents Label12 As Label
    Public WithEvents B2_M1 As Button
    Friend WithEvents B2_D1 As NumericUpDown
    Public WithEvents Label16 As Label
    Public WithEvents B2_M2 As Button
    Friend WithEvents B2_L2 As NumericUpDown
    Public WithEvents B2_W1 As ComboBox
    Friend WithEvents B2_L1 As NumericUpDown
End Class
End Namespace
