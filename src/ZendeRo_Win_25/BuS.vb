' Declares the controls of a Windows Forms form as WithEvents fields, so that methods declared
' with Handles clauses can receive their events, together with a few public and private fields
' that hold the form's shared state.
Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one of them moves
    ''' every Handles-bound handler from the old control to the new one.
    ''' </summary>
    Friend WithEvents mSNL_NeueSeite As ToolStripButton
    Friend WithEvents mSNL_Umbenennen As ToolStripButton
    Friend WithEvents mSNL_Löschen As ToolStripButton
    Friend WithEvents mSNL_Hilfe As ToolStripButton
    Friend WithEvents E_Bezeichnung1 As TextBox
    Friend WithEvents E_I As TextBox
    Friend WithEvents E_ZeichnungNr As TextBox
    Friend WithEvents E_IT As Label
    Friend WithEvents ET_Bezeichnung1 As Label
    Friend WithEvents ET_ZeichnungNr As Label
    Friend WithEvents mnuTeHilfe As ToolStripButton
    Friend WithEvents PanelT1 As Panel
    Friend WithEvents ET_Länge As Label
    Friend WithEvents ET_Höhe As Label
    Friend WithEvents ET_Breite As Label
    ''' <summary>
    ''' These NumericUpDown fields expose their value as Decimal, so code reading them into other
    ''' numeric types needs a conversion.
    ''' </summary>
    Friend WithEvents E_Breite As NumericUpDown
    Friend WithEvents E_Länge As NumericUpDown
    Friend WithEvents E_Höhe As NumericUpDown
    Friend WithEvents E_URL As TextBox
    Friend WithEvents E_URLT As Label
    Friend WithEvents E_URLB As Button
    Friend WithEvents PanelT3 As Panel
    Friend WithEvents PanelT2 As Panel
    Friend WithEvents PanelT4 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents E_Bezeichnung2 As TextBox
    Friend WithEvents ET_Bezeichnung2 As Label
    Friend WithEvents PanelEin As Panel
    Friend WithEvents mSVL_Auf As ToolStripButton
    Friend WithEvents mnuTe_Auf As ToolStripButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents PanelSvn As Panel
    Friend WithEvents mSNL_Auf As ToolStripButton
    Friend WithEvents PanelSvl As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents E_TeileMaß As TextBox
    Friend WithEvents ET_TeileMaß As Label
    Friend WithEvents SVL_Bezeichnung As DataGridViewTextBoxColumn
    Friend WithEvents SVL_Pfad As DataGridViewTextBoxColumn
    Friend WithEvents SVL_SNgewählt As DataGridViewTextBoxColumn
    Friend WithEvents ET_ZeichnungNrB As Button
    Friend WithEvents ESC As Button
    Friend WithEvents SNL_SP1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A cell in a combo box column must hold a value found in that column's item list, otherwise
    ''' the grid raises its DataError event.
    ''' </summary>
    Friend WithEvents SNL_SP2 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP3 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP4 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP5 As DataGridViewTextBoxColumn
    Friend WithEvents SNL_SP6 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP7 As DataGridViewTextBoxColumn
    Friend WithEvents SNL_SP8 As DataGridViewTextBoxColumn
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents mnuTsFehler As ToolStripLabel

    ''' <summary>
    ''' Being Public, these fields can be read and written from other forms that hold a reference to
    ''' this form.
    ''' </summary>
    Public aktuall As Boolean
    Public DiaSelectObj As PictureBox
    Public DiaMoveObj As PictureBox
    ''' <summary>
    ''' Both names on this line are Boolean and start as False.
    ''' </summary>
    Public BilderVerschieben, DoppelKickOK As Boolean
    Public FensterVorBib As FormWindowState
    ''' <summary>
    ''' Without an access modifier this constant is Private, and like every Const it needs no
    ''' instance.
    ''' </summary>
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable
    ''' <summary>
    ''' Other code can read this value as BuS.EingabeFensterHöheMin without creating the form.
    ''' </summary>
    Public Const EingabeFensterHöheMin As Short = 175

    Private PNS As Definitionen.PosNrSatz
    ''' <summary>
    ''' These row references stay Nothing until code assigns a grid row to them.
    ''' </summary>
    Private SNLRowEdit As DataGridViewRow
    Private SVLRowEdit As DataGridViewRow
    Private E_KundenRefDaten As String
End Class
End Namespace
