' Draws a helical spring in the open CAD drawing from values stored under Key and "O_EI", then
' groups the new entities into a block. The variant read from "WahlA" picks one of six drawing
' paths. Variants 1, 3 and 5 read the D_ values, and 2, 4 and 6 read the Z_ values. Variants 3 and
' 4 build 3D solids, and the others draw 2D geometry. Every path first fills the shared point
' table Dimension2d and then passes row indices into the CAD helpers, so each row must be set
' before a helper reads it. The entity indices taken before and after drawing (Bk1, Bk2) tell the
' Block calls which entities to collect, and the saved CAD state is restored at the end.
Imports Renci
Imports BricscadApp
Imports BricscadDb
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Resources

Namespace ZendeRo_Win_25
Partial Class Federn
    Inherits Form


    ''' <summary>
    ''' WieErstellen picks the final block step. 0 and 1 call the insert routine with its boolean
    ''' argument False or True, and 2 calls the replace routine. Any other value draws the spring
    ''' but creates no block.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short) ' sehe Tabelle  Am_16


        ' Bk1 and Bk2 bracket the range of entity indices that becomes the block: Bk1 is read
        ' before anything is drawn and Bk2 after everything is drawn.
        Dim Bk1, Bk2 As Integer
        Dim R1, R2, R3, R4, CI, CK, A, B, DD, BL, DZ, DP, BS, BSP As Double
        Dim Chi, BB As String
        Dim Bks, BlW As Double
        Dim i As Integer
        ' Each row of this table is one point: columns 0 to 2 hold x, y and z. Column 3 holds an
        ' extra per-point value (a radius, a count or a fixed number) that only some helpers read.
        ' Rows are reused with different meanings in each Case.
        Dim Dimension2d(0 To 42, 0 To 3) As Double

        ' When CAD.Start returns False, nothing runs. No state is saved, nothing is drawn and the
        ' form is not touched.
        If CAD.Start(True, True, Nothing) Then
            ' Opens the bracket that ZurückEnde closes at the end. Both early exits in Cases 3 and
            ' 4 also call ZurückEnde, so the pair always stays matched.
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Fed(0) & "  -  " & Sp.A(38), False, True)

            ' Saved here and put back by BksSetzen and AltParameterSetzen. The same restore pair
            ' runs both at the normal end and in the paper-space exits.
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()

            ' Hides the form while drawing. Every path that leaves after this point shows it again
            ' with EinAus(Me, True, True).
            Fenster.EinAus(Me, False, True)

            Dim WF As Short
            ' Int rounds toward negative infinity before the CShort conversion. A stored value
            ' outside 1 to 6 matches no drawing Case. It still reaches the 2D block step, with no
            ' entities drawn between the two index reads.
            WF = CShort(Int(Reg.Lesen(Key, "WahlA")))
            Dim Art As Short
            Art = Reg.Lesen(Key, "Z_G")
            Dim T3d1() As Object
            Dim AB, BM, VC, DC, DB, VO, WP As Object
            Dim LCode As String
            ' Every point is built relative to T3d1, the origin. The LISP slice commands in Case 3
            ' hard-code (0 0 0) to match it.
            T3d1 = {0, 0, 0}
            ' Object snap is switched off so that snapping cannot shift the points the helpers
            ' create.
            CAD.ParameterSet("OSMODE", 0)


            Try
                ' Besides the dimensions, each group sets Chi, the name string later handed to the
                ' Block calls and to WindungenDarstellungZeichnen.
                Select Case WF
                    Case 1, 3, 5
                        DD = Reg.Lesen(Key, "D_Dm") : DP = Reg.Lesen(Key, "D_d") : BL = Reg.Lesen(Key, "D_Lg") : A = Reg.Lesen(Key, "D_n") : Chi = "ASK|002076D"
                    Case 2, 4, 6
                        DD = Reg.Lesen(Key, "Z_Dm") : DP = Reg.Lesen(Key, "Z_d")
                        ' Thins DP by a fraction that grows with Z_G. For example, DP = 2 with Z_G
                        ' = 1 gives 2 - 2/80 = 1.975. With Z_G = 3 it gives 2 - 0.1 = 1.9. Any
                        ' other Z_G leaves DP as read. The thinned value feeds every later radius
                        ' and the label BB.
                        Select Case Reg.Lesen(Key, "Z_G")
                            Case 0
                                DP = DP - (DP / 110)
                            Case 1
                                DP = DP - (DP / 80)
                            Case 2
                                DP = DP - (DP / 50)
                            Case 3
                                DP = DP - (DP / 20)
                        End Select
                        BL = Reg.Lesen(Key, "Z_Lg") : A = Reg.Lesen(Key, "Z_n") : Chi = "ASK|002076Z"
                End Select
                ' Builds the label from the current-culture number format, for example DP 2, DD 20
                ' and BL 50 give "2x20x50". It is built after the DP adjustment, so a thinned DP
                ' shows as, for example, "1.975x20x50".
                BB = DP.ToString & "x" & DD.ToString & "x" & BL.ToString

                ' DZ is how far the centre lines run past the part. BS is the offset of the first
                ' dimension line. BSP is the spacing between stacked dimensions, so a third
                ' dimension sits at BS+BSP+BSP.
                DZ = Reg.Lesen("O_EI", "MlÜs") : BS = Reg.Lesen("O_EI", "AbVollBem") : BSP = Reg.Lesen("O_EI", "AbBemBem")

                ' Read before any entity is drawn, so the block range starts with the first entity
                ' this method adds.
                Bk1 = CAD.LetztesElementIndex()

                ' Example with DD = 20 and DP = 2: R1 = 10, R2 = 1, CI = 18, R3 = 9, CK = 22, R4 =
                ' 11. R3 and R4 are therefore the inner and outer edges of the wire around the
                ' centre radius R1.
                R1 = DD / 2 : R2 = DP / 2 : CI = DD - DP : R3 = CI / 2 : CK = DD + DP : R4 = CK / 2

                Select Case WF
                    Case 1
                        '1Zylindrische Schraubendruckfeder
                        BlW = 270
                        ' Spreads BL evenly over A turns. For example, BL = 50 and A = 5 give B =
                        ' 10 and Bks = 5.
                        B = BL / A : Bks = B / 2

                        ' Row 0 is the top centre. Rows 1 and 2 are the centre-line ends, DZ above
                        ' the top and DZ below the bottom at -BL.
                        Dimension2d(0, 0) = T3d1(0) : Dimension2d(0, 1) = T3d1(1) : Dimension2d(0, 2) = 0
                        Dimension2d(1, 0) = Dimension2d(0, 0) : Dimension2d(1, 1) = Dimension2d(0, 1) + DZ : Dimension2d(1, 2) = Dimension2d(0, 2)

                        Dimension2d(2, 0) = Dimension2d(0, 0) : Dimension2d(2, 1) = Dimension2d(0, 1) - DZ - BL : Dimension2d(2, 2) = Dimension2d(0, 2)

                        ' Rows 3 to 6 are the four wire edges across the top, at x = -R1-R2,
                        ' -R1+R2, R1-R2 and R1+R2. With DD = 20 and DP = 2 these are -11, -9, 9
                        ' and 11. Rows 7 to 10 repeat them at y = -BL.
                        Dimension2d(3, 0) = Dimension2d(0, 0) - R1 - R2 : Dimension2d(3, 1) = Dimension2d(0, 1) : Dimension2d(3, 2) = Dimension2d(0, 2)
                        Dimension2d(4, 0) = Dimension2d(0, 0) - R1 + R2 : Dimension2d(4, 1) = Dimension2d(0, 1) : Dimension2d(4, 2) = Dimension2d(0, 2)
                        Dimension2d(5, 0) = Dimension2d(0, 0) + R1 - R2 : Dimension2d(5, 1) = Dimension2d(0, 1) : Dimension2d(6, 2) = Dimension2d(0, 2)
                        Dimension2d(6, 0) = Dimension2d(0, 0) + R1 + R2 : Dimension2d(6, 1) = Dimension2d(0, 1) : Dimension2d(6, 2) = Dimension2d(0, 2)
                        Dimension2d(7, 0) = Dimension2d(3, 0) : Dimension2d(7, 1) = Dimension2d(0, 1) - BL : Dimension2d(7, 2) = Dimension2d(0, 2)
                        Dimension2d(8, 0) = Dimension2d(4, 0) : Dimension2d(8, 1) = Dimension2d(7, 1) : Dimension2d(8, 2) = Dimension2d(0, 2)
                        Dimension2d(9, 0) = Dimension2d(5, 0) : Dimension2d(9, 1) = Dimension2d(7, 1) : Dimension2d(9, 2) = Dimension2d(0, 2)
                        Dimension2d(10, 0) = Dimension2d(6, 0) : Dimension2d(10, 1) = Dimension2d(7, 1) : Dimension2d(10, 2) = Dimension2d(0, 2)

                        ' The upper bound A*2+2 is a Double and is converted to Integer for the
                        ' bound, so the row count is 2A+3 for a whole A.
                        Dim Data(0 To A * 2 + 2, 0 To 3) As Double 'a = Anzahl Windungen Zeilen

                        ' The zigzag starts with one point on each side at the top, on the centre
                        ' radius R1.
                        Data(0, 0) = T3d1(0) - R1 : Data(0, 1) = T3d1(1) : Data(0, 2) = 0
                        Data(1, 0) = T3d1(0) + R1 : Data(1, 1) = T3d1(1) : Data(1, 2) = 0
                        ' Each pass adds a left point half a pitch below the previous right point,
                        ' then a right point a full pitch below it. So the right points step down
                        ' by B and the left points sit midway between them.
                        For i = 2 To A * 2 + 1 Step 2
                            Data(i, 0) = Data(0, 0) : Data(i, 1) = Data(i - 1, 1) - Bks : Data(i, 2) = Data(0, 2)
                            Data(i + 1, 0) = Data(1, 0) : Data(i + 1, 1) = Data(i - 1, 1) - B : Data(i + 1, 2) = Data(0, 2)
                        Next
                        ' This row is the array's last row, 2A+2; for a whole A that is where i
                        ' leaves the loop. Example: A = 2 and BL = 10
                        ' give B = 5 and row y values 0, 0, -2.5, -5, -7.5, -10, -10. The closing
                        ' row is a left point level with row 2A+1 at -BL.
                        Data(A * 2 + 2, 0) = Data(0, 0) : Data(A * 2 + 2, 1) = Data(A * 2 + 1, 1) : Data(A * 2 + 2, 2) = Data(0, 2)

                        ' Picks layer 3 when vZ is checked and layer 1 otherwise. Cases 2, 5 and 6
                        ' use the same choice.
                        If vZ.Checked Then
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        End If
                        ' Draws rows 0 through 2A+2 as one open polyline. The last index must
                        ' match the closing row set just above.
                        CAD.AddLwPolyline(Data, 0, A * 2 + 2, False)

                        ' In a single-line If, every colon-joined statement is inside the
                        ' condition. So both the layer switch and the centre line are skipped
                        ' together when mM is unchecked. The same holds for the similar lines
                        ' below.
                        If mM.Checked Then Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True) : CAD.AddLine(Dimension2d, 1, 2, 0, 0)
                        ' Dimensions go on layer 9. With mH, three stacked diameters are drawn:
                        ' inner (rows 4 to 5), centre (Data 0 to 1) and outer (rows 3 to 6). They
                        ' are followed by one pitch, the full length and a bracketed diameter
                        ' under the part at -BS. "%%c" is the diameter sign and "<>" is the
                        ' measured value.
                        If mB.Checked Then
                            Layer.NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            If mH.Checked Then
                                CAD.AddDimLinear(Dimension2d, 4, 5, BS, "H", "%%c<>")
                                CAD.AddDimLinear(Data, 0, 1, BS + BSP, "H", "%%c<>")
                                CAD.AddDimLinear(Dimension2d, 3, 6, BS + BSP + BSP, "H", "%%c<>")

                                CAD.AddDimLinear(Data, 1, 3, BS, "V", "")
                                CAD.AddDimLinear(Dimension2d, 6, 10, BS + BSP, "V", "")
                                CAD.AddDimLinear(Dimension2d, 8, 7, -BS, "H", "(%%c<>)")
                            Else
                                ' Without mH, only the centre diameter and the height from the
                                ' first right point to the last right point, A pitches in all, are
                                ' dimensioned.
                                CAD.AddDimLinear(Data, 0, 1, BS, "H", "%%c<>")

                                CAD.AddDimLinear(Data, 1, A * 2 + 1, BS, "V", "")
                            End If
                        End If
                        If mH.Checked Then
                            ' Draws four vertical lines along the wire edges, rows 3 to 6 at the
                            ' top joined to rows 7 to 10 at the bottom.
                            Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                            CAD.AddLine(Dimension2d, 3, 7, 0, 0) : CAD.AddLine(Dimension2d, 4, 8, 0, 0)
                            CAD.AddLine(Dimension2d, 5, 9, 0, 0) : CAD.AddLine(Dimension2d, 6, 10, 0, 0)
                        End If

                    Case 2
                        BlW = 270
                        ' Two lengths of DD are held back from BL for the end loops before the
                        ' turns are spread. For example, BL = 80, DD = 20 and A = 8 give B = 5 and
                        ' Bks = 2.5.
                        B = (BL - (DD * 2)) / A : Bks = B / 2

                        Dimension2d(0, 0) = T3d1(0) : Dimension2d(0, 1) = T3d1(1) : Dimension2d(0, 2) = 0
                        Dimension2d(1, 0) = Dimension2d(0, 0) : Dimension2d(1, 1) = Dimension2d(0, 1) + DZ : Dimension2d(1, 2) = Dimension2d(0, 2)
                        Dimension2d(2, 0) = Dimension2d(0, 0) : Dimension2d(2, 1) = Dimension2d(0, 1) - DZ - BL : Dimension2d(2, 2) = Dimension2d(0, 2)
                        ' Rows 3 to 6 are horizontal centre lines through the two loop centres, at
                        ' y = -R1 and y = -BL+R1, each DZ wider than R1 on both sides.
                        Dimension2d(3, 0) = Dimension2d(0, 0) - R1 - DZ : Dimension2d(3, 1) = Dimension2d(0, 1) - R1 : Dimension2d(3, 2) = Dimension2d(0, 2)
                        Dimension2d(4, 0) = Dimension2d(0, 0) + R1 + DZ : Dimension2d(4, 1) = Dimension2d(3, 1) : Dimension2d(4, 2) = Dimension2d(0, 2)
                        Dimension2d(5, 0) = Dimension2d(4, 0) : Dimension2d(5, 1) = Dimension2d(0, 1) - BL + R1 : Dimension2d(5, 2) = Dimension2d(0, 2)
                        Dimension2d(6, 0) = Dimension2d(3, 0) : Dimension2d(6, 1) = Dimension2d(5, 1) : Dimension2d(6, 2) = Dimension2d(0, 2)
                        ' Rows 7 to 10 form the outer rectangle at x = ±(R1+R2) between the loop
                        ' centres. It is drawn as a closed polyline when mH is checked. Rows 8 and
                        ' 10 also carry -1 in column 3.
                        Dimension2d(7, 0) = Dimension2d(0, 0) - R1 - R2 : Dimension2d(7, 1) = Dimension2d(3, 1) : Dimension2d(7, 2) = Dimension2d(0, 2)
                        Dimension2d(8, 0) = Dimension2d(0, 0) + R1 + R2 : Dimension2d(8, 1) = Dimension2d(3, 1) : Dimension2d(8, 2) = Dimension2d(0, 2) : Dimension2d(8, 3) = -1
                        Dimension2d(9, 0) = Dimension2d(8, 0) : Dimension2d(9, 1) = Dimension2d(0, 1) - BL + R1 : Dimension2d(9, 2) = Dimension2d(0, 2)
                        Dimension2d(10, 0) = Dimension2d(7, 0) : Dimension2d(10, 1) = Dimension2d(9, 1) : Dimension2d(10, 2) = Dimension2d(0, 2) : Dimension2d(10, 3) = -1
                        ' Rows 11 and 12 mark ±R1 for the centre-diameter dimension. Rows 13 to 15
                        ' mark the bottom, the top wire edge (+R2) and the bottom wire edge
                        ' (-BL-R2) for the vertical dimensions.
                        Dimension2d(11, 0) = Dimension2d(0, 0) - R1 : Dimension2d(11, 1) = Dimension2d(3, 1) : Dimension2d(11, 2) = Dimension2d(0, 2)
                        Dimension2d(12, 0) = Dimension2d(0, 0) + R1 : Dimension2d(12, 1) = Dimension2d(3, 1) : Dimension2d(12, 2) = Dimension2d(0, 2)
                        Dimension2d(13, 0) = Dimension2d(0, 0) : Dimension2d(13, 1) = Dimension2d(0, 1) - BL : Dimension2d(13, 2) = Dimension2d(0, 2)
                        Dimension2d(14, 0) = Dimension2d(0, 0) : Dimension2d(14, 1) = Dimension2d(0, 1) + R2 : Dimension2d(14, 2) = Dimension2d(0, 2)
                        Dimension2d(15, 0) = Dimension2d(0, 0) : Dimension2d(15, 1) = Dimension2d(0, 1) - BL - R2 : Dimension2d(15, 2) = Dimension2d(0, 2)
                        ' Rows 16 and 17 are the two loop centres. R1-R2 in column 3 goes with
                        ' them to AddCircle.
                        Dimension2d(16, 0) = Dimension2d(0, 0) : Dimension2d(16, 1) = Dimension2d(7, 1) : Dimension2d(16, 2) = Dimension2d(0, 2) : Dimension2d(16, 3) = R1 - R2
                        Dimension2d(17, 0) = Dimension2d(0, 0) : Dimension2d(17, 1) = Dimension2d(10, 1) : Dimension2d(17, 2) = Dimension2d(0, 2) : Dimension2d(17, 3) = R1 - R2

                        ' Has 2A+5 rows: three lead-in points, 2A zigzag points, one return point
                        ' and one Art-dependent end point.
                        Dim Data2D(0 To A * 2 + 4, 0 To 3) As Double 'a = Anzahl Windungen Zeilen
                        ' The lead-in runs from (R1, -R1) to (0, -2R1) and back to (R1, -2R1).
                        ' Column 2 of rows 1 and 2 is copied from the origin's x, which is 0 here.
                        Data2D(0, 0) = T3d1(0) + R1 : Data2D(0, 1) = T3d1(1) - R1 : Data2D(0, 2) = T3d1(2)
                        Data2D(1, 0) = Data2D(0, 0) - R1 : Data2D(1, 1) = Data2D(0, 1) - R1 : Data2D(1, 2) = Dimension2d(0, 0) : Data2D(1, 3) = 2.41421
                        Data2D(2, 0) = Data2D(0, 0) : Data2D(2, 1) = Data2D(1, 1) : Data2D(2, 2) = Dimension2d(0, 0)
                        ' Same zigzag as Case 1, shifted one row and starting from row 2. The left
                        ' points lie at x = R1-DD, which is -R1.
                        For i = 3 To A * 2 + 1 Step 2
                            Data2D(i, 0) = Data2D(2, 0) - DD : Data2D(i, 1) = Data2D(i - 1, 1) - Bks : Data2D(i, 2) = Data2D(0, 2)
                            Data2D(i + 1, 0) = Data2D(2, 0) : Data2D(i + 1, 1) = Data2D(i - 1, 1) - B : Data2D(i + 1, 2) = Data2D(0, 2)
                        Next
                        ' This uses i after the loop. For a whole A the For has stepped i to 2A+3,
                        ' the row just past the last zigzag point. For example, A = 8 runs i =
                        ' 3..17 and leaves i = 19.
                        Data2D(i, 0) = Data2D(0, 0) - R1 : Data2D(i, 1) = Data2D(i - 1, 1) : Data2D(i, 2) = Data2D(0, 2)
                        ' The last row shapes the lower end. Art 0 goes R1 down on the right side
                        ' and carries 2.41421. Art 1 and 3 go DD straight down from the centre.
                        ' Art 2 goes R1 down on the left side and carries -2.41421.
                        Select Case Art
                            Case 0
                                Data2D(i + 1, 0) = Data2D(0, 0) : Data2D(i + 1, 1) = Data2D(i - 1, 1) - R1 : Data2D(i + 1, 2) = Data2D(0, 2) : Data2D(i + 1, 3) = 2.41421
                            Case 1, 3
                                Data2D(i + 1, 0) = Data2D(0, 0) - R1 : Data2D(i + 1, 1) = Data2D(i - 1, 1) - DD : Data2D(i + 1, 2) = Data2D(0, 2)
                            Case 2
                                Data2D(i + 1, 0) = Data2D(0, 0) - DD : Data2D(i + 1, 1) = Data2D(i - 1, 1) - R1 : Data2D(i + 1, 2) = Data2D(0, 2) : Data2D(i + 1, 3) = -2.41421
                        End Select
                        If vZ.Checked = False Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        ' Draws rows 0 through 2A+4 as one open polyline, which covers every row
                        ' filled above.
                        CAD.AddLwPolyline(Data2D, 0, A * 2 + 4, False)

                        If mM.Checked Then Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True) : CAD.AddLine(Dimension2d, 1, 2, 0, 0) : CAD.AddLine(Dimension2d, 3, 4, 0, 0) : CAD.AddLine(Dimension2d, 5, 6, 0, 0)
                        ' Shows the outline of the loops: the closed rectangle from rows 7 to 10
                        ' and one circle at each loop centre.
                        If mH.Checked Then Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True) : CAD.AddLwPolyline(Dimension2d, 7, 10, True) : CAD.AddCircle(Dimension2d, 16) : CAD.AddCircle(Dimension2d, 17)
                        If mB.Checked Then
                            Layer.NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            If mH.Checked Then
                                ' Dimension offsets add R1 so that the dimension lines clear the
                                ' loops, which reach R1 beyond the outermost reference points.
                                CAD.AddDimLinear(Dimension2d, 11, 12, BS + R1, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 7, 8, BS + BSP + R1, "H", "%%c<>")
                                ' The vertical dimension from row 2 to row 2A+2 spans the coil
                                ' body, which is A times B.
                                Data2D(2, 2) = Dimension2d(0, 2) : CAD.AddDimLinear(Data2D, 2, A * 2 + 2, BS, "V", "")
                                ' Rows 13 to 15 measure the bottom wire half (R2), rows 0 to 13
                                ' the length BL, and rows 14 to 15 the full length BL+DP.
                                CAD.AddDimLinear(Dimension2d, 13, 15, BS + R1, "V", "") : CAD.AddDimLinear(Dimension2d, 0, 13, BS + BSP + R1, "V", "")
                                CAD.AddDimLinear(Dimension2d, 14, 15, BS + BSP + BSP + R1, "V", "")
                            Else
                                CAD.AddDimLinear(Dimension2d, 11, 12, BS + R1, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 0, 13, BS + R1, "V", "")
                            End If
                        End If

                    Case 3
                        ' BlW is passed to the block routines at the end. The 3D paths pass 0 and
                        ' the 2D paths pass 270.
                        BlW = 0
                        If CAD.ImPapierbereich() Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.StatusAnzeige("", False, True)
                            CAD.ZurückEnde()
                            Fenster.EinAus(Me, True, True)
                            ' Nothing has been drawn yet at this point, so leaving here adds no
                            ' entities and no block. Parameters, UCS, status line, undo mark and the
                            ' form are restored as at the normal end.
                            Exit Sub
                        End If

                        'Dimension3d
                        Dimension2d(0, 0) = T3d1(0) : Dimension2d(0, 1) = T3d1(1) : Dimension2d(0, 2) = T3d1(2) : Dimension2d(0, 3) = R1
                        ' Row 0 carries R1 and row 1, on the helix radius, carries R2. Rows 2 and
                        ' 3 are that wire circle's inner and outer edges. Rows 5 to 9 repeat the
                        ' same pattern at z = -BL.
                        Dimension2d(1, 0) = Dimension2d(0, 0) + R1 : Dimension2d(1, 1) = Dimension2d(0, 1) : Dimension2d(1, 2) = Dimension2d(0, 2) : Dimension2d(1, 3) = R2
                        Dimension2d(2, 0) = Dimension2d(1, 0) - R2 : Dimension2d(2, 1) = Dimension2d(1, 1) : Dimension2d(2, 2) = Dimension2d(1, 2)
                        Dimension2d(3, 0) = Dimension2d(1, 0) + R2 : Dimension2d(3, 1) = Dimension2d(1, 1) : Dimension2d(3, 2) = Dimension2d(1, 2) : Dimension2d(3, 3) = DP

                        Dimension2d(4, 0) = Dimension2d(2, 0) : Dimension2d(4, 1) = Dimension2d(2, 1) : Dimension2d(4, 2) = Dimension2d(2, 2)

                        Dimension2d(5, 0) = Dimension2d(0, 0) : Dimension2d(5, 1) = Dimension2d(0, 1) : Dimension2d(5, 2) = Dimension2d(0, 2) - BL : Dimension2d(5, 3) = R1
                        Dimension2d(6, 0) = Dimension2d(1, 0) : Dimension2d(6, 1) = Dimension2d(5, 1) : Dimension2d(6, 2) = Dimension2d(5, 2) : Dimension2d(6, 3) = R2
                        Dimension2d(7, 0) = Dimension2d(3, 0) : Dimension2d(7, 1) = Dimension2d(6, 1) : Dimension2d(7, 2) = Dimension2d(6, 2)
                        Dimension2d(8, 0) = Dimension2d(2, 0) : Dimension2d(8, 1) = Dimension2d(6, 1) : Dimension2d(8, 2) = Dimension2d(6, 2) : Dimension2d(8, 3) = DP
                        Dimension2d(9, 0) = Dimension2d(7, 0) : Dimension2d(9, 1) = Dimension2d(7, 1) : Dimension2d(9, 2) = Dimension2d(7, 2)

                        ' Rows 10 and 11 are the centre-line ends along z, DZ past each end.
                        Dimension2d(10, 0) = Dimension2d(0, 0) : Dimension2d(10, 1) = Dimension2d(0, 1) : Dimension2d(10, 2) = Dimension2d(0, 2) + DZ
                        Dimension2d(11, 0) = Dimension2d(5, 0) : Dimension2d(11, 1) = Dimension2d(5, 1) : Dimension2d(11, 2) = Dimension2d(5, 2) - DZ

                        Dimension2d(12, 0) = Dimension2d(0, 0) - R1 : Dimension2d(12, 1) = Dimension2d(0, 1) : Dimension2d(12, 2) = Dimension2d(0, 2)
                        Dimension2d(13, 0) = Dimension2d(12, 0) : Dimension2d(13, 1) = Dimension2d(0, 1) - BL : Dimension2d(13, 2) = Dimension2d(0, 2)

                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        ' A helix of radius R1 runs A turns down to -BL. The region from row 1 is
                        ' stood upright about X and swept along it to form the wire.
                        WP = CAD.AddHelix(Dimension2d, 0, R1, R1, -BL, A, AcHelixTwistType.acCCW)
                        VO = CAD.AddRegion(Dimension2d, 1, 1)
                        CAD.RotateObjekt(VO, Dimension2d, 1, "X", Math.PI / 2)
                        AB = CAD.AddExtrudedSolidAlongPath(VO, WP, True, True)
                        ' A torus at the top is joined to the wire. The LISP then slices the last
                        ' entity at the XY plane through the origin and keeps the side toward (0 0
                        ' -10). This relies on the union result being the newest entity that
                        ' (entlast) returns.
                        WP = CAD.AddTorus(Dimension2d, 0, R1, R2)
                        AB = CAD.Union3D(AB, WP)
                        LCode = "(defun PM_Federn()(command " & Chr(34) & "_slice" & Chr(34) & " (entlast) " & Chr(34) & Chr(34) & " " & Chr(34) & "XY" & Chr(34) & " (list 0 0 0) (list 0 0 -10))(princ))"
                        CAD.LispCodeStart(LCode, "(PM_Federn)", False, False, False, False)

                        ' The second torus at row 5 closes the lower end. The slice plane passes
                        ' through (0 0 -BL) and keeps the side toward the origin. BL is written
                        ' with the invariant culture so that LISP always sees a decimal point.
                        WP = CAD.AddTorus(Dimension2d, 5, R1, R2)
                        AB = CAD.Union3D(AB, WP)
                        LCode = "(defun PM_Federn()(command " & Chr(34) & "_slice" & Chr(34) & " (entlast) " & Chr(34) & Chr(34) & " " & Chr(34) & "XY" & Chr(34) & " (list 0 0 -" & BL.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")" & " (list 0 0 0))(princ))"
                        CAD.LispCodeStart(LCode, "(PM_Federn)", False, False, False, False)
                        If mM.Checked Then Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True) : CAD.AddLine(Dimension2d, 10, 11, 0, 0)


                        ' Rotates every entity from Bk1 to Bk2 half a turn about X around the
                        ' origin, which moves the spring from -BL up to +BL. Dimensions drawn
                        ' after this step are not included in the rotation.
                        Bk2 = CAD.LetztesElementIndex()
                        CAD.Rotate(Bk1, Bk2, T3d1, "X"c, Math.PI)
                        If mB.Checked Then
                            Layer.NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            ' The length dimension is drawn in the XY plane and then turned -90°
                            ' about X at row 1, so that it lines up with the rotated spring.
                            BM = CAD.AddDimLinear(Dimension2d, 13, 12, -BS, "V", "")
                            CAD.RotateObjekt(BM, Dimension2d, 1, "X", -(Math.PI / 2))
                            ' Rows 2 to 3 give the wire diameter DP and rows 12 to 1 give DD.
                            CAD.AddDimLinear(Dimension2d, 2, 3, BS, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 12, 1, BS + BSP, "H", "%%c<>")
                        End If

                    Case 4
                        BlW = 0
                        If CAD.ImPapierbereich() Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.StatusAnzeige("", False, True)
                            CAD.ZurückEnde()
                            Fenster.EinAus(Me, True, True)
                            Exit Sub
                        End If

                        'Dimension3d
                        Dimension2d(0, 0) = T3d1(0) : Dimension2d(0, 1) = T3d1(1) : Dimension2d(0, 2) = T3d1(2) - DD + R2 : Dimension2d(0, 3) = 2.41421356

                        Dimension2d(1, 0) = Dimension2d(0, 0) + R1 : Dimension2d(1, 1) = Dimension2d(0, 1) + R1 : Dimension2d(1, 2) = Dimension2d(0, 2)
                        Dimension2d(2, 0) = Dimension2d(0, 0) : Dimension2d(2, 1) = Dimension2d(0, 1) : Dimension2d(2, 2) = Dimension2d(0, 2) : Dimension2d(2, 3) = R2
                        Dimension2d(3, 0) = Dimension2d(0, 0) : Dimension2d(3, 1) = Dimension2d(0, 1) - R1 : Dimension2d(3, 2) = Dimension2d(0, 2) : Dimension2d(3, 3) = R2
                        Dimension2d(4, 0) = Dimension2d(0, 0) : Dimension2d(4, 1) = Dimension2d(0, 1) : Dimension2d(4, 2) = Dimension2d(0, 2) : Dimension2d(4, 3) = 1
                        Dimension2d(5, 0) = Dimension2d(0, 0) : Dimension2d(5, 1) = Dimension2d(0, 1) : Dimension2d(5, 2) = Dimension2d(0, 2) - BL + DD + DD - DP
                        Dimension2d(6, 0) = Dimension2d(3, 0) : Dimension2d(6, 1) = Dimension2d(3, 1) : Dimension2d(6, 2) = Dimension2d(0, 2) : Dimension2d(6, 3) = R2
                        Dimension2d(7, 0) = Dimension2d(0, 0) : Dimension2d(7, 1) = Dimension2d(0, 1) : Dimension2d(7, 2) = Dimension2d(0, 2) + DD + R2 + DZ
                        Dimension2d(8, 0) = Dimension2d(0, 0) : Dimension2d(8, 1) = Dimension2d(0, 1) : Dimension2d(8, 2) = Dimension2d(5, 2) - DD - R2 - DZ
                        Dimension2d(9, 0) = Dimension2d(0, 0) - R1 - DZ : Dimension2d(9, 1) = Dimension2d(0, 1) : Dimension2d(9, 2) = Dimension2d(0, 2) + R1
                        Dimension2d(10, 0) = Dimension2d(0, 0) + R1 + DZ : Dimension2d(10, 1) = Dimension2d(0, 1) : Dimension2d(10, 2) = Dimension2d(9, 2)
                        Dimension2d(11, 0) = Dimension2d(9, 0) : Dimension2d(11, 1) = Dimension2d(5, 1) : Dimension2d(11, 2) = Dimension2d(5, 2) - R1
                        Dimension2d(12, 0) = Dimension2d(10, 0) : Dimension2d(12, 1) = Dimension2d(5, 1) : Dimension2d(12, 2) = Dimension2d(11, 2)

                        Dimension2d(14, 0) = Dimension2d(0, 0) - R1 : Dimension2d(14, 1) = Dimension2d(0, 1) : Dimension2d(14, 2) = Dimension2d(0, 2) + DD - R2
                        Dimension2d(15, 0) = Dimension2d(0, 1) + R1 : Dimension2d(15, 1) = Dimension2d(0, 1) : Dimension2d(15, 2) = Dimension2d(0, 2)
                        Dimension2d(16, 0) = Dimension2d(14, 0) : Dimension2d(16, 1) = Dimension2d(14, 1) : Dimension2d(16, 2) = Dimension2d(14, 2) - R1 + R2

                        Dimension2d(17, 0) = Dimension2d(0, 0) : Dimension2d(17, 1) = Dimension2d(0, 1) : Dimension2d(17, 2) = T3d1(2)
                        Dimension2d(18, 0) = Dimension2d(17, 0) : Dimension2d(18, 1) = Dimension2d(17, 1) - BL : Dimension2d(18, 2) = Dimension2d(17, 2)
                        Dimension2d(19, 0) = Dimension2d(15, 0) - R2 : Dimension2d(19, 1) = Dimension2d(15, 1) : Dimension2d(19, 2) = Dimension2d(14, 2)
                        Dimension2d(20, 0) = Dimension2d(15, 0) + R2 : Dimension2d(20, 1) = Dimension2d(15, 1) : Dimension2d(20, 2) = Dimension2d(14, 2)

                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)

                        ' The first hook part sweeps the wire region from row 2 along an arc
                        ' turned 90° about X. The second part sweeps it along the arc from rows 3
                        ' to 4. The sphere at row 6 then joins the two.
                        WP = CAD.AddArc(Dimension2d, 1, 0)
                        CAD.RotateObjekt(WP, Dimension2d, 0, "X", Math.PI / 2)
                        VO = CAD.AddRegion(Dimension2d, 2, 2)
                        CAD.RotateObjekt(VO, Dimension2d, 2, "Y", Math.PI / 2)
                        DB = CAD.AddExtrudedSolidAlongPath(VO, WP, True, True)

                        WP = CAD.AddArc(Dimension2d, 3, 4)
                        VO = CAD.AddRegion(Dimension2d, 2, 2)
                        CAD.RotateObjekt(VO, Dimension2d, 2, "Y", Math.PI / 2)
                        DC = CAD.AddExtrudedSolidAlongPath(VO, WP, True, True)

                        VC = CAD.AddSphere(Dimension2d, 6)
                        DB = CAD.Union3D(DB, DC)
                        DB = CAD.Union3D(DB, VC)

                        ' The finished hook DB is copied, flipped about X, and moved from row 0 to
                        ' row 5 to form the other end.
                        DC = DB.copy
                        CAD.RotateObjekt(DC, Dimension2d, 0, "X", -Math.PI)
                        CAD.MoveObjekt(DC, Dimension2d, 0, 5)

                        ' The Art value turns the copied hook about Z by a quarter, half or
                        ' three-quarter turn. It adds the same fraction to A, so the helix ends in
                        ' line with the turned hook.
                        Select Case Art
                            Case 0
                            Case 1
                                CAD.RotateObjekt(DC, Dimension2d, 0, "Z", -(Math.PI / 2))
                                A = A + 0.25
                            Case 2
                                CAD.RotateObjekt(DC, Dimension2d, 0, "Z", -Math.PI)
                                A = A + 0.5
                            Case 3
                                CAD.RotateObjekt(DC, Dimension2d, 0, "Z", -Math.PI * 1.5)
                                A = A + 0.75
                        End Select

                        Dim Wied As Object
                        Wied = CAD.ParameterGet("OSMODE")
                        CAD.ParameterSet("OSMODE", 0)
                        ' Half a turn is taken off the helix. For example, A = 10 with Art 1 gives
                        ' 10.25 - 0.5 = 9.75 turns over the height from row 0 to row 5.
                        A = A - 0.5
                        WP = CAD.AddHelix(Dimension2d, 0, R1, R1, Dimension2d(5, 2) - Dimension2d(0, 2), A, AcHelixTwistType.acCCW)
                        CAD.RotateObjekt(WP, Dimension2d, 5, "Z", Math.PI * 3 / 2)
                        VO = CAD.AddRegion(Dimension2d, 6, 6)
                        CAD.RotateObjekt(VO, Dimension2d, 6, "Y", Math.PI / 2)
                        VC = CAD.AddExtrudedSolidAlongPath(VO, WP, True, True)

                        ' The two hooks and the helix solid are joined into AB.
                        AB = CAD.Union3D(DB, DC)
                        AB = CAD.Union3D(AB, VC)

                        CAD.ParameterSet("OSMODE", Wied)
                        If mM.Checked Then Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True) : CAD.AddLine(Dimension2d, 7, 8, 0, 0) : CAD.AddLine(Dimension2d, 9, 10, 0, 0) : CAD.AddLine(Dimension2d, 11, 12, 0, 0)
                        If mB.Checked Then
                            Layer.NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            ' Each dimension is drawn in the XY plane and turned 90° about X at
                            ' its start row. The two diameter dimensions are then moved from row
                            ' 14 to row 16.
                            BM = CAD.AddDimLinear(Dimension2d, 14, 15, BS + BSP + R1, "H", "%%c<>")
                            CAD.RotateObjekt(BM, Dimension2d, 14, "X", Math.PI / 2)
                            CAD.MoveObjekt(BM, Dimension2d, 14, 16)
                            BM = CAD.AddDimLinear(Dimension2d, 17, 18, BS + R1, "V", "")
                            CAD.RotateObjekt(BM, Dimension2d, 17, "X", Math.PI / 2)
                            BM = CAD.AddDimLinear(Dimension2d, 19, 20, BS + R1, "H", "%%c<>")
                            CAD.RotateObjekt(BM, Dimension2d, 19, "X", Math.PI / 2)
                            CAD.MoveObjekt(BM, Dimension2d, 14, 16)
                        End If

                    Case 5
                        BlW = 270

                        Dim T3d2 As Array, QP As Object, Bogenmaß As Double

                        Bogenmaß = Math.PI / 2

                        ' WindungenDarstellungZeichnen returns QP, a point array indexed as (row,
                        ' coordinate). Rows 1 to 6 are read below, so it must return at least
                        ' seven rows.
                        QP = WindungenDarstellungZeichnen("D", T3d1, R2, DD, DP, BL - DP, A, Chi, BB)

                        'Dimension3d
                        Dimension2d(0, 0) = T3d1(0) - R4 : Dimension2d(0, 1) = T3d1(1) : Dimension2d(0, 2) = T3d1(2)
                        Dimension2d(1, 0) = Dimension2d(0, 0) + DP : Dimension2d(1, 1) = Dimension2d(0, 1) : Dimension2d(1, 2) = Dimension2d(0, 2) : Dimension2d(1, 3) = 1
                        Dimension2d(3, 0) = Dimension2d(0, 0) + R2 : Dimension2d(3, 1) = T3d1(1) : Dimension2d(3, 2) = Dimension2d(0, 2)
                        Dimension2d(2, 0) = Dimension2d(3, 0) + DD : Dimension2d(2, 1) = Dimension2d(3, 1) : Dimension2d(2, 2) = Dimension2d(3, 2)

                        Dimension2d(4, 0) = QP(1, 0) : Dimension2d(4, 1) = QP(1, 1) : Dimension2d(4, 2) = QP(1, 2) : Dimension2d(4, 3) = R2
                        ' Angle gives the direction from row 4 to row 3. Adding a quarter turn and
                        ' stepping R2 from rows 3 and 4 gives rows 5 and 6, offset sideways by the
                        ' wire radius.
                        T3d2 = CAD.Polar(Dimension2d, 3, CAD.Angle(Dimension2d, 4, 3) + Bogenmaß, R2)
                        Dimension2d(5, 0) = T3d2(0) : Dimension2d(5, 1) = T3d2(1) : Dimension2d(5, 2) = T3d2(2)

                        T3d2 = CAD.Polar(Dimension2d, 4, CAD.Angle(Dimension2d, 4, 3) + Bogenmaß, R2)
                        Dimension2d(6, 0) = T3d2(0) : Dimension2d(6, 1) = T3d2(1) : Dimension2d(6, 2) = T3d2(2)
                        Dimension2d(7, 0) = QP(2, 0) : Dimension2d(7, 1) = QP(2, 1) : Dimension2d(7, 2) = QP(2, 2)
                        Dimension2d(8, 0) = QP(3, 0) : Dimension2d(8, 1) = QP(3, 1) : Dimension2d(8, 2) = QP(3, 2)

                        T3d2 = CAD.Inters(Dimension2d, 5, 6, Nothing, 7, 8, Nothing, 3) '5 IntBk1 IntBk2 IntBk3 IntBk4 Schnittpunkt der 2 Winkel auf den Achsen
                        ' Row 9 is where the side line through rows 5 and 6 meets the line from QP
                        ' rows 2 and 3. Without iSch the side line ends there.
                        Dimension2d(9, 0) = T3d2(0) : Dimension2d(9, 1) = T3d2(1) : Dimension2d(9, 2) = T3d2(2)

                        Dimension2d(10, 0) = Dimension2d(0, 0) : Dimension2d(10, 1) = Dimension2d(0, 1) : Dimension2d(10, 2) = Dimension2d(0, 2)
                        Dimension2d(11, 0) = Dimension2d(1, 0) : Dimension2d(11, 1) = Dimension2d(1, 1) : Dimension2d(11, 2) = Dimension2d(1, 2) : Dimension2d(11, 3) = 1
                        Dimension2d(12, 0) = Dimension2d(0, 0) : Dimension2d(12, 1) = Dimension2d(0, 1) : Dimension2d(12, 2) = Dimension2d(0, 2)

                        If vZ.Checked = False Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        ' Without iSch the top turn is drawn as an outline. With iSch it is drawn
                        ' as a cut: a circle at row 4 with its column-3 radius R2, hatched on
                        ' layer 8 with spacing DP/5 at 45°.
                        If iSch.Checked = False Then
                            CAD.AddLine(Dimension2d, 0, 2, 0, 0) : CAD.AddArc(Dimension2d, 0, 1) : CAD.AddLine(Dimension2d, 5, 9, 0, 0)
                        Else
                            CAD.AddLine(Dimension2d, 0, 2, 0, 0) : CAD.AddArc(Dimension2d, 0, 1) : CAD.AddLine(Dimension2d, 5, 6, 0, 0) : CAD.AddCircle(Dimension2d, 4)
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            CAD.AddHatch(Dimension2d, 10, 12, -1, -1, DP / 5, 45, False, 0)
                            CAD.AddHatch(Dimension2d, 4, 4, -1, -1, DP / 5, 45, False, 0)
                        End If

                        ' Rows 20 to 22 repeat rows 0 to 2 at y = -BL for the bottom turn. Row 20
                        ' carries 1 in column 3, as row 1 does at the top.
                        Dimension2d(20, 0) = Dimension2d(0, 0) : Dimension2d(20, 1) = Dimension2d(0, 1) - BL : Dimension2d(20, 2) = Dimension2d(0, 2) : Dimension2d(20, 3) = 1
                        Dimension2d(21, 0) = Dimension2d(1, 0) : Dimension2d(21, 1) = Dimension2d(1, 1) - BL : Dimension2d(21, 2) = Dimension2d(1, 2)
                        Dimension2d(22, 0) = Dimension2d(2, 0) : Dimension2d(22, 1) = Dimension2d(2, 1) - BL : Dimension2d(22, 2) = Dimension2d(2, 2)
                        Dimension2d(23, 0) = Dimension2d(20, 0) + R2 : Dimension2d(23, 1) = Dimension2d(20, 1) : Dimension2d(23, 2) = Dimension2d(20, 2)
                        Dimension2d(24, 0) = QP(4, 0) : Dimension2d(24, 1) = QP(4, 1) : Dimension2d(24, 2) = QP(4, 2)
                        Dimension2d(25, 0) = QP(5, 0) : Dimension2d(25, 1) = QP(5, 1) : Dimension2d(25, 2) = QP(5, 2)
                        T3d2 = CAD.Polar(Dimension2d, 25, CAD.Angle(Dimension2d, 24, 25) + Bogenmaß, R2)
                        Dimension2d(26, 0) = T3d2(0) : Dimension2d(26, 1) = T3d2(1) : Dimension2d(26, 2) = T3d2(2)

                        T3d2 = CAD.Polar(Dimension2d, 24, CAD.Angle(Dimension2d, 23, 24) + Bogenmaß, R2)
                        Dimension2d(27, 0) = T3d2(0) : Dimension2d(27, 1) = T3d2(1) : Dimension2d(27, 2) = T3d2(2)
                        ' Row 27's column 3 is the AbstandInAusbuchtung result for rows 27 and 22
                        ' with R2, shifted by the x difference from row 27 to row 24.
                        Dimension2d(27, 3) = CAD.AbstandInAusbuchtung(Dimension2d, 27, 22, R2) + Dimension2d(24, 0) - Dimension2d(27, 0)

                        T3d2 = CAD.Polar(Dimension2d, 23, CAD.Angle(Dimension2d, 24, 23) - Bogenmaß, R2)
                        Dimension2d(28, 0) = T3d2(0) : Dimension2d(28, 1) = T3d2(1) : Dimension2d(28, 2) = T3d2(2)

                        T3d2 = CAD.Polar(Dimension2d, 24, CAD.Angle(Dimension2d, 26, 24) - Bogenmaß, R2)
                        Dimension2d(29, 0) = T3d2(0) : Dimension2d(29, 1) = T3d2(1) : Dimension2d(29, 2) = T3d2(2)

                        T3d2 = CAD.Inters(Dimension2d, 26, 29, Nothing, 27, 28, Nothing, 3) '5 IntBk1 IntBk2 IntBk3 IntBk4 Schnittpunkt der 2 Winkel auf den Achsen
                        Dimension2d(30, 0) = T3d2(0) : Dimension2d(30, 1) = T3d2(1) : Dimension2d(30, 2) = T3d2(2)

                        Dimension2d(31, 0) = Dimension2d(21, 0) : Dimension2d(31, 1) = Dimension2d(21, 1) : Dimension2d(31, 2) = Dimension2d(21, 2)
                        Dimension2d(32, 0) = Dimension2d(20, 0) : Dimension2d(32, 1) = Dimension2d(22, 1) : Dimension2d(32, 2) = Dimension2d(20, 2)
                        Dimension2d(33, 0) = Dimension2d(21, 0) : Dimension2d(33, 1) = Dimension2d(21, 1) : Dimension2d(33, 2) = Dimension2d(21, 2) : Dimension2d(33, 3) = -1
                        ' Row 34 at -R3+CI is +R3, and row 36 at R3+DP is +R4. Rows 35 and 37 drop
                        ' them to the bottom. For example, DD = 20 and DP = 2 give x = 9 and 11.
                        Dimension2d(34, 0) = Dimension2d(1, 0) + CI : Dimension2d(34, 1) = Dimension2d(1, 1) : Dimension2d(34, 2) = Dimension2d(0, 2)
                        Dimension2d(36, 0) = Dimension2d(34, 0) + DP : Dimension2d(36, 1) = Dimension2d(34, 1) : Dimension2d(36, 2) = Dimension2d(0, 2)
                        Dimension2d(35, 0) = Dimension2d(34, 0) : Dimension2d(35, 1) = Dimension2d(20, 1) : Dimension2d(35, 2) = Dimension2d(20, 2)
                        Dimension2d(37, 0) = Dimension2d(36, 0) : Dimension2d(37, 1) = Dimension2d(35, 1) : Dimension2d(37, 2) = Dimension2d(35, 2)
                        ' Rows 38 and 39 are the centre-line ends, DZ above the top and DZ below
                        ' the bottom.
                        Dimension2d(38, 0) = T3d1(0) : Dimension2d(38, 1) = Dimension2d(0, 1) + DZ : Dimension2d(38, 2) = T3d1(2)
                        Dimension2d(39, 0) = T3d1(0) : Dimension2d(39, 1) = Dimension2d(20, 1) - DZ : Dimension2d(39, 2) = T3d1(2)

                        Dimension2d(40, 0) = QP(6, 0) : Dimension2d(40, 1) = QP(6, 1) : Dimension2d(40, 2) = QP(6, 2)

                        If vZ.Checked = False Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        If iSch.Checked = False Then
                            CAD.AddLine(Dimension2d, 20, 22, 0, 0) : CAD.AddArc(Dimension2d, 21, 20) : CAD.AddLine(Dimension2d, 27, 28, 0, 0)
                            CAD.AddLine(Dimension2d, 26, 30, 0, 0) : CAD.AddArc(Dimension2d, 22, 27)
                        Else
                            CAD.AddLine(Dimension2d, 20, 21, 0, 0) : CAD.AddArc(Dimension2d, 21, 20)
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            CAD.AddHatch(Dimension2d, 31, 33, -1, -1, DP / 5, 45, False, 0)
                        End If
                        If mH.Checked Then
                            Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                            ' Draws the outline of the spring: lines along the outer and inner
                            ' wire edges on both sides. The last line ends at row 22 or row 21,
                            ' matching the bottom shape drawn for the current iSch state.
                            CAD.AddLine(Dimension2d, 0, 20, 0, 0) : CAD.AddLine(Dimension2d, 1, 21, 0, 0) : CAD.AddLine(Dimension2d, 34, 35, 0, 0)
                            CAD.AddLine(Dimension2d, 36, 37, 0, 0) : CAD.AddLine(Dimension2d, 36, 2, 0, 0)
                            If iSch.Checked = False Then CAD.AddLine(Dimension2d, 37, 22, 0, 0) Else CAD.AddLine(Dimension2d, 37, 21, 0, 0)
                        End If

                        If mM.Checked Then Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True) : CAD.AddLine(Dimension2d, 38, 39, 0, 0)
                        If mB.Checked Then
                            Layer.NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            ' Diameters are stacked as CI (rows 1 to 34), DD (rows 3 to 2) and CK
                            ' (rows 0 to 36). They are followed by a QP-based height, the length
                            ' BL, and a bracketed diameter at -BS below.
                            CAD.AddDimLinear(Dimension2d, 1, 34, BS, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 3, 2, BS + BSP, "H", "%%c<>")
                            CAD.AddDimLinear(Dimension2d, 0, 36, BS + BSP + BSP, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 24, 40, BS, "V", "")
                            CAD.AddDimLinear(Dimension2d, 37, 36, BS + BSP, "V", "") : CAD.AddDimLinear(Dimension2d, 21, 20, -BS, "H", "(%%c<>)")
                        End If

                    Case 6
                        BlW = 270

                        Dim T3d2 As Array, QP As Object, Bogenmaß As Double, BW As Double, AW As Double, BW4 As Double, WA As Double

                        Bogenmaß = Math.PI

                        AW = Bogenmaß / 2
                        ' DP is added to BL before any point is placed. From here on, every use of
                        ' BL in this Case, including the returned QP, sees the longer value.
                        BL = BL + DP
                        QP = WindungenDarstellungZeichnen("Z", T3d1, DD, DD, DP, BL - DD - DD, A, Chi, BB)

                        'Winkel
                        BW = 6.1086652377
                        BW4 = 3.5699535454
                        WA = 1.31006324

                        'Dimension3d
                        Dimension2d(0, 0) = T3d1(0) : Dimension2d(0, 1) = T3d1(1) - R1 : Dimension2d(0, 2) = T3d1(2)
                        Dimension2d(1, 0) = QP(1, 0) : Dimension2d(1, 1) = QP(1, 1) : Dimension2d(1, 2) = QP(1, 2)
                        Dimension2d(2, 0) = QP(2, 0) : Dimension2d(2, 1) = QP(2, 1) : Dimension2d(2, 2) = QP(2, 2)
                        Dimension2d(3, 0) = QP(3, 0) : Dimension2d(3, 1) = QP(3, 1) : Dimension2d(3, 2) = QP(3, 2)

                        ' Rows 5 to 8 are points at radii R3 and R4 from row 0, at the angles BW4
                        ' and BW. Rows 6 and 8 carry fixed column-3 values of opposite sign.
                        T3d2 = CAD.Polar(Dimension2d, 0, BW4, R3)
                        Dimension2d(5, 0) = T3d2(0) : Dimension2d(5, 1) = T3d2(1) : Dimension2d(5, 2) = T3d2(2)

                        T3d2 = CAD.Polar(Dimension2d, 0, BW, R3)
                        Dimension2d(6, 0) = T3d2(0) : Dimension2d(6, 1) = T3d2(1) : Dimension2d(6, 2) = T3d2(2)
                        Dimension2d(6, 3) = -1.35784646

                        T3d2 = CAD.Polar(Dimension2d, 0, BW, R4)
                        Dimension2d(7, 0) = T3d2(0) : Dimension2d(7, 1) = T3d2(1) : Dimension2d(7, 2) = T3d2(2)
                        T3d2 = CAD.Polar(Dimension2d, 0, BW4, R4)

                        Dimension2d(8, 0) = T3d2(0) : Dimension2d(8, 1) = T3d2(1) : Dimension2d(8, 2) = T3d2(2)
                        Dimension2d(8, 3) = 1.35784646

                        T3d2 = CAD.Polar(Dimension2d, 1, WA, R2)
                        Dimension2d(4, 0) = T3d2(0) : Dimension2d(4, 1) = T3d2(1) : Dimension2d(4, 2) = T3d2(2)
                        ' Row 9 is DP beyond row 5, in the direction opposite to WA. Row 10 is
                        ' where the line through rows 9 and 11 meets the QP line from rows 2 to 3.
                        ' BM then draws the open polyline from rows 4 to 10.
                        T3d2 = CAD.Polar(Dimension2d, 5, WA + Bogenmaß, DP)

                        Dimension2d(9, 0) = T3d2(0) : Dimension2d(9, 1) = T3d2(1) : Dimension2d(9, 2) = T3d2(2)
                        Dimension2d(9, 3) = 0.22406633

                        T3d2 = CAD.Polar(Dimension2d, 1, WA + Bogenmaß, R2)
                        Dimension2d(11, 0) = T3d2(0) : Dimension2d(11, 1) = T3d2(1) : Dimension2d(11, 2) = T3d2(2)
                        T3d2 = CAD.Inters(Dimension2d, 2, 3, Nothing, 9, 11, Nothing, 3) : Dimension2d(10, 0) = T3d2(0) : Dimension2d(10, 1) = T3d2(1) : Dimension2d(10, 2) = T3d2(2)
                        BM = CAD.AddLwPolyline(Dimension2d, 4, 10, False)

                        BW = 4.973122067 : WA = 0.28032364

                        Dimension2d(12, 0) = QP(4, 0) : Dimension2d(12, 1) = QP(4, 1) : Dimension2d(12, 2) = QP(4, 2) 'Bogen
                        Dimension2d(13, 0) = QP(6, 0) : Dimension2d(13, 1) = QP(6, 1) : Dimension2d(13, 2) = QP(6, 2)
                        Dimension2d(14, 0) = QP(5, 0) : Dimension2d(14, 1) = QP(5, 1) : Dimension2d(14, 2) = QP(5, 2)
                        ' Rows 15 and 17 step R2 sideways from rows 14 and 12, perpendicular to
                        ' the line from row 12 to row 14. Row 18 is the lower loop centre, BL-DD
                        ' below row 0.
                        T3d2 = CAD.Polar(Dimension2d, 14, CAD.Angle(Dimension2d, 12, 14) + AW, R2)
                        Dimension2d(15, 0) = T3d2(0) : Dimension2d(15, 1) = T3d2(1) : Dimension2d(15, 2) = T3d2(2)
                        T3d2 = CAD.Polar(Dimension2d, 12, CAD.Angle(Dimension2d, 12, 14) + AW, R2)
                        Dimension2d(17, 0) = T3d2(0) : Dimension2d(17, 1) = T3d2(1) : Dimension2d(17, 2) = T3d2(2)
                        Dimension2d(18, 0) = Dimension2d(0, 0) : Dimension2d(18, 1) = Dimension2d(0, 1) - BL + DD : Dimension2d(18, 2) = Dimension2d(0, 2)

                        ' Art picks the outline of the lower end. Art 0 draws a closed polyline
                        ' from rows 20 to 26. Art 1, 2 and 3 draw closed polylines from rows 20 to
                        ' 25, and Art 3 adds one more line from rows 26 to 27.
                        Select Case Art
                            Case 0
                                T3d2 = CAD.Polar(Dimension2d, 12, BW, R2)
                                Dimension2d(20, 0) = T3d2(0) : Dimension2d(20, 1) = T3d2(1) : Dimension2d(20, 2) = T3d2(2)
                                T3d2 = CAD.Polar(Dimension2d, 12, BW - Bogenmaß, R2)
                                Dimension2d(21, 0) = T3d2(0) : Dimension2d(21, 1) = T3d2(1) : Dimension2d(21, 2) = T3d2(2)
                                Dimension2d(21, 3) = 1

                                T3d2 = CAD.Polar(Dimension2d, 18, Bogenmaß - WA, R3)
                                Dimension2d(26, 0) = T3d2(0) : Dimension2d(26, 1) = T3d2(1) : Dimension2d(26, 2) = T3d2(2)
                                Dimension2d(26, 3) = -1.32852436

                                T3d2 = CAD.Polar(Dimension2d, 18, Bogenmaß - WA, R4)
                                Dimension2d(23, 0) = T3d2(0) : Dimension2d(23, 1) = T3d2(1) : Dimension2d(23, 2) = T3d2(2)
                                Dimension2d(23, 3) = 0.22417611
                                T3d2 = CAD.Polar(Dimension2d, 18, WA, R4)
                                Dimension2d(24, 0) = T3d2(0) : Dimension2d(24, 1) = T3d2(1) : Dimension2d(24, 2) = T3d2(2)
                                Dimension2d(24, 3) = 1.32852436
                                T3d2 = CAD.Polar(Dimension2d, 18, WA, R3)
                                Dimension2d(25, 0) = T3d2(0) : Dimension2d(25, 1) = T3d2(1) : Dimension2d(25, 2) = T3d2(2)
                                T3d2 = CAD.Polar(Dimension2d, 26, BW - Bogenmaß, DP)
                                Dimension2d(22, 0) = T3d2(0) : Dimension2d(22, 1) = T3d2(1) : Dimension2d(22, 2) = T3d2(2)
                                BM = CAD.AddLwPolyline(Dimension2d, 20, 26, True)

                            Case 1, 3
                                T3d2 = CAD.Polar(Dimension2d, 12, BW, R2)
                                Dimension2d(20, 0) = T3d2(0) : Dimension2d(20, 1) = T3d2(1) : Dimension2d(20, 2) = T3d2(2)
                                T3d2 = CAD.Polar(Dimension2d, 12, BW - Bogenmaß, R2)
                                Dimension2d(21, 0) = T3d2(0) : Dimension2d(21, 1) = T3d2(1) : Dimension2d(21, 2) = T3d2(2)
                                Dimension2d(21, 3) = 1
                                T3d2 = CAD.Polar(Dimension2d, 18, Bogenmaß - WA, R3)
                                Dimension2d(23, 0) = Dimension2d(18, 0) - R2 : Dimension2d(23, 1) = Dimension2d(18, 1) - R1 : Dimension2d(23, 2) = Dimension2d(18, 2)
                                Dimension2d(26, 0) = Dimension2d(23, 0) : Dimension2d(26, 1) = Dimension2d(18, 1) + R2 : Dimension2d(26, 2) = Dimension2d(18, 2)
                                Dimension2d(24, 0) = Dimension2d(18, 0) + R2 : Dimension2d(24, 1) = Dimension2d(23, 1) : Dimension2d(24, 2) = Dimension2d(18, 2) : Dimension2d(24, 3) = 1
                                Dimension2d(27, 0) = Dimension2d(24, 0) : Dimension2d(27, 1) = Dimension2d(26, 1) : Dimension2d(27, 2) = Dimension2d(18, 2)

                                T3d2 = CAD.Polar(Dimension2d, 20, BW - AW, BL)
                                Dimension2d(25, 0) = T3d2(0) : Dimension2d(25, 1) = T3d2(1) : Dimension2d(25, 2) = T3d2(2)

                                ' Rows 25 and 22 are first placed BL away along a direction, then
                                ' replaced by intersections with the vertical side lines through
                                ' rows 24/27 and 26/23.
                                T3d2 = CAD.Inters(Dimension2d, 24, 27, Nothing, 20, 25, Nothing, 3) 'Kreuzung von Seite 24, 27 und 20, 25 ergibt 25 
                                Dimension2d(25, 0) = T3d2(0) : Dimension2d(25, 1) = T3d2(1) : Dimension2d(25, 2) = T3d2(2)

                                T3d2 = CAD.Polar(Dimension2d, 21, BW - AW, BL)
                                Dimension2d(22, 0) = T3d2(0) : Dimension2d(22, 1) = T3d2(1) : Dimension2d(22, 2) = T3d2(2)
                                T3d2 = CAD.Inters(Dimension2d, 26, 23, Nothing, 21, 22, Nothing, 3) '21, 22 verlugert zu 22 26, 23 verlugert zu 26 
                                Dimension2d(22, 0) = T3d2(0) : Dimension2d(22, 1) = T3d2(1) : Dimension2d(22, 2) = T3d2(2)

                                BM = CAD.AddLwPolyline(Dimension2d, 20, 25, True)
                                If Art = 3 Then CAD.AddLine(Dimension2d, 26, 27, 0, 0)

                            Case 2
                                Dimension2d(20, 0) = Dimension2d(12, 0) + R2 : Dimension2d(20, 1) = Dimension2d(12, 1) : Dimension2d(20, 2) = Dimension2d(12, 2)
                                Dimension2d(21, 0) = Dimension2d(12, 0) - R2 : Dimension2d(21, 1) = Dimension2d(12, 1) : Dimension2d(21, 2) = Dimension2d(12, 2)
                                Dimension2d(21, 3) = 1
                                Dimension2d(22, 0) = Dimension2d(18, 0) + R3 : Dimension2d(22, 1) = Dimension2d(18, 1) : Dimension2d(21, 2) = Dimension2d(18, 2)

                                T3d2 = CAD.Polar(Dimension2d, 18, Bogenmaß - WA, R3)
                                Dimension2d(23, 0) = T3d2(0) : Dimension2d(23, 1) = T3d2(1) : Dimension2d(23, 2) = T3d2(2)
                                Dimension2d(23, 3) = -1.15099065
                                T3d2 = CAD.Polar(Dimension2d, 18, Bogenmaß - WA, R3 + DP)
                                Dimension2d(24, 0) = T3d2(0) : Dimension2d(24, 1) = T3d2(1) : Dimension2d(24, 2) = T3d2(2)
                                Dimension2d(25, 0) = Dimension2d(22, 0) + DP : Dimension2d(25, 1) = Dimension2d(22, 1) : Dimension2d(25, 2) = Dimension2d(22, 2)
                                Dimension2d(25, 3) = 1.15099065
                                BM = CAD.AddLwPolyline(Dimension2d, 20, 25, True)
                        End Select

                        T3d2 = CAD.Inters(Dimension2d, 21, 22, Nothing, 15, 17, Nothing, 0) '90 und 90 schneiden sich bei Nr 16 wenn nicht BK 15-17 37-40 Linkskreuzung (Pkt 16)
                        If T3d2.Length = 0 Then
                            T3d2 = CAD.Inters(Dimension2d, 23, 22, Nothing, 15, 17, Nothing, 3) '90 und 90 schneiden sich bei Nr 16 in Rechtskreuzung
                            Dimension2d(16, 0) = T3d2(0) : Dimension2d(16, 1) = T3d2(1) : Dimension2d(16, 2) = T3d2(2)
                        Else
                            Dimension2d(16, 0) = T3d2(0) : Dimension2d(16, 1) = T3d2(1) : Dimension2d(16, 2) = T3d2(2)
                        End If
                        CAD.AddLine(Dimension2d, 15, 16, 0, 0)

                        'Bemaßungen
                        Dimension2d(30, 0) = Dimension2d(0, 0) - R4 : Dimension2d(30, 1) = Dimension2d(0, 1) : Dimension2d(30, 2) = Dimension2d(0, 2)
                        Dimension2d(31, 0) = Dimension2d(0, 0) - R1 : Dimension2d(31, 1) = Dimension2d(0, 1) : Dimension2d(31, 2) = Dimension2d(0, 2)
                        Dimension2d(32, 0) = Dimension2d(0, 0) - R3 : Dimension2d(32, 1) = Dimension2d(0, 1) : Dimension2d(32, 2) = Dimension2d(0, 2)
                        Dimension2d(33, 0) = Dimension2d(0, 0) + R3 : Dimension2d(33, 1) = Dimension2d(0, 1) : Dimension2d(33, 2) = Dimension2d(0, 2)
                        Dimension2d(34, 0) = Dimension2d(0, 0) + R1 : Dimension2d(34, 1) = Dimension2d(0, 1) : Dimension2d(34, 2) = Dimension2d(0, 2)
                        Dimension2d(35, 0) = Dimension2d(0, 0) + R4 : Dimension2d(35, 1) = Dimension2d(0, 1) : Dimension2d(35, 2) = Dimension2d(0, 2)

                        Dimension2d(36, 0) = Dimension2d(30, 0) : Dimension2d(36, 1) = Dimension2d(18, 1) : Dimension2d(36, 2) = Dimension2d(0, 2)
                        Dimension2d(38, 0) = Dimension2d(32, 0) : Dimension2d(38, 1) = Dimension2d(18, 1) : Dimension2d(38, 2) = Dimension2d(0, 2)
                        Dimension2d(39, 0) = Dimension2d(33, 0) : Dimension2d(39, 1) = Dimension2d(18, 1) : Dimension2d(39, 2) = Dimension2d(0, 2)
                        Dimension2d(41, 0) = Dimension2d(35, 0) : Dimension2d(41, 1) = Dimension2d(18, 1) : Dimension2d(41, 2) = Dimension2d(0, 2)

                        ' Rows 37 and 40 are the centre-line ends, R4+DZ beyond the top and bottom
                        ' loop centres.
                        Dimension2d(37, 0) = Dimension2d(0, 0) : Dimension2d(37, 1) = Dimension2d(0, 1) + R4 + DZ : Dimension2d(37, 2) = Dimension2d(0, 2)
                        Dimension2d(40, 0) = Dimension2d(0, 0) : Dimension2d(40, 1) = Dimension2d(18, 1) - R4 - DZ : Dimension2d(40, 2) = Dimension2d(18, 2)

                        ' Rows 28 and 29 lie R1-R2 inside the two loop centres. The dimension
                        ' between them measures BL-DD less twice that inset.
                        Dimension2d(28, 0) = Dimension2d(0, 0) : Dimension2d(28, 1) = Dimension2d(0, 1) + R1 - R2 : Dimension2d(28, 2) = Dimension2d(0, 2)
                        Dimension2d(29, 0) = Dimension2d(18, 0) : Dimension2d(29, 1) = Dimension2d(18, 1) - R1 + R2 : Dimension2d(29, 2) = Dimension2d(18, 2)

                        If mM.Checked Then Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True) : CAD.AddLine(Dimension2d, 37, 40, 0, 0)
                        If mH.Checked Then
                            Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                            CAD.AddLine(Dimension2d, 30, 36, 0, 0) : CAD.AddLine(Dimension2d, 32, 38, 0, 0)
                            CAD.AddLine(Dimension2d, 33, 39, 0, 0) : CAD.AddLine(Dimension2d, 35, 41, 0, 0)
                        End If

                        If mB.Checked Then
                            Layer.NummerSeiteErstellenSetzen(9, "ME", True, True, True)
                            ' Offsets start at R4 so that the horizontal dimensions clear the
                            ' loops. The verticals measure the QP rows 12 to 13 and the inner span
                            ' from rows 29 to 28.
                            CAD.AddDimLinear(Dimension2d, 32, 33, R4 + BS, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 31, 34, R4 + BS + BSP, "H", "%%c<>")
                            CAD.AddDimLinear(Dimension2d, 30, 35, R4 + BS + BSP + BSP, "H", "%%c<>") : CAD.AddDimLinear(Dimension2d, 12, 13, R2 + BS, "V", "")
                            CAD.AddDimLinear(Dimension2d, 29, 28, R1 + BS + BSP, "V", "") : CAD.AddDimLinear(Dimension2d, 38, 36, -R4 - BS, "H", "(%%c<>)")
                        End If
                End Select

            Catch ex As Exception
                ' After this message, execution continues to the block step. Entities drawn before
                ' the failure are still collected between Bk1 and a freshly read Bk2.
                MsgBox("Fehler beim  gewählten 3D² " & " der Feder." & vbCrLf & vbCrLf & "Bitte korrigieren Sie Ihre Eingabe!", MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Text)
            End Try

            ' Read again so that the block range also covers every dimension and centre line drawn
            ' after the rotation in Case 3.
            Bk2 = CAD.LetztesElementIndex()

            ' WF 3 and 4 use the 3D block calls, and every other WF uses the 2D calls. All of them
            ' receive the same index range, name Chi, label BB and angle BlW.
            Select Case WF
                Case 3, 4
                    Select Case WieErstellen
                        Case 0 : Block.Einfügen("", Nothing, Bk1, Bk2, Chi, BB, BlW, 1, False, "", Nothing, Nothing, True)
                        Case 1 : Block.Einfügen("", Nothing, Bk1, Bk2, Chi, BB, BlW, 1, True, "", Nothing, Nothing, True)
                        Case 2 : Block.Tauschen(Nothing, Bk1, Bk2, Chi, BB, -1, 1, False, "", Nothing)
                    End Select

                Case Else
                    Select Case WieErstellen
                        Case 0 : Block.Einfügen2d("", Nothing, Bk1, Bk2, Chi, BB, BlW, 1, False, "", Nothing, Nothing)
                        Case 1 : Block.Einfügen2d("", Nothing, Bk1, Bk2, Chi, BB, BlW, 1, True, "", Nothing, Nothing)
                        Case 2 : Block.Tauschen2d(Nothing, Bk1, Bk2, Chi, BB, "", Nothing, Nothing)
                    End Select
            End Select


            ' Restores the state in the same order as the early exits, followed by ZurückEnde and
            ' showing the form again.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.StatusAnzeige("", False, True)

            CAD.ZurückEnde()
            Fenster.EinAus(Me, True, True)

        End If

    End Sub

End Class
End Namespace
