' Lets the user pick a 2D part in the CAD drawing and places a position multileader for it,
' filling the form's fields from whatever part data the picked entity carries. PosEinfügen2D saves
' the UCS and system variables and hides the form, then loops over picks. For each pick it tries
' up to four data readers in turn, each only while PNS.Fehler is still set, copies the result into
' the edit controls, builds the position text and inserts the leader. The shared PNS record
' carries the data from the readers to the controls and onto the new leader. Settings and the form
' are restored after the loop and in the exception handler.
Imports BricscadDb


Namespace ZendeRo_Win_25
Partial Public Class Pos
    Inherits System.Windows.Forms.Form


#Region "Positionen einfügen"

    ''' <summary>
    ''' With wiederholen False one part is processed; with True, picks repeat until the user selects
    ''' nothing. aktuall stays False for the whole run, so the Aktuallisieren calls happen while it
    ''' is False. It is set True again at the end on both the normal and the error path.
    ''' </summary>
    Private Sub PosEinfügen2D(wiederholen As Boolean)
        Dim dr As Boolean = True
        aktuall = False

        ' SC is taken from the scale menu once per call and is passed to addMLeaderPos for every
        ' leader inserted in the loop.
        SC = Fu.MassStab(mnuTMassStab)

        Try
            ' If Start returns False, nothing is saved, shown or inserted; only aktuall is reset
            ' at the end.
            If CAD.Start(True, True, Nothing) Then
                ' ZurückAnfang, BksSichernWsetzen and AltParameterSichern are paired with
                ' ZurückEnde, BksSetzen and AltParameterSetzen. Those are called after the loop
                ' and in the Catch, so both exits undo what is set up here.
                CAD.ZurückAnfang()
                CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                CAD.ParameterSet("MTEXTED", "")
                CAD.ParameterSet("PERSPECTIVE", 0)
                Dim erster As Boolean = True

                Dim I As Short
                Dim Objekt As Object
                Dim Punkt As Object
                Dim Text
                ' The form stays hidden while the user picks in the drawing and is shown again on
                ' both exit paths.
                Fenster.EinAus(Me, False, True)

                With PNS
                    ' erster forces one pass even when wiederholen is False.
                    Do While wiederholen Or erster
                        EingabeLöschen()

                        erster = False
                        ' Setting Fehler here lets the first reader run; each later reader runs
                        ' only while it is still True.
                        PNS.Fehler = True
                        ' Switches the UCS to the view and sets snap and object snap for the pick;
                        ' both are changed again just before the leader is inserted.
                        CAD.CommandSend("(command""_UCS"" ""_V"")(setvar""SNAPMODE""0)(setvar""OSMODE""512)", True, False)  'View

                        ' As used below, Objekt(0) is the picked entity and Objekt(1) the picked
                        ' point.
                        Objekt = CAD.GetSubEntity("Wähle eine 2D Position: ", "")
                        ' An empty pick ends the loop even in repeat mode, because wiederholen is
                        ' cleared.
                        If Objekt Is Nothing Then
                            wiederholen = False
                            PNS.Objekt = Nothing

                            CAD.Prompt("Nichts gewählt", False, False)
                            CAD.BefehlAbbruch(True)
                        Else

                            ' The picked point is converted with the coordinate-system codes 0 and
                            ' 2; the result becomes the leader's anchor point.
                            Punkt = CAD.Trans(Objekt(1), 0, 2, True)

                            If PNS.Fehler Then
                                '---------------  N-ars PnFormat  ------------------------------

                                Text = CAD.ASK_TeileNrLesen(Objekt(0))
                                If Not Text Is Nothing Then
                                    ' PNS is replaced by the record found in the reference list,
                                    ' so that record's own Fehler flag decides whether the later
                                    ' readers still run. TeileMaß is later appended to the drawing
                                    ' number.
                                    PNS = Listen.RefListeProgrammSuchen(Text(0), False)
                                    If Text(1) <> "" Then PNS.TeileMaß = Text(1)


                                    PNS.PosArt = 0
                                    Aktuallisieren(False)

                                Else
                                    CAD.Prompt("- Keine 2D-Daten am gewählten Teil gefunden -", True, False)
                                    CAD.BefehlAbbruch(False)
                                    ' A part without this data leaves PNS.Fehler set, so the later
                                    ' sources are still tried.
                                End If

                                '---------------   Ask Format    ------------------------------

                            End If

                            If PNS.Fehler Then
                                ' The returned array is read at indices 0 to 7: drawing number,
                                ' two designations, three values folded into Bemerkung, material
                                ' and weight.
                                Text = CAD.ASK_ZeichNrLesen(Objekt(0))
                                If Not Text Is Nothing Then
                                    PNS.ZeichnungNr = Text(0)
                                    PNS.Bezeichnung1 = Text(1)
                                    PNS.Bezeichnung2 = Text(2)
                                    PNS.Bemerkung = "Wärmebehandlung: " & Text(3) & " Oberflächenbehandlung: " & Text(4) & " Maßstab: " & Text(5)
                                    PNS.Material = Text(6)

                                    ' "kg" must be tested before "g" because "kg" also contains
                                    ' "g". For example, "2,5kg" gives Gewicht from "2,5" with unit
                                    ' kg, and "300g" gives 300 with unit g. Text with none of the
                                    ' units leaves the PNS weight unchanged and clears the two
                                    ' controls instead.
                                    If InStr(Text(7), "kg") > 0 Then
                                        PNS.Gewicht = Fu.StringInDouble(Text(7).ToString.Replace("kg", "").ToString())
                                        PNS.GewichtsEinheit = "kg"
                                    ElseIf InStr(Text(7), "g") > 0 Then
                                        PNS.Gewicht = Fu.StringInDouble(Text(7).ToString.Replace("g", "").ToString())
                                        PNS.GewichtsEinheit = "g"
                                    ElseIf InStr(Text(7), "t") > 0 Then
                                        PNS.Gewicht = Fu.StringInDouble(Text(7).ToString.Replace("t", "").ToString())
                                        PNS.GewichtsEinheit = "t"
                                    Else
                                        E_Gewicht.Value = 0
                                        E_GewichtsEinheit.Text = ""
                                    End If

                                    PNS.Fehler = False
                                End If
                            End If

                            If PNS.Fehler Then
                                ' Text is treated as a "|"-separated string: field 1 is the
                                ' designation, field 2 the drawing number, and from field 4 on
                                ' come name/value pairs. For example,
                                ' "x|Welle|Z-100|y|L|12_5|D|40" gives Bemerkung "L=12,5 / D=40",
                                ' with no separator after the last pair.
                                If Text <> "" Then
                                    Text = Text.split("|")
                                    PNS.ZeichnungNr = Text(2)
                                    PNS.Bezeichnung1 = Text(1)
                                    PNS.Bemerkung = ""

                                    For I = 4 To Text.length - 1 Step 2
                                        PNS.Bemerkung &= Text(I) & "="
                                        If I = Text.length - 2 Then
                                            PNS.Bemerkung &= Text(I + 1).ToString.Replace("_", ",")
                                        Else
                                            PNS.Bemerkung &= Text(I + 1).ToString.Replace("_", ",") & " / "
                                        End If
                                    Next

                                    PNS.Fehler = False
                                End If
                            End If

                            If PNS.Fehler Then
                                Text = CAD.ASK_ZahnradInfoLesen(Objekt(0))
                                ' Bemerkung is overwritten with the module value before fehler is
                                ' checked, so it changes even when the gear data cannot be read.
                                PNS.Bemerkung = "m: " & Text.m.ToString

                                If Text.fehler = False Then

                                    ' Hauptkennung extrahieren
                                    PNS.ZeichnungNr = Text.Kennung
                                    ' Kennzeichenvergabe
                                    Dim isz As Boolean = True
                                    ' Select Case on True takes the first case that is True, so
                                    ' longer prefixes must come before shorter ones. "ZANN7" also
                                    ' starts with "ZAN" and "ZA" but gets Sp.ZA(22), and "ZSR" is
                                    ' tested before "ZS". If no prefix matches, Bezeichnung1 stays
                                    ' as it was, Bemerkung holds only the module, and Fehler is
                                    ' still cleared.
                                    Select Case isz
                                        Case Text.Kennung.ToString.StartsWith("ZANN")
                                            PNS.Bezeichnung1 = Sp.ZA(22)   ' Zahnrad-Bez1
                                            PNS.Bemerkung &= Chr(32) & "\ z: " & Text.z & " \ B: " & Text.DBH & " \ Bo: " & Text.BoAdLg &
                                                       " \ NL1: " & Text.nl1 & " \ ND1: " & Text.nd1 & " \ NL2: " & Text.nl2 & " \ ND2: " & Text.nd2
                                        Case Text.Kennung.ToString.StartsWith("ZAN")
                                            PNS.Bezeichnung1 = Sp.ZA(21)   ' Zahnrad-Bez1
                                            PNS.Bemerkung &= Chr(32) & "\ z: " & Text.z & " \ B: " & Text.DBH & " \ Bo: " & Text.BoAdLg &
                                                       " \ NL1: " & Text.nl1 & " \ ND1: " & Text.nd1
                                        Case Text.Kennung.ToString.StartsWith("ZA")
                                            PNS.Bezeichnung1 = Sp.ZA(20)   ' Zahnrad-Bez1
                                            PNS.Bemerkung &= Chr(32) & "\ z: " & Text.z & " \ B: " & Text.DBH & " \ Bo: " & Text.BoAdLg
                                        Case Text.Kennung.ToString.StartsWith("ZI")
                                            PNS.Bezeichnung1 = Sp.ZA(23)   ' Zahnrad-Bez1
                                            ' DBH and BoAdLg are given different labels depending
                                            ' on the gear kind, so their meaning follows the
                                            ' prefix.
                                            PNS.Bemerkung &= Chr(32) & "\ z: " & Text.z & " \ B: " & Text.BoAdLg & " \ D: " & Text.DBH
                                        Case Text.Kennung.ToString.StartsWith("ZSR")
                                            PNS.Bezeichnung1 = Sp.ZA(25)   ' Zahnrad-Bez1
                                            PNS.Bemerkung &= Chr(32) & "\ z: " & Text.z & " \ D: " & Text.BoAdLg & " \ LG: " & Text.DBH
                                        Case Text.Kennung.ToString.StartsWith("ZS")
                                            PNS.Bezeichnung1 = Sp.ZA(24)   ' Zahnrad-Bez1
                                            PNS.Bemerkung &= Chr(32) & "\ z: " & Text.z & " \ BxH: " & Text.BoAdLg & " \ LG: " & Text.DBH
                                    End Select


                                    PNS.Fehler = False
                                End If
                            End If


                            If PNS.Fehler = False Then
                                ' TeileMaß, set only by the first reader, is appended after a
                                ' space to the displayed drawing number.
                                If PNS.TeileMaß = "" Then
                                    E_ZeichnungNr.Text = PNS.ZeichnungNr
                                Else
                                    E_ZeichnungNr.Text = PNS.ZeichnungNr & " " & PNS.TeileMaß
                                End If

                                E_Bezeichnung1.Text = PNS.Bezeichnung1
                                E_Bezeichnung2.Text = PNS.Bezeichnung2
                                E_Stückzahl.Value = PNS.Stückzahl

                                E_Länge.Value = PNS.Länge
                                E_Breite.Value = PNS.Breite
                                E_Höhe.Value = PNS.Höhe
                                E_LängenEinheit.Text = PNS.LängenEinheit

                                E_Gewicht.Value = PNS.Gewicht
                                E_GewichtsEinheit.Text = PNS.GewichtsEinheit

                                E_Gewicht.Value = PNS.Gewicht
                                E_GewichtsEinheit.Text = PNS.GewichtsEinheit

                                E_Preis.Value = PNS.Preis
                                E_PreisEinheit.Text = PNS.PreisEinheit

                                ' A Volumen of -1 is shown as 0 in the control.
                                If PNS.Volumen = -1 Then E_Volumen.Value = 0 Else E_Volumen.Value = PNS.Volumen
                                E_VolumenEinheit.Text = PNS.VolumenEinheit


                                E_Bemerkung.Text = PNS.Bemerkung
                                E_Material.Text = PNS.Material

                                '-----------------------

                                PNS.Texthöhe = Fu.StringInDouble(Reg.Lesen("O_PE", "Texthöhe"))
                                PNS.WahlPositionsText = ""
                                ' Builds one flag per row 0 to 16 from PosHinzu. dr is True, so
                                ' Case dr matches the rows where it is set. The result looks like
                                ' "1|0|…|1", and the trailing separator is removed afterwards.
                                For I = 0 To 16
                                    Select Case Definitionen.PosDatenSteuerung.Zeile(I).PosHinzu
                                        Case False
                                            PNS.WahlPositionsText &= "0|"
                                        Case dr
                                            PNS.WahlPositionsText &= "1|"
                                    End Select
                                Next I

                                PNS.WahlPositionsText = PNS.WahlPositionsText.TrimEnd(CChar("|"))


                                ' CShort and CBool raise an exception on registry text they cannot
                                ' convert; the Catch then restores the settings and reports the
                                ' message.
                                PNS.TextPosition = CShort(Reg.Lesen("O_PE", "TextPosition"))
                                PNS.Symbol = CShort(Reg.Lesen("O_PE", "Symbol"))
                                PNS.Trennzeichen = Reg.Lesen("O_PE", "Trennzeichen")
                                PNS.Umranden = CBool(Reg.Lesen("O_PE", "Umranden"))
                                PNS.FarbeAnpassen = CBool(Reg.Lesen("O_PE", "FarbeAnpassen"))


                                ' With PosAuto on, the position number comes from the counter
                                ' E_1a. The counter is then incremented and written back as PosAk,
                                ' so the next insertion continues from it.
                                If CBool(Reg.Lesen(Key, "PosAuto")) Then
                                    E_Positionsnummer.Text = E_1a.Text
                                    E_1a.Value += 1
                                    Reg.Schreiben(Key, "PosAk", E_1a.Value)
                                End If

                                PNS.Positionsnummer = E_Positionsnummer.Text

                                Layer.NummerSeiteErstellenSetzen(6, "PN", False, False, True)


                                ' Object snap is switched off and snap on for placing the leader.
                                CAD.ParameterSet("OSMODE", 0)
                                CAD.ParameterSet("SNAPMODE", 1)

                                ' The display text is built from the control values rather than
                                ' from PNS, so the leader shows exactly what the form shows.
                                E_PosAnzeige.Text = Fu.PositionsTextErstellen(E_Positionsnummer.Text, E_ZeichnungNr.Text, E_Bezeichnung1.Text, E_Bezeichnung2.Text, E_Stückzahl.Text,
                                                                              E_Länge.Value, E_Breite.Value, E_Höhe.Value, E_LängenEinheit.Text,
                                                                            E_Gewicht.Value, E_GewichtsEinheit.Text,
                                                                            E_Preis.Value, E_PreisEinheit.Text, E_Bemerkung.Text, E_Volumen.Value, E_VolumenEinheit.Text, E_Material.Text, PNS.Trennzeichen)

                                ' TextPosition is passed for two parameters, and the menu scale SC
                                ' sizes the leader.
                                PNS.Objekt = CAD.addMLeaderPos(Punkt, E_PosAnzeige.Text, PNS.Texthöhe, PNS.Umranden, PNS.TextPosition, PNS.TextPosition, PNS.Texthöhe, PNS.Symbol, SC)
                                ' The PNS data is written onto the new leader object, after it
                                ' exists.
                                CAD.ASK_PosNrSchreiben(PNS.Objekt, PNS)

                                If PNS.FarbeAnpassen Then Layer.PassendeFarbeZurTextHöhe(PNS.Texthöhe, PNS.Objekt)

                                PNS.Objekt.Highlight(True)

                                Aktuallisieren(False)
                            End If
                        End If

                    Loop
                End With

                ' Restores the UCS and saved parameters set up before the loop.
                CAD.BksSetzen()
                CAD.AltParameterSetzen()
                CAD.Prompt("", False, True)
                CAD.StatusAnzeige("", False, True)

                CAD.ZurückEnde()
                Fenster.EinAus(Me, True, True)
                E_Positionsnummer.Focus()
            End If

        Catch ex As System.Exception
            ' Performs the same cleanup as the normal path before showing the exception message,
            ' so the drawing settings and form are restored even when a reader or an insertion
            ' fails.
            CAD.Prompt("", False, True)
            CAD.BksSetzen()
            CAD.AltParameterSetzen()
            CAD.StatusAnzeige("", False, True)

            CAD.ZurückEnde()
            Fenster.EinAus(Me, True, True)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Aktuallisieren(False)
            E_Positionsnummer.Focus()

        End Try

        aktuall = True

    End Sub

#End Region

End Class
End Namespace
