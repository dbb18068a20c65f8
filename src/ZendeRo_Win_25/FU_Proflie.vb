' Draws a rectangular hollow tube in three views through the CAD wrapper: a top view of the
' cross-section, a side view of length LG, and an extruded 3D solid. Each routine fills a local
' Pkt array whose rows are points with X, Y and Z in columns 0 to 2. It then passes index ranges
' of that array to CAD calls for polylines, lines, dimensions, hatches and regions. The Profile
' form's check boxes mM, mB, iSch and vZ decide whether centrelines, dimensions and hatches are
' drawn. Each group of CAD calls is preceded by a NummerSeiteErstellenSetzen call with a number
' chosen for that group, so the order of these calls matters.
Namespace ZendeRo_Win_25
Partial Module FU_Proflie

#Region "Draufsicht"
#Region "Rechteck"

    ''' <summary>
    ''' Draws the cross-section seen from above: an outer rectangle A along X by B along Y with its
    ''' lower-left corner at eP, and, when T is non-zero, an inner rectangle inset by T.
    ''' </summary>
    Public Sub DraufsichtRechteckRohr(ByVal eP As Object, ByVal A As Object, ByVal B As Object, ByVal Lg As Object, ByVal T As Object, ByVal AbBe1 As Object, ByVal AbBe2 As Object, ByVal SA As Object, ByVal SchWi As Object, ByVal SchD As Object, ByVal MUb As Object)

        'Profil RechteckRohr

        Dim r As Object
        Dim Pkt(14, 3) As Double
        Dim Bh As Double
        Dim s As Double
        Bh = A / 2
        s = B / 2

        Dim Lkey As String
        Lkey = Reg.Lesen(Key, "Lkey")

        With Profile

            ' Points 0 to 4 walk the outer rectangle clockwise: lower-left, upper-left,
            ' upper-right, lower-right, and back to the start, so the range 0..4 is a closed
            ' boundary.
            Pkt(0, 0) = eP(0)
            Pkt(0, 1) = eP(1)
            Pkt(0, 2) = 0
            Pkt(1, 0) = Pkt(0, 0)
            Pkt(1, 1) = Pkt(0, 1) + B
            Pkt(1, 2) = 0
            Pkt(2, 0) = Pkt(1, 0) + A
            Pkt(2, 1) = Pkt(1, 1)
            Pkt(2, 2) = 0
            Pkt(3, 0) = Pkt(2, 0)
            Pkt(3, 1) = Pkt(0, 1)
            Pkt(3, 2) = 0
            Pkt(4, 0) = Pkt(0, 0)
            Pkt(4, 1) = Pkt(0, 1)
            Pkt(4, 2) = 0
            ' Points 5 to 9 repeat that walk inset by T on every side, with 9 closing at 5; for
            ' A=60, B=40, T=4 and eP=(0,0) the inner corners are (4,4), (4,36), (56,36) and
            ' (56,4).
            Pkt(5, 0) = Pkt(0, 0) + T
            Pkt(5, 1) = Pkt(0, 1) + T
            Pkt(5, 2) = 0
            Pkt(6, 0) = Pkt(1, 0) + T
            Pkt(6, 1) = Pkt(1, 1) - T
            Pkt(6, 2) = 0
            Pkt(7, 0) = Pkt(2, 0) - T
            Pkt(7, 1) = Pkt(1, 1) - T
            Pkt(7, 2) = 0
            Pkt(8, 0) = Pkt(3, 0) - T
            Pkt(8, 1) = Pkt(0, 1) + T
            Pkt(8, 2) = 0
            Pkt(9, 0) = Pkt(5, 0)
            Pkt(9, 1) = Pkt(5, 1)
            Pkt(9, 2) = 0
            ' Points 10/11 form the horizontal centreline at half of B and 12/13 the vertical one
            ' at half of A, each running MUb past the outline; with the example and MUb=5 they are
            ' (-5,20)-(65,20) and (30,45)-(30,-5).
            Pkt(10, 0) = Pkt(0, 0) - MUb
            Pkt(10, 1) = Pkt(0, 1) + s
            Pkt(10, 2) = 0
            Pkt(11, 0) = Pkt(3, 0) + MUb
            Pkt(11, 1) = Pkt(10, 1)
            Pkt(11, 2) = 0
            Pkt(12, 0) = Pkt(0, 0) + Bh
            Pkt(12, 1) = Pkt(1, 1) + MUb
            Pkt(12, 2) = 0
            Pkt(13, 0) = Pkt(12, 0)
            Pkt(13, 1) = Pkt(0, 1) - MUb
            Pkt(13, 2) = 0
            ' Rohr
            r = CAD.Polar(Pkt, 0, CAD.Angle(Pkt, 0, 2), CAD.Distance(Pkt, 0, 2) / 2)
            ' The Polar result is the point half-way along the diagonal from 0 to 2, which is the
            ' rectangle centre, (30,20) in the example.
            Pkt(14, 0) = r(0)
            Pkt(14, 1) = r(1)
            Pkt(14, 2) = r(2)

            ' The range 5..8 drawn closed uses the four inner corners without the repeated point
            ' 9.
            If T <> 0 Then
                CAD.AddLwPolyline(Pkt, 5, 8, True)
            End If

            If .mM.Checked = True Then

                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                CAD.AddLine(Pkt, 10, 11, 0, 0)
                CAD.AddLine(Pkt, 12, 13, 0, 0)

            End If

            If .mB.Checked = True Then

                NummerSeiteErstellenSetzen(9, "ME", True, True, True)

                ' The inner dimensions get T added to their offset, which matches the wall between
                ' the inner and outer edges, and the outer ones sit AbBe2 further out.
                If T <> 0 Then
                    CAD.AddDimLinear(Pkt, 6, 7, AbBe1 + T, "H", "")
                    CAD.AddDimLinear(Pkt, 1, 2, AbBe1 + AbBe2, "H", "")
                    CAD.AddDimLinear(Pkt, 7, 8, AbBe1 + T, "V", "")
                    CAD.AddDimLinear(Pkt, 2, 3, AbBe1 + AbBe2, "V", "")
                Else
                    CAD.AddDimLinear(Pkt, 1, 2, AbBe1, "H", "")
                    CAD.AddDimLinear(Pkt, 2, 3, AbBe1, "V", "")
                End If

            End If

            'Schraffieren
            If .iSch.Checked = True Then

                NummerSeiteErstellenSetzen(8, "ME", True, True, True)

                'GT und Schraffur
                If T = 0 Then
                    ' Passing -1, -1 gives no second boundary, so a solid section is hatched over
                    ' the whole outline.
                    CAD.AddHatch(Pkt, 0, 4, -1, -1, SA, SchWi, SchD, 0)
                Else
                    ' With a wall, points 5..9 are given as the second boundary so that only the
                    ' ring between the two rectangles is hatched.
                    CAD.AddHatch(Pkt, 0, 4, 5, 9, SA, SchWi, SchD, 0)
                End If

            End If

            ' vZ chooses number 3 instead of 1 for the outer outline that is added next.
            If .vZ.Checked = False Then
                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Else
                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
            End If

            ' The outer outline is added last, after the vZ choice, from the four corners 0..3
            ' drawn closed.
            r = CAD.AddLwPolyline(Pkt, 0, 3, True)

        End With

    End Sub

#End Region
#End Region

#Region "Seitenansich"
#Region "Rechteck"

    ''' <summary>
    ''' Draws the tube from the side as a rectangle LG long and A high, with walls of thickness T
    ''' shown as strips along the top and bottom edges.
    ''' </summary>
    Public Sub SeitenansichRechteckRohr(ByVal eP As Object, ByVal A As Object, ByVal B As Object, ByVal LG As Object, ByVal T As Object, ByVal AbBe1 As Object, ByVal AbBe2 As Object, ByVal SA As Object, ByVal SchWi As Object, ByVal SchD As Object, ByVal MUb As Object, ByVal Art As Object)

        Dim r As Object
        Dim Pkt(19, 3) As Double
        Dim Bh As Object
        Dim s As Double
        Dim sM As String

        ' Bh is the outer half-height and s the inner one; with A=40 and T=3, Bh=20 and s=17.
        Bh = A / 2
        s = (A - T - T) / 2

        ' For Art "R", eP lies on the axis, and the height dimensions get %%c<>, the AutoCAD code
        ' for a diameter sign in front of the measured value. Otherwise eP(1) is raised by Bh so
        ' the given point marks the lower edge. Because eP refers to the caller's array, that
        ' shift is undone at the end.
        If Art = "R" Then

            sM = "%%c<>"

        Else

            sM = ""
            eP(1) = eP(1) + Bh

        End If

        Dim Lkey As String
        Lkey = Reg.Lesen(Key, "Lkey")

        With Profile

            ' Points 0 to 4 are the outer rectangle; with eP=(0,0), A=40 and LG=500 it runs from
            ' (0,-20) to (500,20) and closes at 4.
            Pkt(0, 0) = eP(0)
            Pkt(0, 1) = eP(1) - Bh
            Pkt(0, 2) = 0
            Pkt(1, 0) = Pkt(0, 0)
            Pkt(1, 1) = Pkt(0, 1) + A
            Pkt(1, 2) = 0
            Pkt(2, 0) = Pkt(1, 0) + LG
            Pkt(2, 1) = Pkt(1, 1)
            Pkt(2, 2) = 0
            Pkt(3, 0) = Pkt(2, 0)
            Pkt(3, 1) = Pkt(0, 1)
            Pkt(3, 2) = 0
            Pkt(4, 0) = Pkt(0, 0)
            Pkt(4, 1) = Pkt(0, 1)
            Pkt(4, 2) = 0
            ' Points 5 to 9 outline the top wall between y+s and y+Bh, and 10 to 14 the bottom
            ' wall between y-s and y-Bh; the pairs 5/8 and 10/13 are the inner edges at +17 and
            ' -17 in the example.
            Pkt(5, 0) = eP(0)
            Pkt(5, 1) = eP(1) + s
            Pkt(5, 2) = 0
            Pkt(6, 0) = eP(0)
            Pkt(6, 1) = eP(1) + Bh
            Pkt(6, 2) = 0
            Pkt(7, 0) = eP(0) + LG
            Pkt(7, 1) = eP(1) + Bh
            Pkt(7, 2) = 0
            Pkt(8, 0) = eP(0) + LG
            Pkt(8, 1) = eP(1) + s
            Pkt(8, 2) = 0
            Pkt(9, 0) = Pkt(5, 0)
            Pkt(9, 1) = Pkt(5, 1)
            Pkt(9, 2) = 0
            Pkt(10, 0) = eP(0)
            Pkt(10, 1) = eP(1) - s
            Pkt(10, 2) = 0
            Pkt(11, 0) = eP(0)
            Pkt(11, 1) = eP(1) - Bh
            Pkt(11, 2) = 0
            Pkt(12, 0) = eP(0) + LG
            Pkt(12, 1) = eP(1) - Bh
            Pkt(12, 2) = 0
            Pkt(13, 0) = eP(0) + LG
            Pkt(13, 1) = eP(1) - s
            Pkt(13, 2) = 0
            Pkt(14, 0) = Pkt(10, 0)
            Pkt(14, 1) = Pkt(10, 1)
            Pkt(14, 2) = 0
            ' The centreline follows eP's Y and runs MUb past each end of the length.
            Pkt(15, 0) = Pkt(0, 0) - MUb
            Pkt(15, 1) = eP(1)
            Pkt(15, 2) = 0
            Pkt(16, 0) = Pkt(2, 0) + MUb
            Pkt(16, 1) = eP(1)
            Pkt(16, 2) = 0
            ' Points 17, 18 and 19 are the centres of the outer rectangle and of the two wall
            ' strips, each taken half-way along a diagonal.
            r = CAD.Polar(Pkt, 0, CAD.Angle(Pkt, 0, 2), CAD.Distance(Pkt, 0, 2) / 2)
            Pkt(17, 0) = r(0)
            Pkt(17, 1) = r(1)
            Pkt(17, 2) = r(2)
            r = CAD.Polar(Pkt, 5, CAD.Angle(Pkt, 5, 7), CAD.Distance(Pkt, 5, 7) / 2)
            Pkt(18, 0) = r(0)
            Pkt(18, 1) = r(1)
            Pkt(18, 2) = r(2)
            r = CAD.Polar(Pkt, 10, CAD.Angle(Pkt, 10, 12), CAD.Distance(Pkt, 10, 12) / 2)
            Pkt(19, 0) = r(0)
            Pkt(19, 1) = r(1)
            Pkt(19, 2) = r(2)

            If T <> 0 Then
                ' Number 3 is set before the inner edge lines only when hatching is off; with
                ' hatching on, they follow the number set before.
                If .iSch.Checked = False Then
                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                End If
                CAD.AddLine(Pkt, 5, 8, 0, 0)
                CAD.AddLine(Pkt, 10, 13, 0, 0)
            End If

            If .mM.Checked = True Then
                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                CAD.AddLine(Pkt, 16, 15, 0, 0)
            End If

            If .mB.Checked = True Then

                NummerSeiteErstellenSetzen(9, "ME", True, True, True)

                If T <> 0 Then
                    ' The length is measured along the top edge 6 to 7. The span 8 to 13 gives the
                    ' inner height A-2T (34 in the example), and 2 to 3 gives the outer height A;
                    ' both heights carry the sM prefix.
                    CAD.AddDimLinear(Pkt, 6, 7, AbBe1, "H", "")
                    CAD.AddDimLinear(Pkt, 8, 13, AbBe1, "V", sM)
                    CAD.AddDimLinear(Pkt, 2, 3, AbBe1 + AbBe2, "V", sM)
                Else
                    CAD.AddDimLinear(Pkt, 1, 2, AbBe1, "H", "")
                    CAD.AddDimLinear(Pkt, 2, 3, AbBe1, "V", sM)
                End If

            End If

            'Schraffieren
            If .iSch.Checked = True Then

                NummerSeiteErstellenSetzen(8, "ME", True, True, True)

                'GT und Schraffur
                If T = 0 Then

                    'Rechteck Rohr
                    CAD.AddHatch(Pkt, 0, 4, -1, -1, SA, SchWi, SchD, 0)


                Else

                    ' The two wall strips are hatched as separate boundaries, which leaves the
                    ' bore between them empty.
                    CAD.AddHatch(Pkt, 5, 9, -1, -1, SA, SchWi, SchD, 0)
                    CAD.AddHatch(Pkt, 10, 14, -1, -1, SA, SchWi, SchD, 0)

                End If

            End If


            If .vZ.Checked = False Then
                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Else
                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
            End If

            r = CAD.AddLwPolyline(Pkt, 0, 3, True)

        End With

        ' Undoes the shift of the caller's eP made at the start when Art is not "R".
        If Art <> "R" Then eP(1) = eP(1) - Bh

    End Sub

#End Region
#End Region

#Region "Perspektive / 3D"
#Region "Rechteck"

    ''' <summary>
    ''' Builds a solid tube: the top-view cross-section becomes a region extruded by -LG, and when T
    ''' is non-zero the inner region is extruded the same way and subtracted.
    ''' </summary>
    Public Sub RechteckRohr3D(ByVal eP As Object, ByVal A As Object, ByVal B As Object, ByVal LG As Object, ByVal T As Object, ByVal AbBe1 As Object, ByVal AbBe2 As Object, ByVal MUb As Object)

        Dim r As Object = Nothing
        Dim r2 As Object = Nothing
        Dim Pkt(13, 3) As Double 'Rechteck
        Dim Bh As Object
        Dim s As Double

        Dim Lkey As String
        Lkey = Reg.Lesen(Key, "Lkey")


        Bh = A / 2
        s = B / 2

        'eP - Einfügepunkt,A - Hoehe, B - Breite, LG- Längen, T - Trägerblech Breite, AbBe1 und 2 - Abmessungsbereich, MUb - Mittelinienüberstand

        With Profile

            Pkt(0, 0) = eP(0)
            Pkt(0, 1) = eP(1)
            Pkt(0, 2) = 0
            Pkt(1, 0) = Pkt(0, 0)
            Pkt(1, 1) = Pkt(0, 1) + B
            Pkt(1, 2) = 0
            Pkt(2, 0) = Pkt(1, 0) + A
            Pkt(2, 1) = Pkt(1, 1)
            Pkt(2, 2) = 0
            Pkt(3, 0) = Pkt(2, 0)
            Pkt(3, 1) = Pkt(0, 1)
            Pkt(3, 2) = 0
            Pkt(4, 0) = Pkt(0, 0)
            Pkt(4, 1) = Pkt(0, 1)
            Pkt(4, 2) = 0
            Pkt(5, 0) = Pkt(0, 0) + T
            Pkt(5, 1) = Pkt(0, 1) + T
            Pkt(5, 2) = 0
            Pkt(6, 0) = Pkt(1, 0) + T
            Pkt(6, 1) = Pkt(1, 1) - T
            Pkt(6, 2) = 0
            Pkt(7, 0) = Pkt(2, 0) - T
            Pkt(7, 1) = Pkt(1, 1) - T
            Pkt(7, 2) = 0
            Pkt(8, 0) = Pkt(3, 0) - T
            Pkt(8, 1) = Pkt(0, 1) + T
            Pkt(8, 2) = 0
            Pkt(9, 0) = Pkt(5, 0)
            Pkt(9, 1) = Pkt(5, 1)
            Pkt(9, 2) = 0
            ' Point 10 is the section centre at z=MUb and 11 the same XY at z=-LG-MUb, so the axis
            ' runs MUb past both ends of the -LG extrusion; with LG=500 and MUb=10 it spans z=10
            ' to z=-510.
            Pkt(10, 0) = Pkt(0, 0) + Bh
            Pkt(10, 1) = Pkt(0, 1) + s
            Pkt(10, 2) = 0 + MUb
            Pkt(11, 0) = Pkt(10, 0)
            Pkt(11, 1) = Pkt(10, 1)
            Pkt(11, 2) = (0 - LG) - MUb
            ' Point 12 lies LG below corner 2 in Y; turning the dimension 2 to 12 by 90° about X
            ' swings that offset onto the Z axis, along the extrusion.
            Pkt(12, 0) = Pkt(2, 0)
            Pkt(12, 1) = Pkt(2, 1) - LG
            Pkt(12, 2) = 0

            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            r = CAD.AddExtruded(CAD.AddRegion(Pkt, 0, 4), -LG, 0)

            If T <> 0 Then
                r2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 5, 9), -LG, 0)
                ' r is replaced by the hollow body that results from taking the inner solid r2
                ' away from the outer one.
                r = CAD.Subtraction3D(r, r2)
            End If

            If .mM.Checked = True Then

                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                CAD.AddLine(Pkt, 10, 11, 0, 0)

            End If

            If .mB.Checked = True Then

                NummerSeiteErstellenSetzen(9, "ME", True, True, True)

                ' Math.PI*90/180 is 90° in radians; each dimension is built in the XY plane and
                ' then turned about X or Y through the corner point given.
                CAD.RotateObjekt(CAD.AddDimLinear(Pkt, 1, 2, AbBe1, "H", ""), Pkt, 2, "X", (Math.PI * 90 / 180))
                CAD.RotateObjekt(CAD.AddDimLinear(Pkt, 1, 0, -AbBe1, "V", ""), Pkt, 1, "Y", (Math.PI * 90 / 180))
                CAD.RotateObjekt(CAD.AddDimLinear(Pkt, 2, 12, AbBe1, "V", ""), Pkt, 2, "X", (Math.PI * 90 / 180))

            End If

        End With

    End Sub

#End Region
#End Region

End Module
End Namespace
