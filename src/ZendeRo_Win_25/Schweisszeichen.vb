Imports System.ComponentModel
Imports System.Runtime.InteropServices.ComTypes
Imports Renci.SshNet.Common

Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    ''' <summary>
    ''' TT is declared without WithEvents, so its events cannot be bound with Handles clauses and
    ''' need AddHandler instead.
    ''' </summary>
    Public TT As ToolTip
    Friend WithEvents WahlCu As ToolStripSplitButton
    Friend WithEvents WahlCu0 As ToolStripMenuItem
    Friend WithEvents WahlCu1 As ToolStripMenuItem
    Friend WithEvents WahlCu2 As ToolStripMenuItem
    Friend WithEvents WahlCu3 As ToolStripMenuItem
    Friend WithEvents WahlCu4 As ToolStripMenuItem
    Friend WithEvents WahlCu5 As ToolStripMenuItem
    Friend WithEvents mnuTMassStab As ToolStripButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ESC As Button

    ''' <summary>
    ''' FixedSingle gives a fixed border that the user cannot drag to resize, and as a Const it
    ''' cannot change at run time.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Public Const Key can be read as Schweisszeichen.Key from anywhere in the assembly without
    ''' creating the form.
    ''' </summary>
    Public Const Key As String = "S_SC"
    ''' <summary>
    ''' SC starts at 0.0 until code assigns it, so a scale must be set before it is relied on.
    ''' </summary>
    Public SC As Double
    ''' <summary>
    ''' A Const without an access modifier is Private, so TeileNr and TeileMaß are visible only
    ''' inside this class.
    ''' </summary>
    Const TeileNr As String = "ASK|SYM"
    Const TeileMaß As String = "SCH"
End Class
End Namespace
