Namespace ZendeRo_Win_25
    Partial Class Federn
        Inherits System.Windows.Forms.Form

        Public WithEvents InfoBild As PictureBox
        Public WithEvents WahlA As ToolStrip
        Public WithEvents D_mL As Button
        Public WithEvents D_md As Button
        Friend WithEvents WahlA5 As ToolStripButton
        Friend WithEvents WahlA6 As ToolStripButton
        Friend WithEvents WahlA1 As ToolStripButton
        Friend WithEvents WahlA2 As ToolStripButton
        Friend WithEvents WahlA3 As ToolStripButton
        Friend WithEvents WahlA4 As ToolStripButton
        Public WithEvents D_d As ComboBox
        Public WithEvents Label1 As Label
        Friend WithEvents D_Dm As NumericUpDown
        Friend WithEvents D_Lg As NumericUpDown
        Public WithEvents D_L As Label
        Public WithEvents Label3 As Label
        Public WithEvents Label5 As Label
        Friend WithEvents DF As Panel
        Friend WithEvents ZF As Panel
        Public WithEvents Z_mL As Button
        Friend WithEvents Z_Lg As NumericUpDown
        Public WithEvents Z_md As Button
        Public WithEvents Z_d As ComboBox
        Public WithEvents Label2 As Label
        Friend WithEvents Z_Dm As NumericUpDown
        Public WithEvents Label4 As Label
        Public WithEvents Label6 As Label
        Public WithEvents Label7 As Label
        Public WithEvents Z_G270 As RadioButton
        Public WithEvents Z_G180 As RadioButton
        Public WithEvents Z_G90 As RadioButton
        Public WithEvents Z_G0 As RadioButton
        Public WithEvents IB As PictureBox
        Public WithEvents mnuTS As ToolStrip
        Public WithEvents mnuTsErw As ToolStripButton
        Public WithEvents mnuTsFix As ToolStripButton
        Friend WithEvents mnuTsAus As ToolStripButton
        Friend WithEvents mnuTsHilf As ToolStripButton
        Friend WithEvents mnuTsMin As ToolStripButton
        Public WithEvents SC1 As SplitContainer
        Friend WithEvents PanelEingabe As Panel
        Friend WithEvents D_n As NumericUpDown
        Friend WithEvents L1 As DataGridView
        Friend WithEvents TimerEingabe As Timer
        Friend WithEvents mH As CheckBox
        Friend WithEvents mB As CheckBox
        Friend WithEvents vZ As CheckBox
        Friend WithEvents mM As CheckBox
        Friend WithEvents iSch As CheckBox
        Friend WithEvents PanelFilter As Panel
        Friend WithEvents AnzahlFedern As Label
        Public WithEvents NurGanzeSpalte As CheckBox
    End Class
End Namespace
