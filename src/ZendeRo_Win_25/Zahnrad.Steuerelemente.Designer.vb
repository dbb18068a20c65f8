Namespace ZendeRo_Win_25
Partial Class Zahnrad
    Inherits System.Windows.Forms.Form

    Public WithEvents TT As ToolTip
    Friend WithEvents ImagelistFürListe As System.Windows.Forms.ImageList
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents L As TreeView
    Friend WithEvents L2 As DataGridView
    Friend WithEvents InfoBild As PictureBox

    Public WithEvents mM As CheckBox
    Public WithEvents vZ As CheckBox
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton

    Public WithEvents Modul_L As ComboBox
    Public WithEvents Modul_T As Label

    Public WithEvents ZA_B_M As Button
    Friend WithEvents ZA_B_E As NumericUpDown
    Public WithEvents ZA_B_T As Label

    Friend WithEvents Z_E As NumericUpDown
    Public WithEvents Z_T As Label

    Friend WithEvents ZahnradInnenEingabe As Panel
    Friend WithEvents ZahnradAußenEingabe As Panel
    Friend WithEvents ModulEingabe As Panel
    Public WithEvents c_M As Button
    Friend WithEvents c_E As NumericUpDown
    Public WithEvents c_T As Label
    Public WithEvents ZA_ND1_M As Button
    Friend WithEvents ZA_ND1_E As NumericUpDown
    Public WithEvents ZA_ND1_T As Label
    Public WithEvents ZA_NL1_M As Button
    Friend WithEvents ZA_NL1_E As NumericUpDown
    Public WithEvents ZA_NL1_T As Label
    Friend WithEvents ZA_Bo_E As NumericUpDown
    Public WithEvents ZA_Bo_M As Button
    Public WithEvents ZA_Bo_T As Label
    Public WithEvents VR2 As RadioButton
    Public WithEvents VR1 As RadioButton
    Friend WithEvents ZahnradAußenEingabeN As Panel
    Friend WithEvents AlleWahl As Panel
    Public WithEvents mH As CheckBox
    Friend WithEvents ZI_AD_E As NumericUpDown
    Public WithEvents ZI_AD_M As Button
    Public WithEvents ZI_AD_T As Label
    Friend WithEvents ZI_B_E As NumericUpDown
    Public WithEvents ZI_B_M As Button
    Public WithEvents ZI_B_T As Label
    Friend WithEvents ZahnradAußenEingabeNN As Panel
    Friend WithEvents ZA_ND2_E As NumericUpDown
    Public WithEvents ZA_NL2_M As Button
    Friend WithEvents ZA_NL2_E As NumericUpDown
    Public WithEvents ZA_ND2_M As Button
    Public WithEvents ZA_NL2_T As Label
End Class
End Namespace
