Imports System.Math
Namespace ZendeRo_Win_25
Partial Public Class Wälzlager

    ' Alle Lager und Buchsen werden wie das Axialrillenkugellager mit senkrechter Achse durch den
    ' Einfügepunkt gezeichnet: die obere Stirnfläche liegt auf y = 0, das Teil reicht nach unten.
    ' Die Punktetabellen haben in Spalte 3 die Ausbuchtung der Strecke, die in dieser Zeile endet,
    ' oder bei Kreisen den Radius. Layer: 1 sichtbare Kanten, 3 verdeckte Kanten, 5 Mittellinien,
    ' 7 Bemaßungslinien, 8 Schraffur.

#Region "Hilfen"

    ''' <summary>
    ''' Setzt Zeile i der Punktetabelle auf den Einfügepunkt (Zeile 0) plus dx, dy.
    ''' </summary>
    Private Sub LagerPunkt(Ku As Array, i As Short, dx As Double, dy As Double)
        Ku(i, 0) = Ku(0, 0) + dx
        Ku(i, 1) = Ku(0, 1) + dy
        Ku(i, 2) = Ku(0, 2)
        Ku(i, 3) = 0
    End Sub

    ''' <summary>
    ''' Spiegelt die Zeilen Von bis Bis an der Achse x = Ku(0,0) nach Nach. Die Reihenfolge bleibt,
    ''' der Umlaufsinn kehrt sich um, daher wechselt die Ausbuchtung ihr Vorzeichen.
    ''' </summary>
    Private Sub LagerSpiegeln(Ku As Array, Von As Short, Bis As Short, Nach As Short)
        For i As Short = 0 To Bis - Von
            Ku(Nach + i, 0) = 2 * Ku(0, 0) - Ku(Von + i, 0)
            Ku(Nach + i, 1) = Ku(Von + i, 1)
            Ku(Nach + i, 2) = Ku(Von + i, 2)
            Ku(Nach + i, 3) = -Ku(Von + i, 3)
        Next
    End Sub

    ''' <summary>
    ''' Zeichnet konzentrische Kreise um den Einfügepunkt; Zeile Z wird dafür benutzt.
    ''' </summary>
    Private Sub LagerKreise(Ku As Array, Z As Short, ParamArray Radien() As Double)
        For Each R As Double In Radien
            LagerPunkt(Ku, Z, 0, 0)
            Ku(Z, 3) = R
            CAD.AddCircle(Ku, Z)
        Next
    End Sub

    ''' <summary>
    ''' Mittellinien: senkrechte Achse in Seitenansicht und Schnitt (Höhe H), Kreuz in der
    ''' Draufsicht (Radius R), beim Volumenkörper die Achse in Z. Zeilen Z und Z + 1 werden benutzt.
    ''' </summary>
    Private Sub LagerMittellinie(Ku As Array, Z As Short, Draufsicht As Boolean, H As Double, R As Double, Mb As Double, Optional Volumenkörper As Boolean = False)
        If Not mM.Checked Then Exit Sub
        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
        If Volumenkörper Then
            LagerPunkt(Ku, Z, 0, 0) : Ku(Z, 2) = Ku(0, 2) + Mb
            LagerPunkt(Ku, Z + 1, 0, 0) : Ku(Z + 1, 2) = Ku(0, 2) - H - Mb
            CAD.AddLine(Ku, Z, Z + 1, 0, 0)
        ElseIf Draufsicht Then
            LagerPunkt(Ku, Z, 0, R + Mb) : LagerPunkt(Ku, Z + 1, 0, -R - Mb)
            CAD.AddLine(Ku, Z, Z + 1, 0, 0)
            LagerPunkt(Ku, Z, -R - Mb, 0) : LagerPunkt(Ku, Z + 1, R + Mb, 0)
            CAD.AddLine(Ku, Z, Z + 1, 0, 0)
        Else
            LagerPunkt(Ku, Z, 0, Mb) : LagerPunkt(Ku, Z + 1, 0, -H - Mb)
            CAD.AddLine(Ku, Z, Z + 1, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Drehkörper aus dem geschlossenen Profil Von bis Bis um die senkrechte Achse durch den
    ''' Einfügepunkt (Richtung in Zeile R), danach wie beim Axiallager um π/2 um X gedreht, so dass
    ''' die Lagerachse in Z liegt. Mit Gesamt wird der neue Körper vereinigt.
    ''' </summary>
    Private Function LagerDrehkörper(Ku As Array, Von As Short, Bis As Short, R As Short, Gesamt As Object) As Object
        Dim Körper As Object = CAD.AddRegion(Ku, Von, Bis)
        Körper = CAD.AddRevolvedSolid(Körper, Ku, 0, R)
        Körper = CAD.RotateObjekt(Körper, Ku, 0, "X", PI / 2)
        If Gesamt Is Nothing Then Return Körper
        Return CAD.Union3D(Körper, Gesamt)
    End Function

#End Region

#Region "Rillenkugellager"

    ''' <summary>
    ''' Einreihiges Rillenkugellager (Tabelle ISO15: KZ, d, D, B, d1, D1, r, ...). Ansicht 1
    ''' Seitenansicht, 2 Draufsicht, 3 Schnitt, 4 Schnitt mit den Anschlussmaßen dmin und Dmax,
    ''' 5 Volumenkörper. Die Kugeln haben 0,3·(D − d) Durchmesser und liegen auf dem Teilkreis
    ''' (d + D)/2; die Rillen haben 1,04-fachen Kugelradius. Mit Lagerspiel (mLS) werden die Kugeln
    ''' um LS kleiner. Die Ausführung Z/2Z/RS/2RS aus dem Register zeigt Deckscheiben im Schnitt.
    ''' </summary>
    Private Function RillenKugellagerEinreihigZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short, ByVal eP As Array) As Definitionen.ProfDaten
        Dim Teil As Definitionen.ProfDaten
        Dim Ku(75, 3) As Double
        Dim Teilename, Ausführung As String
        Dim Dd, Da, Bb, Ri, Ra, Rs, Ru, r, Rp, Dw, Kr, Rg, yM, hyo, hyi, Mb, Ha, dmin, Dmax As Double
        Dim Maa, Bee As Object
        Dim i, Anzahl As Short

        Teilename = DaSa(0).Value.ToString.Trim
        Dd = Fu.StringInDouble(DaSa(1).Value)
        Da = Fu.StringInDouble(DaSa(2).Value)
        Bb = Fu.StringInDouble(DaSa(3).Value)
        Rs = Fu.StringInDouble(DaSa(4).Value) / 2
        Ru = Fu.StringInDouble(DaSa(5).Value) / 2
        r = Fu.StringInDouble(DaSa(6).Value)
        dmin = Fu.StringInDouble(DaSa(7).Value)
        Dmax = Fu.StringInDouble(DaSa(8).Value)
        Mb = CDbl(Reg.Lesen("O_EI", "MlÜs"))
        Ausführung = If(Reg.Lesen(Key, "RiKuAusf"), "").ToString

        Ri = Dd / 2
        Ra = Da / 2
        Rp = (Ri + Ra) / 2
        Dw = Min(0.3 * (Da - Dd), 0.8 * Bb)
        Rg = 0.52 * Dw
        Kr = Dw / 2
        If mLS.Enabled And mLS.Checked Then Kr -= CDbl(LS.Value) / 2
        yM = -Bb / 2
        Ha = Bb / 6
        ' Die Rille schneidet die Schulter nur, wenn der Rillenkreis sie erreicht.
        If Abs(Ru - Rp) < Rg Then hyo = Sqrt(Rg ^ 2 - (Ru - Rp) ^ 2) Else hyo = 0
        If Abs(Rp - Rs) < Rg Then hyi = Sqrt(Rg ^ 2 - (Rp - Rs) ^ 2) Else hyi = 0
        If hyo >= Bb / 2 - r Then hyo = 0
        If hyi >= Bb / 2 - r Then hyi = 0

        Ku(0, 0) = eP(0) : Ku(0, 1) = eP(1) : Ku(0, 2) = eP(2)

        ' Außenring rechts, im Uhrzeigersinn, Zeile 9 schließt auf Zeile 1.
        LagerPunkt(Ku, 1, Ru, 0)
        LagerPunkt(Ku, 2, Ra - r, 0)
        LagerPunkt(Ku, 3, Ra, -r) : If r > 0 Then Ku(3, 3) = -CAD.RadiusInAusbuchtung(Ku, 2, 3, r)
        LagerPunkt(Ku, 4, Ra, -Bb + r)
        LagerPunkt(Ku, 5, Ra - r, -Bb) : If r > 0 Then Ku(5, 3) = -CAD.RadiusInAusbuchtung(Ku, 4, 5, r)
        LagerPunkt(Ku, 6, Ru, -Bb)
        LagerPunkt(Ku, 7, Ru, yM - hyo)
        LagerPunkt(Ku, 8, Ru, yM + hyo) : If hyo > 0 Then Ku(8, 3) = CAD.RadiusInAusbuchtung(Ku, 7, 8, Rg)
        LagerPunkt(Ku, 9, Ru, 0)

        ' Innenring rechts, Zeile 18 schließt auf Zeile 10.
        LagerPunkt(Ku, 10, Ri + r, 0)
        LagerPunkt(Ku, 11, Rs, 0)
        LagerPunkt(Ku, 12, Rs, yM + hyi)
        LagerPunkt(Ku, 13, Rs, yM - hyi) : If hyi > 0 Then Ku(13, 3) = CAD.RadiusInAusbuchtung(Ku, 12, 13, Rg)
        LagerPunkt(Ku, 14, Rs, -Bb)
        LagerPunkt(Ku, 15, Ri + r, -Bb)
        LagerPunkt(Ku, 16, Ri, -Bb + r) : If r > 0 Then Ku(16, 3) = -CAD.RadiusInAusbuchtung(Ku, 15, 16, r)
        LagerPunkt(Ku, 17, Ri, -r)
        LagerPunkt(Ku, 18, Ri + r, 0) : If r > 0 Then Ku(18, 3) = -CAD.RadiusInAusbuchtung(Ku, 17, 18, r)

        ' Kugel rechts (Radius in Spalte 3) und die linke Hälfte gespiegelt.
        LagerPunkt(Ku, 19, Rp, yM) : Ku(19, 3) = Kr
        LagerSpiegeln(Ku, 1, 9, 20)
        LagerSpiegeln(Ku, 10, 18, 29)
        LagerPunkt(Ku, 38, -Rp, yM) : Ku(38, 3) = Kr

        ' Umriss der Seitenansicht mit den Kantenrundungen r.
        LagerPunkt(Ku, 39, -Ra + r, 0)
        LagerPunkt(Ku, 40, Ra - r, 0)
        LagerPunkt(Ku, 41, Ra, -r) : Ku(41, 3) = Ku(3, 3)
        LagerPunkt(Ku, 42, Ra, -Bb + r)
        LagerPunkt(Ku, 43, Ra - r, -Bb) : Ku(43, 3) = Ku(5, 3)
        LagerPunkt(Ku, 44, -Ra + r, -Bb)
        LagerPunkt(Ku, 45, -Ra, -Bb + r) : Ku(45, 3) = Ku(3, 3)
        LagerPunkt(Ku, 46, -Ra, -r)
        LagerPunkt(Ku, 47, -Ra + r, 0) : Ku(47, 3) = Ku(5, 3)

        ' Zeile 74 ist die Drehrichtung (0, 1, 0), wie Zeile 88 beim Axiallager.
        Ku(74, 0) = 0 : Ku(74, 1) = 1 : Ku(74, 2) = 0

        Select Case Ansicht
            Case 1 ' Seitenansicht
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 39, 47, False)
                ' Kanten der Rundungen quer über die Mantelfläche.
                LagerPunkt(Ku, 48, -Ra, -r) : LagerPunkt(Ku, 49, Ra, -r) : CAD.AddLine(Ku, 48, 49, 0, 0)
                LagerPunkt(Ku, 48, -Ra, -Bb + r) : LagerPunkt(Ku, 49, Ra, -Bb + r) : CAD.AddLine(Ku, 48, 49, 0, 0)
                If Not vZ.Checked Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    For Each X As Double In {Ri, -Ri, Rs, -Rs, Ru, -Ru}
                        LagerPunkt(Ku, 48, X, 0) : LagerPunkt(Ku, 49, X, -Bb) : CAD.AddLine(Ku, 48, 49, 0, 0)
                    Next
                End If
                LagerMittellinie(Ku, 50, False, Bb, Ra, Mb)

            Case 2 ' Draufsicht
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                LagerKreise(Ku, 48, Ra, Ra - r, Ru, Rs, Ri + r, Ri)
                ' Ohne Deckscheibe sind die Kugeln sichtbar, mit Deckscheibe verdeckt.
                If Ausführung = "" Or Not vZ.Checked Then
                    If Ausführung <> "" Then Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Anzahl = CShort(Max(3, Fix(2 * PI * Rp / (1.5 * Dw))))
                    For i = 0 To Anzahl - 1
                        Dim pk As Array = CAD.Polar(Ku, 0, 2 * PI * i / Anzahl, Rp)
                        Ku(49, 0) = pk(0) : Ku(49, 1) = pk(1) : Ku(49, 2) = Ku(0, 2) : Ku(49, 3) = Kr
                        CAD.AddCircle(Ku, 49)
                    Next
                End If
                If mM.Checked Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    LagerKreise(Ku, 48, Rp)
                End If
                LagerMittellinie(Ku, 50, True, Bb, Ra, Mb)

            Case 3, 4 ' Schnitt
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                CAD.AddHatch(Ku, 1, 9, -1, -1, Ha, 45, False, 0)
                CAD.AddHatch(Ku, 10, 18, -1, -1, Ha, 45, False, 0)
                CAD.AddHatch(Ku, 20, 28, -1, -1, Ha, 45, False, 0)
                CAD.AddHatch(Ku, 29, 37, -1, -1, Ha, 45, False, 0)

                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 1, 9, True)
                CAD.AddLwPolyline(Ku, 10, 18, True)
                CAD.AddLwPolyline(Ku, 20, 28, True)
                CAD.AddLwPolyline(Ku, 29, 37, True)
                CAD.AddCircle(Ku, 19)
                CAD.AddCircle(Ku, 38)
                ' Kanten der Bohrung hinter der Schnittebene.
                LagerPunkt(Ku, 48, -Ri, -r) : LagerPunkt(Ku, 49, Ri, -r) : CAD.AddLine(Ku, 48, 49, 0, 0)
                LagerPunkt(Ku, 48, -Ri, -Bb + r) : LagerPunkt(Ku, 49, Ri, -Bb + r) : CAD.AddLine(Ku, 48, 49, 0, 0)
                ' Deckscheiben: eine oben bei Z und RS, oben und unten bei 2Z und 2RS.
                If Ausführung <> "" Then
                    For Each Y As Double In If(Ausführung.StartsWith("2"), {-Bb * 0.1, -Bb * 0.9}, {-Bb * 0.1})
                        LagerPunkt(Ku, 48, Rs, Y) : LagerPunkt(Ku, 49, Ru, Y) : CAD.AddLine(Ku, 48, 49, 0, 0)
                        LagerPunkt(Ku, 48, -Rs, Y) : LagerPunkt(Ku, 49, -Ru, Y) : CAD.AddLine(Ku, 48, 49, 0, 0)
                    Next
                End If

                If Ansicht = 4 Then
                    ' Anschlussmaße: Wellenschulter dmin und Gehäuseschulter Dmax an der unteren
                    ' Stirnfläche.
                    Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                    For Each X As Double In {dmin / 2, -dmin / 2, Dmax / 2, -Dmax / 2}
                        LagerPunkt(Ku, 48, X, -Bb) : LagerPunkt(Ku, 49, X, -Bb - Bb / 2) : CAD.AddLine(Ku, 48, 49, 0, 0)
                    Next
                End If
                LagerMittellinie(Ku, 50, False, Bb, Ra, Mb)

            Case 5 ' Volumenkörper
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Maa = LagerDrehkörper(Ku, 1, 9, 74, Nothing)
                Maa = LagerDrehkörper(Ku, 10, 18, 74, Maa)
                Anzahl = CShort(Max(3, Fix(2 * PI * Rp / (1.5 * Dw))))
                For i = 0 To Anzahl - 1
                    ' Nach der Drehung um X liegt die Kugelmitte bei z = −B/2.
                    Dim pk As Array = CAD.Polar(Ku, 0, 2 * PI * i / Anzahl, Rp)
                    Ku(49, 0) = pk(0) : Ku(49, 1) = pk(1) : Ku(49, 2) = Ku(0, 2) + yM : Ku(49, 3) = Kr
                    Bee = CAD.AddSphere(Ku, 49)
                    Maa = CAD.Union3D(Bee, Maa)
                Next
                LagerMittellinie(Ku, 50, False, Bb, Ra, Mb, True)
        End Select

        Teil.TeileNr = "ASK|000015"
        Teil.Maß = Teilename & If(Ausführung <> "", "-" & Ausführung, "") & " (" & Dd.ToString & "x" & Da.ToString & "x" & Bb.ToString & ")"
        Return Teil
    End Function

#End Region

#Region "Kegelrollenlager"

    ''' <summary>
    ''' Kegelrollenlager (Tabelle ISO335: KZ, d, D, T, d1, B, C, ...). Innenring (Breite B) oben ab
    ''' y = 0, Außenring (Breite C) unten bis y = −T. Die Laufbahnen sind um bis zu 15° geneigt;
    ''' der Außenring ist am Rücken ein Viertel der Ringhöhe (D − d)/2 dick, die Rollen nehmen
    ''' 0,45 dieser Höhe ein. Ansicht 1 Seitenansicht, 2 Draufsicht auf den Innenringrücken,
    ''' 3 Draufsicht auf den Außenringrücken, 4 Halbschnitt, 5 Schnitt, 6 Volumenkörper.
    ''' </summary>
    Private Function KegelrollenlagerZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short, ByVal eP As Array) As Definitionen.ProfDaten
        Dim Teil As Definitionen.ProfDaten
        Dim Ku(80, 3) As Double
        Dim Teilename As String
        Dim Dd, Da, Tt, Bi, Ca, Ri, Ra, tc, Dw, tanA, yR1, yR2, xRib, xSmall, yC, Mb, Ha, Spiel, xm1, xm2 As Double
        Dim Maa As Object
        Dim i, Anzahl As Short

        Teilename = DaSa(0).Value.ToString.Trim
        Dd = Fu.StringInDouble(DaSa(1).Value)
        Da = Fu.StringInDouble(DaSa(2).Value)
        Tt = Fu.StringInDouble(DaSa(3).Value)
        Bi = Fu.StringInDouble(DaSa(5).Value)
        Ca = Fu.StringInDouble(DaSa(6).Value)
        Mb = CDbl(Reg.Lesen("O_EI", "MlÜs"))

        Ri = Dd / 2
        Ra = Da / 2
        tc = 0.25 * (Ra - Ri)
        Dw = 0.45 * (Ra - Ri)
        tanA = Min(Tan(15 * PI / 180), 0.6 * tc / Ca)
        yC = -(Tt - Ca)
        yR1 = -Max(0.12 * Bi, Tt - Ca + 0.05 * Ca)
        yR2 = -0.88 * Bi
        If yR2 >= yR1 Then yR1 = -0.12 * Bi
        Ha = Tt / 6
        Spiel = 0
        If mLS.Enabled And mLS.Checked Then Spiel = CDbl(LS.Value) / 2

        ' Laufbahn des Außenrings und des Innenrings als Gerade über y.
        Dim xCup = Function(y As Double) Ra - tc + (y + Tt) * tanA
        Dim xCone = Function(y As Double) Ra - tc + (y + Tt) * tanA - Dw
        xRib = xCone(yR1) + 0.35 * Dw
        xSmall = xCone(yR2) + 0.15 * Dw
        xm1 = xCone(yR1) + Dw / 2
        xm2 = xCone(yR2) + Dw / 2

        Ku(0, 0) = eP(0) : Ku(0, 1) = eP(1) : Ku(0, 2) = eP(2)

        ' Innenring rechts mit Bord oben und unten, Zeile 9 schließt.
        LagerPunkt(Ku, 1, Ri, 0)
        LagerPunkt(Ku, 2, xRib, 0)
        LagerPunkt(Ku, 3, xRib, yR1)
        LagerPunkt(Ku, 4, xCone(yR1), yR1)
        LagerPunkt(Ku, 5, xCone(yR2), yR2)
        LagerPunkt(Ku, 6, xSmall, yR2)
        LagerPunkt(Ku, 7, xSmall, -Bi)
        LagerPunkt(Ku, 8, Ri, -Bi)
        LagerPunkt(Ku, 9, Ri, 0)
        ' Außenring rechts, Zeile 14 schließt.
        LagerPunkt(Ku, 10, xCup(yC), yC)
        LagerPunkt(Ku, 11, Ra, yC)
        LagerPunkt(Ku, 12, Ra, -Tt)
        LagerPunkt(Ku, 13, xCup(-Tt), -Tt)
        LagerPunkt(Ku, 14, xCup(yC), yC)
        ' Rolle rechts im Schnitt, Zeile 19 schließt.
        LagerPunkt(Ku, 15, xCone(yR1), yR1)
        LagerPunkt(Ku, 16, xCup(yR1), yR1)
        LagerPunkt(Ku, 17, xCup(yR2), yR2)
        LagerPunkt(Ku, 18, xCone(yR2), yR2)
        LagerPunkt(Ku, 19, xCone(yR1), yR1)
        LagerSpiegeln(Ku, 1, 19, 20)

        ' Umriss der Seitenansicht: Bord des Innenrings über dem Außenring.
        LagerPunkt(Ku, 39, -xRib, 0)
        LagerPunkt(Ku, 40, xRib, 0)
        LagerPunkt(Ku, 41, xRib, yC)
        LagerPunkt(Ku, 42, Ra, yC)
        LagerPunkt(Ku, 43, Ra, -Tt)
        LagerPunkt(Ku, 44, -Ra, -Tt)
        LagerPunkt(Ku, 45, -Ra, yC)
        LagerPunkt(Ku, 46, -xRib, yC)
        LagerPunkt(Ku, 47, -xRib, 0)
        ' Linke Hälfte der Ansicht beim Halbschnitt.
        LagerPunkt(Ku, 50, 0, 0)
        LagerPunkt(Ku, 51, -xRib, 0)
        LagerPunkt(Ku, 52, -xRib, yC)
        LagerPunkt(Ku, 53, -Ra, yC)
        LagerPunkt(Ku, 54, -Ra, -Tt)
        LagerPunkt(Ku, 55, 0, -Tt)

        Ku(74, 0) = 0 : Ku(74, 1) = 1 : Ku(74, 2) = 0
        Anzahl = CShort(Max(3, Fix(2 * PI * (xm1 + xm2) / 2 / (1.25 * Dw))))

        Select Case Ansicht
            Case 1 ' Seitenansicht
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 39, 47, False)
                If Not vZ.Checked Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    For Each X As Double In {Ri, -Ri}
                        LagerPunkt(Ku, 48, X, 0) : LagerPunkt(Ku, 49, X, -Bi) : CAD.AddLine(Ku, 48, 49, 0, 0)
                    Next
                    LagerPunkt(Ku, 48, -Ri, -Bi) : LagerPunkt(Ku, 49, Ri, -Bi) : CAD.AddLine(Ku, 48, 49, 0, 0)
                End If
                LagerMittellinie(Ku, 56, False, Tt, Ra, Mb)

            Case 2, 3 ' Draufsicht auf den Innenringrücken (2) oder den Außenringrücken (3)
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                If Ansicht = 2 Then
                    LagerKreise(Ku, 48, Ra, xCup(yC), xRib, Ri)
                Else
                    LagerKreise(Ku, 48, Ra, xCup(-Tt), xSmall, Ri)
                End If
                ' Die Rollenenden sind zwischen Bord und Außenring zu sehen.
                For i = 0 To Anzahl - 1
                    Dim pk As Array = CAD.Polar(Ku, 0, 2 * PI * i / Anzahl, If(Ansicht = 2, xm1, xm2))
                    Ku(49, 0) = pk(0) : Ku(49, 1) = pk(1) : Ku(49, 2) = Ku(0, 2) : Ku(49, 3) = Dw / 2 - Spiel
                    CAD.AddCircle(Ku, 49)
                Next
                If Not vZ.Checked Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    If Ansicht = 2 Then LagerKreise(Ku, 48, xCup(-Tt)) Else LagerKreise(Ku, 48, xRib)
                End If
                LagerMittellinie(Ku, 56, True, Tt, Ra, Mb)

            Case 4, 5 ' Halbschnitt und Schnitt
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                CAD.AddHatch(Ku, 1, 9, -1, -1, Ha, 45, False, 0)
                CAD.AddHatch(Ku, 10, 14, -1, -1, Ha, 45, False, 0)
                If Ansicht = 5 Then
                    CAD.AddHatch(Ku, 20, 28, -1, -1, Ha, 45, False, 0)
                    CAD.AddHatch(Ku, 29, 33, -1, -1, Ha, 45, False, 0)
                End If

                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 1, 9, True)
                CAD.AddLwPolyline(Ku, 10, 14, True)
                CAD.AddLwPolyline(Ku, 15, 19, True)
                If Ansicht = 5 Then
                    CAD.AddLwPolyline(Ku, 20, 28, True)
                    CAD.AddLwPolyline(Ku, 29, 33, True)
                    CAD.AddLwPolyline(Ku, 34, 38, True)
                    ' Kanten der Bohrung und des Außenringrückens hinter der Schnittebene.
                    LagerPunkt(Ku, 48, -Ri, 0) : LagerPunkt(Ku, 49, Ri, 0) : CAD.AddLine(Ku, 48, 49, 0, 0)
                    LagerPunkt(Ku, 48, -Ri, -Bi) : LagerPunkt(Ku, 49, Ri, -Bi) : CAD.AddLine(Ku, 48, 49, 0, 0)
                    LagerPunkt(Ku, 48, -xCup(-Tt), -Tt) : LagerPunkt(Ku, 49, xCup(-Tt), -Tt) : CAD.AddLine(Ku, 48, 49, 0, 0)
                Else
                    CAD.AddLwPolyline(Ku, 50, 55, False)
                End If
                LagerMittellinie(Ku, 56, False, Tt, Ra, Mb)

            Case 6 ' Volumenkörper
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Maa = LagerDrehkörper(Ku, 1, 9, 74, Nothing)
                Maa = LagerDrehkörper(Ku, 10, 14, 74, Maa)
                ' Eine Rolle: halbes Profil um die eigene Achse (Zeile 60 nach 64) gedreht, dann um
                ' die Lagerachse auf ihren Platz gedreht.
                For i = 0 To Anzahl - 1
                    LagerPunkt(Ku, 60, xm1, yR1)
                    LagerPunkt(Ku, 61, xCup(yR1) - Spiel, yR1)
                    LagerPunkt(Ku, 62, xCup(yR2) - Spiel, yR2)
                    LagerPunkt(Ku, 63, xm2, yR2)
                    LagerPunkt(Ku, 64, xm1, yR1)
                    Ku(65, 0) = xm2 - xm1 : Ku(65, 1) = yR2 - yR1 : Ku(65, 2) = 0
                    Dim Rolle As Object = CAD.AddRegion(Ku, 60, 64)
                    Rolle = CAD.AddRevolvedSolid(Rolle, Ku, 60, 65)
                    Rolle = CAD.RotateObjekt(Rolle, Ku, 0, "Y", 2 * PI * i / Anzahl)
                    Rolle = CAD.RotateObjekt(Rolle, Ku, 0, "X", PI / 2)
                    Maa = CAD.Union3D(Rolle, Maa)
                Next
                LagerMittellinie(Ku, 56, False, Tt, Ra, Mb, True)
        End Select

        Teil.TeileNr = "ASK|000335"
        Teil.Maß = Teilename & " (" & Dd.ToString & "x" & Da.ToString & "x" & Tt.ToString & ")"
        Return Teil
    End Function

#End Region

#Region "Buchsen ISO 2795"

    ''' <summary>
    ''' Zylindrische Buchse Form J (Tabelle ISO2795J: d1, d2, b, f) mit Fasen f × 45° an allen
    ''' Kanten. Ansicht 1 Seitenansicht, 2 Draufsicht, 3 Halbschnitt, 4 Schnitt, 5 Volumenkörper.
    ''' </summary>
    Private Function BuchseZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short, ByVal eP As Array) As Definitionen.ProfDaten
        Dim Teil As Definitionen.ProfDaten
        Dim Ku(60, 3) As Double
        Dim d1, d2, Lb, F, R1, R2, Mb, Ha As Double

        d1 = Fu.StringInDouble(DaSa(0).Value)
        d2 = Fu.StringInDouble(DaSa(1).Value)
        Lb = Fu.StringInDouble(DaSa(2).Value)
        F = Fu.StringInDouble(DaSa(3).Value)
        Mb = CDbl(Reg.Lesen("O_EI", "MlÜs"))
        R1 = d1 / 2
        R2 = d2 / 2
        Ha = (R2 - R1) / 2.5

        Ku(0, 0) = eP(0) : Ku(0, 1) = eP(1) : Ku(0, 2) = eP(2)

        ' Querschnitt rechts im Uhrzeigersinn, Zeile 9 schließt.
        LagerPunkt(Ku, 1, R1 + F, 0)
        LagerPunkt(Ku, 2, R2 - F, 0)
        LagerPunkt(Ku, 3, R2, -F)
        LagerPunkt(Ku, 4, R2, -Lb + F)
        LagerPunkt(Ku, 5, R2 - F, -Lb)
        LagerPunkt(Ku, 6, R1 + F, -Lb)
        LagerPunkt(Ku, 7, R1, -Lb + F)
        LagerPunkt(Ku, 8, R1, -F)
        LagerPunkt(Ku, 9, R1 + F, 0)
        LagerSpiegeln(Ku, 1, 9, 10)

        ' Außenumriss der Ansicht; die linke Hälfte (Zeilen 23 bis 27) dient dem Halbschnitt.
        LagerPunkt(Ku, 19, 0, 0)
        LagerPunkt(Ku, 20, R2 - F, 0)
        LagerPunkt(Ku, 21, R2, -F)
        LagerPunkt(Ku, 22, R2, -Lb + F)
        LagerPunkt(Ku, 23, R2 - F, -Lb)
        LagerPunkt(Ku, 24, 0, -Lb)
        LagerSpiegeln(Ku, 19, 24, 25)

        Ku(58, 0) = 0 : Ku(58, 1) = 1 : Ku(58, 2) = 0

        Select Case Ansicht
            Case 1 ' Seitenansicht
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 19, 24, False)
                CAD.AddLwPolyline(Ku, 25, 30, False)
                BuchseKanten(Ku, R2, F, Lb - F)
                If Not vZ.Checked Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    For Each X As Double In {R1, -R1}
                        LagerPunkt(Ku, 31, X, -F) : LagerPunkt(Ku, 32, X, -Lb + F) : CAD.AddLine(Ku, 31, 32, 0, 0)
                    Next
                End If
                LagerMittellinie(Ku, 33, False, Lb, R2, Mb)

            Case 2 ' Draufsicht
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                LagerKreise(Ku, 31, R2, R2 - F, R1 + F, R1)
                LagerMittellinie(Ku, 33, True, Lb, R2, Mb)

            Case 3, 4 ' Halbschnitt und Schnitt
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                CAD.AddHatch(Ku, 1, 9, -1, -1, Ha, 45, False, 0)
                If Ansicht = 4 Then CAD.AddHatch(Ku, 10, 18, -1, -1, Ha, 45, False, 0)
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 1, 9, True)
                If Ansicht = 4 Then
                    CAD.AddLwPolyline(Ku, 10, 18, True)
                    ' Fasenkanten der Bohrung hinter der Schnittebene.
                    For Each Y As Double In {-F, -Lb + F}
                        LagerPunkt(Ku, 31, -R1, Y) : LagerPunkt(Ku, 32, R1, Y) : CAD.AddLine(Ku, 31, 32, 0, 0)
                    Next
                    For Each Y As Double In {0, -Lb}
                        LagerPunkt(Ku, 31, -R1 - F, Y) : LagerPunkt(Ku, 32, R1 + F, Y) : CAD.AddLine(Ku, 31, 32, 0, 0)
                    Next
                Else
                    CAD.AddLwPolyline(Ku, 25, 30, False)
                    LagerPunkt(Ku, 31, -R2, -F) : LagerPunkt(Ku, 32, 0, -F) : CAD.AddLine(Ku, 31, 32, 0, 0)
                    LagerPunkt(Ku, 31, -R2, -Lb + F) : LagerPunkt(Ku, 32, 0, -Lb + F) : CAD.AddLine(Ku, 31, 32, 0, 0)
                End If
                LagerMittellinie(Ku, 33, False, Lb, R2, Mb)

            Case 5 ' Volumenkörper
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                LagerDrehkörper(Ku, 1, 9, 58, Nothing)
                LagerMittellinie(Ku, 33, False, Lb, R2, Mb, True)
        End Select

        Teil.TeileNr = "ASK|002795"
        Teil.Maß = "Form J (" & d1.ToString & "x" & d2.ToString & "x" & Lb.ToString & ")"
        Return Teil
    End Function

    ''' <summary>
    ''' Bundbuchse Form V (Tabelle ISO2795V: d1, d2, d3, b1, b2, f, r): Bund mit Durchmesser d3 und
    ''' Dicke b2 oben, Schaft d2 bis zur Länge b1, Übergang mit Radius r, Fasen f × 45°.
    ''' Ansicht 1 Seitenansicht, 2 Draufsicht, 3 Halbschnitt, 4 Schnitt, 5 Volumenkörper.
    ''' </summary>
    Private Function BundBuchseZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short, ByVal eP As Array) As Definitionen.ProfDaten
        Dim Teil As Definitionen.ProfDaten
        Dim Ku(70, 3) As Double
        Dim d1, d2, d3, b1, b2, F, r, R1, R2, R3, Mb, Ha As Double

        d1 = Fu.StringInDouble(DaSa(0).Value)
        d2 = Fu.StringInDouble(DaSa(1).Value)
        d3 = Fu.StringInDouble(DaSa(2).Value)
        b1 = Fu.StringInDouble(DaSa(3).Value)
        b2 = Fu.StringInDouble(DaSa(4).Value)
        F = Fu.StringInDouble(DaSa(5).Value)
        r = Fu.StringInDouble(DaSa(6).Value)
        Mb = CDbl(Reg.Lesen("O_EI", "MlÜs"))
        R1 = d1 / 2
        R2 = d2 / 2
        R3 = d3 / 2
        Ha = (R2 - R1) / 2.5

        Ku(0, 0) = eP(0) : Ku(0, 1) = eP(1) : Ku(0, 2) = eP(2)

        ' Querschnitt rechts im Uhrzeigersinn, Zeile 12 schließt. Der Übergang unter dem Bund ist
        ' eine Hohlkehle, ihr Mittelpunkt liegt außerhalb des Werkstoffs.
        LagerPunkt(Ku, 1, R1 + F, 0)
        LagerPunkt(Ku, 2, R3 - F, 0)
        LagerPunkt(Ku, 3, R3, -F)
        LagerPunkt(Ku, 4, R3, -b2)
        LagerPunkt(Ku, 5, R2 + r, -b2)
        LagerPunkt(Ku, 6, R2, -b2 - r) : If r > 0 Then Ku(6, 3) = CAD.RadiusInAusbuchtung(Ku, 5, 6, r)
        LagerPunkt(Ku, 7, R2, -b1 + F)
        LagerPunkt(Ku, 8, R2 - F, -b1)
        LagerPunkt(Ku, 9, R1 + F, -b1)
        LagerPunkt(Ku, 10, R1, -b1 + F)
        LagerPunkt(Ku, 11, R1, -F)
        LagerPunkt(Ku, 12, R1 + F, 0)
        LagerSpiegeln(Ku, 1, 12, 13)

        ' Außenumriss rechts von der Achse; gespiegelt nach 35 für die linke Hälfte.
        LagerPunkt(Ku, 25, 0, 0)
        LagerPunkt(Ku, 26, R3 - F, 0)
        LagerPunkt(Ku, 27, R3, -F)
        LagerPunkt(Ku, 28, R3, -b2)
        LagerPunkt(Ku, 29, R2 + r, -b2)
        LagerPunkt(Ku, 30, R2, -b2 - r) : Ku(30, 3) = Ku(6, 3)
        LagerPunkt(Ku, 31, R2, -b1 + F)
        LagerPunkt(Ku, 32, R2 - F, -b1)
        LagerPunkt(Ku, 33, 0, -b1)
        LagerSpiegeln(Ku, 25, 33, 35)

        Ku(68, 0) = 0 : Ku(68, 1) = 1 : Ku(68, 2) = 0

        Select Case Ansicht
            Case 1 ' Seitenansicht
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 25, 33, False)
                CAD.AddLwPolyline(Ku, 35, 43, False)
                BuchseKanten(Ku, R3, F, 0)
                BuchseKanten(Ku, R2, 0, b1 - F)
                If Not vZ.Checked Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    For Each X As Double In {R1, -R1}
                        LagerPunkt(Ku, 45, X, -F) : LagerPunkt(Ku, 46, X, -b1 + F) : CAD.AddLine(Ku, 45, 46, 0, 0)
                    Next
                End If
                LagerMittellinie(Ku, 47, False, b1, R3, Mb)

            Case 2 ' Draufsicht auf den Bund
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                LagerKreise(Ku, 45, R3, R3 - F, R1 + F, R1)
                If Not vZ.Checked Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    LagerKreise(Ku, 45, R2)
                End If
                LagerMittellinie(Ku, 47, True, b1, R3, Mb)

            Case 3, 4 ' Halbschnitt und Schnitt
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                CAD.AddHatch(Ku, 1, 12, -1, -1, Ha, 45, False, 0)
                If Ansicht = 4 Then CAD.AddHatch(Ku, 13, 24, -1, -1, Ha, 45, False, 0)
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                CAD.AddLwPolyline(Ku, 1, 12, True)
                If Ansicht = 4 Then
                    CAD.AddLwPolyline(Ku, 13, 24, True)
                    For Each Y As Double In {-F, -b1 + F}
                        LagerPunkt(Ku, 45, -R1, Y) : LagerPunkt(Ku, 46, R1, Y) : CAD.AddLine(Ku, 45, 46, 0, 0)
                    Next
                    For Each Y As Double In {0, -b1}
                        LagerPunkt(Ku, 45, -R1 - F, Y) : LagerPunkt(Ku, 46, R1 + F, Y) : CAD.AddLine(Ku, 45, 46, 0, 0)
                    Next
                Else
                    CAD.AddLwPolyline(Ku, 35, 43, False)
                End If
                LagerMittellinie(Ku, 47, False, b1, R3, Mb)

            Case 5 ' Volumenkörper
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                LagerDrehkörper(Ku, 1, 12, 68, Nothing)
                LagerMittellinie(Ku, 47, False, b1, R3, Mb, True)
        End Select

        Teil.TeileNr = "ASK|002795"
        Teil.Maß = "Form V (" & d1.ToString & "x" & d2.ToString & "x" & b1.ToString & ")"
        Return Teil
    End Function

    ''' <summary>
    ''' Fasenkanten quer über eine Mantelfläche mit Radius R in der Seitenansicht, bei y = −Oben und
    ''' y = −Unten (0 lässt die Kante weg). Zeilen 56 und 57 werden benutzt.
    ''' </summary>
    Private Sub BuchseKanten(Ku As Array, R As Double, Oben As Double, Unten As Double)
        If Oben > 0 Then
            LagerPunkt(Ku, 56, -R, -Oben) : LagerPunkt(Ku, 57, R, -Oben) : CAD.AddLine(Ku, 56, 57, 0, 0)
        End If
        If Unten > 0 Then
            LagerPunkt(Ku, 56, -R, -Unten) : LagerPunkt(Ku, 57, R, -Unten) : CAD.AddLine(Ku, 56, 57, 0, 0)
        End If
    End Sub

#End Region

End Class
End Namespace
