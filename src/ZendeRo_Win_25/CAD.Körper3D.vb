' Helpers on the shared CAD class that put entities into Bereich: a multileader placed
' interactively, a hexagon, a hatch built from temporary boundary entities, a path extrusion,
' primitive solids, a helix and a solid union. Most geometric helpers read a point table P in
' which each row holds X, Y and Z in columns 0 to 2 and a fourth value in column 3 (a size, or a
' line/arc flag for hatch boundaries). addMLeader runs a pick-and-edit loop driven by the shared
' LISP_ABBRUCH flag, and it changes the OSMODE, SNAPMODE and GRIDMODE settings along the way.
' Errors are caught inside each helper. Functions then return Nothing, and all helpers but Union3D
' call FehlerMeldung when Expert is set.
Imports BricscadApp
Imports BricscadDb
Imports BricscadGe
Namespace ZendeRo_Win_25
Partial Friend Class CAD

    ''' <summary>
    ''' Adds one multileader per pass, or keeps adding them while wiederholen is True, with block
    ''' (0) or text (1) content. Optional numeric arguments use -1 to mean "leave the leader's
    ''' default". The first vertex is picked, then the leader is dragged with an MLEADEREDITEXT Lisp
    ''' command, then optionally squared up. The loop only runs while LISP_ABBRUCH is False on
    ''' entry, so a flag left True from an earlier cancel skips the drawing part entirely.
    ''' </summary>
    Public Shared Sub addMLeader(Ist_Bl0_Te1_Pos2 As Short, Optional LE_Pfeilgröße As Double = -1, Optional LE_Pfeiltyp As Short = -1, Optional LE_Skalierfaktor As Double = -1, Optional LE_RechtWinkligeFührung As Boolean = False, Optional LE_AbstandLineTextBlock As Double = -1, Optional BL_AuswahlSatz As AcadSelectionSet = Nothing, Optional BL_Anfang As Integer = -1, Optional BL_Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "", Optional TE_Text As String = "", Optional TE_TextHöhe As Double = -1, Optional Stiel As Short = -1, Optional wiederholen As Boolean = False, Optional Farbe As Short = -1)
        Try
            Dim P1P2 As Double()
            Dim P1P2quadrat As Double()
            Dim BL_FT_Namen As String()
            ' In block mode, the selection is written out once before the loop as a block named
            ' BL_FT_Namen(0). Every leader in the loop then references that block as its content.
            If Ist_Bl0_Te1_Pos2 = 0 Then
                If BL_AuswahlSatz Is Nothing Then BL_AuswahlSatz = AuswahlSatzErstellen(BL_Anfang, BL_Ende)
                BL_FT_Namen = Block.BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)
                CAD.AddWBlock(BL_AuswahlSatz, 0, 0, "", BL_FT_Namen(0), Nothing, False)
            End If
            ' The flag is set by a cancelled pick, by the Lisp edit step, by the catch block and,
            ' after one pass, by wiederholen = False.
            While LISP_ABBRUCH = False
                Call ParameterSet("GRIDMODE", 0)
                Call ParameterSet("OSMODE", 513) '1+512 Endpunkt, Objektfang einschalten
                Call ParameterSet("SNAPMODE", 0)
                ' A Nothing result means the user cancelled the pick, and that ends the loop.
                P1P2 = GetPoint(Nothing, "Einfügepunk des Pfeils und dann des Symbols eingeben: ")
                If P1P2 Is Nothing Then
                    LISP_ABBRUCH = True
                Else
                    ' Object snap is switched off and snap mode on for the remaining steps of this
                    ' pass. The next pass restores OSMODE 513 and SNAPMODE 0 before its pick.
                    Call ParameterSet("OSMODE", 0)
                    Call ParameterSet("SNAPMODE", 1)
                    ' The second vertex is a provisional point 50 units right of and above the
                    ' pick; for a pick at (10,20,0) it is (60,70,0). It is replaced later by the
                    ' dragged or squared-up position.
                    P1P2quadrat = {P1P2(0), P1P2(1), P1P2(2), P1P2(0) + 50, P1P2(1) + 50, P1P2(2)}
                    Dim B As AcadMLeader
                    B = Bereich.AddMLeader(P1P2quadrat, 0)
                    B.SetLeaderLineVertices(0, P1P2quadrat)

                    ' Of the two TextAttachmentDirection assignments that follow, the horizontal
                    ' one stays in effect.
                    If Ist_Bl0_Te1_Pos2 = 0 Then
                        B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                        B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                        B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentVertical
                        B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentHorizontal
                        B.ContentBlockName = BL_FT_Namen(0) 'Block
                        B.ContentType = AcMLeaderContentType.acBlockContent
                    End If
                    If Ist_Bl0_Te1_Pos2 = 1 Then
                        B.TextHeight = TE_TextHöhe
                        B.TextString = TE_Text
                        B.TextStyleName = "PM mechanical"
                    End If
                    ' Stiel picks a preset of attachment and connection settings. These are
                    ' applied after the content type is set, so they overwrite the block-mode
                    ' attachment values. Style -1 and any value without a case keep what is
                    ' already set.
                    Select Case Stiel
                        Case -1
                        Case 0 'links,1273486
                            B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentCenter 'einfache Schrift
                            B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentHorizontal
                            B.TextLeftAttachmentType = AcTextAttachmentType.acAttachmentMiddle
                            B.TextRightAttachmentType = AcTextAttachmentType.acAttachmentMiddle
                        Case 1 'unten ,496600
                            B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentCenter 'einfache Schrift
                            B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentCenter
                            B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentVertical
                        Case 2 'mitte, 2899300
                            B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentCenter 'einfache Schrift
                            B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentHorizontal
                            B.TextLeftAttachmentType = AcTextAttachmentType.acAttachmentBottomLine
                            B.TextRightAttachmentType = AcTextAttachmentType.acAttachmentBottomLine
                        Case 3 'rechts alte Std, 1273486
                            B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentCenter
                            B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentHorizontal
                            B.TextLeftAttachmentType = AcTextAttachmentType.acAttachmentMiddle
                            B.TextRightAttachmentType = AcTextAttachmentType.acAttachmentMiddle
                            B.TextFrameDisplay = True
                        Case 4 'mitte, ?
                            B.TextLeftAttachmentType = AcTextAttachmentType.acAttachmentMiddleOfTop
                            B.TextRightAttachmentType = AcTextAttachmentType.acAttachmentMiddleOfBottom
                        Case 5 'mitte, 2958358
                            B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentVertical
                        Case 6 'rechts, 1223502
                            B.TextTopAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextBottomAttachmentType = AcVerticalTextAttachmentType.acAttachmentLinedCenter
                            B.TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentVertical
                            B.TextFrameDisplay = True
                        Case 7 'offen, 755818
                            B.BlockConnectionType = AcBlockConnectionType.acConnectBase
                            B.DoglegLength = 2.1 'Standart ist zu Breit.
                        Case 8 'mitte
                            B.BlockConnectionType = AcBlockConnectionType.acConnectBase
                            B.TextLeftAttachmentType = AcTextAttachmentType.acAttachmentBottomOfTop
                            B.TextRightAttachmentType = AcTextAttachmentType.acAttachmentBottomOfTop
                        Case 9 'grade, 1274113
                            B.DogLegged = False 'Bricscad 25 error
                            B.BlockConnectionType = AcBlockConnectionType.acConnectBase
                    End Select


                    ' Each override is applied only when its argument differs from the -1
                    ' sentinel.
                    If LE_Skalierfaktor <> -1 Then B.ScaleFactor = LE_Skalierfaktor
                    If Farbe <> -1 Then B.color = Farbe
                    If LE_Pfeilgröße <> -1 Then B.ArrowheadSize = LE_Pfeilgröße
                    If LE_Pfeiltyp <> -1 Then B.ArrowheadType = LE_Pfeiltyp
                    If LE_AbstandLineTextBlock <> -1 Then B.DoglegLength = LE_AbstandLineTextBlock
                    ' A text height also derives the landing gap as a quarter of it and the dogleg
                    ' as half of it; a height of 3.5 gives 0.875 and 1.75. Because this comes
                    ' after the LE_AbstandLineTextBlock line, it replaces that dogleg value.
                    If TE_TextHöhe <> -1 Then
                        B.LandingGap = TE_TextHöhe / 4
                        B.DoglegLength = TE_TextHöhe / 2
                    End If
                    If TeileNr <> "" Then Call ASK_TeileNrSchreiben(B, TeileNr, TeileMaß, 0, 0, 0)

                    Call ParameterSet("OSMODE", 0)
                    Call ParameterSet("SNAPMODE", 1)

                    ' The Lisp point is built from the leader's current second vertex, read back
                    ' from the entity (X at index 3, Y at index 4, Z forced to 0). The command
                    ' then pauses at that point so the user can drag it.
                    P1P2 = B.GetLeaderLineVertices(0)
                    Dim P3 As String = LispListErstellen(P1P2(3), P1P2(4), 0, False)
                    Dim Lisp As String = "(defun PM_MLSTR()(Command""_MLEADEREDITEXT""""_S""" & P3 & " PAUSE))"
                    LispCodeStart(Lisp, "(PM_MLSTR)", True, True, False, False)
                    ' A cancel during the Lisp edit goes through ZurückZurMarkierung instead of
                    ' the squaring steps.
                    If LISP_ABBRUCH = True Then
                        ZurückZurMarkierung()
                    Else
                        ' Squaring up makes the leader line vertical or horizontal, measured from
                        ' the arrow point (indices 0 and 1).
                        If LE_RechtWinkligeFührung = True Then
                            P1P2 = B.GetLeaderLineVertices(0)
                            ' If the vertical offset is larger than arrow size times scale, the
                            ' line goes vertical and the lost horizontal run is added to the
                            ' dogleg. Example: size 2.5 and scale 1 give a threshold of 2.5.
                            ' Vertices (0,0) and (10,20) have dy 20, so the dogleg grows by 10 and
                            ' X2 becomes 0. Otherwise Y2 is set to Y1 and the line goes
                            ' horizontal.
                            If Math.Abs(P1P2(1) - P1P2(4)) > LE_Pfeilgröße * LE_Skalierfaktor Then
                                B.DoglegLength = Math.Abs(P1P2(0) - P1P2(3)) + B.DoglegLength
                                P1P2(3) = P1P2(0)
                            Else
                                P1P2(4) = P1P2(1)
                            End If
                            B.SetLeaderLineVertices(0, P1P2)
                        Else
                            ' Without squaring, the second vertex is taken from LASTPOINT, the
                            ' last point entered during the drag. Block leaders always take it.
                            If Ist_Bl0_Te1_Pos2 = 0 Then
                                P1P2quadrat = ParameterGet("LASTPOINT")
                                P1P2(3) = P1P2quadrat(0)
                                P1P2(4) = P1P2quadrat(1)
                                B.SetLeaderLineVertices(0, P1P2)
                            End If
                            If Ist_Bl0_Te1_Pos2 = 1 Then
                                P1P2quadrat = ParameterGet("LASTPOINT")
                                ' Text leaders with styles 0, 2 and 3 always take LASTPOINT.
                                ' Styles 1, 5 and 6 take it only when the arrow point lies above
                                ' it in Y. Other styles keep the vertex as the edit left it.
                                Select Case Stiel
                                    Case 0, 2, 3
                                        P1P2(3) = P1P2quadrat(0)
                                        P1P2(4) = P1P2quadrat(1)
                                        B.SetLeaderLineVertices(0, P1P2)
                                    Case 1, 5, 6
                                        If P1P2(1) > P1P2quadrat(1) Then
                                            P1P2(3) = P1P2quadrat(0)
                                            P1P2(4) = P1P2quadrat(1)
                                            B.SetLeaderLineVertices(0, P1P2)
                                        End If
                                End Select
                            End If
                        End If
                    End If
                End If
                ' With wiederholen False, exactly one pass is made, unless the pick was already
                ' cancelled.
                If wiederholen = False Then LISP_ABBRUCH = True
            End While
        Catch ex As Exception
            ' Any error ends the loop and also leaves LISP_ABBRUCH True for the caller.
            LISP_ABBRUCH = True
            If Expert Then FehlerMeldung("CAD.addMLeader")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a regular hexagon centred on row Pindex, with the row's column 3 as the distance
    ''' across flats and the flat sides parallel to X. Art "P" gives a closed lightweight polyline
    ''' and "R" gives a region. Any other value, or an error, returns Nothing.
    ''' </summary>
    Public Shared Function AddPolygon6(P As Array, Pindex As Short, Art As String) As Object
        Try
            Dim EckNeueP1P6x7(6, 3) As Double
            Dim EckXyz(2) As Double
            Dim Hypotenuse As Double
            Dim kathete2 As Double
            Dim kathete1 As Double

            EckXyz(0) = P(Pindex, 0)
            EckXyz(1) = P(Pindex, 1)
            EckXyz(2) = P(Pindex, 2)
            kathete2 = P(Pindex, 3)

            ' Half the width is the apothem, so dividing it by cos 30° gives the corner radius.
            ' For a width of 10, this is 5 / 0.866 = 5.774.
            Hypotenuse = (kathete2 / 2) / Math.Cos(30 * Math.PI / 180)
            ' This leg comes out as half the corner radius; for a width of 10 it is 2.887.
            kathete1 = Math.Sqrt(Hypotenuse * Hypotenuse - kathete2 / 2 * kathete2 / 2)

            kathete2 = kathete2 / 2
            ' The six corners run counter-clockwise from the upper left. For a width of 10 they
            ' are (-2.887,5), (2.887,5), (5.774,0), (2.887,-5), (-2.887,-5) and (-5.774,0),
            ' relative to the centre. Column 3 of every row stays 0.
            EckNeueP1P6x7(0, 0) = EckXyz(0) - kathete1
            EckNeueP1P6x7(0, 1) = EckXyz(1) + kathete2
            EckNeueP1P6x7(0, 2) = EckXyz(2)

            EckNeueP1P6x7(1, 0) = EckXyz(0) + kathete1
            EckNeueP1P6x7(1, 1) = EckXyz(1) + kathete2
            EckNeueP1P6x7(1, 2) = EckXyz(2)

            EckNeueP1P6x7(2, 0) = EckXyz(0) + Hypotenuse
            EckNeueP1P6x7(2, 1) = EckXyz(1)
            EckNeueP1P6x7(2, 2) = EckXyz(2)

            EckNeueP1P6x7(3, 0) = EckXyz(0) + kathete1
            EckNeueP1P6x7(3, 1) = EckXyz(1) - kathete2
            EckNeueP1P6x7(3, 2) = EckXyz(2)

            EckNeueP1P6x7(4, 0) = EckXyz(0) - kathete1
            EckNeueP1P6x7(4, 1) = EckXyz(1) - kathete2
            EckNeueP1P6x7(4, 2) = EckXyz(2)

            EckNeueP1P6x7(5, 0) = EckXyz(0) - Hypotenuse
            EckNeueP1P6x7(5, 1) = EckXyz(1)
            EckNeueP1P6x7(5, 2) = EckXyz(2)

            ' Row 6 repeats the first corner so that the region call gets an explicitly closed
            ' outline. The polyline call uses rows 0 to 5 and closes itself.
            EckNeueP1P6x7(6, 0) = EckNeueP1P6x7(0, 0)
            EckNeueP1P6x7(6, 1) = EckNeueP1P6x7(0, 1)
            EckNeueP1P6x7(6, 2) = EckXyz(2)

            Select Case Art
                Case "P"
                    AddPolygon6 = AddLwPolyline(EckNeueP1P6x7, 0, 5, True)
                Case "R"
                    AddPolygon6 = AddRegion(EckNeueP1P6x7, 0, 6)
                Case Else
                    AddPolygon6 = Nothing
            End Select
            Return AddPolygon6
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddPolygon6")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Hatches an outline taken from rows aPindexOut to ePindexOut of P, with an optional hole
    ''' taken from rows aPindexIn to ePindexIn. It first draws the boundary as temporary lines, arcs
    ''' or a circle, then adds the hatch and evaluates it. Finally it deletes a range of entities
    ''' counted back from Bereich.Count.
    ''' </summary>
    Public Shared Sub AddHatch(P As Array, aPindexOut As Short, ePindexOut As Short, aPindexIn As Short, ePindexIn As Short, Abtand As Single, Winkel As Single, Doppel As Boolean, SchraffurArt As Short)
        Try
            Dim I As Integer = LetztesElementIndex()
            Dim HatchObj As AcadHatch
            Dim SchnittOut(0) As AcadEntity
            Dim SchnittIN(0) As AcadEntity
            Dim Jout As Short
            Dim Jin As Short
            Dim Z As Integer
            Dim I2 As Integer

            ' Equal start and end rows mean the boundary is a single circle at that row.
            If aPindexOut = ePindexOut Then
                SchnittOut(0) = AddCircle(P, ePindexOut)
            Else
                ' Jout is one less than the number of segments, because the loop runs 0 to Jout.
                ' Rows 2 to 6 give Jout 3 and four segments: 2-3, 3-4, 4-5 and 5-6.
                Jout = ePindexOut - aPindexOut - 1
                ReDim SchnittOut(Jout)
                For Z = 0 To Jout
                    ' The column-3 value of the segment's end row chooses the shape: 0 draws a
                    ' straight line, anything else draws an arc between the two rows.
                    If P(aPindexOut + Z + 1, 3) = 0 Then
                        SchnittOut(Z) = AddLine(P, aPindexOut + Z, aPindexOut + Z + 1, 0, 0)
                    Else
                        SchnittOut(Z) = AddArc(P, aPindexOut + Z, aPindexOut + Z + 1)
                    End If
                Next
            End If

            ' A negative aPindexIn means no inner loop. Jin then stays 0 for the deletion count.
            If aPindexIn >= 0 Then
                If aPindexIn = ePindexIn Then
                    SchnittIN(0) = AddCircle(P, ePindexIn)
                Else
                    Jin = ePindexIn - aPindexIn - 1
                    ReDim SchnittIN(Jin)
                    For Z = 0 To Jin
                        If P(aPindexIn + Z + 1, 3) = 0 Then
                            SchnittIN(Z) = AddLine(P, aPindexIn + Z, aPindexIn + Z + 1, 0, 0)
                        Else
                            SchnittIN(Z) = AddArc(P, aPindexIn + Z, aPindexIn + Z + 1)
                        End If
                    Next
                End If
            End If

            ' Type 0 is a user-defined line pattern using Abtand as both scale and spacing. Type 1
            ' is a solid fill. Any other value leaves HatchObj Nothing, so the AppendOuterLoop
            ' call raises, the catch reports it and the boundary entities are left in place.
            Select Case SchraffurArt
                Case 0
                    HatchObj = Bereich.AddHatch(AcPatternType.acHatchPatternTypeUserDefined, "_U,_N", False)
                    ' The count is taken right after the hatch is added, and it is the base for
                    ' the deletion range below.
                    I2 = Bereich.Count
                    ' The angle is given in degrees and converted to radians; 45 becomes 0.785.
                    HatchObj.PatternAngle = Winkel * Math.PI / 180
                    HatchObj.PatternDouble = Doppel
                    HatchObj.PatternScale = Abtand
                    HatchObj.PatternSpace = Abtand
                Case 1
                    HatchObj = Bereich.AddHatch(AcPatternType.acHatchPatternTypePreDefined, "SOLID", False)
                    I2 = Bereich.Count
                Case Else
                    HatchObj = Nothing
            End Select

            HatchObj.AppendOuterLoop(SchnittOut)
            If aPindexIn >= 0 Then HatchObj.AppendInnerLoop(SchnittIN)
            Call HatchObj.Evaluate()
            ' The range covers Jout+Jin+3 indices with a hole and Jout+Jin+2 without one, ending
            ' at I2-1. For rows 2 to 6, no hole and a count of 100, it is 95 to 99.
            If aPindexIn >= 0 Then
                AuswahlsatzLöschen(I2 - 3 - Jout - Jin, I2 - 1) 'die Linien und Kreise löschen
            Else
                AuswahlsatzLöschen(I2 - 2 - Jout - Jin, I2 - 1)
            End If
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddHatch")
        End Try
    End Sub

    ''' <summary>
    ''' Sweeps a profile along a path. By default it deletes the path and then the profile after the
    ''' solid has been created. If the extrusion fails, neither object is deleted and Nothing is
    ''' returned.
    ''' </summary>
    Public Shared Function AddExtrudedSolidAlongPath(regionObj As Object, PfadObj As Object, Optional ProfilObjektLöschen As Boolean = True, Optional PfadObjektLöschen As Boolean = True) As Object
        Try
            ' The region is wrapped in a one-element array, but only that element is passed on.
            Dim parameters As Object() = New Object(0) {}
            parameters(0) = regionObj
            AddExtrudedSolidAlongPath = Bereich.AddExtrudedSolidAlongPath(parameters(0), PfadObj)
            If PfadObjektLöschen = True Then PfadObj.Delete()
            If ProfilObjektLöschen = True Then regionObj.Delete()
            Return AddExtrudedSolidAlongPath
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddExtrudedSolidAlongPath")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Creates a sphere centred on row Pindex, with the row's column 3 as the radius.
    ''' </summary>
    Public Shared Function AddSphere(P As Array, Pindex As Short) As Object
        Try
            Dim EckXyz(2) As Double
            Dim Radius As Double
            EckXyz(0) = P(Pindex, 0)
            EckXyz(1) = P(Pindex, 1)
            EckXyz(2) = P(Pindex, 2)
            Radius = P(Pindex, 3)
            AddSphere = Bereich.AddSphere(EckXyz, Radius)
            Return AddSphere
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddSphere")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Creates a torus centred on row Pindex. The ring radius and tube radius come from the
    ''' arguments, not from the row.
    ''' </summary>
    Public Shared Function AddTorus(P As Array, Pindex As Short, RingRadius As Double, RohrRadius As Double) As Object
        Try
            Dim EckXyz(2) As Double
            Dim StockRadius As Double
            EckXyz(0) = P(Pindex, 0)
            EckXyz(1) = P(Pindex, 1)
            EckXyz(2) = P(Pindex, 2)
            StockRadius = P(Pindex, 3)
            AddTorus = Nothing
            AddTorus = Bereich.AddTorus(EckXyz, RingRadius, RohrRadius)
            Return AddTorus
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddTorus")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Passes the XYZ of row Pindex to Bereich.AddWedge as its point, with length, width and height
    ''' from the arguments.
    ''' </summary>
    Public Shared Function AddWedge(P As Array, Pindex As Short, Länge As Double, Weite As Double, Höhe As Double) As Object
        Try
            Dim EckXyz(2) As Double
            EckXyz(0) = P(Pindex, 0)
            EckXyz(1) = P(Pindex, 1)
            EckXyz(2) = P(Pindex, 2)
            AddWedge = Bereich.AddWedge(EckXyz, Länge, Weite, Höhe)
            Return AddWedge
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddWedge")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Draws a helix by sending a HELIX command rather than calling an API. It then takes the
    ''' newest entity in Bereich as the result and sets its twist direction on that object.
    ''' </summary>
    Public Shared Function AddHelix(P As Array, Pindex As Short, RadiusUnten As Double, RadiusOben As Double, Höhe As Double, AnzahlWindung As Double, Optional LinkRechts As AcHelixTwistType = AcHelixTwistType.acCCW) As AcadHelix
        Try
            Dim CentrumP1 As String = LispListErstellen(P(Pindex, 0), P(Pindex, 1), P(Pindex, 2), True)
            Dim CentrumP1P As String = LispListErstellen(P(Pindex, 0), P(Pindex, 1), P(Pindex, 2) + Höhe, True)
            ' The command string reads: base centre, bottom radius, top radius, "_t" with the turn
            ' count, then "_a" with the axis end Höhe above the centre. Commas are replaced by
            ' dots because ToString follows the current culture and the command line needs dot
            ' decimals; 2,5 becomes 2.5.
            Dim KOM As String = "(command""_helix""" & CentrumP1 & RadiusUnten.ToString.Replace(",", ".") & " " &
                RadiusOben.ToString.Replace(",", ".") & """_t""" & AnzahlWindung.ToString.Replace(",", ".") & """_a""" &
                CentrumP1P & ")"
            CommandSend(KOM, True, False)
            Fu.Anhalten(0.1)
            ' This relies on the command having already appended the helix as the last entity when
            ' the lookup runs. If it has not, this picks a different entity and the Twist
            ' assignment can raise.
            AddHelix = Bereich.Item(LetztesElementIndex() - 1)
            AddHelix.Twist = LinkRechts
            Return AddHelix
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddHelix")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Merges obj2 into obj1 with a union and returns obj1, the changed solid.
    ''' </summary>
    Public Shared Function Union3D(obj1 As Object, obj2 As Object) As Object
        Try
            obj1.Boolean(AcBooleanType.acUnion, obj2)
            Return obj1
        Catch ex As Exception
            ' Failures return Nothing silently, without the FehlerMeldung call used by the other
            ' helpers.
            Return Nothing
        End Try
    End Function

End Class
End Namespace
