Namespace ZendeRo_Win_25
Partial Public Class Ansicht

    ''' <summary>
    ''' Vorgaben und Anzeige der Karten "Ansicht" und "Bruch", aus Ansicht_Load nach dem Füllen der
    ''' Maßstabslisten: AnsichtMaPos (Position 9 ist 1:1), die gewählten Nebenansichten
    ''' AnsichtWahl (Tags der Knöpfe, mit Komma getrennt; 7 und 10 sind Seiten- und Draufsicht
    ''' in europäischer Anordnung), die Blickrichtung AnsichtVon, die amerikanische Anordnung
    ''' AnsichtAnordungA, Richtung BruchWahl und Linienart BruchWahlLinien des Bruchs und seine Maße.
    ''' </summary>
    Private Sub AnsichtUndBruchLaden()
        Reg.Vorgabe(Key, "AnsichtMaPos", 9)
        Reg.Vorgabe(Key, "AnsichtWahl", "7,10")
        Reg.Vorgabe(Key, "AnsichtVon", "AnsichtVonVorne")
        Reg.Vorgabe(Key, "AnsichtAnordungA", False)
        Reg.Vorgabe(Key, "BruchWahl", 1)
        Reg.Vorgabe(Key, "BruchWahlLinien", 1)
        For Each Feld As NumericUpDown In {BruchLinienAbstand, BruchLinienÜberstand, BruchLinienWellenAbstand, BruchLinienWellenHöhe}
            Reg.Vorgabe(Key, Feld.Name, If(Feld Is BruchLinienAbstand, 5, 2))
            Feld.Value = Reg.Lesen(Key, Feld.Name)
        Next
        AnsichtMasstabT.Text = Sp.Mass(0)
        AnsichtMasstab.Items.Clear()
        AnsichtMasstab.Items.AddRange(SchnittMasstab.Items.Cast(Of Object).ToArray)
        AnsichtMasstab.SelectedIndex = CInt(Reg.Lesen(Key, "AnsichtMaPos"))
        For Each Knopf As Button In {AnsichtVonOben, AnsichtVonUnten, AnsichtVonVorne, AnsichtVonHinten, AnsichtVonRechts, AnsichtVonLinks}
            TT.SetToolTip(Knopf, "Grundansicht von " & Knopf.Name.Substring(10).ToLower)
        Next
        AnsichtAnordungA.Checked = CBool(Reg.Lesen(Key, "AnsichtAnordungA"))
        AnsichtAnordungE.Checked = Not AnsichtAnordungA.Checked
        AnsichtWahlSetzen()
        AnsichtVonSetzen()
        BruchWahlSetzen()
        AnsichtWahl.Cursor = Cursors.Hand
        BruchWahl.Cursor = Cursors.Hand
        BruchWahlLinien.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Grundansicht mit _VIEWBASE aus dem ganzen Modell in das aktuelle Layout: gewählt werden die
    ''' Lage der Grundansicht und ein Punkt, dessen größerer Abstand in X oder Y der Abstand der
    ''' Nebenansichten ist. Jede gewählte Nebenansicht liegt in der Richtung ihres Knopfes im
    ''' Raster 4 × 3 um die Mitte (Knopf 6), z. B. Knopf 10 (unten Mitte) einen Abstand unter der
    ''' Grundansicht; in amerikanischer Anordnung (AnsichtAnordungA) gespiegelt, die Draufsicht also
    ''' darüber. _VIEWBASE läuft nur im Modellbereich und wechselt selbst in das Layout.
    ''' </summary>
    Private Function AnsichtZeichnen() As Boolean
        Dim Ort, Nachbar As Object
        Dim Abstand, Faktor As Double
        Dim Ansichten, Layout, Lisp As String
        Dim AnfangIndex As Integer

        If CAD.ImModellbereich(True) Then Return False
        Ort = CAD.GetPoint(Nothing, Sp.An(61))
        If Ort Is Nothing Then Return False
        Nachbar = CAD.GetPoint(Ort, Sp.An(62))
        If Nachbar Is Nothing Then Return False
        Abstand = Math.Max(Math.Abs(Nachbar(0) - Ort(0)), Math.Abs(Nachbar(1) - Ort(1))) * If(CBool(Reg.Lesen(Key, "AnsichtAnordungA")), -1, 1)
        Ansichten = ""
        For Each Knopf As ToolStripButton In AnsichtWahl.Items
            Dim Nr As Integer = CInt(Knopf.Tag) - 1
            If Knopf.Checked Then Ansichten += LispPunkt({Ort(0) + (Nr Mod 4 - 1) * Abstand, Ort(1) + (1 - Nr \ 4) * Abstand})
        Next
        Faktor = MaßstabFaktor("AnsichtMaPos")

        CAD.AltParameterSichern()
        CAD.StatusAnzeige("bitte warten...", True, True)
        CAD.ParameterSet("OSMODE", 0)
        Layout = CAD.ParameterGet("CTAB")
        Lisp = "(defun C:PM_VIEWBASE()(setvar" + Chr(34) + "CTAB" + Chr(34) + Chr(34) + "Model" + Chr(34) + ")(Command" + Chr(34) + "_VIEWBASE" + Chr(34) + Chr(34) + Chr(34) _
            + Chr(34) + Layout + Chr(34) + Chr(34) + "_O" + Chr(34) + Chr(34) + AnsichtVonOption() + Chr(34) + Chr(34) + "_S" + Chr(34) + Chr(34) + Faktor.ToString.Replace(",", ".") + Chr(34) _
            + LispPunkt(Ort) + Ansichten + Chr(34) + Chr(34) + ")(setvar" + Chr(34) + "CTAB" + Chr(34) + Chr(34) + Layout + Chr(34) + ")(princ))"
        AnfangIndex = CAD.LetztesElementIndex()
        CAD.LispCodeStart(Lisp, "PM_VIEWBASE", False, True, False, False)
        NeueAnsichtenGestalten(AnfangIndex, "AnsichtMaPos")
        CAD.AltParameterSetzen()
        Return True
    End Function

    ''' <summary>Option der Blickrichtung für _VIEWBASE zum gespeicherten Knopf AnsichtVon.</summary>
    Private Function AnsichtVonOption() As String
        Select Case Reg.Lesen(Key, "AnsichtVon").ToString
            Case "AnsichtVonOben" : Return "_Top"
            Case "AnsichtVonUnten" : Return "_Bottom"
            Case "AnsichtVonHinten" : Return "_Back"
            Case "AnsichtVonRechts" : Return "_Right"
            Case "AnsichtVonLinks" : Return "_Left"
            Case Else : Return "_Front"
        End Select
    End Function

    ''' <summary>
    ''' Bruch einer Zeichenansicht mit _VIEWBREAK: gewählt werden ein Punkt in der Ansicht und die
    ''' beiden Schnittebenen des Bruchs. BruchWahl 1 legt das Bruchsymbol waagerecht (_H), 2
    ''' senkrecht (_V); BruchWahlLinien 1 bis 4 ist die Linienart gerade, Welle, Zickzack, kleines
    ''' Zickzack. Abstand und Überstand, bei Welle und Zickzack auch Wellenabstand und -höhe, werden
    ''' danach dem neuen Bruchsymbol gegeben (Layouteinheiten). Das Symbol liegt auf Layer 2.
    ''' </summary>
    Private Function BruchZeichnen() As Boolean
        Dim Linien As Integer = CInt(Reg.Lesen(Key, "BruchWahlLinien"))
        Dim Ansicht, P1, P2 As Object
        Dim Lisp As String
        Dim Eigenschaften() As String = {"GapDistance", "Overshoot", "Width", "Height"}
        Dim Felder() As NumericUpDown = {BruchLinienAbstand, BruchLinienÜberstand, BruchLinienWellenAbstand, BruchLinienWellenHöhe}

        If CAD.ImModellbereich(True) Then Return False
        Ansicht = CAD.GetPoint(Nothing, Sp.An(63))
        If Ansicht Is Nothing Then Return False
        P1 = CAD.GetPoint(Nothing, Sp.An(64))
        If P1 Is Nothing Then Return False
        P2 = CAD.GetPoint(P1, Sp.An(65))
        If P2 Is Nothing Then Return False

        CAD.AltParameterSichern()
        CAD.ParameterSet("OSMODE", 0)
        Layer.NummerSeiteErstellenSetzen(2, "NZ", False, True, True)
        Lisp = "(defun C:PM_VIEWBREAK()(Command" + Chr(34) + "_VIEWBREAK" + Chr(34) + LispPunkt(Ansicht) + Chr(34) + "_T" + Chr(34) _
            + Chr(34) + {"_T", "_S", "_Z", "_M"}(Linien - 1) + Chr(34) + Chr(34) + If(CInt(Reg.Lesen(Key, "BruchWahl")) = 2, "_V", "_H") + Chr(34) + LispPunkt(P1) + LispPunkt(P2) + ")"
        For i As Integer = 0 To If(Linien = 1, 1, 3)
            Lisp += "(setpropertyvalue (entlast)" + Chr(34) + Eigenschaften(i) + Chr(34) + " " + CDbl(Felder(i).Value).ToString.Replace(",", ".") + ")"
        Next
        CAD.LispCodeStart(Lisp + "(princ))", "PM_VIEWBREAK", False, True, False, False)
        CAD.AltParameterSetzen()
        Return True
    End Function

    Private Sub AnsichtMasstab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AnsichtMasstab.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "AnsichtMaPos", AnsichtMasstab.SelectedIndex)
    End Sub

    Private Sub AnsichtAnordungA_CheckedChanged(sender As Object, e As EventArgs) Handles AnsichtAnordungA.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "AnsichtAnordungA", AnsichtAnordungA.Checked)
    End Sub

    Private Sub AnsichtWahl_CheckedChanged(sender As Object, e As EventArgs) Handles AnsichtWahl1.CheckedChanged, AnsichtWahl2.CheckedChanged, AnsichtWahl3.CheckedChanged,
            AnsichtWahl5.CheckedChanged, AnsichtWahl7.CheckedChanged, AnsichtWahl8.CheckedChanged, AnsichtWahl9.CheckedChanged, AnsichtWahl10.CheckedChanged, AnsichtWahl11.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "AnsichtWahl", String.Join(",", AnsichtWahl.Items.Cast(Of ToolStripButton).Where(Function(k) k.Checked).Select(Function(k) k.Tag)))
    End Sub

    Private Sub AnsichtWahlSetzen()
        Dim Wahl As String = "," & Reg.Lesen(Key, "AnsichtWahl").ToString & ","
        For Each Knopf As ToolStripButton In AnsichtWahl.Items
            Knopf.Checked = Wahl.Contains("," & Knopf.Tag.ToString & ",")
        Next
    End Sub

    ''' <summary>Vorwahl der Nebenansichten: Standard Seiten- und Draufsicht, nur Draufsicht oder alle.</summary>
    Private Sub Vorwahl_Click(sender As Object, e As EventArgs) Handles VorwahlStandard.Click, VorwahDraufsicht.Click, VorwahlAlle.Click
        Select Case sender.Name
            Case "VorwahlStandard" : Reg.Schreiben(Key, "AnsichtWahl", "7,10")
            Case "VorwahDraufsicht" : Reg.Schreiben(Key, "AnsichtWahl", "10")
            Case "VorwahlAlle" : Reg.Schreiben(Key, "AnsichtWahl", String.Join(",", AnsichtWahl.Items.Cast(Of ToolStripButton).Where(Function(k) k.Enabled).Select(Function(k) k.Tag)))
        End Select
        AnsichtWahlSetzen()
    End Sub

    Private Sub AnsichtVon_Click(sender As Object, e As EventArgs) Handles AnsichtVonOben.Click, AnsichtVonUnten.Click, AnsichtVonVorne.Click, AnsichtVonHinten.Click, AnsichtVonRechts.Click, AnsichtVonLinks.Click
        Reg.Schreiben(Key, "AnsichtVon", sender.Name)
        AnsichtVonSetzen()
    End Sub

    ''' <summary>Die gewählte Blickrichtung bekommt einen Rahmen.</summary>
    Private Sub AnsichtVonSetzen()
        For Each Knopf As Button In {AnsichtVonOben, AnsichtVonUnten, AnsichtVonVorne, AnsichtVonHinten, AnsichtVonRechts, AnsichtVonLinks}
            Knopf.FlatAppearance.BorderSize = If(Knopf.Name = Reg.Lesen(Key, "AnsichtVon").ToString, 2, 0)
        Next
    End Sub

    ''' <summary>
    ''' Zusätzliche Nebenansichten einer vorhandenen Zeichenansicht mit _VIEWPROJ; Ansicht und Lagen
    ''' wählt der Benutzer im Befehl.
    ''' </summary>
    Private Sub AnsichtZusätzlich_Click(sender As Object, e As EventArgs) Handles AnsichtZusätzlich.Click
        If CAD.ObjektSuchen(True) = 2 Then
            Fenster.EinAus(Me, False, True)
            CAD.LispCodeStart("(defun C:PM_VIEWPROJ()(Command" + Chr(34) + "_VIEWPROJ" + Chr(34) + ")(princ))", "PM_VIEWPROJ", False, True, False, False)
            Fenster.EinAus(Me, True, True)
        End If
    End Sub

    Private Sub BruchWahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles BruchWahl.MouseDoubleClick, BruchWahlLinien.MouseDoubleClick
        Ok()
    End Sub

    ''' <summary>Ein Knopf der Leiste BruchWahl oder BruchWahlLinien speichert seinen Tag unter dem Namen der Leiste.</summary>
    Private Sub BruchWahl_Click(sender As Object, e As EventArgs) Handles BruchWahl1.Click, BruchWahl2.Click, BruchWahlLinien1.Click, BruchWahlLinien2.Click, BruchWahlLinien3.Click, BruchWahlLinien4.Click
        Reg.Schreiben(Key, sender.Owner.Name, CInt(sender.Tag))
        BruchWahlSetzen()
    End Sub

    ''' <summary>Wellenabstand und -höhe gelten nur für Welle und Zickzack (BruchWahlLinien 2 bis 4).</summary>
    Private Sub BruchWahlSetzen()
        For Each Leiste As ToolStrip In {BruchWahl, BruchWahlLinien}
            For Each Knopf As ToolStripButton In Leiste.Items
                Knopf.Checked = Knopf.Tag.ToString = Reg.Lesen(Key, Leiste.Name).ToString
            Next
        Next
        For Each Feld As Control In TabBruch.Controls
            Feld.Visible = True
            If Feld.Name.StartsWith("BruchLinienWellen") Then Feld.Enabled = CInt(Reg.Lesen(Key, "BruchWahlLinien")) > 1
        Next
    End Sub

    Private Sub BruchLinien_ValueChanged(sender As Object, e As EventArgs) Handles BruchLinienAbstand.ValueChanged, BruchLinienÜberstand.ValueChanged, BruchLinienWellenAbstand.ValueChanged, BruchLinienWellenHöhe.ValueChanged
        If aktuall Then Reg.Schreiben(Key, sender.Name, sender.Value)
    End Sub

    ''' <summary>Der Messknopf "…M" misst in BricsCAD den Wert seines Feldes (Name ohne "M").</summary>
    Private Sub BruchLinienMessen_Click(sender As Object, e As EventArgs) Handles BruchLinienAbstandM.Click, BruchLinienÜberstandM.Click, BruchLinienWellenAbstandM.Click, BruchLinienWellenHöheM.Click
        If aktuall Then CAD.Eingabe_Messen(Me, TabBruch.Controls(sender.Name.ToString.TrimEnd("M"c)))
    End Sub

End Class
End Namespace
