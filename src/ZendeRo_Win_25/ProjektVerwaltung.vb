' Holds the state of a Windows Forms window and builds its controls in the constructor through
' InitializeComponent.
#Region "Option/Import"
Option Explicit On
Option Infer On
Option Strict On
Imports System.IO
#End Region

Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Const Key As String = "V_OE"
    Public aktuall As Boolean
    ''' <summary>
    ''' Splitting on "|" gives twelve names, L1_DateiNamen through L1_Bemerkung, in this fixed
    ''' order; as an Array, elements come back as Object.
    ''' </summary>
    Private ReadOnly LI As Array = "L1_DateiNamen|L1_CadBezeichnung1|L1_CadBezeichnung2|L1_CadZeichnungsNamen|L1_CadErstellerNamen|L1_CadErstellDatum|L1_CadWaermebehandlung|L1_CadOberflaeche|L1_CadMassstab|L1_CadWerkstoff|L1_CadGewicht|L1_Bemerkung".ToString.Split(CChar("|"))
    Private ReadOnly TZ As String = "||"
    Private ReadOnly DateienKopf() As String = {"Do not change it!", "Beispielfirma Musterbau"}

    Public L1_AktuellePosition As String
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    Public ErsteSpalteGewählt As Boolean

    ''' <summary>
    ''' InitializeComponent runs first, so the controls exist once New returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
