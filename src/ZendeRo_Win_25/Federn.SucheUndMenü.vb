' Stores the search text and options with Reg.Schreiben under Key, then reloads the list through
' FederListeeinLesen. Handlers guarded by aktuall do nothing while it is False. Typing restarts
' TimerEingabe, and only its tick reloads the list.
Namespace ZendeRo_Win_25
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    Private Sub SuchEingabe_TextChanged(sender As Object, e As EventArgs) Handles SuchEingabe.TextChanged
        If aktuall Then
            ' The timer is stopped before the optional restart, so the interval counts from the
            ' last keystroke and a burst of typing gives one reload.
            TimerEingabe.Stop()
            Reg.Schreiben(Key, "SuchEingabe", SuchEingabe.Text)
            ' When FilterEin reads false, the text is still stored but no reload is scheduled.
            If Reg.Lesen(Key, "FilterEin") Then TimerEingabe.Start()
        End If
    End Sub

    Private Sub NurGanzeSpalte_CheckedChanged(sender As Object, e As EventArgs) Handles NurGanzeSpalte.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "NGZ", NurGanzeSpalte.Checked)
            FederListeeinLesen()
        End If
    End Sub

    Private Sub TimerEingabe_Tick(sender As Object, e As EventArgs) Handles TimerEingabe.Tick
        ' Stopped first, so each restart gives a single reload.
        TimerEingabe.Stop()
        FederListeeinLesen()
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Erstellen(0)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub

    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Cleared during the minimize, so aktuall-guarded handlers raised by the state change skip
        ' their work.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("federn.htm")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub FederAnzeigeGragAK()
        Dim r As Object
        r = Reg.Lesen(Key, "Z_G")
        ' Values 0 to 3 pick the 0, 90, 180 or 270 radio button and picture; any other value
        ' leaves both unchanged.
        If r = 0 Then
            Z_G0.Checked = True
            Fu.BildAnzeigen("FederGrad0.png", IB, True, False)
        ElseIf r = 1 Then
            Z_G90.Checked = True
            Fu.BildAnzeigen("FederGrad90.png", IB, True, False)
        ElseIf r = 2 Then
            Z_G180.Checked = True
            Fu.BildAnzeigen("FederGrad180.png", IB, True, False)
        ElseIf r = 3 Then
            Z_G270.Checked = True
            Fu.BildAnzeigen("FederGrad270.png", IB, True, False)
        End If
    End Sub

End Class
End Namespace
