' Partial Windows Forms window class that declares its toolbar buttons, separator, panel and
' escape button as WithEvents fields, plus one public flag and a fixed border style.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Übersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-added components; like any reference field it stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind these buttons, and assigning a
    ''' new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents mnu3_Freistich As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Einstich As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Text As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu3_GewindeZapfen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_DatenEditor As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_LayerSeite As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Zahn As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_GewindeEcht As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_AttListe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_Design As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Schraffur As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_WinkelP As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_ToleranzListe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsStartBcad As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_StilPmSetzen As System.Windows.Forms.ToolStripButton
    Friend WithEvents Test1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Test2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Unqualified Panel, ToolStripButton and Button resolve only through an import of
    ''' System.Windows.Forms, such as a project-level one.
    ''' </summary>
    Friend WithEvents Panel4 As Panel
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents mnuO_EinListe As ToolStripButton
    Friend WithEvents mnuB_Bruch As ToolStripButton
    Friend WithEvents mnuB_BruchEntfernen As ToolStripButton
    Friend WithEvents ESC As Button
    Friend WithEvents mnuP_BKS As ToolStripButton

    ''' <summary>
    ''' Public so outside code can set it; starts False until assigned.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' A compile-time constant, so the resizable border style cannot change at run time.
    ''' </summary>
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
End Class
End Namespace
