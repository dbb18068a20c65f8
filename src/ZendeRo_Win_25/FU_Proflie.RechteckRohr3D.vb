' Draws a rectangular tube with rounded corners as a 3D solid. It starts at point eP, with outer
' size A by B, wall T, corner values ra and ri, and length LG running in negative Z. All geometry
' is first written into the Pkt point table, and the drawing helpers then pick rows out of it by
' index, so the row numbers tie the point setup to the calls. The solid is always built. The
' bounding wireframe, centre axis and dimensions are added only when the Profile options mH, mM
' and mB are checked, each after NummerSeiteErstellenSetzen is called with its own number.
Namespace ZendeRo_Win_25
Partial Module FU_Proflie
    Public Const Key As String = "M_PR"

    Public Sub RechteckRohr3DRadius(ByVal eP As Object,
                                    ByVal A As Object, ByVal B As Object,
                                    ByVal LG As Object, ByVal T As Object,
                                    ByVal AbBe1 As Object, ByVal AbBe2 As Object,
                                    ByVal MUb As Object, ByVal ra As Object, ByVal ri As Object)
        ' Each row of Pkt is a point, and the calls below address points by row number. Columns 0
        ' to 2 hold X, Y and Z. Column 3 is nonzero only on rows 6, 8, 10, 12, 15, 17, 19 and 21,
        ' each the second point of a corner pair.
        Dim Pkt(29, 3) As Double
        Dim mA As Object = A / 2 : Dim mB As Double = B / 2
        Dim sLkey As String = Reg.Lesen(Key, "Lkey")
        With Profile
            ' Rows 0 to 3 are the sharp outer rectangle: from eP up by B, across by A, then down.
            ' Rows 4 to 12 walk the same outline with each corner cut back by ra and end on a copy
            ' of row 4, so the outline closes.
            Pkt(0, 0) = eP(0) : Pkt(0, 1) = eP(1) : Pkt(0, 2) = 0
            Pkt(1, 0) = Pkt(0, 0) : Pkt(1, 1) = Pkt(0, 1) + B : Pkt(1, 2) = 0
            Pkt(2, 0) = Pkt(1, 0) + A : Pkt(2, 1) = Pkt(1, 1) : Pkt(2, 2) = 0
            Pkt(3, 0) = Pkt(2, 0) : Pkt(3, 1) = Pkt(0, 1) : Pkt(3, 2) = 0
            Pkt(4, 0) = Pkt(0, 0) : Pkt(4, 1) = Pkt(0, 1) + ra : Pkt(4, 2) = 0
            Pkt(5, 0) = Pkt(1, 0) : Pkt(5, 1) = Pkt(1, 1) - ra : Pkt(5, 2) = 0
            Pkt(6, 0) = Pkt(1, 0) + ra : Pkt(6, 1) = Pkt(1, 1) : Pkt(6, 2) = 0 : Pkt(6, 3) = -0.414214
            Pkt(7, 0) = Pkt(2, 0) - ra : Pkt(7, 1) = Pkt(2, 1) : Pkt(7, 2) = 0
            Pkt(8, 0) = Pkt(2, 0) : Pkt(8, 1) = Pkt(2, 1) - ra : Pkt(8, 2) = 0 : Pkt(8, 3) = -0.414214
            Pkt(9, 0) = Pkt(3, 0) : Pkt(9, 1) = Pkt(3, 1) + ra : Pkt(9, 2) = 0
            Pkt(10, 0) = Pkt(3, 0) - ra : Pkt(10, 1) = Pkt(3, 1) : Pkt(10, 2) = 0 : Pkt(10, 3) = -0.414214
            Pkt(11, 0) = Pkt(0, 0) + ra : Pkt(11, 1) = Pkt(0, 1) : Pkt(11, 2) = 0
            Pkt(12, 0) = Pkt(4, 0) : Pkt(12, 1) = Pkt(4, 1) : Pkt(12, 2) = 0 : Pkt(12, 3) = -0.414214
            ' Rows 13 to 21 repeat this on the inside, offset by wall T with a corner cut-back of
            ' ri + T. For example, eP (0,0), T 2 and ri 1 put row 13 at (2,3) and row 20 at (3,2).
            Pkt(13, 0) = Pkt(0, 0) + T : Pkt(13, 1) = Pkt(0, 1) + ri + T : Pkt(13, 2) = 0
            Pkt(14, 0) = Pkt(1, 0) + T : Pkt(14, 1) = Pkt(1, 1) - ri - T : Pkt(14, 2) = 0
            Pkt(15, 0) = Pkt(1, 0) + ri + T : Pkt(15, 1) = Pkt(1, 1) - T : Pkt(15, 2) = 0 : Pkt(15, 3) = -0.414214
            Pkt(16, 0) = Pkt(2, 0) - ri - T : Pkt(16, 1) = Pkt(2, 1) - T : Pkt(16, 2) = 0
            Pkt(17, 0) = Pkt(2, 0) - T : Pkt(17, 1) = Pkt(2, 1) - ri - T : Pkt(17, 2) = 0 : Pkt(17, 3) = -0.414214
            Pkt(18, 0) = Pkt(3, 0) - T : Pkt(18, 1) = Pkt(3, 1) + ri + T : Pkt(18, 2) = 0
            Pkt(19, 0) = Pkt(3, 0) - ri - T : Pkt(19, 1) = Pkt(3, 1) + T : Pkt(19, 2) = 0 : Pkt(19, 3) = -0.414214
            Pkt(20, 0) = Pkt(0, 0) + ri + T : Pkt(20, 1) = Pkt(0, 1) + T : Pkt(20, 2) = 0
            Pkt(21, 0) = Pkt(13, 0) : Pkt(21, 1) = Pkt(13, 1) : Pkt(21, 2) = 0 : Pkt(21, 3) = -0.414214
            ' The centre axis overshoots both ends of the tube by MUb, running from z = MUb to z =
            ' -LG - MUb.
            Pkt(22, 0) = Pkt(0, 0) + mA : Pkt(22, 1) = Pkt(0, 1) + mB : Pkt(22, 2) = 0 + MUb
            Pkt(23, 0) = Pkt(22, 0) : Pkt(23, 1) = Pkt(22, 1) : Pkt(23, 2) = 0 - LG - MUb
            ' Row 24 lies LG below row 7. After the dimension from row 7 to row 24 is turned 90°
            ' about X through row 7, it measures the length along the extrusion.
            Pkt(24, 0) = Pkt(2, 0) : Pkt(24, 1) = Pkt(7, 1) - LG : Pkt(24, 2) = 0
            Pkt(25, 0) = Pkt(0, 0) : Pkt(25, 1) = Pkt(1, 1) - T : Pkt(25, 2) = 0
            ' Rows 26 to 29 copy rows 0 to 3 at z = -LG, the far end of the tube.
            Pkt(26, 0) = Pkt(0, 0) : Pkt(26, 1) = Pkt(0, 1) : Pkt(26, 2) = -LG
            Pkt(27, 0) = Pkt(1, 0) : Pkt(27, 1) = Pkt(1, 1) : Pkt(27, 2) = -LG
            Pkt(28, 0) = Pkt(2, 0) : Pkt(28, 1) = Pkt(2, 1) : Pkt(28, 2) = -LG
            Pkt(29, 0) = Pkt(3, 0) : Pkt(29, 1) = Pkt(3, 1) : Pkt(29, 2) = -LG
            ' The optional wireframe is the sharp bounding box: both end rectangles plus the four
            ' edges joining them.
            If .mH.Checked Then
                NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                Add3DPolyline(Pkt, 0, 3, True)
                Add3DPolyline(Pkt, 26, 29, True)
                AddLine(Pkt, 0, 26, 0, 0)
                AddLine(Pkt, 1, 27, 0, 0)
                AddLine(Pkt, 2, 28, 0, 0)
                AddLine(Pkt, 3, 29, 0, 0)
            End If
            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            ' Both outlines are extruded by -LG. Subtracting the inner solid from the outer one
            ' leaves the hollow tube, so r1 must be the outer solid.
            Dim r1 As Object = AddExtruded(AddRegion(Pkt, 4, 12), -LG, 0)
            Dim r2 As Object = AddExtruded(AddRegion(Pkt, 13, 21), -LG, 0)
            Subtraction3D(r1, r2)
            If .mM.Checked Then
                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                AddLine(Pkt, 22, 23, 0, 0)
            End If
            If .mB.Checked Then
                NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                ' Each dimension is placed in the XY plane and then turned 90° about an axis
                ' through one of its points. AbBe1 offsets the inner sizes, and AbBe1 + AbBe2
                ' places the outer sizes one step further out. Negative offsets put the vertical
                ' dimensions on the left.
                RotateObjekt(AddDimLinear(Pkt, 14, 17, AbBe1, "H", ""), Pkt, 17, "X", Math.PI / 2)
                RotateObjekt(AddDimLinear(Pkt, 5, 8, AbBe1 + AbBe2, "H", ""), Pkt, 8, "X", Math.PI / 2)
                RotateObjekt(AddDimLinear(Pkt, 20, 15, -AbBe1, "V", ""), Pkt, 15, "Y", Math.PI / 2)
                RotateObjekt(AddDimLinear(Pkt, 11, 6, -AbBe1 - AbBe2, "V", ""), Pkt, 11, "Y", Math.PI / 2)
                RotateObjekt(AddDimLinear(Pkt, 7, 24, AbBe1 + ra, "V", ""), Pkt, 7, "X", Math.PI / 2)
            End If
        End With
    End Sub
End Module
End Namespace
