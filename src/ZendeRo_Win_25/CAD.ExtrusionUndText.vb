' Shared helpers on the partial CAD class add revolved and extruded solids, single-line text,
' multiline text and multileaders to the space held in Bereich. Insertion points come from one row
' of the two-dimensional array P, whose columns 0 to 2 are X, Y and Z. Each method returns the new
' entity, or Nothing when any step throws, and FehlerMeldung reports the error only when Expert is
' set. AddExtruded consumes its region by deleting it once the solid exists. addMLeaderPos runs a
' generated Lisp routine so the user picks the leader point, then styles whatever entity is newest
' in Bereich.
Imports BricscadDb
Imports BricscadApp

Namespace ZendeRo_Win_25
Partial Class CAD
    ''' <summary>
    ''' Revolves the region a full turn about the axis from row Basis to row Richtung of P; with
    ''' Basis=0 at (0,0,0) and Richtung=1 at (0,0,10), the axis is the Z axis.
    ''' </summary>
    Public Shared Function AddRevolvedSolid(ByVal regionObj As Object, ByVal P As System.Array, ByVal Basis As Short, ByVal Richtung As Short) As Object
        Try
            AddRevolvedSolid = Nothing
            Dim obj As Acad3DSolid
            Dim Punkt1(2) As Double
            Dim Punkt2(2) As Double
            Punkt1(0) = P(Basis, 0)
            Punkt1(1) = P(Basis, 1)
            Punkt1(2) = P(Basis, 2)
            Punkt2(0) = P(Richtung, 0)
            Punkt2(1) = P(Richtung, 1)
            Punkt2(2) = P(Richtung, 2)
            Dim Anzahl As Integer
            ' 6.283185307179586 is 2π radians, a full 360° revolution.
            obj = CType(Bereich.AddRevolvedSolid(regionObj, Punkt1, Punkt2, 6.283185307179586), Acad3DSolid)
            ' Count is read right after the solid is added, so Anzahl - 1 is the new solid's index
            ' and Anzahl - 2 the entity added just before it.
            Anzahl = Bereich.Count
            obj.Update()
            AddRevolvedSolid = obj
            ' The result is assigned before this call, but if AuswahlsatzLöschen throws, the Catch
            ' still makes the function return Nothing.
            AuswahlsatzLöschen(Anzahl - 2, Anzahl - 1)
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddRevolvedSolid")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' A height of 0 returns the region itself without extruding; any other height extrudes with
    ''' taper angle VerWinkel in radians, which is why the error text converts it to degrees.
    ''' </summary>
    Public Shared Function AddExtruded(ByVal regionObj As Object, ByVal Höhe As Double, ByVal VerWinkel As Double) As Object
        Try
            If Höhe <> 0 Then
                AddExtruded = Bereich.AddExtrudedSolid(regionObj, Höhe, VerWinkel)
                ' The region is deleted only after the solid was created, so a failed extrusion
                ' leaves the region in the drawing.
                regionObj.delete()
            Else
                AddExtruded = regionObj
            End If
        Catch ex As Exception
            ' With a nonzero taper the message adds the angle in degrees, since a steep taper is a
            ' likely cause of the failure.
            If VerWinkel = 0 Then
                If Expert Then FehlerMeldung("CAD.AddExtruded")
            Else
                If Expert Then FehlerMeldung("CAD.AddExtruded" & vbNewLine & "Verjüngungswinkel zu groß?  " & BogenmassInGrad(VerWinkel).ToString)
            End If
            Return Nothing
        End Try
    End Function
    Public Shared Function AddText(P As System.Array, Pindex As Short, Text As String, Texthöhe As Single, Ausrichtung As String) As Object
        ' Eingabe : ist der Punkte Array in dem die Punkte gespeichert sind.
        '           pindex ist das Feld im Array in dem die Punkte Informationen stecken
        Try
            ' Empty text returns Nothing without adding anything to the drawing.
            If Text = "" Then Return Nothing
            Dim Cpoint(2) As Double
            Cpoint(0) = P(Pindex, 0)
            Cpoint(1) = P(Pindex, 1)
            Cpoint(2) = P(Pindex, 2)
            AddText = Bereich.AddText(Text, Cpoint, Texthöhe)
            ' "L" keeps the insertion point as the placement; every other known code also sets
            ' TextAlignmentPoint to the same Cpoint so the text stays anchored at that point under
            ' the new alignment. Unknown codes leave the default alignment.
            Select Case Ausrichtung
                Case "L"
                    AddText.Alignment = AcAlignment.acAlignmentLeft
                Case "M"
                    AddText.Alignment = AcAlignment.acAlignmentCenter
                    AddText.TextAlignmentPoint = Cpoint
                Case "R"
                    AddText.Alignment = AcAlignment.acAlignmentRight
                    AddText.TextAlignmentPoint = Cpoint
                Case "LO"
                    AddText.Alignment = AcAlignment.acAlignmentTopLeft
                    AddText.TextAlignmentPoint = Cpoint
                Case "LM"
                    AddText.Alignment = AcAlignment.acAlignmentMiddleLeft
                    AddText.TextAlignmentPoint = Cpoint
                Case "ZM"
                    AddText.Alignment = AcAlignment.acAlignmentMiddleCenter
                    AddText.TextAlignmentPoint = Cpoint
                Case "ZO"
                    AddText.Alignment = AcAlignment.acAlignmentTopCenter
                    AddText.TextAlignmentPoint = Cpoint
                Case "RO"
                    AddText.Alignment = AcAlignment.acAlignmentTopRight
                    AddText.TextAlignmentPoint = Cpoint
                Case "RM"
                    AddText.Alignment = AcAlignment.acAlignmentMiddleRight
                    AddText.TextAlignmentPoint = Cpoint
                Case "RU"
                    AddText.Alignment = AcAlignment.acAlignmentBottomRight
                    AddText.TextAlignmentPoint = Cpoint
            End Select
            AddText.Height() = Texthöhe
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddText")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' TextBoxBreite is the width of the MText box; the style is always taken from the active
    ''' document's current text style.
    ''' </summary>
    Public Shared Function AddMText(P As System.Array, Pindex As Short, Text As String, TextBoxBreite As Single, TextGröße As Single, TextFarbe As Short, TextAusrichtung As String) As Object
        Try
            Dim Cpoint(2) As Double
            Cpoint(0) = P(Pindex, 0)
            Cpoint(1) = P(Pindex, 1)
            Cpoint(2) = P(Pindex, 2)
            AddMText = Bereich.AddMText(Cpoint, TextBoxBreite, Text)
            AddMText.StyleName() = BCadObj.ActiveDocument.ActiveTextStyle.Name

            ' The first letter gives the horizontal side (L, M, R) and the second the vertical one
            ' (O top, M middle, U bottom), so "RU" is bottom right. Here "M" means center, whereas
            ' AddText uses "Z" for its centered middle and top codes. Unknown codes keep the
            ' default attachment.
            Select Case TextAusrichtung
                Case "LO"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointTopLeft
                Case "LM"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointMiddleLeft
                Case "LU"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointBottomLeft
                Case "MO"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointTopCenter
                Case "MM"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointMiddleCenter
                Case "MU"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointBottomCenter
                Case "RO"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointTopRight
                Case "RM"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointMiddleRight
                Case "RU"
                    AddMText.AttachmentPoint = AcAttachmentPoint.acAttachmentPointBottomRight
            End Select
            ' Negative size or color values, such as -1, skip the assignment and keep the
            ' defaults.
            If TextGröße >= 0 Then AddMText.Height() = TextGröße
            If TextFarbe >= 0 Then AddMText.color = TextFarbe
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddMText")
            Return Nothing
        End Try
    End Function
    Public Shared Function addMLeaderPos(StartPunkt As Object, Text As String, TextHöhe As Double, Rahmen As Boolean, TextBefestigungsRichtung As Short,
                                          TextPfeilLinksRechtsType As Short, Pfeilgröße As Double, Pfeiltyp As Short, Sklierfaktor As Double) As AcadMLeader
        ' http://download.autodesk.com/us/support/files/autocad_2015_sheet_set_manager_fundamentals/html/mleaderUpdate.htm
        Try
            addMLeaderPos = Nothing

            ' The generated routine prompts for the symbol's insertion point and runs _MLEADER
            ' with the _c and _h options.
            Dim code As String = "(defun PM_ML_Pos()" ' generates the command-line for planting the leader
            code = code & "(Prompt""\nEinfügepunkt des Symbol: "")"
            ' StartPunkt is turned into Lisp text by Fu.ObjektInList and passed as the first
            ' point. Pause hands control to the user for the next point, and the trailing empty
            ' string ends the command.
            code = code & "(command""_MLEADER"" ""_c"" ""_h"" " & Fu.ObjektInList(StartPunkt, -1) & " pause """")"

            code = code & "(princ))"

            ' The definition is loaded first and then (PM_ML_Pos) is called, so the leader exists
            ' before the next line reads it.
            LispCodeStart(code, "(PM_ML_Pos)", False, True, False, False)

            ' The newest entity is taken as the leader. If the user cancels, whatever entity is
            ' last gets used, and if it is not an MLeader the property assignments throw and the
            ' function returns Nothing.
            addMLeaderPos = Bereich.item(LetztesElementIndex() - 1)   ' last added element
            With addMLeaderPos
                Try
                    ' When the style is missing, TextStyle_PM is called and the assignment
                    ' retried; if that also fails, the leader silently keeps its current style.
                    .TextStyleName = "PM mechanical"
                Catch ex As Exception
                    Try
                        TextStyle_PM()
                        .TextStyleName = "PM mechanical"  ' if the default text style got deleted by some user in his drawing, to be useful for other user.
                    Catch ex2 As Exception
                    End Try
                End Try
                .DoglegLength = 0   ' no dogleg
                .TextHeight = TextHöhe
                .TextFrameDisplay = Rahmen
                ' Only type 4 switches to vertical attachment; every other value gives horizontal
                ' attachment.
                If TextPfeilLinksRechtsType = 4 Then    ' vertical attachment
                    .TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentVertical
                Else
                    .TextAttachmentDirection = AcTextAttachmentDirection.acAttachmentHorizontal
                End If

                Select Case TextPfeilLinksRechtsType
                    Case 0 ' Links: text is attached to the top of the top line    - Rechts: Direction to the most left point
                        .TextLeftAttachmentType = AcTextAttachmentType.acAttachmentTopOfTop
                    Case 1 ' Links: text is attached to the middle of the text    - Rechts: Direction to the most left point
                        .TextLeftAttachmentType = AcTextAttachmentType.acAttachmentMiddle
                    Case 2 ' Links: text is attached to the bottom of the bottom line    - Rechts: Direction to the most left point
                        .TextLeftAttachmentType = AcTextAttachmentType.acAttachmentBottomOfBottom
                    Case 3 ' Links: underline the bottom line (underline)    - Rechts: Direction to the most left point
                        .TextLeftAttachmentType = AcTextAttachmentType.acAttachmentBottomLine
                    Case 4 ' direction to the top is also in Z direction
                        .TextLeftAttachmentType = AcTextAttachmentType.acAttachmentMiddle
                End Select
                ' Both sides get the same attachment type. A value outside 0–4 leaves the left
                ' type unchanged, and that unchanged value is still copied to the right side.
                .TextRightAttachmentType = .TextLeftAttachmentType

                .ArrowheadSize = Pfeilgröße
                ' Values outside 0–7 keep the leader's existing arrowhead.
                Select Case Pfeiltyp
                    ' acArrowOrigin2 - Short vertical lines replace the arrowheads, indentations inside the tails of arrowheads are ignored.
                    ' acArrowSmall - Simpler arrows are displayed.
                    Case 0
                        .ArrowheadType = AcDimArrowheadType.acArrowNone
                    Case 1
                        .ArrowheadType = AcDimArrowheadType.acArrowClosedBlank
                    Case 2
                        .ArrowheadType = AcDimArrowheadType.acArrowDefault
                    Case 3
                        .ArrowheadType = AcDimArrowheadType.acArrowDotBlank
                    Case 4
                        .ArrowheadType = AcDimArrowheadType.acArrowDot
                    Case 5
                        .ArrowheadType = AcDimArrowheadType.acArrowSmall
                    Case 6
                        .ArrowheadType = AcDimArrowheadType.acArrowDotSmall
                    Case 7
                        .ArrowheadType = AcDimArrowheadType.acArrowOrigin2
                End Select
                .ScaleFactor = Sklierfaktor
                ' The text is set last, after all styling properties.
                .TextString = Text
            End With
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.addMLeaderPos")
            Return Nothing
        End Try
    End Function

End Class
End Namespace
