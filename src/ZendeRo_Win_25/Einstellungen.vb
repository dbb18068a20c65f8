' Declares the designer-side half of a settings window as a Windows Forms form: a field for each
' control and component, plus a constructor and a dispose override. The constructor calls
' InitializeComponent, and the fields only refer to controls once that call has assigned them, so
' none may be used before it. Dispose then releases the shared component container before handing
' off to the base form. Any change to the controls should keep each field's name and type in step
' with what InitializeComponent assigns to it.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The tooltip is Public, but the class itself is Friend, so it is still only reachable within
    ''' this assembly.
    ''' </summary>
    Public TT As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' With WithEvents, any Handles clause for this field is attached when a control is assigned to
    ''' it, and detached from the previous instance when the field is reassigned.
    ''' </summary>
    Friend WithEvents mnuTS As ToolStrip
    ''' <summary>
    ''' These two buttons are Public while the sibling toolbar buttons are Friend, so only they are
    ''' exposed to derived or outside types in the assembly.
    ''' </summary>
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    ''' <summary>
    ''' The split container is Public like the tooltip, so assembly code can reach its panels
    ''' directly.
    ''' </summary>
    Public WithEvents SC1 As SplitContainer
    ''' <summary>
    ''' Four separate color dialogs are declared, so each one can keep its own selected color
    ''' between showings.
    ''' </summary>
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ColorDialog2 As ColorDialog
    Friend WithEvents mnuOnlineAnzeige As ToolStripButton
    Friend WithEvents ColorDialog3 As ColorDialog
    Friend WithEvents ColorDialog4 As ColorDialog
    Friend WithEvents TAB As TabControl
    Friend WithEvents tabInfo As TabPage
    Friend WithEvents Panel1 As Panel
    Friend WithEvents InfoBeschreibung As TextBox
    Friend WithEvents tabSprache As TabPage
    Friend WithEvents TabSprach As Panel
    Friend WithEvents Sprache_TT As CheckBox
    Friend WithEvents Sprache_D As RadioButton
    Friend WithEvents Sprache_E As RadioButton
    Friend WithEvents tabCAD As TabPage
    Friend WithEvents CAD_EinstellungenMenüWerkzeug As CheckBox
    Friend WithEvents CAD_EinstellungenMenüEinlesen As Button
    Friend WithEvents CAD_TS As GroupBox
    Friend WithEvents CAD_TS_H As NumericUpDown
    Friend WithEvents CAD_FontfileListe As ComboBox
    Friend WithEvents CAD_TS_Font As Label
    Friend WithEvents CAD_TS_SH As Label
    Friend WithEvents CAD_LS As GroupBox
    Friend WithEvents CAD_LSN_SY_L As ComboBox
    Friend WithEvents CAD_LSN_SY_T As Label
    Friend WithEvents CAD_LSN_NZ_L As ComboBox
    Friend WithEvents CAD_LSN_ZE_L As ComboBox
    Friend WithEvents CAD_LSN_ME_L As ComboBox
    Friend WithEvents CAD_LSN_NZ_T As Label
    Friend WithEvents CAD_LSN_RS_L As ComboBox
    Friend WithEvents CAD_LSN_RS_T As Label
    Friend WithEvents CAD_LSN_ZE_T As Label
    Friend WithEvents CAD_LSN_PN_L As ComboBox
    Friend WithEvents CAD_LSN_PN_T As Label
    Friend WithEvents CAD_LSN_ME_T As Label
    Friend WithEvents CAD_LSN_3E_L As ComboBox
    Friend WithEvents CAD_LSN_3E_T As Label
    Friend WithEvents CAD_Error_setzen As Button
    Friend WithEvents tabVariabeln As TabPage
    Friend WithEvents tabVar As Panel
    Friend WithEvents VaRegZurück As Button
    Friend WithEvents VaMlÜs As NumericUpDown
    Friend WithEvents VaMlÜsT As Label
    Friend WithEvents VaAbBemBem As NumericUpDown
    Friend WithEvents VaAbBemBemT As Label
    Friend WithEvents VaAbVollBem As NumericUpDown
    Friend WithEvents VaAbVollBemT As Label
    Friend WithEvents tabFenster As TabPage
    Friend WithEvents tabFen As Panel
    Friend WithEvents FensterMagnet As CheckBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents FensterIO As CheckBox
    Friend WithEvents tabUpdate As TabPage
    Friend WithEvents UpdatePrüfenEinmal As Button
    Friend WithEvents UpdateBeschreibung As TextBox
    Friend WithEvents UpdateVV As TextBox
    Friend WithEvents UpdateIV As TextBox
    Friend WithEvents UpdateVVT As Label
    Friend WithEvents UpdateIVT As Label
    Friend WithEvents Hinweis As ToolStripLabel
    Friend WithEvents FensterVorgabe_0 As RadioButton
    Friend WithEvents FensterVorgabe_2 As RadioButton
    Friend WithEvents FensterVorgabe_1 As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    ''' <summary>
    ''' Eleven radio buttons share this name pattern. They are declared in the order 0, 10, 9 down
    ''' to 1, so field order does not follow the numeric suffix.
    ''' </summary>
    Friend WithEvents FensterP_0 As RadioButton
    Friend WithEvents FensterP_10 As RadioButton
    Friend WithEvents FensterP_9 As RadioButton
    Friend WithEvents FensterP_8 As RadioButton
    Friend WithEvents FensterP_7 As RadioButton
    Friend WithEvents FensterP_6 As RadioButton
    Friend WithEvents FensterP_5 As RadioButton
    Friend WithEvents FensterP_4 As RadioButton
    Friend WithEvents FensterP_3 As RadioButton
    Friend WithEvents FensterP_2 As RadioButton
    Friend WithEvents FensterP_1 As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ESC As Button
    Friend WithEvents Panel2 As Panel
    ''' <summary>
    ''' The grid carries three text columns, declared as the next three fields.
    ''' </summary>
    Friend WithEvents VaDwgInfoListe As DataGridView
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Friend WithEvents SP2 As DataGridViewTextBoxColumn
    Friend WithEvents SP3 As DataGridViewTextBoxColumn
    Friend WithEvents VaDwgInfo As Button
    Friend WithEvents CAD_StandardEinstellungenSetzen As Button

    ''' <summary> Schlüsselbegriff für dieses Formular; O_EI </summary>
    Public Const Key As String = "O_EI"
    ''' <summary> Einstellungs Fenster ist aktuell? </summary>
    Public aktuall As Boolean
    ''' <summary>Fensterart</summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    ''' <summary>
    ''' The DebuggerNonUserCode attribute makes the debugger step over this constructor by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call. In that case managed components are
        ' released here; on a finalizer pass they are left alone.
        If Disposing Then
            ' The container stays Nothing when no designer component was added to it, so the check
            ' avoids a NullReferenceException.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not Disposing is True, so the form's own handle and child
        ' controls are always handed to the base cleanup.
        MyBase.Dispose(Disposing)
    End Sub
End Class
End Namespace
