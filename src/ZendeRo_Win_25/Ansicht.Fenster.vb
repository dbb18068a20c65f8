Imports System.ComponentModel

Namespace ZendeRo_Win_25
Partial Public Class Ansicht

    ''' <summary>
    ''' Vorgaben schreiben und das Fenster füllen: die Maßstabsliste ListeMass aus Listen.Maßstab("L")
    ''' (Einträge "1:100|100|", das zweite Feld ist der Nenner, aus dem SchnittZeichnen und
    ''' DetailZeichnen den CustomScale des neuen Ansichtsfensters bilden) in SchnittMasstab und
    ''' DetailMasstab mit den gespeicherten Positionen SchnittMaPos/DetailMaPos, die gewählte
    ''' Schnitt- und Detailart (SchnittWahl 1 bis 4, DetailWahl 1 bis 2), Menüzustand und Größe/Lage
    ''' über Fenster.Anpassen. aktuall bleibt False bis Shown, damit das Füllen nichts zurückschreibt.
    ''' </summary>
    Private Sub Ansicht_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 420)
        Reg.Vorgabe(Key, "Wmax", 716)
        Reg.Vorgabe(Key, "Hmin", 490)
        Reg.Vorgabe(Key, "Hmax", 490)
        Reg.Vorgabe(Key, "SchnittWahl", 1)
        Reg.Vorgabe(Key, "DetailWahl", 1)
        ' Position 9 ist 1:1, Position 8 ist 2:1 in der Liste von Listen.Maßstab.
        Reg.Vorgabe(Key, "SchnittMaPos", 9)
        Reg.Vorgabe(Key, "DetailMaPos", 8)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.An(0) & Programm.Überschrift
        TabAnsicht.Text = "Ansicht"
        TabSchnitt.Text = Sp.An(66)
        TabDetail.Text = "Detail"
        TabBruch.Text = "Bruch"
        SchnittMasstabT.Text = Sp.Mass(0)
        DetailMasstabT.Text = Sp.Mass(0)
        DetailRadiusT.Text = Sp.Rad(0)
        SchnittStil.Text = "Schnittstil"
        DetailStil.Text = "Detailstil"
        Visible = False

        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuTsOK0.ToolTipText = "Zeichnet die Ansichten, den Schnitt, das Detail oder den Bruch der gewählten Karte im Layout."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Angezeigt wird der Maßstab und, wo vorhanden, seine Bezeichnung (z. B. "2:1  Vergrößerung").
        ListeMass = Maßstab("L").Split("♪"c)
        SchnittMasstab.Items.Clear()
        DetailMasstab.Items.Clear()
        For Each Eintrag As String In ListeMass
            Dim Teile() As String = Eintrag.Split("|"c)
            Dim Anzeige As String = (Teile(0) & "  " & Teile(Teile.Length - 1)).Trim
            SchnittMasstab.Items.Add(Anzeige)
            DetailMasstab.Items.Add(Anzeige)
        Next
        SchnittMasstab.SelectedIndex = CInt(Reg.Lesen(Key, "SchnittMaPos"))
        DetailMasstab.SelectedIndex = CInt(Reg.Lesen(Key, "DetailMaPos"))

        SchnittWahlSetzen()
        DetailWahlSetzen()
        AnsichtUndBruchLaden()
        SchnittWahl.Cursor = Cursors.Hand
        DetailWahl.Cursor = Cursors.Hand

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub

    Private Sub Ansicht_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Erst nach dem Laden werden Maßstab, Verschieben und Menüzustand gespeichert.
        aktuall = True
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Ansicht_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("ansichten.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' Ein fixiertes Fenster bleibt bei ESC offen.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    ''' <summary>
    ''' Wie SchnittStil: der Stil der Detailansichten wird mit dem BricsCAD-Befehl _VIEWDETAILSTYLE
    ''' bearbeitet, das Fenster ist währenddessen ausgeblendet.
    ''' </summary>
    Private Sub DetailStil_Click(sender As Object, e As EventArgs) Handles DetailStil.Click
        If CAD.ObjektSuchen(True) = 2 Then
            Fenster.EinAus(Me, False, True)
            Dim Lisp As String = "(defun C:PM_VIEWDETAILSTYLE()(Command" + Chr(34) + "_VIEWDETAILSTYLE" + Chr(34) + ")(princ))"
            CAD.LispCodeStart(Lisp, "PM_VIEWDETAILSTYLE", False, True, False, False)
            Fenster.EinAus(Me, True, True)
        End If
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Ok()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, FensterArt)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Beim Verkleinern werden Größe und Lage nicht gespeichert.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("ansichten.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

End Class
End Namespace
