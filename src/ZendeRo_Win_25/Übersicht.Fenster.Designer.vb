Namespace ZendeRo_Win_25
Partial Class Übersicht
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuTsFix As ToolStripButton
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuZ_Mittellinie As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Bolzen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_Maßstab As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_RefListe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Sicherung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Radius As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Fase As System.Windows.Forms.ToolStripButton
    Friend WithEvents L As TreeView
    Friend WithEvents Timer1 As Timer
    Friend WithEvents IconGröße As System.Windows.Forms.TrackBar
    Friend WithEvents IconGrößeT As System.Windows.Forms.GroupBox
    Friend WithEvents mnuP_Bohrlochliste As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_Kantensymbol As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_Freistich As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_Rändeln As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuB_LinearHorVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_LinearGedr As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Radius As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_HalbSchnitt As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Textbearbeitung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Durchmesser As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Winkel As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Bogen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Weiter As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Basis As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Linear3D As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Radius3D As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Durchmesser3D As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Winkel3D As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Sort As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_Ansicht As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_Zentrierbohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Bohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Gewinde As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_NutenTaschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Senkungen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Bohrbild As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Zentrierbohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Rändeln As System.Windows.Forms.ToolStripButton
End Class
End Namespace
