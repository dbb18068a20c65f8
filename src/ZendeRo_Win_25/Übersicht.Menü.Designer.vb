Namespace ZendeRo_Win_25
Partial Class Übersicht
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuÜbersicht As ToolStrip
    Friend WithEvents mnuZ_Bohrung As ToolStripButton
    Friend WithEvents mnuZ_Gewinde As ToolStripButton
    Friend WithEvents mnuZ_Nuten As ToolStripButton
    Friend WithEvents mnuZ_Senkungen As ToolStripButton
    Friend WithEvents mnuZ_Einstiche As ToolStripButton
    Friend WithEvents mnuV_Pos As ToolStripButton
    Friend WithEvents mnuS_OFZ As ToolStripButton
    Friend WithEvents mnuS_TEXT As ToolStripButton
    Friend WithEvents mnuS_FLT As ToolStripButton
    Friend WithEvents mnuS_SCHweisszeichen As ToolStripButton
    Friend WithEvents mnuB_Toleranz As ToolStripButton
    Friend WithEvents mnuM_GeStift As ToolStripButton
    Friend WithEvents mnuM_Scheibe As ToolStripButton
    Friend WithEvents mnuM_Mutter As ToolStripButton
    Friend WithEvents mnuM_Zylinderschraube As ToolStripButton
    Friend WithEvents mnuM_Sechskantschraube As ToolStripButton
    Friend WithEvents mnuM_Sicherungsringe As ToolStripButton
    Friend WithEvents mnuM_Feder As ToolStripButton
    Friend WithEvents mnuM_Profil As ToolStripButton
    Friend WithEvents mnuV_Neu As ToolStripButton
    Friend WithEvents mnuV_Rahmen As ToolStripButton
    Friend WithEvents mnuP_Blockverwaltung As ToolStripButton
    Friend WithEvents mnuO_Layer As ToolStripButton
    Friend WithEvents mnuO_Einstellungen As ToolStripButton
    Friend WithEvents mnuP_TAEM As ToolStripButton
    Friend WithEvents mnuM_Senkschrauben As ToolStripButton
    Friend WithEvents mnuP_Stapelverarbeitung As ToolStripButton
    Friend WithEvents mnuV_Öffnen As ToolStripButton
    Friend WithEvents mnuP_ElementeRedu As ToolStripButton
    Friend WithEvents mnuV_STK As ToolStripButton
    Friend WithEvents mnuM_Kugellager As ToolStripButton
    Friend WithEvents mnuZ_Separator As ToolStripSeparator
    Friend WithEvents mnuB_Separator As ToolStripSeparator
    Friend WithEvents mnuM_Separator As ToolStripSeparator
    Friend WithEvents mnuV_Separator As ToolStripSeparator
    Friend WithEvents mnuP_Separator As ToolStripSeparator
    Public WithEvents mnuTsErw As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Public WithEvents SC1 As SplitContainer
End Class
End Namespace
