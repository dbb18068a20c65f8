' Builds 3D cutting bodies for a rounded-end groove and a rounded-corner pocket from the form's
' numeric inputs, and wires up the pocket inputs and a third set of TN_ inputs. Nut and Taschen
' each read their controls and fill a 32-row point table Ecke. They pass index ranges of that
' table to CAD.AddRegion and CAD.AddExtruded and merge the optional chamfer bodies with Union3D.
' They then draw helper lines and a flat outline, and return a description string built by
' Fu3D.StrXdata. Input values go through Reg under Key: defaults are registered with Reg.Vorgabe
' and read back with Reg.Lesen. The shared flag aktuall gates every ValueChanged and measure
' handler below.
Imports ZendeRo_Win_25.Firmen
Imports ZendeRo_Win_25.Sonstiges
Namespace ZendeRo_Win_25
Partial Public Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

#Region "Variblen Deklarieren"
#End Region
#Region "Nuten 3D"
    ''' <summary>
    ''' Returns the description of a groove of width B, length L2 and depth T, built at the origin
    ''' along +X. MUb is how far the helper lines run past the body, hence the note that it must be
    ''' positive.
    ''' </summary>
    Private Function Nut(MUb As Double, Art As String) As String
        ' MUb im neuen System, muss großer 0 sein
        Dim Ecke(31, 3) As Double 'xyz
        Dim Nutx As Object
        Dim PrimitivEinheit As Object
        CAD.StatusAnzeige(Sp.NT3(0), False, True)

        Dim B As Double = Convert.ToDouble(N_B.Value)
        Dim BHALF As Double = B / 2
        Dim L2 As Double = Convert.ToDouble(N_L2.Value)
        Dim T As Double = Convert.ToDouble(N_T.Value)
        Dim F1 As Double = Convert.ToDouble(N_F1.Value)
        Dim F2 As Double = Convert.ToDouble(N_F2.Value)
        Dim WinkelKantenAuf45Setzen = GradInBogenmass(45)

        Ecke(0, 0) = 0 : Ecke(0, 1) = 0 : Ecke(0, 2) = 0
        ' Rows 1–5 form the closed outline (0, B/2) → (L2, B/2) → (L2, -B/2) → (0, -B/2) → (0,
        ' B/2), with the -1 markers on the two short ends. Example: B=8 and L2=30 give corners at
        ' y=±4 and x=0 and 30.
        Ecke(1, 0) = Ecke(0, 0) : Ecke(1, 1) = Ecke(0, 1) + BHALF : Ecke(1, 2) = Ecke(0, 2)
        Ecke(2, 0) = Ecke(1, 0) + L2 : Ecke(2, 1) = Ecke(1, 1) : Ecke(2, 2) = Ecke(0, 2)
        Ecke(3, 0) = Ecke(2, 0) : Ecke(3, 1) = Ecke(2, 1) - B : Ecke(3, 2) = Ecke(0, 2) : Ecke(3, 3) = -1 'Anfang Kante Dreiecksschraege / Runde
        Ecke(4, 0) = Ecke(1, 0) : Ecke(4, 1) = Ecke(3, 1) : Ecke(4, 2) = Ecke(0, 2)
        Ecke(5, 0) = Ecke(1, 0) : Ecke(5, 1) = Ecke(1, 1) : Ecke(5, 2) = Ecke(1, 2) : Ecke(5, 3) = -1
        ' Rows 6–9 are vertical axis lines through both end centres, reaching MUb above the top
        ' and MUb below depth T.
        Ecke(6, 0) = Ecke(1, 0) : Ecke(6, 1) = Ecke(0, 1) : Ecke(6, 2) = Ecke(0, 2) + MUb
        Ecke(7, 0) = Ecke(1, 0) : Ecke(7, 1) = Ecke(0, 1) : Ecke(7, 2) = Ecke(0, 2) - T - MUb
        Ecke(8, 0) = Ecke(6, 0) + L2 : Ecke(8, 1) = Ecke(0, 1) : Ecke(8, 2) = Ecke(0, 2) + MUb
        Ecke(9, 0) = Ecke(8, 0) : Ecke(9, 1) = Ecke(0, 1) : Ecke(9, 2) = Ecke(0, 2) - T - MUb
        ' Rows 10–15 are the top centre cross: transverse lines at x=0 and x=L2, plus a long line
        ' on y=0, each running MUb past the top chamfer width F1. Example: B=8, F1=0.5 and MUb=2
        ' give y from 6.5 to -6.5.
        Ecke(10, 0) = Ecke(1, 0) : Ecke(10, 1) = Ecke(1, 1) + MUb + F1 : Ecke(10, 2) = 0
        Ecke(11, 0) = Ecke(4, 0) : Ecke(11, 1) = Ecke(4, 1) - MUb - F1 : Ecke(11, 2) = 0
        Ecke(12, 0) = Ecke(2, 0) : Ecke(12, 1) = Ecke(10, 1) : Ecke(12, 2) = Ecke(0, 2)
        Ecke(13, 0) = Ecke(3, 0) : Ecke(13, 1) = Ecke(11, 1) : Ecke(13, 2) = Ecke(0, 2)
        Ecke(14, 0) = Ecke(0, 0) - BHALF - MUb - F1 : Ecke(14, 1) = Ecke(0, 1) : Ecke(14, 2) = Ecke(10, 2)
        Ecke(15, 0) = Ecke(0, 0) + L2 + BHALF + MUb + F1 : Ecke(15, 1) = Ecke(14, 1) : Ecke(15, 2) = Ecke(10, 2)

        ' Rows 16–21 repeat that cross at the bottom, z=-T, sized with the bottom chamfer F2
        ' instead of F1.
        Ecke(16, 0) = Ecke(10, 0) : Ecke(16, 1) = Ecke(1, 1) + MUb + F2 : Ecke(16, 2) = Ecke(10, 2) - T
        Ecke(17, 0) = Ecke(11, 0) : Ecke(17, 1) = Ecke(4, 1) - MUb - F2 : Ecke(17, 2) = Ecke(16, 2)
        Ecke(18, 0) = Ecke(12, 0) : Ecke(18, 1) = Ecke(16, 1) : Ecke(18, 2) = Ecke(16, 2)
        Ecke(19, 0) = Ecke(13, 0) : Ecke(19, 1) = Ecke(17, 1) : Ecke(19, 2) = Ecke(16, 2)
        Ecke(20, 0) = Ecke(0, 0) - BHALF - MUb - F2 : Ecke(20, 1) = Ecke(14, 1) : Ecke(20, 2) = Ecke(10, 2) - T
        Ecke(21, 0) = Ecke(0, 0) + L2 + BHALF + MUb + F2 : Ecke(21, 1) = Ecke(15, 1) : Ecke(21, 2) = Ecke(20, 2)

        ' Rows 22–26 widen the outline by F1 on each side at z=0, giving width B+2·F1. Rows 27–31
        ' widen it by F2 at z=-T; these two profiles are the chamfer bases.
        Ecke(22, 0) = Ecke(0, 0) : Ecke(22, 1) = Ecke(1, 1) + F1 : Ecke(22, 2) = Ecke(0, 2)
        Ecke(23, 0) = Ecke(22, 0) + L2 : Ecke(23, 1) = Ecke(22, 1) : Ecke(23, 2) = Ecke(22, 2)
        Ecke(24, 0) = Ecke(23, 0) : Ecke(24, 1) = Ecke(23, 1) - B - F1 - F1 : Ecke(24, 2) = Ecke(22, 2) : Ecke(24, 3) = -1
        Ecke(25, 0) = Ecke(22, 0) : Ecke(25, 1) = Ecke(24, 1) : Ecke(25, 2) = Ecke(22, 2)
        Ecke(26, 0) = Ecke(22, 0) : Ecke(26, 1) = Ecke(22, 1) : Ecke(26, 2) = Ecke(22, 2) : Ecke(26, 3) = -1
        Ecke(27, 0) = Ecke(22, 0) : Ecke(27, 1) = Ecke(1, 1) + F2 : Ecke(27, 2) = Ecke(22, 2) - T
        Ecke(28, 0) = Ecke(23, 0) : Ecke(28, 1) = Ecke(27, 1) : Ecke(28, 2) = Ecke(27, 2)
        Ecke(29, 0) = Ecke(24, 0) : Ecke(29, 1) = Ecke(28, 1) - B - F2 - F2 : Ecke(29, 2) = Ecke(27, 2) : Ecke(29, 3) = -1
        Ecke(30, 0) = Ecke(25, 0) : Ecke(30, 1) = Ecke(29, 1) : Ecke(30, 2) = Ecke(27, 2)
        Ecke(31, 0) = Ecke(27, 0) : Ecke(31, 1) = Ecke(27, 1) : Ecke(31, 2) = Ecke(27, 2) : Ecke(31, 3) = -1
        ' The slot body is the rows 1–5 outline extruded down by T with no taper; the chamfer
        ' bodies are merged into it afterwards.
        Nutx = CAD.AddExtruded(CAD.AddRegion(Ecke, 1, 5), -T, 0) 'Kontur erzeugen + Extrudieren Vorderschnitt

        ' The top chamfer is the widened profile pushed down by F1 with a 45° taper, so it narrows
        ' back towards the slot width. It is skipped when F1 is zero.
        If F1 <> 0 Then
            PrimitivEinheit = CAD.AddExtruded(CAD.AddRegion(Ecke, 22, 26), -F1, WinkelKantenAuf45Setzen) 'Kontur erzeugen + Extrudieren
            Nutx = CAD.Union3D(Nutx, PrimitivEinheit)
        End If
        ' The bottom chamfer starts at z=-T and extrudes upward by F2, the opposite direction to
        ' the top one.
        If F2 <> 0 Then
            PrimitivEinheit = CAD.AddExtruded(CAD.AddRegion(Ecke, 27, 31), F2, WinkelKantenAuf45Setzen) 'Kontur erzeugen + Extrudieren
            Nutx = CAD.Union3D(Nutx, PrimitivEinheit)
        End If

        'nur Kosmetik für die BIM-Leiste
        Nutx.Layer = "BIM_SUBTRACT"

        ' The helper lines are created right after calling NummerSeiteErstellenSetzen with 5, and
        ' the outline right after calling it with 7.
        Layer.NummerSeiteErstellenSetzen(5, "3E", False, True, True)
        CAD.AddLine(Ecke, 6, 7, 0, 0)
        CAD.AddLine(Ecke, 8, 9, 0, 0)

        CAD.AddLine(Ecke, 10, 11, 0, 0)
        CAD.AddLine(Ecke, 12, 13, 0, 0)
        CAD.AddLine(Ecke, 14, 15, 0, 0)

        CAD.AddLine(Ecke, 16, 17, 0, 0)
        CAD.AddLine(Ecke, 18, 19, 0, 0)
        CAD.AddLine(Ecke, 20, 21, 0, 0)

        Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)
        ' The flat outline reuses rows 1–5 at z=0 as a closed lightweight polyline.
        CAD.AddLwPolyline(Ecke, 1, 5, True)

        ' Combines Art, a caption from Sp.NT3, a size text such as "8x30x4" and name/value pairs.
        ' Empty names with -1 pad the unused slots.
        Return Fu3D.StrXdata(Art, Sp.NT3(13), Fu3D.NKSt(B.ToString) & "x" & Fu3D.NKSt(L2.ToString) & "x" & Fu3D.NKSt(T.ToString), "", "B", B, "L", L2, "T", T, "F1", F1, "F2", F2, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
    End Function
    ''' <summary>
    ''' Fills B, T and L2 from a stored standard table. N_ArtPos picks the list, and the N_LPos key
    ''' suffixed with that number picks the row.
    ''' </summary>
    Private Sub NutInEingabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NutInEingabe.Click
        Dim AP As Short = Reg.Lesen(Key, "N_ArtPos") 'DIN6885-x
        Dim WP As Short = Reg.Lesen(Key, "N_LPos" & AP.ToString) 'Nr_der Länge
        AP = Reg.Lesen(Key, "N_ArtPos")
        Dim ListenNute As Definitionen.LiNuten
        ' Positions 0 and 1 both read DIN6885-1; position 2 reads DIN6885-2.
        Select Case AP
            Case 0 : ListenNute = Listen.NutenListen("DIN6885-1")
            Case 1 : ListenNute = Listen.NutenListen("DIN6885-1")
            Case 2 : ListenNute = Listen.NutenListen("DIN6885-2")
        End Select

        ' The list data holds rows separated by ♪ and fields separated by |. Field 1 is the width,
        ' and fields 2–4 are alternative depths; for example, N_WT=2 takes field 3.
        Dim ArtLang As Array = ListenNute.Daten.Split("♪")
        Dim Wert As Array = ArtLang(WP).Split("|")

        'b
        N_B.Value = StringInDouble(Wert(1))
        ' For an N_WT outside 1–3, the depth control keeps its previous value.
        Select Case CInt(Reg.Lesen(Key, "N_WT"))
            Case 1
                N_T.Value = StringInDouble(Wert(2)) ' t2
            Case 2
                N_T.Value = StringInDouble(Wert(3)) ' t2
            Case 3
                N_T.Value = StringInDouble(Wert(4)) ' t2
        End Select
        'l2
        N_L2.Value = StringInDouble(N_L.Text)
    End Sub

#End Region
#Region "Taschen"

    ''' <summary>
    ''' Registers default values for the pocket inputs, then loads the stored values into the
    ''' controls.
    ''' </summary>
    Private Sub TaschenVorgabe()

        Reg.Vorgabe(Key, "T_B", 10)
        Reg.Vorgabe(Key, "T_L", 20)
        Reg.Vorgabe(Key, "T_T", 5)
        Reg.Vorgabe(Key, "T_F1", 0.5)
        Reg.Vorgabe(Key, "T_F2", 0.5)
        Reg.Vorgabe(Key, "T_R", 2.5)

        T_B.Value = Reg.Lesen(Key, "T_B")
        T_L.Value = Reg.Lesen(Key, "T_L")
        T_T.Value = Reg.Lesen(Key, "T_T")
        T_F1.Value = Reg.Lesen(Key, "T_F1")
        T_F2.Value = Reg.Lesen(Key, "T_F2")
        T_R.Value = Reg.Lesen(Key, "T_R")
    End Sub

    ''' <summary>
    ''' Each pocket input is written to the registry under its own key only while aktuall is True.
    ''' Controls set while the flag is False are therefore not written back.
    ''' </summary>
    Private Sub T_B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_B.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "T_B", T_B.Value)
    End Sub

    Private Sub T_L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_L.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "T_L", T_L.Value)
    End Sub

    Private Sub T_T_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_T.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "T_T", T_T.Value)
    End Sub

    Private Sub T_F1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_F1.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "T_F1", T_F1.Value)
    End Sub

    Private Sub T_F2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_F2.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "T_F2", T_F2.Value)
    End Sub

    Private Sub T_R_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_R.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "T_R", T_R.Value)
    End Sub

    ''' <summary>
    ''' Each measure button hands the form and one input control to CAD.Eingabe_Messen, and does
    ''' nothing while aktuall is False.
    ''' </summary>
    Private Sub T_M1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_M1.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_B)
    End Sub
    Private Sub T_M2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_M2.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_L)
    End Sub
    Private Sub T_M3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_M3.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_T)
    End Sub

    Private Sub T_M4_Click_1(sender As Object, e As EventArgs) Handles T_M4.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_F1)
    End Sub
    Private Sub T_M5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_M5.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_F2)
    End Sub
    Private Sub T_M6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_M6.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_R)
    End Sub

    ''' <summary>
    ''' Returns the description of a rectangular pocket B by L with corner radius R and depth T,
    ''' built with one corner at the origin. MUb is the overshoot of the helper lines.
    ''' </summary>
    Private Function Taschen(MUb As Double, Art As String) As String
        ' MUb im neuen System, muss großer 0 sein
        Dim Ecke(31, 3) As Double 'xyz
        Dim Nutx As Object
        Dim PE As Object
        CAD.StatusAnzeige(Sp.NT3(0), False, True)
        Dim BIGB As Double
        Dim BHALF As Double
        Dim L As Double
        Dim LHALF As Double
        Dim T As Double
        Dim THALF As Double
        Dim F1 As Double
        Dim F2 As Double
        Dim R As Double
        Dim WinkelKantenAuf45Setzen As Double

        ' Faktor equals 1 - √2, which is -tan(22.5°). It goes into column 3 of the four rows that
        ' end a corner cut, where the groove used -1.
        Dim Faktor As Double = -0.41421356
        BIGB = Convert.ToDouble(T_B.Value)
        BHALF = BIGB / 2
        L = Convert.ToDouble(T_L.Value)
        LHALF = L / 2
        T = Convert.ToDouble(T_T.Value)
        THALF = T / 2
        F1 = Convert.ToDouble(T_F1.Value)
        F2 = Convert.ToDouble(T_F2.Value)
        R = Convert.ToDouble(T_R.Value)
        WinkelKantenAuf45Setzen = GradInBogenmass(45)

        Ecke(0, 0) = 0 : Ecke(0, 1) = 0 : Ecke(0, 2) = 0
        ' Rows 1–9 walk the closed outline with each corner cut back by R. Example: L=20, B=10,
        ' R=2.5 gives (0,2.5), (0,7.5), (2.5,10), (17.5,10), (20,7.5), (20,2.5), (17.5,0), (2.5,0)
        ' and back to (0,2.5).
        Ecke(1, 0) = Ecke(0, 0) : Ecke(1, 1) = Ecke(0, 1) + R : Ecke(1, 2) = Ecke(0, 2)
        Ecke(2, 0) = Ecke(1, 0) : Ecke(2, 1) = Ecke(0, 1) + BIGB - R : Ecke(2, 2) = Ecke(0, 2)
        Ecke(3, 0) = Ecke(2, 0) + R : Ecke(3, 1) = Ecke(2, 1) + R : Ecke(3, 2) = Ecke(0, 2) : Ecke(3, 3) = Faktor
        Ecke(4, 0) = Ecke(2, 0) + L - R : Ecke(4, 1) = Ecke(3, 1) : Ecke(4, 2) = Ecke(0, 2)
        Ecke(5, 0) = Ecke(0, 0) + L : Ecke(5, 1) = Ecke(2, 1) : Ecke(5, 2) = Ecke(0, 2) : Ecke(5, 3) = Faktor
        Ecke(6, 0) = Ecke(5, 0) : Ecke(6, 1) = Ecke(1, 1) : Ecke(6, 2) = Ecke(0, 2)
        Ecke(7, 0) = Ecke(4, 0) : Ecke(7, 1) = Ecke(0, 1) : Ecke(7, 2) = Ecke(0, 2) : Ecke(7, 3) = Faktor
        Ecke(8, 0) = Ecke(3, 0) : Ecke(8, 1) = Ecke(7, 1) : Ecke(8, 2) = Ecke(0, 2)
        Ecke(9, 0) = Ecke(1, 0) : Ecke(9, 1) = Ecke(1, 1) : Ecke(9, 2) = Ecke(0, 2) : Ecke(9, 3) = Faktor

        ' Rows 10–11 are a vertical axis through the centre (L/2, B/2), running MUb past top and
        ' bottom. Rows 12–15 form a centre cross at z=0 that reaches F1 plus MUb beyond the
        ' outline.
        Ecke(10, 0) = Ecke(0, 0) + LHALF : Ecke(10, 1) = Ecke(0, 1) + BHALF : Ecke(10, 2) = Ecke(0, 2) + MUb
        Ecke(11, 0) = Ecke(10, 0) : Ecke(11, 1) = Ecke(10, 1) : Ecke(11, 2) = Ecke(0, 2) - T - MUb
        Ecke(12, 0) = Ecke(1, 0) - MUb - F1 : Ecke(12, 1) = Ecke(10, 1) : Ecke(12, 2) = 0
        Ecke(13, 0) = Ecke(0, 0) + L + F1 + MUb : Ecke(13, 1) = Ecke(12, 1) : Ecke(13, 2) = Ecke(12, 2)
        Ecke(14, 0) = Ecke(10, 0) : Ecke(14, 1) = Ecke(3, 1) + F1 + MUb : Ecke(14, 2) = Ecke(12, 2)
        Ecke(15, 0) = Ecke(10, 0) : Ecke(15, 1) = Ecke(8, 1) - F1 - MUb : Ecke(15, 2) = Ecke(12, 2)

        ' Rows 16–19 repeat the cross at z=-T.
        Ecke(16, 0) = Ecke(1, 0) - MUb - F2 : Ecke(16, 1) = Ecke(10, 1) : Ecke(16, 2) = -T
        Ecke(17, 0) = Ecke(0, 0) + L + F1 + MUb : Ecke(17, 1) = Ecke(12, 1) : Ecke(17, 2) = Ecke(16, 2)
        Ecke(18, 0) = Ecke(10, 0) : Ecke(18, 1) = Ecke(3, 1) + F1 + MUb : Ecke(18, 2) = Ecke(16, 2)
        Ecke(19, 0) = Ecke(10, 0) : Ecke(19, 1) = Ecke(8, 1) - F1 - MUb : Ecke(19, 2) = Ecke(16, 2)

        ' The main body is the outline extruded down by T without taper.
        Nutx = CAD.AddExtruded(CAD.AddRegion(Ecke, 1, 9), -T, 0) 'Kontur erzeugen + Extrudieren Vorderschnitt
        If F1 <> 0 Then
            ' The top chamfer reuses the outline rows lowered to z=-F1 and extrudes them up by F1
            ' with a -45° taper. Only the z values of rows 0–9 change, so rows 10–19 stay intact
            ' for the helper lines.
            Ecke(0, 2) = -F1
            Ecke(1, 2) = Ecke(0, 2)
            Ecke(2, 2) = Ecke(0, 2)
            Ecke(3, 2) = Ecke(0, 2)
            Ecke(4, 2) = Ecke(0, 2)
            Ecke(5, 2) = Ecke(0, 2)
            Ecke(6, 2) = Ecke(0, 2)
            Ecke(7, 2) = Ecke(0, 2)
            Ecke(8, 2) = Ecke(0, 2)
            Ecke(9, 2) = Ecke(0, 2)

            PE = CAD.AddExtruded(CAD.AddRegion(Ecke, 1, 9), F1, -WinkelKantenAuf45Setzen) 'Kontur erzeugen + Extrudieren

            Nutx = CAD.Union3D(Nutx, PE)

        End If
        If F2 <> 0 Then
            ' This block runs only when F2 is non-zero. It moves the outline rows to z=-T+F1 and
            ' extrudes them down by F1 with the same taper.
            Ecke(0, 2) = -T + F1
            Ecke(1, 2) = Ecke(0, 2)
            Ecke(2, 2) = Ecke(0, 2)
            Ecke(3, 2) = Ecke(0, 2)
            Ecke(4, 2) = Ecke(0, 2)
            Ecke(5, 2) = Ecke(0, 2)
            Ecke(6, 2) = Ecke(0, 2)
            Ecke(7, 2) = Ecke(0, 2)
            Ecke(8, 2) = Ecke(0, 2)
            Ecke(9, 2) = Ecke(0, 2)

            PE = CAD.AddExtruded(CAD.AddRegion(Ecke, 1, 9), -F1, -WinkelKantenAuf45Setzen) 'Kontur erzeugen + Extrudieren

            Nutx = CAD.Union3D(Nutx, PE)

        End If
        'nur Kosmetik für die BIM-Leiste
        Nutx.Layer = "BIM_SUBTRACT"

        Layer.NummerSeiteErstellenSetzen(5, "3E", False, True, True)
        CAD.AddLine(Ecke, 10, 11, 0, 0)
        CAD.AddLine(Ecke, 12, 13, 0, 0)
        CAD.AddLine(Ecke, 14, 15, 0, 0)
        CAD.AddLine(Ecke, 16, 17, 0, 0)
        CAD.AddLine(Ecke, 18, 19, 0, 0)
        Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)
        ' The chamfer blocks can leave rows 0–9 at a lowered z, so z is reset to 0 before the
        ' outline polylines are drawn.
        Ecke(0, 2) = 0
        Ecke(1, 2) = Ecke(0, 2)
        Ecke(2, 2) = Ecke(0, 2)
        Ecke(3, 2) = Ecke(0, 2)
        Ecke(4, 2) = Ecke(0, 2)
        Ecke(5, 2) = Ecke(0, 2)
        Ecke(6, 2) = Ecke(0, 2)
        Ecke(7, 2) = Ecke(0, 2)
        Ecke(8, 2) = Ecke(0, 2)
        Ecke(9, 2) = Ecke(0, 2)
        CAD.AddLwPolyline(Ecke, 1, 9, True)
        CAD.AddLwPolyline(Ecke, 1, 9, True) 'Kontur erzeugen


        ' OSMODE 0 turns off object snapping so the move follows the given vector exactly. The
        ' AutoLISP command moves (entlast), the most recently created entity, from the origin down
        ' by T, so it must stay directly after the polyline calls. For example, T=5 sends (list 0
        ' 0 -5).
        CAD.ParameterSet("OSMODE", 0)
        Dim SCHIEBEN As String = ("(command""_Move""(entlast)""""(list 0 0 0)(list 0 0 -" & T.ToString & "))")
        CAD.CommandSend(SCHIEBEN, False, False)


        ' Same layout as the groove's description, with R as an extra pair after T and caption
        ' index 14 instead of 13.
        Return Fu3D.StrXdata(Art, Sp.NT3(14), Fu3D.NKSt(BIGB.ToString) & "x" & Fu3D.NKSt(L.ToString) & "x" & Fu3D.NKSt(T.ToString), "", "B", BIGB, "L", L, "T", T, "R", R, "F1", F1, "F2", F2, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
    End Function
#End Region
#Region "Toleranztaschen3D"
    ''' <summary>
    ''' Registers defaults for the TN_ inputs and the list position TN_WertPos, sets two captions,
    ''' and runs the list-reading and display routines. Only after that does it load the stored
    ''' values into the controls.
    ''' </summary>
    Private Sub TNutVorhaben()
        Reg.Vorgabe(Key, "TN_A", 5)
        Reg.Vorgabe(Key, "TN_B", 10)
        Reg.Vorgabe(Key, "TN_C", 3)
        Reg.Vorgabe(Key, "TN_H", 8)
        Reg.Vorgabe(Key, "TN_L", 100)
        Reg.Vorgabe(Key, "TN_N", 1)
        Reg.Vorgabe(Key, "TN_R1", 0.6)
        Reg.Vorgabe(Key, "TN_R2", 1)

        Reg.Vorgabe(Key, "TN_WertPos", 0)

        TN_WerteT.Text = Sp.NT3(12)
        TNutInEingabe.Text = Sp.NT3(8)
        TN_ListenEinlesenAK()
        TN_AnzeigeAK()

        TN_a.Value = Reg.Lesen(Key, "TN_A")
        TN_b.Value = Reg.Lesen(Key, "TN_B")
        TN_c.Value = Reg.Lesen(Key, "TN_C")
        TN_h.Value = Reg.Lesen(Key, "TN_H")
        TN_L.Value = Reg.Lesen(Key, "TN_L")
        TN_n.Value = Reg.Lesen(Key, "TN_N")
        TN_r1.Value = Reg.Lesen(Key, "TN_R1")
        TN_r2.Value = Reg.Lesen(Key, "TN_R2")

        PanelTnut.Height = 200

    End Sub

    ''' <summary>
    ''' Changes to A, B, C, H, N, R1 and R2 go through TN_EingabeNutÜberprüfen with the field's
    ''' letter, and only while aktuall is True.
    ''' </summary>
    Private Sub TN_a_ValueChanged(sender As Object, e As EventArgs) Handles TN_a.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("A")
    End Sub
    Private Sub TN_b_ValueChanged(sender As Object, e As EventArgs) Handles TN_b.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("B")
    End Sub
    Private Sub TN_c_ValueChanged(sender As Object, e As EventArgs) Handles TN_c.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("C")
    End Sub
    Private Sub TN_h_ValueChanged(sender As Object, e As EventArgs) Handles TN_h.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("H")
    End Sub
    ''' <summary>
    ''' The length is the one TN_ input written straight to the registry without going through
    ''' TN_EingabeNutÜberprüfen.
    ''' </summary>
    Private Sub TN_L_ValueChanged(sender As Object, e As EventArgs) Handles TN_L.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "TN_L", TN_L.Value)
    End Sub
    Private Sub TN_n_ValueChanged(sender As Object, e As EventArgs) Handles TN_n.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("N")
    End Sub
    Private Sub TN_r1_ValueChanged(sender As Object, e As EventArgs) Handles TN_r1.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("R1")
    End Sub
    Private Sub TN_r2_ValueChanged(sender As Object, e As EventArgs) Handles TN_r2.ValueChanged
        If aktuall = True Then TN_EingabeNutÜberprüfen("R2")
    End Sub

    ''' <summary>
    ''' Button numbers do not follow the field order: TN_M8 measures TN_L, and TN_M5 measures TN_n.
    ''' </summary>
    Private Sub TN_M1_Click(sender As Object, e As EventArgs) Handles TN_M1.Click
        If aktuall Then CAD.Eingabe_Messen(Me, TN_a)
    End Sub
    Private Sub TN_M2_Click(sender As Object, e As EventArgs) Handles TN_M2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, TN_b)
    End Sub
    Private Sub TN_M3_Click(sender As Object, e As EventArgs) Handles TN_M3.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, TN_c)
    End Sub
    Private Sub TN_M4_Click(sender As Object, e As EventArgs) Handles TN_M4.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, TN_h)
    End Sub
    Private Sub TN_M8_Click(sender As Object, e As EventArgs) Handles TN_M8.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, TN_L)
    End Sub
    Private Sub TN_M5_Click(sender As Object, e As EventArgs) Handles TN_M5.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, TN_n)
    End Sub
    Private Sub TN_M6_Click(sender As Object, e As EventArgs) Handles TN_M6.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, TN_r1)
    End Sub

    Private Sub TN_M7_Click(sender As Object, e As EventArgs) Handles TN_M7.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, TN_r2)
    End Sub

#End Region

End Class
End Namespace
