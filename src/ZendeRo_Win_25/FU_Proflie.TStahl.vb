' Builds the drawing geometry of a steel section with sloped flange undersides and web faces. Art
' selects what is drawn: a 2D cross-section, an extruded 3D solid, a side view (S1) or a top view
' (S2, S3). TStahlZeichnen first fills the point table Punkt with sharp construction corners and
' derives the rounded outline from them. It mirrors the right half about the insertion x and then
' passes index ranges of that table to the Add helpers. The Profile checkboxes decide whether the
' reference outline, center line, dimensions and hatch are drawn. Each group is preceded by its
' own NummerSeiteErstellenSetzen call.
Namespace ZendeRo_Win_25
Partial Module FU_Proflie
    ''' <summary>
    ''' eP is the top-center insertion point, since the flange top lies at eP(1) and the section
    ''' bottom at eP(1) - H. Tg is the flange depth at a quarter of B and Ts the web width at
    ''' mid-height. r2, r1 and r3 round the flange edge, the flange-web junction and the web foot.
    ''' Neigung1 and Neigung2 are slopes in degrees, LG is the length, and MUb is the center-line
    ''' overhang.
    ''' </summary>
    Public Sub TStahlZeichnen(eP, H, B, Tg, Ts, r1, r2, r3, LG, AbBe1, AbBe2, SA, SchWi, SchD, MUb, Art, Neigung1, Neigung2)
        ' Each row holds x, y and z, plus an arc value in column 3 for the polyline segment that
        ' ends at that row; rows 0 to 31 cover every index used below.
        Dim Punkt(31, 3) As Double, p1, a, rg
        Dim HH, BB, TTs, TTg, arfb, Neigung1B, Neigung2B, vSSr1, NeigB
        Dim vSSr2 As Double
        ' Halves are used because every cross-section is built as a right half and then mirrored
        ' about eP(0).
        HH = H / 2 : BB = B / 2 : TTs = Ts / 2 : TTg = Tg / 2
        arfb = Math.PI / 180 : Neigung1B = Neigung1 / 2 : Neigung2B = Neigung2 / 2
        ' Half angles feed the tangent corrections. Example: Neigung1 = 16 and r2 = 5 give
        ' Neigung1B = 8 and tan 8° ≈ 0.1405, so NeigB ≈ 0.70 and the r2 arc starts 5 - 0.70 = 4.30
        ' from corner 1 along each edge.
        NeigB = Math.Tan(Neigung1B * arfb) * r2 'Vertikal
        ' Corner 2 joins the flange slope and the web slope, so its correction uses the sum of
        ' both half angles.
        vSSr1 = Math.Tan((Neigung1B + Neigung2B) * arfb) * r1
        vSSr2 = Math.Tan(Neigung2B * arfb) * r3

        ' p1 is the mirror axis: a right-half x is mapped to p1 - (x - p1). With p1 = 100, x = 130
        ' becomes 70.
        p1 = eP(0)
        rg = Nothing
        Dim LkeyWert As String = Reg.Lesen(Key, "Lkey")
        With Profile
            ' An Art value not listed in any Case matches nothing, so no entity is created.
            Select Case Art
                Case "DR-S", "3D-S", "DR-HB", "3D-HB", "DR-I", "3D-I", "DR-IP", "3D-IP", "DR-IP", "3D-IP"
                    ' Construction points: 12 lies on the flange underside at a quarter of B right
                    ' of center (B = 100 gives 25) and Tg below the top. 13 lies on the web face
                    ' at mid-height, 14 at bottom center, and 0 at the top right flange corner.
                    Punkt(12, 0) = eP(0) + BB / 2 : Punkt(12, 1) = eP(1) - Tg : Punkt(12, 2) = 0
                    Punkt(13, 0) = eP(0) + TTs : Punkt(13, 1) = eP(1) - HH : Punkt(13, 2) = 0
                    Punkt(14, 0) = eP(0) : Punkt(14, 1) = eP(1) - H : Punkt(14, 2) = 0
                    Punkt(0, 0) = eP(0) + BB : Punkt(0, 1) = eP(1) : Punkt(0, 2) = 0

                    ' Point 1 is taken where the vertical through point 0 (270°) meets the flange
                    ' underside through point 12, which rises by Neigung1B toward the edge.
                    a = Inters(Punkt, 0, , 270 * arfb, 12, , Neigung1B * arfb, 3)
                    Punkt(1, 0) = a(0) : Punkt(1, 1) = a(1) : Punkt(1, 2) = a(2)

                    ' Point 2 is where that underside, through points 1 and 12, meets the web face
                    ' through point 13, which leans Neigung2B off vertical.
                    a = Inters(Punkt, 1, 12, , 13, , (90.0 - Neigung2B) * arfb, 3)
                    Punkt(2, 0) = a(0) : Punkt(2, 1) = a(1) : Punkt(2, 2) = a(2)

                    ' Point 3 is where the web face, through points 2 and 13, meets the horizontal
                    ' through bottom point 14.
                    a = Inters(Punkt, 2, 13, , 14, , 0.0, 3)
                    Punkt(3, 0) = a(0) : Punkt(3, 1) = a(1) : Punkt(3, 2) = a(2)

                    ' Mirroring 3, 2 and 1 into 4, 5 and 6, followed by point 7 at the left flange
                    ' corner, makes 0 to 7 one continuous sharp-cornered outline.
                    Punkt(4, 0) = p1 - (Punkt(3, 0) - p1) : Punkt(4, 1) = Punkt(3, 1) : Punkt(4, 2) = 0
                    Punkt(5, 0) = p1 - (Punkt(2, 0) - p1) : Punkt(5, 1) = Punkt(2, 1) : Punkt(5, 2) = 0
                    Punkt(6, 0) = p1 - (Punkt(1, 0) - p1) : Punkt(6, 1) = Punkt(1, 1) : Punkt(6, 2) = 0
                    Punkt(7, 0) = Punkt(0, 0) - B : Punkt(7, 1) = Punkt(0, 1) : Punkt(7, 2) = 0

                    ' Point 8 repeats point 0, so the ranges 0..8 passed to AddHatch and AddRegion
                    ' end where they start.
                    Punkt(8, 0) = Punkt(0, 0) : Punkt(8, 1) = Punkt(0, 1) : Punkt(8, 2) = 0
                    ' The vertical center line runs from MUb above the top to MUb below the
                    ' bottom.
                    Punkt(9, 0) = eP(0) : Punkt(9, 1) = eP(1) + MUb : Punkt(9, 2) = 0
                    Punkt(10, 0) = Punkt(9, 0) : Punkt(10, 1) = eP(1) - MUb - H : Punkt(10, 2) = 0
                    ' Point 11 lies LG below point 0 and serves as the far end of the length
                    ' dimension in 3D.
                    Punkt(11, 0) = Punkt(0, 0) : Punkt(11, 1) = Punkt(0, 1) - LG : Punkt(11, 2) = 0

                    ' Point 30 mirrors web point 13, so 13–30 spans the web width at mid-height.
                    Punkt(30, 0) = p1 - (Punkt(13, 0) - p1) : Punkt(30, 1) = Punkt(13, 1) : Punkt(30, 2) = 0
                    a = Polar(Punkt, 2, Angle(Punkt, 2, 5), (Distance(Punkt, 2, 5)) / 2)
                    Punkt(31, 0) = a(0) : Punkt(31, 1) = a(1) : Punkt(31, 2) = a(2)

                    Select Case Art
                        Case "DR-S", "3D-S"
                            ' DR-S draws the sharp-cornered outline flat; 3D-S extrudes the same
                            ' corners.
                            If Art = "DR-S" Then
                                If .mM.Checked = True Then
                                    NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                    AddLine(Punkt, 9, 10, 0, 0)
                                End If

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    AddDimLinear(Punkt, 0, 7, AbBe1, "H", "")
                                    AddDimLinear(Punkt, 6, 7, -AbBe1, "V", "")
                                    AddDimLinear(Punkt, 0, 3, AbBe1, "V", "")
                                    AddDimLinear(Punkt, 3, 4, -AbBe1, "H", "")
                                End If

                                If .iSch.Checked = True Then
                                    NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                                    AddHatch(Punkt, 0, 8, -1, -1, SA, SchWi, SchD, 0)
                                End If

                                ' vZ only chooses between settings 1 and 3 for the section outline
                                ' itself.
                                If .vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If

                                rg = AddLwPolyline(Punkt, 0, 7, True)
                            Else
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                ' The region of points 0..8 is extruded by -LG, so the solid runs
                                ' opposite to the positive extrusion direction.
                                rg = AddExtruded(AddRegion(Punkt, 0, 8), -LG, 0)

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    ' Each dimension is rotated 90° about X or Y through its first
                                    ' point so it stands out of the section plane. The 0–11
                                    ' dimension, drawn LG long in Y, is turned this way to lie
                                    ' along the extruded length.
                                    RotateObjekt(AddDimLinear(Punkt, 7, 0, AbBe1, "H", ""), Punkt, 7, "X", Math.PI / 2)
                                    RotateObjekt(AddDimLinear(Punkt, 7, 6, -AbBe1, "V", ""), Punkt, 7, "Y", Math.PI / 2)
                                    AddDimLinear(Punkt, 7, 4, -AbBe1, "V", "")
                                    RotateObjekt(AddDimLinear(Punkt, 0, 11, AbBe1, "V", ""), Punkt, 0, "X", Math.PI / 2)
                                End If
                            End If

                        Case "DR-HB", "3D-HB"
                            ' The rounded outline uses the separate range starting at 15, so the
                            ' sharp corners 0 to 7 stay intact for the optional reference outline
                            ' and the dimensions.
                            Punkt(15, 0) = Punkt(0, 0) : Punkt(15, 1) = Punkt(0, 1) : Punkt(15, 2) = 0

                            ' Points 16 and 17 are the ends of the r2 arc, set back r2 - NeigB
                            ' from corner 1. Point 16 lies up the vertical edge, and point 17 lies
                            ' down the underside slope at 180° + Neigung1B.
                            Punkt(16, 0) = Punkt(1, 0) : Punkt(16, 1) = Punkt(1, 1) + r2 - NeigB : Punkt(16, 2) = 0

                            a = Polar(Punkt, 1, (Neigung1B + 180) * arfb, r2 - NeigB)
                            Punkt(17, 0) = a(0) : Punkt(17, 1) = a(1) : Punkt(17, 2) = a(2)

                            ' Points 18 and 19 are the ends of the r1 fillet at corner 2, one
                            ' along the flange underside and one down the web face.
                            a = Polar(Punkt, 2, Neigung1B * arfb, r1 - vSSr1)
                            Punkt(18, 0) = a(0) : Punkt(18, 1) = a(1) : Punkt(18, 2) = a(2)
                            a = Polar(Punkt, 2, (270 - Neigung2B) * arfb, r1 - vSSr1)
                            Punkt(19, 0) = a(0) : Punkt(19, 1) = a(1) : Punkt(19, 2) = a(2)

                            ' Points 20 and 21 are the ends of the r3 arc at web-foot corner 3,
                            ' one up the web face and one left along the bottom.
                            a = Polar(Punkt, 3, (90 - Neigung2B) * arfb, r3 - vSSr2)
                            Punkt(20, 0) = a(0) : Punkt(20, 1) = a(1) : Punkt(20, 2) = a(2)
                            a = Polar(Punkt, 3, 180 * arfb, r3 - vSSr2)
                            Punkt(21, 0) = a(0) : Punkt(21, 1) = a(1) : Punkt(21, 2) = a(2)

                            ' The mirror copies are stored in reverse order (21 down to 16), so
                            ' the range 15..28 continues around the left half without crossing.
                            Punkt(22, 0) = p1 - (Punkt(21, 0) - p1) : Punkt(22, 1) = Punkt(21, 1) : Punkt(22, 2) = 0
                            Punkt(23, 0) = p1 - (Punkt(20, 0) - p1) : Punkt(23, 1) = Punkt(20, 1) : Punkt(23, 2) = 0
                            Punkt(24, 0) = p1 - (Punkt(19, 0) - p1) : Punkt(24, 1) = Punkt(19, 1) : Punkt(24, 2) = 0
                            Punkt(25, 0) = p1 - (Punkt(18, 0) - p1) : Punkt(25, 1) = Punkt(18, 1) : Punkt(25, 2) = 0
                            Punkt(26, 0) = p1 - (Punkt(17, 0) - p1) : Punkt(26, 1) = Punkt(17, 1) : Punkt(26, 2) = 0
                            Punkt(27, 0) = p1 - (Punkt(16, 0) - p1) : Punkt(27, 1) = Punkt(16, 1) : Punkt(27, 2) = 0
                            ' Point 28 is the top left corner; point 29 repeats 15 so the hatch
                            ' range closes.
                            Punkt(28, 0) = Punkt(7, 0) : Punkt(28, 1) = Punkt(7, 1) : Punkt(28, 2) = 0
                            Punkt(29, 0) = Punkt(15, 0) : Punkt(29, 1) = Punkt(15, 1) : Punkt(29, 2) = 0

                            ' Each arc value is stored on the end point of its segment. The convex
                            ' flange-edge and foot arcs get a minus sign, opposite to the concave
                            ' r1 fillet.
                            Punkt(17, 3) = -RadiusInAusbuchtung(Punkt, 16, 17, r2)
                            Punkt(19, 3) = RadiusInAusbuchtung(Punkt, 18, 19, r1)
                            Punkt(21, 3) = -RadiusInAusbuchtung(Punkt, 20, 21, r3)
                            ' Mirrored arcs reuse the same value because reflection and reversed
                            ' traversal each flip the turn direction, so the two flips cancel.
                            Punkt(23, 3) = Punkt(21, 3)
                            Punkt(25, 3) = Punkt(19, 3)
                            Punkt(27, 3) = Punkt(17, 3)

                            ' The sharp-cornered outline 0..7 is drawn in addition, as a reference
                            ' under the rounded one.
                            If .mH.Checked = True Then
                                NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                AddLwPolyline(Punkt, 0, 7, True)
                            End If

                            If Art = "DR-HB" Then
                                If .vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If

                                rg = AddLwPolyline(Punkt, 15, 28, True)

                                If .mM.Checked = True Then
                                    NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                    AddLine(Punkt, 9, 10, 0, 0)
                                End If

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    AddDimLinear(Punkt, 28, 15, AbBe1, "H", "")
                                    AddDimLinear(Punkt, 0, 12, AbBe1, "V", "")
                                    ' AbBe1 + AbBe2 stacks the height dimension further out than
                                    ' the flange-depth dimension on the same side.
                                    AddDimLinear(Punkt, 15, 21, AbBe1 + AbBe2, "V", "")
                                    ' The points lie at mid-height, so an offset of HH + AbBe1
                                    ' places this web-width dimension AbBe1 beyond the section
                                    ' bottom.
                                    AddDimLinear(Punkt, 30, 13, -AbBe1 - HH, "H", "")
                                End If

                                If .iSch.Checked = True Then
                                    NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                                    AddHatch(Punkt, 15, 29, -1, -1, SA, SchWi, SchD, 0)
                                End If
                            Else
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)

                                rg = AddExtruded(AddRegion(Punkt, 15, 29), -LG, 0)

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    RotateObjekt(AddDimLinear(Punkt, 28, 29, AbBe1, "H", ""), Punkt, 28, "X", Math.PI / 2)
                                    AddDimLinear(Punkt, 15, 12, AbBe1, "V", "")
                                    AddDimLinear(Punkt, 28, 22, -AbBe1, "V", "")
                                    ' The same mid-height offset as in 2D applies, here with the
                                    ' points in reverse order and the sign flipped.
                                    AddDimLinear(Punkt, 13, 30, -(HH + AbBe1), "H", "")
                                    RotateObjekt(AddDimLinear(Punkt, 0, 11, AbBe1, "V", ""), Punkt, 0, "X", Math.PI / 2)
                                End If
                            End If

                        Case "DR-I", "3D-I"
                            Punkt(15, 0) = Punkt(0, 0) : Punkt(15, 1) = Punkt(0, 1) : Punkt(15, 2) = 0
                            ' Flange-edge rounding is built as in the HB case.
                            Punkt(16, 0) = Punkt(1, 0) : Punkt(16, 1) = Punkt(1, 1) + r2 - NeigB : Punkt(16, 2) = 0

                            a = Polar(Punkt, 1, (Neigung1B + 180) * arfb, r2 - NeigB)
                            Punkt(17, 0) = a(0) : Punkt(17, 1) = a(1) : Punkt(17, 2) = a(2)

                            a = Polar(Punkt, 2, Neigung1B * arfb, r1 - vSSr1)
                            Punkt(18, 0) = a(0) : Punkt(18, 1) = a(1) : Punkt(18, 2) = a(2)

                            ' The web below the fillet is treated as vertical: point 19 lies
                            ' straight below corner 2, and point 20 drops to the bottom without an
                            ' r3 arc.
                            Punkt(19, 0) = Punkt(2, 0) : Punkt(19, 1) = Punkt(2, 1) - r1 + vSSr1 : Punkt(19, 2) = 0

                            Punkt(20, 0) = Punkt(19, 0) : Punkt(20, 1) = Punkt(14, 1) : Punkt(20, 2) = 0


                            ' Mirroring again runs in reverse order, from 20 down to 16, to keep
                            ' 15..26 one continuous outline.
                            Punkt(21, 0) = p1 - (Punkt(20, 0) - p1) : Punkt(21, 1) = Punkt(20, 1) : Punkt(21, 2) = 0
                            Punkt(22, 0) = p1 - (Punkt(19, 0) - p1) : Punkt(22, 1) = Punkt(19, 1) : Punkt(22, 2) = 0
                            Punkt(23, 0) = p1 - (Punkt(18, 0) - p1) : Punkt(23, 1) = Punkt(18, 1) : Punkt(23, 2) = 0
                            Punkt(24, 0) = p1 - (Punkt(17, 0) - p1) : Punkt(24, 1) = Punkt(17, 1) : Punkt(24, 2) = 0
                            Punkt(25, 0) = p1 - (Punkt(16, 0) - p1) : Punkt(25, 1) = Punkt(16, 1) : Punkt(25, 2) = 0
                            Punkt(26, 0) = Punkt(7, 0) : Punkt(26, 1) = Punkt(7, 1) : Punkt(26, 2) = 0
                            Punkt(27, 0) = Punkt(15, 0) : Punkt(27, 1) = Punkt(15, 1) : Punkt(27, 2) = 0


                            ' Only r2 and r1 carry arcs here. Points 23 and 25 close the mirrored
                            ' segments 22→23 and 24→25, which copy 19→18 and 17→16.
                            Punkt(17, 3) = -RadiusInAusbuchtung(Punkt, 16, 17, r2)
                            Punkt(19, 3) = RadiusInAusbuchtung(Punkt, 18, 19, r1)
                            Punkt(23, 3) = Punkt(19, 3)
                            Punkt(25, 3) = Punkt(17, 3)

                            If .mH.Checked = True Then
                                NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                AddLwPolyline(Punkt, 0, 7, True)
                            End If

                            If Art = "DR-I" Then
                                If .vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If

                                rg = AddLwPolyline(Punkt, 15, 26, True)

                                If .mM.Checked = True Then
                                    NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                    AddLine(Punkt, 9, 10, 0, 0)
                                End If

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    AddDimLinear(Punkt, 26, 15, AbBe1, "H", "")
                                    AddDimLinear(Punkt, 0, 12, AbBe1, "V", "")
                                    ' The height dimension goes to point 20 on the bottom, stacked
                                    ' AbBe2 outside the flange dimension.
                                    AddDimLinear(Punkt, 15, 20, AbBe1 + AbBe2, "V", "")
                                    AddDimLinear(Punkt, 20, 21, -AbBe1, "H", "")
                                End If

                                If .iSch.Checked = True Then
                                    NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                                    AddHatch(Punkt, 15, 27, -1, -1, SA, SchWi, SchD, 0)
                                End If
                            Else
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                rg = AddExtruded(AddRegion(Punkt, 15, 27), -LG, 0)

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    RotateObjekt(AddDimLinear(Punkt, 26, 27, AbBe1, "H", ""), Punkt, 26, "X", Math.PI / 2)
                                    AddDimLinear(Punkt, 15, 12, AbBe1, "V", "")
                                    AddDimLinear(Punkt, 26, 21, -AbBe1, "V", "")
                                    AddDimLinear(Punkt, 13, 30, -(HH + AbBe1), "H", "")
                                    RotateObjekt(AddDimLinear(Punkt, 0, 11, AbBe1, "V", ""), Punkt, 0, "X", Math.PI / 2)
                                End If
                            End If

                        Case "DR-IP", "3D-IP"
                            Punkt(15, 0) = Punkt(0, 0) : Punkt(15, 1) = Punkt(0, 1) : Punkt(15, 2) = 0
                            ' Point 16 equals corner 1, so this variant has no flange-edge arc.
                            Punkt(16, 0) = Punkt(1, 0) : Punkt(16, 1) = Punkt(1, 1) : Punkt(16, 2) = 0
                            ' The r1 fillet ends are offset straight right and straight down from
                            ' corner 2, which fits the arc only when that corner is square.
                            Punkt(17, 0) = Punkt(2, 0) + r1 : Punkt(17, 1) = Punkt(2, 1) : Punkt(17, 2) = 0
                            Punkt(18, 0) = Punkt(2, 0) : Punkt(18, 1) = Punkt(2, 1) - r1 : Punkt(18, 2) = 0
                            ' Point 19 is the bottom right of the web, Ts/2 right of center, with
                            ' point 20 its mirror.
                            Punkt(19, 0) = Punkt(14, 0) + TTs : Punkt(19, 1) = Punkt(14, 1) : Punkt(19, 2) = 0
                            Punkt(20, 0) = p1 - (Punkt(19, 0) - p1) : Punkt(20, 1) = Punkt(14, 1) : Punkt(20, 2) = 0
                            Punkt(21, 0) = p1 - (Punkt(18, 0) - p1) : Punkt(21, 1) = Punkt(18, 1) : Punkt(21, 2) = 0
                            Punkt(22, 0) = p1 - (Punkt(17, 0) - p1) : Punkt(22, 1) = Punkt(17, 1) : Punkt(22, 2) = 0
                            Punkt(23, 0) = p1 - (Punkt(16, 0) - p1) : Punkt(23, 1) = Punkt(17, 1) : Punkt(23, 2) = 0
                            Punkt(24, 0) = Punkt(7, 0) : Punkt(24, 1) = Punkt(7, 1) : Punkt(24, 2) = 0
                            Punkt(25, 0) = Punkt(15, 0) : Punkt(25, 1) = Punkt(15, 1) : Punkt(25, 2) = 0

                            ' r1 is the only arc; point 22 closes the mirrored segment 21→22.
                            Punkt(18, 3) = RadiusInAusbuchtung(Punkt, 17, 18, r1)
                            Punkt(22, 3) = Punkt(18, 3)

                            If .mH.Checked = True Then
                                NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                AddLwPolyline(Punkt, 0, 7, True)
                            End If

                            If Art = "DR-IP" Then
                                If .vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If

                                rg = AddLwPolyline(Punkt, 15, 24, True)

                                If .mM.Checked = True Then
                                    NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                    AddLine(Punkt, 9, 10, 0, 0)
                                End If

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    AddDimLinear(Punkt, 24, 15, AbBe1, "H", "")
                                    AddDimLinear(Punkt, 15, 16, AbBe1, "V", "")
                                    AddDimLinear(Punkt, 15, 19, AbBe1 + AbBe2, "V", "")
                                    AddDimLinear(Punkt, 20, 19, -AbBe1, "H", "")
                                End If

                                If .iSch.Checked = True Then
                                    NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                                    AddHatch(Punkt, 15, 25, -1, -1, SA, SchWi, SchD, 0)
                                End If
                            Else
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                                rg = AddExtruded(AddRegion(Punkt, 15, 25), -LG, 0)

                                If .mB.Checked = True Then
                                    NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                    RotateObjekt(AddDimLinear(Punkt, 24, 25, AbBe1, "H", ""), Punkt, 24, "X", Math.PI / 2)
                                    ' Rotating about Y through point 23 stands the flange-depth
                                    ' dimension out of the section plane, as in the 3D-S case.
                                    RotateObjekt(AddDimLinear(Punkt, 23, 24, -AbBe1, "V", ""), Punkt, 23, "Y", Math.PI / 2)
                                    AddDimLinear(Punkt, 15, 19, AbBe1, "V", "")
                                    RotateObjekt(AddDimLinear(Punkt, 20, 19, AbBe1, "H", ""), Punkt, 20, "X", Math.PI / 2)

                                End If
                            End If
                    End Select
                ' The side view is a rectangle LG long and H high, with one extra line at depth Tg
                ' marking the flange underside.
                Case "S1"
                    Punkt(0, 0) = eP(0) : Punkt(0, 1) = eP(1) : Punkt(0, 2) = 0
                    Punkt(1, 0) = Punkt(0, 0) + LG : Punkt(1, 1) = Punkt(0, 1) : Punkt(1, 2) = 0
                    Punkt(2, 0) = Punkt(1, 0) : Punkt(2, 1) = Punkt(1, 1) - H : Punkt(2, 2) = 0
                    Punkt(3, 0) = Punkt(0, 0) : Punkt(3, 1) = Punkt(2, 1) : Punkt(3, 2) = 0
                    Punkt(4, 0) = Punkt(0, 0) : Punkt(4, 1) = Punkt(0, 1) - Tg : Punkt(4, 2) = 0
                    Punkt(5, 0) = Punkt(1, 0) : Punkt(5, 1) = Punkt(4, 1) : Punkt(5, 2) = 0

                    If .vZ.Checked = False Then
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    rg = AddLwPolyline(Punkt, 0, 3, True)
                    AddLine(Punkt, 4, 5, 0, 0)

                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        AddDimLinear(Punkt, 0, 4, -AbBe1, "V", "")
                        AddDimLinear(Punkt, 0, 1, AbBe1, "H", "")
                        AddDimLinear(Punkt, 1, 2, AbBe1, "V", "")
                    End If


                Case "S2", "S3"
                    ' The top view is a B-wide rectangle centered on eP(1) with web edges at
                    ' ±Ts/2. B = 100 and Ts = 10 give edges at +50 and -50 and web lines at +5 and
                    ' -5.
                    Punkt(0, 0) = eP(0) : Punkt(0, 1) = eP(1) + B / 2 : Punkt(0, 2) = 0
                    Punkt(1, 0) = Punkt(0, 0) + LG : Punkt(1, 1) = Punkt(0, 1) : Punkt(1, 2) = 0
                    Punkt(2, 0) = Punkt(1, 0) : Punkt(2, 1) = Punkt(1, 1) - B : Punkt(2, 2) = 0
                    Punkt(3, 0) = Punkt(0, 0) : Punkt(3, 1) = Punkt(2, 1) : Punkt(3, 2) = 0
                    Punkt(4, 0) = Punkt(0, 0) : Punkt(4, 1) = eP(1) + Ts / 2 : Punkt(4, 2) = 0
                    Punkt(5, 0) = Punkt(1, 0) : Punkt(5, 1) = Punkt(4, 1) : Punkt(5, 2) = 0
                    Punkt(6, 0) = Punkt(1, 0) : Punkt(6, 1) = Punkt(4, 1) - Ts : Punkt(6, 2) = 0
                    Punkt(7, 0) = Punkt(0, 0) : Punkt(7, 1) = Punkt(6, 1) : Punkt(7, 2) = 0

                    ' Point 8 repeats point 4, so the hatch range 4..8 closes the web strip 4, 5,
                    ' 6, 7.
                    Punkt(8, 0) = Punkt(4, 0) : Punkt(8, 1) = Punkt(4, 1) : Punkt(8, 2) = 0

                    ' The horizontal center line runs MUb past both ends of the length.
                    Punkt(9, 0) = eP(0) - MUb : Punkt(9, 1) = eP(1) : Punkt(9, 2) = 0
                    Punkt(10, 0) = Punkt(1, 0) + MUb : Punkt(10, 1) = Punkt(9, 1) : Punkt(10, 2) = 0

                    a = Polar(Punkt, 4, Angle(Punkt, 4, 6), (Distance(Punkt, 4, 6)) / 2)
                    Punkt(11, 0) = a(0) : Punkt(11, 1) = a(1) : Punkt(11, 2) = a(2)

                    If .mM.Checked = True Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        AddLine(Punkt, 9, 10, 0, 0)
                    End If

                    If .iSch.Checked = True Then
                        NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                        AddHatch(Punkt, 4, 8, -1, -1, SA, SchWi, SchD, 0)
                    End If

                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        AddDimLinear(Punkt, 4, 7, -AbBe1, "V", "")
                        AddDimLinear(Punkt, 0, 1, AbBe1, "H", "")
                        AddDimLinear(Punkt, 1, 2, AbBe1, "V", "")

                    End If

                    ' Here the outline is drawn after the hatch and dimensions, so its setting is
                    ' chosen only now.
                    If .vZ.Checked = False Then
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    rg = AddLwPolyline(Punkt, 0, 3, True)
                    ' For S3 the web lines get setting 3 even when vZ left the outline on setting
                    ' 1; S2 draws them with the outline's setting.
                    If Art = "S3" Then NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    AddLine(Punkt, 4, 5, 0, 0)
                    AddLine(Punkt, 6, 7, 0, 0)

            End Select
        End With
    End Sub

End Module
End Namespace
