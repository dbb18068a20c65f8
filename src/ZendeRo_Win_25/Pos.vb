' Designer half of a fixed-border Windows Forms window for entering a position record: number, two
' descriptions, drawing number, material, remark, count, length, width, height, weight, volume and
' price. Numeric fields sit beside unit combo boxes, grouped in panels inside a split container
' and driven by toolbar buttons. The constructor builds every control through InitializeComponent,
' and Dispose releases the designer's component container before the base form cleans up.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These grid columns and all controls below are declared WithEvents, so handlers in the class
    ''' can attach to them with Handles clauses instead of AddHandler.
    ''' </summary>
    Friend WithEvents IDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents RefNrDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Bez0DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Bez1DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ET_Stückzahl As Label
    Friend WithEvents E_Bezeichnung2 As TextBox
    Friend WithEvents ET_Bezeichnung2 As Label
    Friend WithEvents E_Bezeichnung1 As TextBox
    Friend WithEvents ET_Bezeichnung1 As Label
    Friend WithEvents E_Positionsnummer As TextBox
    Friend WithEvents ET_Positionsnummer As Label
    Friend WithEvents ET_Breite As Label
    Friend WithEvents ET_Höhe As Label
    Friend WithEvents ET_Länge As Label
    Friend WithEvents ET_Gewicht As Label
    ''' <summary>
    ''' A NumericUpDown keeps a Decimal Value clamped between its Minimum and Maximum, so
    ''' out-of-range typed input is corrected rather than rejected.
    ''' </summary>
    Friend WithEvents E_Gewicht As NumericUpDown
    Friend WithEvents E_Breite As NumericUpDown
    Friend WithEvents E_Höhe As NumericUpDown
    Friend WithEvents E_Länge As NumericUpDown
    Friend WithEvents E_Stückzahl As NumericUpDown
    Friend WithEvents E_LängenEinheit As ComboBox
    Friend WithEvents E_GewichtsEinheit As ComboBox
    Friend WithEvents E_aLängenEinheit As Label
    Friend WithEvents TT As ToolTip
    Friend WithEvents PosPlusAutomatisch As CheckBox
    Friend WithEvents E_Preis As NumericUpDown
    Friend WithEvents ET_Preis As Label
    Friend WithEvents E_PreisEinheit As ComboBox
    Friend WithEvents E_bLängenEinheit As Label
    ''' <summary>
    ''' SC1 is Public rather than Friend, so code outside this assembly can reach the splitter
    ''' directly.
    ''' </summary>
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents P12 As Panel
    Friend WithEvents P10 As Panel
    Friend WithEvents P8 As Panel
    Friend WithEvents P7 As Panel
    Friend WithEvents P6 As Panel
    Friend WithEvents P5 As Panel
    Friend WithEvents P4 As Panel
    Friend WithEvents P3 As Panel
    Friend WithEvents P1 As Panel
    Friend WithEvents B_5 As Button
    Friend WithEvents P18 As Panel
    Friend WithEvents E_Material As TextBox
    Friend WithEvents ET_Material As Label
    Friend WithEvents P14 As Panel
    Friend WithEvents E_Volumen As NumericUpDown
    Friend WithEvents E_VolumenEinheit As ComboBox
    Friend WithEvents ET_Volumen As Label
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Friend WithEvents E_1a As NumericUpDown
    Friend WithEvents P2 As Panel
    Friend WithEvents E_ZeichnungNr As TextBox
    Friend WithEvents ET_ZeichnungNr As Label
    ''' <summary>
    ''' mnuTsErw and mnuTsFix are also Public, unlike the other toolbar buttons.
    ''' </summary>
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents P16 As Panel
    Friend WithEvents ET_Bemerkung As Label
    Friend WithEvents E_Bemerkung As TextBox
    Friend WithEvents PanelInfoLinie As Panel
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents mnuTMassStab As ToolStripButton
    Friend WithEvents P0 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents E_PosAnzeige As Label
    Friend WithEvents ESC As Button
    Friend WithEvents Wahl3 As ToolStripButton

    ''' <summary>
    ''' As a Const, this text is copied into each caller at compile time, so changing it means
    ''' rebuilding those callers too.
    ''' </summary>
    Public Const Key As String = "V_PO"
    ''' <summary>
    ''' Starts as False on each new instance until some caller sets it.
    ''' </summary>
    Public aktuall As Boolean   'Gibt an ob es die deselektierten (gerade gezeigte) Position ist dienell ADD_ mit Daten wird gefüllt
    ''' <summary>
    ''' Definition der Fähigkeiten Des Stk Fensters
    ''' </summary>
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Public writable Double that starts at 0.0.
    ''' </summary>
    Public SC As Double
    ''' <summary>
    ''' Daten die Gezeigt werden sollen
    ''' </summary>
    Private PNS As Definitionen.PosNrSatz

    ''' <summary>
    ''' InitializeComponent must run before anything touches the WithEvents fields, because they
    ''' stay Nothing until it creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched,
            ' and components is Nothing when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its handle and child controls even
            ' if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
