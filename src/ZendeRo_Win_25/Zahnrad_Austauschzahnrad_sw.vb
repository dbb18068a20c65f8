' Draws a spur gear outline in the CAD drawing and keeps the gear input fields consistent with
' each other. ZahnradDrafsichtKontur gets tip and root diameters from DaBerechnung, DfBerechnung
' and PvBerechnung. It traces one involute flank, shifting each point with Profilverschiebung,
' then mirrors the flank, joins teeth with tip and root arcs, repeats the tooth around the centre
' and turns the outline into a region through a Lisp command. ZahnradAnzeigeBerechnungAK reads the
' form's inputs, clamps dependent values through EingabePrüfen, stores them in the registry and
' writes a summary to InfoText. Both read the selected norm from AkWahl and the shift factor from
' the Pvf control.
Imports BricscadDb

Namespace ZendeRo_Win_25
Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One row of the norm selection; Normnamen picks the gear variant in both calculation methods.
    ''' </summary>
    Public Structure Datensatz
        Public Normnamen As String
        Public AnsichsNr As String
    End Structure
    ''' <summary>
    ''' The code always reads Daten(PosDatenSatz), so PosDatenSatz has to index a filled entry of
    ''' Daten.
    ''' </summary>
    Public Structure ListenWahl
        Public Daten() As Datensatz
        Public PosDatenSatz As Short
    End Structure
    ''' <summary>
    ''' Wraps one spline point; only the first three entries (x, y, z) are copied into the spline
    ''' table.
    ''' </summary>
    Public Structure SplineListe
        Public Koordinaten() As Double
    End Structure

    ''' <summary>
    ''' Returns the region for a gear with module m, z teeth and clearance c, or Nothing after a
    ''' message if any CAD step throws. PvF is the shift length handed to Profilverschiebung for
    ''' each flank point.
    ''' </summary>
    Private Function ZahnradDrafsichtKontur(m As Double, z As Double, c As Double, PvF As Double) As AcadEntity
        Dim da As Double
        Dim df As Double

        Dim Index As Short
        Dim udi As Short

        Dim u As Double

        Dim d As Double
        ' Point table for the CAD helpers: row 0 centre, row 1 the current involute point, rows 2
        ' and 3 the tip and root circles, rows 4 to 8 flank ends for arcs; column 3 holds a
        ' radius.
        Dim Skelett(9, 3) As Double
        Dim SplinePunkte As New List(Of SplineListe)
        ' Starts at the origin, then holds the previous flank point.
        Dim NullP(2) As Double
        Dim PuTemp() As Double

        Dim BogenmaßTeilung As Double
        Dim SchnittPunkt, Kreis1, Kreis2 As Object
        Dim AkEntity1, AkEntity2, Arczeichen, Arcdurchlauf As AcadEntity
        Try
            'Teilkreisdurchmesser
            d = m * z
            'Start- und Endpunkte der Spline
            Dim SplineStart As Double = 90
            ' The flank is traced in 1 degree steps from 90 down to -90, so at most 181 points.
            Dim SplineEnd As Double = -SplineStart
            Dim SplineStep As Double = 1
            'Profilverschiebung erzeugen
            u = PvBerechnung(m)

            ' For an unknown norm only the message is shown, and da and df stay 0.
            Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                Case "ZI780"
                    da = DaBerechnung(d, m)
                    df = DfBerechnung(d, m, 0)
                Case "ZA780", "ZAN780", "ZANN780"
                    da = DaBerechnung(d, m, u)
                    ' KKK corrects the tip diameter, and only for the external variants.
                    da += KKK.Value
                    df = DfBerechnung(d, m, c, u)
                Case Else
                    MsgBox("Fehler#####")
            End Select

            'Differenzradius
            'Bogenlänge für die Spline
            'Differnetielle Berechnung
            Dim EingriffsWinkelBogenMaß As Double = Fu.GradInBogenmass(EingriffsWinkelGrad)
            ' Base circle radius; with d = 40 and 20 degrees about 18.79.
            Dim dr As Double = Math.Cos(EingriffsWinkelBogenMaß) * d / 2
            ' Tangent length from base circle to pitch circle; 20 and 18.79 give about 6.84.
            Dim Bogenlänge As Double = Math.Sqrt((d / 2) ^ 2 - dr ^ 2)
            ' Base circle arc for one step; radius 18.79 and 1 degree give about 0.328.
            Dim Halb As Double = dr * 2 * Math.PI / 360 * SplineStep
            ' Extends the unwound length back to 90 degrees, so it shrinks by Halb per step and
            ' meets the pitch circle at the pressure angle; at 20 degrees the 70 steps add about
            ' 22.96.
            Bogenlänge += Halb * ((SplineStart - EingriffsWinkelGrad) / SplineStep)
            Dim Erststift As Boolean = True
            'Mittelpunkt erzeugen
            Dim Mittelpunkt(2) As Double
            Dim Spiegelpunkt() As Double = {0, 10, 0}
            Skelett(0, 0) = Mittelpunkt(0) : Skelett(0, 1) = Mittelpunkt(1) : Skelett(0, 2) = Mittelpunkt(2)

            'Die Randkreise erzeugen
            Skelett(2, 0) = 0 : Skelett(2, 1) = 0 : Skelett(2, 2) = 0
            Skelett(2, 3) = da / 2
            Skelett(3, 0) = 0 : Skelett(3, 1) = 0 : Skelett(3, 2) = 0
            Skelett(3, 3) = df / 2
            AkEntity2 = CAD.AddCircle(Skelett, 2)
            Arczeichen = CAD.AddCircle(Skelett, 3)

            ' Each pass takes the base circle point at Index + 90 degrees and walks the remaining
            ' unwound length along its tangent, giving one involute point.
            For Index = SplineStart To SplineEnd Step -SplineStep
                Kreis1 = CAD.Polar(Skelett, 0, Fu.GradInBogenmass(Index + 90), dr)
                Skelett(1, 0) = Kreis1(0) : Skelett(1, 1) = Kreis1(1) : Skelett(1, 2) = Kreis1(2)
                'Bogenstück ermitteln

                If Index >= 0 Then
                    Kreis2 = CAD.Polar(Skelett, 1, Fu.GradInBogenmass(Index), Bogenlänge)
                Else
                    ' Once Index is negative the length has also turned negative, so the direction
                    ' is turned by 180 degrees and the absolute length is used.
                    Kreis2 = CAD.Polar(Skelett, 1, Fu.GradInBogenmass(Math.Abs(Index) + 180), Math.Abs(Bogenlänge))
                End If

                Skelett(1, 0) = Kreis2(0) : Skelett(1, 1) = Kreis2(1) : Skelett(1, 2) = Kreis2(2)
                Bogenlänge -= Halb
                'Bereich abgrenzen
                PuTemp = Profilverschiebung(Kreis2, PvF, EingriffsWinkelBogenMaß)
                Skelett(4, 0) = PuTemp(0)
                Skelett(4, 1) = PuTemp(1)
                Skelett(4, 2) = PuTemp(2)
                Dim Abstand As Double = CAD.Distance(Skelett, 0, 4)
                ' Inside the root circle: the crossing with the root circle and the point itself
                ' are stored, the root circle helper is deleted and the loop ends.
                If Abstand < (df / 2) Then
                    AkEntity1 = CAD.Bereich.addline(NullP, PuTemp)
                    SchnittPunkt = CAD.IntersectWith(Arczeichen, AkEntity1, AcExtendOption.acExtendNone)
                    Dim loPu As New SplineListe
                    loPu.Koordinaten = SchnittPunkt
                    SplinePunkte.Add(loPu)
                    loPu = New SplineListe
                    loPu.Koordinaten = PuTemp
                    SplinePunkte.Add(loPu)
                    AkEntity1.Delete()
                    Arczeichen.Delete()
                    ' With Index at SplineEnd, Next steps past the end, so no further points
                    ' follow.
                    Index = SplineEnd
                ElseIf Abstand < (da / 2) Then
                    ' On the first point inside the tip circle, the previous point and the
                    ' crossing with the tip circle are stored. The crossing replaces PuTemp, and
                    ' the tip circle helper is deleted; Erststift limits this to once.
                    If Erststift = True Then
                        Dim loPu As New SplineListe
                        loPu.Koordinaten = NullP
                        SplinePunkte.Add(loPu)
                        AkEntity1 = CAD.Bereich.addline(NullP, PuTemp)
                        SchnittPunkt = CAD.IntersectWith(AkEntity2, AkEntity1, AcExtendOption.acExtendNone)
                        PuTemp = CType(SchnittPunkt, Double())
                        loPu = New SplineListe
                        loPu.Koordinaten = PuTemp
                        SplinePunkte.Add(loPu)
                        Erststift = False
                        AkEntity1.Delete()
                        AkEntity2.Delete()
                    End If
                    Dim loPu2 As New SplineListe
                    loPu2.Koordinaten = PuTemp
                    SplinePunkte.Add(loPu2)
                End If

                NullP = PuTemp
            Next
            'Die Spline erstellen
            Dim Koo(SplinePunkte.Count - 1, 3) As Double
            For Index = 0 To SplinePunkte.Count - 1
                Koo(Index, 0) = SplinePunkte(Index).Koordinaten(0)
                Koo(Index, 1) = SplinePunkte(Index).Koordinaten(1)
                Koo(Index, 2) = SplinePunkte(Index).Koordinaten(2)
            Next
            AkEntity1 = CAD.AddSpline(Koo)
            ' Turns the flank back by a quarter of the tooth pitch, e.g. -4.5 degrees for z = 20,
            ' so it and its mirror about the Y axis through Spiegelpunkt lie symmetric to it.
            AkEntity1.Rotate(Mittelpunkt, Fu.GradInBogenmass(-(360 / z / 4)))

            AkEntity2 = AkEntity1.Mirror(Mittelpunkt, Spiegelpunkt)
            'Laufkreiszeichnen
            PuTemp = CObj(AkEntity1).getFitPoint(0)
            Skelett(4, 0) = PuTemp(0) : Skelett(4, 1) = PuTemp(1) : Skelett(4, 2) = PuTemp(2)
            PuTemp = CObj(AkEntity2).getFitPoint(0)
            Skelett(5, 0) = PuTemp(0) : Skelett(5, 1) = PuTemp(1) : Skelett(5, 2) = PuTemp(2)

            Skelett(5, 3) = CAD.RadiusInAusbuchtung(Skelett, 4, 5, da / 2)
            Arczeichen = CAD.AddArc(Skelett, 4, 5)
            ' FitPoints is a flat x, y, z list, so length / 3 - 1 indexes the last point, the
            ' flank end at the root.
            PuTemp = CObj(AkEntity1).getFitPoint(CObj(AkEntity1).FitPoints.length / 3 - 1)
            Skelett(6, 0) = PuTemp(0) : Skelett(6, 1) = PuTemp(1) : Skelett(6, 2) = PuTemp(2)
            PuTemp = CObj(AkEntity2).getFitPoint(CObj(AkEntity2).FitPoints.length / 3 - 1)
            Skelett(7, 0) = PuTemp(0) : Skelett(7, 1) = PuTemp(1) : Skelett(7, 2) = PuTemp(2)

            'Ein Zahn erzeugen den Rest kann durch moven erzeugt werden
            BogenmaßTeilung = Fu.GradInBogenmass(360 / z)
            udi = z
            ' Copy leaves a copy in place and the originals turn one pitch onward, so after z - 1
            ' passes they sit at the last tooth; udi is only counted down.
            For Index = 1 To z Step 1
                udi = udi - 1
                'Abschnitt kopieren
                If Index < z Then
                    AkEntity1.Copy()
                    AkEntity2.Copy()
                    Arczeichen.Copy()
                    AkEntity1.Rotate(Mittelpunkt, BogenmaßTeilung)
                    AkEntity2.Rotate(Mittelpunkt, BogenmaßTeilung)
                    Arczeichen.Rotate(Mittelpunkt, BogenmaßTeilung)
                End If
                If Index = z Then
                    ' Last pass: the root arc closes from the last tooth back to the first tooth's
                    ' flank end, kept in row 6 since before the loop.
                    Skelett(6, 3) = CAD.RadiusInAusbuchtung(Skelett, 7, 6, df / 2)
                    Arcdurchlauf = CAD.AddArc(Skelett, 7, 6)
                Else
                    ' Root arc from the previous tooth's mirrored flank end in row 7 to this
                    ' tooth's flank end in row 8; row 7 then moves on to the current mirrored
                    ' flank.
                    PuTemp = CObj(AkEntity1).getFitPoint(CObj(AkEntity1).FitPoints.length / 3 - 1)
                    Skelett(8, 0) = PuTemp(0) : Skelett(8, 1) = PuTemp(1) : Skelett(8, 2) = PuTemp(2)
                    Skelett(8, 3) = CAD.RadiusInAusbuchtung(Skelett, 7, 8, df / 2)
                    Arcdurchlauf = CAD.AddArc(Skelett, 7, 8)
                    PuTemp = CObj(AkEntity2).getFitPoint(CObj(AkEntity2).FitPoints.length / 3 - 1)
                    Skelett(7, 0) = PuTemp(0) : Skelett(7, 1) = PuTemp(1) : Skelett(7, 2) = PuTemp(2)
                End If
            Next
            ' Lisp command that selects every entity on the current layer (CLAYER) and runs
            ' _region on them.
            Dim BefehlLisp As String = "(defun C:PM_REG()(setq as(ssget" & Chr(34) & "X" & Chr(34) & "'((8 . " &
                                       Chr(34) & CAD.ParameterGet("CLAYER") & Chr(34) & "))))" & "(command" &
                                       Chr(34) & "_region" & Chr(34) & " as " & Chr(34) &
                                       Chr(34) & "))"
            CAD.LispCodeStart(BefehlLisp, "PM_REG", False, False, False, False)
            ' The region is taken from the model collection at LetztesElementIndex() - 1.
            Return CAD.Bereich().Item(CAD.LetztesElementIndex() - 1)

        Catch ex As Exception
            MsgBox("Zahnrad kann nicht erstellt werden." + vbCrLf +
                   vbTab + "1. Wählen Sie ein anders Modul" + vbCrLf +
                   vbTab + "2. Erhöhen Sie die Zähnezahl" + vbCrLf +
                   vbTab + "3. Wählen wählen Sie einen anderen Verschiebefaktor",
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Critical +
                   MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Text)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Copies the points of P picked by the indices in PunktHatchliste into an N x 4 table and
    ''' hatches them at 45 degrees with the given spacing, on the layer set just before.
    ''' </summary>
    Private Sub SchraffurZeichen(ByVal PunktHatchliste As Double(), ByVal P As System.Array,
                                 ByVal SchraffurAbstand As Double)
        Dim Zaehler As Short, SchraffurWerte(,) As Double

        ReDim SchraffurWerte(PunktHatchliste.Length - 1, 3)
        For Zaehler = 0 To PunktHatchliste.Length - 1
            SchraffurWerte(Zaehler, 0) = P(PunktHatchliste(Zaehler), 0)
            SchraffurWerte(Zaehler, 1) = P(PunktHatchliste(Zaehler), 1)
            SchraffurWerte(Zaehler, 2) = P(PunktHatchliste(Zaehler), 2)
        Next

        Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
        CAD.AddHatch(SchraffurWerte, 0, PunktHatchliste.Length - 1, -1, -1, SchraffurAbstand, 45, False, 0)
    End Sub
    ''' <summary>
    ''' Recomputes gear values from the form, clamps dependent inputs, writes adjusted values back
    ''' to fields and registry, and fills InfoText for the selected norm.
    ''' </summary>
    Private Sub ZahnradAnzeigeBerechnungAK()
        'Grundannahmen
        Dim da As Double
        Dim df As Double
        Dim z As Short

        Dim c As Double
        Dim ak_Modul As Double, u As Double
        Dim d As Double
        Dim ZA_Bo As Double
        Dim ZA_ND1 As Double
        Dim ZA_ND2 As Double
        Dim ZI_AD As Double
        Dim ZS_BD As Double
        Dim ZS_LG As Double
        Dim UmFang As Double
        Dim UmFangFaktor As Double
        Dim UmFangAchse As Double
        Dim aktualp As Boolean

        ' VR chooses the module field; for any other value the module stays 0.
        Select Case CInt(Reg.Lesen(Key, "VR"))
            Case 1, 2
                ak_Modul = Fu.StringInDouble(Modul_L.Text)
            Case 3
                ak_Modul = Fu.StringInDouble(Modul_L_W.Text)
        End Select

        'Verbinden der Oberfläche mit der Datenbasis
        z = CType(Z_E.Value, Short)
        c = CType(c_E.Value, Double)
        ZA_Bo = CType(ZA_Bo_E.Value, Double)
        ZA_ND1 = CType(ZA_ND1_E.Value, Double)
        ZA_ND2 = CType(ZA_ND2_E.Value, Double)
        ZI_AD = CType(ZI_AD_E.Value, Double)
        ZS_BD = CType(ZS_BD_E.Value, Double)
        ZS_LG = CType(ZS_LG_E.Value, Double)
        ' aktuall is held False while fields are written and restored at the end.
        aktualp = aktuall
        aktuall = False
        'Berechnung
        d = ak_Modul * z
        ' Here u is the circular pitch m times pi, not the shift; m = 2 gives 6.2832.
        u = ak_Modul * Math.PI
        UmFang = d * Math.PI
        ' Count of pitches along ZS_LG, shown as z for ZS780 and ZSR780; ZS_LG = 100 with m = 2
        ' gives 15.9.
        UmFangFaktor = ZS_LG / u
        ' Margin of m/3 used as the lower limit and as the gap below the root.
        UmFangAchse = ak_Modul / 3
        'Überprüfen von c
        If c > 0.3 * ak_Modul Then
            c = 0.3 * ak_Modul
            c_E.Value = c
            Reg.Schreiben(Key, "c", c.ToString)
        End If

        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "ZI780"
                da = DaBerechnung(d, ak_Modul)
                df = DfBerechnung(d, ak_Modul, 0)
            Case Else
                Dim u2 As Double = PvBerechnung(ak_Modul)
                da = DaBerechnung(d, ak_Modul, u2)
                df = DfBerechnung(d, ak_Modul, c, u2)
        End Select

        'Fußnut Durchmesser prüfen
        If (df - UmFangAchse) < ZA_ND1 Then
            ZA_ND1 = df - UmFangAchse
            ZA_ND1 = EingabePrüfen(ZA_ND1, "ND1", ZA_ND1_E)
        End If
        If (UmFangAchse > ZA_ND1) Then
            ZA_ND1 = UmFangAchse
            ZA_ND1 = EingabePrüfen(ZA_ND1, "ND1", ZA_ND1_E)
        End If
        If (df - UmFangAchse) < ZA_ND2 Then
            ZA_ND2 = df - UmFangAchse
            ZA_ND2 = EingabePrüfen(ZA_ND2, "ND2", ZA_ND2_E)
        End If
        If (UmFangAchse > ZA_ND2) Then
            ZA_ND2 = UmFangAchse
            ZA_ND2 = EingabePrüfen(ZA_ND2, "ND2", ZA_ND2_E)
        End If

        'Innennutbreite prüfen
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            ' Bore limit per norm: below df minus the margin for ZA780, below ND1 for ZAN780,
            ' below the smaller groove for ZANN780.
            Case "ZA780"
                If (df - UmFangAchse) < ZA_Bo Then
                    ZA_Bo = df - UmFangAchse
                    ZA_Bo = EingabePrüfen(ZA_Bo, "BO", ZA_Bo_E)
                End If
            Case "ZAN780"
                If ZA_Bo >= ZA_ND1 Then
                    ZA_Bo = ZA_ND1 - UmFangAchse
                    ZA_Bo = EingabePrüfen(ZA_Bo, "BO", ZA_Bo_E)
                End If
            Case "ZANN780"
                If ZA_Bo >= ZA_ND1 Or ZA_Bo >= ZA_ND2 Then
                    ZA_Bo = Math.Min(ZA_ND1, ZA_ND2) - UmFangAchse
                    ZA_Bo = EingabePrüfen(ZA_Bo, "BO", ZA_Bo_E)
                End If
            Case "ZI780"
            Case "ZS780", "ZSR780"
        End Select

        'Innenring Prüfen
        If ZI_AD <= (da + ak_Modul) Then
            ZI_AD = da + ak_Modul
            ZI_AD_E.Value = ZI_AD
            Reg.Schreiben(Key, "ZI_AD", ZI_AD.ToString)
        End If
        If ZI_AD > (da * 3) Then
            ZI_AD = da * 3
            ZI_AD_E.Value = ZI_AD
            Reg.Schreiben(Key, "ZI_AD", ZI_AD.ToString)
        End If
        'wälzschneider prüfen
        If ZS_BD <= ak_Modul * 3 Then
            ZS_BD = ak_Modul * 3
            ZS_BD_E.Value = ZS_BD
            Reg.Schreiben(Key, "ZS_BD", ZS_BD.ToString)
        End If
        If ZS_BD > ak_Modul * 10 Then
            ZS_BD = ak_Modul * 10
            ZS_BD_E.Value = ZS_BD
            Reg.Schreiben(Key, "ZS_BD", ZS_BD.ToString)
        End If

        ' Raises KKK so the corrected tip is not below the pitch diameter; d = 40, da = 44 and KKK
        ' = -5 give -4.
        If (da + CType(KKK.Value, Double)) < d Then KKK.Value = CDec(d - da)

        'Infos Ausgeben
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "ZA780", "ZAN780", "ZANN780"
                InfoText.Text = "  Berechnung:" + vbCrLf + vbTab + "da".PadRight(10, "."c) +
                                ": " + $"{da:N4}"
                If Not KKK.Value = 0 Then InfoText.Text += " (K " + KKK.Value.ToString + ")"
                InfoText.Text +=
                    vbCrLf + vbTab + "d".PadRight(10, "."c) + ": " + $"{d:N4}" + " (Umfang:" + $"{UmFang:N4}" +
                    ")" +
                    vbCrLf + vbTab + "df".PadRight(10, "."c) + ": " + $"{df:N4}" +
                    vbCrLf + vbTab + "Bo".PadRight(10, "."c) + ": " + $"{ZA_Bo:N4}"
                If Not Pvf.Value = 0 Then
                    InfoText.Text += vbCrLf + vbTab + "χ".PadRight(10, "."c) +
                                     ": " + $"{Pvf.Value:N4}"
                End If
            Case "ZI780"
                ' For ZI780 the tip value is labelled df and the root value di.
                InfoText.Text = "  Berechnung:" + vbCrLf + vbTab + "df".PadRight(10, "."c) +
                                ": " + $"{da:N4}" +
                                vbCrLf + vbTab + "d".PadRight(10, "."c) + ": " + $"{d:N4}" + " (Umfang:" + $"{UmFang:N4}" +
                                ")" +
                                vbCrLf + vbTab + "di".PadRight(10, "."c) + ": " + $"{df:N4}"
            Case "ZS780", "ZSR780"
                InfoText.Text = "  Berechnung:" + vbCrLf + vbTab + "z".PadRight(10, "."c) +
                                ": " + $"{UmFangFaktor:N1}"
        End Select
        aktuall = aktualp
    End Sub
    ''' <summary>
    ''' EingabeObj is late bound and needs Minimum, Maximum, Value and BackColor; out-of-range
    ''' values are clamped and marked red, others white, and the result is always written to the
    ''' field and to the registry under uKey.
    ''' </summary>
    Private Function EingabePrüfen(ByVal wert As Double, ByVal uKey As String, EingabeObj As Object) As Double
        If wert < EingabeObj.Minimum Then
            EingabeObj.BackColor = Color.Red
            wert = EingabeObj.Minimum
        ElseIf wert > EingabeObj.Maximum Then
            EingabeObj.BackColor = Color.Red
            wert = EingabeObj.Maximum
        Else
            EingabeObj.BackColor = Color.White
        End If
        EingabeObj.Value = wert
        Reg.Schreiben(Key, uKey, wert.ToString)
        Return wert
    End Function
    ''' <summary>
    ''' With m = 2, z = 20 and shift 1 (0.5 · m): 40 + 4 + 2 = 46.
    ''' </summary>
    Private Function DaBerechnung(ByVal d As Double, ByVal m As Double, Optional ByVal PvF As Double = 0) As Double
        'Lt DIN 780 ergibt sich der Da durchmesser aus:Teilkreis + 2*m + 2x
        'Hier:
        'Teilkreisdurchmesser = d, m = Modul=m, x=Profilverschiebung = PvF
        Return d + 2 * m + 2 * PvF
    End Function
    Private Function DfBerechnung(ByVal d As Double, ByVal m As Double, ByVal c As Double,
                                  Optional ByVal PvF As Double = 0) As Double
        ' With c = 0.5 and shift 1: 40 − 4 − 1 + 2 = 37; ZI780 passes c = 0 and no shift.
        Return d - 2 * m - 2 * c + 2 * PvF
    End Function
    ''' <summary>
    ''' Turns the factor in the Pvf control into a length; m = 2 with factor 0.5 gives 1.
    ''' </summary>
    Private Function PvBerechnung(ByVal m As Double) As Double
        If Pvf.Value = 0 Then
            Return 0
        Else
            Return (m * CDbl(Pvf.Value))
        End If
    End Function
    ''' <summary>
    ''' Moves a flank point by Pv times tan of the pressure angle along that angle; Pv = 1 at 20
    ''' degrees gives about 0.364. Whether it moves depends on the Pvf control, not on Pv.
    ''' </summary>
    Private Function Profilverschiebung(ByVal pu As Double(), ByVal Pv As Double,
                                        ByVal EingriffsWinkelBogenmaß As Double)
        Dim sk(0, 3) As Double
        If Not Pvf.Value = 0 Then
            'Eingriffswinkelberechnen
            Dim EingriffsWinkelTan As Double = Math.Tan(EingriffsWinkelBogenmaß)
            Dim PvxLänge As Double = Pv * EingriffsWinkelTan
            sk(0, 0) = pu(0) : sk(0, 1) = pu(1) : sk(0, 2) = pu(2)
            Return CAD.Polar(sk, 0, EingriffsWinkelBogenmaß, PvxLänge)
        Else
            Return pu
        End If
    End Function
    ''' <summary>
    ''' Brings the form forward whenever the mouse moves over it, L or its menu items.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L.MouseMove,
                                                                           mnuTS.MouseMove, mnuTsErw.MouseMove,
                                                                           mnuTsFix.MouseMove, mnuTsAus.MouseMove,
                                                                           mnuTsHilf.MouseMove, mnuTsMin.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub
End Class
End Namespace
