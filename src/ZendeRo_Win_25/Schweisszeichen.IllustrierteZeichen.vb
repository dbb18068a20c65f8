Namespace ZendeRo_Win_25
Partial Friend Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zeichnet das Schweißzeichen der gewählten Karte ("Wahl"): 0 Schweißzeichen mit Bezugslinie
    ''' (Wahl_A1_Zeichnen), 1 Ringsum-Schweißzeichen (Wahl_A2_Zeichnen). WieErstellen geht an die
    ''' Zeichenroutine (1 = mehrfach). Rahmen wie OFZ.OK: CAD starten, Fenster ausblenden, BKS und
    ''' Systemvariablen sichern und danach wiederherstellen.
    ''' </summary>
    Private Sub WahlStart(WieErstellen As Short)
        If Not CAD.Start(False) Then Exit Sub
        Fenster.EinAus(Me, False)
        CAD.ZurückAnfang()

        CAD.StatusAnzeige(Sp.Schw(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.TextStyle_PM()
        Layer.NummerSeiteErstellenSetzen(6, "SY", False, True, True)

        Select Case CShort(Reg.Lesen(Key, "Wahl"))
            Case 0 : Wahl_A1_Zeichnen(WieErstellen)
            Case 1 : Wahl_A2_Zeichnen(WieErstellen)
        End Select

        CAD.StatusAnzeige("", False, True)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True)
    End Sub

    ''' <summary>
    ''' Karte 3 (Seitenansicht illustriert): Vorgaben, Liste der Nahtdicken a in L8, Schenkel s in
    ''' Eingabe_5 und das gespeicherte Zeichen ("WahlF" = Tag der Schaltfläche in W3) markieren.
    ''' </summary>
    Private Sub SeitenansichtIlustriertZeichenLaden()
        Dim Merk_Aktuell As Boolean = aktuall

        Reg.Vorgabe(Key, "WahlF", 0)
        Reg.Vorgabe(Key, "L8", "3")
        Reg.Vorgabe(Key, "EIN_5", Eingabe_5.Value)

        aktuall = False
        ListeTextEinlesen("1|1,5|2|2,5|3|3,5|4|5|6|7|8|9|10", L8)
        L8.Text = Reg.Lesen(Key, "L8")
        Eingabe_5.Value = Reg.Lesen(Key, "EIN_5")
        For Each Zeichen As ToolStripItem In W3.Items
            If TypeOf Zeichen Is ToolStripButton Then
                CType(Zeichen, ToolStripButton).Checked = (CStr(Zeichen.Tag) = CStr(Reg.Lesen(Key, "WahlF")))
            End If
        Next
        aktuall = Merk_Aktuell
    End Sub

    ''' <summary>
    ''' Karte 4 (Draufsicht illustriert): Vorgaben, Nahtdicke a in L9, Anzahl n, Länge l, Abstand e,
    ''' r und lg aus dem Register, das gespeicherte Zeichen ("WahlG" = Tag der Schaltfläche in W4)
    ''' markieren. AnzeigeText zeigt die Bemaßung der unterbrochenen Naht, z. B. "3 10x10(500)".
    ''' </summary>
    Private Sub DraufsichtIlustriertZeichenLaden()
        Dim Merk_Aktuell As Boolean = aktuall

        Reg.Vorgabe(Key, "WahlG", 0)
        Reg.Vorgabe(Key, "L9", "3")
        Reg.Vorgabe(Key, "EIN_6", Eingabe_6.Value)
        Reg.Vorgabe(Key, "EIN_7", Eingabe_7.Value)
        Reg.Vorgabe(Key, "EIN_8", Eingabe_8.Value)
        Reg.Vorgabe(Key, "EIN_9", Eingabe_9.Value)
        Reg.Vorgabe(Key, "EIN_10", Eingabe_10.Value)

        aktuall = False
        ListeTextEinlesen("1|1,5|2|2,5|3|3,5|4|5|6|7|8|9|10", L9)
        L9.Text = Reg.Lesen(Key, "L9")
        Eingabe_6.Value = Reg.Lesen(Key, "EIN_6")
        Eingabe_7.Value = Reg.Lesen(Key, "EIN_7")
        Eingabe_8.Value = Reg.Lesen(Key, "EIN_8")
        Eingabe_9.Value = Reg.Lesen(Key, "EIN_9")
        Eingabe_10.Value = Reg.Lesen(Key, "EIN_10")
        For Each Zeichen As ToolStripItem In W4.Items
            If TypeOf Zeichen Is ToolStripButton Then
                CType(Zeichen, ToolStripButton).Checked = (CStr(Zeichen.Tag) = CStr(Reg.Lesen(Key, "WahlG")))
            End If
        Next
        AnzeigeText.Text = L9.Text & " " & NachkommaNulLentf(Eingabe_6.Value, 2) & "x" & NachkommaNulLentf(Eingabe_7.Value, 2) & "(" & NachkommaNulLentf(Eingabe_8.Value, 2) & ")"
        aktuall = Merk_Aktuell
    End Sub

    ''' <summary>
    ''' Rundet Wert auf Stellen Nachkommastellen und entfernt Nullen am Ende samt einem dann leeren
    ''' Dezimaltrennzeichen: 10,00 gibt "10", 2,50 gibt "2,5", 1,255 mit 2 Stellen gibt "1,26".
    ''' </summary>
    Private Function NachkommaNulLentf(Wert As Decimal, Stellen As Short) As String
        Dim Text As String = Math.Round(Wert, Stellen, MidpointRounding.AwayFromZero).ToString("F" & Stellen.ToString)
        If Stellen > 0 Then
            Text = Text.TrimEnd("0"c).TrimEnd(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.ToCharArray)
        End If
        Return Text
    End Function

End Class
End Namespace
