Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Profile
    Inherits System.Windows.Forms.Form

    Public Const Key As String = "M_PR"
    Public aktuall As Boolean
    Private W0ak As String
    Public LKey As String
    Public KorrekturWinkelRichtung As String
    Public KorrekturWinkelWert As Double
    Public KorrekturDrehPunkt As Object()
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents mB As CheckBox
    Public WithEvents mH As CheckBox
    Public WithEvents L1 As ComboBox
    Public WithEvents InfoBild As PictureBox
    Public WithEvents vZ As CheckBox
    Public WithEvents mM As CheckBox
    Public WithEvents L As TreeView
    Public WithEvents Text_4 As Label
    Public WithEvents Text_3 As Label
    Public WithEvents Text_0 As Label
    Public WithEvents Text_1 As Label
    Public WithEvents Text_2 As Label
    Public WithEvents Text_6 As Label
    Friend WithEvents Eingabe_0 As NumericUpDown
    Friend WithEvents Eingabe_2 As NumericUpDown
    Friend WithEvents Eingabe_3 As NumericUpDown
    Friend WithEvents Eingabe_4 As NumericUpDown
    Friend WithEvents Eingabe_1 As NumericUpDown
    Friend WithEvents ImagelistFürListe As ImageList
    Friend WithEvents TT As ToolTip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents L2 As DataGridView
    Friend WithEvents Panel_Lg As Panel
    Friend WithEvents Panel_t As Panel
    Friend WithEvents Panel_B As Panel
    Friend WithEvents Panel_Da As Panel
    Friend WithEvents Panel_L1 As Panel
    Friend WithEvents Panel_H As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents mnuTsOK3 As ToolStripButton
    Friend WithEvents mnuTsOK4 As ToolStripButton
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
