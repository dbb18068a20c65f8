Namespace ZendeRo_Win_25
Partial Friend Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text der unterbrochenen Naht auf Karte 4 wie beim Laden: a n x l (e).
    ''' </summary>
    Private Sub AnzeigeTextAK()
        ' NachkommaNulLentf trims trailing zeros, so L9 = "3" with 10.00, 10.00 and 500.00 shows
        ' "3 10x10(500)", the same text DraufsichtIlustriertZeichenLaden builds on load.
        AnzeigeText.Text = L9.Text & " " & NachkommaNulLentf(Eingabe_6.Value, 2) & "x" & NachkommaNulLentf(Eingabe_7.Value, 2) & "(" & NachkommaNulLentf(Eingabe_8.Value, 2) & ")"
    End Sub

    ' Karte 3 (Seitenansicht illustriert): Schenkel s.
    Private Sub Eingabe_5_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_5.ValueChanged
        ' While aktuall is False, as during loading, the value is set without being written back.
        If aktuall Then Reg.Schreiben(Key, "EIN_5", Eingabe_5.Value)
    End Sub

    ' Karte 4 (Draufsicht illustriert): Anzahl n, Länge l, Abstand e gehen in den Nahttext (L1
    ' über EingabeSyncron), r und lg werden nur gespeichert.
    Private Sub Eingabe_6_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_6.ValueChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "EIN_6", Eingabe_6.Value)
        ' EingabeSyncron clears aktuall while it copies the current group's text into L0, L6, L8
        ' and L9, so their TextChanged handlers skip. With Wahl 3 it also rebuilds L1 from
        ' Eingabe_6 to Eingabe_8. AnzeigeTextAK runs after aktuall has been restored.
        EingabeSyncron()
        AnzeigeTextAK()
    End Sub
    Private Sub Eingabe_7_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_7.ValueChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "EIN_7", Eingabe_7.Value)
        EingabeSyncron()
        AnzeigeTextAK()
    End Sub
    Private Sub Eingabe_8_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_8.ValueChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "EIN_8", Eingabe_8.Value)
        EingabeSyncron()
        AnzeigeTextAK()
    End Sub
    Private Sub Eingabe_9_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_9.ValueChanged
        ' r and lg feed neither L1 nor AnzeigeText, so they are only stored.
        If aktuall Then Reg.Schreiben(Key, "EIN_9", Eingabe_9.Value)
    End Sub
    Private Sub Eingabe_10_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_10.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "EIN_10", Eingabe_10.Value)
    End Sub

    ' Wie L0 und L6: Nahtdicke speichern und in die anderen Karten übernehmen.
    Private Sub L8_TextChanged(sender As Object, e As EventArgs) Handles L8.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L8", L8.Text)
        ' With Wahl 2, EingabeSyncron takes L8's text and copies it into L0, L6 and L9.
        EingabeSyncron()
    End Sub
    Private Sub L9_TextChanged(sender As Object, e As EventArgs) Handles L9.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L9", L9.Text)
        EingabeSyncron()
        ' L9 leads AnzeigeText, so the display is rebuilt as well. With Wahl 3 its text also goes
        ' to L0, L6 and L8.
        AnzeigeTextAK()
    End Sub

    ' Messen: der Knopf steht jeweils neben seinem Feld.
    Private Sub Messen_5_Click(sender As Object, e As EventArgs) Handles Messen_5.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_5)
    End Sub
    Private Sub Messen_6_Click(sender As Object, e As EventArgs) Handles Messen_6.Click
        ' Messen_6 to Messen_9 feed Eingabe_7 to Eingabe_10, each one number higher than the
        ' button.
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_7)
    End Sub
    Private Sub Messen_7_Click(sender As Object, e As EventArgs) Handles Messen_7.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_8)
    End Sub
    Private Sub Messen_8_Click(sender As Object, e As EventArgs) Handles Messen_8.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_9)
    End Sub
    Private Sub Messen_9_Click(sender As Object, e As EventArgs) Handles Messen_9.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_10)
    End Sub

    ''' <summary>
    ''' Die Länge lg der Naht von einem gewählten Element (Linie, Polylinie, Bogen) übernehmen.
    ''' </summary>
    Private Sub ElementWählen_Click(sender As Object, e As EventArgs) Handles ElementWählen.Click
        If Not aktuall Then Exit Sub
        If CAD.Start(False, True, Nothing) Then
            ' The window stays hidden while an element is picked in the drawing, and is shown
            ' again after BefehlAbbruch whether or not a length was taken.
            Visible = False
            Dim Wahl As Object() = CAD.GetEntity(Sp.EG(10), "AcDbLine,AcDbPolyline,AcDbArc")
            Try
                If Wahl IsNot Nothing Then
                    Dim Länge As Decimal
                    ' Arcs give their length as ArcLength, while lines and polylines give it as
                    ' Length. Both are read late bound.
                    If Wahl(0).ObjectName = "AcDbArc" Then Länge = CDec(Wahl(0).ArcLength) Else Länge = CDec(Wahl(0).Length)
                    Eingabe_10.Value = Math.Max(Eingabe_10.Minimum, Math.Min(Eingabe_10.Maximum, Länge))
                End If
            Catch ex As Exception
            End Try
            ' An exception while reading the length leaves the field unchanged and still reaches
            ' BefehlAbbruch and the return of the window.
            CAD.BefehlAbbruch(False)
            Visible = True
        End If
    End Sub

    Private Sub OP_7_CheckedChanged(sender As Object, e As EventArgs) Handles OP_7.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "OP7", OP_7.Checked)
    End Sub

    Private Sub mB_CheckedChanged(sender As Object, e As EventArgs) Handles mB.CheckedChanged
        ' mB is stored under O_EI, the section that also holds mTT, and not under this window's
        ' Key.
        If aktuall Then Reg.Schreiben("O_EI", "mB", mB.Checked)
    End Sub

    ''' <summary>
    ''' Ein Zeichen der Karte 3 bzw. 4 wählen: nur der geklickte Knopf bleibt markiert, sein Tag
    ''' wird als WahlF bzw. WahlG gespeichert (so markiert ihn das Laden wieder).
    ''' </summary>
    Private Sub W3_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles W3.ItemClicked
        ZeichenWählen(W3, e.ClickedItem, "WahlF")
    End Sub
    Private Sub W4_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles W4.ItemClicked
        ZeichenWählen(W4, e.ClickedItem, "WahlG")
        ' EingabeSyncron reads W4's choice as WahlG, so the lists are synced after the change.
        If aktuall Then EingabeSyncron()
    End Sub
    Private Sub ZeichenWählen(Leiste As ToolStrip, Gewählt As ToolStripItem, Schlüssel As String)
        For Each Zeichen As ToolStripItem In Leiste.Items
            ' Only ToolStripButtons are touched. The clicked button stays marked, and every other
            ' button is cleared.
            If TypeOf Zeichen Is ToolStripButton Then CType(Zeichen, ToolStripButton).Checked = (Zeichen Is Gewählt)
        Next
        ' The Tag is written even while aktuall is False. The load routines mark the button again
        ' by comparing CStr of each Tag with this value.
        Reg.Schreiben(Key, Schlüssel, Gewählt.Tag)
    End Sub

    Private Sub W3_DoubleClick(sender As Object, e As EventArgs) Handles W3.DoubleClick, W4.DoubleClick
        ' Handles both W3 and W4. Double-clicking either strip starts a single insert, like
        ' mnuTsOK0.
        WahlStart(0)
    End Sub

    Private Sub WahlEu_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles WahlEu.DropDownItemClicked
        ' Wahl_A2_Zeichnen reads this Tag with CShort: 0 draws a circle and 1 draws a circle with
        ' two lines. Loading restores the image and tooltip only for 0 and 1.
        WahlEu.Image = e.ClickedItem.Image
        Reg.Schreiben(Key, "WahlEu", e.ClickedItem.Tag)
        WahlEu.ToolTipText = e.ClickedItem.Text
    End Sub

    Private Sub mnuTMassStab_Click(sender As Object, e As EventArgs) Handles mnuTMassStab.Click
        ' Opens the window of key O_MA with this Key. When drawing in model space, the scale is
        ' read back from mnuTMassStab through Fu.MassStab.
        Fenster.Starten("O_MA", Key)
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        WahlStart(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        ' WieErstellen goes through WahlStart to the drawing routine, which passes True to
        ' addMLeader only for 1. There, 2 therefore draws like 0.
        WahlStart(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        WahlStart(2)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' TsErw is stored only after loading, while TsFix is always stored. Fenster.Anpassen
            ' applies both at once. TsFix also keeps ESC from closing the window.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, FensterArt)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing moves the form. With aktuall False, Form_Move skips Fenster.Schieben, so the
        ' minimized position is not passed on.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("schweisszeichen.htm")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' Close ignores TsFix, unlike ESC. FormClosed then hands the form to
        ' Fenster.WennMöglichSchließen.
        Close()
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, W.MouseMove, W3.MouseMove, W4.MouseMove, Wahl1.MouseMove,
                                                                        mnuTS.MouseMove, mnuTMassStab.MouseMove, mnuTsAus.MouseMove, mnuTsErw.MouseMove,
                                                                        mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove,
                                                                        mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        ' Moving the mouse over the form, its tabs, the symbol strips or the menu strip passes the
        ' form and ContainsFocus to Fenster.InVordergrund.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
