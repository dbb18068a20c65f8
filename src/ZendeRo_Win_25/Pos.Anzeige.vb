' Shows one position record (numbers, descriptions, quantity, dimensions, weight, price, volume,
' material, remark, with units) in a form and writes edits back to the drawing object held in
' PNS.Objekt. Aktuallisieren lays out the rows that PosDatenSteuerung marks visible, sizes the
' form to fit them and enables controls according to the registry value "Wahl". Any edit raises
' DatenVonAnzeigeInPosNr, which copies the fields into PNS, has CAD write them to the object and
' rebuilds the display text on both form and object. The shared flag aktuall gates that handler,
' and Aktuallisieren clears it while it works and restores it afterwards. EingabeLöschen empties
' the inputs and detaches the object.
Namespace ZendeRo_Win_25
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its height, together with mnuTS's, is part of the form height that Aktuallisieren computes
    ''' when a row layout is requested.
    ''' </summary>
    Public WithEvents Wahl As ToolStrip
    Public WithEvents mnuTS As ToolStrip
    ''' <summary>
    ''' Enabled from I(1) in Aktuallisieren; mnuTsOk2 follows I(2).
    ''' </summary>
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton

    ''' <summary>
    ''' Resets every input and the summary text, clears the part number and size in PNS, regenerates
    ''' the CAD view, then drops the object reference.
    ''' </summary>
    Private Sub EingabeLöschen()
        E_Positionsnummer.Text = ""
        E_ZeichnungNr.Text = ""
        E_Bezeichnung1.Text = ""
        E_Bezeichnung2.Text = ""
        E_Stückzahl.Value = 0
        E_Länge.Value = 0
        E_Breite.Value = 0
        E_Höhe.Value = 0
        E_LängenEinheit.Text = ""
        E_aLängenEinheit.Text = ""
        E_bLängenEinheit.Text = ""
        E_Gewicht.Value = 0
        E_GewichtsEinheit.Text = ""
        E_Preis.Value = 0
        E_PreisEinheit.Text = ""
        E_Bemerkung.Text = ""
        E_Volumen.Value = 0
        E_VolumenEinheit.Text = ""
        E_Material.Text = ""
        E_PosAnzeige.Text = ""

        ' Only these two PNS fields are reset here; the other PNS fields keep their values until
        ' VonAnzeigeInPNSschreiben next runs.
        With PNS
            .TeileNr = ""
            .TeileMaß = ""
        End With
        CAD.Regen()
        ' The object is cleared after the controls, so the change events raised by the resets
        ' above still find it set and will write to it if aktuall is True at that moment.
        PNS.Objekt = Nothing
    End Sub


    ''' <summary>
    ''' With True, the row layout, labels, form height and tooltips are rebuilt first; with either
    ''' argument, controls are then enabled according to the "Wahl" mode.
    ''' </summary>
    Public Sub Aktuallisieren(Optional ByVal AnzeigeHöheZeilenEin As Boolean = False)
        Dim I As Boolean()
        Dim J As Short
        Dim K As Boolean

        ' Runs before the Select below reads "Wahl" from the same key.
        Reg.Vorgabe(Key, "Wahl", 1)

        ' While aktuall is False the change handler does nothing; the old value is put back at the
        ' end, so the flag is the same after the call as before.
        K = aktuall
        aktuall = False

        If AnzeigeHöheZeilenEin Then
            Fu.LiWahlLesen()
            ' The height starts at 40 plus the toolbar; e.g. a 25 px toolbar, visible rows P0 and
            ' P1 of 30 px each and a 25 px mnuTS give 40+25+30+30+25 = 150.
            J = 40
            J += Wahl.Height
            With PosDatenSteuerung
                ' Row n shows panel Pn and adds its height; its label uses the configured alias,
                ' or PosListe(n) when the alias is empty. Row 0 only toggles P0 and sets no label.
                If .Zeile(0).Sichtbar Then
                    J += P0.Height
                    P0.Visible = True
                Else
                    P0.Visible = False
                End If
                If .Zeile(1).Sichtbar Then
                    J += P1.Height
                    P1.Visible = True
                    If .Zeile(1).NamenAlias = "" Then
                        ET_Positionsnummer.Text = PosListe(1)
                    Else
                        ET_Positionsnummer.Text = .Zeile(1).NamenAlias
                    End If
                Else
                    P1.Visible = False
                End If
                If .Zeile(2).Sichtbar Then
                    J += P2.Height
                    P2.Visible = True
                    If .Zeile(2).NamenAlias = "" Then
                        ET_ZeichnungNr.Text = PosListe(2)
                    Else
                        ET_ZeichnungNr.Text = .Zeile(2).NamenAlias
                    End If
                Else
                    P2.Visible = False
                End If
                If .Zeile(3).Sichtbar Then
                    J += P3.Height
                    P3.Visible = True
                    If .Zeile(3).NamenAlias = "" Then
                        ET_Bezeichnung1.Text = PosListe(3)
                    Else
                        ET_Bezeichnung1.Text = .Zeile(3).NamenAlias
                    End If
                Else
                    P3.Visible = False
                End If
                If .Zeile(4).Sichtbar Then
                    J += P4.Height
                    P4.Visible = True
                    If .Zeile(4).NamenAlias = "" Then
                        ET_Bezeichnung2.Text = PosListe(4)
                    Else
                        ET_Bezeichnung2.Text = .Zeile(4).NamenAlias
                    End If
                Else
                    P4.Visible = False
                End If
                If .Zeile(5).Sichtbar Then
                    J += P5.Height
                    P5.Visible = True
                    If .Zeile(5).NamenAlias = "" Then
                        ET_Stückzahl.Text = PosListe(5)
                    Else
                        ET_Stückzahl.Text = .Zeile(5).NamenAlias
                    End If
                Else
                    P5.Visible = False
                End If
                If .Zeile(6).Sichtbar Then
                    J += P6.Height
                    P6.Visible = True
                    If .Zeile(6).NamenAlias = "" Then
                        ET_Länge.Text = PosListe(6)
                    Else
                        ET_Länge.Text = .Zeile(6).NamenAlias
                    End If
                Else
                    P6.Visible = False
                End If
                If .Zeile(7).Sichtbar Then
                    J += P7.Height
                    P7.Visible = True
                    If .Zeile(7).NamenAlias = "" Then
                        ET_Breite.Text = PosListe(7)
                    Else
                        ET_Breite.Text = .Zeile(7).NamenAlias
                    End If
                Else
                    P7.Visible = False
                End If
                If .Zeile(8).Sichtbar Then
                    J += P8.Height
                    P8.Visible = True
                    If .Zeile(8).NamenAlias = "" Then
                        ET_Höhe.Text = PosListe(8)
                    Else
                        ET_Höhe.Text = .Zeile(8).NamenAlias
                    End If
                Else
                    P8.Visible = False
                End If
                ' Row 9 has no panel of its own: it only shows or hides the three length-unit
                ' boxes and adds nothing to the height. Rows 11, 13 and 15 do the same for their
                ' unit boxes.
                E_LängenEinheit.Visible = .Zeile(9).Sichtbar
                E_aLängenEinheit.Visible = E_LängenEinheit.Visible
                E_bLängenEinheit.Visible = E_LängenEinheit.Visible

                If .Zeile(10).Sichtbar Then
                    J += P10.Height
                    P10.Visible = True
                    If .Zeile(10).NamenAlias = "" Then
                        ET_Gewicht.Text = PosListe(10)
                    Else
                        ET_Gewicht.Text = .Zeile(10).NamenAlias
                    End If
                Else
                    P10.Visible = False
                End If
                E_GewichtsEinheit.Visible = .Zeile(11).Sichtbar
                If .Zeile(12).Sichtbar Then
                    J += P12.Height
                    P12.Visible = True
                    If .Zeile(12).NamenAlias = "" Then
                        ET_Preis.Text = PosListe(12)
                    Else
                        ET_Preis.Text = .Zeile(12).NamenAlias
                    End If
                Else
                    P12.Visible = False
                End If
                E_PreisEinheit.Visible = .Zeile(13).Sichtbar
                If .Zeile(14).Sichtbar Then
                    J += P14.Height
                    P14.Visible = True
                    If .Zeile(14).NamenAlias = "" Then
                        ET_Volumen.Text = PosListe(14)
                    Else
                        ET_Volumen.Text = .Zeile(14).NamenAlias
                    End If
                Else
                    P14.Visible = False
                End If
                E_VolumenEinheit.Visible = .Zeile(15).Sichtbar

                ' Rows 16 and 17 are not read here, and row 19 drives panel P16.
                If .Zeile(18).Sichtbar Then
                    J += P18.Height
                    P18.Visible = True
                    If .Zeile(18).NamenAlias = "" Then
                        ET_Material.Text = PosListe(18)
                    Else
                        ET_Material.Text = .Zeile(18).NamenAlias
                    End If
                Else
                    P18.Visible = False
                End If
                If .Zeile(19).Sichtbar Then
                    J += P16.Height
                    P16.Visible = True
                    If .Zeile(19).NamenAlias = "" Then
                        ET_Bemerkung.Text = PosListe(19)
                    Else
                        ET_Bemerkung.Text = .Zeile(19).NamenAlias
                    End If
                Else
                    P16.Visible = False
                End If

                J += mnuTS.Height
                ' Minimum and maximum are stored with the same value, which fixes the height to
                ' the computed layout.
                Reg.Schreiben(Key, "Hmin", J)
                Reg.Schreiben(Key, "Hmax", J)
                Me.Height = J

                ' Tooltips are set only for the unit boxes, using the same alias-or-PosListe rule
                ' as the row labels.
                If Reg.Lesen("O_EI", "mTT") Then
                    If PosDatenSteuerung.Zeile(9).NamenAlias = "" Then
                        TT.SetToolTip(E_LängenEinheit, PosListe(9))
                        TT.SetToolTip(E_aLängenEinheit, PosListe(9))
                        TT.SetToolTip(E_bLängenEinheit, PosListe(9))
                    Else
                        TT.SetToolTip(E_LängenEinheit, PosDatenSteuerung.Zeile(9).NamenAlias)
                        TT.SetToolTip(E_aLängenEinheit, PosDatenSteuerung.Zeile(9).NamenAlias)
                        TT.SetToolTip(E_bLängenEinheit, PosDatenSteuerung.Zeile(9).NamenAlias)
                    End If
                    If PosDatenSteuerung.Zeile(11).NamenAlias = "" Then
                        TT.SetToolTip(E_GewichtsEinheit, PosListe(11))
                    Else
                        TT.SetToolTip(E_GewichtsEinheit, PosDatenSteuerung.Zeile(11).NamenAlias)
                    End If
                    If PosDatenSteuerung.Zeile(13).NamenAlias = "" Then
                        TT.SetToolTip(E_PreisEinheit, PosListe(13))
                    Else
                        TT.SetToolTip(E_PreisEinheit, PosDatenSteuerung.Zeile(13).NamenAlias)
                    End If
                    If PosDatenSteuerung.Zeile(15).NamenAlias = "" Then
                        TT.SetToolTip(E_VolumenEinheit, PosListe(15))
                    Else
                        TT.SetToolTip(E_VolumenEinheit, PosDatenSteuerung.Zeile(15).NamenAlias)
                    End If
                End If
            End With
        End If
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                If AnzeigeHöheZeilenEin Then
                    ' In mode 1 a layout rebuild hides the summary and disables the rows but keeps
                    ' all three menu items enabled.
                    I = {False, True, True, True}
                Else
                    I = {True, True, True, True}
                End If
                ' Only mode 1 reloads the separator that DatenVonAnzeigeInPosNr passes to
                ' PositionsTextErstellen.
                PNS.Trennzeichen = Reg.Lesen("O_PE", "Trennzeichen")
            Case 2
                I = {False, True, False, False}
            Case 3
                I = {False, False, False, False}
        End Select

        ' P0 is not in this list, so its enabled state is never changed here.
        E_PosAnzeige.Visible = I(0)
        P1.Enabled = I(0)
        P2.Enabled = I(0)
        P3.Enabled = I(0)
        P4.Enabled = I(0)
        P5.Enabled = I(0)
        P6.Enabled = I(0)
        P7.Enabled = I(0)
        P8.Enabled = I(0)
        P10.Enabled = I(0)
        P12.Enabled = I(0)
        P16.Enabled = I(0)
        P14.Enabled = I(0)
        P18.Enabled = I(0)

        mnuTsOK1.Enabled = I(1)
        mnuTsOk2.Enabled = I(2)
        mnuTMassStab.Enabled = I(3)

        ' Restored last, so edits made by the user after this call reach the drawing again if
        ' aktuall was True before.
        aktuall = K

    End Sub

    ''' <summary>
    ''' Copies every edited value into PNS; the extra length-unit boxes and the summary text are not
    ''' copied.
    ''' </summary>
    Private Sub VonAnzeigeInPNSschreiben()
        With PNS
            .Positionsnummer = E_Positionsnummer.Text
            .ZeichnungNr = E_ZeichnungNr.Text
            .Bezeichnung1 = E_Bezeichnung1.Text
            .Bezeichnung2 = E_Bezeichnung2.Text
            .Stückzahl = E_Stückzahl.Text
            .Länge = E_Länge.Value
            .Breite = E_Breite.Value
            .Höhe = E_Höhe.Value
            .LängenEinheit = E_LängenEinheit.Text
            .Gewicht = E_Gewicht.Value
            .GewichtsEinheit = E_GewichtsEinheit.Text
            .Preis = E_Preis.Value
            .PreisEinheit = E_PreisEinheit.Text
            .Bemerkung = E_Bemerkung.Text
            .Volumen = E_Volumen.Value
            .VolumenEinheit = E_VolumenEinheit.Text
            .Material = E_Material.Text
        End With

    End Sub

    ''' <summary>
    ''' Passes whether this form or one of its child controls holds focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

    ''' <summary>
    ''' One handler serves all seventeen inputs; the copy and write below work from all fields at
    ''' once, not only the one that changed.
    ''' </summary>
    Private Sub DatenVonAnzeigeInPosNr(sender As Object, e As EventArgs) Handles E_Positionsnummer.TextChanged, E_ZeichnungNr.TextChanged,
            E_Bezeichnung1.TextChanged, E_Bezeichnung2.TextChanged, E_Stückzahl.TextChanged, E_Länge.ValueChanged, E_Breite.ValueChanged,
            E_Höhe.ValueChanged, E_LängenEinheit.SelectedIndexChanged, E_Gewicht.ValueChanged, E_GewichtsEinheit.SelectedIndexChanged, E_Preis.ValueChanged,
            E_PreisEinheit.SelectedIndexChanged, E_Volumen.ValueChanged, E_VolumenEinheit.SelectedIndexChanged, E_Material.TextChanged, E_Bemerkung.TextChanged
        ' False while Aktuallisieren runs, so layout changes there never write to the drawing.
        If aktuall Then
            ' sender is Object, so Name is resolved at run time. Senders other than the length unit or
            ' the remark skip straight to writing.
            Select Case sender.name
                Case "E_LängenEinheit"
                    ' The two extra length-unit boxes mirror the main one; they are not in the
                    ' Handles list, so setting them does not re-enter this handler.
                    E_aLängenEinheit.Text = E_LängenEinheit.Text
                    E_bLängenEinheit.Text = E_LängenEinheit.Text
                Case "E_Bemerkung"
                    ' Assigning the stripped text can raise TextChanged again, re-entering this
                    ' handler with text that no longer contains CRLF.
                    E_Bemerkung.Text = E_Bemerkung.Text.Replace(vbCrLf, "")
            End Select


            If Not PNS.Objekt Is Nothing Then
                ' Nothing is written unless an object is attached and ObjektSuchen(True) returns
                ' exactly 2.
                If CAD.ObjektSuchen(True) = 2 Then

                    ' PNS must be filled first because ASK_PosNrSchreiben receives PNS together
                    ' with the object.
                    VonAnzeigeInPNSschreiben()

                    CAD.ASK_PosNrSchreiben(PNS.Objekt, PNS)
                    With PNS
                        ' The summary is built from the control values plus the separator held in
                        ' PNS; E_PosAnzeige is not in the Handles list, so setting it does not
                        ' raise this handler again.
                        E_PosAnzeige.Text = PositionsTextErstellen(E_Positionsnummer.Text, E_ZeichnungNr.Text, E_Bezeichnung1.Text, E_Bezeichnung2.Text,
                                E_Stückzahl.Text, E_Länge.Value, E_Breite.Value, E_Höhe.Value, E_LängenEinheit.Text, E_Gewicht.Value, E_GewichtsEinheit.Text,
                                E_Preis.Value, E_PreisEinheit.Text, E_Bemerkung.Text, E_Volumen.Value, E_VolumenEinheit.Text, E_Material.Text, .Trennzeichen)
                        .Objekt.TextString = E_PosAnzeige.Text
                    End With

                End If

            End If

        End If
    End Sub

End Class
End Namespace
