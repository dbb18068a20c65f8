' Handles checkbox toggles, toolbar menu items and the drawing command of this form. Checkbox
' changes are saved to the registry under Key and then refresh which input controls are visible,
' but only while aktuall is true. The three OK menu items call OK with mode 0, 1 or 2. OK starts
' CAD, hides the form and saves CAD state. Depending on the "Wahl" registry entry, it then inserts
' or swaps a block or adds a multileader, restores the saved state and shows the form again.
Namespace ZendeRo_Win_25
Partial Friend Class OFZ
    Inherits System.Windows.Forms.Form

    ''' Mit oder ohne Ankreuzkaesten
    Private Sub GenEinAk2_CheckedChanged(sender As Object, e As EventArgs) Handles GenEinAk2.CheckedChanged
        ' Gating on aktuall means a change made while it is false is neither stored nor reflected
        ' in visibility.
        If aktuall Then
            Reg.Schreiben(Key, "GenEinAK_2", CShort(GenEinAk2.Checked))
            GenEingabeAK
        End If
    End Sub
    Private Sub GenEinAk3_CheckedChanged(sender As Object, e As EventArgs) Handles GenEinAk3.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "GenEinAK_3", CShort(GenEinAk3.Checked))
            GenEingabeAK
        End If
    End Sub
    Private Sub GenEinAk4_CheckedChanged(sender As Object, e As EventArgs) Handles GenEinAk4.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "GenEinAK_4", CShort(GenEinAk4.Checked))
            GenEingabeAK
        End If
    End Sub

    ''' <summary>
    ''' Resyncs all five GenEin inputs with their checkboxes, so calling it after any single toggle
    ''' is enough.
    ''' </summary>
    Private Sub GenEingabeAK
        GenEin0.Visible = GenEinAk0.Checked
        GenEin1.Visible = GenEinAk1.Checked
        GenEin2.Visible = GenEinAk2.Checked
        GenEin3.Visible = GenEinAk3.Checked
        GenEin4.Visible = GenEinAk4.Checked
    End Sub


    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is false only while minimizing, so any handler gated on it that runs in between
        ' skips its work.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
        Exit Sub
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        OK(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        OK(1)
    End Sub
    Private Sub mnuTsOk2Tauschen_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        OK(2)
    End Sub

    Private Sub mnuTMassStab_Click(sender As Object, e As EventArgs) Handles mnuTMassStab.Click
        Fenster.Starten("O_MA", Key)
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("oberflachenzeichen.htm")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close
    End Sub


    Private Sub OK(WieErstellen As Short)
        Dim Anf, Aktu As Short
        Dim Pos As Double()
        ReDim Pos(2)
        Dim MasSt As Double
        Dim Datei As String = "ASK|SYM"
        Dim subKey As String = "OFZ"

        ' If CAD cannot start, the method leaves before the form is hidden, so nothing needs
        ' restoring.
        If Not CAD.Start(False) Then Exit Sub   'CAD starten
        Fenster.EinAus(Me, False)               'Fenster ausblenden
        CAD.ZurückAnfang

        CAD.StatusAnzeige(Sp.OFZ(0), False)
        CAD.BksSichernWsetzen
        CAD.AltParameterSichern
        CAD.TextStyle_PM()

        ' Paper space always uses scale 1; model space reads the scale through Fu.MassStab from
        ' mnuTMassStab.
        If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
            MasSt = 1
        Else
            MasSt = Fu.MassStab(mnuTMassStab)
        End If

        'Wahldeaktivieren
        Dim Wa As Array = Reg.Lesen(Key, "Wahl").ToString().Split("|"c)
        ' Anf is the last element index before SymbolErstellen draws, so Anf and Aktu bracket the
        ' new elements; Wa needs at least 12 "|"-separated fields.
        Anf = CAD.LetztesElementIndex
        ' The first of Wa(10) and Wa(11) that equals "1" is taken; for example "…|1|0" gives a
        ' block. If neither matches, nothing is drawn.
        Select Case "1"
            Case Wa(10)
                If SymbolErstellen Then
                    Aktu = CAD.LetztesElementIndex
                    CAD.ParameterSet("OSMODE", 513) 'End
                    CAD.ParameterSet("SNAPMODE", 0) 'Snap off
                    ' Mode 0 inserts, mode 1 inserts with the extra True flag, and mode 2 swaps
                    ' via Tauschen2d.
                    Select Case WieErstellen
                        Case 0 : Block.Einfügen2d("", Nothing, Anf, Aktu, Datei, subKey, 0, MasSt)
                        Case 1 : Block.Einfügen2d("", Nothing, Anf, Aktu, Datei, subKey, 0, MasSt, True)
                        Case 2 : Block.Tauschen2d(Nothing, Anf, Aktu, Datei, subKey)
                    End Select
                End If
            Case Wa(11)
                If SymbolErstellen Then 'muss anstatt 'OK' ein mnu_OK_Click stehen
                    Aktu = CAD.LetztesElementIndex
                    ' Mode 1 passes True as the last argument; modes 0 and 2 pass 7 instead.
                    If WieErstellen = 1 Then
                        CAD.addMLeader(0, 3.5, 0, MasSt, False, , Nothing, Anf, Aktu, Datei, subKey, "", -1, -1, True)   'Nächste aendern
                    Else
                        CAD.addMLeader(0, 3.5, 0, MasSt, False, , Nothing, Anf, Aktu, Datei, subKey, "", -1, 7)
                    End If
                End If
        End Select
        ' Restoring runs whether or not anything was drawn, and the form reappears only after CAD
        ' state is reset.
        CAD.AltParameterSetzen
        CAD.BksSetzen
        CAD.StatusAnzeige("", False)
        CAD.ZurückEnde
        Fenster.EinAus(Me, True)
    End Sub  'Befehl
End Class
End Namespace
