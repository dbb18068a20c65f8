Namespace ZendeRo_Win_25
Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    Friend WithEvents OP_Programm_3dDruckerPfad As TextBox
    Friend WithEvents OP_Programm_3dDruckerV As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents OP_Programm_3dDruckerT As Label
    Public WithEvents OP_BildEin As CheckBox
    Public WithEvents OP_VerzeichnissEin As CheckBox
    Friend WithEvents XDWGFADECTL_text As Label
    Friend WithEvents XDWGFADECTL As TrackBar
    Friend WithEvents OP_DatenBankNeu As Button
    Friend WithEvents OP_ProjektPfadÖffnen As Button
    Friend WithEvents ESC As Button
    Friend WithEvents mnuTsFehler As ToolStripLabel
    Friend WithEvents L1_SuchenAb As ToolStripButton
    Friend WithEvents FSW_WMF As IO.FileSystemWatcher
    Friend WithEvents VSB_TS As ToolStrip
    Friend WithEvents TS_VSB_Erstellen As ToolStripButton
    Friend WithEvents TS_VSB_Löschen As ToolStripButton
    Friend WithEvents mnuTsStartBcad As ToolStripButton
    Friend WithEvents OP_Einstellungen As Button
    Friend WithEvents L1_Ts_Lösen As ToolStripButton
    Friend WithEvents OP_AlleSpaltenEin As Button
    Friend WithEvents L1_S As DataGridViewImageColumn
    Friend WithEvents L1_Index As DataGridViewTextBoxColumn
    Friend WithEvents L1_DateiNamen As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadBezeichnung1 As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadBezeichnung2 As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadZeichnungsNamen As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadErstellerNamen As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadErstellDatum As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadWaermebehandlung As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadOberflaeche As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadMassstab As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadWerkstoff As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadGewicht As DataGridViewTextBoxColumn
    Friend WithEvents L1_Bemerkung As DataGridViewTextBoxColumn
    Friend WithEvents L1_SuchListe As ToolStripComboBox
    Friend WithEvents L0_Ts_NeuesProjekt As ToolStripButton
    Friend WithEvents L0_Ts_NeueProjektEbene As ToolStripButton
    Friend WithEvents L0_Ts_Umbenennen As ToolStripButton
    Friend WithEvents L0_Ts_Löschen As ToolStripButton
    Friend WithEvents L0_Ts2 As ToolStrip
    Friend WithEvents L0_Ts_ProjektPfadHinzu As ToolStripButton
    Friend WithEvents L0_Ts_ProjektPfadEntfernen As ToolStripButton
    Friend WithEvents L0_Ts_Liste As ToolStripDropDownButton
    Friend WithEvents Download As ToolStripMenuItem
    Friend WithEvents L0_Ts_Download As ToolStripButton
    Friend WithEvents L0_TS_SP01 As ToolStripSplitButton
    Friend WithEvents mnuStVideo As ToolStripButton
End Class
End Namespace
