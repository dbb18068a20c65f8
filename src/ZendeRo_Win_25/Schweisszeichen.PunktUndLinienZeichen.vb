' Builds two kinds of weld symbol in the active BricsCAD drawing from the form's inputs, along
' with the handlers that save those inputs through Reg and repaint the previews. Wahl_A1_Zeichnen
' lays out up to three columns of text above and below a reference line. It measures each placed
' text to push the next column to the right, then adds flange symbols chosen by the stored
' WahlCu/WahlCo/WahlDu/WahlDo values. Wahl_A2_Zeichnen draws a shorter variant with two texts and
' a circle or ellipse mark. Both read CAD.LetztesElementIndex before and after drawing and pass
' that index range to Layer.Tempholen and CAD.addMLeader. The TextChanged handlers do nothing
' while aktuall is False, and PunktUndLinenSchweissZeichenLaden relies on this while it fills L6
' and L7.
Imports BricscadApp
Imports BricscadDb
Imports Bricscad.Runtime
Imports Bricscad.ApplicationServices

Imports System.Drawing.Drawing2D

Namespace ZendeRo_Win_25
Partial Class Schweisszeichen
    Inherits Form

#Region "Fenster"

    ''' <summary>
    ''' Point arrays hold one point per row, with columns 0 to 2 as X, Y and Z. Column 3 is filled
    ''' only for points later passed to AddCircle or AddArc. WieErstellen = 1 passes True as the
    ''' fifteenth addMLeader argument; any other value passes False.
    ''' </summary>
    Private Sub Wahl_A1_Zeichnen(WieErstellen As Short)
        Dim i, j, k As Integer
        Dim x(17, 3), x1(11, 3) As Double
        Dim abm(5), xm(2), ym(2) As Double
        Dim AbmTextOben, AbmText As Double

        Dim M As Double
        Dim Pfeil_L, t_Höhe, Pfeil_Linie As Double

        ' EIN_2 is the vertical distance between the reference line and the base of the upper
        ' flange symbol; the lower symbol uses the same distance below the line.
        Dim MassEin As Double = Reg.Lesen(Key, "EIN_2")
        Dim MStab As Double

        ' Paper space always uses scale 1; model space takes the scale from the mnuTMassStab menu.
        ' The result only reaches addMLeader.
        If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
            MStab = 1
        Else
            MStab = Fu.MassStab(mnuTMassStab)
        End If

        Dim ZText As String = "3.5"

        ' Most offsets are multiples of this value: t_Höhe * 10 = 3.5 matches the text height
        ' passed to AddText, t_Höhe * 5 = 1.75 and t_Höhe * 2 = 0.7.
        t_Höhe = 0.35

        Pfeil_L = Reg.Lesen(Key, "Ein_0")
        Pfeil_Linie = Reg.Lesen(Key, "Ein_1")

        ' Index of the last entity before anything is drawn; together with j it brackets every
        ' entity this method adds.
        i = CAD.LetztesElementIndex()
        '///////oberer Schweißbereich///////////
        ' ____V_____
        '  \c   d   /
        '
        ' \b ________/    
        '   \   /     
        '    \ /e     
        '     /
        '  a /
        '   /
        '  / 
        ' /

        x(0, 0) = 0
        ' Point 0 is the start of the reference line at the origin, where the leader attaches and
        ' where the OP_1 circle or OP_2 flag is drawn.
        x(0, 1) = 0
        x(0, 2) = 0

        x(15, 0) = x(0, 0)
        x(15, 1) = x(0, 1)
        ' Point 15 sits 0.1 below the origin and carries 1.75 in column 3 for the circle drawn
        ' when OP_1 is checked.
        x(15, 2) = x(0, 2) - 0.1

        x(15, 3) = t_Höhe * 5

        ' Abmessung Pfeilspitze
        If OP_1.Checked Or OP_2.Checked Then
            ' With OP_1 or OP_2 checked, the first text column is pushed right by an extra 3.5 so
            ' it clears the symbol at the origin. For example, Pfeil_L = 2 gives 5.5 instead of 2.
            abm(0) = t_Höhe * 10 + Pfeil_L
        Else
            abm(0) = Pfeil_L
        End If
        x(1, 0) = abm(0)
        ' Upper texts sit Pfeil_Linie above the line with alignment "L"; lower texts (point 4
        ' onward) sit the same distance below with "LO".
        x(1, 1) = Pfeil_Linie
        x(1, 2) = x(0, 2)

        Dim OB1 As Object

        ' Text oberer Flansch links oben      
        If T1(1) Then
            ' Each text is placed only if its T1 flag is set. Its width is the measured text
            ' length plus Pfeil_L as a gap. If AddText returns Nothing, the slot takes no width.
            OB1 = CAD.AddText(x, 1, L0.Text, 3.5, "L")
            If OB1 IsNot Nothing Then
                AbmTextOben = CAD.TextLänge(OB1) + Pfeil_L
            Else
                AbmTextOben = 0
            End If

        Else
            AbmTextOben = 0
        End If

        x(4, 0) = abm(0)
        x(4, 1) = -Pfeil_Linie
        x(4, 2) = x(0, 2)

        ' Text oberer Flansch links unten
        If T1(4) Then
            OB1 = CAD.AddText(x, 4, L3.Text, 3.5, "LO")
            If OB1 IsNot Nothing Then
                AbmText = CAD.TextLänge(OB1) + Pfeil_L
            Else
                AbmText = 0
            End If
        Else
            AbmText = 0
        End If

        ' Punkt 3
        abm(1) = Math.Max(AbmTextOben, AbmText)
        ' abm(1) takes the wider of the two left texts, so the upper and lower columns after it
        ' start at the same X. The 3.5 + Pfeil_L symbol gap is reserved only if at least one left
        ' text exists. Example: widths 6 and 4 with Pfeil_L = 2 give abm(1) = 6, abm(2) = 5.5, so
        ' x(2,0) = 2 + 11.5 = 13.5.
        If T1(1) Or T1(4) Then
            abm(2) = t_Höhe * 10 + Pfeil_L
        Else
            abm(2) = 0
        End If

        x(2, 0) = x(1, 0) + abm(1) + abm(2)
        x(2, 1) = Pfeil_Linie
        x(2, 2) = x(0, 2)

        ' Text oberer Flansch rechts oben
        If T1(2) Then
            OB1 = CAD.AddText(x, 2, L1.Text, 3.5, "L")
            If OB1 IsNot Nothing Then
                AbmTextOben = CAD.TextLänge(OB1) + Pfeil_L
            Else
                AbmTextOben = 0
            End If
        Else
            AbmTextOben = 0
        End If

        ' Same offset as x(2,0), so both right-hand texts start in one column; abm(3) then takes
        ' the wider of the two.
        x(5, 0) = x(4, 0) + abm(1) + abm(2)
        x(5, 1) = -Pfeil_Linie
        x(5, 2) = x(0, 2)

        ' Text oberer Flansch rechts unten
        If T1(5) Then
            OB1 = CAD.AddText(x, 5, L4.Text, 3.5, "LO")
            If OB1 IsNot Nothing Then
                AbmText = CAD.TextLänge(OB1) + Pfeil_L
            Else
                AbmText = 0
            End If
        Else
            AbmText = 0
        End If
        '
        abm(3) = Math.Max(AbmTextOben, AbmText)

        '///////unterer Schweißbereich///////////
        '\ \
        ' \ \    h    f
        '  \_\_    ______________________ 
        '\ a 7    
        ' \ \   ______________________
        '   \ \          g      i  k
        '    \ \
        If Not (OP_3.Checked) And Not (OP_4.Checked) And (T1(0)) And (T1(1)) And (T1(2)) And (T1(3)) And (T1(4)) And (T1(5)) And Not (L2.Text = "") And Not (L5.Text = "") Then
            ' This branch runs only when neither OP_3 nor OP_4 is checked, all six T1 flags are
            ' set, and L2 and L5 both have text. It adds a third column after a 3.5 + Pfeil_L gap.
            abm(4) = t_Höhe * 10 + Pfeil_L  ' h
            x1(1, 0) = x(2, 0) + abm(3)
            x1(1, 1) = x(0, 1) + t_Höhe * 10 + Pfeil_Linie
            x1(1, 2) = x(0, 2)
            x1(2, 0) = x1(1, 0) + t_Höhe * 10
            x1(2, 1) = x1(1, 1)
            x1(2, 2) = x(0, 2)

            x1(3, 0) = x1(1, 0)
            ' x1(0,1) is still 0 here, so point 3 mirrors point 1 below the line. The polyline
            ' then runs top-left, top-right, bottom-left, bottom-right across a width of 3.5.
            x1(3, 1) = x1(0, 1) - t_Höhe * 10 - Pfeil_Linie
            x1(3, 2) = x(0, 2)
            x1(4, 0) = x1(3, 0) + t_Höhe * 10
            x1(4, 1) = x1(3, 1)
            x1(4, 2) = x(0, 2)
            CAD.AddLwPolyline(x1, 1, 4, False)

            ' Text obere Schweißraupe rechts oben
            x(3, 0) = x(2, 0) + abm(3) + abm(4)
            ' The third column starts after the right-hand texts (abm(3)) and the gap abm(4); its
            ' width goes into abm(5).
            x(3, 1) = Pfeil_Linie
            x(3, 2) = x(0, 2)
            OB1 = CAD.AddText(x, 3, L2.Text, 3.5, "L")
            If OB1 IsNot Nothing Then
                AbmTextOben = CAD.TextLänge(OB1) + Pfeil_L
            Else
                AbmTextOben = 0
            End If

            ' Text obere Schweißraupe rechts unten
            x(6, 0) = x(5, 0) + abm(3) + abm(4)
            x(6, 1) = -Pfeil_Linie
            x(6, 2) = x(0, 2)
            OB1 = CAD.AddText(x, 6, L5.Text, 3.5, "LO")
            If OB1 IsNot Nothing Then
                AbmText = CAD.TextLänge(OB1) + Pfeil_L
            Else
                AbmText = 0
            End If
            '
            abm(5) = Math.Max(AbmTextOben, AbmText)

        Else
            ' Zero widths keep the missing third column out of the reference line length.
            abm(4) = 0
            abm(5) = 0
        End If

        'X(...) Abdeckung Text, Leader
        x(7, 0) = x(0, 0) + abm(0) + abm(1) + abm(2) + abm(3) + abm(4) + abm(5) - Pfeil_L
        ' The line length is the sum of all reserved widths minus the last Pfeil_L, so the line
        ' ends at the final text instead of after its gap.
        x(7, 1) = x(0, 1)
        x(7, 2) = x(0, 2)
        ' The length never drops below 1.75. With no texts and no OP options, Pfeil_L = 2 gives 2
        ' - 2 = 0, which is raised to 1.75.
        x(7, 0) = Math.Max(x(7, 0), t_Höhe * 5)

        ' Symbol Seite für Teileliste
        x(8, 0) = x(7, 0) + t_Höhe * 10
        ' Points 8 and 9 lie 3.5 right of the line end and 3.5 above and below it, forming the
        ' fork drawn for OP_5. Point 10 places the Eingabe_3 text 1.75 below.
        x(8, 1) = x(7, 1) + t_Höhe * 10
        x(8, 2) = x(7, 2)

        x(9, 0) = x(8, 0)
        x(9, 1) = x(7, 1) - t_Höhe * 10
        x(9, 2) = x(7, 2)

        x(10, 0) = x(7, 0) + t_Höhe * 10
        x(10, 1) = x(7, 1) - 1.75
        x(9, 2) = x(7, 2)

        'verdeckte Linie
        x(11, 0) = x(0, 0) + t_Höhe * 2
        ' The dashed lines start and stop 0.7 inside each end of the reference line and run 0.7
        ' above it (points 11–12) or below it (points 13–14). For example, a line end at 20 gives
        ' X from 0.7 to 19.3.
        x(11, 1) = x(0, 1) + t_Höhe * 2
        x(11, 2) = x(0, 2)

        x(12, 0) = x(7, 0) - t_Höhe * 2
        x(12, 1) = x(11, 1)
        x(12, 2) = x(7, 2)

        x(13, 0) = x(11, 0)
        x(13, 1) = x(0, 1) - t_Höhe * 2
        x(13, 2) = x(0, 2)

        x(14, 0) = x(12, 0)
        x(14, 1) = x(13, 1)
        x(14, 2) = x(7, 2)

        If OP_3.Checked Then
            ' The line type is loaded before the new line is given "VERDECKT", so the assignment
            ' comes second.
            Layer.LinenTypLaden("Verdeckt")
            OB1 = CAD.AddLine(x, 11, 12, 0, 0)
            OB1.LineType = "VERDECKT"
        End If
        '
        If OP_4.Checked Then
            Layer.LinenTypLaden("Verdeckt")
            OB1 = CAD.AddLine(x, 13, 14, 0, 0)
            OB1.LineType = "VERDECKT"
        End If

        '//////////////////////Symbole//////////////////////////////////////////
        ' Symbol oberer Flansch
        x1(0, 0) = x(0, 0) + abm(0) + abm(1)
        ' The flange symbol starts right after the left text column, inside the abm(2) gap, raised
        ' by MassEin. Its 3.5 × 3.5 box gives corners 0 to 3, bottom-middle 4 and centre 5.
        ' Top-middle is 6, points 7 to 9 lie 0.7 above the top edge, 10 is the right side at
        ' centre height, and 11 is 2.625 right and up from point 0.
        x1(0, 1) = x(0, 1) + MassEin
        x1(0, 2) = x(0, 2)

        x1(1, 0) = x1(0, 0)
        x1(1, 1) = x1(0, 1) + t_Höhe * 10
        x1(1, 2) = x(0, 2)

        x1(2, 0) = x1(1, 0) + t_Höhe * 10
        x1(2, 1) = x1(1, 1)
        x1(2, 2) = x(0, 2)

        x1(3, 0) = x1(2, 0)
        x1(3, 1) = x1(0, 1)
        x1(3, 2) = x(0, 2)

        x1(4, 0) = x1(0, 0) + t_Höhe * 5
        x1(4, 1) = x1(0, 1)
        x1(4, 2) = x(0, 2)

        x1(5, 0) = x1(4, 0)
        x1(5, 1) = x1(0, 1) + t_Höhe * 5
        x1(5, 2) = x(0, 2)

        x1(6, 0) = x1(4, 0)
        x1(6, 1) = x1(1, 1)
        x1(6, 2) = x(0, 2)
        x1(6, 3) = 0.381966

        x1(7, 0) = x1(1, 0)
        x1(7, 1) = x1(2, 1) + t_Höhe * 2
        x1(7, 2) = x(0, 2)
        x1(7, 3) = 0.381966

        x1(8, 0) = x1(6, 0)
        x1(8, 1) = x1(7, 1)
        x1(8, 2) = x(0, 2)
        x1(8, 3) = t_Höhe * 2

        x1(9, 0) = x1(2, 0)
        x1(9, 1) = x1(7, 1)
        x1(9, 2) = x(0, 2)
        x1(9, 3) = 0.381966

        x1(10, 0) = x1(3, 0)
        x1(10, 1) = x1(5, 1)
        x1(10, 2) = x(0, 2)
        x1(10, 3) = 0.381966

        x1(11, 0) = x1(0, 0) + t_Höhe * 7.5
        x1(11, 1) = x1(0, 1) + t_Höhe * 7.5
        x1(11, 2) = x(0, 2)
        x1(11, 3) = t_Höhe * 2

        ' The upper symbol exists only with the upper-left text. WahlCu values 0 to 5 pick a line
        ' pattern over these points; other values draw no lines.
        If T1(1) Then
            Dim WiePrüfung As Integer = Reg.Lesen(Key, "WahlCu")
            Select Case WiePrüfung
                Case 0
                    CAD.AddLine(x1, 1, 0, 0, 0)
                    CAD.AddLine(x1, 0, 3, 0, 0)
                    CAD.AddLine(x1, 3, 1, 0, 0)

                Case 1
                    CAD.AddLine(x1, 1, 4, 0, 0)
                    CAD.AddLine(x1, 4, 2, 0, 0)
                Case 2
                    CAD.AddLine(x1, 1, 0, 0, 0)
                    CAD.AddLine(x1, 0, 2, 0, 0)


                Case 3
                    CAD.AddLine(x1, 1, 5, 0, 0)
                    CAD.AddLine(x1, 2, 5, 0, 0)
                    CAD.AddLine(x1, 4, 5, 0, 0)


                Case 4
                    CAD.AddLine(x1, 4, 6, 0, 0)
                    CAD.AddLine(x1, 5, 2, 0, 0)

                Case 5
                    CAD.AddLine(x1, 1, 0, 0, 0)
                    CAD.AddLine(x1, 6, 4, 0, 0)
                    CAD.AddLine(x1, 2, 3, 0, 0)
            End Select

            ' WahlCo adds an arc, line or circle over the symbol. Pattern 0 uses points 6, 10 and
            ' 11; every other pattern uses 7, 9 and 8. Case 0 adds nothing.
            Select Case Reg.Lesen(Key, "WahlCo")
                Case 0
                Case 1
                    If WiePrüfung = 0 Then
                        CAD.AddArc(x1, 6, 10)
                    Else
                        CAD.AddArc(x1, 7, 9)
                    End If

                Case 2
                    If WiePrüfung = 0 Then
                        CAD.AddLine(x1, 6, 10, 0, 0)
                    Else
                        CAD.AddLine(x1, 9, 7, 0, 0)
                    End If

                Case 3
                    If WiePrüfung = 0 Then
                        CAD.AddArc(x1, 10, 6)
                    Else
                        CAD.AddArc(x1, 9, 7)
                    End If

                Case 4
                    If WiePrüfung = 0 Then
                        CAD.AddCircle(x1, 11)
                    Else
                        CAD.AddCircle(x1, 8)
                    End If
            End Select
        End If

        ' Symbol unterer Flansch
        ' Punkt 0,0 bleibt gleich

        'Punkt 1
        x1(0, 1) = x(0, 1) - MassEin

        '1         
        x1(1, 1) = x1(0, 1) - t_Höhe * 10

        'Punkt 2
        x1(2, 1) = x1(1, 1)
        'Punkt 3
        x1(3, 1) = x1(0, 1)
        'Punkt 4
        x1(4, 1) = x1(0, 1)
        'Punkt 5
        x1(5, 1) = x1(0, 1) - t_Höhe * 5
        'Punkt 6
        x1(6, 1) = x1(1, 1)
        'Punkt 7
        x1(7, 1) = x1(2, 1) - t_Höhe * 2

        'Punkt 8
        x1(8, 1) = x1(7, 1)
        'Punkt 9
        x1(9, 1) = x1(7, 1)
        'Punkt 10
        x1(10, 1) = x1(5, 1)
        ' Only the Y values are recomputed with flipped signs. X values and column 3 stay from the
        ' upper symbol, so the lower symbol mirrors it below the reference line.
        x1(11, 1) = x1(0, 1) - t_Höhe * 7.5

        ' The lower symbol depends on the lower-left text and is driven by WahlDu and WahlDo in
        ' the same way as the upper one.
        If T1(4) Then
            Dim WiePrüfung As Integer = Reg.Lesen(Key, "WahlDu")
            Select Case WiePrüfung
                Case 0
                    CAD.AddLine(x1, 1, 0, 0, 0)
                    CAD.AddLine(x1, 0, 3, 0, 0)
                    CAD.AddLine(x1, 3, 1, 0, 0)

                Case 1
                    CAD.AddLine(x1, 1, 4, 0, 0)
                    CAD.AddLine(x1, 4, 2, 0, 0)
                Case 2
                    CAD.AddLine(x1, 1, 0, 0, 0)
                    CAD.AddLine(x1, 0, 2, 0, 0)


                Case 3
                    CAD.AddLine(x1, 1, 5, 0, 0)
                    CAD.AddLine(x1, 2, 5, 0, 0)
                    CAD.AddLine(x1, 4, 5, 0, 0)


                Case 4
                    CAD.AddLine(x1, 4, 6, 0, 0)
                    CAD.AddLine(x1, 5, 2, 0, 0)

                Case 5
                    CAD.AddLine(x1, 1, 0, 0, 0)
                    CAD.AddLine(x1, 6, 4, 0, 0)
                    CAD.AddLine(x1, 2, 3, 0, 0)
            End Select


            Select Case Reg.Lesen(Key, "WahlDo")
                Case 0
                Case 1
                    If WiePrüfung = 0 Then
                        CAD.AddArc(x1, 6, 10)
                    Else
                        CAD.AddArc(x1, 7, 9)
                    End If

                Case 2
                    If WiePrüfung = 0 Then
                        CAD.AddLine(x1, 6, 10, 0, 0)
                    Else
                        CAD.AddLine(x1, 9, 7, 0, 0)
                    End If

                Case 3
                    If WiePrüfung = 0 Then
                        CAD.AddArc(x1, 10, 6)
                    Else
                        CAD.AddArc(x1, 9, 7)
                    End If

                Case 4
                    If WiePrüfung = 0 Then
                        CAD.AddCircle(x1, 11)
                    Else
                        CAD.AddCircle(x1, 8)
                    End If
            End Select
        End If

        ' Bezugspfeil, Reihenfolge wichtig!
        CAD.AddLine(x, 0, 7, 0, 0)

        ' Symbole oberer Bereich bei A
        If OP_1.Checked Then
            ' The circle is centred on point 15, set up near the start of the method.
            CAD.AddCircle(x, 15)
        End If
        If OP_2.Checked Then
            ' Punkt 0
            x1(0, 0) = x(0, 0)
            x1(0, 1) = x(0, 1)
            ' Punkt 1
            x1(1, 0) = x1(0, 0)
            x1(1, 1) = x1(0, 1) + t_Höhe * 15
            ' Punkt 2
            x1(2, 0) = x1(0, 1) + t_Höhe * 7.5
            x1(2, 1) = x1(0, 1) + t_Höhe * 10
            ' Punkt 3
            x1(3, 0) = x1(0, 1)
            x1(3, 1) = x1(0, 1) + t_Höhe * 5

            CAD.AddLine(x1, 0, 1, 0, 0)
            CAD.AddSolid(x1, 1, 2, 3, 3)
        End If
        ' Uses points 7 to 10 computed after the text layout, so the fork always sits at the final
        ' line end.
        If OP_5.Checked Then
            CAD.AddLine(x, 7, 8, 0, 0)
            CAD.AddLine(x, 7, 9, 0, 0)
            OB1 = CAD.AddText(x, 10, Eingabe_3.Text, 3.5, "L")
        End If

        ' The two helper lines below are drawn after this call and before j is read, so they fall
        ' inside the i..j range.
        Layer.NummerSeiteErstellenSetzen(7, "SY", True, True, True)

        ' Points 16 and 17 lie 0.1 above the start and end of the reference line.
        x(16, 0) = x(0, 0)
        x(16, 1) = x(0, 1) + 0.1
        'Punkt Seite oberer Flansch
        x(17, 0) = x(7, 0)
        x(17, 1) = x(16, 1)

        'Hilfslinie oderer Flansch
        CAD.AddLine(x, 0, 16, 0, 0)
        'Bezugslinie unterer Flansch
        CAD.AddLine(x, 7, 17, 0, 0)

        ' j is read after the last entity, so Tempholen and addMLeader both receive the full range
        ' drawn since i.
        j = CAD.LetztesElementIndex()
        Layer.Tempholen(Nothing, i, j)

        Layer.NummerSeiteErstellenSetzen(6, "SY", False, True, True)
        ' Leitlinie erstellen
        If WieErstellen = 1 Then
            ' The two calls differ only in the fifteenth argument, which mirrors WieErstellen = 1.
            CAD.addMLeader(0, 3.5, 0, MStab, False, -1, Nothing, i, j, TeileNr, TeileMaß, "", -1, 8, True, -1)
        Else
            CAD.addMLeader(0, 3.5, 0, MStab, False, -1, Nothing, i, j, TeileNr, TeileMaß, "", -1, 8, False, -1)
        End If

    End Sub

    ''' <summary>
    ''' Only L0 among L0–L5 also calls EingabeSyncron. Each of these handlers saves its text under
    ''' its own name and refreshes the SonstigesBild preview.
    ''' </summary>
    Private Sub L0_TextChanged(sender As Object, e As EventArgs) Handles L0.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L0", L0.Text)
        EingabeSyncron()
        SonstigesBild.Refresh()

    End Sub

    Private Sub L1_TextChanged(sender As Object, e As EventArgs) Handles L1.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L1", L1.Text)
        SonstigesBild.Refresh()

    End Sub

    Private Sub L2_TextChanged(sender As Object, e As EventArgs) Handles L2.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L2", L2.Text)
        SonstigesBild.Refresh()

    End Sub

    Private Sub L3_TextChanged(sender As Object, e As EventArgs) Handles L3.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L3", L3.Text)
        SonstigesBild.Refresh()

    End Sub

    Private Sub L4_TextChanged(sender As Object, e As EventArgs) Handles L4.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L4", L4.Text)
        SonstigesBild.Refresh()

    End Sub

    Private Sub L5_TextChanged(sender As Object, e As EventArgs) Handles L5.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L5", L5.Text)
        SonstigesBild.Refresh()

    End Sub

    ''' <summary>
    ''' The clicked item's Tag is saved under the key that Wahl_A1_Zeichnen reads for the upper
    ''' contour. The button takes the item's image and text, so it shows the current choice.
    ''' </summary>
    Private Sub WahlCo_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles WahlCo.DropDownItemClicked

        WahlCo.Image = e.ClickedItem.Image
        Reg.Schreiben(Key, "WahlCo", e.ClickedItem.Tag)
        WahlCo.ToolTipText = e.ClickedItem.Text

    End Sub

    ''' <summary>
    ''' Saves the upper line pattern read as WiePrüfung for the upper symbol.
    ''' </summary>
    Private Sub WahlCu_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles WahlCu.DropDownItemClicked

        WahlCu.Image = e.ClickedItem.Image
        Reg.Schreiben(Key, "WahlCu", e.ClickedItem.Tag)
        WahlCu.ToolTipText = e.ClickedItem.Text

    End Sub

    ''' <summary>
    ''' Saves the lower contour choice read as WahlDo.
    ''' </summary>
    Private Sub WahlDo_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles WahlDo.DropDownItemClicked

        WahlDo.Image = e.ClickedItem.Image
        Reg.Schreiben(Key, "WahlDo", e.ClickedItem.Tag)
        WahlDo.ToolTipText = e.ClickedItem.Text

    End Sub

    ''' <summary>
    ''' Saves the lower line pattern read as WiePrüfung for the lower symbol.
    ''' </summary>
    Private Sub WahlDu_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles WahlDu.DropDownItemClicked

        WahlDu.Image = e.ClickedItem.Image
        Reg.Schreiben(Key, "WahlDu", e.ClickedItem.Tag)
        WahlDu.ToolTipText = e.ClickedItem.Text

    End Sub

    ''' <summary>
    ''' Reg.Vorgabe supplies default values for these keys before they are read. aktuall is switched
    ''' off while L6 and L7 are filled and set, so their TextChanged handlers do not write the
    ''' values straight back. Afterwards the earlier value is restored rather than forced to True.
    ''' </summary>
    Private Sub PunktUndLinenSchweissZeichenLaden()

        Dim olda As Boolean = aktuall
        Reg.Vorgabe(Key, "L6", "3")
        Reg.Vorgabe(Key, "L7", "")

        Reg.Vorgabe(Key, "WahlDu", 0)

        Reg.Vorgabe(Key, "EIN_4", "DIN....")

        WahlE.Cursor = Cursors.Hand
        WahlEu0.Text = Sp.Schw(24)
        WahlEu1.Text = Sp.Schw(25)
        Eingabe_4.Text = Reg.Lesen(Key, "Ein_4")
        TT.SetToolTip(L6, Sp.Schw(26))
        TT.SetToolTip(L7, Sp.Schw(29))

        ' Only stored values 0 and 1 update the WahlEu button; any other value leaves its image
        ' and tooltip unchanged.
        Select Case Reg.Lesen(Key, "WahlEu")
            Case 0
                WahlEu.Image = WahlEu0.Image
                WahlEu.ToolTipText = WahlEu0.Text
            Case 1
                WahlEu.Image = WahlEu1.Image
                WahlEu.ToolTipText = WahlEu1.Text
        End Select

        aktuall = False

        ' A pipe-separated list of choices handed to ListeTextEinlesen for L6; L7 gets its own
        ' list below.
        Dim TextToTrenn As String = "|1|1,5|2|2,5|3|3,5|4|5|6|7|8|9|10|"
        ListeTextEinlesen(TextToTrenn, L6)
        L6.Text = Reg.Lesen(Key, "L6")

        TextToTrenn = "|5(10)|10(10)|15(10)|5(20)|10(20)|15(20)|5x10(10)|10x10(10)|15x10(10)|5x20(10)|10x20(20)|15x20(20)|"
        ListeTextEinlesen(TextToTrenn, L7)

        L7.Text = Reg.Lesen(Key, "L7")
        aktuall = olda

    End Sub

    ''' <summary>
    ''' Saves the text drawn beside the OP_5 fork in Wahl_A2_Zeichnen.
    ''' </summary>
    Private Sub Eingabe_4_TextChanged(sender As Object, e As EventArgs) Handles Eingabe_4.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "EIN_4", Eingabe_4.Text)

    End Sub

    ''' <summary>
    ''' Paints the W2 preview in pixels. Point takes integers, so AB becomes (33, 66) from 33.25 and
    ''' 66.5, EckD becomes (280, 66), and the fork tips become (295, 51) and (295, 81). Repainting
    ''' also shows or hides Eingabe_4 to match OP_5. Brushes.Black is a shared system brush and is
    ''' not disposed; only the pen is.
    ''' </summary>
    Private Sub Bild2_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles W2.Paint

        Dim SpitzeWeiß As Boolean = True
        Dim Pfeil As New Pen(Color.Black, 1)
        Dim Schatten As Brush = Brushes.Black
        Dim Breite As Single = 350
        Dim MittelH As Single = 133

        Dim EckAB As New Point(5, MittelH)

        Dim AB As New Point(MittelH / 4, MittelH / 2)

        Dim EckD As New Point(Breite - 70, AB.Y)
        Dim BC As New Point(EckD.X + 15, AB.Y - 15)
        Dim DC As New Point(BC.X, AB.Y + 15)

        Dim LinSpitzeEck1 As New Point(8, MittelH - 15.1)
        Dim LinSpitzeEck2 As New Point(15, MittelH - 11.7)
        Dim EckPunkte1() As PointF = {EckAB, LinSpitzeEck1, LinSpitzeEck2}

        Dim LinSpitzeKreis As New Point(AB.X, AB.Y - 50)
        Dim RadiusKreis As New Point(AB.X + 20, AB.Y - 40)
        Dim LinSpitzeKreis2 As New Point(AB.X, AB.Y - 30)

        e.Graphics.FillPolygon(Schatten, EckPunkte1)
        e.Graphics.DrawLine(Pfeil, EckAB, AB)
        e.Graphics.DrawLine(Pfeil, AB, EckD)
        e.Graphics.DrawEllipse(Pfeil, AB.X + 63, AB.Y - 15, 30, 30)
        Select Case True
            Case OP_5.Checked
                Eingabe_4.Visible = True
                e.Graphics.DrawLine(Pfeil, EckD, BC)
                e.Graphics.DrawLine(Pfeil, EckD, DC)
            Case Else
                Eingabe_4.Visible = False
        End Select
        Pfeil.Dispose()

    End Sub

#End Region

    ''' <summary>
    ''' Draws the shorter symbol: text L6, a circle mark on the line, text L7, and optionally the
    ''' OP_5 fork with Eingabe_4. Example: Pfeil_L = 2 and an L6 text width of 4 give abm1(1) = 6,
    ''' point 2 at 8 and point 3 at 13.5.
    ''' </summary>
    Private Sub Wahl_A2_Zeichnen(WieErstellen As Short)

        Dim IndexA, IndexB As Integer

        Dim xKoor1(9, 3), xRaupe1(11, 3), abm1(5), Pfeil_L, Pfeil_Linie, t_Höhe, AbmText1 As Double
        Dim xm1(2), ym1(2) As Double
        '
        Dim M, t_Außen_Innen, MassEin As Double
        Dim MStab As Double

        If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
            MStab = 1
        Else
            MStab = Fu.MassStab(mnuTMassStab)
        End If

        MassEin = Reg.Lesen(Key, "EIN_2")

        Dim Layer_SW_spez, Farbe_SW, ZText As String

        Layer_SW_spez = "ZENDERO_SCHW"
        Layer_SW_spez += "_" & DateTime.Now.Ticks.ToString() ' Soll immer Neu eingerichtet werden

        Farbe_SW = Layer.RegLesen(6, "").AKFarbe

        ZText = 3.5

        t_Höhe = 0.35

        Pfeil_L = Reg.Lesen(Key, "Ein_0")
        Pfeil_Linie = Reg.Lesen(Key, "Ein_1")

        IndexA = CAD.LetztesElementIndex()
        '///////Allround-Schweißzeichen///////////
        '         h        f
        ' ________V_________ 
        '         _  
        '\ 7a    /e\     
        ' \______/b/______________________ 
        'Zeichnung im Gegenuhrzeigersinn

        xKoor1(0, 0) = 0
        xKoor1(0, 1) = 0
        xKoor1(0, 2) = 0

        ' Pfeilspitze
        abm1(0) = Pfeil_L

        ' Point 1 carries the L6 text above the line; point 2 lies on the line where the circle
        ' mark begins.
        xKoor1(1, 0) = xKoor1(0, 0) + abm1(0)
        xKoor1(1, 1) = Pfeil_Linie
        xKoor1(1, 2) = xKoor1(0, 2)

        ' Text oberer Flansch links oben  
        '
        Dim OB1 As Object = CAD.AddText(xKoor1, 1, L6.Text, ZText, "L")
        If OB1 IsNot Nothing Then
            abm1(1) = CAD.TextLänge(OB1) + Pfeil_L
        Else
            abm1(1) = 0
        End If

        abm1(2) = t_Höhe * 10 + Pfeil_L

        xKoor1(2, 0) = xKoor1(1, 0) + abm1(1)
        xKoor1(2, 1) = 0
        xKoor1(2, 2) = xKoor1(0, 2)

        ' The L7 text starts after the mark, which takes a gap of 3.5 + Pfeil_L.
        xKoor1(3, 0) = xKoor1(2, 0) + abm1(2)
        xKoor1(3, 1) = Pfeil_Linie
        xKoor1(3, 2) = xKoor1(0, 2)

        ' 3   Text oberer Flansch links unten
        OB1 = CAD.AddText(xKoor1, 3, L7.Text, ZText, "L")
        If OB1 IsNot Nothing Then
            abm1(3) = CAD.TextLänge(OB1) + Pfeil_L
        Else
            abm1(3) = 0
        End If
        '
        xKoor1(4, 0) = xKoor1(3, 0) + abm1(3)
        xKoor1(4, 1) = xKoor1(0, 1)
        xKoor1(4, 2) = xKoor1(0, 2)

        xKoor1(5, 0) = xKoor1(4, 0) + t_Höhe * 10
        xKoor1(5, 1) = xKoor1(4, 1) + t_Höhe * 10
        xKoor1(5, 2) = xKoor1(4, 2)

        xKoor1(6, 0) = xKoor1(5, 0)
        xKoor1(6, 1) = xKoor1(4, 1) - t_Höhe * 10
        xKoor1(6, 2) = xKoor1(4, 2)

        xKoor1(7, 0) = xKoor1(5, 0)
        xKoor1(7, 1) = xKoor1(4, 1) - CDbl(ZText) / 2
        xKoor1(7, 2) = xKoor1(4, 2)

        '\ a         
        ' \ e    
        ' / \   
        '/  b\  
        'Sonderzeichen Ellypse
        xRaupe1(0, 0) = xKoor1(2, 0) + t_Höhe * 5
        xRaupe1(0, 1) = xKoor1(2, 1)
        xRaupe1(0, 2) = xKoor1(2, 2)
        xRaupe1(0, 3) = t_Höhe * 5

        xRaupe1(1, 0) = xKoor1(2, 0)
        xRaupe1(1, 1) = xKoor1(2, 1) + t_Höhe * 3
        xRaupe1(1, 2) = xKoor1(0, 2)
        '
        xRaupe1(2, 0) = xRaupe1(1, 0) + t_Höhe * 10
        xRaupe1(2, 1) = xRaupe1(1, 1)
        xRaupe1(2, 2) = xKoor1(0, 2)

        xRaupe1(3, 0) = xKoor1(2, 0)
        xRaupe1(3, 1) = xRaupe1(0, 1) - t_Höhe * 3
        xRaupe1(3, 2) = xKoor1(0, 2)

        xRaupe1(4, 0) = xRaupe1(2, 0)
        xRaupe1(4, 1) = xRaupe1(3, 1)
        xRaupe1(4, 2) = xKoor1(0, 2)

        ' 0 draws only the circle; 1 adds the two lines; any other value draws no mark.
        Select Case CShort(Reg.Lesen(Key, "WahlEu"))
            Case 0
                ' Kreis
                CAD.AddCircle(xRaupe1, 0)
            Case 1
                ' Ellypse
                CAD.AddCircle(xRaupe1, 0)
                CAD.AddLine(xRaupe1, 1, 2, 0, 0)
                CAD.AddLine(xRaupe1, 3, 4, 0, 0)
        End Select

        'Mittellinie mit Textvorberietung
        CAD.AddLine(xKoor1, 0, 4, 0, 0)

        If OP_5.Checked Then
            CAD.AddLine(xKoor1, 4, 5, 0, 0)
            CAD.AddLine(xKoor1, 4, 6, 0, 0)
            CAD.AddText(xKoor1, 7, Eingabe_4.Text, ZText, "L")
        End If

        Layer.NummerSeiteErstellenSetzen(7, "SY", True, True, True)

        ' Helper points 0.1 above the start and end of the line, as in Wahl_A1_Zeichnen.
        xKoor1(8, 0) = xKoor1(0, 0)
        xKoor1(8, 1) = xKoor1(0, 1) + 0.1

        xKoor1(9, 0) = xKoor1(4, 0)
        xKoor1(9, 1) = xKoor1(8, 1)

        'Hilfslinie oderer Flansch
        CAD.AddLine(xKoor1, 0, 8, 0, 0)
        'Bezugslinie unterer Flansch
        CAD.AddLine(xKoor1, 4, 9, 0, 0)


        '       Auflistung der Elemente ab/bis zum Ändern
        IndexB = CAD.LetztesElementIndex()
        ' Hands every entity drawn since IndexA to Layer.Tempholen, and then to the leader.
        Layer.Tempholen(Nothing, IndexA, IndexB)

        Layer.NummerSeiteErstellenSetzen(6, "SY", False, True, True)
        ' Leitlinie erstellen
        If WieErstellen = 1 Then
            CAD.addMLeader(0, 3.5, 0, MStab, False, -1, Nothing, IndexA, IndexB, TeileNr, TeileMaß, "", -1, 8, True, -1)
        Else
            CAD.addMLeader(0, 3.5, 0, MStab, False, -1, Nothing, IndexA, IndexB, TeileNr, TeileMaß, "", -1, 8, False, -1)
        End If

    End Sub

    ''' <summary>
    ''' Like L0, L6 also calls EingabeSyncron; L6 and L7 refresh the W2 preview instead of
    ''' SonstigesBild.
    ''' </summary>
    Private Sub L6_TextChanged(sender As Object, e As EventArgs) Handles L6.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L6", L6.Text)
        EingabeSyncron()
        W2.Refresh()

    End Sub

    Private Sub L7_TextChanged(sender As Object, e As EventArgs) Handles L7.TextChanged

        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "L7", L7.Text)
        W2.Refresh()

    End Sub


End Class

End Namespace
