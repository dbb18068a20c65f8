' Draws a channel section with tapered flanges, using the module's helpers for polylines, lines,
' dimensions, hatches, regions and extrusions. Art picks the view. The slope and the fillet
' offsets are computed first and shared by the views. All geometry then goes into one Punkte
' table, whose rows are points given as x, y, z plus a fourth value that only the section outline
' fills. Each drawing call is preceded by a NummerSeiteErstellenSetzen call that picks the setting
' it is drawn with. The check boxes on Profile decide which optional parts are added. An Art value
' not listed draws nothing.
Namespace ZendeRo_Win_25
Partial Module FU_Proflie
#Region "U-Stahl zeichnen"
    ''' <summary>
    ''' The values are late-bound Objects, so the arithmetic and the comparison with 300 are
    ''' resolved at run time. eP must supply indexes 0 and 1 as the insertion corner. In DR and 3D,
    ''' x runs along H and y along B. In the S views, x runs along the length LG.
    ''' </summary>
    Public Sub UStahlZeichnen(eP As Object, ByVal H As Object, ByVal B As Object, ByVal Ts As Object, ByVal Tg As Object, ByVal r1 As Object, ByVal r2 As Object, ByVal h2c As Object, ByVal t1 As Object, ByVal LG As Object, ByVal AbBe1 As Object, ByVal AbBe2 As Object, ByVal SA As Object, ByVal SchWi As Object, ByVal SchD As Object, ByVal MUb As Object, ByVal Art As Object, Kurzbezeichnung As String)
        '---------------------------------------------------------------------------
        'eP           :
        'H            : Höhe
        'B            : Breite
        'Ts           : Stegdicke
        'Tg           : Gurtdicke
        'r1           : Radius am Rand
        'r2           : Radius am Steg
        'h2c          : Höhe Anfasung Steg
        'l1           : Länge schräg oben Gurt
        'LG           : Länge des Trägers
        'AbBe1        : Abhängebereich Standard oben Beginn
        'AbBe2        : Abhängebereich Standard oben Abstand
        'SA           : Schraffurabstand
        'SchWi        : Schraffurwinkel
        'SchD         : Schraffurdurchgezeichnet
        'Art          : Durchgezeichnet strichliert
        '---------------------------------------------------------------------------
        Dim alpha
        ' The inner flange face slopes by 0.05 for sections taller than 300 and by 0.08 otherwise.
        ' For example, H = 200 gives alpha = Atan(0.08), about 0.0798 rad.
        If H > 300 Then
            alpha = Math.Atan(0.05)
        Else
            alpha = Math.Atan(0.08)
        End If

        ' l1 is how much the flange thickness grows from tip to web. For example, B = 100, Ts = 6
        ' and slope 0.08 give 94 * 0.08 = 7.52. S3 does not use it.
        Dim l1 = (B - Ts) * Math.Tan(alpha)

        ' These are tip-corner offsets from r2. For example, r2 = 10 and slope 0.08 give h1Innen =
        ' 9.2, l2Innen = 0.736 and dy2 of about 9.968. Only the DR and 3D outline uses them.
        Dim h1Innen = r2 - (r2 * Math.Tan(alpha))
        Dim l2Innen = h1Innen * Math.Tan(alpha)
        Dim dy2 = r2 * Math.Cos(alpha)

        ' The same offsets, taken from r1, shape the corners where the sloped flange face meets
        ' the inner web face (points 12 to 15).
        Dim h1 As Double = r1 - (r1 * Math.Tan(alpha))
        Dim l2 = h1 * Math.Tan(alpha)
        Dim dy1 = r1 * Math.Cos(alpha)

        ' Rows 0 to 22 hold points. Column 3 stays zero except at four corners of the section
        ' outline. Each Art branch gives the rows its own meaning.
        Dim Punkte(22, 3) As Double
        Dim UObjektId
        With Profile
            Select Case Art
                Case "DR", "3D"
                    ' Point 0 is the insertion corner and 1 is the outer corner across B. Point 2
                    ' is on the flange tip edge at thickness t1, and 3 is the flange root on the
                    ' inner web face, reached by l1 along the slope.
                    Punkte(0, 0) = eP(0) : Punkte(0, 1) = eP(1) : Punkte(0, 2) = 0
                    Punkte(1, 0) = Punkte(0, 0) : Punkte(1, 1) = Punkte(0, 1) + B : Punkte(1, 2) = 0
                    Punkte(2, 0) = Punkte(1, 0) + t1 : Punkte(2, 1) = Punkte(1, 1) : Punkte(2, 2) = 0
                    Punkte(3, 0) = Punkte(2, 0) + l1 : Punkte(3, 1) = Punkte(0, 1) + Ts : Punkte(3, 2) = 0

                    ' Points 4 to 6 mirror 3 to 1, measured back from x0 + H.
                    Punkte(6, 0) = Punkte(0, 0) + H : Punkte(6, 1) = Punkte(1, 1) : Punkte(6, 2) = 0
                    Punkte(5, 0) = Punkte(6, 0) - t1 : Punkte(5, 1) = Punkte(1, 1) : Punkte(5, 2) = 0
                    Punkte(4, 0) = Punkte(5, 0) - l1 : Punkte(4, 1) = Punkte(3, 1) : Punkte(4, 2) = 0

                    ' Point 7 closes the sharp outline 0 to 7. Points 8 and 9 repeat 0 and 1 so
                    ' the rounded outline can use its own row range.
                    Punkte(7, 0) = Punkte(6, 0) : Punkte(7, 1) = Punkte(0, 1) : Punkte(7, 2) = 0
                    Punkte(8, 0) = Punkte(0, 0) : Punkte(8, 1) = Punkte(0, 1) : Punkte(8, 2) = 0
                    Punkte(9, 0) = Punkte(0, 0) : Punkte(9, 1) = Punkte(1, 1) : Punkte(9, 2) = 0

                    ' For the tip fillet, 11 lies on the sloped face h1Innen in from the tip edge,
                    ' and 10 lies on the tip edge dy2 back toward the outer face.
                    Punkte(11, 0) = Punkte(2, 0) + l2Innen : Punkte(11, 1) = Punkte(2, 1) - h1Innen : Punkte(11, 2) = 0
                    Punkte(10, 0) = Punkte(11, 0) - dy2 : Punkte(10, 1) = Punkte(9, 1) : Punkte(10, 2) = 0

                    ' For the root fillet, 12 sits h1 up the slope from corner 3, and 13 lies on
                    ' the web face dy1 further along x. Points 14 to 17 repeat both fillets for
                    ' the second flange with the x offsets reversed.
                    Punkte(12, 0) = Punkte(3, 0) - l2 : Punkte(12, 1) = Punkte(3, 1) + h1 : Punkte(12, 2) = 0
                    Punkte(13, 0) = Punkte(12, 0) + dy1 : Punkte(13, 1) = Punkte(0, 1) + Ts : Punkte(13, 2) = 0

                    Punkte(15, 0) = Punkte(4, 0) + l2 : Punkte(15, 1) = Punkte(12, 1) : Punkte(15, 2) = 0
                    Punkte(14, 0) = Punkte(15, 0) - dy1 : Punkte(14, 1) = Punkte(13, 1) : Punkte(14, 2) = 0

                    Punkte(16, 0) = Punkte(5, 0) - l2Innen : Punkte(16, 1) = Punkte(11, 1) : Punkte(16, 2) = 0
                    Punkte(17, 0) = Punkte(16, 0) + dy2 : Punkte(17, 1) = Punkte(9, 1) : Punkte(17, 2) = 0

                    Punkte(18, 0) = Punkte(6, 0) : Punkte(18, 1) = Punkte(6, 1) : Punkte(18, 2) = 0
                    Punkte(19, 0) = Punkte(7, 0) : Punkte(19, 1) = Punkte(7, 1) : Punkte(19, 2) = 0
                    Punkte(20, 0) = Punkte(0, 0) : Punkte(20, 1) = Punkte(0, 1) : Punkte(20, 2) = 0

                    ' Only rows 11, 13, 15 and 17 get a fourth value. The tip corners take the
                    ' negative and the root corners the positive of the same magnitude.
                    Punkte(11, 3) = -0.391021
                    Punkte(13, 3) = 0.391021
                    Punkte(15, 3) = Punkte(13, 3)
                    Punkte(17, 3) = Punkte(11, 3)
                    ' When mH is checked, the sharp-cornered outline 0 to 7 is drawn as well,
                    ' closed, under setting 7.
                    If .mH.Checked Then
                        Call NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        Call AddLwPolyline(Punkte, 0, 7, True)
                    End If

                    ' In DR, vZ only switches the outline between setting 1 and setting 3.
                    If Art = "DR" Then
                        If .vZ.Checked = False Then
                            Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' The rounded outline runs through rows 8 to 19 and is closed back to 8.
                        UObjektId = AddLwPolyline(Punkte, 8, 19, True)

                        '*****************************************************************
                        'Symmetrieachse
                        '*****************************************************************
                        If .mM.Checked Then
                            ' The axis crosses B at half of H and overshoots both outer faces by
                            ' MUb.
                            Punkte(21, 0) = Punkte(0, 0) + (H / 2) : Punkte(21, 1) = Punkte(0, 1) - MUb : Punkte(21, 2) = 0
                            Punkte(22, 0) = Punkte(21, 0) : Punkte(22, 1) = Punkte(0, 1) + B + MUb : Punkte(22, 2) = 0
                            Call NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            Call AddLine(Punkte, 21, 22, 0, 0)
                        End If

                        '*****************************************************************
                        'Bemassung
                        '*****************************************************************
                        If .mB.Checked Then
                            Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            ' The dimension from 0 to 1 measures B and the one from 1 to 6
                            ' measures H, each offset by AbBe1, on opposite sides.
                            AddDimLinear(Punkte, 0, 1, -AbBe1, "V", "")
                            AddDimLinear(Punkte, 1, 6, AbBe1, "H", "")
                        End If

                        '*****************************************************************
                        'Schraffur
                        '*****************************************************************
                        If .iSch.Checked Then
                            Call NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            ' The boundary 8 to 20 ends on row 20, which repeats point 0. SA,
                            ' SchWi and SchD are passed through as the hatch spacing, angle and
                            ' flag.
                            AddHatch(Punkte, 8, 20, -1, -1, SA, SchWi, SchD, 0)
                        End If

                    Else
                        Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        ' In 3D, row 21 lies LG from corner 18 along y and serves only as the end
                        ' of the length dimension.
                        Punkte(21, 0) = Punkte(18, 0) : Punkte(21, 1) = Punkte(18, 1) - LG : Punkte(18, 2) = 0
                        ' The solid comes from extruding the region bounded by rows 8 to 20 by
                        ' -LG. This case draws no hatch, axis or sharp outline.
                        UObjektId = AddExtruded(AddRegion(Punkte, 8, 20), -LG, 0)

                        '*****************************************************************
                        'Bemassung
                        '*****************************************************************
                        If .mB.Checked Then
                            Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            '---BemaßungLänge
                            RotateObjekt(AddDimLinear(Punkte, 9, 18, AbBe1, "H", ""), Punkte, 9, "X", Math.PI / 2)
                            ' Each dimension is created flat and then given a quarter turn about
                            ' the named axis at one of its points. The dimension from 9 to 18
                            ' measures H, the one from 8 to 9 measures B, and the one from 18 to
                            ' 21 measures LG.
                            RotateObjekt(AddDimLinear(Punkte, 8, 9, -AbBe1, "V", ""), Punkte, 8, "Y", Math.PI / 2)
                            RotateObjekt(AddDimLinear(Punkte, 18, 21, AbBe1, "V", ""), Punkte, 18, "X", Math.PI / 2)
                        End If
                    End If

                ' S1 and S2 show the member from the side, as a rectangle H by LG.
                Case "S1", "S2"
                    Punkte(0, 0) = eP(0) : Punkte(0, 1) = eP(1) : Punkte(0, 2) = 0
                    Punkte(1, 0) = Punkte(0, 0) : Punkte(1, 1) = Punkte(0, 1) + H : Punkte(1, 2) = 0
                    Punkte(2, 0) = Punkte(1, 0) + LG : Punkte(2, 1) = Punkte(1, 1) : Punkte(2, 2) = 0
                    Punkte(3, 0) = Punkte(2, 0) : Punkte(3, 1) = Punkte(0, 1) : Punkte(3, 2) = 0

                    ' Points 4 and 10 sit t1 in from each long edge. Points 6 and 8 sit a further
                    ' l1 in. Points 5, 7, 9 and 11 are the same heights at the far end, so each
                    ' pair becomes a full-length line.
                    Punkte(4, 0) = Punkte(0, 0) : Punkte(4, 1) = Punkte(0, 1) + t1 : Punkte(4, 2) = 0
                    Punkte(6, 0) = Punkte(0, 0) : Punkte(6, 1) = Punkte(4, 1) + l1 : Punkte(6, 2) = 0

                    Punkte(10, 0) = Punkte(0, 0) : Punkte(10, 1) = Punkte(1, 1) - t1 : Punkte(10, 2) = 0
                    Punkte(8, 0) = Punkte(0, 0) : Punkte(8, 1) = Punkte(10, 1) - l1 : Punkte(8, 2) = 0

                    Punkte(5, 0) = Punkte(0, 0) + LG : Punkte(5, 1) = Punkte(4, 1) : Punkte(5, 2) = 0
                    Punkte(7, 0) = Punkte(5, 0) : Punkte(7, 1) = Punkte(6, 1) : Punkte(7, 2) = 0
                    Punkte(9, 0) = Punkte(5, 0) : Punkte(9, 1) = Punkte(8, 1) : Punkte(9, 2) = 0
                    Punkte(11, 0) = Punkte(5, 0) : Punkte(11, 1) = Punkte(10, 1) : Punkte(11, 2) = 0

                    ' The axis ends lie at mid-height and extend MUb beyond both ends of the
                    ' length.
                    Punkte(12, 0) = Punkte(0, 0) - MUb : Punkte(12, 1) = Punkte(0, 1) + (H / 2) : Punkte(12, 2) = 0
                    Punkte(13, 0) = Punkte(5, 0) + MUb : Punkte(13, 1) = Punkte(12, 1) : Punkte(13, 2) = 0

                    If .vZ.Checked = False Then
                        Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    '---Gurtdicke UZeichnen
                    '---Länge
                    UObjektId = AddLwPolyline(Punkte, 0, 3, True)

                    ' Only S2 switches to setting 3 before the inner lines. S1 draws them with
                    ' whichever setting vZ chose.
                    If Art = "S2" Then
                        Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    '---Steg
                    Call AddLine(Punkte, 4, 5, 0, 0)
                    Call AddLine(Punkte, 6, 7, 0, 0)
                    Call AddLine(Punkte, 8, 9, 0, 0)
                    Call AddLine(Punkte, 10, 11, 0, 0)

                    '*****************************************************************
                    'Symmetrieachse
                    '*****************************************************************
                    If .mM.Checked Then
                        Call NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        Call AddLine(Punkte, 12, 13, 0, 0)
                    End If

                    '*****************************************************************
                    'Bemassung
                    '*****************************************************************
                    If .mB.Checked Then
                        Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        ' H is dimensioned at the start of the member and LG along its upper edge.
                        AddDimLinear(Punkte, 0, 1, -AbBe1, "V", "")
                        AddDimLinear(Punkte, 1, 2, AbBe1, "H", "")
                    End If

                ' S3 shows the member from above, as a rectangle B by LG with one line Ts in from
                ' the outer face.
                Case "S3"
                    Punkte(0, 0) = eP(0) : Punkte(0, 1) = eP(1) : Punkte(0, 2) = 0
                    Punkte(1, 0) = Punkte(0, 0) : Punkte(1, 1) = Punkte(0, 1) + B : Punkte(1, 2) = 0
                    Punkte(2, 0) = Punkte(1, 0) + LG : Punkte(2, 1) = Punkte(1, 1) : Punkte(2, 2) = 0
                    Punkte(3, 0) = Punkte(2, 0) : Punkte(3, 1) = Punkte(0, 1) : Punkte(3, 2) = 0

                    Punkte(4, 0) = Punkte(0, 0) : Punkte(4, 1) = Punkte(0, 1) + Ts : Punkte(4, 2) = 0

                    Punkte(5, 0) = Punkte(4, 0) + LG : Punkte(5, 1) = Punkte(4, 1) : Punkte(5, 2) = 0

                    If .vZ.Checked = False Then
                        Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    '---Gurtdicke zeichnen
                    UObjektId = AddLwPolyline(Punkte, 0, 3, True)
                    ' S3 always draws the web line under setting 3 and offers no axis.
                    Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    '---Steg
                    Call AddLine(Punkte, 4, 5, 0, 0)

                    '*****************************************************************
                    'Bemassung
                    '*****************************************************************
                    If .mB.Checked Then
                        Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                        ' Here the dimension from 0 to 1 measures B rather than H.
                        AddDimLinear(Punkte, 0, 1, -AbBe1, "V", "")
                        AddDimLinear(Punkte, 1, 2, AbBe1, "H", "")
                    End If
            End Select
        End With 'Profile
    End Sub
#End Region 'U-Stahl zeichnen
End Module
End Namespace
