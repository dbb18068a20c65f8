' Declares the designer-side fields and lifecycle of a fixed-border Windows Forms window. It holds
' toolbar buttons, a tree view, a picture box, combo boxes, radio-button sets, panels, grid
' columns and a split container, plus public state for a flag and a scale value. The constructor
' runs InitializeComponent before anything else, and disposal releases the components container
' before the base form.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

    'Wichtig für den Windows Form-Designer.
    'Mit dem Windows Form-Designer kann dieses Formular geändert werden.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Public rather than Friend, so code outside this assembly can set tooltip text on the form's
    ''' controls.
    ''' </summary>
    Public TT As ToolTip

    ''' <summary>
    ''' WithEvents lets handlers in the other half of this partial class attach through Handles
    ''' clauses, and they rebind whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents WahlC As ToolStrip
    Friend WithEvents WahlC1 As ToolStripButton
    Friend WithEvents WahlC2 As ToolStripButton
    Friend WithEvents WahlC3 As ToolStripButton
    Friend WithEvents WahlC4 As ToolStripButton
    Friend WithEvents WahlC5 As ToolStripButton
    Friend WithEvents WahlC6 As ToolStripButton
    Friend WithEvents WahlC7 As ToolStripButton
    Friend WithEvents mnuFarbeEingabe As ToolStripComboBox
    Friend WithEvents WahlC8 As ToolStripButton
    Friend WithEvents ToleranzFarbeT As Label
    Friend WithEvents Browser As TreeView
    Friend WithEvents Anzeige As PictureBox
    Friend WithEvents Eingabe_2 As ComboBox
    Friend WithEvents Eingabe_0 As ComboBox
    Friend WithEvents Eingabe_1 As ComboBox
    Friend WithEvents LW2 As RadioButton
    Friend WithEvents LW1 As RadioButton
    Friend WithEvents ListenArtT As Label
    Friend WithEvents SHW_70 As RadioButton
    Friend WithEvents SHW_25 As RadioButton
    Friend WithEvents SHW_35 As RadioButton
    Friend WithEvents SHW_50 As RadioButton
    Friend WithEvents ListenTextHöheT As Label
    Friend WithEvents SHW_100 As RadioButton
    Friend WithEvents Liste_NK_5 As RadioButton
    Friend WithEvents Liste_NK_1 As RadioButton
    Friend WithEvents Liste_NK_4 As RadioButton
    Friend WithEvents Liste_NK_3 As RadioButton
    Friend WithEvents Liste_NK_2 As RadioButton
    Friend WithEvents ListenTextNachkommaStellenT As Label
    Friend WithEvents mnuTS As ToolStrip
    ''' <summary>
    ''' mnuTsFix and SC1 are Public, unlike the other controls, so other assemblies can reach them.
    ''' </summary>
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents Liste As Panel
    Friend WithEvents Eingabe As Panel
    Friend WithEvents Tabell As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Friend WithEvents Wahl3 As ToolStripButton
    Friend WithEvents Wahl4 As ToolStripButton
    Friend WithEvents Wahl5 As ToolStripButton
    Friend WithEvents Wahl6 As ToolStripButton
    Friend WithEvents Wahl7 As ToolStripButton
    Friend WithEvents Wahl8 As ToolStripButton
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Friend WithEvents SP2 As DataGridViewTextBoxColumn
    Friend WithEvents SP3 As DataGridViewTextBoxColumn
    Friend WithEvents SP4 As DataGridViewTextBoxColumn
    Friend WithEvents L1 As ComboBox
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents TolerranzText As Panel
    Friend WithEvents TolerranzListe As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents L2 As DataGridView
    Friend WithEvents mnuTMassStab As ToolStripButton
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button

    ' Modulvariablen
    Public aktuall As Boolean
    ' Konstante Werte
    Private Const FensterArt = FormBorderStyle.FixedSingle


    ' Maßstab:
    Public SC As Double

    ''' <summary>
    ''' Marked as non-user code, so the debugger steps over it under Just My Code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True for an explicit Dispose call and False from the finalizer, and managed
        ' components are released only in the first case.
        If Disposing Then
            ' The check covers the case where no container was ever created.
            If components IsNot Nothing Then components.Dispose()
        End If
        ' The base call comes last so the form's own resources outlive the container's components.
        MyBase.Dispose(Disposing)
    End Sub
End Class
End Namespace
