Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Formularkürzel Taschen_Nuten_3D
    ''' </summary>
    Public Const Key As String = "3_NT"
    ''' <summary>
    ''' eine eigene Abgrenzungsfunktion -> es kann nur einer aktuell sein
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' gibt an wie das formaußehen des echten Fenster zu sein hat
    ''' </summary>
    ''' <remarks>für den Normaln gebrauch <see cref="FormBorderStyle.FixedToolWindow" />,für den Testbetrieb <see cref="FormBorderStyle.FixedSingle" /></remarks>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
End Class
End Namespace
