' Builds the corner points of a U-shaped channel in the array P from the insertion point eP and
' the sizes B, H, W and Lg. It then passes index ranges of P to the drawing helpers AddLwPolyline,
' AddLine, AddDimLinear, AddHatch and AddExtruded. Art chooses the view: the cross-section as a 2D
' outline ("DR") or as an extruded solid ("3D"), or a rectangular side view ("S1", "S2", "S3").
' Any other Art value draws nothing. Checkboxes on Profile decide whether centre lines, dimensions
' and hatching are added, and each group of elements is preceded by its own
' NummerSeiteErstellenSetzen call.
Imports Microsoft.Office.Interop
Imports Renci.SshNet
Namespace ZendeRo_Win_25
Partial Module FU_Proflie
    ''' <summary>
    ''' eP elements 0 and 1 give the bottom-left corner of the drawn shape. AbBe1 is the offset of
    ''' the inner dimensions and AbBe1 + AbBe2 that of the outer ones, so overall sizes sit beyond
    ''' the part sizes.
    ''' </summary>
    Sub AluProfilUzeichnen(ByVal eP As Object, ByVal B As Double, ByVal H As Double, ByVal W As Double, ByVal Lg As Double,
                                   AbBe1 As Object, AbBe2 As Object, SA As Object, SchWi As Object, SchD As Object, MUb As Object, Art As Object, ByVal Kurzbezeichnung As String)
        Dim z As Double
        Dim P(22, 3) As Double, hs3D
        ' z is half the width, so P0 lands at the bottom centre of the section rather than at eP.
        z = B / 2
        hs3D = Nothing
        With Profile
            Select Case Art
                Case "DR", "3D"
                    ' Example with eP=(0,0), B=40, H=30, W=3: P1..P8 run (0,0), (0,30), (3,30),
                    ' (3,3), (37,3), (37,30), (40,30), (40,0), which is a U that is open at the
                    ' top with wall thickness W.
                    P(0, 0) = eP(0) + z : P(0, 1) = eP(1) : P(0, 2) = 0
                    P(1, 0) = P(0, 0) - z : P(1, 1) = P(0, 1) : P(1, 2) = 0
                    P(2, 0) = P(1, 0) : P(2, 1) = P(1, 1) + H : P(2, 2) = 0
                    P(3, 0) = P(2, 0) + W : P(3, 1) = P(2, 1) : P(3, 2) = 0
                    P(4, 0) = P(3, 0) : P(4, 1) = P(0, 1) + W : P(4, 2) = 0
                    P(5, 0) = P(0, 0) + z - W : P(5, 1) = P(4, 1) : P(5, 2) = 0
                    P(6, 0) = P(5, 0) : P(6, 1) = P(3, 1) : P(6, 2) = 0
                    P(7, 0) = P(6, 0) + W : P(7, 1) = P(6, 1) : P(7, 2) = 0
                    P(8, 0) = P(7, 0) : P(8, 1) = P(0, 1) : P(8, 2) = 0
                    ' P9 repeats P1 so that the range 1..9 forms a closed loop for the hatch and
                    ' the region.
                    P(9, 0) = P(1, 0) : P(9, 1) = P(1, 1) : P(9, 2) = 0
                    ' P10 and P11 span the vertical centre line through P0, overshooting the
                    ' bottom and the top by MUb each.
                    P(10, 0) = P(0, 0) : P(10, 1) = P(0, 1) - MUb : P(10, 2) = 0
                    P(11, 0) = P(0, 0) : P(11, 1) = P(6, 1) + MUb : P(11, 2) = 0
                    ' P12 lies Lg below P1 and is used only for the length dimension of the 3D
                    ' view.
                    P(12, 0) = P(1, 0) : P(12, 1) = P(1, 1) - Lg : P(18, 2) = 0

                    If Art = "DR" Then
                        If .vZ.Checked = True Then
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        End If
                        ' The closed polyline runs from P0 through P8 and back to P0, which closes
                        ' the bottom edge.
                        hs3D = AddLwPolyline(P, 0, 8, True)

                        If .mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            AddLine(P, 10, 11, 0, 0)
                        End If
                        If .mB.Checked = True Then
                            NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            ' The height is dimensioned at the right leg and the wall thickness
                            ' across its top. The overall width uses the larger offset so it
                            ' clears the wall dimension.
                            AddDimLinear(P, 7, 8, CType(AbBe1, Single), "V", "")
                            AddDimLinear(P, 7, 6, CType(AbBe1, Single), "H", "")
                            AddDimLinear(P, 2, 7, CType(AbBe1 + AbBe2, Single), "H", "")
                        End If
                        If .iSch.Checked = True Then
                            NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            AddHatch(P, 1, 9, -1, -1, SA, SchWi, SchD, 0)
                        End If
                    Else
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        ' The section region from P1..P9 is extruded by -Lg, so the solid extends
                        ' along the negative Z direction.
                        hs3D = AddExtruded(AddRegion(P, 1, 9), -Lg, 0)

                        If .mB.Checked = True Then
                            NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            RotateObjekt(AddDimLinear(P, 2, 7, CType(AbBe1 + AbBe2, Single), "H", ""), P, 0, "X", 0)
                            RotateObjekt(AddDimLinear(P, 2, 3, CType(AbBe1, Single), "H", ""), P, 0, "X", 0)
                            RotateObjekt(AddDimLinear(P, 1, 2, CType(-AbBe1, Single), "V", ""), P, 0, "X", 0)
                            ' Only the length dimension (P1 to P12) is passed the angle π/2 and
                            ' point index 1; the other three get angle 0 and index 0.
                            RotateObjekt(AddDimLinear(P, 1, 12, CType(-AbBe1, Single), "V", ""), P, 1, "X", Math.PI / 2)
                        End If
                    End If

                Case "S1", "S2"
                    ' In the side view, x runs along the length Lg and y across the width B;
                    ' P0..P3 form the outer rectangle.
                    P(0, 0) = eP(0) : P(0, 1) = eP(1) : P(0, 2) = 0
                    P(1, 0) = P(0, 0) : P(1, 1) = P(0, 1) + B : P(1, 2) = 0
                    P(2, 0) = P(1, 0) + Lg : P(2, 1) = P(1, 1) : P(2, 2) = 0
                    P(3, 0) = P(2, 0) : P(3, 1) = P(0, 1) : P(3, 2) = 0
                    ' P4-P5 and P6-P7 are the wall edges, lying W inside the bottom and top edges.
                    P(4, 0) = P(0, 0) : P(4, 1) = P(0, 1) + W : P(4, 2) = 0
                    P(5, 0) = P(3, 0) : P(5, 1) = P(4, 1) : P(5, 2) = 0
                    P(6, 0) = P(0, 0) : P(6, 1) = P(1, 1) - W : P(6, 2) = 0
                    P(7, 0) = P(2, 0) : P(7, 1) = P(6, 1) : P(7, 2) = 0
                    ' The centre line sits at mid-width and overshoots both ends by MUb.
                    P(8, 0) = P(0, 0) - MUb : P(8, 1) = P(0, 1) + B / 2 : P(8, 2) = 0
                    P(9, 0) = P(3, 0) + MUb : P(9, 1) = P(8, 1) : P(9, 2) = 0
                    If .vZ.Checked = True Then
                        NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    hs3D = AddLwPolyline(P, 0, 3, True)
                    ' For S2 the wall lines get setting 3. For S1 they keep whichever setting vZ
                    ' chose for the outline.
                    If Art = "S2" Then NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    AddLine(P, 4, 5, 0, 0)
                    AddLine(P, 6, 7, 0, 0)
                    If .mM.Checked = True Then
                        NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        AddLine(P, 8, 9, 0, 0)
                    End If
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        AddDimLinear(P, 0, 4, CType(-AbBe1, Single), "V", "")
                        AddDimLinear(P, 0, 1, CType(-AbBe1 - AbBe2, Single), "V", "")
                        AddDimLinear(P, 1, 2, CType(AbBe1, Single), "H", "")
                    End If

                Case "S3"
                    ' The S3 view is an H by Lg rectangle with one line at height W.
                    P(0, 0) = eP(0) : P(0, 1) = eP(1) : P(0, 2) = 0
                    P(1, 0) = P(0, 0) : P(1, 1) = P(0, 1) + H : P(1, 2) = 0
                    P(2, 0) = P(1, 0) + Lg : P(2, 1) = P(1, 1) : P(2, 2) = 0
                    P(3, 0) = P(2, 0) : P(3, 1) = P(0, 1) : P(3, 2) = 0

                    P(4, 0) = P(0, 0) : P(4, 1) = P(0, 1) + W : P(4, 2) = 0
                    P(5, 0) = P(4, 0) + Lg : P(5, 1) = P(4, 1) : P(5, 2) = 0

                    ' The test is inverted compared with the other cases, but the mapping is the
                    ' same: 3 when vZ is checked and 1 otherwise.
                    If .vZ.Checked = False Then
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    hs3D = AddLwPolyline(P, 0, 3, True)
                    ' The W line always gets setting 3, regardless of vZ.
                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    AddLine(P, 4, 5, 0, 0)
                    If .mB.Checked = True Then
                        NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        AddDimLinear(P, 0, 1, CType(-AbBe1, Single), "V", "")
                        AddDimLinear(P, 1, 2, CType(AbBe1, Single), "H", "")
                    End If
            End Select
        End With
    End Sub


End Module
End Namespace
