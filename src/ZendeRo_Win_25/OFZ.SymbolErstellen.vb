' Draws a symbol into the active CAD drawing: a V-shaped outline built on 30° legs, optional
' labels, circles, marker lines and one of several small attachment figures. SymbolErstellen reads
' all its choices through Reg.Lesen under Key. It then fills two coordinate tables with every
' point any variant could need, scaled from a fixed text height of 3.5. After that it draws only
' the subset picked by TAB, by the W1 to W4 and GenWahl values, and by the "1" flags in the
' pipe-separated Wahl string. The CAD element index is read before and after drawing, and that
' range goes to Layer.Tempholen between two Layer.NummerSeiteErstellenSetzen calls.
Imports ZendeRo_Win_25.CAD_Ask

Imports ZendeRo_Win_25.Modul_Modus
Imports ZendeRo_Win_25.Cad_Ask_Office
Imports ZendeRo_Win_25.Zeichnung

Namespace ZendeRo_Win_25
Partial Friend Class OFZ
    Inherits System.Windows.Forms.Form

#Region "Symbol"
    ''' <summary>
    ''' Takes no arguments and returns only a Boolean, so callers learn nothing but success or
    ''' failure; every coordinate is rebuilt from the origin on each call, so identical registry
    ''' settings always produce identical geometry.
    ''' </summary>
    Private Function SymbolErstellen() As Boolean
        ' Four rows for two alternative two-point polylines (rows 0 to 1 and rows 2 to 3) that
        ' share the same endpoints and differ only in the sign of their fourth column.
        Dim Dim_Punkt(,) As Double
        ' 52 rows by 4 columns: columns 0 to 2 are x, y and z, and z is set to 0 throughout;
        ' column 3 is set only on the rows given to AddCircle (5 and 51) and on polyline vertices
        ' 20 to 22, 39, 41 and 46; rows are passed to the CAD calls by index, so renumbering a row
        ' means updating every call that names it.
        Dim Dim_Punkte(,) As Double
        ' Tab chooses the drawing branch 0 to 4; W1, W2 and W3 choose the label in Tabs 0, 1 and
        ' 2, W4 chooses the pattern in Tab 3, and Temp_i holds GenWahl for Tab 4 only.
        Dim Tab, W1, W2, W3, W4, Temp_i, Temp_j As Short
        ' Bracket the CAD element indexes created by this call: Z_1 is read before the first
        ' element and Z_2 after the last.
        Dim Z_1, Z_2 As Integer
        Dim Temp_strArr As Array
        ' Each field of Wahl is compared to "1"; indexes 0 to 7 choose the attachment figure, 9
        ' and 11 switch extra parts, and every path that reads index 11 needs at least twelve
        ' fields or the resulting exception makes the function return False.
        Dim strArr As Array
        ' Rz is a computed half-width of one zigzag tooth, not a text value; Y only parks row 10's
        ' y while a subscript is drawn lower.
        Dim Rz, Y, Y_Wert, Temp_Länge As Double
        ' Declared as Object and used late-bound (delete, TextLänge), so whatever CAD.AddText or
        ' AddMText returns is used without type checks.
        Dim Temp_Zeichnung As Object
        Dim Y_0 As String
        ' A_Pfeil_unten is the base unit: nearly every offset below is a multiple of it.
        Dim A_Pfeil_unten, Rauheit_Max As Double

        Try
            ' VB upper bounds are inclusive, so this gives rows 0 to 51 and columns 0 to 3; a new
            ' point row needs a larger bound here.
            ReDim Dim_Punkte(51, 3)
            ReDim Dim_Punkt(3, 3)

            ' Reg.Lesen returns an object that is converted implicitly to Short; a non-numeric
            ' value throws and ends in the Catch.
            Tab = Reg.Lesen(Key, "TAB")
            ' Split on "|" keeps empty fields, so positions stay fixed even when a field is blank.
            strArr = Reg.Lesen(Key, "Wahl").ToString.Split("|"c)
            W1 = CInt(Reg.Lesen(Key, "W1"))
            W2 = CInt(Reg.Lesen(Key, "W2"))
            W3 = CInt(Reg.Lesen(Key, "W3"))
            W4 = CInt(Reg.Lesen(Key, "W4"))
            ' Only the Tab 4 branch reads this value.
            Temp_i = Reg.Lesen(Key, "GenWahl")

            Temp_Zeichnung = Nothing

            '#Region "Absatz Fase"
            Y_Wert = 3.5
            ' 3.5 / 10 = 0.35; because the points below are scaled from this, changing Y_Wert
            ' rescales the whole symbol and its text together.
            A_Pfeil_unten = Y_Wert / 10

            ' The origin of the symbol: a new Double array is all zeros, and every point below is
            ' an offset from these three values.
            Dim Punkt(2) As Double
            Punkt(0) = 0
            Punkt(2) = 0
            Punkt(2) = 0

            ' tan(30°) · 0.35 · 14 ≈ 0.5774 · 4.9 ≈ 2.829, which is the horizontal run of a 30°
            ' leg at height 4.9, so both legs of the V lean 30° from vertical.
            Rauheit_Max = Math.Tan(1 / 180 * Math.PI * 30) * A_Pfeil_unten * 14

            ' Rows 0 and 1 are (2.829, 4.9) and (−2.829, 4.9); a polyline that starts at row 0
            ' therefore begins with a horizontal bar across the V, while one that starts at row 1
            ' begins on the left leg.
            Dim_Punkte(0, 0) = Punkt(0) + Rauheit_Max : Dim_Punkte(0, 1) = Punkt(1) + A_Pfeil_unten * 14 : Dim_Punkte(0, 2) = 0
            Dim_Punkte(1, 0) = Punkt(0) - Rauheit_Max : Dim_Punkte(1, 1) = Punkt(1) + A_Pfeil_unten * 14 : Dim_Punkte(1, 2) = 0
            ' Row 2 is the tip of the V at the origin.
            Dim_Punkte(2, 0) = Punkt(0) : Dim_Punkte(2, 1) = Punkt(1) : Dim_Punkte(2, 2) = 0

            ' Row 3 is (5.658, 9.8): the right leg runs twice as far on the same slope, so rows 1,
            ' 2 and 3 make a short left leg and a long right leg.
            Dim_Punkte(3, 0) = Punkt(0) + Rauheit_Max + Rauheit_Max : Dim_Punkte(3, 1) = Punkt(1) + A_Pfeil_unten * 28 : Dim_Punkte(3, 2) = 0
            ' Row 4 is (8.458, 9.8), a horizontal tail 2.8 to the right of row 3; the label code
            ' adds the label's width to this x so the tail reaches past the label.
            Dim_Punkte(4, 0) = Dim_Punkte(3, 0) + A_Pfeil_unten * 8 : Dim_Punkte(4, 1) = Dim_Punkte(3, 1) : Dim_Punkte(4, 2) = 0

            ' Row 5 is (0, ≈3.266) with column 3 ≈1.636, and it is used only by AddCircle (Tab 2
            ' and GenWahl 2).
            Dim_Punkte(5, 0) = Punkt(0) : Dim_Punkte(5, 1) = Punkt(1) + A_Pfeil_unten * 9.33006116 : Dim_Punkte(5, 2) = 0 : Dim_Punkte(5, 3) = A_Pfeil_unten * 4.67475983

            ' Rows 6 and 7 anchor right-aligned texts in Tab 4: (2.829, 5.6) and (2.829, 9.8), the
            ' latter level with the tail.
            Dim_Punkte(6, 0) = Dim_Punkte(0, 0) : Dim_Punkte(6, 1) = Dim_Punkte(0, 1) + (A_Pfeil_unten * 2) : Dim_Punkte(6, 2) = 0
            Dim_Punkte(7, 0) = Dim_Punkte(0, 0) : Dim_Punkte(7, 1) = Dim_Punkte(0, 1) + 3.5 + (A_Pfeil_unten * 4) : Dim_Punkte(7, 2) = 0

            ' Row 8 is (−4.2, 1.05) left of the tip, row 9 is (8.458, 11.55) above the tail's end,
            ' and row 10 is (8.458, 9.1) just below it, where labels start.
            Dim_Punkte(8, 0) = Dim_Punkte(2, 0) - (A_Pfeil_unten * 12) : Dim_Punkte(8, 1) = Dim_Punkte(2, 1) + (A_Pfeil_unten * 3) : Dim_Punkte(8, 2) = 0
            Dim_Punkte(9, 0) = Dim_Punkte(3, 0) + (A_Pfeil_unten * 8) : Dim_Punkte(9, 1) = Dim_Punkte(3, 1) + (A_Pfeil_unten * 5) : Dim_Punkte(9, 2) = 0
            Dim_Punkte(10, 0) = Dim_Punkte(3, 0) + (A_Pfeil_unten * 8) : Dim_Punkte(10, 1) = Dim_Punkte(3, 1) - (A_Pfeil_unten * 2) : Dim_Punkte(10, 2) = 0

            ' Rows 0 and 2 are the tip and rows 1 and 3 are (0, 9.8) straight above it; W4 cases 6
            ' and 7 draw one pair each, with −0.4 or 0.4 in the fourth column.
            Dim_Punkt(0, 0) = Punkt(0) : Dim_Punkt(0, 1) = Punkt(1) : Dim_Punkt(0, 2) = 0
            Dim_Punkt(1, 0) = Punkt(0) : Dim_Punkt(1, 1) = Punkt(1) + A_Pfeil_unten * 28 : Dim_Punkt(1, 2) = 0 : Dim_Punkt(1, 3) = -0.4
            Dim_Punkt(2, 0) = Punkt(0) : Dim_Punkt(2, 1) = Punkt(1) : Dim_Punkt(2, 2) = 0
            Dim_Punkt(3, 0) = Punkt(0) : Dim_Punkt(3, 1) = Punkt(1) + A_Pfeil_unten * 28 : Dim_Punkt(3, 2) = 0 : Dim_Punkt(3, 3) = 0.4
            'Absichtsaufgabe

            Rz = Math.Tan(1 / 180 * Math.PI * 30) * A_Pfeil_unten * 10

            ' Rz (computed just above) is tan(30°) · 3.5 ≈ 2.021; rows 11 to 19 alternate between
            ' y 3.5 and y 0 to form a zigzag that starts at (−2.021, 3.5).
            Dim_Punkte(11, 0) = Punkt(0) - Rz : Dim_Punkte(11, 1) = Punkt(1) + A_Pfeil_unten * 10 : Dim_Punkte(11, 2) = 0
            Dim_Punkte(12, 0) = Punkt(0) : Dim_Punkte(12, 1) = Punkt(1) : Dim_Punkte(12, 2) = 0
            ' Each row copies the row two places back and adds 2·Rz ≈ 4.041, so the top points
            ' land at −2.021, 2.021, 6.062, 10.103, 14.145 and the bottom points at 0, 4.041,
            ' 8.083, 12.124.
            Dim_Punkte(13, 0) = Dim_Punkte(11, 0) + Rz * 2 : Dim_Punkte(13, 1) = Dim_Punkte(11, 1) : Dim_Punkte(13, 2) = 0
            Dim_Punkte(14, 0) = Dim_Punkte(12, 0) + Rz * 2 : Dim_Punkte(14, 1) = Dim_Punkte(12, 1) : Dim_Punkte(13, 2) = 0
            Dim_Punkte(15, 0) = Dim_Punkte(13, 0) + Rz * 2 : Dim_Punkte(15, 1) = Dim_Punkte(13, 1) : Dim_Punkte(15, 2) = 0
            Dim_Punkte(16, 0) = Dim_Punkte(14, 0) + Rz * 2 : Dim_Punkte(16, 1) = Dim_Punkte(14, 1) : Dim_Punkte(16, 2) = 0
            Dim_Punkte(17, 0) = Dim_Punkte(15, 0) + Rz * 2 : Dim_Punkte(17, 1) = Dim_Punkte(15, 1) : Dim_Punkte(17, 2) = 0
            Dim_Punkte(18, 0) = Dim_Punkte(16, 0) + Rz * 2 : Dim_Punkte(18, 1) = Dim_Punkte(16, 1) : Dim_Punkte(18, 2) = 0
            Dim_Punkte(19, 0) = Dim_Punkte(17, 0) + Rz * 2 : Dim_Punkte(19, 1) = Dim_Punkte(17, 1) : Dim_Punkte(19, 2) = 0
            'Unterer

            Dim_Punkte(20, 0) = Punkt(0) : Dim_Punkte(20, 1) = Punkt(1) : Dim_Punkte(20, 2) = 0 : Dim_Punkte(20, 3) = 0.768378
            ' Rows 20 to 22 lie on one straight slant, (0, 0), (5.894, 1.5785), (11.788, 3.1605),
            ' with the fourth column alternating in sign; W4 case 0 draws them.
            Dim_Punkte(21, 0) = Dim_Punkte(20, 0) + A_Pfeil_unten * 16.84 : Dim_Punkte(21, 1) = Dim_Punkte(20, 1) + A_Pfeil_unten * 4.51 : Dim_Punkte(21, 2) = 0 : Dim_Punkte(21, 3) = -0.768378
            Dim_Punkte(22, 0) = Dim_Punkte(20, 0) + A_Pfeil_unten * 33.68 : Dim_Punkte(22, 1) = Dim_Punkte(20, 1) + A_Pfeil_unten * 9.03 : Dim_Punkte(22, 2) = 0 : Dim_Punkte(22, 3) = 0.768378

            ' Row 23 is the base (4.2, 1.05) for rows 24 to 48: every one of those rows is an
            ' offset from it, so moving row 23 moves the whole attachment figure.
            Dim_Punkte(23, 0) = Punkt(0) + A_Pfeil_unten * 12 : Dim_Punkte(23, 1) = Punkt(1) + A_Pfeil_unten * 3 : Dim_Punkte(23, 2) = 0
            Dim_Punkte(24, 0) = Dim_Punkte(23, 0) : Dim_Punkte(24, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 3 : Dim_Punkte(24, 2) = 0
            Dim_Punkte(25, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 10 : Dim_Punkte(25, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 3 : Dim_Punkte(25, 2) = 0
            Dim_Punkte(26, 0) = Dim_Punkte(23, 0) : Dim_Punkte(26, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 7 : Dim_Punkte(26, 2) = 0
            Dim_Punkte(27, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 10 : Dim_Punkte(27, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 7 : Dim_Punkte(27, 2) = 0
            Dim_Punkte(28, 0) = Dim_Punkte(23, 0) : Dim_Punkte(28, 1) = Dim_Punkte(23, 1) : Dim_Punkte(28, 2) = 0
            Dim_Punkte(29, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 10 : Dim_Punkte(29, 1) = Dim_Punkte(23, 1) : Dim_Punkte(29, 2) = 0
            Dim_Punkte(30, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 5 : Dim_Punkte(30, 1) = Dim_Punkte(23, 1) : Dim_Punkte(30, 2) = 0
            Dim_Punkte(31, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 5 : Dim_Punkte(31, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 8 : Dim_Punkte(31, 2) = 0
            Dim_Punkte(32, 0) = Dim_Punkte(23, 0) : Dim_Punkte(32, 1) = Dim_Punkte(23, 1) : Dim_Punkte(32, 2) = 0
            Dim_Punkte(33, 0) = Dim_Punkte(23, 0) : Dim_Punkte(33, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 10 : Dim_Punkte(33, 2) = 0
            Dim_Punkte(34, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 3 : Dim_Punkte(34, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 5 : Dim_Punkte(34, 2) = 0
            Dim_Punkte(35, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 6 : Dim_Punkte(35, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 10 : Dim_Punkte(35, 2) = 0
            Dim_Punkte(36, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 6 : Dim_Punkte(36, 1) = Dim_Punkte(23, 1) : Dim_Punkte(35, 2) = 0
            Dim_Punkte(37, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 5 : Dim_Punkte(37, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 10 : Dim_Punkte(37, 2) = 0
            Dim_Punkte(38, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 2.5 : Dim_Punkte(38, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 10 : Dim_Punkte(38, 2) = 0
            Dim_Punkte(39, 0) = Dim_Punkte(23, 0) : Dim_Punkte(39, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 7.5 : Dim_Punkte(39, 2) = 0 : Dim_Punkte(39, 3) = 0.5
            Dim_Punkte(40, 0) = Dim_Punkte(23, 0) : Dim_Punkte(40, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 2.5 : Dim_Punkte(40, 2) = 0
            Dim_Punkte(41, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 2.5 : Dim_Punkte(41, 1) = Dim_Punkte(23, 1) : Dim_Punkte(41, 2) = 0 : Dim_Punkte(41, 3) = 0.5
            Dim_Punkte(42, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 5 : Dim_Punkte(42, 1) = Dim_Punkte(23, 1) : Dim_Punkte(42, 2) = 0
            Dim_Punkte(43, 0) = Dim_Punkte(23, 0) : Dim_Punkte(43, 1) = Dim_Punkte(23, 1) : Dim_Punkte(43, 2) = 0
            Dim_Punkte(44, 0) = Dim_Punkte(23, 0) : Dim_Punkte(44, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 10 : Dim_Punkte(44, 2) = 0
            Dim_Punkte(45, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 2.5 : Dim_Punkte(45, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 10 : Dim_Punkte(45, 2) = 0
            Dim_Punkte(46, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 2.5 : Dim_Punkte(46, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 5 : Dim_Punkte(46, 2) = 0 : Dim_Punkte(46, 3) = -1
            Dim_Punkte(47, 0) = Dim_Punkte(23, 0) : Dim_Punkte(47, 1) = Dim_Punkte(23, 1) + A_Pfeil_unten * 5 : Dim_Punkte(47, 2) = 0
            Dim_Punkte(48, 0) = Dim_Punkte(23, 0) + A_Pfeil_unten * 5 : Dim_Punkte(48, 1) = Dim_Punkte(23, 1) : Dim_Punkte(48, 2) = 0
            'Absichlinien
            Dim_Punkte(49, 0) = Punkt(0) : Dim_Punkte(49, 1) = Punkt(1) : Dim_Punkte(49, 2) = 0
            ' Rows 49 and 50 both start at the tip; each branch moves their x apart just before
            ' AddLine, and because the table is rebuilt on every call, those shifts never
            ' accumulate.
            Dim_Punkte(50, 0) = Punkt(0) : Dim_Punkte(50, 1) = Punkt(1) : Dim_Punkte(50, 2) = 0
            'Punkt von innen
            Dim_Punkte(51, 0) = Dim_Punkte(3, 0) : Dim_Punkte(51, 1) = Dim_Punkte(3, 1) : Dim_Punkte(51, 2) = 0 : Dim_Punkte(51, 3) = A_Pfeil_unten * 4

            ' Called with True before anything is drawn; the matching call at the end differs only
            ' in its third argument.
            Layer.NummerSeiteErstellenSetzen(6, "SY", True, True, True)

            ' Taken before drawing, so the elements this call adds follow this index.
            Z_1 = CAD.LetztesElementIndex
            '#End Region

            '#Region "Werkstüchs Haltungs auswahl"
            Y_0 = Y_Wert.ToString.Replace(",", ".")

            ' Y_0, built just above, swaps a decimal comma for a point, because a comma-decimal
            ' culture turns 3.5 into "3,5" and the height inside the MText format string needs the
            ' point form.
            Select Case Tab
                ' Tab 0: a V drawn from row 1, so without the bar at row 0, plus an optional
                ' label.
                Case 0
                    'verschiedenen Möglichkeiten der Werkstückhaltung gewählt
                    Select Case W1
                        ' No label: flag 9 decides whether the tail to row 4 is drawn (rows 1 to
                        ' 4) or the outline stops at the corner (rows 1 to 3).
                        Case 0
                            If strArr(9) = "1" Then
                                Call CAD.AddLwPolyline(Dim_Punkte, 1, 4, False)
                            Else
                                Call CAD.AddLwPolyline(Dim_Punkte, 1, 3, False)
                            End If

                        Case 1
                            ' Label placed at row 10, below the tail, with height Y_0; only the
                            ' number after the stacked part differs between cases 1 and 11.
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;160}", 0, -1, -1, "LO")
                            ' Widens the tail by the label's width, for example 8.458 + 6 = 14.458
                            ' for a label 6 wide; the outline must be drawn after this step, which
                            ' is why the polyline for W1 <> 0 comes after the Select.
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 2
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;100}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 3
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;63}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 4
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;40}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 5
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;25}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 6
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;16}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 7
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;10}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 8
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;6,3}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 9
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;4}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 10
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;1}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 11
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;0,4}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                    End Select

                    ' Runs for every W1 value except 0, which draws its own outline above. Values
                    ' outside 0 to 11 add no label and leave row 4 at 8.458.
                    If W1 <> 0 Then Call CAD.AddLwPolyline(Dim_Punkte, 1, 4, False)

                ' Tab 1 is the same as Tab 0, but every outline starts at row 0, so the horizontal
                ' bar across the V is included.
                Case 1
                    'verschiedenen Möglichkeiten der Werkstückhaltung gewählt
                    Select Case W2
                        Case 0
                            If strArr(9) = "1" Then
                                Call CAD.AddLwPolyline(Dim_Punkte, 0, 4, False)
                            Else
                                Call CAD.AddLwPolyline(Dim_Punkte, 0, 3, False)
                            End If

                        Case 1
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;160}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 2
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;100}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 3
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;63}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 4
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;40}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 5
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;25}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 6
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;16}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 7
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;10}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 8
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;6,3}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 9
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;4}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 10
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;1}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 11
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;0,4}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                    End Select

                    ' Runs for every W2 value except 0, which has already drawn its outline;
                    ' values outside 0 to 11 get the outline with no label.
                    If W2 <> 0 Then Call CAD.AddLwPolyline(Dim_Punkte, 0, 4, False)

                Case 2
                    ' Tab 2 draws the row 5 circle first and then behaves like Tab 0, picking its
                    ' label with W3.
                    Call CAD.AddCircle(Dim_Punkte, 5)

                    Select Case W3
                        Case 0
                            If strArr(9) = "1" Then
                                Call CAD.AddLwPolyline(Dim_Punkte, 1, 4, False)
                            Else
                                Call CAD.AddLwPolyline(Dim_Punkte, 1, 3, False)
                            End If

                        Case 1
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;160}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 2
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;100}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 3
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;63}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 4
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;40}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 5
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;25}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 6
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;16}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 7
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;10}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 8
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;6,3}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 9
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;4}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 10
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;1}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                        Case 11
                            Temp_Zeichnung = CAD.AddMText(Dim_Punkte, 10, "{\A1;\H" & Y_0 & ";R\S^z;0,4}", 0, -1, -1, "LO")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                    End Select

                    ' Same rule as Tab 0: W3 = 0 has already drawn its outline, so this covers the
                    ' labelled cases and any out-of-range value.
                    If W3 <> 0 Then Call CAD.AddLwPolyline(Dim_Punkte, 1, 4, False)

                ' Tab 3 draws no V; W4 picks a line pattern, and since the shared flag section
                ' after this Select does not run for Tab 3, each case draws its own flag-11 line.
                Case 3
                    Select Case W4
                        Case 0
                            ' The straight slant through rows 20 to 22.
                            Call CAD.AddLwPolyline(Dim_Punkte, 20, 22, False)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                ' The line spans from −2.021 to 11.788 + 2.021 = 13.809 at y 0,
                                ' which is one Rz beyond each end of the slant.
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + (A_Pfeil_unten * 33.68) + Rz
                                Call CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        Case 1
                            ' Rows 11 to 13 form one tooth: (−2.021, 3.5), (0, 0), (2.021, 3.5).
                            Call CAD.AddLwPolyline(Dim_Punkte, 11, 13, True)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                ' The end x equals the last top point of the zigzag; cases 2 to 4
                                ' use multipliers 3, 5 and 7 (2n − 1 for n teeth), for example 3 ·
                                ' 2.021 = 6.062, matching row 15.
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + Rz
                                Call CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        Case 2
                            ' Two teeth, rows 11 to 15.
                            Call CAD.AddLwPolyline(Dim_Punkte, 11, 15, True)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + (Rz * 3)
                                Call CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        Case 3
                            ' Three teeth, rows 11 to 17; the line ends at 5·Rz ≈ 10.103, the x of
                            ' row 17.
                            Call CAD.AddLwPolyline(Dim_Punkte, 11, 17, True)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + (Rz * 5)
                                Call CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        Case 4
                            ' Four teeth, rows 11 to 19; the line ends at 7·Rz ≈ 14.145, the x of
                            ' row 19.
                            Call CAD.AddLwPolyline(Dim_Punkte, 11, 19, True)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + (Rz * 7)
                                Call CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        ' Draws nothing at all, not even the flag-11 line.
                        Case 5

                        Case 6
                            ' A single segment from the tip straight up to (0, 9.8); case 7 draws
                            ' the same segment from Dim_Punkt rows 2 to 3, which carry the
                            ' opposite sign in the fourth column.
                            Call CAD.AddLwPolyline(Dim_Punkt, 0, 1, False)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + Rz
                                Temp_Zeichnung = CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        Case 7
                            Call CAD.AddLwPolyline(Dim_Punkt, 2, 3, False)

                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + Rz
                                Temp_Zeichnung = CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                        Case 8
                            ' Case 8 draws only the optional line and a text, with no outline.
                            If strArr(11) = "1" Then
                                Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                                Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + Rz
                                Temp_Zeichnung = CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                            End If

                            Dim_Punkte(8, 0) = Dim_Punkte(8, 0) / 2
                            ' The "=" sits at row 2, the origin, at twice the normal height (7.0)
                            ' with alignment "M".
                            Temp_Zeichnung = CAD.AddText(Dim_Punkte, 2, "=", Y_Wert * 2, "M")
                            Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + CAD.TextLänge(Temp_Zeichnung)

                    End Select

                ' Tab 4 builds the symbol from free texts stored in the registry, then draws the
                ' outline chosen by GenWahl.
                Case 4
                    ' Moves the first free-text line from 9.1 down to 5.6, one text height below
                    ' the usual label position.
                    Dim_Punkte(10, 1) = Dim_Punkte(10, 1) - Y_Wert

                    ' Each GenEinAK_n value is used directly as the condition; the texts at rows
                    ' 7, 6 and 8 are right-aligned and are not measured, so they never widen the
                    ' tail.
                    If Reg.Lesen(Key, "GenEinAK_0") Then Call CAD.AddText(Dim_Punkte, 7, Reg.Lesen(Key, "GenEin_0"), Y_Wert, "R")
                    If Reg.Lesen(Key, "GenEinAK_1") Then Temp_Zeichnung = CAD.AddText(Dim_Punkte, 6, Reg.Lesen(Key, "GenEin_1"), Y_Wert, "R")
                    If Reg.Lesen(Key, "GenEinAK_2") Then Temp_Zeichnung = CAD.AddText(Dim_Punkte, 8, Reg.Lesen(Key, "GenEin_2"), Y_Wert, "R")
                    If Reg.Lesen(Key, "GenEinAK_3") Then
                        ' The row 9 text sits above the tail's end, left-aligned, and its width
                        ' competes for Temp_Länge.
                        Temp_Zeichnung = CAD.AddText(Dim_Punkte, 9, Reg.Lesen(Key, "GenEin_3"), Y_Wert, "L")
                        If Temp_Zeichnung IsNot Nothing Then Temp_Länge = Math.Max(Temp_Länge, CAD.TextLänge(Temp_Zeichnung))
                    End If

                    If Reg.Lesen(Key, "GenEinAK_4") Then
                        ' Splits on line feed only, so a carriage return before each feed stays at
                        ' the end of its line.
                        Temp_strArr = Reg.Lesen(Key, "GenEin_4").ToString.Split(vbLf)
                        For Temp_j = 0 To Temp_strArr.Length - 1
                            ' Every line is first drawn as plain text, and its width is taken from
                            ' this full-text version before any rebuild below.
                            Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, Temp_strArr(Temp_j).ToString, Y_Wert, "L")
                            If Temp_Zeichnung IsNot Nothing Then Temp_Länge = Math.Max(Temp_Länge, CAD.TextLänge(Temp_Zeichnung))

                            ' Select Case True runs the first case whose test is True; "Rmax"
                            ' cannot match the two-letter cases because its second letter is "m",
                            ' and lines with no listed prefix stay as drawn.
                            Select Case True

                                Case Temp_strArr(Temp_j).ToString.StartsWith("Rz")
                                    ' The plain text is removed and rebuilt in three pieces: "R",
                                    ' a lowered suffix and the rest of the line.
                                    Temp_Zeichnung.delete()
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "R", Y_Wert, "L")
                                    ' Moves right by the width of "R" plus a 0.35 gap.
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung) + (Y_Wert / 10)
                                    Y = Dim_Punkte(10, 1)
                                    ' Lowers by (3.5 / 3) · 1.2 = 1.4 for the suffix, which is
                                    ' drawn at the same height as the main text.
                                    Dim_Punkte(10, 1) = Dim_Punkte(10, 1) - ((Y_Wert / 3) * 1.2)
                                    'Add ein: => Rz
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "z", Y_Wert, "L")
                                    ' Restores the baseline so the rest of the line lines up with
                                    ' "R".
                                    Dim_Punkte(10, 1) = Y
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung)
                                    ' Substring(2) drops the two-letter prefix, so "Rz6,3" leaves
                                    ' "6,3".
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, Temp_strArr(Temp_j).ToString.Substring(2), Y_Wert, "L")

                                Case Temp_strArr(Temp_j).ToString.StartsWith("Rt")
                                    Temp_Zeichnung.delete()
                                    ' Same three-piece rebuild as the Rz case, with "t" as the
                                    ' lowered suffix.
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "R", Y_Wert, "L")
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung) + (Y_Wert / 10)
                                    Y = Dim_Punkte(10, 1)
                                    Dim_Punkte(10, 1) = Dim_Punkte(10, 1) - ((Y_Wert / 3) * 1.2)
                                    'Add ein: => Rt
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "t", Y_Wert, "L")
                                    Dim_Punkte(10, 1) = Y
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung)
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, Temp_strArr(Temp_j).ToString.Substring(2), Y_Wert, "L")

                                Case Temp_strArr(Temp_j).ToString.StartsWith("Ra")
                                    Temp_Zeichnung.delete()
                                    ' Same three-piece rebuild as the Rz case, with "a" as the
                                    ' lowered suffix.
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "R", Y_Wert, "L")
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung) + (Y_Wert / 10)
                                    Y = Dim_Punkte(10, 1)
                                    Dim_Punkte(10, 1) = Dim_Punkte(10, 1) - ((Y_Wert / 3) * 1.2)
                                    'Add ein: => Ra
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "a", Y_Wert, "L")
                                    Dim_Punkte(10, 1) = Y
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung)
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, Temp_strArr(Temp_j).ToString.Substring(2), Y_Wert, "L")

                                Case Temp_strArr(Temp_j).ToString.StartsWith("Rmax")
                                    Temp_Zeichnung.delete()
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "R", Y_Wert, "L")
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung) + (Y_Wert / 10)
                                    Y = Dim_Punkte(10, 1)
                                    Dim_Punkte(10, 1) = Dim_Punkte(10, 1) - ((Y_Wert / 3) * 1.2)
                                    'Add ein: => RMax
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, "max", Y_Wert, "L")
                                    Dim_Punkte(10, 1) = Y
                                    Dim_Punkte(10, 0) = Dim_Punkte(10, 0) + CAD.TextLänge(Temp_Zeichnung)
                                    ' Substring(4) because this prefix is four characters long.
                                    Temp_Zeichnung = CAD.AddText(Dim_Punkte, 10, Temp_strArr(Temp_j).ToString.Substring(4), Y_Wert, "L")
                            End Select

                            ' Each line steps down one height plus one unit: 3.5 + 0.35 = 3.85.
                            ' Row 10's x is reset to its start, so every line stays left-aligned.
                            Dim_Punkte(10, 1) = Dim_Punkte(10, 1) - Y_Wert - A_Pfeil_unten
                            Dim_Punkte(10, 0) = Dim_Punkte(3, 0) + (A_Pfeil_unten * 8)

                        Next Temp_j
                    End If

                    ' Temp_Länge starts at 0 and holds the widest measured text, so with no row 9
                    ' text and no lines the tail stays at 8.458.
                    Dim_Punkte(4, 0) = Dim_Punkte(4, 0) + Temp_Länge

                    ' GenWahl 0, 1 and 2 match the outlines of Tabs 0, 1 and 2; any other value
                    ' draws no outline.
                    Select Case Temp_i

                        Case 0
                            Call CAD.AddLwPolyline(Dim_Punkte, 1, 4, False)
                        Case 1
                            Call CAD.AddLwPolyline(Dim_Punkte, 0, 4, False)
                        Case 2
                            Call CAD.AddLwPolyline(Dim_Punkte, 1, 4, False)
                            ' The circle is added after the outline, matching the element order of
                            ' Tab 2 only in content, not in order.
                            Call CAD.AddCircle(Dim_Punkte, 5)
                    End Select

            End Select
            '#End Region

            '#Region "Haltung Anzeige"

            If (Tab >= 0 AndAlso Tab <= 2) OrElse Tab = 4 Then
                'Spannschlösser
                If strArr(0) = "1" Then
                ElseIf strArr(1) = "1" Then
                    'The Reversible Single Action Chuck
                    Call CAD.AddLine(Dim_Punkte, 24, 25, 0, 0)
                    Call CAD.AddLine(Dim_Punkte, 26, 27, 0, 0)

                ElseIf strArr(2) = "1" Then
                    'Kassetten-spannung
                    Call CAD.AddLine(Dim_Punkte, 28, 29, 0, 0)
                    ' From (4.2, 1.05) to (7.7, 1.05) along the base, then a vertical line at x
                    ' 5.95 from y 1.05 to 3.85.
                    Call CAD.AddLine(Dim_Punkte, 30, 31, 0, 0)

                ElseIf strArr(3) = "1" Then
                    'Spannbacken, einfach anfertigen
                    Call CAD.AddLine(Dim_Punkte, 32, 35, 0, 0)
                    ' Two crossing diagonals: from (4.2, 1.05) to (6.3, 4.55) and from (4.2, 4.55)
                    ' to (6.3, 1.05).
                    Call CAD.AddLine(Dim_Punkte, 33, 36, 0, 0)

                ElseIf strArr(4) = "1" Then
                    'Bis 100
                    Call CAD.AddLwPolyline(Dim_Punkte, 32, 36, False)

                ElseIf strArr(5) = "1" Then
                    'Bis 160er
                    Call CAD.AddLwPolyline(Dim_Punkte, 37, 42, False)

                ElseIf strArr(6) = "1" Then
                    'Bis 200 großer dorn
                    Call CAD.AddLwPolyline(Dim_Punkte, 43, 47, False)
                    ' An extra line from (5.075, 2.8) down to (5.95, 1.05); index 7 draws the same
                    ' polyline without it.
                    Call CAD.AddLine(Dim_Punkte, 46, 48, 0, 0)

                ElseIf strArr(7) = "1" Then
                    'Mantel innen Dorn
                    Call CAD.AddLwPolyline(Dim_Punkte, 43, 47, False)
                End If
                '#End Region

                '#Region "Absichlinien einfügen"

                If strArr(11) = "1" Then
                    ' For Tabs 0 to 2 and 4, the line runs from −2.021 to 2.021 at y 0 through the
                    ' tip, the same span as W4 case 1.
                    Dim_Punkte(49, 0) = Dim_Punkte(49, 0) - Rz
                    Dim_Punkte(50, 0) = Dim_Punkte(50, 0) + Rz
                    Call CAD.AddLine(Dim_Punkte, 49, 50, 0, 0)
                End If

                '#End Region

                '#Region "Punkt von innen"

                If strArr(9) = "1" Then
                    ' Row 51 copies row 3, the corner (5.658, 9.8), with a fourth column of 0.35 ·
                    ' 4 = 1.4; the same flag 9 makes the no-label outlines run on to row 4.
                    Call CAD.AddCircle(Dim_Punkte, 51)
                End If
                '#End Region
            End If
            ' Taken after all drawing; if nothing was drawn, Z_1 and Z_2 are equal.
            Z_2 = CAD.LetztesElementIndex

            ' Passes the index range of this call's elements, bounded by Z_1 and Z_2.
            Layer.Tempholen(Nothing, Z_1, Z_2)
            ' Mirrors the opening call with False as the third argument; it is reached only when
            ' no step above threw.
            Layer.NummerSeiteErstellenSetzen(6, "SY", False, True, True)

            ' Reached only when every registry read, array access and CAD call above succeeded.
            SymbolErstellen = True
        Catch ex As Exception
            ' Any exception ends here, for example a non-numeric registry value, a Wahl string too
            ' short, or a Nothing result used late-bound; elements already drawn are not removed,
            ' and the Tempholen and closing layer calls are skipped.
            SymbolErstellen = False
        End Try

    End Function
#End Region
End Class
End Namespace
