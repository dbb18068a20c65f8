' Builds drawing geometry for tube profiles: a round tube in top view, a round tube as a 3D solid,
' and a rectangular tube with rounded corners in top view. Each routine fills a local Eck table,
' one point per row with x, y, z in columns 0 to 2 and a radius or corner value in column 3. It
' then passes row indices to the drawing helpers. Checkboxes on Profile decide which centre lines,
' dimensions and hatching are added. NummerSeiteErstellenSetzen is called before each group of
' entities, so it must come first.
Imports System.Math
Namespace ZendeRo_Win_25
Partial Module FU_Proflie

    Public Sub DraufsichtRohr(eP, Da, T, Lg, AbBe1, AbBe2, SA, SchWi, SchD, MUb)
        Dim r As Object, b As Double
        Dim Eck(10, 3) As Double
        r = Da / 2
        ' When T is 0, b keeps its default of 0, so row 1 gets a zero radius and the inner circle
        ' and inner dimension are skipped below.
        If T <> 0 Then b = r - T
        Dim Lk As String = Reg.Lesen(Key, "Lkey")
        With Profile
            ' Rows 0 and 1 share the centre and hold the outer and inner radius in column 3; these
            ' are the rows given to AddCircle at the end.
            Eck(0, 0) = eP(0) : Eck(0, 1) = eP(1) : Eck(0, 2) = 0.0 : Eck(0, 3) = r
            Eck(1, 0) = eP(0) : Eck(1, 1) = eP(1) : Eck(1, 2) = 0.0 : Eck(1, 3) = b
            ' Rows 2 to 5 are centre line ends reaching MUb past the outer circle, e.g. r=30 and
            ' MUb=5 give a horizontal line from x0-35 to x0+35.
            Eck(2, 0) = Eck(0, 0) - r - MUb : Eck(2, 1) = Eck(0, 1) : Eck(2, 2) = 0.0
            Eck(3, 0) = Eck(0, 0) + r + MUb : Eck(3, 1) = Eck(0, 1) : Eck(3, 2) = 0.0
            Eck(4, 0) = Eck(0, 0) : Eck(4, 1) = Eck(0, 1) + r + MUb : Eck(4, 2) = 0.0
            Eck(5, 0) = Eck(0, 0) : Eck(5, 1) = Eck(0, 1) - r - MUb : Eck(5, 2) = 0.0
            Eck(6, 0) = Eck(0, 0) - b : Eck(6, 1) = Eck(0, 1) : Eck(6, 2) = 0.0
            Eck(7, 0) = Eck(0, 0) + b : Eck(7, 1) = Eck(0, 1) : Eck(7, 2) = 0.0
            Eck(8, 0) = Eck(0, 0) - r : Eck(8, 1) = Eck(0, 1) : Eck(8, 2) = 0.0
            Eck(9, 0) = Eck(0, 0) + r : Eck(9, 1) = Eck(0, 1) : Eck(9, 2) = 0.0
            If .mM.Checked Then
                Call NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                Call AddLine(Eck, 2, 3, 0.0, 0.0)
                Call AddLine(Eck, 4, 5, 0.0, 0.0)
            End If
            If .mB.Checked Then
                Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                If T = 0 Then
                    ' The points lie on the axis, so adding r to the offset places the dimension
                    ' line AbBe1 outside the circle.
                    Call AddDimLinear(Eck, 8, 9, AbBe1 + r, "H", "%%c<>")
                Else
                    ' With a wall, the inner diameter sits AbBe1 out and the outer one AbBe2
                    ' further, so the two lines don't overlap.
                    Call AddDimLinear(Eck, 6, 7, AbBe1 + r, "H", "%%c<>")
                    Call AddDimLinear(Eck, 8, 9, AbBe1 + AbBe2 + r, "H", "%%c<>")
                End If
            End If
            If .iSch.Checked Then
                Call NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                If T <> 0 Then
                    ' Row 10 is the middle of the wall right of the centre, e.g. r=50 and T=5 give
                    ' b=45 and x0+47.5.
                    Eck(10, 0) = Eck(0, 0) + b + ((r - b) / 2)
                    Eck(10, 1) = Eck(0, 1)
                    Eck(10, 2) = 0.0
                    ' The hatch is bounded by rows 0 and 1, the ring between the circles; a solid
                    ' bar passes -1,-1 in place of the inner row.
                    Call AddHatch(Eck, 0, 0, 1, 1, SA, SchWi, SchD, 0)
                Else
                    Call AddHatch(Eck, 0, 0, -1, -1, SA, SchWi, SchD, 0)
                End If
            End If
            If .vZ.Checked = False Then
                Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Else
                Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
            End If
            Dim c1 = AddCircle(Eck, 0)
            If T <> 0 Then Call AddCircle(Eck, 1)

        End With
    End Sub
    '******************************************************************
    Public Sub Rohr3D(eP As Object, Da As Double, T As Double, LG As Double, AbBe1 As Double, AbBe2 As Double, MUb As Double)
        ' Extrudes the circle at eP by LG along -z, cuts out the bore, and turns the dimensions
        ' into the plane through the axis.
        Dim Vol1, Vol2 As Object
        Dim R, b As Double
        Dim Eck(9, 3) As Double
        R = Da / 2
        ' AW keeps the entered thickness before T is reused; an entered 0 gives "0", which selects
        ' the single diameter dimension.
        Dim AW = CStr(T)
        ' T now holds the inner diameter, e.g. Da=60 and T=4 give 52 and b=26; for an entered 0 it
        ' equals Da, so b becomes R.
        T = Da - T - T
        If T Then b = T / 2
        Dim Lk As String = Reg.Lesen(Key, "Lkey")
        With Profile
            Eck(0, 0) = eP(0) : Eck(0, 1) = eP(1) : Eck(0, 2) = 0.0 : Eck(0, 3) = R
            Eck(1, 0) = eP(0) : Eck(1, 1) = eP(1) : Eck(1, 2) = 0.0 : Eck(1, 3) = b
            Eck(2, 0) = Eck(0, 0) : Eck(2, 1) = Eck(0, 1) : Eck(2, 2) = -MUb
            ' The axis line runs from z=-MUb to z=-LG+MUb, stopping MUb short of each end face.
            Eck(3, 0) = Eck(0, 0) : Eck(3, 1) = Eck(0, 1) : Eck(3, 2) = -LG + MUb
            ' Row 4 lies LG below row 6 in y; the quarter turn about X later makes this offset the
            ' z depth -LG of the far end.
            Eck(4, 0) = Eck(0, 0) + R : Eck(4, 1) = Eck(0, 1) - LG : Eck(4, 2) = 0.0
            Eck(5, 0) = Eck(0, 0) - R : Eck(5, 1) = Eck(0, 1) : Eck(5, 2) = 0.0
            Eck(6, 0) = Eck(0, 0) + R : Eck(6, 1) = Eck(0, 1) : Eck(6, 2) = 0.0
            Eck(7, 0) = Eck(0, 0) - b : Eck(7, 1) = Eck(0, 1) : Eck(7, 2) = 0.0
            Eck(8, 0) = Eck(0, 0) + b : Eck(8, 1) = Eck(0, 1) : Eck(8, 2) = 0.0

            Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Vol2 = AddExtruded(AddRegion(Eck, 0, 0), -LG, 0.0)
            Dim Vol3 = Vol2
            ' T equals Da only when the entered thickness was 0, so a solid bar gets no bore.
            If T <> Da Then
                Vol1 = AddExtruded(AddRegion(Eck, 1, 1), -LG, 0.0)
                Vol3 = Subtraction3D(Vol2, Vol1)
            End If

            If .mM.Checked Then
                Call NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                Call AddLine(Eck, 2, 3, 0.0, 0.0)
            End If
            If .mB.Checked Then
                Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                Dim dl1, dl2 As Object
                If AW = "0" Then
                    dl1 = AddDimLinear(Eck, 5, 6, -AbBe1, "H", "%%c<>")
                    ' Each dimension is drawn in the xy plane, then rotated PI/2 about an
                    ' X-parallel line through row 5, which carries it into the plane y=y0 that
                    ' holds the tube axis.
                    RotateObjekt(dl1, Eck, 5, "X", PI / 2)
                Else
                    dl2 = AddDimLinear(Eck, 7, 8, -AbBe1, "H", "%%c<>")
                    RotateObjekt(dl2, Eck, 5, "X", PI / 2)
                    dl1 = AddDimLinear(Eck, 5, 6, -(AbBe1 + AbBe2), "H", "%%c<>")
                    RotateObjekt(dl1, Eck, 5, "X", PI / 2)
                End If
                dl1 = AddDimLinear(Eck, 4, 6, AbBe1, "V", "")
                RotateObjekt(dl1, Eck, 5, "X", PI / 2)
            End If
        End With
    End Sub
    '****************************************************************
    Public Sub DraufsichtRechteckRohrRadius(eP, A, B, lg, T, AbBe1, AbBe2, SA, SchWi, SchD, MUb, ra, ri)
        ' Draws the rectangular tube from the lower left corner eP, with width A in x, height B in
        ' y, outer corner radius ra and inner corner radius ri.
        Dim BE, h As Object
        Dim B2 As Double
        Dim Eck(26, 3) As Double
        h = A / 2
        B2 = B / 2
        Dim Lk As String = Reg.Lesen(Key, "Lkey")

        With Profile
            Eck(0, 0) = eP(0) : Eck(0, 1) = eP(1) : Eck(0, 2) = 0.0
            Eck(1, 0) = Eck(0, 0) : Eck(1, 1) = Eck(0, 1) + B : Eck(1, 2) = 0.0
            Eck(2, 0) = Eck(1, 0) + A : Eck(2, 1) = Eck(1, 1) : Eck(2, 2) = 0.0
            Eck(3, 0) = Eck(2, 0) : Eck(3, 1) = Eck(0, 1) : Eck(3, 2) = 0.0
            ' Rows 4 to 12 run clockwise around the outer outline, starting on the left side ra
            ' above the corner; row 12 repeats row 4 to close the loop.
            Eck(4, 0) = Eck(0, 0) : Eck(4, 1) = Eck(0, 1) + ra : Eck(4, 2) = 0.0
            Eck(5, 0) = Eck(1, 0) : Eck(5, 1) = Eck(1, 1) - ra : Eck(5, 2) = 0.0
            ' Rows 6, 8, 10 and 12, each reached across a corner, carry the same column-3 value,
            ' so all four corners match.
            Eck(6, 0) = Eck(1, 0) + ra : Eck(6, 1) = Eck(1, 1) : Eck(6, 2) = 0.0 : Eck(6, 3) = -0.414214
            Eck(7, 0) = Eck(2, 0) - ra : Eck(7, 1) = Eck(2, 1) : Eck(7, 2) = 0.0
            Eck(8, 0) = Eck(2, 0) : Eck(8, 1) = Eck(2, 1) - ra : Eck(8, 2) = 0.0 : Eck(8, 3) = -0.414214
            Eck(9, 0) = Eck(3, 0) : Eck(9, 1) = Eck(3, 1) + ra : Eck(9, 2) = 0.0
            Eck(10, 0) = Eck(3, 0) - ra : Eck(10, 1) = Eck(3, 1) : Eck(10, 2) = 0.0 : Eck(10, 3) = -0.414214
            Eck(11, 0) = Eck(0, 0) + ra : Eck(11, 1) = Eck(0, 1) : Eck(11, 2) = 0.0
            Eck(12, 0) = Eck(4, 0) : Eck(12, 1) = Eck(4, 1) : Eck(12, 2) = 0.0 : Eck(12, 3) = -0.414214
            ' Rows 13 to 21 repeat the path inset by T, with tangent points ri+T from the outer
            ' corner, e.g. T=5 and ri=3 put row 13 at (x0+5, y0+8).
            Eck(13, 0) = Eck(0, 0) + T : Eck(13, 1) = Eck(0, 1) + ri + T : Eck(13, 2) = 0.0
            Eck(14, 0) = Eck(1, 0) + T : Eck(14, 1) = Eck(1, 1) - ri - T : Eck(14, 2) = 0.0
            Eck(15, 0) = Eck(1, 0) + ri + T : Eck(15, 1) = Eck(1, 1) - T : Eck(15, 2) = 0.0 : Eck(15, 3) = -0.414214
            Eck(16, 0) = Eck(2, 0) - ri - T : Eck(16, 1) = Eck(2, 1) - T : Eck(16, 2) = 0.0
            Eck(17, 0) = Eck(2, 0) - T : Eck(17, 1) = Eck(2, 1) - ri - T : Eck(17, 2) = 0.0 : Eck(17, 3) = -0.414214
            Eck(18, 0) = Eck(3, 0) - T : Eck(18, 1) = Eck(3, 1) + ri + T : Eck(18, 2) = 0.0
            Eck(19, 0) = Eck(3, 0) - ri - T : Eck(19, 1) = Eck(3, 1) + T : Eck(19, 2) = 0.0 : Eck(19, 3) = -0.414214
            Eck(20, 0) = Eck(0, 0) + ri + T : Eck(20, 1) = Eck(0, 1) + T : Eck(20, 2) = 0.0
            Eck(21, 0) = Eck(13, 0) : Eck(21, 1) = Eck(13, 1) : Eck(21, 2) = 0.0 : Eck(21, 3) = -0.414214
            Eck(22, 0) = Eck(0, 0) - MUb : Eck(22, 1) = Eck(0, 1) + B2 : Eck(10, 2) = 0.0
            Eck(23, 0) = Eck(3, 0) + MUb : Eck(23, 1) = Eck(22, 1) : Eck(11, 2) = 0.0
            Eck(24, 0) = Eck(0, 0) + h : Eck(24, 1) = Eck(1, 1) + MUb : Eck(12, 2) = 0.0
            Eck(25, 0) = Eck(24, 0) : Eck(25, 1) = Eck(0, 1) - MUb : Eck(13, 2) = 0.0

            ' Row 26 is the midpoint of rows 4 and 21, inside the wall, e.g. ra=4, ri=2 and T=3
            ' give (x0+1.5, y0+4.5).
            BE = Polar(Eck, 4, Angle(Eck, 4, 21), Distance(Eck, 4, 21) / 2)
            Eck(26, 0) = BE(0) : Eck(26, 1) = BE(1) : Eck(26, 2) = BE(2)

            If .mH.Checked Then
                Call NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                Call AddLwPolyline(Eck, 0, 3, True)
            End If
            If .mM.Checked Then
                Call NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                Call AddLine(Eck, 22, 23, 0.0, 0.0)
                Call AddLine(Eck, 24, 25, 0.0, 0.0)
            End If
            If .mB.Checked Then
                Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                ' Inner dimensions (rows 14/17 and 16/19) measure A-2T and B-2T, e.g. A=100 and
                ' T=5 give 90; the outer ones (5/8 and 7/10) measure A and B and sit AbBe2 further
                ' out.
                Call AddDimLinear(Eck, 14, 17, AbBe1 + T + ri, "H", "")
                Call AddDimLinear(Eck, 5, 8, AbBe1 + AbBe2 + ra, "H", "")
                Call AddDimLinear(Eck, 16, 19, AbBe1 + T + ri, "V", "")
                Call AddDimLinear(Eck, 7, 10, AbBe1 + AbBe2 + ra, "V", "")
            End If
            If .iSch.Checked Then
                Call NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                ' The hatch uses the outer loop, rows 4 to 12, and the inner loop, rows 13 to 21.
                Call AddHatch(Eck, 4, 12, 13, 21, SA, SchWi, SchD, 0)
            End If
            If .vZ.Checked = False Then
                Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Else
                Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
            End If
            Dim E1 = AddLwPolyline(Eck, 4, 12, True)
            Call AddLwPolyline(Eck, 13, 21, True)

        End With
    End Sub

End Module
End Namespace
