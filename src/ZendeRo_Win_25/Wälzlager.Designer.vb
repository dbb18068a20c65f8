Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Wälzlager
    Inherits System.Windows.Forms.Form

    Public Const Key As String = "M_KU"
    Public aktuall As Boolean
    Private AkWahl As ListenWahl

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents SC1 As SplitContainer
    Friend WithEvents L As TreeView
    Friend WithEvents L1 As ComboBox
    Friend WithEvents InfoBild As PictureBox
    Friend WithEvents L2 As DataGridView
    Friend WithEvents ImagelistFürListe As ImageList
    Friend WithEvents RiKuAusf_4 As RadioButton
    Friend WithEvents RiKuAusf_3 As RadioButton
    Friend WithEvents RiKuAusf_2 As RadioButton
    Friend WithEvents RiKuAusf_1 As RadioButton
    Friend WithEvents RiKuAusf_0 As RadioButton
    Friend WithEvents KurzBez As Label
    Friend WithEvents PaneleRiKuWahl As Panel
    Friend WithEvents SuchEingabe As TextBox
    Friend WithEvents AnzahlKugellager As Label
    Friend WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents TimerEingabe As Timer
    Friend WithEvents PanelEingabe As Panel
    Friend WithEvents Text_1 As Label
    Friend WithEvents LS As NumericUpDown
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents PanelL1Wahl As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents ESC As Button
End Class
End Namespace
