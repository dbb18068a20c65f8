' Draws a regular hexagon bar with width across flats Sw through the CAD helper, in one of three
' layouts chosen by Art. The layouts are a face view with optional axes, dimensions and circles, a
' side-view rectangle of length LG with optional hatching, or a solid extruded by LG. All geometry
' is first written into the point table Po, whose rows are then passed by index to the CAD calls,
' so each row must be filled before the call that reads it. The Checked flags on Profile decide
' which extras appear, and each group is preceded by a NummerSeiteErstellenSetzen call with its
' own number.
Imports System.Math
Imports ZendeRo_Win_25.Layer
Namespace ZendeRo_Win_25
Partial Module FU_Proflie
    ''' <summary>
    ''' eP is read as an X, Y, Z point, and MUb lengthens the axis lines past the outline. AbBe1 and
    ''' AbBe2 offset the dimension lines, and SA, SchWi and SchD go straight to the hatch. Any Art
    ''' other than DR, S1, S2 or 3D draws nothing.
    ''' </summary>
    Public Sub SechskantZeichnen(ByVal eP As Object, ByVal Sw As Object, ByVal LG As Object, ByVal AbBe1 As Object,
                                 ByVal AbBe2 As Object, ByVal SA As Object, ByVal SchWi As Object, ByVal SchD As Object,
                                 ByVal MUb As Object, ByVal Art As Object)
        Dim AxisP As Object = Nothing
        Dim rA, cT, HoMi
        Dim AbKo As Double
        ' Rows are points, with columns 0 to 2 holding X, Y and Z; column 3 holds an extra value
        ' only in rows 0, 9 and 10 of DR and row 0 of 3D.
        Dim Po(13, 3) As Double
        ' Corner radius from the flat width: for Sw = 10, rA = 5 / cos 30° ≈ 5.774.
        rA = (Sw / 2) / Cos(30 * (PI / 180))
        ' Subtracting (Sw/2)² from rA² leaves (rA/2)², so HoMi is rA/2, about 2.887 for Sw = 10:
        ' the X step from a corner to the ends of the top and bottom flats.
        HoMi = Sqrt(rA * rA - (((Sw / 2) * Sw) / 2))
        ' Centre-to-flat distance, 5 for Sw = 10.
        AbKo = Sw / 2
        With Profile
            Select Case Art
                Case "DR"
                    Po(0, 0) = eP(0)
                    Po(0, 1) = eP(1)
                    Po(0, 2) = 0
                    Po(0, 3) = Sw
                    ' Rows 1 to 4 are the horizontal and vertical centre lines, reaching MUb past
                    ' the corners and past the flats.
                    Po(1, 0) = eP(0) - rA - MUb
                    Po(1, 1) = eP(1)
                    Po(1, 2) = 0
                    Po(2, 0) = eP(0) + rA + MUb
                    Po(2, 1) = eP(1)
                    Po(2, 2) = 0
                    Po(3, 0) = eP(0)
                    Po(3, 1) = eP(1) + (Sw / 2) + MUb
                    Po(3, 2) = 0
                    Po(4, 0) = eP(0)
                    Po(4, 1) = eP(1) - (Sw / 2) - MUb
                    Po(4, 2) = 0
                    ' Rows 5 and 6 are opposite corners, so a dimension between them measures the
                    ' width across corners, 2·rA.
                    Po(5, 0) = eP(0) - rA
                    Po(5, 1) = eP(1)
                    Po(5, 2) = 0
                    Po(6, 0) = eP(0) + rA
                    Po(6, 1) = eP(1)
                    Po(6, 2) = 0
                    ' Stepping back HoMi from the right corner reaches the X of the flat ends, so
                    ' rows 7 and 8 span the width across flats, Sw.
                    Po(7, 0) = Po(6, 0) - HoMi
                    Po(7, 1) = eP(1) + (Sw / 2)
                    Po(7, 2) = 0
                    Po(8, 0) = Po(7, 0)
                    Po(8, 1) = eP(1) - (Sw / 2)
                    Po(8, 2) = 0
                    ' Rows 9 and 10 share the centre and carry Sw/2 and rA in column 3, the inner
                    ' and outer radii read for the two circles.
                    Po(9, 0) = eP(0)
                    Po(9, 1) = eP(1)
                    Po(9, 2) = 0
                    Po(9, 3) = AbKo
                    Po(10, 0) = eP(0)
                    Po(10, 1) = eP(1)
                    Po(10, 2) = 0
                    Po(10, 3) = rA
                    ' The outline uses setting 1 normally and 3 when vZ is checked.
                    If .vZ.Checked = False Then
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    AxisP = CAD.AddPolygon6(Po, 0, "P")
                    If .mM.Checked = True Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Po, 1, 2, 0, 0)
                        CAD.AddLine(Po, 3, 4, 0, 0)
                    End If
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        ' The dimensioned points lie on the centre line and at the flat ends, so
                        ' adding AbKo and HoMi places both dimension lines AbBe1 beyond the flat
                        ' and beyond the corner.
                        CAD.AddDimLinear(Po, 5, 6, AbBe1 + AbKo, "H", "")
                        CAD.AddDimLinear(Po, 7, 8, AbBe1 + HoMi, "V", "")
                    End If
                    If .mH.Checked = True Then
                        NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(Po, 9)
                        CAD.AddCircle(Po, 10)
                    End If
                Case "S1", "S2"
                    ' S2 shows the bar across flats, with height Sw; S1 shows it across corners,
                    ' with height 2·rA. For Sw = 10 these are 10 and about 11.547.
                    Dim AbKo1
                    If Art = "S2" Then
                        AbKo1 = AbKo
                    Else
                        AbKo1 = rA
                    End If
                    ' Rows 0 to 3 are the rectangle corners, and row 4 repeats row 0 so the hatch
                    ' over rows 0 to 4 gets a closed boundary.
                    Po(0, 0) = eP(0)
                    Po(0, 1) = eP(1) - AbKo1
                    Po(0, 2) = 0
                    Po(1, 0) = Po(0, 0)
                    Po(1, 1) = eP(1) + AbKo1
                    Po(1, 2) = 0
                    Po(2, 0) = Po(1, 0) + LG
                    Po(2, 1) = Po(1, 1)
                    Po(2, 2) = 0
                    Po(3, 0) = Po(2, 0)
                    Po(3, 1) = Po(0, 1)
                    Po(3, 2) = 0
                    Po(4, 0) = Po(0, 0)
                    Po(4, 1) = Po(0, 1)
                    Po(4, 2) = 0
                    ' Row 0 plus AbKo falls on the centre line only when AbKo1 equals AbKo, which
                    ' is why rows 5 and 6 are drawn just for S2.
                    Po(5, 0) = Po(0, 0)
                    Po(5, 1) = Po(0, 1) + AbKo
                    Po(5, 2) = 0
                    Po(6, 0) = Po(2, 0)
                    Po(6, 1) = Po(5, 1)
                    Po(6, 2) = 0
                    Po(7, 0) = Po(1, 0)
                    ' For S1, rows 7 to 10 lie HoMi inside the top and bottom edges, i.e. rA/2
                    ' from the centre. These are the two middle edge lines, about ±2.887 for Sw =
                    ' 10.
                    Po(7, 1) = Po(1, 1) - HoMi
                    Po(7, 2) = 0
                    Po(8, 0) = Po(2, 0)
                    Po(8, 1) = Po(7, 1)
                    Po(8, 2) = 0
                    Po(9, 0) = Po(0, 0)
                    Po(9, 1) = Po(0, 1) + HoMi
                    Po(9, 2) = 0
                    Po(10, 0) = Po(3, 0)
                    Po(10, 1) = Po(9, 1)
                    Po(10, 2) = 0
                    Po(11, 0) = Po(0, 0) - MUb
                    Po(11, 1) = eP(1)
                    Po(11, 2) = 0
                    Po(12, 0) = Po(2, 0) + MUb
                    Po(12, 1) = eP(1)
                    Po(12, 2) = 0
                    cT = CAD.Polar(Po, 0, CAD.Angle(Po, 0, 2), CAD.Distance(Po, 0, 2) / 2)
                    Po(13, 0) = cT(0)
                    Po(13, 1) = cT(1)
                    Po(13, 2) = cT(2)
                    If .mM.Checked = True Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Po, 11, 12, 0, 0)
                    End If
                    ' The hatch is drawn before the outline and uses setting 8.
                    If .iSch.Checked = True Then
                        NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                        CAD.AddHatch(Po, 0, 4, -1, -1, SA, SchWi, SchD, 0)
                    End If
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        ' These dimension the top edge, of length LG, and the right edge, of
                        ' height 2·AbKo1.
                        CAD.AddDimLinear(Po, 1, 2, AbBe1, "H", "")
                        CAD.AddDimLinear(Po, 2, 3, AbBe1, "V", "")
                    End If
                    If .vZ.Checked = False Then
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    AxisP = CAD.AddLwPolyline(Po, 0, 3, True)
                    ' Edge lines are drawn only when the view is not hatched.
                    If .iSch.Checked = False Then
                        If Art = "S2" Then
                            CAD.AddLine(Po, 5, 6, 0, 0)
                        Else
                            CAD.AddLine(Po, 7, 8, 0, 0)
                            CAD.AddLine(Po, 9, 10, 0, 0)
                        End If
                    End If
                Case "3D"
                    Po(0, 0) = eP(0)
                    Po(0, 1) = eP(1)
                    Po(0, 2) = 0
                    Po(0, 3) = Sw
                    Po(1, 0) = eP(0)
                    Po(1, 1) = eP(1)
                    ' The axis runs along Z from MUb below eP's Z to MUb short of eP's Z minus LG.
                    Po(1, 2) = eP(2) - MUb
                    Po(2, 0) = eP(0)
                    Po(2, 1) = eP(1)
                    Po(2, 2) = eP(2) - LG + MUb
                    Po(3, 0) = eP(0) - rA
                    Po(3, 1) = eP(1)
                    Po(3, 2) = 0
                    Po(4, 0) = eP(0) + rA
                    Po(4, 1) = eP(1)
                    Po(4, 2) = 0
                    Po(5, 0) = Po(3, 0) + HoMi
                    Po(5, 1) = eP(1) + (Sw / 2)
                    Po(5, 2) = 0
                    Po(6, 0) = Po(5, 0)
                    Po(6, 1) = eP(1) - (Sw / 2)
                    Po(6, 2) = 0
                    Po(7, 0) = Po(4, 0)
                    ' Row 7 lies LG along −Y from corner 4, so the 4-to-7 dimension shows the bar
                    ' length once it is rotated.
                    Po(7, 1) = Po(4, 1) - LG
                    Po(7, 2) = 0
                    ' The 3D view always uses setting 1, whatever the state of vZ.
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    AxisP = CAD.AddPolygon6(Po, 0, "R")
                    ' Extrudes the hexagon by −LG and keeps the resulting solid in AxisP.
                    AxisP = CAD.AddExtruded(AxisP, -LG, 0)
                    If .mM.Checked = True Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Po, 1, 2, 0, 0)
                    End If
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        ' Each dimension is built in the XY plane, then turned a quarter turn
                        ' about the named axis through the given row, so it stands beside the
                        ' solid.
                        CAD.RotateObjekt(CAD.AddDimLinear(Po, 3, 4, -AbBe1, "H", ""), Po, 3, "X", PI / 2)
                        CAD.RotateObjekt(CAD.AddDimLinear(Po, 5, 6, AbBe1 + AbBe2, "V", ""), Po, 6, "Y", PI / 2)
                        CAD.RotateObjekt(CAD.AddDimLinear(Po, 4, 7, AbBe1, "V", ""), Po, 4, "X", PI / 2)
                    End If
            End Select
        End With
    End Sub
End Module
End Namespace
