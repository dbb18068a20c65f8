' Builds one thread drawing in the CAD document from the selected row of grid L2 and from stored
' settings, then hands the new entities to a block routine together with a label text.
' GewindeErstellen first reads diameters, pitch and flank angle from the row and adjusts them by
' the thread form WorA. It then derives the profile sizes Win, Ehi and Woa and branches on Was.
' Most Was values fill the fixed point table P0 and draw 2D lines, arcs and dimensions. Was 4 and
' 8 generate a tooth profile, which is revolved with CAD.AddRegion and CAD.AddRevolvedSolid. The
' elements drawn are found by index, from the last element before drawing to the last one after,
' so rotation and block insertion act only on this call's output.
Namespace ZendeRo_Win_25
Partial Friend Class Gewinde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WieErstellen selects how the block is made at the end: 0 and 1 insert a block and differ
    ''' only in the boolean passed to the insert routine, and 2 calls Block.Tauschen2d for the 2D
    ''' views. For Was 4 and 8 only 0 and 1 do anything, so any other value draws the geometry
    ''' without making a block.
    ''' </summary>
    Private Sub GewindeErstellen(WieErstellen As Short)
        ' Each row of P0 is one point as (x, y, z, extra); column 3 holds a circle radius or an
        ' arc bulge where a branch needs one. Rows 0 to 11 are the most any 2D branch uses.
        Dim P0(11, 3), P3(0, 3) As Double
        Dim P1(0, 2) As Double
        Dim P2 As Double()
        Dim Grad As Double
        Dim WorA, Was, GL, Wl, i, Bis, WA, Eck As Short
        Dim MutterTxt, BlkName As String
        Dim BogenStart, BogenEnde, WinA, WinB, WinC, WinD, Wölbung, Win1, Woa1 As Double
        Dim Bleistift, Lo, Lu, Lrest, Wi1, Wi2, GLw As Double
        Dim GW, GG, MutterKern, BolzenKern, Ls, GewA As Double
        Dim MlÜs, AbMutter, AbBolzen, GewindeKernDurchmesser As Double
        Dim Win, Woa, Ehi, Fase As Double
        Dim _GewindeElementStart, W2 As Integer
        ' CAD.Inters, CAD.Polar and CAD.AddRegion results are held late-bound and read by index 0
        ' to 2 as x, y, z.
        Dim Kreis1, Schnitt As Object
        Dim zu, Erledigt As Boolean
        Dim ToleranzM, Toleranz1kl As String
        ' When CAD.Start fails, nothing has been saved or drawn yet, so leaving here needs no
        ' restoring.
        If CAD.Start(True, True) = False Then Exit Sub
        Fenster.EinAus(Me)
        WorA = Reg.Lesen(Key, "GA")
        Bleistift = 1.78333
        ' These four calls are paired with StatusAnzeige(""), AltParameterSetzen, BksSetzen and
        ' ZurückEnde before each return; the paper-space exits in Was 4 and 8 repeat the same
        ' sequence.
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.Ge(0))
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        ' The grid must have a selected row, or SelectedRows(0) throws before anything is drawn.
        Dim _L2Zeile As DataGridViewRow = L2.Rows(L2.SelectedRows(0).Index)
        ToleranzM = _L2Zeile.Cells("L1_G").Value.ToString
        MlÜs = Reg.Lesen("O_EI", "MlÜs")
        AbMutter = Reg.Lesen("O_EI", "AbVollBem")
        AbBolzen = Reg.Lesen("O_EI", "AbBemBem")
        GewindeKernDurchmesser = Reg.Lesen(Key, "Gl")
        Lo = Reg.Lesen(Key, "Lg")
        Lu = Reg.Lesen(Key, "Ls")
        Lrest = Lu - Lo
        ' The first three characters of Lsw are converted implicitly to a number, so the text
        ' needs at least three characters that form a number after trimming. Wi2 is only ever
        ' compared with 180, to decide whether the point and its dimensions are drawn.
        Wi2 = Lsw.Text.Substring(0, 3).Trim(" "c)
        Wl = CInt(Reg.Lesen(Key, "Lw"))
        Was = CInt(Reg.Lesen(Key, "Wahl1"))
        GL = CInt(Reg.Lesen(Key, "GLW"))
        GW = _L2Zeile.Cells("L1_MutterAußen").Value
        MutterKern = _L2Zeile.Cells("L1_MutterKern").Value
        GG = _L2Zeile.Cells("L1_BolzenAußen").Value
        BolzenKern = _L2Zeile.Cells("L1_BolzenKern").Value
        Ls = _L2Zeile.Cells("L1_P").Value
        GewA = _L2Zeile.Cells("L1_a").Value
        ' Wi1 is half the angle from column L1_W, so a 60 in that column gives flanks of 30
        ' degrees on each side of the profile.
        Wi1 = _L2Zeile.Cells("L1_W").Value / 2
        ' The key joins thread form and view, for example "5|6". For forms 8 and 9, and for form 5
        ' with views 5 to 8, GW must take the old GG before GG becomes the bolt core, so the order
        ' of the two assignments matters. Keys that are not listed keep the row values.
        Select Case WorA & "|" & Was
            Case "5|1", "5|2", "5|3", "5|9", "5|4" : GG = BolzenKern
            Case "5|5", "5|6", "5|7", "5|8" : GW = GG : GG = BolzenKern
            Case "8|1", "8|2", "8|3", "8|9", "8|4", "8|5", "8|6", "8|7", "8|8" : GW = GG : GG = BolzenKern
            Case "9|1", "9|2", "9|3", "9|9", "9|4", "9|5", "9|6", "9|7", "9|8" : GW = GG : GG = BolzenKern
        End Select
        ' P1 is the origin. The 3D branches revolve about the Y axis through it and rotate about
        ' the X axis through it, so both depend on it staying (0, 0, 0).
        P1(0, 0) = 0
        P1(0, 1) = 0
        P1(0, 2) = 0
        ' Every element with an index after this start value belongs to this call; the range from
        ' it to LetztesElementIndex is rotated and put into the block.
        _GewindeElementStart = CAD.LetztesElementIndex 'letztes Element von vorherigen Element
        ' Each listed fraction is replaced by a formatting sequence that carries numerator and
        ' denominator as separate parts and ends with a double quote. "1/10" is replaced first;
        ' none of the later patterns occurs inside the replacement text, so they cannot match
        ' again.
        Toleranz1kl = ToleranzM.Replace("1/10", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^10;}""")
        Toleranz1kl = Toleranz1kl.Replace("1/8", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^8;}""")
        Toleranz1kl = Toleranz1kl.Replace("1/6", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^6;}""")
        Toleranz1kl = Toleranz1kl.Replace("1/4", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^4;}""")
        Toleranz1kl = Toleranz1kl.Replace("3/8", "\A1;{\H0.3x;\H2.367x;\S3^;}/\A1;{\H0.3x;\H2.367x;\S^8;}""")
        Toleranz1kl = Toleranz1kl.Replace("1/2", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^2;}""")
        Toleranz1kl = Toleranz1kl.Replace("5/8", "\A1;{\H0.3x;\H2.367x;\S5^;}/\A1;{\H0.3x;\H2.367x;\S^8;}""")
        Toleranz1kl = Toleranz1kl.Replace("3/4", "\A1;{\H0.3x;\H2.367x;\S3^;}/\A1;{\H0.3x;\H2.367x;\S^4;}""")
        ' Spaces are removed only after the fraction replacements, so a value such as "G 1/2 A" is
        ' first rewritten and then compacted. Toleranz1kl is used only as dimension text, while
        ' the plain ToleranzM goes into the block label.
        Toleranz1kl = Toleranz1kl.Replace(" ", "")
        ' Win is the radial depth of one tooth, Ehi the axial length of one flank and Woa the flat
        ' between flanks. For every form except 6 and 7, two profile steps must add up to the
        ' pitch: 2*Ehi + 2*Woa = Ls.
        Select Case WorA
            Case 4
                ' Form 4 has no flat. For example, Ls 1.5 and Wi1 30 give Win = 0.75 / tan 30 =
                ' 1.299, Ehi = tan 30 * 1.299 = 0.75 and Woa = (1.5 - 0.75 - 0.75) / 2 = 0.
                Win = Ls / 2 / Math.Tan(Fu.GradInBogenmass(Wi1))
                Ehi = Math.Tan(0.017453292519943295 * Wi1) * Win
                Woa = (Ls - Ehi - Ehi) / 2
            Case 5
                ' Depth comes from the diameters here. For example, GW 10, MutterKern 8.376, Ls
                ' 1.5 and Wi1 30 give Win 0.812, Ehi 0.469 and Woa (1.5 - 0.938) / 2 = 0.281.
                Win = (GW - MutterKern) / 2
                Ehi = Math.Tan(0.017453292519943295 * Wi1) * Win
                Woa = (Ls - Ehi - Ehi) / 2
            Case 7
                Win = (GW - MutterKern) / 2
                ' Here Woa uses twice the half-angle and one pitch is Ehi + Woa + Ehi. For
                ' example, Win 1, Wi1 15 and Ls 3 give Woa tan 30 = 0.577 and Ehi (3 - 0.577) / 2
                ' = 1.211.
                Woa = Math.Tan(0.017453292519943295 * Wi1 * 2) * Win
                Ehi = (Ls - Woa) / 2
            Case 6
                GLw = Ls / 4
                ' Win1 and Woa1 are the two arc radii used by the form-6 loops, as fixed fractions
                ' of the pitch. They are set only for Was 4 and 8, the only views that use them;
                ' for other views they stay 0.
                Select Case Was
                    Case 4
                        Win1 = 0.25597 * Ls
                        Woa1 = 0.22105 * Ls
                    Case 8
                        Win1 = 0.23851 * Ls
                        Woa1 = Win1
                End Select
                ' Each pair of angles is symmetric about 90 and 270 degrees by the half flank
                ' angle Wi1. A root arc runs from WinA to WinB, and a crest arc runs from WinC to
                ' WinD.
                WinA = Fu.GradInBogenmass(90 - Wi1)
                WinB = Fu.GradInBogenmass(270 + Wi1)
                WinC = Fu.GradInBogenmass(90 + Wi1)
                WinD = Fu.GradInBogenmass(270 - Wi1)
                Win = (GW - MutterKern) / 2
                Ehi = Ls / 2
                Woa = Ls / 2
            Case Else
                Win = (GW - GG) / 2
                Ehi = Math.Tan(0.017453292519943295 * Wi1) * Win
                Woa = (Ls - Ehi - Ehi) / 2
        End Select
        '//////////////////////////////////////////////////////////////////////////////////////////
        ' Muttergewinde links
        Select Case Was
            ' In this view the hole outline runs from point 0 (left core edge at the top) down Lo
            ' to point 1, then to the tip on the axis, point 2, at depth Lo + Lrest, then up via
            ' point 3 to point 4. Points 7 to 10 mark the outer diameter down to the thread length
            ' GewindeKernDurchmesser.
            Case 1
                Grad = 270
                P0(0, 0) = P1(0, 0) - (MutterKern / 2)
                P0(0, 1) = P1(0, 1)
                P0(0, 2) = 0
                P0(1, 0) = P0(0, 0)
                P0(1, 1) = P0(0, 1) - Lo
                P0(1, 2) = 0
                P0(2, 0) = P1(0, 0)
                P0(2, 1) = P1(0, 1) - Lo - Lrest
                P0(2, 2) = 0
                P0(4, 0) = P1(0, 0) + (MutterKern / 2)
                P0(4, 1) = P1(0, 1)
                P0(4, 2) = 0
                P0(3, 0) = P0(4, 0)
                P0(3, 1) = P0(4, 1) - Lo
                P0(3, 2) = 0
                P0(7, 0) = P1(0, 0) - (GW / 2)
                P0(7, 1) = P1(0, 1)
                P0(7, 2) = 0
                P0(8, 0) = P0(7, 0)
                P0(8, 1) = P0(7, 1) - GewindeKernDurchmesser
                P0(8, 2) = 0
                P0(10, 0) = P1(0, 0) + (GW / 2)
                P0(10, 1) = P1(0, 1)
                P0(10, 2) = 0
                P0(9, 0) = P0(10, 0)
                P0(9, 1) = P0(4, 1) - GewindeKernDurchmesser
                P0(9, 2) = 0
                ' Points 5 and 6 form the centre line, which reaches MlÜs past the top and past
                ' the tip.
                P0(5, 0) = P1(0, 0)
                P0(5, 1) = P1(0, 1) + MlÜs
                P0(5, 2) = 0
                P0(6, 0) = P1(0, 0)
                P0(6, 1) = P1(0, 1) - Lo - Lrest - MlÜs
                P0(6, 2) = 0
                If WorA = 4 Then
                    'Innengewinde wie in DIN auf -1,78333°
                    Schnitt = CAD.Inters(P0, 0, , Fu.GradInBogenmass(270 + Bleistift), 1, 2)
                    P0(1, 0) = Schnitt(0)
                    P0(1, 1) = Schnitt(1)
                    P0(1, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 4, , Fu.GradInBogenmass(270 - Bleistift), 3, 2)
                    P0(3, 0) = Schnitt(0)
                    P0(3, 1) = Schnitt(1)
                    P0(3, 2) = Schnitt(2)
                    'Außengewinde
                    Schnitt = CAD.Inters(P0, 7, , Fu.GradInBogenmass(270 + Bleistift), 8, 9)
                    P0(8, 0) = Schnitt(0)
                    P0(8, 1) = Schnitt(1)
                    P0(8, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 10, , Fu.GradInBogenmass(270 - Bleistift), 8, 9)
                    P0(9, 0) = Schnitt(0)
                    P0(9, 1) = Schnitt(1)
                    P0(9, 2) = Schnitt(2)

                End If
                ' With vZ checked, the outline and the thread lines both go to layer 3; otherwise
                ' the outline goes to layer 1 and the thread lines to layer 2.
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddLwPolyline(P0, 0, 4)
                ' The line across the end of the thread is left out when Wi2 is 180, or when the
                ' thread length equals the depth Lo.
                If Wi2 <> 180 And GewindeKernDurchmesser <> Lo Then CAD.AddLine(P0, 1, 3) 'Strich Gewindeende
                CAD.AddLine(P0, 8, 9)
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(2, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddLine(P0, 7, 8)
                CAD.AddLine(P0, 9, 10)
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 5, 6) : End If
                If mB.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(9, "ZE", False)
                    ' The dimensions cover thread length (7 to 8), outer diameter with tolerance
                    ' text (7 to 10) and depth (10 to 3). When Wi2 is not 180 they also cover the
                    ' total depth to the tip, offset further by AbBolzen, and the tip angle at
                    ' point 2.
                    CAD.AddDimLinear(P0, 7, 8, -AbMutter, "V")
                    CAD.AddDimLinear(P0, 7, 10, AbMutter, "H", Toleranz1kl)
                    If Wi2 <> 180 Then
                        CAD.AddDimLinear(P0, 10, 3, AbMutter, "V")
                        CAD.AddDimLinear(P0, 10, 2, AbMutter + AbBolzen, "V")

                        CAD.AddDimAngular(P0, 1, 2, 3, -AbMutter)
                    Else
                        CAD.AddDimLinear(P0, 10, 3, AbMutter, "V")
                    End If
                End If
                If mH.Checked = True Then : Layer.NummerSeiteErstellenSetzen(7, "ZE") : CAD.AddLine(P0, 7, 10) : End If
            Case 2
                Grad = 270
                P0(0, 0) = P1(0, 0) - (MutterKern / 2)
                P0(0, 1) = P1(0, 1)
                P0(0, 2) = 0
                P0(1, 0) = P0(0, 0)
                P0(1, 1) = P0(0, 1) - GewindeKernDurchmesser
                P0(1, 2) = 0
                P0(2, 0) = P1(0, 0) + (MutterKern / 2)
                P0(2, 1) = P1(0, 1)
                P0(2, 2) = 0
                P0(3, 0) = P0(2, 0)
                P0(3, 1) = P0(2, 1) - GewindeKernDurchmesser
                P0(3, 2) = 0
                P0(4, 0) = P1(0, 0)
                P0(4, 1) = P1(0, 1) + MlÜs
                P0(4, 2) = 0
                P0(5, 0) = P1(0, 0)
                P0(5, 1) = P1(0, 1) - GewindeKernDurchmesser - MlÜs
                P0(5, 2) = 0
                P0(6, 0) = P1(0, 0) - (GW / 2)
                P0(6, 1) = P1(0, 1)
                P0(6, 2) = 0
                P0(7, 0) = P0(6, 0)
                P0(7, 1) = P0(6, 1) - GewindeKernDurchmesser
                P0(7, 2) = 0
                P0(8, 0) = P1(0, 0) + (GW / 2)
                P0(8, 1) = P1(0, 1)
                P0(8, 2) = 0
                P0(9, 0) = P0(8, 0)
                P0(9, 1) = P0(8, 1) - GewindeKernDurchmesser
                P0(9, 2) = 0
                If WorA = 4 Then
                    Schnitt = CAD.Inters(P0, 0, , Fu.GradInBogenmass(270 + Bleistift), 7, 9)
                    P0(1, 0) = Schnitt(0)
                    P0(1, 1) = Schnitt(1)
                    P0(1, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 2, , Fu.GradInBogenmass(270 - Bleistift), 7, 9)
                    P0(3, 0) = Schnitt(0)
                    P0(3, 1) = Schnitt(1)
                    P0(3, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 6, , Fu.GradInBogenmass(270 + Bleistift), 7, 9)
                    P0(7, 0) = Schnitt(0)
                    P0(7, 1) = Schnitt(1)
                    P0(7, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 8, , Fu.GradInBogenmass(270 - Bleistift), 7, 9)
                    P0(9, 0) = Schnitt(0)
                    P0(9, 1) = Schnitt(1)
                    P0(9, 2) = Schnitt(2)
                End If
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddLine(P0, 0, 1)
                CAD.AddLine(P0, 2, 3)
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(2, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddLine(P0, 6, 7)
                CAD.AddLine(P0, 8, 9)
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 4, 5) : End If
                If mB.Checked = True Then : Layer.NummerSeiteErstellenSetzen(9, "ZE") : CAD.AddDimLinear(P0, 6, 7, -AbMutter, "V") : CAD.AddDimLinear(P0, 6, 8, AbMutter, "H", Toleranz1kl) : End If
                If mH.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(7, "ZE")
                    CAD.AddLine(P0, 6, 8)
                    CAD.AddLine(P0, 7, 9, -1)
                End If
            ' In this end view, points 0 to 3 form a cross that reaches MlÜs beyond the outer
            ' diameter, and points 4 and 5 are the ends of the outer diameter on the X axis.
            Case 9, 3
                'Durchgangsgewinde
                Grad = 0
                P0(0, 0) = P1(0, 0) - (GW / 2) - MlÜs
                P0(0, 1) = P1(0, 1)
                P0(0, 2) = 0
                P0(1, 0) = P1(0, 0) + (GW / 2) + MlÜs
                P0(1, 1) = P1(0, 1)
                P0(1, 2) = 0
                P0(2, 0) = P1(0, 0)
                P0(2, 1) = P1(0, 1) + (GW / 2) + MlÜs
                P0(2, 2) = 0
                P0(3, 0) = P1(0, 0)
                P0(3, 1) = P1(0, 1) - (GW / 2) - MlÜs
                P0(3, 2) = 0
                P0(4, 0) = P1(0, 0) - (GW / 2)
                P0(4, 1) = P1(0, 1)
                P0(4, 2) = 0
                P0(5, 0) = P1(0, 0) + (GW / 2)
                P0(5, 1) = P1(0, 1)
                P0(5, 2) = 0
                P0(6, 0) = P1(0, 0)
                P0(6, 1) = P1(0, 1)
                P0(6, 2) = 0
                ' Column 3 of the centre row is the radius AddCircle draws, here half the core
                ' diameter.
                P0(6, 3) = MutterKern / 2
                ' GL chooses the span of the open outer arc: 257.5 to 192.5 degrees, or 257.5 to
                ' 167.5 degrees. The bulge goes into column 3 of the end point. Any other GL
                ' leaves both angles 0, so both arc points fall on the same spot.
                Select Case GL
                    Case 0
                        BogenStart = Fu.GradInBogenmass(257.5)
                        BogenEnde = Fu.GradInBogenmass(192.5)
                        Wölbung = 3.43084
                    Case 1
                        BogenStart = Fu.GradInBogenmass(257.5)
                        BogenEnde = Fu.GradInBogenmass(167.5)
                        Wölbung = 2.41421042
                End Select
                Kreis1 = CAD.Polar(P0, 6, BogenStart, GW / 2)
                P0(7, 0) = Kreis1(0)
                P0(7, 1) = Kreis1(1)
                P0(7, 2) = 0
                Kreis1 = CAD.Polar(P0, 6, BogenEnde, GW / 2)
                P0(8, 0) = Kreis1(0)
                P0(8, 1) = Kreis1(1)
                P0(8, 2) = 0
                P0(8, 3) = Wölbung
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddCircle(P0, 6)
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(2, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddArc(P0, 7, 8)
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 0, 1) : CAD.AddLine(P0, 2, 3) : End If
                If mB.Checked = True Then : Layer.NummerSeiteErstellenSetzen(9, "ZE") : CAD.AddDimLinear(P0, 4, 5, GW / 2 + AbMutter, "H", Toleranz1kl) : End If
            ' Was 4 draws the tapped hole as a solid. It builds a profile in P4 (half a section, X
            ' outward and Y downward), revolves it about the Y axis, then turns the result 90
            ' degrees about the X axis.
            Case 4
                Grad = 0
                ' When the drawing is in paper space, the routine restores the saved state and
                ' returns before drawing anything.
                If CAD.ImPapierbereich = True Then
                    CAD.StatusAnzeige("")
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True)
                    Exit Sub
                End If
                ' Bis is the number of profile points and always even. Each iteration adds two
                ' points and covers half a pitch. For example, length 12 and Ls 1.5 give Int(16) *
                ' 2 = 32 points. Length 12 and Ls 1.75 give Int(13.71) * 2 = 26 points, so the
                ' closing point below covers the last 0.625.
                Bis = Int(GewindeKernDurchmesser / Ls * 2) * 2
                WA = Bis + 5
                Eck = 10
                ' After the loop, i equals Bis + 1, or 1 when Bis is 0, so the last index used, i
                ' + 9, is exactly Bis + 10. WA = i + 4 is the copy of point 0 that closes the
                ' region.
                Dim P4(Bis + Eck, 3) As Double
                P4(0, 0) = P1(0, 0) + (MutterKern / 2)
                P4(0, 1) = P1(0, 1)
                P4(0, 2) = 0
                ' zu alternates each iteration between stepping out to the crest (True) and back
                ' to the base radius (False). Its value after the loop tells which side the last
                ' point lies on.
                zu = True
                Select Case WorA
                    ' P3 is the arc centre and moves down half a pitch per iteration, starting
                    ' from Ls/4. At the first point y is forced to 0, and the centre shifts by the
                    ' same amount, so the second point of that arc is computed from the shifted
                    ' centre.
                    Case 6
                        P3(0, 1) = Ls / 4
                        For i = 1 To Bis Step 2
                            If zu = True Then
                                P3(0, 0) = (GW / 2) - Win1
                                P3(0, 1) = P3(0, 1) - (Ls / 2)
                                P2 = CAD.Polar(P3, 0, WinA, Win1)
                                P4(i, 0) = P2(0)
                                If i = 1 Then
                                    P4(i, 1) = 0
                                    P3(0, 1) = P3(0, 1) - P2(1)
                                Else

                                    P4(i, 1) = P2(1)
                                End If
                                P2 = CAD.Polar(P3, 0, WinB, Win1)
                                P4(i + 1, 0) = P2(0)
                                P4(i + 1, 1) = P2(1)
                                ' Column 3 holds the bulge of the arc ending at point i + 1. Root
                                ' arcs get the negated value from RadiusInAusbuchtung and crest
                                ' arcs the positive one, so they curve in opposite directions.
                                P4(i + 1, 3) = -CAD.RadiusInAusbuchtung(P4, i, i + 1, Win1)
                                zu = False
                                'Muttergewindespitze-Außenradius
                            Else
                                P3(0, 0) = (GG / 2) + Woa1
                                P3(0, 1) = P3(0, 1) - (Ls / 2)
                                P2 = CAD.Polar(P3, 0, WinC, Woa1)
                                P4(i, 0) = P2(0)
                                P4(i, 1) = P2(1)
                                P2 = CAD.Polar(P3, 0, WinD, Woa1)
                                P4(i + 1, 0) = P2(0)
                                P4(i + 1, 1) = P2(1)
                                P4(i + 1, 3) = CAD.RadiusInAusbuchtung(P4, i, i + 1, Woa1)
                                zu = True
                            End If
                        Next
                    ' For form 7 the step out to Win stays at the same height and the flank Ehi
                    ' follows; the next iteration drops by the flat Woa and then Ehi. One pitch is
                    ' therefore Ehi + Woa + Ehi.
                    Case 7
                        For i = 1 To Bis Step 2
                            If zu = True Then
                                P4(i, 0) = P4(0, 0) + Win
                                P4(i + 1, 0) = P4(0, 0) + Win
                                P4(i, 1) = P4(i - 1, 1)
                                P4(i, 2) = 0
                                P4(i + 1, 1) = P4(i, 1) - Ehi
                                P4(i + 1, 2) = 0
                                zu = False
                            Else
                                P4(i, 0) = P4(0, 0)
                                P4(i + 1, 0) = P4(0, 0)
                                P4(i, 1) = P4(i - 1, 1) - Woa
                                P4(i, 2) = 0
                                P4(i + 1, 1) = P4(i, 1) - Ehi
                                P4(i + 1, 2) = 0
                                zu = True
                            End If
                        Next
                    ' For example, with form 5 and radius r, Win 0.812, Ehi 0.469 and Woa 0.281,
                    ' the points are (r+0.812, -0.469), (r+0.812, -0.75), (r, -1.219), (r, -1.5):
                    ' one pitch every two iterations.
                    Case Else
                        For i = 1 To Bis Step 2
                            If zu = True Then
                                P4(i, 0) = P4(0, 0) + Win
                                P4(i + 1, 0) = P4(0, 0) + Win
                                zu = False
                            Else
                                P4(i, 0) = P4(0, 0)
                                P4(i + 1, 0) = P4(0, 0)
                                zu = True
                            End If
                            P4(i, 1) = P4(i - 1, 1) - Ehi
                            P4(i, 2) = 0
                            P4(i + 1, 1) = P4(i, 1) - Woa
                            P4(i + 1, 2) = 0
                            ' Form 4 shears every point by tan(Bleistift) times its y. Since y is
                            ' negative, deeper points move toward the axis, which tilts the whole
                            ' profile by Bleistift degrees.
                            If WorA = 4 Then
                                P4(i, 0) = P4(i, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P4(i, 1))
                                P4(i + 1, 0) = P4(i + 1, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P4(i + 1, 1))
                            End If
                        Next
                End Select
                ' The closing point lies at the thread length on the core radius. If it would sit
                ' at the same height as the last tooth point, it is pulled in to a third of the
                ' core diameter so that the two points do not coincide.
                If zu = True Then
                    P4(i, 0) = P1(0, 0) + (MutterKern / 2)
                    P4(i, 1) = P1(0, 1) - GewindeKernDurchmesser
                    P4(i, 2) = 0
                    If P4(i, 1) = P4(i - 1, 1) Then
                        P4(i, 0) = P1(0, 0) + (MutterKern / 3)
                    End If
                Else
                    P4(i, 0) = P1(0, 0) + (MutterKern / 2)
                    P4(i, 1) = P1(0, 1) - GewindeKernDurchmesser
                    P4(i, 2) = 0
                End If
                ' For forms other than 4, x is set back to the start radius. The MutterKern/3
                ' choice above therefore only remains, sheared, for form 4.
                If WorA = 4 Then
                    P4(i, 0) = P4(i, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P4(i, 1))
                Else
                    P4(i, 0) = P4(0, 0)
                End If
                P4(i, 1) = P4(0, 1) - GewindeKernDurchmesser
                P4(i, 2) = 0
                ' Point i + 1 goes straight down to the hole depth Lo. For form 4 its depth is
                ' reduced by the inward shift of point i.
                P4(i + 1, 0) = P4(i, 0)
                P4(i + 1, 1) = P4(0, 1) - Lo
                P4(i + 1, 2) = 0
                If WorA = 4 Then
                    P4(i + 1, 1) = P4(i + 1, 1) + P4(0, 0) - P4(i, 0)
                End If

                ' Points i + 2 to i + 4 close the outline: the tip on the axis, the origin, and a
                ' copy of point 0. Point i + 5, at (0, 1, 0), together with the origin i + 3,
                ' gives the revolve axis.
                P4(i + 2, 0) = P1(0, 0)
                P4(i + 2, 1) = P1(0, 1) - Lo - Lrest
                P4(i + 2, 2) = 0
                P4(i + 3, 0) = P1(0, 0)
                P4(i + 3, 1) = P1(0, 1)
                P4(i + 3, 2) = 0
                P4(i + 4, 0) = P4(0, 0)
                P4(i + 4, 1) = P4(0, 1)
                P4(i + 4, 2) = 0
                P4(i + 5, 0) = 0
                P4(i + 5, 1) = 1
                P4(i + 5, 2) = 0
                ' Points i + 6 to i + 9 are not part of the region. They are used only as
                ' dimension anchors: the left core edge, the outer diameter at thread length, one
                ' flank step inward, and the left core edge at depth.
                P4(i + 6, 0) = P1(0, 0) - (MutterKern / 2)
                P4(i + 6, 1) = P1(0, 1)
                P4(i + 6, 2) = 0
                P4(i + 7, 0) = P4(2, 0) - (GW / 2)
                P4(i + 7, 1) = P4(i, 1)
                P4(i + 7, 2) = 0

                P4(i + 8, 0) = P4(i + 6, 0) - Win
                P4(i + 8, 1) = P4(i + 6, 1) - Ehi
                P4(i + 8, 2) = 0


                P4(i + 9, 0) = P1(0, 0) - (MutterKern / 2)
                P4(i + 9, 1) = P4(i + 1, 1)
                P4(i + 9, 2) = 0

                ' P0 is reused here only for the centre line, which overshoots top and tip by
                ' MlÜs.
                P0(0, 0) = P1(0, 0)
                P0(0, 1) = P1(0, 1) + MlÜs
                P0(0, 2) = 0
                P0(1, 0) = P1(0, 0)
                P0(1, 1) = P1(0, 1) - Lo - Lrest - MlÜs
                P0(1, 2) = 0
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                ' The region uses points 0 to WA (i + 4) and is revolved about the axis from i + 3
                ' to i + 5.
                CAD.AddRevolvedSolid(CAD.AddRegion(P4, 0, WA), P4, i + 3, i + 5)
                If mB.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(9, "ZE")
                    CAD.AddDimLinear(P4, i + 6, i + 7, -AbMutter, "V")
                    CAD.AddDimLinear(P4, i + 8, 1, AbMutter, "H", Toleranz1kl)
                    CAD.AddDimLinear(P4, 0, i + 1, AbMutter, "V")
                    If Wi2 <> 180 Then
                        CAD.AddDimLinear(P4, 0, i + 2, AbMutter + AbBolzen, "V")
                        CAD.AddDimAngular(P4, i + 9, i + 2, i + 1, -AbMutter)
                    End If
                End If
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 0, 1) : End If

                ' The rotation is applied to every element from the start index to the current
                ' last one, including dimensions and the centre line, so they turn together with
                ' the solid.
                W2 = CAD.LetztesElementIndex   'letztes Element von vorherigen Element
                CAD.Rotate(_GewindeElementStart, W2, P1, "X"c, Math.PI / 2)
            ' This view draws the outside of a bolt, from its top at y = 0 down to the thread
            ' length, with a chamfer Fase at the end. For example, GW 10 and GG 8 give Fase 1,
            ' point 1 at (-5, -length + 1) and point 2 at (-4, -length).
            Case 5
                Grad = 270
                Fase = (GW - GG) / 2

                P0(0, 0) = P1(0, 0) - (GW / 2)
                P0(0, 1) = P1(0, 1)
                P0(0, 2) = 0
                P0(5, 0) = P0(0, 0) + GW
                P0(5, 1) = P0(0, 1)
                P0(5, 2) = 0
                P0(1, 0) = P0(0, 0)
                P0(1, 1) = P0(0, 1) - GewindeKernDurchmesser + Fase
                P0(1, 2) = 0
                P0(2, 0) = P0(1, 0) + Fase
                P0(2, 1) = P0(1, 1) - Fase
                P0(2, 2) = 0
                P0(3, 0) = P0(2, 0) + GG
                P0(3, 1) = P0(2, 1)
                P0(3, 2) = 0
                P0(4, 0) = P0(1, 0) + GW
                P0(4, 1) = P0(1, 1)
                P0(4, 2) = 0

                ' Points 6 to 9 lie at depth GewA; 6-9 is the line marked as core.
                P0(6, 0) = P0(0, 0)
                P0(6, 1) = P0(0, 1) - GewA
                P0(6, 2) = 0
                P0(7, 0) = P0(6, 0) + Fase
                P0(7, 1) = P0(6, 1)
                P0(7, 2) = 0
                P0(8, 0) = P0(7, 0) + GG
                P0(8, 1) = P0(6, 1)
                P0(8, 2) = 0
                P0(9, 0) = P0(6, 0) + GW
                P0(9, 1) = P0(6, 1)
                P0(9, 2) = 0

                P0(10, 0) = P1(0, 0)
                P0(10, 1) = P1(0, 1) + MlÜs
                P0(10, 2) = 0
                P0(11, 0) = P1(0, 0)
                P0(11, 1) = P1(0, 1) - GewindeKernDurchmesser - MlÜs
                P0(11, 2) = 0
                ' Point 1 is replaced before point 4, so the intersection for point 4 uses the
                ' moved point 1. Likewise point 3 uses the moved point 2.
                If WorA = 4 Then

                    Schnitt = CAD.Inters(P0, 0, , Fu.GradInBogenmass(270 + Bleistift), 1, 4)
                    P0(1, 0) = Schnitt(0)
                    P0(1, 1) = Schnitt(1)
                    P0(1, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 5, , Fu.GradInBogenmass(270 - Bleistift), 1, 4)
                    P0(4, 0) = Schnitt(0)
                    P0(4, 1) = Schnitt(1)
                    P0(4, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 7, , Fu.GradInBogenmass(270 + Bleistift), 2, 3)
                    P0(2, 0) = Schnitt(0)
                    P0(2, 1) = Schnitt(1)
                    P0(2, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 8, , Fu.GradInBogenmass(270 - Bleistift), 2, 3)
                    P0(3, 0) = Schnitt(0)
                    P0(3, 1) = Schnitt(1)
                    P0(3, 2) = Schnitt(2)
                End If
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddLwPolyline(P0, 0, 5)
                CAD.AddLine(P0, 6, 9) 'Kern
                CAD.AddLine(P0, 1, 4) 'äußeres Gewinde

                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(2, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddLine(P0, 0, 7)
                CAD.AddLine(P0, 7, 2)
                CAD.AddLine(P0, 5, 8)
                CAD.AddLine(P0, 8, 3)
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 10, 11) : End If
                If mB.Checked = True Then : Layer.NummerSeiteErstellenSetzen(9, "ZE", False) : CAD.AddDimLinear(P0, 6, 2, -AbMutter, "V") : CAD.AddDimLinear(P0, 0, 5, AbMutter, "H", Toleranz1kl) : CAD.AddDimLinear(P0, 5, 3, AbMutter, "V") : End If
                If mH.Checked = True Then : Layer.NummerSeiteErstellenSetzen(7, "ZE", False) : CAD.AddLine(P0, 0, 5) : End If
            ' Here the outline is closed and chamfered at both ends. For example, GW 10, GG 8 and
            ' length 20 give Fase 1 and the points (-4,0), (-5,-1), (-5,-19), (-4,-20), (4,-20),
            ' (5,-19), (5,-1), (4,0).
            Case 6
                Grad = 270

                Fase = (GW - GG) / 2
                P0(0, 0) = P1(0, 0) - (GG / 2)
                P0(0, 1) = P1(0, 1)
                P0(0, 2) = 0
                P0(1, 0) = P1(0, 0) - (GW / 2)
                P0(1, 1) = P1(0, 1) - Fase
                P0(1, 2) = 0
                P0(2, 0) = P0(1, 0)
                P0(2, 1) = P0(1, 1) - GewindeKernDurchmesser + Fase + Fase
                P0(2, 2) = 0
                P0(3, 0) = P0(0, 0)
                P0(3, 1) = P0(0, 1) - GewindeKernDurchmesser
                P0(3, 2) = 0
                P0(4, 0) = P0(3, 0) + GG
                P0(4, 1) = P0(3, 1)
                P0(4, 2) = 0
                P0(5, 0) = P0(2, 0) + GW
                P0(5, 1) = P0(2, 1)
                P0(5, 2) = 0
                P0(6, 0) = P0(1, 0) + GW
                P0(6, 1) = P0(1, 1)
                P0(6, 2) = 0
                P0(7, 0) = P0(0, 0) + GG
                P0(7, 1) = P0(0, 1)
                P0(7, 2) = 0
                P0(8, 0) = P1(0, 0)
                P0(8, 1) = P1(0, 1) + MlÜs
                P0(8, 2) = 0
                P0(9, 0) = P1(0, 0)
                P0(9, 1) = P1(0, 1) - GewindeKernDurchmesser - MlÜs
                P0(9, 2) = 0
                If WorA = 4 Then
                    Schnitt = CAD.Inters(P0, 0, , Fu.GradInBogenmass(270 + Bleistift), 3, 4)
                    P0(3, 0) = Schnitt(0)
                    P0(3, 1) = Schnitt(1)
                    P0(3, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 7, , Fu.GradInBogenmass(270 - Bleistift), 3, 4)
                    P0(4, 0) = Schnitt(0)
                    P0(4, 1) = Schnitt(1)
                    P0(4, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 1, , Fu.GradInBogenmass(270 + Bleistift), 2, 5)
                    P0(2, 0) = Schnitt(0)
                    P0(2, 1) = Schnitt(1)
                    P0(2, 2) = Schnitt(2)
                    Schnitt = CAD.Inters(P0, 6, , Fu.GradInBogenmass(270 - Bleistift), 2, 5)
                    P0(5, 0) = Schnitt(0)
                    P0(5, 1) = Schnitt(1)
                    P0(5, 2) = Schnitt(2)
                End If
                ' All layer calls in this branch pass False as the third argument, unlike most
                ' other branches.
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE", False) : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE", False) : End If
                CAD.AddLwPolyline(P0, 0, 7, True)
                CAD.AddLine(P0, 1, 6)
                CAD.AddLine(P0, 2, 5)
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(2, "ZE", False) : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE", False) : End If
                CAD.AddLine(P0, 0, 3)
                CAD.AddLine(P0, 7, 4)
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ZE", False)
                    CAD.AddLine(P0, 8, 9)
                End If
                If mB.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(9, "ZE", False)
                    CAD.AddDimLinear(P0, 7, 4, AbMutter + Fase, "V")
                    CAD.AddDimLinear(P0, 1, 6, AbMutter + Fase, "H", Toleranz1kl)
                End If
            ' This view matches Was 3/9, but the full circle uses GW/2 and the open arc uses GG/2.
            Case 7
                Grad = 0

                P0(0, 0) = P1(0, 0) - (GW / 2) - MlÜs
                P0(0, 1) = P1(0, 1)
                P0(0, 2) = 0
                P0(1, 0) = P1(0, 0) + (GW / 2) + MlÜs
                P0(1, 1) = P1(0, 1)
                P0(1, 2) = 0
                P0(2, 0) = P1(0, 0)
                P0(2, 1) = P1(0, 1) + (GW / 2) + MlÜs
                P0(2, 2) = 0
                P0(3, 0) = P1(0, 0)
                P0(3, 1) = P1(0, 1) - (GW / 2) - MlÜs
                P0(3, 2) = 0
                P0(4, 0) = P1(0, 0) - (GW / 2)
                P0(4, 1) = P1(0, 1)
                P0(4, 2) = 0
                P0(5, 0) = P1(0, 0) + (GW / 2)
                P0(5, 1) = P1(0, 1)
                P0(5, 2) = 0

                P0(6, 0) = P1(0, 0)
                P0(6, 1) = P1(0, 1)
                P0(6, 2) = 0
                P0(6, 3) = GW / 2

                Select Case GL
                    Case 0
                        BogenStart = Fu.GradInBogenmass(257.5)
                        BogenEnde = Fu.GradInBogenmass(192.5)
                        Wölbung = 3.43084
                    Case 1
                        BogenStart = Fu.GradInBogenmass(257.5)
                        BogenEnde = Fu.GradInBogenmass(167.5)
                        Wölbung = 2.41421042
                End Select
                Kreis1 = CAD.Polar(P0, 6, BogenStart, (GG / 2))
                P0(7, 0) = Kreis1(0)
                P0(7, 1) = Kreis1(1)
                P0(7, 2) = 0
                Kreis1 = CAD.Polar(P0, 6, BogenEnde, (GG / 2))
                P0(8, 0) = Kreis1(0)
                P0(8, 1) = Kreis1(1)
                P0(8, 2) = 0
                P0(8, 3) = Wölbung

                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddCircle(P0, 6)
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(2, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                CAD.AddArc(P0, 7, 8)
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 0, 1) : CAD.AddLine(P0, 2, 3) : End If
                If mB.Checked = True Then : Layer.NummerSeiteErstellenSetzen(9, "ZE") : CAD.AddDimLinear(P0, 4, 5, GW / 2 + AbMutter, "H", Toleranz1kl) : End If
            Case 8
                'Stiftschrauben-Außengewinde
                'Körnerpunkt entfernen
                Grad = 0

                ' Before Was 8 draws its solid, the same paper-space check as in Was 4 restores
                ' the state and returns.
                If CAD.ImPapierbereich = True Then
                    CAD.StatusAnzeige("")
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True)
                    Exit Sub
                End If
                Lo = Lo + 0.0001
                ' Bis is computed as in Was 4. This profile has one closing point fewer, so WA =
                ' Bis + 4 = i + 3 is the copy of point 0, and the array needs only Bis + 6 rows.
                Bis = Int(GewindeKernDurchmesser / Ls * 2) * 2
                WA = Bis + 4
                Eck = 6
                Dim P5(0, 0) As Double
                ReDim P5(Bis + Eck, 3)

                ' The bolt profile starts on radius GG/2 and steps outward by Win, so its teeth
                ' stand outside the root diameter.
                P5(0, 0) = P1(0, 0) + (GG / 2)
                P5(0, 1) = P1(0, 1)
                P5(0, 2) = 0
                zu = True
                Select Case WorA
                    ' The same arc construction as the form-6 loop for Was 4, applied to P5.
                    Case 6
                        P3(0, 1) = Ls / 4
                        For i = 1 To Bis Step 2
                            If zu = True Then
                                P3(0, 0) = (GW / 2) - Win1
                                P3(0, 1) = P3(0, 1) - (Ls / 2)
                                P2 = CAD.Polar(P3, 0, WinA, Win1)
                                ' The first point is then forced to y = 0 and the arc centre is
                                ' shifted by the same amount.
                                P5(i, 0) = P2(0)
                                P5(i, 1) = P2(1)
                                If i = 1 Then
                                    P5(i, 1) = 0
                                    P3(0, 1) = P3(0, 1) - P2(1)
                                Else
                                    P5(i, 1) = P2(1)
                                End If
                                P2 = CAD.Polar(P3, 0, WinB, Win1)
                                P5(i + 1, 0) = P2(0)
                                P5(i + 1, 1) = P2(1)
                                P5(i + 1, 3) = -CAD.RadiusInAusbuchtung(P5, i, i + 1, Win1)
                                zu = False
                                'Muttergewindespitze-Außenradius
                            Else
                                P3(0, 0) = (GG / 2) + Woa1
                                P3(0, 1) = P3(0, 1) - (Ls / 2)
                                P2 = CAD.Polar(P3, 0, WinC, Woa1)
                                P5(i, 0) = P2(0)
                                P5(i, 1) = P2(1)
                                P2 = CAD.Polar(P3, 0, WinD, Woa1)
                                P5(i + 1, 0) = P2(0)
                                P5(i + 1, 1) = P2(1)
                                P5(i + 1, 3) = CAD.RadiusInAusbuchtung(P5, i, i + 1, Woa1)
                                zu = True
                            End If
                        Next
                    Case 7
                        For i = 1 To Bis Step 2
                            If zu = True Then
                                P5(i, 0) = P5(0, 0) + Win
                                P5(i + 1, 0) = P5(0, 0) + Win
                                P5(i, 1) = P5(i - 1, 1)
                                P5(i, 2) = 0
                                P5(i + 1, 1) = P5(i, 1) - Ehi
                                P5(i + 1, 2) = 0
                                zu = False
                            Else
                                P5(i, 0) = P5(0, 0)
                                P5(i + 1, 0) = P5(0, 0)
                                P5(i, 1) = P5(i - 1, 1) - Woa
                                P5(i, 2) = 0
                                P5(i + 1, 1) = P5(i, 1) - Ehi
                                P5(i + 1, 2) = 0
                                zu = True
                            End If
                            If WorA = 4 Then
                                P5(i, 0) = P5(i, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P5(i, 1))
                                P5(i + 1, 0) = P5(i + 1, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P5(i + 1, 1))
                            End If
                        Next
                    Case Else
                        For i = 1 To Bis Step 2
                            If zu = True Then
                                P5(i, 0) = P5(0, 0) + Win
                                P5(i + 1, 0) = P5(0, 0) + Win
                                zu = False
                            Else
                                P5(i, 0) = P5(0, 0)
                                P5(i + 1, 0) = P5(0, 0)
                                zu = True
                            End If
                            P5(i, 1) = P5(i - 1, 1) - Ehi
                            P5(i, 2) = 0
                            P5(i + 1, 1) = P5(i, 1) - Woa
                            P5(i + 1, 2) = 0
                            If WorA = 4 Then
                                P5(i, 0) = P5(i, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P5(i, 1))
                                P5(i + 1, 0) = P5(i + 1, 0) + (Math.Tan(Fu.GradInBogenmass(Bleistift)) * P5(i + 1, 1))
                            End If
                        Next
                End Select
                ' The closing point lies at the thread length on the root radius. As in Was 4, it
                ' moves in to GG/3 when it would share its height with the last tooth point.
                If zu = True Then
                    P5(i, 0) = P1(0, 0) + (GG / 2)
                    P5(i, 1) = P1(0, 1) - GewindeKernDurchmesser
                    P5(i, 2) = 0
                    If P5(i, 1) = P5(i - 1, 1) Then P5(i, 0) = P1(0, 0) + (GG / 3)
                Else
                    P5(i, 0) = P1(0, 0) + (GG / 2)
                    P5(i, 1) = P1(0, 1) - GewindeKernDurchmesser
                    P5(i, 2) = 0
                End If
                ' Points i + 1 to i + 3 close the outline through the axis at the thread length,
                ' the origin, and the copy of point 0. Point i + 4, at (0, 1, 0), with the origin
                ' i + 2, gives the revolve axis.
                P5(i + 1, 0) = P1(0, 0)
                P5(i + 1, 1) = P1(0, 1) - GewindeKernDurchmesser
                P5(i + 1, 2) = 0
                P5(i + 2, 0) = P1(0, 0)
                P5(i + 2, 1) = P1(0, 1)
                P5(i + 2, 2) = 0
                P5(i + 3, 0) = P5(0, 0)
                P5(i + 3, 1) = P5(0, 1)
                P5(i + 3, 2) = 0
                P5(i + 4, 0) = 0
                P5(i + 4, 1) = 1
                P5(i + 4, 2) = 0
                ' Point i + 5 is used only as the left anchor of the diameter dimension, at the
                ' height of point 1.
                P5(i + 5, 0) = P1(0, 0) - (GW / 2)
                P5(i + 5, 1) = P5(1, 1)
                P5(i + 5, 2) = 0


                P0(0, 0) = P1(0, 0)
                P0(0, 1) = P1(0, 1) + MlÜs
                P0(0, 2) = 0
                P0(1, 0) = P1(0, 0)
                P0(1, 1) = P1(0, 1) - GewindeKernDurchmesser - MlÜs
                P0(1, 2) = 0
                If vZ.Checked = False Then : Layer.NummerSeiteErstellenSetzen(1, "ZE") : Else : Layer.NummerSeiteErstellenSetzen(3, "ZE") : End If
                ' The region uses points 0 to i + 3 and is revolved about the axis from i + 2 to i
                ' + 4.
                Kreis1 = CAD.AddRegion(P5, 0, WA)
                Kreis1 = CAD.AddRevolvedSolid(Kreis1, P5, i + 2, i + 4)
                If mB.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(9, "ZE", False)
                    CAD.AddDimLinear(P5, i + 5, 1, AbMutter, "H", Toleranz1kl)
                    CAD.AddDimLinear(P5, 0, i, AbMutter + Ehi, "V")
                End If
                If mM.Checked = True Then : Layer.NummerSeiteErstellenSetzen(5, "ZE") : CAD.AddLine(P0, 0, 1) : End If

                W2 = CAD.LetztesElementIndex   'letztes Element von vorherigen Element
                ' This branch turns by -90 degrees about X, the opposite direction to Was 4. It
                ' then moves the same elements by -0.0001 along the third axis.
                CAD.Rotate(_GewindeElementStart, W2, P1, "X"c, -(Math.PI / 2))
                CAD.MoveDistance(_GewindeElementStart, W2, P1, 0, 0, -0.0001)
                Erledigt = True

        End Select
        ' Example: "M10" with GewindeKernDurchmesser 12, Lo 15 and Lu 18 gives "M10x12
        ' (15.0-18.0)", formatted with the current culture. Was 9 is labelled like Was 3.
        Select Case Was
            ' For Was values other than 1 to 9, BlkName and MutterTxt stay unset.
            Case 1, 4 : MutterTxt = ToleranzM & "x" & GewindeKernDurchmesser & " (" & String.Format("{0:N1}", Lo) & "-" & String.Format("{0:N1}", Lu) & ")" : BlkName = "ASK|GEWINDEI"
            Case 2 : BlkName = "ASK|GEWINDEI" : MutterTxt = ToleranzM & "x" & GewindeKernDurchmesser
            Case 3, 9 : BlkName = "ASK|GEWINDEI" : MutterTxt = ToleranzM
            Case 5, 6, 8 : BlkName = "ASK|GEWINDEA" : MutterTxt = ToleranzM & "x" & GewindeKernDurchmesser
            Case 7 : BlkName = "ASK|GEWINDEA" : MutterTxt = ToleranzM
        End Select
        ' W2 now marks the last element drawn by this call; together with _GewindeElementStart it
        ' bounds what goes into the block.
        W2 = CAD.LetztesElementIndex   'letztes Element von vorherigen Element
        ' The solid views 4 and 8 go to Einfügen3dSolid and all other views go to the 2D routines.
        ' Grad, 270 for side views and 0 for end views and solids, is passed as the block angle.
        Select Case Was
            Case 4, 8
                Select Case WieErstellen
                    Case 0 : Block.Einfügen3dSolid(Nothing, _GewindeElementStart, W2, Grad, 1, False, 1, BlkName, MutterTxt)
                    Case 1 : Block.Einfügen3dSolid(Nothing, _GewindeElementStart, W2, Grad, 1, True, 1, BlkName, MutterTxt)
                End Select
            Case Else
                Select Case WieErstellen
                    Case 0 : Block.Einfügen2d("", Nothing, _GewindeElementStart, W2, BlkName, MutterTxt, Grad, 1, False, "", Nothing, Nothing)
                    Case 1 : Block.Einfügen2d("", Nothing, _GewindeElementStart, W2, BlkName, MutterTxt, Grad, 1, True, "", Nothing, Nothing)
                    ' Only the 2D views can swap an existing block in place; WieErstellen 2 has no
                    ' case in the solid branch.
                    Case 2 : Block.Tauschen2d(Nothing, _GewindeElementStart, W2, BlkName, MutterTxt, "", Nothing, Nothing)
                End Select
        End Select
        ' These calls undo the preparation done after CAD.Start, in the same order as the early
        ' exits in Was 4 and 8.
        CAD.StatusAnzeige("")
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True)

    End Sub

End Class
End Namespace
