Namespace ZendeRo_Win_25
Partial Public Class Pos

    ''' <summary>
    ''' Vorgaben schreiben und das Fenster füllen: Zähler der automatischen Positionsnummer (PosAk,
    ''' PosAuto), gewählte Art (Wahl 1 bis 3 = Tag der Knöpfe in Wahl), Zeilen und Höhe aus den
    ''' Positionsdaten-Einstellungen (Aktuallisieren), dann Größe und Lage über Fenster.Anpassen.
    ''' </summary>
    Private Sub Pos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These defaults are written before anything below reads the keys with Reg.Lesen, so each
        ' later read finds a value even on first start.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 380)
        Reg.Vorgabe(Key, "Wmax", 580)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "PosAuto", True)
        Reg.Vorgabe(Key, "PosAk", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.PosER(0) & Programm.Überschrift
        Visible = False

        ' One stored setting under "O_EI" switches both the control box and all toolbar tooltips,
        ' so the two appear or disappear together.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        mnuTS.Cursor = Cursors.Hand
        SC = Fu.MassStab(mnuTMassStab)

        PosPlusAutomatisch.Checked = CBool(Reg.Lesen(Key, "PosAuto"))
        ' The stored number may be non-numeric or outside the range of E_1a, which makes CDec or
        ' Value throw. The exception is swallowed, and the control keeps the value it already had.
        Try
            E_1a.Value = CDec(Reg.Lesen(Key, "PosAk"))
        Catch ex As Exception
        End Try
        For Each Knopf As ToolStripItem In Wahl.Items
            If TypeOf Knopf Is ToolStripButton Then
                ' The Tag and the stored choice are compared as strings, so a stored 2 checks the
                ' button whose Tag is "2". If no Tag matches, no button is checked.
                CType(Knopf, ToolStripButton).Checked = (CStr(Knopf.Tag) = CStr(Reg.Lesen(Key, "Wahl")))
            End If
        Next

        ' Schreibt Hmin/Hmax passend zu den sichtbaren Zeilen, bevor Anpassen sie liest.
        Aktuallisieren(True)

        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub

    Private Sub Pos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' aktuall turns True only here, after loading. Until then the Move, PosAuto and TsErw
        ' handlers skip storing, so setting controls and placing the window in Pos_Load writes
        ' nothing back.
        aktuall = True
        E_Positionsnummer.Focus()
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Pos_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("positionsnummern.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While the window is fixed, Escape leaves it open; mnuTsAus still closes it.
        If Not mnuTsFix.Checked Then Close()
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
        ' aktuall is cleared while minimizing, so a Move raised by the change of state is not
        ' passed to Fenster.Schieben.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("positionsnummern.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Wahl1 bis Wahl3 (Tag 1 bis 3): 2D-Position, 3D-Position, alle 3D-Positionen eines
    ''' Ansichtsfensters. Die Wahl wird gespeichert, Aktuallisieren schaltet die Knöpfe dazu.
    ''' </summary>
    Private Sub Wahl_Click(sender As Object, e As EventArgs) Handles Wahl1.Click, Wahl2.Click, Wahl3.Click
        ' The Tag is stored as a number; Pos_Load later compares it as text, so Tag "3" is stored
        ' as 3 and matches again.
        Reg.Schreiben(Key, "Wahl", CShort(sender.Tag))
        For Each Knopf As ToolStripItem In Wahl.Items
            ' Only the clicked button stays checked, and the others are cleared.
            If TypeOf Knopf Is ToolStripButton Then CType(Knopf, ToolStripButton).Checked = Knopf Is sender
        Next
        Aktuallisieren(False)
    End Sub

    Private Sub Wahl_DoubleClick(sender As Object, e As EventArgs) Handles Wahl1.DoubleClick, Wahl2.DoubleClick, Wahl3.DoubleClick
        ' A double click triggers the single-placement OK, which mnuTsOK_Click routes by the
        ' stored choice.
        mnuTsOK0.PerformClick()
    End Sub

    ''' <summary>
    ''' OK0 setzt eine Position, OK1 wiederholt bis nichts gewählt wird (in Wahl 3 gesperrt).
    ''' </summary>
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click, mnuTsOK1.Click
        ' The stored choice decides the action, not which Wahl button is checked. A value other
        ' than 1 to 3 does nothing, and choice 3 ignores which OK was used.
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            ' True is passed only for mnuTsOK1, the repeating variant.
            Case 1 : PosEinfügen2D(sender Is mnuTsOK1)
            Case 2 : PosEinfügen3D(sender Is mnuTsOK1)
            Case 3 : PosEinfügen3Dalle()
        End Select
    End Sub

    Private Sub PosPlusAutomatisch_CheckedChanged(sender As Object, e As EventArgs) Handles PosPlusAutomatisch.CheckedChanged
        ' The check set from the registry in Pos_Load raises this event too; aktuall is still
        ' False then, so nothing is written.
        If aktuall Then Reg.Schreiben(Key, "PosAuto", PosPlusAutomatisch.Checked)
    End Sub

    Private Sub mnuTMassStab_Click(sender As Object, e As EventArgs) Handles mnuTMassStab.Click
        ' Opens the window with key "O_MA" and passes this window's Key to it.
        Fenster.Starten("O_MA", Key)
    End Sub

    ' "<< 1x": Stückzahl 1.
    Private Sub B_5_Click(sender As Object, e As EventArgs) Handles B_5.Click
        E_Stückzahl.Value = 1
    End Sub

End Class
End Namespace
