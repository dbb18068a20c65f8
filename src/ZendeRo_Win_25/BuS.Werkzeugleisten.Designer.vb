Namespace ZendeRo_Win_25
Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents PB8 As System.Windows.Forms.PictureBox
    Friend WithEvents PB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PB6 As System.Windows.Forms.PictureBox
    Friend WithEvents PB5 As System.Windows.Forms.PictureBox
    Friend WithEvents PB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PB3 As System.Windows.Forms.PictureBox
    Friend WithEvents PB2 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsSVL As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuTsSNL As System.Windows.Forms.ToolStripComboBox
    Public WithEvents mDIA As System.Windows.Forms.ToolStrip
    Friend WithEvents mDIA_Einfügen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Öffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Erstellen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Löschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Zoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Hilfe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_VerschiebenEin As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_TooltipsEin As System.Windows.Forms.ToolStripButton
    Public WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents SVL As System.Windows.Forms.DataGridView
    Public WithEvents mSVL As System.Windows.Forms.ToolStrip
    Friend WithEvents mSVL_BibLad As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Hinzu As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Löschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Aktuell As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Hilfe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Öffnen As System.Windows.Forms.ToolStripButton
    Public WithEvents mSNL As System.Windows.Forms.ToolStrip
End Class
End Namespace
