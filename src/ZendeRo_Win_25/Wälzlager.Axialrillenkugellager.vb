' Builds the geometry of a bearing made of two grooved ring profiles with balls between them, and
' sends it to the CAD helper to draw one of five views chosen by Ansicht. The part name and sizes
' come from one grid row and the base point from eP; all derived radii and offsets are computed
' once at the start. The local array Ku is shared by every step: rows 0 to 91 are filled first,
' then each view draws from ranges of rows. Some views overwrite the arc column of rows 7, 14, 29
' and 36 before drawing arcs, so the drawing order inside a case matters. The two checkboxes
' choose which optional edges and centre lines a view adds, and the function returns a part number
' and a size label for any view.
Namespace ZendeRo_Win_25
Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only its Checked state is read here: when ticked, views 1 to 4 add centre lines on layer 5
    ''' and view 5 adds the line between rows 90 and 91.
    ''' </summary>
    Public WithEvents mM As CheckBox
    ''' <summary>
    ''' Only its Checked state is read here: when unticked, view 1 adds the four groove arcs and
    ''' draws the outline on layer 1 instead of layer 3, and view 2 draws one circle per ball.
    ''' </summary>
    Public WithEvents vZ As CheckBox

#Region "Axialrillenkugellager"

    ''' <summary>
    ''' Expects DaSa to hold at least ten cells in a fixed order (the name, then nine numbers) and
    ''' eP to hold the base X, Y and Z. A Nothing value in cell 0 makes ToString throw. An Ansicht
    ''' outside 1 to 5 draws nothing but still returns the filled part record.
    ''' </summary>
    Private Function AxialrillenkugellagerZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short, ByVal eP As Array) As Definitionen.ProfDaten
        Dim Teil As Definitionen.ProfDaten
        Dim asa, maa, bee As Object
        Dim Maßtext, Teilename, Fenstername As String
        Dim Dx, Dy, Da, Db, Dd, Ds As Double
        Dim Ri As Double
        Dim Ha, Mb As Double
        Dim Ab, Au, Ai, Ao, Da1, Da2, Da3, Da4, D1, D2, D3, D4, Rm As Double
        ' Columns 0 to 2 are X, Y and Z. Column 3 holds either a value computed for the segment
        ' that ends at that row, or half a diameter on circle and sphere rows. Rows 1 to 44 form
        ' four closed profiles, 45 to 81 hold centre, dimension and helper points, 82 and 89 are
        ' scratch rows reused in loops, 83 to 87 form an extra ring profile, 88 is a direction and
        ' 90 and 91 are the mirror axis.
        Dim Ku(91, 3) As Double

        Teilename = DaSa(0).Value.ToString
        Dd = Fu.StringInDouble(DaSa(1).Value)
        Dx = Fu.StringInDouble(DaSa(2).Value)
        Dy = Fu.StringInDouble(DaSa(3).Value)
        ' Taking off 0.01 makes Da, the outer X of the first profile, 0.005 less than half the
        ' given value; the label below uses only Dd, Dx and Dy.
        Ds = Fu.StringInDouble(DaSa(4).Value) - 0.01
        Db = Fu.StringInDouble(DaSa(5).Value)
        Ri = Fu.StringInDouble(DaSa(6).Value)
        D3 = Fu.StringInDouble(DaSa(7).Value)
        D4 = Fu.StringInDouble(DaSa(8).Value)
        Rm = Fu.StringInDouble(DaSa(9).Value)

        ' All groove sizes scale with the height Dy. Example Dy = 12: Au = 4, Ab = 2, Ai = 2 + 0.6
        ' = 2.6, Ao = sqrt(2.6² − 2²) ≈ 1.66 and Ha = 2.
        Au = Dy / 3 ' Übergang
        Ab = Au / 2 ' Übergang Bahn
        Ai = Au / 2 + Dy / 20 ' Übergang innen
        ' The ball centres sit at −1.5·Au, which is Ab away from each groove face at −Au and
        ' −2·Au. Ao is therefore the half-width where a ball of radius Ai cuts a face. The root
        ' argument equals (Dy/20)(Dy/3 + Dy/20), which is positive for any non-zero Dy.
        Ao = Math.Sqrt(Ai ^ 2 - Ab ^ 2) ' Hilfsmaß unten
        Da1 = Ri / 2
        Da2 = Dd / 2
        Da = Ds / 2
        Da3 = Db / 2
        Da4 = Dx / 2
        D1 = D3 / 2
        D2 = D4 / 2
        Ha = Dy / 6
        ' Mb is the overhang by which the centre lines and the mirror axis reach past the part.
        ' CDbl throws InvalidCastException if the stored value is not numeric.
        Mb = CDbl(Reg.Lesen("O_" & "EI", "MlÜs"))
        Fenstername = "ASK|000104"
        ' Example: the name " W1 " with Dd = 20, Dx = 35 and Dy = 12 gives "W1 (20x35x12)". The
        ' numbers follow the current culture's ToString format.
        Maßtext = "" & Teilename.Trim & " (" & Dd.ToString & "x" & Dx.ToString & "x" & Dy.ToString & ")"

#Region "Punktetabelle erstellen"

        ' Row 0 is the base point and every other point is an offset from it. Rows 1 to 11 trace
        ' the first profile on the +X side between Y = Ku(0,1) and Ku(0,1) − Au: the top edge, the
        ' outer fillet, the groove face and the bore at Da2, then back to a copy of row 1.
        Ku(0, 0) = eP(0)    ' 1
        Ku(0, 1) = eP(1)    ' 2
        Ku(0, 2) = eP(2)    ' 3
        Ku(1, 0) = Ku(0, 0) + Da2 + Ri    ' 4
        Ku(1, 1) = Ku(0, 1)
        Ku(1, 2) = Ku(0, 2)
        Ku(2, 0) = Ku(0, 0) + Da - Ri    ' 5
        Ku(2, 1) = Ku(0, 1)
        Ku(2, 2) = Ku(0, 2)
        Ku(3, 0) = Ku(0, 0) + Da    ' 6
        Ku(3, 1) = Ku(0, 1) - Ri
        Ku(3, 2) = Ku(0, 2)
        ' The outer corner's value is stored on row 3. Its mirror on row 25 takes the opposite
        ' sign because the left-hand profile runs the mirrored way round.
        Ku(3, 3) = -CAD.RadiusInAusbuchtung(Ku, 2, 3, Ri)

        Ku(4, 0) = Ku(3, 0)    ' 7
        Ku(4, 1) = Ku(0, 1) - Au + Da1
        Ku(4, 2) = Ku(0, 2)
        Ku(5, 0) = Ku(0, 0) + Da - Da1    ' 8
        Ku(5, 1) = Ku(0, 1) - Au
        Ku(5, 2) = Ku(0, 2)
        ' Ku(4,0) − (Da − Da2)/2 equals the base X plus (Da + Da2)/2, which is the pitch radius
        ' also stored in Ku(77,3). Rows 6 and 7 sit Ao on either side of it. Example Da2 = 10 and
        ' Da = 17.495: the pitch radius is 13.7475 and the groove runs from about 12.09 to 15.41.
        Ku(6, 0) = Ku(4, 0) - (Da - Da2) / 2 + Ao    ' 9
        Ku(6, 1) = Ku(5, 1)
        Ku(6, 2) = Ku(0, 2)
        Ku(7, 0) = Ku(6, 0) - Ao - Ao    ' 10
        Ku(7, 1) = Ku(6, 1)
        Ku(7, 2) = Ku(0, 2)
        ' View 1 reads this value when it draws the arc from 6 to 7, and views 3 and 4 read it in
        ' polyline 1 to 11. Each of those reads happens before the views overwrite Ku(7,3).
        Ku(7, 3) = CAD.RadiusInAusbuchtung(Ku, 6, 7, Ai)

        Ku(8, 0) = Ku(0, 0) + Da2 + Da1    ' 11
        Ku(8, 1) = Ku(7, 1)
        Ku(8, 2) = Ku(0, 2)
        Ku(9, 0) = Ku(0, 0) + Da2    ' 12
        Ku(9, 1) = Ku(4, 1)
        Ku(9, 2) = Ku(0, 2)
        Ku(10, 0) = Ku(9, 0)    ' 13
        Ku(10, 1) = Ku(0, 1) - Ri
        Ku(10, 2) = Ku(0, 2)

        ' Row 11 repeats row 1 and carries the value of the outer corner, so the polyline closes
        ' through the bore fillet. Rows 22, 33 and 44 close their profiles the same way.
        Ku(11, 0) = Ku(1, 0)    ' 14
        Ku(11, 1) = Ku(1, 1)
        Ku(11, 2) = Ku(1, 2)
        Ku(11, 3) = Ku(3, 3)    ' Eckenausbuchtung

        ' Rows 12 to 22 trace the second profile, from the groove face at −2·Au down to the bottom
        ' at −Dy, between the inner X Da3 and the outer X Da4. Rows 13 and 14 reuse the X of rows
        ' 7 and 6, so the two grooves line up above each other.
        Ku(12, 0) = Ku(0, 0) + Da3 + Da1    ' 15
        Ku(12, 1) = Ku(0, 1) - Au * 2
        Ku(12, 2) = Ku(0, 2)
        Ku(13, 0) = Ku(7, 0)    ' 16
        Ku(13, 1) = Ku(12, 1)
        Ku(13, 2) = Ku(0, 2)
        Ku(14, 0) = Ku(6, 0)    ' 17
        Ku(14, 1) = Ku(13, 1)
        Ku(14, 2) = Ku(0, 2)
        Ku(14, 3) = CAD.RadiusInAusbuchtung(Ku, 13, 14, Ai)

        Ku(15, 0) = Ku(0, 0) + Da4 - Da1    ' 18
        Ku(15, 1) = Ku(14, 1)
        Ku(15, 2) = Ku(0, 2)
        Ku(16, 0) = Ku(0, 0) + Da4    ' 19
        Ku(16, 1) = Ku(14, 1) - Da1
        Ku(16, 2) = Ku(0, 2)
        Ku(17, 0) = Ku(16, 0)    ' 20
        Ku(17, 1) = Ku(0, 1) - Dy + Ri
        Ku(17, 2) = Ku(0, 2)
        Ku(18, 0) = Ku(17, 0) - Ri    ' 21
        Ku(18, 1) = Ku(0, 1) - Dy
        Ku(18, 2) = Ku(0, 2)
        Ku(18, 3) = -CAD.RadiusInAusbuchtung(Ku, 17, 18, Ri)

        Ku(19, 0) = Ku(0, 0) + Da3 + Ri    ' 22
        Ku(19, 1) = Ku(18, 1)
        Ku(19, 2) = Ku(0, 2)
        Ku(20, 0) = Ku(0, 0) + Da3    ' 23
        Ku(20, 1) = Ku(19, 1) + Ri
        Ku(20, 2) = Ku(0, 2)
        Ku(20, 3) = Ku(18, 3)

        Ku(21, 0) = Ku(20, 0)     ' 24
        Ku(21, 1) = Ku(12, 1) - Da1
        Ku(21, 2) = Ku(0, 2)
        Ku(22, 0) = Ku(12, 0)     ' 25
        Ku(22, 1) = Ku(12, 1)
        Ku(22, 2) = Ku(12, 2)

        ' Rows 23 to 44 mirror rows 1 to 22 about the vertical through the base point. Every X
        ' offset is negated, every Y is taken from the matching right-hand row, and each corner
        ' value takes the opposite sign.
        Ku(23, 0) = Ku(0, 0) - Da2 - Ri    ' 26
        Ku(23, 1) = Ku(0, 1)
        Ku(23, 2) = Ku(0, 2)
        Ku(24, 0) = Ku(0, 0) - Da + Ri    ' 27
        Ku(24, 1) = Ku(0, 1)
        Ku(24, 2) = Ku(0, 2)
        Ku(25, 0) = Ku(0, 0) - Da    ' 28
        Ku(25, 1) = Ku(3, 1)
        Ku(25, 2) = Ku(0, 2)
        Ku(25, 3) = CAD.RadiusInAusbuchtung(Ku, 24, 25, Ri)

        Ku(26, 0) = Ku(25, 0)    ' 29
        Ku(26, 1) = Ku(4, 1)
        Ku(26, 2) = Ku(0, 2)
        Ku(27, 0) = Ku(0, 0) - Da + Da1    ' 30
        Ku(27, 1) = Ku(5, 1)
        Ku(27, 2) = Ku(0, 2)
        Ku(28, 0) = Ku(26, 0) + (Da - Da2) / 2 - Ao    ' 31
        Ku(28, 1) = Ku(6, 1)
        Ku(28, 2) = Ku(0, 2)
        Ku(29, 0) = Ku(28, 0) + Ao + Ao    ' 32
        Ku(29, 1) = Ku(7, 1)
        Ku(29, 2) = Ku(0, 2)
        Ku(29, 3) = -CAD.RadiusInAusbuchtung(Ku, 28, 29, Ai)

        Ku(30, 0) = Ku(0, 0) - Da2 - Da1    ' 33
        Ku(30, 1) = Ku(8, 1)
        Ku(30, 2) = Ku(0, 2)
        Ku(31, 0) = Ku(0, 0) - Da2    ' 34
        Ku(31, 1) = Ku(9, 1)
        Ku(31, 2) = Ku(0, 2)
        Ku(32, 0) = Ku(31, 0)    ' 35
        Ku(32, 1) = Ku(10, 1)
        Ku(32, 2) = Ku(0, 2)

        Ku(33, 0) = Ku(23, 0)    ' 36
        Ku(33, 1) = Ku(23, 1)
        Ku(33, 2) = Ku(23, 2)
        Ku(33, 3) = Ku(25, 3)    ' Eckenausbuchtung

        Ku(34, 0) = Ku(0, 0) - Da3 - Da1    ' 37
        Ku(34, 1) = Ku(12, 1)
        Ku(34, 2) = Ku(0, 2)
        Ku(35, 0) = Ku(29, 0)     ' 38
        Ku(35, 1) = Ku(34, 1)
        Ku(35, 2) = Ku(0, 2)
        Ku(36, 0) = Ku(28, 0)     ' 39
        Ku(36, 1) = Ku(35, 1)
        Ku(36, 2) = Ku(0, 2)
        Ku(36, 3) = -CAD.RadiusInAusbuchtung(Ku, 35, 36, Ai)

        Ku(37, 0) = Ku(0, 0) - Da4 + Da1    ' 40
        Ku(37, 1) = Ku(36, 1)
        Ku(37, 2) = Ku(0, 2)
        Ku(38, 0) = Ku(0, 0) - Da4    ' 41
        Ku(38, 1) = Ku(16, 1)
        Ku(38, 2) = Ku(0, 2)
        Ku(39, 0) = Ku(38, 0)    ' 42
        Ku(39, 1) = Ku(17, 1)
        Ku(39, 2) = Ku(0, 2)
        Ku(40, 0) = Ku(39, 0) + Ri    ' 43
        Ku(40, 1) = Ku(18, 1)
        Ku(40, 2) = Ku(0, 2)
        Ku(40, 3) = CAD.RadiusInAusbuchtung(Ku, 39, 40, Ri)

        Ku(41, 0) = Ku(0, 0) - Da3 - Ri    ' 44
        Ku(41, 1) = Ku(19, 1)
        Ku(41, 2) = Ku(0, 2)
        Ku(42, 0) = Ku(0, 0) - Da3    ' 45
        Ku(42, 1) = Ku(20, 1)
        Ku(42, 2) = Ku(0, 2)
        Ku(42, 3) = Ku(40, 3)    ' Eckenausbuchtung

        Ku(43, 0) = Ku(42, 0)    ' 46
        Ku(43, 1) = Ku(21, 1)
        Ku(43, 2) = Ku(0, 2)
        Ku(44, 0) = Ku(34, 0)    ' 47
        Ku(44, 1) = Ku(34, 1)
        Ku(44, 2) = Ku(34, 2)

        ' Rows 45 and 46 span the vertical centre line from Mb above the top face to Mb below the
        ' bottom face at −Dy.
        Ku(45, 0) = Ku(0, 0)    ' Mittelpunkt
        Ku(45, 1) = Ku(0, 1) + Mb
        Ku(45, 2) = Ku(0, 2)
        Ku(46, 0) = Ku(0, 0)
        Ku(46, 1) = Ku(0, 1) - Dy - Mb
        Ku(46, 2) = Ku(0, 2)

        ' Rows 47 to 51 form one dimension leader. It starts Dy above the part, drops to the top
        ' face, turns towards the bore with a corner of radius Rm, then runs down along X = −Da2
        ' to 2·Dy below the base. Rows 52 to 56 mirror it, and rows 57 to 66 do the same at the
        ' outer X Da4 with the corner at the bottom face.
        Ku(47, 0) = Ku(0, 0) - D1    ' 48 Bemaßungspunkt
        Ku(47, 1) = Ku(0, 1) + Dy
        Ku(47, 2) = Ku(0, 2)
        Ku(48, 0) = Ku(47, 0)    ' 49 Bemaßungspunkt
        Ku(48, 1) = Ku(0, 1)
        Ku(48, 2) = Ku(0, 2)
        Ku(49, 0) = Ku(0, 0) - Da2 - Rm    ' 50 Bemaßungspunkt
        Ku(49, 1) = Ku(0, 1)
        Ku(49, 2) = Ku(0, 2)
        Ku(50, 0) = Ku(0, 0) - Da2
        Ku(50, 1) = Ku(0, 1) - Rm
        Ku(50, 2) = Ku(0, 2)
        Ku(50, 3) = -CAD.RadiusInAusbuchtung(Ku, 49, 50, Rm) ' 51 Bemaßungspunkt
        Ku(51, 0) = Ku(50, 0)    ' 52 Bemaßungspunkt
        Ku(51, 1) = Ku(0, 1) - Dy * 2
        Ku(51, 2) = Ku(0, 2)

        Ku(52, 0) = Ku(0, 0) + D1    ' 53 Bemaßungspunkt
        Ku(52, 1) = Ku(47, 1)
        Ku(52, 2) = Ku(0, 2)
        Ku(53, 0) = Ku(52, 0)    ' 54 Bemaßungspunkt
        Ku(53, 1) = Ku(0, 1)
        Ku(53, 2) = Ku(0, 2)
        Ku(54, 0) = Ku(0, 0) + Da2 + Rm    ' 55 Bemaßungspunkt
        Ku(54, 1) = Ku(0, 1)
        Ku(54, 2) = Ku(0, 2)
        Ku(55, 0) = Ku(0, 0) + Da2
        Ku(55, 1) = Ku(50, 1)
        Ku(55, 2) = Ku(0, 2)
        Ku(55, 3) = CAD.RadiusInAusbuchtung(Ku, 54, 55, Rm)  ' 56 Bemaßungspunkt
        Ku(56, 0) = Ku(55, 0)
        Ku(56, 1) = Ku(51, 1)
        Ku(56, 2) = Ku(0, 2)

        Ku(57, 0) = Ku(0, 0) - Da4    ' 57 Bemaßungspunkt
        Ku(57, 1) = Ku(47, 1)
        Ku(57, 2) = Ku(0, 2)
        Ku(58, 0) = Ku(57, 0)
        Ku(58, 1) = Ku(0, 1) - Dy + Rm
        Ku(58, 2) = Ku(0, 2)
        Ku(59, 0) = Ku(58, 0) + Rm
        Ku(59, 1) = Ku(0, 1) - Dy
        Ku(59, 2) = Ku(0, 2)
        Ku(59, 3) = CAD.RadiusInAusbuchtung(Ku, 58, 59, Rm)
        Ku(60, 0) = Ku(0, 0) - D2    ' Bemaßungspunkt
        Ku(60, 1) = Ku(59, 1)
        Ku(60, 2) = Ku(0, 2)
        Ku(61, 0) = Ku(60, 0)    ' Bemaßungspunkt
        Ku(61, 1) = Ku(0, 1) - Dy * 2
        Ku(61, 2) = Ku(0, 2)

        Ku(62, 0) = Ku(0, 0) + Da4    ' Bemaßungspunkt
        Ku(62, 1) = Ku(52, 1)
        Ku(62, 2) = Ku(0, 2)
        Ku(63, 0) = Ku(62, 0)
        Ku(63, 1) = Ku(58, 1)
        Ku(63, 2) = Ku(0, 2)
        Ku(64, 0) = Ku(63, 0) - Rm
        Ku(64, 1) = Ku(59, 1)
        Ku(64, 2) = Ku(0, 2)
        Ku(64, 3) = -CAD.RadiusInAusbuchtung(Ku, 63, 64, Rm)
        Ku(65, 0) = Ku(0, 0) + D2    ' Bemaßungspunkt
        Ku(65, 1) = Ku(60, 1)
        Ku(65, 2) = Ku(0, 2)
        Ku(66, 0) = Ku(65, 0)    ' Bemaßungspunkt
        Ku(66, 1) = Ku(61, 1)
        Ku(66, 2) = Ku(0, 2)

        ' Rows 67 to 74 lie on X = ∓Da2 at the Y of edge ends in both profiles. View 4 uses them
        ' to carry those edges out to the bore line of the first profile.
        Ku(67, 0) = Ku(31, 0)    ' 58 H Aussendurchmesser ob
        Ku(67, 1) = Ku(30, 1)
        Ku(67, 2) = Ku(0, 2)
        Ku(68, 0) = Ku(31, 0)    ' H Aussendurchmesser mi
        Ku(68, 1) = Ku(34, 1)
        Ku(68, 2) = Ku(0, 2)
        Ku(69, 0) = Ku(31, 0)    ' H Aussendurchmesser mi
        Ku(69, 1) = Ku(43, 1)
        Ku(69, 2) = Ku(0, 2)
        Ku(70, 0) = Ku(31, 0)    ' H Aussendurchmesser un
        Ku(70, 1) = Ku(41, 1)
        Ku(70, 2) = Ku(0, 2)
        Ku(71, 0) = Ku(9, 0)     ' H Innendurchmesser ob
        Ku(71, 1) = Ku(8, 1)
        Ku(71, 2) = Ku(0, 2)
        Ku(72, 0) = Ku(9, 0)     ' H Innendurchmesser mi
        Ku(72, 1) = Ku(12, 1)
        Ku(72, 2) = Ku(0, 2)
        Ku(73, 0) = Ku(9, 0)     ' H Innendurchmesser mi
        Ku(73, 1) = Ku(21, 1)
        Ku(73, 2) = Ku(0, 2)
        Ku(74, 0) = Ku(9, 0)     ' H Innendurchmesser un
        Ku(74, 1) = Ku(19, 1)
        Ku(74, 2) = Ku(0, 2)

        ' Each plan-view circle is centred on the base point. Column 3 holds half of Dx, half of
        ' Dd, and the pitch radius (Da + Da2)/2.
        Ku(75, 0) = Ku(0, 0)    ' 59 M Dichtungskreis außen
        Ku(75, 1) = Ku(0, 1)
        Ku(75, 2) = Ku(0, 2)
        Ku(75, 3) = Da4
        Ku(76, 0) = Ku(0, 0)    ' M Dichtungskreis innen
        Ku(76, 1) = Ku(0, 1)
        Ku(76, 2) = Ku(0, 2)
        Ku(76, 3) = Da2
        Ku(77, 0) = Ku(0, 0)    ' M Kugelführungkreis
        Ku(77, 1) = Ku(0, 1)
        Ku(77, 2) = Ku(0, 2)
        Ku(77, 3) = Da - (Da - Da2) / 2
        ' Rows 78 to 81 form the plan-view crosshair, which reaches Mb past Da in each direction.
        Ku(78, 0) = Ku(0, 0)    ' M Mittellinie oben
        Ku(78, 1) = Ku(0, 1) + Da + Mb
        Ku(78, 2) = Ku(0, 2)
        Ku(79, 0) = Ku(0, 0)    ' 62 M Mittellinie unten
        Ku(79, 1) = Ku(0, 1) - Da - Mb
        Ku(79, 2) = Ku(0, 2)
        Ku(80, 0) = Ku(0, 0) - Da - Mb    ' M Mittellinie li
        Ku(80, 1) = Ku(0, 1)
        Ku(80, 2) = Ku(0, 2)
        Ku(81, 0) = Ku(0, 0) + Da + Mb    ' M Mittellinie re
        Ku(81, 1) = Ku(0, 1)
        Ku(81, 2) = Ku(0, 2)
        ' Rows 83 to 87 outline a rectangle that spans X from the pitch radius − 2·Ao to the pitch
        ' radius + 2·Ao. In Y it runs from Ao/1.2 below the first groove face to Ao/1.2 above the
        ' second, and row 87 repeats row 83 to close it.
        Ku(83, 0) = Ku(7, 0) - Ao    ' Hilfskreispunkt Fuehrungskreis Kugel
        Ku(83, 1) = Ku(7, 1) - Ao / 1.2
        Ku(83, 2) = Ku(0, 2)
        Ku(84, 0) = Ku(83, 0)    ' Hilfskreispunkt Fuehrungskreis Kugel
        Ku(84, 1) = Ku(13, 1) + Ao / 1.2
        Ku(84, 2) = Ku(0, 2)
        Ku(85, 0) = Ku(14, 0) + Ao    ' Hilfskreispunkt Fuehrungskreis Kugel
        Ku(85, 1) = Ku(84, 1)
        Ku(85, 2) = Ku(0, 2)
        Ku(86, 0) = Ku(85, 0)    ' Hilfskreispunkt Fuehrungskreis Kugel
        Ku(86, 1) = Ku(83, 1)
        Ku(86, 2) = Ku(0, 2)
        Ku(87, 0) = Ku(83, 0)    ' Hilfskreispunkt Fuehrungskreis Kugel
        Ku(87, 1) = Ku(83, 1)
        Ku(87, 2) = Ku(0, 2)

        ' Row 88 is not offset from the base point. It is the direction (0, 1, 0), passed with row
        ' 0 as the revolve axis, so the profiles turn about the vertical through the base point.
        Ku(88, 0) = 0    ' Achse Kegel Drehrichtung
        Ku(88, 1) = 1
        Ku(88, 2) = 0

        ' Rows 90 and 91 run along Z from Mb above the base Z to Dy + Mb below it, which matches
        ' the vertical centre line once view 5 turns the solids about X.
        Ku(90, 0) = Ku(0, 0)    ' Spiegelachse U 1
        Ku(90, 1) = Ku(0, 1)    ' Spiegelachse U 2
        Ku(90, 2) = Ku(0, 2) + Mb    ' Spiegelachse U 3
        Ku(91, 0) = Ku(0, 0)    ' Spiegelachse O 1
        Ku(91, 1) = Ku(0, 1)    ' Spiegelachse O 2
        Ku(91, 2) = Ku(0, 2) - Dy - Mb    ' Spiegelachse O 3

#End Region

#Region "zeichnen"

        ' Each view sets a layer before the entities that go on it, so a layer call must stay
        ' ahead of the CAD calls it applies to.
        Select Case Ansicht
            Case 1
                'Seitenansicht

                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                ' These open polylines draw the bore edges and groove corners of all four
                ' profiles: rows 8 to 11, 19 to 22, 30 to 33 and 41 to 44.
                CAD.AddLwPolyline(Ku, 30, 33, False)
                CAD.AddLwPolyline(Ku, 8, 11, False)
                CAD.AddLwPolyline(Ku, 41, 44, False)
                CAD.AddLwPolyline(Ku, 19, 22, False)

                If vZ.Checked = False Then          ' versteckte Kanten
                    CAD.AddArc(Ku, 28, 29)
                    CAD.AddArc(Ku, 6, 7)
                    CAD.AddArc(Ku, 35, 36)
                    CAD.AddArc(Ku, 13, 14)
                End If

                ' When vZ is ticked the layer stays at 3, so the outline below goes onto the same
                ' layer as the edges above.
                If vZ.Checked = False Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                ' The outline is built from the outer part of each profile plus straight lines
                ' across the bore. For example, row 28 to row 6 joins the groove ends of both
                ' sides along the face at −Au.
                asa = CAD.AddLwPolyline(Ku, 23, 28, False)            ' untere kontur aussen
                asa = CAD.AddLine(Ku, 28, 6, 0, 0)
                asa = CAD.AddLwPolyline(Ku, 1, 6, False)            ' untere kontur aussen
                asa = CAD.AddLine(Ku, 1, 23, 0, 0)

                asa = CAD.AddLwPolyline(Ku, 36, 41, False)            ' obere kontur aussen
                asa = CAD.AddLine(Ku, 41, 19, 0, 0)
                asa = CAD.AddLwPolyline(Ku, 14, 19, False)            ' oberes kontur innen
                asa = CAD.AddLine(Ku, 14, 36, 0, 0)                     ' oberre kontur aussen

                ' Rows 7, 14, 29 and 36 get new values for radius-Ai arcs. Each arc joins a point
                ' on one groove face to a point with the same X on the other face, which draws the
                ' ball outline between the rings. The arcs drawn above with the original groove
                ' values must come first.
                Ku(7, 3) = -CAD.RadiusInAusbuchtung(Ku, 13, 7, Ai)        ' Eckenrundungen
                asa = CAD.AddArc(Ku, 13, 7)
                Ku(14, 3) = -CAD.RadiusInAusbuchtung(Ku, 6, 14, Ai)
                asa = CAD.AddArc(Ku, 6, 14)
                Ku(29, 3) = CAD.RadiusInAusbuchtung(Ku, 35, 29, Ai)
                asa = CAD.AddArc(Ku, 35, 29)
                Ku(36, 3) = CAD.RadiusInAusbuchtung(Ku, 28, 36, Ai)
                asa = CAD.AddArc(Ku, 28, 36)

                If mM.Checked = True Then               ' Mittellinie
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(Ku, 45, 46, 0, 0)
                End If
            Case 2
                'Draufsicht und Ansicht
                If vZ.Checked = False Then      ' Kugeln
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Dim pk As Array
                    Dim Tei1 As Short
                    ' The ball count is the pitch circumference divided by 3·Ai, rounded to Short.
                    ' Example: pitch radius 13.7475 and Ai = 2.6 give 86.38 / 7.8 ≈ 11.07, so 11
                    ' balls spaced 2π/11 apart. A count of 0 skips the loop, and a count beyond
                    ' the Short range throws OverflowException.
                    Tei1 = Ku(77, 3) * 2 * Math.PI / (Ai * 3) ' Anzahl der Kreise
                    Dim Win As Double            ' Winkel der Kugel
                    Win = (2 * Math.PI) / Tei1
                    ' Row 82 is reused for each ball: its radius is set once, and only X and Y
                    ' change on each pass.
                    Ku(82, 3) = Ai
                    For I As Short = 0 To Tei1 - 1
                        pk = CAD.Polar(Ku, 77, Win * I, Ku(77, 3))
                        Ku(82, 0) = pk(0)
                        Ku(82, 1) = pk(1)
                        asa = CAD.AddCircle(Ku, 82)
                    Next I
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Else
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                End If

                asa = CAD.AddCircle(Ku, 75)            ' Dichtungskreis außen
                asa = CAD.AddCircle(Ku, 76)            ' Dichtungskreis innen

                If mM.Checked = True Then               ' Mittellinie
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(Ku, 78, 79, 0, 0)
                    CAD.AddLine(Ku, 80, 81, 0, 0)
                    CAD.AddCircle(Ku, 77)           ' Fuehrungskreis
                End If
            Case 3
                'Seitenansicht 1/2 geschnitten
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                ' Each of the four closed profiles is hatched before its outline is drawn. Every
                ' hatch call gets Ha, a sixth of Dy, and 45.
                CAD.AddHatch(Ku, 1, 11, -1, -1, Ha, 45, False, 0)            ' untere kontur aussen
                CAD.AddHatch(Ku, 12, 22, -1, -1, Ha, 45, False, 0)            ' oberes kontur innen
                CAD.AddHatch(Ku, 23, 33, -1, -1, Ha, 45, False, 0)                 ' schraffur untere sch
                CAD.AddHatch(Ku, 34, 44, -1, -1, Ha, 45, False, 0)                 ' schraffur obere sch

                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                asa = CAD.AddLwPolyline(Ku, 1, 11, True)            ' untere kontur aussen
                asa = CAD.AddLwPolyline(Ku, 12, 22, True)            ' oberes kontur innen

                ' Polylines 1 to 11 and 12 to 22 above read the original groove values of rows 7
                ' and 14, so these overwrites must follow them. Polylines 23 to 44 likewise run
                ' before rows 29 and 36 are changed.
                Ku(7, 3) = -CAD.RadiusInAusbuchtung(Ku, 13, 7, Ai)        ' ecken
                asa = CAD.AddArc(Ku, 13, 7)
                Ku(14, 3) = -CAD.RadiusInAusbuchtung(Ku, 6, 14, Ai)
                asa = CAD.AddArc(Ku, 6, 14)
                asa = CAD.AddLwPolyline(Ku, 23, 33, True)                 ' schraffur untere sch
                asa = CAD.AddLwPolyline(Ku, 34, 44, True)                 ' schraffur obere sch
                Ku(29, 3) = CAD.RadiusInAusbuchtung(Ku, 35, 29, Ai)
                asa = CAD.AddArc(Ku, 35, 29)
                Ku(36, 3) = CAD.RadiusInAusbuchtung(Ku, 28, 36, Ai)
                asa = CAD.AddArc(Ku, 28, 36)

                ' Each line joins a right-hand point to its mirror on the left, which closes the
                ' section across the bore.
                asa = CAD.AddLine(Ku, 1, 23, 0, 0)           ' unterer anriss
                asa = CAD.AddLine(Ku, 9, 31, 0, 0)           ' oberer anriss
                asa = CAD.AddLine(Ku, 8, 30, 0, 0)           ' anriss
                asa = CAD.AddLine(Ku, 12, 34, 0, 0)           ' oberer übergang
                asa = CAD.AddLine(Ku, 21, 43, 0, 0)           ' oberer anriss
                asa = CAD.AddLine(Ku, 19, 41, 0, 0)           ' obere kontur aussen

                If mM.Checked = True Then               ' Mittellinie
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(Ku, 45, 46, 0, 0)
                End If

            Case 4
                'Seitenansicht 1/2 geschnitten mit Bemaßungslinie
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                CAD.AddHatch(Ku, 1, 11, -1, -1, Ha, 45, False, 0)            ' untere kontur aussen
                CAD.AddHatch(Ku, 12, 22, -1, -1, Ha, 45, False, 0)                ' oberes kontur innen
                CAD.AddHatch(Ku, 23, 33, -1, -1, Ha, 45, False, 0)                 ' schraffur untere sch
                CAD.AddHatch(Ku, 34, 44, -1, -1, Ha, 45, False, 0)                 ' schraffur obere sch

                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                asa = CAD.AddLwPolyline(Ku, 1, 11, True)            ' untere kontur aussen
                asa = CAD.AddLwPolyline(Ku, 12, 22, True)                ' oberes kontur innen

                Ku(7, 3) = -CAD.RadiusInAusbuchtung(Ku, 13, 7, Ai)        ' ecken
                asa = CAD.AddArc(Ku, 13, 7)
                Ku(14, 3) = -CAD.RadiusInAusbuchtung(Ku, 6, 14, Ai)
                asa = CAD.AddArc(Ku, 6, 14)
                asa = CAD.AddLwPolyline(Ku, 23, 33, True)                 ' schraffur untere sch
                asa = CAD.AddLwPolyline(Ku, 34, 44, True)                 ' schraffur obere sch
                Ku(29, 3) = CAD.RadiusInAusbuchtung(Ku, 35, 29, Ai)
                asa = CAD.AddArc(Ku, 35, 29)
                Ku(36, 3) = CAD.RadiusInAusbuchtung(Ku, 28, 36, Ai)

                asa = CAD.AddArc(Ku, 28, 36)
                ' Each helper line runs from a contour point to one of rows 67 to 74 and carries
                ' that edge out to X = ±Da2.
                CAD.AddLine(Ku, 30, 67, 0, 0)           ' Hilfslinie
                CAD.AddLine(Ku, 71, 8, 0, 0)                ' Hilfslinie
                CAD.AddLine(Ku, 34, 68, 0, 0)                ' Hilfslinie
                CAD.AddLine(Ku, 72, 12, 0, 0)                ' Hilfslinie
                CAD.AddLine(Ku, 43, 69, 0, 0)           ' Hilfslinie
                CAD.AddLine(Ku, 73, 21, 0, 0)           ' Hilfslinie
                CAD.AddLine(Ku, 41, 70, 0, 0)           ' Hilfslinie
                CAD.AddLine(Ku, 74, 19, 0, 0)           ' Hilfslinie

                Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)         ' Bemaßungslinie
                ' Each leader is an open five-point polyline, and its rounded corner comes from
                ' the value stored on row 50, 55, 59 or 64.
                CAD.AddLwPolyline(Ku, 47, 51, False)
                CAD.AddLwPolyline(Ku, 52, 56, False)
                CAD.AddLwPolyline(Ku, 57, 61, False)
                CAD.AddLwPolyline(Ku, 62, 66, False)

                If mM.Checked = True Then               ' Mittellinie
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(Ku, 45, 46, 0, 0)
                End If
            Case 5

                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)

                ' Each solid is built the same way. A region is made from a closed profile,
                ' revolved about row 0 in direction row 88, then given a quarter turn about X so
                ' that the profile's Y becomes Z.
                bee = CAD.AddRegion(Ku, 1, 11)  ' untere kontur aussen
                bee = CAD.AddRevolvedSolid(bee, Ku, 0, 88)
                bee = CAD.RotateObjekt(bee, Ku, 0, "X", Math.PI / 2)

                maa = CAD.AddRegion(Ku, 12, 22)  ' obere kontur innen
                maa = CAD.AddRevolvedSolid(maa, Ku, 0, 88)
                maa = CAD.RotateObjekt(maa, Ku, 0, "X", Math.PI / 2)

                ' Union3D takes the new part first and the accumulated solid second. Its result
                ' replaces maa, so maa carries the combined solid from step to step.
                maa = CAD.Union3D(bee, maa)     ' erstes Objekt verbinden

                ' Rows 83 to 87 revolve into a ring that fills the groove width between the two
                ' profiles.
                bee = CAD.AddRegion(Ku, 83, 87)  ' Kugel
                bee = CAD.AddRevolvedSolid(bee, Ku, 0, 88)
                bee = CAD.RotateObjekt(bee, Ku, 0, "X", Math.PI / 2)

                maa = CAD.Union3D(bee, maa)     ' Kugel verbinden

                Dim npk As Array
                Dim Tei1 As Short
                Tei1 = Ku(77, 3) * 2 * Math.PI / (Ai * 3) ' Anzahl der Kreise
                Dim Win As Double            ' Winkel der Kugel
                Win = (2 * Math.PI) / Tei1
                ' Z − 1.5·Au lies midway between the groove faces at −Au and −2·Au, so after the
                ' quarter turn the sphere centres sit on the ball path. With radius Ai, each
                ' sphere reaches Ai − Ab past each face, which is 0.6 for Dy = 12.
                Ku(89, 2) = Ku(0, 2) - Au - Au / 2
                Ku(89, 3) = Ai
                For I As Short = 0 To Tei1 - 1
                    ' Here Polar is taken about row 0 instead of row 77. Both hold the base
                    ' point's X and Y, so the sphere centres match the circles of view 2.
                    npk = CAD.Polar(Ku, 0, Win * I, Ku(77, 3))
                    Ku(89, 0) = npk(0)
                    Ku(89, 1) = npk(1)
                    bee = CAD.AddSphere(Ku, 89)
                    maa = CAD.Union3D(bee, maa) ' Kugeln verbinden
                Next I

                If mM.Checked = True Then               ' Mittellinie
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    asa = CAD.AddLine(Ku, 90, 91, 0, 0)      ' Spiegelachse
                End If

        End Select

#End Region

        ' Teil is filled and returned for every Ansicht value. TeileNr gets the fixed id string,
        ' and Maß gets the size label built above.
        Teil.TeileNr = Fenstername
        Teil.Maß = Maßtext

        Return Teil

    End Function

#End Region

End Class
End Namespace
