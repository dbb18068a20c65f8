Namespace ZendeRo_Win_25
Partial Friend Class Einstellungen

    ''' <summary>
    ''' Zeigt die Fensterposition O_EI\FensterPos an den Knöpfen FensterP_0 bis FensterP_10 (Tag =
    ''' Position): 0 beliebig, 1 bis 5 auf dem ersten, 6 bis 10 auf dem zweiten Monitor. Gibt es nur
    ''' einen Monitor, sind 6 bis 10 gesperrt und eine Position dort fällt wie in Fenster.Anpassen
    ''' auf 0 zurück. Die übrigen Knöpfe behalten ihre Freigabe aus Fenster.Vorgabe.
    ''' </summary>
    Public Sub MonitorAnzeigeAk()
        Dim Knöpfe() As RadioButton = {FensterP_0, FensterP_1, FensterP_2, FensterP_3, FensterP_4, FensterP_5,
                                       FensterP_6, FensterP_7, FensterP_8, FensterP_9, FensterP_10}
        Dim Pos As Short = CShort(Reg.Lesen("O_EI", "FensterPos"))
        Dim ZweiterMonitor As Boolean = Screen.AllScreens.Length > 1

        If Not ZweiterMonitor And Pos > 5 Then
            Pos = 0
            Reg.Schreiben("O_EI", "FensterPos", 0)
        End If

        For i As Short = 0 To 10
            If i > 5 And Not ZweiterMonitor Then Knöpfe(i).Enabled = False
            Knöpfe(i).Checked = (i = Pos)
        Next
    End Sub

End Class
End Namespace
