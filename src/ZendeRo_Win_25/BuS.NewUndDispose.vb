' Holds the BuS form's public defaults for colour values and selection lists, builds the designer
' controls on construction, and frees designer components when disposed.
Namespace ZendeRo_Win_25
Partial Class BuS
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public Key As String = "P_BS"
    Public M_XY As String = ""

    ''' <summary>
    ''' Each of the three colour arrays has three entries, as many as the names in SNLwahlCo.
    ''' </summary>
    Public CoHgB() As Object = {-16777216, -8750470, -1}
    Public CoHgF() As Object = {-16762880, -11437487, -1048593}
    Public CoHgA() As Object = {-1, -1644826, -16777216}

    Public SNLwahlListe() As String = {"Elemente", "Block", "Mechanisch", "BIM"}
    Public SNLwahlSZ() As String = {"1", "2", "3", "4", "5", "6", "7", "8"}
    Public SNLwahlCo() As String = {"schwarz", "grau", "weiß"}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
