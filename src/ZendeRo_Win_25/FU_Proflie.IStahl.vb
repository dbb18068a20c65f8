' Builds the CAD entities for a steel I-section from its dimensions, with Art choosing between a
' cross-section (a 2D outline or a 3D extrusion, in a sloped-flange "I" form or an "IP" form) and
' two rectangular views "S1" and "S2". All coordinates go into one point table, pkt, whose rows
' hold x, y, z and an arc value in column 3. Every drawing helper receives row ranges of that
' table, so the row numbering ties the geometry to the drawing calls. Cross-section points are
' worked out for the upper-right quarter, then mirrored about the mid-height line and the vertical
' axis through eP. Before each group of entities, NummerSeiteErstellenSetzen is called with a
' group number, and checkboxes on Profile decide which groups are drawn.
Imports ZendeRo_Win_25.CAD
Imports ZendeRo_Win_25.Main
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu


Namespace ZendeRo_Win_25
Partial Module FU_Proflie


    ''' <summary>
    ''' In the cross-section cases, eP is the top-centre point, because point 0 is placed at eP.x +
    ''' B/2, eP.y. H and B give the overall height and width, Tg is measured down from the top, Ts
    ''' is split evenly about the axis, LG is used as the extrusion depth or view length, MUb is how
    ''' far the centre line runs past the outline, and Neigung1 is taken in degrees.
    ''' </summary>
    Public Sub IStahlZeichnen(eP, H, B, Tg, Ts, r1, r2, LG, AbBe1, AbBe2, SA, SchWi, SchD, MUb, Art,
                          Neigung1)

        Dim PTmp, SPkt
        ' Rows 0 to 40 with four columns: x, y, z and an arc value in column 3. The arc value
        ' stays 0 (straight segment) unless a fillet step sets it.
        Dim pkt(40, 3) As Double
        Dim Winkel, ePx
        Dim R1m As Double
        Dim yoben, Bo2, tkui2, tko2, rad As Double
        Dim r3, r4 As Double

        ' Half sizes let the quarter-section be built from the axis and then mirrored.
        yoben = H / 2
        Bo2 = B / 2
        tkui2 = Ts / 2
        tko2 = Tg / 2
        ' Factor from degrees to radians (2π/360 = π/180). Every angle given to Inters and Polar
        ' is multiplied by it.
        rad = 2 * Math.PI / 360
        ' Only half of Neigung1 is used as the slope of the flange's inner face.
        Winkel = Neigung1 / 2
        r3 = 0
        r4 = 0
        ' Each fillet's distance from its corner is shortened by the radius times tan(Winkel). For
        ' example, Neigung1 = 14 gives Winkel = 7 and tan 7° ≈ 0.123, so with r2 = 4 we get r3 ≈
        ' 0.49 and the tip fillet starts about 3.51 from point 1. With no radius, the correction
        ' stays 0.
        If r2 <> 0 Then r3 = Math.Tan(Winkel * rad) * r2
        If r1 <> 0 Then r4 = Math.Tan(Winkel * rad) * r1

        ePx = eP(0)
        ' R1m is the y of mid-height. Lower points are mirrored across it as R1m - (y - R1m).
        R1m = eP(1) - yoben
        Dim o
        Dim x As String
        x = Reg.Lesen(Key, "Lkey")

        ' Inside this block, .mH, .mM, .mB, .iSch and .vZ are the checkboxes of Profile.
        With Profile
            Select Case Art

            ' The "DR-" codes draw a closed polyline outline. The "3D-" codes turn the same
            ' contour into a region and extrude it.
            Case "DR-I", "3D-I", "DR-IP", "3D-IP"
                ' Point 14 lies a quarter of the width right of the axis, Tg below the top, and
                ' serves as the anchor of the sloped inner flange face. Points 15 and 16 sit at
                ' mid-height, on the axis and on the right web face.
                pkt(14, 0) = eP(0) + Bo2 / 2
                pkt(14, 1) = eP(1) - Tg
                pkt(14, 2) = 0
                pkt(15, 0) = eP(0)
                pkt(15, 1) = eP(1) - yoben
                pkt(15, 2) = 0
                pkt(16, 0) = pkt(15, 0) + tkui2
                pkt(16, 1) = pkt(15, 1)
                pkt(16, 2) = 0

                ' Point 0 is the top-right corner. The remaining sharp-corner points are derived
                ' from it.
                pkt(0, 0) = eP(0) + Bo2
                pkt(0, 1) = eP(1)
                pkt(0, 2) = 0

                ' Inters is given point 0 with a 270° direction and point 14 with the half-slope
                ' angle. The point it returns is stored as point 1 on the right edge.
                SPkt = Inters(pkt, 0, Nothing, 270 * rad, 14, Nothing, Winkel * rad, 3)

                pkt(1, 0) = SPkt(0)
                pkt(1, 1) = SPkt(1)
                pkt(1, 2) = SPkt(2)

                ' Inters is given the line through points 1 and 14 and a 90° direction through
                ' point 16. The result, point 2, is the corner where the inner flange face meets
                ' the web face.
                SPkt = Inters(pkt, 1, 14, Nothing, 16, Nothing, 90 * rad, 3)

                pkt(2, 0) = SPkt(0)
                pkt(2, 1) = SPkt(1)
                pkt(2, 2) = SPkt(2)

                pkt(3, 0) = pkt(2, 0)
                ' Mirrored across mid-height: with R1m = 100 and point 2 at y = 130, point 3 gets
                ' y = 70.
                pkt(3, 1) = R1m - (pkt(2, 1) - R1m)
                pkt(3, 2) = 0

                pkt(4, 0) = pkt(1, 0)
                pkt(4, 1) = R1m - (pkt(1, 1) - R1m)
                pkt(4, 2) = 0

                pkt(5, 0) = pkt(0, 0)
                pkt(5, 1) = pkt(0, 1) - H
                pkt(5, 2) = 0

                ' Mirrored across the vertical axis: with ePx = 0 and point 5 at x = 75, point 6
                ' gets x = -75. Points 6 to 10 come from points 5 to 1 in reverse order, so the
                ' outline continues around the left side.
                pkt(6, 0) = ePx - (pkt(5, 0) - ePx)
                pkt(6, 1) = pkt(5, 1)
                pkt(6, 2) = 0

                pkt(7, 0) = ePx - (pkt(4, 0) - ePx)
                pkt(7, 1) = pkt(4, 1)
                pkt(7, 2) = 0

                pkt(8, 0) = ePx - (pkt(3, 0) - ePx)
                pkt(8, 1) = pkt(3, 1)
                pkt(8, 2) = 0

                pkt(9, 0) = ePx - (pkt(2, 0) - ePx)
                pkt(9, 1) = pkt(2, 1)
                pkt(9, 2) = 0

                pkt(10, 0) = ePx - (pkt(1, 0) - ePx)
                pkt(10, 1) = pkt(1, 1)
                pkt(10, 2) = 0

                pkt(11, 0) = pkt(0, 0) - B
                pkt(11, 1) = pkt(0, 1)
                pkt(11, 2) = 0

                pkt(12, 0) = pkt(0, 0)
                pkt(12, 1) = pkt(0, 1)
                pkt(12, 2) = 0

                ' Point 13 lies LG below point 0. It is used only as the far end of the length
                ' dimension in the 3D branches.
                pkt(13, 0) = pkt(0, 0)
                pkt(13, 1) = pkt(0, 1) - LG
                pkt(13, 2) = 0

                ' The centre line runs from MUb above the top to MUb below the bottom.
                pkt(17, 0) = eP(0)
                pkt(17, 1) = eP(1) + MUb
                pkt(17, 2) = 0

                pkt(18, 0) = pkt(17, 0)
                pkt(18, 1) = eP(1) - MUb - H
                pkt(18, 2) = 0

                ' Point 19 is the midpoint between points 2 and 9, found by stepping half their
                ' distance from 2 toward 9.
                PTmp = Polar(pkt, 2, Angle(pkt, 2, 9), Distance(pkt, 2, 9) / 2)

                pkt(19, 0) = PTmp(0)
                pkt(19, 1) = PTmp(1)
                pkt(19, 2) = PTmp(2)
                Select Case Art
                            Case "DR-I", "3D-I"
                                ' The rounded contour for the sloped-flange section runs from
                                ' point 20 (top-right corner) through the tip and root fillets
                                ' down to point 30, then back up the left side to 39 and 40.
                                pkt(20, 0) = pkt(0, 0)
                                pkt(20, 1) = pkt(0, 1)
                                pkt(20, 2) = 0

                                pkt(21, 0) = pkt(1, 0)
                                ' The tip fillet starts r2 - r3 above point 1 on the vertical
                                ' edge.
                                pkt(21, 1) = pkt(1, 1) + r2 - r3

                                pkt(16, 2) = 0
                                ' The tip fillet ends r2 - r3 from point 1, measured along the
                                ' sloped face toward the web (slope angle + 180°).
                                PTmp = Polar(pkt, 1, (Winkel + 180) * rad, r2 - r3)

                                pkt(22, 0) = PTmp(0)
                                pkt(22, 1) = PTmp(1)
                                pkt(22, 2) = PTmp(2)

                                ' The root fillet starts r1 - r4 from point 2 along the sloped
                                ' face, toward the flange tip. Point 24 ends it r1 - r4 down the
                                ' web face.
                                PTmp = Polar(pkt, 2, Winkel * rad, r1 - r4)

                                pkt(23, 0) = PTmp(0)
                                pkt(23, 1) = PTmp(1)
                                pkt(23, 2) = PTmp(2)

                                pkt(24, 0) = pkt(2, 0)
                                pkt(24, 1) = pkt(2, 1) - r1 + r4
                                pkt(24, 2) = 0

                                ' The lower fillet points mirror 24, 23, 22 and 21 across
                                ' mid-height, in reverse order, so the traversal stays continuous.
                                pkt(25, 0) = pkt(24, 0)
                                pkt(25, 1) = R1m - (pkt(24, 1) - R1m)
                                pkt(25, 2) = 0

                                pkt(26, 0) = pkt(23, 0)
                                pkt(26, 1) = R1m - (pkt(23, 1) - R1m)
                                pkt(26, 2) = 0

                                pkt(27, 0) = pkt(22, 0)
                                pkt(27, 1) = R1m - (pkt(22, 1) - R1m)
                                pkt(27, 2) = 0

                                pkt(28, 0) = pkt(21, 0)
                                pkt(28, 1) = R1m - (pkt(21, 1) - R1m)
                                pkt(28, 2) = 0

                                ' Points 29 and 30 are the bottom-right and bottom-left corners.
                                pkt(29, 0) = pkt(20, 0)
                                pkt(29, 1) = pkt(20, 1) - H
                                pkt(29, 2) = 0

                                pkt(30, 0) = pkt(29, 0) - B
                                pkt(30, 1) = pkt(29, 1)
                                pkt(30, 2) = 0

                                ' The left side reuses points 28 down to 21 mirrored about the
                                ' axis, in that order, so the contour runs upward without crossing
                                ' itself.
                                pkt(31, 0) = ePx - (pkt(28, 0) - ePx)
                                pkt(31, 1) = pkt(28, 1)
                                pkt(31, 2) = 0

                                pkt(32, 0) = ePx - (pkt(27, 0) - ePx)
                                pkt(32, 1) = pkt(27, 1)
                                pkt(32, 2) = 0

                                pkt(33, 0) = ePx - (pkt(26, 0) - ePx)
                                pkt(33, 1) = pkt(26, 1)
                                pkt(33, 2) = 0

                                pkt(34, 0) = ePx - (pkt(25, 0) - ePx)
                                pkt(34, 1) = pkt(25, 1)
                                pkt(34, 2) = 0

                                pkt(35, 0) = ePx - (pkt(24, 0) - ePx)
                                pkt(35, 1) = pkt(24, 1)
                                pkt(35, 2) = 0

                                pkt(36, 0) = ePx - (pkt(23, 0) - ePx)
                                pkt(36, 1) = pkt(23, 1)
                                pkt(36, 2) = 0

                                pkt(37, 0) = ePx - (pkt(22, 0) - ePx)
                                pkt(37, 1) = pkt(22, 1)
                                pkt(37, 2) = 0

                                pkt(38, 0) = ePx - (pkt(21, 0) - ePx)
                                pkt(38, 1) = pkt(21, 1)
                                pkt(38, 2) = 0

                                ' Point 40 repeats point 20. The region and hatch ranges 20 to 40
                                ' therefore end where they began.
                                pkt(39, 0) = pkt(11, 0)
                                pkt(39, 1) = pkt(11, 1)
                                pkt(39, 2) = 0

                                pkt(40, 0) = pkt(20, 0)
                                pkt(40, 1) = pkt(20, 1)
                                pkt(40, 2) = 0
                                ' The tip arc value is negated relative to the root value because
                                ' the two fillets turn in opposite directions.
                                pkt(22, 3) = -RadiusInAusbuchtung(pkt, 21, 22, r2)
                                pkt(24, 3) = RadiusInAusbuchtung(pkt, 23, 24, r1)

                                ' Every mirrored fillet reuses one of the two computed arc values.
                                ' Points 26, 34 and 36 take the root value, and points 28, 32 and
                                ' 38 take the tip value.
                                pkt(26, 3) = pkt(24, 3)
                                pkt(28, 3) = pkt(22, 3)

                                pkt(32, 3) = pkt(22, 3)
                                pkt(34, 3) = pkt(24, 3)

                                pkt(36, 3) = pkt(24, 3)
                                pkt(38, 3) = pkt(22, 3)

                                ' Stahl
                                If .mH.Checked = True Then
                                    ' The steel group outlines the sharp-cornered section from
                                    ' points 0 to 11, ignoring the radii.
                                    NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                    AddLwPolyline(pkt, 0, 11, True)
                                End If

                        '-----------------------------------------------------------------
                        If Art = "DR-I" Then
                            '-----------------------------------------------------------------
                            ' Volumen
                            If (.vZ.Checked = False) Then NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            ' The closed polyline stops at 39 because point 40 duplicates 20 and
                            ' the closed flag already joins the ends.
                            o = AddLwPolyline(pkt, 20, 39, True)

                            'Mittellinie*****************************************************
                            If .mM.Checked Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                AddLine(pkt, 17, 18, 0, 0)
                            End If

                            'Bemaßung*****************************************************
                            If .mB.Checked Then
                                ' The upper width dimension between points 24 and 35 adds the drop
                                ' from point 20 to point 24 to AbBe1. For example, a top at 300,
                                ' point 24 at 270 and AbBe1 = 20 give an offset of 50 from point
                                ' 24, i.e. 20 beyond the top edge. The overall width uses twice
                                ' AbBe1, so it sits further out.
                                NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                'Breite oben Stützen
                                AddDimLinear(pkt, 24, 35, AbBe1 + pkt(20, 1) - pkt(24, 1), "H", "")

                                'Breite Gesamt
                                AddDimLinear(pkt, 39, 40, AbBe1 + AbBe1, "H", "")

                                'Höhe links
                                AddDimLinear(pkt, 0, 14, AbBe1, "V", "")

                                'Höhe Steg rechts
                                AddDimLinear(pkt, 20, 29, AbBe1 + AbBe2, "V", "")
                            End If

                            'Schraffur**********************************************'
                            If .iSch.Checked Then
                                NummerSeiteErstellenSetzen(8, "ME", True, True, True) 'Schraffur
                                ' The hatch boundary uses the full range 20 to 40, closing point
                                ' included.
                                AddHatch(pkt, 20, 40, -1, -1, SA, SchWi, SchD, 0)
                            End If

                        Else

                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)

                            ' The region from points 20 to 40 is extruded by -LG. Its dimensions
                            ' are then turned 90° about X at their first point, so they stand in
                            ' the plane of the extrusion.
                            o = AddExtruded(AddRegion(pkt, 20, 40), -LG, 0)

                            If .mB.Checked = True Then
                                NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                ' The width dimensions and the length dimension from 0 to 13 are
                                ' rotated. The two vertical section dimensions stay in the drawing
                                ' plane.
                                RotateObjekt(AddDimLinear(pkt, 39, 40, AbBe1, "H", ""), pkt, 39, "X", Math.PI / 2)
                                '---------------------------------------------------------------
                                RotateObjekt(AddDimLinear(pkt, 34, 25, AbBe1, "H", ""), pkt, 34, "X", Math.PI / 2)
                                'Breite Gesamt
                                AddDimLinear(pkt, 20, 14, AbBe1, "V", "")
                                '---------------------------------------------------------------

                                'Höhe Steg rechts
                                AddDimLinear(pkt, 39, 30, -AbBe1, "V", "")
                                '---------------------------------------------------------------
                                RotateObjekt(AddDimLinear(pkt, 0, 13, AbBe1, "V", ""), pkt, 0, "X", Math.PI / 2)
                            End If
                        End If

                Case "DR-IP", "3D-IP"
                    ' The "IP" contour keeps the sharp flange tip at point 21 and rounds only the
                    ' four root corners with r1.
                    pkt(20, 0) = pkt(0, 0)
                    pkt(20, 1) = pkt(0, 1)
                    pkt(20, 2) = 0

                    pkt(21, 0) = pkt(1, 0)
                    pkt(21, 1) = pkt(1, 1)
                    pkt(21, 2) = 0

                    ' Here the root fillet ends are set r1 right of point 2 along the flange face
                    ' and r1 below it on the web, without any slope correction.
                    pkt(22, 0) = pkt(2, 0) + r1
                    pkt(22, 1) = pkt(2, 1)
                    pkt(22, 2) = 0

                    pkt(23, 0) = pkt(2, 0)
                    pkt(23, 1) = pkt(2, 1) - r1
                    pkt(23, 2) = 0

                    ' Points 24 and 25 mirror points 23 and 22 across mid-height.
                    pkt(24, 0) = pkt(23, 0)
                    pkt(24, 1) = R1m - (pkt(23, 1) - R1m)
                    pkt(24, 2) = 0

                    pkt(25, 0) = pkt(22, 0)
                    pkt(25, 1) = R1m - (pkt(22, 1) - R1m)
                    pkt(25, 2) = 0

                    ' Points 26 to 29 copy the sharp lower points 4, 5, 6 and 7. Point 27 works
                    ' out to the same spot as point 5, since point 20 shares point 0's y.
                    pkt(26, 0) = pkt(4, 0)
                    pkt(26, 1) = pkt(4, 1)
                    pkt(26, 2) = 0

                    pkt(27, 0) = pkt(5, 0)
                    pkt(27, 1) = pkt(20, 1) - H
                    pkt(27, 2) = 0

                    pkt(28, 0) = pkt(6, 0)
                    pkt(28, 1) = pkt(6, 1)
                    pkt(28, 2) = 0

                    pkt(29, 0) = pkt(7, 0)
                    pkt(29, 1) = pkt(7, 1)
                    pkt(29, 2) = 0

                    ' The left fillet points mirror 25, 24, 23 and 22 about the axis, in reverse,
                    ' to keep the traversal order.
                    pkt(30, 0) = ePx - (pkt(25, 0) - ePx)
                    pkt(30, 1) = pkt(25, 1)
                    pkt(30, 2) = 0

                    pkt(31, 0) = ePx - (pkt(24, 0) - ePx)
                    pkt(31, 1) = pkt(24, 1)
                    pkt(31, 2) = 0

                    pkt(32, 0) = ePx - (pkt(23, 0) - ePx)
                    pkt(32, 1) = pkt(23, 1)
                    pkt(32, 2) = 0

                    pkt(33, 0) = ePx - (pkt(22, 0) - ePx)
                    pkt(33, 1) = pkt(22, 1)
                    pkt(33, 2) = 0

                    ' Point 34 is the left flange tip and point 35 the top-left corner. Point 36
                    ' repeats point 20 to close the range 20 to 36.
                    pkt(34, 0) = pkt(10, 0)
                    pkt(34, 1) = pkt(10, 1)
                    pkt(34, 2) = 0

                    pkt(35, 0) = pkt(11, 0)
                    pkt(35, 1) = pkt(11, 1)
                    pkt(35, 2) = 0

                    pkt(36, 0) = pkt(20, 0)
                    pkt(36, 1) = pkt(20, 1)
                    pkt(36, 2) = 0

                    ' A single root arc value is computed and copied to the other three rounded
                    ' corners.
                    pkt(23, 3) = RadiusInAusbuchtung(pkt, 22, 23, r1)
                    pkt(25, 3) = pkt(23, 3)

                    pkt(31, 3) = pkt(23, 3)
                    pkt(33, 3) = pkt(23, 3)

                    ' Stahl
                    If .mH.Checked = True Then
                        NummerSeiteErstellenSetzen(7, "ME", True, True, True)  'Stahl
                        AddLwPolyline(pkt, 0, 11, True)
                    End If

                    If Art = "DR-IP" Then
                        '-----------------------------------------------------------------
                        ' Volumen
                        If (.vZ.Checked = False) Then NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        ' The closed polyline leaves out point 36, which duplicates point 20.
                        o = AddLwPolyline(pkt, 20, 35, True)

                        'Mittellinie*****************************************************
                        If .mM.Checked Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            AddLine(pkt, 17, 18, 0, 0)
                        End If

                        'Bemaßung*****************************************************
                        If .mB.Checked Then
                            ' Points 32 and 23 lie r1 below point 2, so r1 + Tg is added to AbBe1
                            ' to move this width dimension out past the flange.
                            NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            'Breite oben Stützen
                            AddDimLinear(pkt, 32, 23, AbBe1 + r1 + Tg, "H", "")

                            'Breite Gesamt
                            AddDimLinear(pkt, 35, 36, AbBe1 + AbBe2, "H", "")

                            'Höhe links
                            AddDimLinear(pkt, 20, 21, AbBe1, "V", "")

                            'Höhe Steg rechts
                            AddDimLinear(pkt, 20, 27, AbBe1 + AbBe2, "V", "")
                        End If

                            'Schraffur**********************************************'
                            If .iSch.Checked Then
                                NummerSeiteErstellenSetzen(8, "ME", True, True, True)  'Schraffur
                                ' Hatch over the full closed range 20 to 36.
                                AddHatch(pkt, 20, 36, -1, -1, SA, SchWi, SchD, 0)
                            End If


                     Else
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' As in the sloped-flange case, the closed region is extruded by -LG.
                            ' The width dimension and the length dimension from 0 to 13 are
                            ' rotated about X, while the vertical dimension from 28 to 35 is
                            ' rotated about Y at point 34.
                            o = AddExtruded(AddRegion(pkt, 20, 36), -LG, 0)

                            If .mB.Checked = True Then
                                NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                                RotateObjekt(AddDimLinear(pkt, 35, 36, AbBe1, "H", ""), pkt, 35, "X", Math.PI / 2)
                                RotateObjekt(AddDimLinear(pkt, 28, 35, -AbBe1, "V", ""), pkt, 34, "Y", Math.PI / 2)
                                'Breite Gesamt

                                AddDimLinear(pkt, 20, 21, AbBe1, "V", "")
                                RotateObjekt(AddDimLinear(pkt, 31, 24, AbBe1, "H", ""), pkt, 31, "X", Math.PI / 2)

                                '---------------------------------------------------------------

                                RotateObjekt(AddDimLinear(pkt, 0, 13, AbBe1, "V", ""), pkt, 0, "X", Math.PI / 2)
                            End If
                    End If
                End Select

                ' "S1" draws an LG × H rectangle with its top-left corner at eP.
                Case "S1"
                    pkt(0, 0) = eP(0)
                    pkt(0, 1) = eP(1)
                    pkt(0, 2) = 0

                    pkt(1, 0) = pkt(0, 0) + LG
                    pkt(1, 1) = pkt(0, 1)
                    pkt(1, 2) = 0

                    pkt(2, 0) = pkt(1, 0)
                    pkt(2, 1) = pkt(1, 1) - H
                    pkt(2, 2) = 0

                    pkt(3, 0) = pkt(0, 0)
                    pkt(3, 1) = pkt(2, 1)
                    pkt(3, 2) = 0

                    ' Points 4 to 7 define two full-length lines Tg below the top and Tg above the
                    ' bottom.
                    pkt(4, 0) = pkt(0, 0)
                    pkt(4, 1) = pkt(0, 1) - Tg
                    pkt(4, 2) = 0

                    pkt(5, 0) = pkt(1, 0)
                    pkt(5, 1) = pkt(4, 1)
                    pkt(5, 2) = 0

                    pkt(6, 0) = pkt(0, 0)
                    pkt(6, 1) = pkt(3, 1) + Tg
                    pkt(6, 2) = 0

                    pkt(7, 0) = pkt(2, 0)
                    pkt(7, 1) = pkt(6, 1)
                    pkt(7, 2) = 0

                    ' The centre line at mid-height overhangs both ends by MUb.
                    pkt(8, 0) = pkt(0, 0) - MUb
                    pkt(8, 1) = pkt(0, 1) - yoben
                    pkt(8, 2) = 0

                    pkt(9, 0) = pkt(1, 0) + MUb
                    pkt(9, 1) = pkt(8, 1)
                    pkt(9, 2) = 0

                    ' Setting 1 is chosen when vZ is unchecked, otherwise setting 3. The outline
                    ' and both flange lines are then created.
                    If .vZ.Checked = False Then NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    o = AddLwPolyline(pkt, 0, 3, True)

                    AddLine(pkt, 4, 5, 0, 0)
                    AddLine(pkt, 6, 7, 0, 0)

                    'Mittellinie*****************************************************
                    If .mM.Checked Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        AddLine(pkt, 8, 9, 0, 0)
                    End If

                    ' The dimensions cover the flange thickness on the left, the length along the
                    ' top, and the height on the right.
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        AddDimLinear(pkt, 0, 4, -AbBe1, "V", "")
                        AddDimLinear(pkt, 0, 1, AbBe1, "H", "")
                        AddDimLinear(pkt, 1, 2, AbBe1, "V", "")
                    End If
                ' "S2" draws an LG × B rectangle centred vertically on eP(1).
                Case "S2"
                    pkt(0, 0) = eP(0)
                    pkt(0, 1) = eP(1) + B / 2
                    pkt(0, 2) = 0

                    pkt(1, 0) = pkt(0, 0) + LG
                    pkt(1, 1) = pkt(0, 1)
                    pkt(1, 2) = 0

                    pkt(2, 0) = pkt(1, 0)
                    pkt(2, 1) = pkt(1, 1) - B
                    pkt(2, 2) = 0

                    pkt(3, 0) = pkt(0, 0)
                    pkt(3, 1) = pkt(2, 1)
                    pkt(3, 2) = 0

                    ' Points 4 to 7 run around a strip Ts high centred on eP(1). Point 8 repeats
                    ' point 4, so the hatch range 4 to 8 is closed.
                    pkt(4, 0) = pkt(0, 0)
                    pkt(4, 1) = eP(1) + Ts / 2
                    pkt(4, 2) = 0

                    pkt(5, 0) = pkt(1, 0)
                    pkt(5, 1) = pkt(4, 1)
                    pkt(5, 2) = 0

                    pkt(6, 0) = pkt(1, 0)
                    pkt(6, 1) = pkt(4, 1) - Ts
                    pkt(6, 2) = 0

                    pkt(7, 0) = pkt(0, 0)
                    pkt(7, 1) = pkt(6, 1)
                    pkt(7, 2) = 0

                    pkt(8, 0) = pkt(4, 0)
                    pkt(8, 1) = pkt(4, 1)
                    pkt(8, 2) = 0

                    ' The centre line lies at eP(1) and overhangs both ends by MUb.
                    pkt(9, 0) = eP(0) - MUb
                    pkt(9, 1) = eP(1)
                    pkt(9, 2) = 0

                    pkt(10, 0) = pkt(1, 0) + MUb
                    pkt(10, 1) = pkt(9, 1)
                    pkt(10, 2) = 0

                    ' Point 11 is the midpoint between points 4 and 6, found by stepping half
                    ' their distance from 4 toward 6.
                    PTmp = Polar(pkt, 4, Angle(pkt, 4, 6), Distance(pkt, 4, 6) / 2)

                    pkt(11, 0) = PTmp(0)
                    pkt(11, 1) = PTmp(1)
                    pkt(11, 2) = PTmp(2)
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        AddDimLinear(pkt, 4, 7, -AbBe1, "V", "")
                        AddDimLinear(pkt, 0, 1, AbBe1, "H", "")
                        AddDimLinear(pkt, 1, 2, AbBe1, "V", "")
                    End If

                    'Mittellinie*****************************************************
                    If .mM.Checked Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        AddLine(pkt, 9, 10, 0, 0)
                    End If

                    'Schraffur**********************************************
                    If .iSch.Checked Then
                        ' The strip between the two long lines is hatched.
                        NummerSeiteErstellenSetzen(8, "ME", True, True, True)  'Schraffur
                        AddHatch(pkt, 4, 8, -1, -1, SA, SchWi, SchD, 0)
                    End If

                    ' Setting 1 is used here only when hatching is on and vZ is off; any other
                    ' combination selects 3. For example, with hatch off and vZ off the two lines
                    ' are created under setting 3.
                    If .iSch.Checked And .vZ.Checked = False Then NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else NummerSeiteErstellenSetzen(3, "ME", True, True, True)

                    AddLine(pkt, 4, 5, 0, 0)
                    AddLine(pkt, 6, 7, 0, 0)

                    ' The setting is chosen again from vZ alone, so the outer rectangle does not
                    ' inherit the hatch-dependent choice above.
                    If .vZ.Checked = False Then NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    o = AddLwPolyline(pkt, 0, 3, True)

            End Select
        End With
    End Sub




End Module
End Namespace
