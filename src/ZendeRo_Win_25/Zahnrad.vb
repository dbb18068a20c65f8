' Designer-generated part of a Windows Forms form that declares its input panels, numeric fields,
' buttons and toolbar buttons, plus a few constants and state fields. The constructor builds the
' controls, and Dispose releases the component container before the base form.
Option Explicit On
Option Infer Off
Option Strict On

Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers to these controls; assigning a new control
    ''' moves the handlers to it.
    ''' </summary>
    Friend WithEvents ZA_ND2_T As Label
    Friend WithEvents ZahnstangeEingabe As Panel
    Friend WithEvents ZS_BD_E As NumericUpDown
    Friend WithEvents ZS_BD_M As Button
    Friend WithEvents ZS_BD_T As Label
    Friend WithEvents ZS_LG_E As NumericUpDown
    Friend WithEvents ZS_LG_M As Button
    Friend WithEvents ZS_LG_T As Label
    Friend WithEvents AnimationStart As ToolStripButton
    Friend WithEvents InfoText As TextBox
    Friend WithEvents ZähnezahlEingabe As Panel
    Friend WithEvents KopfspielEingabe As Panel
    Friend WithEvents VR3 As RadioButton
    Friend WithEvents Modul_L_W As NumericUpDown
    Friend WithEvents Pvf As NumericUpDown
    Friend WithEvents PvF_T As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents KKK As NumericUpDown
    Friend WithEvents KKK_T As Label
    Friend WithEvents mnuTsOkWählen As ToolStripButton
    Friend WithEvents InfoBild2 As PictureBox
    Friend WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents mnuTsOK1 As ToolStripButton
    Friend WithEvents ESC As Button

    ''' <summary>
    ''' As a Public Const it can be read without creating the form.
    ''' </summary>
    Public Const Key As String = "M_ZA"

    Public aktuall As Boolean
    Private Const EingriffsWinkelGrad As Double = 20.0
    Private AkWahl As ListenWahl
    ''' <summary>
    ''' Sizable lets the user resize the window.
    ''' </summary>
    Private Const FensterArt As Windows.Forms.FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold controls before anything
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False (finalizer path), managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Finally ensures the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
