#Region "Option/Import"
Option Explicit On
Option Infer On
Option Strict On
Imports System.IO
#End Region

Namespace DalteDor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents SC1 As SplitContainer
    Friend WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsErw As ToolStripButton
    Friend WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents TT As ToolTip
    Friend WithEvents VorSchauBild As PictureBox
    Friend WithEvents DatenBindingSource1 As BindingSource
    Friend WithEvents PVDataSetBindingSource As BindingSource
    Friend WithEvents L0 As TreeView
    Friend WithEvents L0_Ts1 As ToolStrip
    Friend WithEvents L1_Ts As ToolStrip
    Friend WithEvents L1_Ts_Öffnen As ToolStripButton
    Friend WithEvents L1_Ts_Schließen As ToolStripButton
    Friend WithEvents L1_Ts_Einfügen As ToolStripButton
    Friend WithEvents L1_Ts_Umbenennen As ToolStripButton
    Friend WithEvents L1_Ts_Löschen As ToolStripButton
    Friend WithEvents L1_Ts_Anlegen As ToolStripButton
    Friend WithEvents L1_Ts_DWT As ToolStripButton
    Friend WithEvents L1_Ts_Edit As ToolStripButton
    Friend WithEvents L1 As DataGridView
    Friend WithEvents L1_CMS_NurAktiveAnzeigen As ToolStripMenuItem
    ''' <summary>
    ''' A FileSystemWatcher raises its events on a worker thread unless SynchronizingObject is set,
    ''' so any handler on these four watchers that touches a control depends on that setting.
    ''' </summary>
    Friend WithEvents FSW_DWL As IO.FileSystemWatcher
    Friend WithEvents L1_Ts_KonstruktionsElementHinzu As ToolStripButton
    Friend WithEvents L1_Ts_BaugruppeAnlegen As ToolStripButton
    Friend WithEvents L1_Ts_Kopieren As ToolStripButton
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents L1_Ts_KonstruktionsElementAktualisieren As ToolStripButton
    Friend WithEvents SC2 As SplitContainer
    Friend WithEvents SC3 As SplitContainer
    Friend WithEvents L1_Ts_3dDruck As ToolStripButton
    Friend WithEvents L1_SuchenAuf As ToolStripButton
    Friend WithEvents OFD As OpenFileDialog
    Friend WithEvents FSW_L0 As IO.FileSystemWatcher
    Friend WithEvents FSW_DWG As IO.FileSystemWatcher
    Friend WithEvents Panel3 As Panel
    Friend WithEvents OP_Programm_3dDruckerPfad As TextBox
    Friend WithEvents OP_Programm_3dDruckerV As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents OP_Programm_3dDruckerT As Label
    Friend WithEvents OP_BildEin As CheckBox
    Friend WithEvents OP_VerzeichnissEin As CheckBox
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

    ''' <summary>
    ''' Public Const values are copied into any assembly that uses them, so changing this value
    ''' means rebuilding those callers as well.
    ''' </summary>
    Public Const Key As String = "V_OE"
    Public aktuall As Boolean
    ''' <summary>
    ''' The 12 entries repeat, in order, the names of the text columns declared above, leaving out
    ''' L1_S and L1_Index. Renaming one of those column fields does not update this string, so both
    ''' must be edited together.
    ''' </summary>
    Private ReadOnly LI As Array = "L1_DateiNamen|L1_CadBezeichnung1|L1_CadBezeichnung2|L1_CadZeichnungsNamen|L1_CadErstellerNamen|L1_CadErstellDatum|L1_CadWaermebehandlung|L1_CadOberflaeche|L1_CadMassstab|L1_CadWerkstoff|L1_CadGewicht|L1_Bemerkung".ToString.Split(CChar("|"))
    ''' <summary>
    ''' This value is two characters long, unlike the single-character separator used to build LI.
    ''' </summary>
    Private ReadOnly TZ As String = "||"
    ''' <summary>
    ''' ReadOnly fixes only the array reference; its elements can still be reassigned at run time.
    ''' </summary>
    Private ReadOnly DateienKopf() As String = {"Do not change it!", "Beispielfirma Musterbau"}

    Public L1_AktuellePosition As String
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    Public ErsteSpalteGewählt As Boolean

    ''' <summary>
    ''' The fields declared above stay Nothing until they are assigned, so any code added to this
    ''' constructor must come after this call to reach the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
