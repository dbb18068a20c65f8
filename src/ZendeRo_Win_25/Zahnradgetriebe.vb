' Builds the CAD geometry of one gear from stored sizes and turns it into a block. Erstellen reads
' the module, tooth count and size values through Reg.Lesen and derives the pitch and diameter
' values. It then picks a drawing branch from the norm name of the current AkWahl record joined
' with its view number. Each branch fills a local point table, switches layers through Layer and
' draws circles, lines, polylines, hatches or extruded solids through CAD, in some views using
' ZahnradDrafsichtKontur for the tooth outline. The element index read before drawing and the one
' read after it bound the range handed to Block for insertion or replacement. The drawing is
' bracketed by saving and restoring CAD settings, and the form is hidden meanwhile.
Option Explicit On

Namespace ZendeRo_Win_25
Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

#Region "Zeichnen"
    ''' <summary>
    ''' Draws the gear selected in AkWahl and hands the drawn elements to Block. Nothing is drawn or
    ''' inserted when CAD.Start returns False. A WieErstellen value other than 0, 1 or 2 leaves the
    ''' drawn elements in place and makes no Block call.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)
        'Prozedur: erstellt die Blöcke oder Zeichnung der Zahnräder
        'Übergabe Parameter: WieErstellen: 0=Block erstellen, 1=Zeichnung einfügen, 2=Block ersetzen

        Dim M As Double, Ak As Double, Pw As Double, Gotozeile As Double
        Dim O As Short, p As Short, i As Short, Anzahl As Short, Letzter As Short
        Dim ErstesElement As Integer, LetztesElement As Integer
        Dim St As String, p1 As String, Ez As String, Normname As String
        Dim All As String()
        Dim PbZ(2) As Double
        Dim MittelPoint2(2) As Double, MittelPoint(2) As Double
        Dim BI As Double, M1 As Double, M2 As Double, m1K As Double, m2K As Double, Sx As Double
        Dim Zn As Double, X1 As Double, AkAnzeigen As Double, Lk As Double, LkAnzeigen As Double, PwAnzeigen As Double
        Dim Ls As Double, Cyw As Double, ZÖf As Double, ZUf As Double, DäBohrung As Double, Da As Double, Dicke As Double
        Dim Cy As Double, DI As Double, CH As Double, MM8 As Double, Ew As Double, Bk As Double, Tiefe As Double
        Dim X As Double, Wf As Double, Av As Double, DF As Double
        Dim CadBefehl As Object, Körper As Object, Kopie As Object, Schnitt As Object

        ' Select Case True takes the first checked of VR1 to VR3 to choose which stored module is
        ' read. If none is checked, M stays 0; in the ZS/ZSR views 2 to 4, Dicke / CH is then
        ' infinite and CShort throws an OverflowException.
        Select Case True
            Case VR1.Checked
                M = CDbl(Reg.Lesen(Key, "m1"))
            Case VR2.Checked
                M = CDbl(Reg.Lesen(Key, "m2"))
            Case VR3.Checked
                M = CDbl(Reg.Lesen(Key, "m3"))
        End Select
        ' Zn, X1, BI and Sx feed the spur-gear branches, ZÖf and ZUf the ZI branches, DäBohrung
        ' and Dicke the ZS/ZSR branches, and M1, M2, m1K and m2K the hub geometry.
        Zn = CDbl(Reg.Lesen(Key, "z"))
        X1 = CDbl(Reg.Lesen(Key, "c"))
        BI = CDbl(Reg.Lesen(Key, "B"))
        Sx = CDbl(Reg.Lesen(Key, "BO"))
        M1 = CDbl(Reg.Lesen(Key, "NL1"))
        M2 = CDbl(Reg.Lesen(Key, "NL2"))
        m1K = CDbl(Reg.Lesen(Key, "ND1"))
        m2K = CDbl(Reg.Lesen(Key, "ND2"))
        ZÖf = CDbl(Reg.Lesen(Key, "ZI_B"))
        ZUf = CDbl(Reg.Lesen(Key, "ZI_AD"))
        DäBohrung = CDbl(Reg.Lesen(Key, "ZS_BD"))
        Dicke = CDbl(Reg.Lesen(Key, "ZS_LG"))
        ' Wf is only passed to ZahnradDrafsichtKontur. DF is only stored in the block data of the
        ' ZA family.
        Wf = CDbl(Reg.Lesen(Key, "PVF"))
        DF = CDbl(Reg.Lesen(Key, "KKK"))

        ' Lk is the product M·Zn (d = m·z), and LkAnzeigen is half of it, used as a radius or
        ' offset from the centre. With M = 2 and Zn = 20, Lk = 40 and the circle or lines from
        ' LkAnzeigen sit at 20.
        Lk = M * Zn
        LkAnzeigen = Lk / 2
        Cy = M * Math.PI  ' Zahnteilung
        Da = DäBohrung / 2
        DI = Cy / 2  'halbe Zahnteilung
        ' With M = 2: Cy ≈ 6.283, DI ≈ 3.142 and CH ≈ 1.571. CH decides how many profile rows the
        ' ZS/ZSR side views allocate.
        CH = Cy / 4
        MM8 = Cy / 8
        ' Da is half of DäBohrung. Ew = Da − M is the X position of the middle point of the groove
        ' profile in the ZS/ZSR solid view.
        Ew = DäBohrung / 2 - M  'Einstichbohrung
        St = "" : p1 = "" : Ez = ""
        ' Av only enters the ZA-family diameter calls and the ZA-family block data.
        Av = PvBerechnung(M)

        Cyw = Fu.GradInBogenmass(360 / Zn / 4) 'Viertel der Teilung
        Normname = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
        ' Ak comes from DaBerechnung and Pw from DfBerechnung. ZI780 and ZSR780 pass zeros, and
        ' the ZA family passes Av and X1. ZS780 falls to Case Else and leaves both at 0, which no
        ' ZS or ZSR branch reads.
        Select Case Normname
            Case Is = "ZI780", "ZSR780"
                Ak = DaBerechnung(Lk, M, 0) : Pw = DfBerechnung(Lk, M, 0, 0)
            Case Is = "ZA780", "ZAN780", "ZANN780" 'Z-Stirnrad-Zahnrad
                Ak = DaBerechnung(Lk, M, Av) : Pw = DfBerechnung(Lk, M, X1, Av)
            Case Else
        End Select
        ' The half values serve as radii and as offsets above and below the centre in the branches
        ' below. Some ZI branches enlarge them further.
        AkAnzeigen = Ak / 2 : PwAnzeigen = Pw / 2

        ' All drawing and block work depends on CAD.Start succeeding. On False, the form stays
        ' visible and nothing is drawn or stored.
        If (CAD.Start(True, True, Nothing)) Then 'CAD-Programm im Hintergrund starten
            Layer.TempBereinigen() 'Blöcke löschen
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.ZA(0) & "  -  " & Sp.A(38), False, True)
            ' Ls is the overhang by which centre, cross and pitch lines run past the outline on
            ' each side. For example, the view-1 cross reaches AkAnzeigen + Ls from the centre.
            Ls = CDbl(Reg.Lesen("O_EI", "MlÜs"))

            ' The form stays hidden until the matching Fenster.EinAus call at the end. An
            ' exception thrown in between leaves it hidden, since nothing here catches it.
            Fenster.EinAus(Me, False, True)

            ' These saves pair with CAD.AltParameterSetzen and CAD.BksSetzen, which run after the
            ' Block step on this path only.
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            CAD.Prompt("...wird bearbeitet....", True, False)

            ' ErstesElement is read before anything is drawn. Together with LetztesElement, it
            ' bounds every element the branches create, which is the range used by the Block calls
            ' and by the ZS780_5 rotation.
            ErstesElement = CAD.LetztesElementIndex()
            ' St becomes the block name and p1 a parameter text, and both go unchanged to Block.
            ' For the ZA family, P and K come straight from the Pvf and KKK controls, not from Wf
            ' and DF read through Reg.Lesen. ND and NL values are formatted with three decimals
            ' through {0:N3}, and the other values with ToString in the current culture.
            Select Case Normname 'welches Zahnad?
                Case Is = "ZA780"
                    St = "ASK|ZA780"
                    p1 = " d=" & Lk.ToString & "  b=" & BI.ToString & "  m=" & M.ToString _
                    & "  z=" & Zn.ToString & "  c=" & X1.ToString & "  P=" & Pvf.Value.ToString & "  K=" & KKK.Value.ToString
                Case Is = "ZAN780"   'Z Stirnrad-Zahnrad Nabe
                    St = "ASK|ZAN780"
                    p1 = " d=" & Lk.ToString & "  b=" & BI.ToString & "  m=" & M.ToString _
                    & "  z=" & Zn.ToString & "  c=" & X1.ToString & "  ND1=" & String.Format("{0:N3}", m1K) _
                    & "  NL1=" & String.Format("{0:N3}", M1) & "  P=" & Pvf.Value.ToString & "  K=" & KKK.Value.ToString
                Case Is = "ZANN780"   'Z Stirnrad-Zahnrad Nabe-Nabe
                    St = "ASK|ZANN780"
                    p1 = " d=" & Lk.ToString & "  b=" & BI.ToString & "  m=" & M.ToString & "  z=" & Zn.ToString _
                    & "  c=" & X1.ToString & "  ND1=" & String.Format("{0:N3}", m1K) & "  NL1=" _
                    & String.Format("{0:N3}", M1) & "  ND2=" & String.Format("{0:N3}", m2K) _
                    & "  NL2=" & String.Format("{0:N3}", M2) & "  P=" & Pvf.Value.ToString & "  K=" & KKK.Value.ToString
                ' For ZI780 the d and b labels carry ZUf and ZÖf. For ZS780 and ZSR780 the d and L
                ' labels carry DäBohrung and Dicke, so the same label holds different sizes
                ' depending on the norm.
                Case Is = "ZI780"     'ZI-Einstich-Zahnrad
                    St = "ASK|ZI780"
                    p1 = " d=" & ZUf.ToString & "  b=" & ZÖf.ToString & "  m=" & M.ToString & "  z=" _
                    & Zn.ToString & "  c=" & X1.ToString
                Case Is = "ZS780"     'ZS-Bohrung-Zahnrad
                    St = "ASK|ZS780"
                    p1 = " d=" & DäBohrung.ToString & "  L=" & Dicke.ToString & "  m=" & M.ToString _
                    & "  z=" & Zn.ToString & "  c=" & X1.ToString
                Case Is = "ZSR780"     'ZSR-Stirnbohrung-Riefen-Zahnrad
                    St = "ASK|ZSR780"
                    p1 = " d=" & DäBohrung.ToString & "  L=" & Dicke.ToString & "  m=" & M.ToString _
                    & "  z=" & Zn.ToString & "  c=" & X1.ToString
            End Select

            ' Ez joins norm name and view number, so "ZAN780" with view "2" gives "ZAN780_2". An
            ' Ez matching no Case draws nothing, yet the Block step still runs over the unchanged
            ' element range.
            Ez = Normname & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr 'Normnamen + Ansicht
            ' Each Case declares its own D table. Columns 0 to 2 hold X, Y and Z of a point,
            ' column 3 holds the radius where a circle is drawn from that row, and the CAD calls
            ' address rows by index. PbZ is never assigned, so every point is built around
            ' (0,0,0).
            Select Case Ez
                Case Is = "ZA780_1", "ZAN780_1", "ZANN780_1" 'Zahnrad-Zahnrad-Element
                    ' View 1 of the spur gears is a set of concentric circles. Gotozeile is 270
                    ' here and in ZI780 views 1, 4 and 5, and 0 in the other views; it is passed
                    ' to Block.Einfügen or Einfügen2d.
                    Dim D(8, 3) As Double : Gotozeile = 270
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) : D(0, 3) = AkAnzeigen
                    D(1, 0) = PbZ(0) : D(1, 1) = PbZ(1) : D(1, 2) = PbZ(2) : D(1, 3) = LkAnzeigen
                    D(2, 0) = PbZ(0) : D(2, 1) = PbZ(1) : D(2, 2) = PbZ(2) : D(2, 3) = m1K / 2
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) : D(3, 2) = PbZ(2) : D(3, 3) = Sx / 2
                    ' Rows 4 to 7 are the ends of a vertical and a horizontal cross line reaching
                    ' Ls beyond the AkAnzeigen circle. With AkAnzeigen = 22 and Ls = 3, they end
                    ' at ±25.
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) + AkAnzeigen + Ls : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) : D(5, 1) = PbZ(1) - AkAnzeigen - Ls : D(5, 2) = PbZ(2)
                    D(6, 0) = PbZ(0) - AkAnzeigen - Ls : D(6, 1) = PbZ(1) : D(6, 2) = PbZ(2)
                    D(7, 0) = PbZ(0) + AkAnzeigen + Ls : D(7, 1) = PbZ(1) : D(7, 2) = PbZ(2)
                    D(8, 0) = PbZ(0) : D(8, 1) = PbZ(1) : D(8, 2) = PbZ(2) : D(8, 3) = PwAnzeigen
                    ' vZ chooses layer 3 or 1 for the outline. The calls that follow switch layers
                    ' for the lines drawn after it.
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    ' The circle from row 0 (radius AkAnzeigen) is the outline. The row-2 hub
                    ' circle is drawn only for ZAN/ZANN, and the row-3 circle only when Sx is not
                    ' 0.
                    CadBefehl = CAD.AddCircle(D, 0)
                    If Ez = "ZAN780_1" Or Ez = "ZANN780_1" Then CadBefehl = CAD.AddCircle(D, 2) 'Nabendurchmesser
                    If Sx <> 0 Then CadBefehl = CAD.AddCircle(D, 3) 'Bohrung
                    ' With mH checked, the row-8 circle (radius PwAnzeigen) goes on layer 7. The
                    ' LkAnzeigen circle is always drawn on layer 5, followed by the cross lines
                    ' when mM is checked.
                    If mH.Checked = True Then  'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(D, 8)
                    End If
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddCircle(D, 1)
                    If mM.Checked = True Then 'Mittellinie
                        CAD.AddLine(D, 4, 5, 0, 0)
                        CAD.AddLine(D, 6, 7, 0, 0)
                    End If

                Case Is = "ZA780_2", "ZAN780_2", "ZANN780_2"
                    ' View 2 is a side view. The body becomes a rectangle of width BI and height
                    ' Ak in X/Y, with hub and bore outlines added per norm.
                    Dim D(25, 3) As Double : Gotozeile = 0
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) + AkAnzeigen : D(0, 2) = PbZ(2)
                    ' Rows 0 to 3 run top-left, top-right, bottom-right, bottom-left. Because Ak
                    ' is twice AkAnzeigen, the rectangle spans Y = ±Ak/2; for Ak = 44 that is +22
                    ' to −22.
                    D(1, 0) = PbZ(0) + BI : D(1, 1) = D(0, 1) : D(1, 2) = PbZ(2)
                    D(2, 0) = D(1, 0) : D(2, 1) = D(1, 1) - Ak : D(2, 2) = PbZ(2)
                    D(3, 0) = D(0, 0) : D(3, 1) = D(2, 1) : D(3, 2) = PbZ(2)
                    ' Rows 4 to 7 are the two lines at ±LkAnzeigen, running from −Ls to BI + Ls.
                    D(4, 0) = PbZ(0) - Ls : D(4, 1) = PbZ(1) + LkAnzeigen : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) + BI + Ls : D(5, 1) = D(4, 1) : D(5, 2) = PbZ(2)
                    D(6, 0) = D(4, 0) : D(6, 1) = PbZ(1) - LkAnzeigen : D(6, 2) = PbZ(2)
                    D(7, 0) = D(5, 0) : D(7, 1) = D(6, 1) : D(7, 2) = PbZ(2)
                    ' Rows 8 to 11 are the lines at ±Sx/2, and their X range grows with the hubs.
                    ' It is 0 to BI for ZA780, −M1 to BI for ZAN780, and −M1 to BI + M2 for
                    ' ZANN780.
                    Select Case Ez
                        Case Is = "ZA780_2"
                            D(8, 0) = PbZ(0) : D(8, 1) = PbZ(1) + Sx / 2 : D(8, 2) = PbZ(2)
                            D(9, 0) = PbZ(0) + BI : D(9, 1) = D(8, 1) : D(9, 2) = PbZ(2)
                            D(10, 0) = D(8, 0) : D(10, 1) = PbZ(1) - Sx / 2 : D(10, 2) = PbZ(2)
                            D(11, 0) = D(9, 0) : D(11, 1) = D(10, 1) : D(11, 2) = PbZ(2)
                        Case Is = "ZAN780_2" 'Nabe
                            D(8, 0) = PbZ(0) - M1 : D(8, 1) = PbZ(1) + Sx / 2 : D(8, 2) = PbZ(2)
                            D(9, 0) = PbZ(0) + BI : D(9, 1) = D(8, 1) : D(9, 2) = PbZ(2)
                            D(10, 0) = D(8, 0) : D(10, 1) = PbZ(1) - Sx / 2 : D(10, 2) = PbZ(2)
                            D(11, 0) = D(9, 0) : D(11, 1) = D(10, 1) : D(11, 2) = PbZ(2)
                        Case Is = "ZANN780_2" 'Nabe+Nabe
                            D(8, 0) = PbZ(0) - M1 : D(8, 1) = PbZ(1) + Sx / 2 : D(8, 2) = PbZ(2)
                            D(9, 0) = PbZ(0) + BI + M2 : D(9, 1) = D(8, 1) : D(9, 2) = PbZ(2)
                            D(10, 0) = D(8, 0) : D(10, 1) = PbZ(1) - Sx / 2 : D(10, 2) = PbZ(2)
                            D(11, 0) = D(9, 0) : D(11, 1) = D(10, 1) : D(11, 2) = PbZ(2)
                    End Select
                    ' The centre line copies the X ends of rows 8 and 9 and adds Ls on both sides,
                    ' so it always overhangs the longest line by Ls.
                    D(12, 0) = D(8, 0) - Ls : D(12, 1) = PbZ(1) : D(12, 2) = PbZ(2)
                    D(13, 0) = D(9, 0) + Ls : D(13, 1) = PbZ(1) : D(13, 2) = PbZ(2)
                    ' Rows 14 to 17 are lines at +PwAnzeigen and +PwAnzeigen − Pw, which is ±Pw/2.
                    D(14, 0) = PbZ(0) : D(14, 1) = PbZ(1) + PwAnzeigen : D(14, 2) = PbZ(2)
                    D(15, 0) = PbZ(0) + BI : D(15, 1) = D(14, 1) : D(15, 2) = PbZ(2)
                    D(16, 0) = D(0, 0) : D(16, 1) = D(14, 1) - Pw : D(16, 2) = PbZ(2)
                    D(17, 0) = D(15, 0) : D(17, 1) = D(16, 1) : D(17, 2) = PbZ(2)
                    ' Rows 18 to 21 outline the right hub (width M2, height m2K), and rows 22 to
                    ' 25 outline the left hub (width M1, height m1K). Each runs as three sides
                    ' starting and ending on a vertical edge of the body.
                    D(18, 0) = PbZ(0) + BI : D(18, 1) = PbZ(1) + m2K / 2 : D(18, 2) = PbZ(2) 'Nabe+
                    D(19, 0) = PbZ(0) + BI + M2 : D(19, 1) = D(18, 1) : D(19, 2) = PbZ(2)
                    D(20, 0) = D(19, 0) : D(20, 1) = PbZ(1) - m2K / 2 : D(20, 2) = PbZ(2)
                    D(21, 0) = D(18, 0) : D(21, 1) = D(20, 1) : D(21, 2) = PbZ(2)
                    D(22, 0) = D(3, 0) : D(22, 1) = PbZ(1) + m1K / 2 : D(22, 2) = PbZ(2) 'Nabe-
                    D(23, 0) = D(3, 0) - M1 : D(23, 1) = D(22, 1) : D(23, 2) = PbZ(2)
                    D(24, 0) = D(23, 0) : D(24, 1) = PbZ(1) - m1K / 2 : D(24, 2) = PbZ(2)
                    D(25, 0) = D(22, 0) : D(25, 1) = D(24, 1) : D(25, 2) = PbZ(2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    ' Only the body rectangle is closed. The hub polylines stay open, since the
                    ' body edge completes them.
                    CadBefehl = CAD.AddLwPolyline(D, 0, 3, True)  'Kontur
                    If D(0, 3) > 0 Then CadBefehl = CAD.AddCircle(D, 0)
                    If Ez = "ZAN780_2" Or Ez = "ZANN780_2" Then CadBefehl = CAD.AddLwPolyline(D, 22, 25, False)
                    If Ez = "ZANN780_2" Then CadBefehl = CAD.AddLwPolyline(D, 18, 21, False)
                    ' These lines go on layer 3 whatever vZ is set to.
                    If Sx <> 0 Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        CAD.AddLine(D, 8, 9, 0, 0)
                        CAD.AddLine(D, 10, 11, 0, 0) 'Oeffnung
                    End If
                    ' With mH, the ±Pw/2 lines go on layer 7. The ±LkAnzeigen lines are always
                    ' drawn on layer 5, and the centre line is added with mM.
                    If mH.Checked = True Then  'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddLine(D, 14, 15, 0, 0)
                        CAD.AddLine(D, 16, 17, 0, 0)
                    End If
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(D, 4, 5, 0, 0)
                    CAD.AddLine(D, 6, 7, 0, 0)
                    If mM.Checked = True Then 'Mittellinie
                        CAD.AddLine(D, 12, 13, 0, 0)
                    End If

                Case Is = "ZA780_3"
                    ' ZA780 view 3 places the outer rectangle in rows 20 to 23. Rows 3/4 and 9/10
                    ' are the lines at ±Pw/2, and rows 5 to 8 the lines at ±Sx/2 from 0 to BI.
                    ' Rows 1/2, 11/12 and 13/14 hold the ±LkAnzeigen and centre lines with Ls
                    ' overhang.
                    Dim D(25, 3) As Double : Gotozeile = 0
                    D(1, 0) = PbZ(0) - Ls : D(1, 1) = PbZ(1) + LkAnzeigen : D(1, 2) = PbZ(2)
                    D(2, 0) = PbZ(0) + BI + Ls : D(2, 1) = D(1, 1) : D(2, 2) = PbZ(2)
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) + PwAnzeigen : D(3, 2) = PbZ(2)
                    D(4, 0) = PbZ(0) + BI : D(4, 1) = D(3, 1) : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) : D(5, 1) = PbZ(1) + Sx / 2 : D(5, 2) = PbZ(2)
                    D(6, 0) = PbZ(0) + BI : D(6, 1) = D(5, 1) : D(6, 2) = PbZ(2)
                    D(7, 0) = D(5, 0) : D(7, 1) = PbZ(1) - Sx / 2 : D(7, 2) = PbZ(2)
                    D(8, 0) = D(6, 0) : D(8, 1) = D(7, 1) : D(8, 2) = PbZ(2)
                    D(9, 0) = D(0, 0) : D(9, 1) = D(3, 1) - Pw : D(9, 2) = PbZ(2)
                    D(10, 0) = D(4, 0) : D(10, 1) = D(9, 1) : D(10, 2) = PbZ(2)
                    D(11, 0) = D(1, 0) : D(11, 1) = PbZ(1) - LkAnzeigen : D(11, 2) = PbZ(2)
                    D(12, 0) = D(2, 0) : D(12, 1) = D(11, 1) : D(12, 2) = PbZ(2)
                    D(13, 0) = D(5, 0) - Ls : D(13, 1) = PbZ(1) : D(13, 2) = PbZ(2)
                    D(14, 0) = D(6, 0) + Ls : D(14, 1) = PbZ(1) : D(14, 2) = PbZ(2)
                    D(20, 0) = PbZ(0) : D(20, 1) = PbZ(1) + AkAnzeigen : D(20, 2) = PbZ(2)
                    D(21, 0) = PbZ(0) + BI : D(21, 1) = D(20, 1) : D(21, 2) = PbZ(2)
                    D(22, 0) = D(21, 0) : D(22, 1) = D(21, 1) - Ak : D(22, 2) = PbZ(2)
                    D(23, 0) = D(20, 0) : D(23, 1) = D(22, 1) : D(23, 2) = PbZ(2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    ' Only the outer rectangle is a closed polyline. The inner lines are separate
                    ' lines on the same layer.
                    CadBefehl = CAD.AddLwPolyline(D, 20, 23, True) 'Kontur
                    CAD.AddLine(D, 3, 4, 0, 0) 'Zahngrundlinie
                    CAD.AddLine(D, 9, 10, 0, 0) 'Zahngrundlinie
                    If Sx <> 0 Then
                        CAD.AddLine(D, 5, 6, 0, 0) 'Bohrung Sx
                        CAD.AddLine(D, 7, 8, 0, 0) 'Bohrung Sx
                    End If
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 1, 2, 0, 0)
                        CAD.AddLine(D, 13, 14, 0, 0)
                        CAD.AddLine(D, 11, 12, 0, 0)
                    End If
                    ' SchraffurZeichen receives row indices as a Double array that returns to its
                    ' first row, with M / 2 as third argument. The upper area runs between the
                    ' +Pw/2 line (3, 4) and the +Sx/2 line (6, 5), and the lower call mirrors it
                    ' with rows 7, 8, 10 and 9.
                    SchraffurZeichen(New Double() {3, 4, 6, 5, 3}, D, M / 2) 'Schraffur Oben
                    SchraffurZeichen(New Double() {7, 8, 10, 9, 7}, D, M / 2) 'Schraffur Unten

                Case Is = "ZAN780_3"
                    ' ZAN780 view 3 follows the ZA780 layout, but its bore lines start at −M1. Its
                    ' closed contour over rows 20 to 27 goes around the body, then from the
                    ' lower-left corner up to −m1K/2, left by M1, up to +m1K/2 and back to the
                    ' body edge.
                    Dim D(27, 3) As Double : Gotozeile = 0
                    D(1, 0) = PbZ(0) - Ls : D(1, 1) = PbZ(1) + LkAnzeigen : D(1, 2) = PbZ(2)
                    D(2, 0) = PbZ(0) + Ls + BI : D(2, 1) = D(1, 1) : D(2, 2) = PbZ(2)
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) + PwAnzeigen : D(3, 2) = PbZ(2)
                    D(4, 0) = PbZ(0) + BI : D(4, 1) = D(3, 1) : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) - M1 : D(5, 1) = PbZ(1) + Sx / 2 : D(5, 2) = PbZ(2)
                    D(6, 0) = PbZ(0) + BI : D(6, 1) = D(5, 1) : D(6, 2) = PbZ(2)
                    D(7, 0) = D(5, 0) : D(7, 1) = PbZ(1) - Sx / 2 : D(7, 2) = PbZ(2)
                    D(8, 0) = D(6, 0) : D(8, 1) = D(7, 1) : D(8, 2) = PbZ(2)
                    D(9, 0) = D(0, 0) : D(9, 1) = D(3, 1) - Pw : D(9, 2) = PbZ(2)
                    D(10, 0) = D(4, 0) : D(10, 1) = D(9, 1) : D(10, 2) = PbZ(2)
                    D(11, 0) = D(1, 0) : D(11, 1) = PbZ(1) - LkAnzeigen : D(11, 2) = PbZ(2)
                    D(12, 0) = D(2, 0) : D(12, 1) = D(11, 1) : D(12, 2) = PbZ(2)
                    D(13, 0) = D(5, 0) - Ls : D(13, 1) = PbZ(1) : D(13, 2) = PbZ(2)
                    D(14, 0) = D(6, 0) + Ls : D(14, 1) = PbZ(1) : D(14, 2) = PbZ(2)
                    D(20, 0) = PbZ(0) : D(20, 1) = PbZ(1) + AkAnzeigen : D(20, 2) = PbZ(2)
                    D(21, 0) = PbZ(0) + BI : D(21, 1) = D(20, 1) : D(21, 2) = PbZ(2)
                    D(22, 0) = D(21, 0) : D(22, 1) = D(21, 1) - Ak : D(22, 2) = PbZ(2)
                    D(23, 0) = D(20, 0) : D(23, 1) = D(22, 1) : D(23, 2) = PbZ(2)
                    D(24, 0) = D(23, 0) : D(24, 1) = PbZ(1) - m1K / 2 : D(24, 2) = PbZ(2) 'Nabe
                    D(25, 0) = D(24, 0) - M1 : D(25, 1) = D(24, 1) : D(25, 2) = PbZ(2)
                    D(26, 0) = D(25, 0) : D(26, 1) = D(25, 1) + m1K : D(25, 2) = PbZ(2)
                    D(27, 0) = D(24, 0) : D(27, 1) = D(26, 1) : D(27, 2) = PbZ(2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    CadBefehl = CAD.AddLwPolyline(D, 20, 27, True) 'Kontur
                    CAD.AddLine(D, 3, 4, 0, 0) 'Zahngrundlinie
                    CAD.AddLine(D, 9, 10, 0, 0) 'Zahngrundlinie
                    If Sx <> 0 Then
                        CAD.AddLine(D, 5, 6, 0, 0) 'Bohrung Sx
                        CAD.AddLine(D, 7, 8, 0, 0) 'Bohrung Sx
                    End If
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 1, 2, 0, 0)
                        CAD.AddLine(D, 13, 14, 0, 0)
                        CAD.AddLine(D, 11, 12, 0, 0)
                    End If
                    ' Each hatch area now includes the hub. The upper one runs from the +Pw/2 line
                    ' to the +Sx/2 line, left to its end at −M1, up to the hub top (26) and back
                    ' along it (27). The lower one mirrors this with rows 24 and 25.
                    SchraffurZeichen(New Double() {3, 4, 6, 5, 26, 27, 3}, D, M / 2) 'Schraffur Oben
                    SchraffurZeichen(New Double() {7, 8, 10, 9, 24, 25, 7}, D, M / 2) 'Schraffur Unten

                Case Is = "ZANN780_3"
                    ' ZANN780 view 3 adds the right hub: the bore lines run from −M1 to BI + M2.
                    ' The closed contour over rows 20 to 31 walks the top edge, the right hub (22
                    ' to 25, width M2, height m2K), the bottom edge and the left hub (28 to 31,
                    ' width M1, height m1K).
                    Dim D(31, 3) As Double : Gotozeile = 0
                    D(1, 0) = PbZ(0) - Ls : D(1, 1) = PbZ(1) + LkAnzeigen : D(1, 2) = PbZ(2)
                    D(2, 0) = PbZ(0) + BI + Ls : D(2, 1) = D(1, 1) : D(2, 2) = PbZ(2)
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) + PwAnzeigen : D(3, 2) = PbZ(2)
                    D(4, 0) = PbZ(0) + BI : D(4, 1) = D(3, 1) : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) - M1 : D(5, 1) = PbZ(1) + Sx / 2 : D(5, 2) = PbZ(2)
                    D(6, 0) = PbZ(0) + BI + M2 : D(6, 1) = D(5, 1) : D(6, 2) = PbZ(2)
                    D(7, 0) = D(5, 0) : D(7, 1) = PbZ(1) - Sx / 2 : D(7, 2) = PbZ(2)
                    D(8, 0) = D(6, 0) : D(8, 1) = D(7, 1) : D(8, 2) = PbZ(2)
                    D(9, 0) = D(0, 0) : D(9, 1) = D(3, 1) - Pw : D(9, 2) = PbZ(2)
                    D(10, 0) = D(4, 0) : D(10, 1) = D(9, 1) : D(10, 2) = PbZ(2)
                    D(11, 0) = D(1, 0) : D(11, 1) = PbZ(1) - LkAnzeigen : D(11, 2) = PbZ(2)
                    D(12, 0) = D(2, 0) : D(12, 1) = D(11, 1) : D(12, 2) = PbZ(2)
                    D(13, 0) = D(5, 0) - Ls : D(13, 1) = PbZ(1) : D(13, 2) = PbZ(2)
                    D(14, 0) = D(6, 0) + Ls : D(14, 1) = PbZ(1) : D(14, 2) = PbZ(2)
                    D(20, 0) = PbZ(0) : D(20, 1) = PbZ(1) + AkAnzeigen : D(20, 2) = PbZ(2)
                    D(21, 0) = PbZ(0) + BI : D(21, 1) = D(20, 1) : D(21, 2) = PbZ(2)
                    D(22, 0) = D(21, 0) : D(22, 1) = PbZ(1) + m2K / 2 : D(22, 2) = PbZ(2)
                    D(23, 0) = D(21, 0) + M2 : D(23, 1) = D(22, 1) : D(23, 2) = PbZ(2)
                    D(24, 0) = D(23, 0) : D(24, 1) = D(23, 1) - m2K : D(24, 2) = PbZ(2)
                    D(25, 0) = D(22, 0) : D(25, 1) = D(22, 1) - m2K : D(25, 2) = PbZ(2)
                    D(26, 0) = D(21, 0) : D(26, 1) = D(21, 1) - Ak : D(26, 2) = PbZ(2)
                    D(27, 0) = D(20, 0) : D(27, 1) = D(26, 1) : D(27, 2) = PbZ(2)
                    D(28, 0) = D(27, 0) : D(28, 1) = PbZ(1) - m1K / 2 : D(28, 2) = PbZ(2)
                    D(29, 0) = D(28, 0) - M1 : D(29, 1) = D(28, 1) : D(29, 2) = PbZ(2)
                    D(30, 0) = D(29, 0) : D(30, 1) = PbZ(1) + m1K / 2 : D(30, 2) = PbZ(2)
                    D(31, 0) = D(20, 0) : D(31, 1) = D(30, 1) : D(31, 2) = PbZ(2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    CadBefehl = CAD.AddLwPolyline(D, 20, 31, True) 'Kontur
                    If Sx <> 0 Then
                        CAD.AddLine(D, 5, 6, 0, 0) 'Bohrung Sx
                        CAD.AddLine(D, 7, 8, 0, 0) 'Bohrung Sx
                    End If
                    CAD.AddLine(D, 3, 4, 0, 0)  'Zahngrundlinie
                    CAD.AddLine(D, 9, 10, 0, 0)  'Zahngrundlinie
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 1, 2, 0, 0)
                        CAD.AddLine(D, 13, 14, 0, 0)
                        CAD.AddLine(D, 11, 12, 0, 0)
                    End If
                    ' Each hatch circles one half. The upper one goes 3 → 4 → 22 → 23 → 6 → 5 → 30
                    ' → 31 → 3: the Pw/2 line, the right hub side, the bore line, the left hub
                    ' side.
                    SchraffurZeichen(New Double() {3, 4, 22, 23, 6, 5, 30, 31, 3}, D, M / 2) 'Schraffur Oben
                    SchraffurZeichen(New Double() {7, 8, 24, 25, 10, 9, 28, 29, 7}, D, M / 2) 'Schraffur Unten

                Case Is = "ZA780_4", "ZAN780_4", "ZANN780_4"
                    ' View 4 reuses the view-1 circle table, but the outline is the contour from
                    ' ZahnradDrafsichtKontur. With mH, the row-0 and row-8 circles move to layer
                    ' 7.
                    Dim D(8, 3) As Double : Gotozeile = 0
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) : D(0, 3) = AkAnzeigen
                    D(1, 0) = PbZ(0) : D(1, 1) = PbZ(1) : D(1, 2) = PbZ(2) : D(1, 3) = LkAnzeigen
                    D(2, 0) = PbZ(0) : D(2, 1) = PbZ(1) : D(2, 2) = PbZ(2) : D(2, 3) = m1K / 2
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) : D(3, 2) = PbZ(2) : D(3, 3) = Sx / 2
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) + AkAnzeigen + Ls : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) : D(5, 1) = PbZ(1) - AkAnzeigen - Ls : D(5, 2) = PbZ(2)
                    D(6, 0) = PbZ(0) - AkAnzeigen - Ls : D(6, 1) = PbZ(1) : D(6, 2) = PbZ(2)
                    D(7, 0) = PbZ(0) + AkAnzeigen + Ls : D(7, 1) = PbZ(1) : D(7, 2) = PbZ(2)
                    D(8, 0) = PbZ(0) : D(8, 1) = PbZ(1) : D(8, 2) = PbZ(2) : D(8, 3) = PwAnzeigen
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    CadBefehl = ZahnradDrafsichtKontur(M, Zn, X1, Wf)
                    ' When ZahnradDrafsichtKontur returns Nothing, Exit Select skips the rest of
                    ' this view. The Block step below still runs over whatever was drawn.
                    If CadBefehl Is Nothing Then Exit Select
                    If Ez = "ZAN780_4" Or Ez = "ZANN780_4" Then CadBefehl = CAD.AddCircle(D, 2) 'Nabendurchmesser
                    If Sx <> 0 Then CadBefehl = CAD.AddCircle(D, 3) 'Bohrung
                    If mH.Checked = True Then  'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(D, 8)
                        CAD.AddCircle(D, 0)
                    End If
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddCircle(D, 1)
                    If mM.Checked = True Then 'Mittellinie
                        CAD.AddLine(D, 4, 5, 0, 0)
                        CAD.AddLine(D, 6, 7, 0, 0)
                    End If

                Case Is = "ZA780_5"
                    ' View 5 builds a solid: the contour is extruded by BI, minus a cylinder of
                    ' radius Sx/2 when Sx > 0. Rows 0/1 form an axis line from Z = −Ls to BI + Ls,
                    ' and rows 3/4 give LkAnzeigen circles at Z = 0 and Z = BI.
                    Dim D(4, 3) As Double : Gotozeile = 0
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) - Ls
                    D(1, 0) = D(0, 0) : D(1, 1) = D(0, 1) : D(1, 2) = PbZ(2) + BI + Ls 'Begrenzung
                    D(2, 0) = PbZ(0) : D(2, 1) = PbZ(1) : D(2, 2) = PbZ(2) : D(2, 3) = Sx / 2 'Bohrung
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) : D(3, 2) = PbZ(2) : D(3, 3) = LkAnzeigen
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) : D(4, 2) = PbZ(2) + BI : D(4, 3) = LkAnzeigen
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    CadBefehl = ZahnradDrafsichtKontur(M, Zn, X1, Wf)
                    CadBefehl = CAD.AddExtruded(CadBefehl, BI, 0)
                    If Sx > 0 Then
                        Körper = CAD.AddRegion(D, 2, 2)
                        Körper = CAD.AddExtruded(Körper, BI, 0)
                        CadBefehl = CAD.Subtraction3D(CadBefehl, Körper)
                    End If
                    If mH.Checked = True Then   'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(D, 3)
                        CAD.AddCircle(D, 4)
                    End If
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 0, 1, 0, 0)
                    End If

                Case Is = "ZAN780_5"
                    ' ZAN780 adds a hub of radius m1K/2 on the face Z = BI, extruded by M1 and
                    ' united with the gear. The bore circle sits at Z = M1 + BI and is extruded by
                    ' −BI − M1, so it reaches back to Z = 0 through hub and gear.
                    Dim D(5, 3) As Double : Gotozeile = 0
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) - Ls
                    D(1, 0) = D(0, 0) : D(1, 1) = D(0, 1) : D(1, 2) = PbZ(2) + M1 + BI + Ls
                    D(2, 0) = PbZ(0) : D(2, 1) = PbZ(1) : D(2, 2) = PbZ(2) + M1 + BI : D(2, 3) = Sx / 2
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) : D(3, 2) = PbZ(2) : D(3, 3) = LkAnzeigen
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) : D(4, 2) = PbZ(2) + BI : D(4, 3) = LkAnzeigen
                    D(5, 0) = PbZ(0) : D(5, 1) = PbZ(1) : D(5, 2) = PbZ(2) + BI : D(5, 3) = m1K / 2
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    CadBefehl = ZahnradDrafsichtKontur(M, Zn, X1, Wf)
                    CadBefehl = CAD.AddExtruded(CadBefehl, BI, 0)
                    Körper = CAD.AddRegion(D, 5, 5)
                    Körper = CAD.AddExtruded(Körper, M1, 0)
                    CadBefehl = CAD.Union3D(CadBefehl, Körper)
                    If Sx > 0 Then
                        Körper = CAD.AddRegion(D, 2, 2)
                        Körper = CAD.AddExtruded(Körper, -BI - M1, 0)
                        CadBefehl = CAD.Subtraction3D(CadBefehl, Körper)
                    End If
                    If mH.Checked = True Then   'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(D, 3)
                        CAD.AddCircle(D, 4)
                    End If
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 0, 1, 0, 0)
                    End If

                Case Is = "ZANN780_5"
                    ' ZANN780 puts a hub of radius m2K/2 on Z = BI extruded by M2, and one of
                    ' radius m1K/2 on Z = 0 extruded by −M1. The bore starts at Z = M2 + BI and
                    ' its extrusion of −BI − M1 − M2 ends at Z = −M1, matching the axis line from
                    ' −Ls − M1 to M2 + BI + Ls.
                    Dim D(6, 3) As Double : Gotozeile = 0
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) - Ls - M1
                    D(1, 0) = D(0, 0) : D(1, 1) = D(0, 1) : D(1, 2) = PbZ(2) + M2 + BI + Ls
                    D(2, 0) = PbZ(0) : D(2, 1) = PbZ(1) : D(2, 2) = PbZ(2) + M2 + BI : D(2, 3) = Sx / 2
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) : D(3, 2) = PbZ(2) : D(3, 3) = LkAnzeigen
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) : D(4, 2) = PbZ(2) + BI : D(4, 3) = LkAnzeigen
                    D(5, 0) = PbZ(0) : D(5, 1) = PbZ(1) : D(5, 2) = PbZ(2) + BI : D(5, 3) = m2K / 2
                    D(6, 0) = PbZ(0) : D(6, 1) = PbZ(1) : D(6, 2) = PbZ(2) : D(6, 3) = m1K / 2
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    CadBefehl = ZahnradDrafsichtKontur(M, Zn, X1, Wf)
                    CadBefehl = CAD.AddExtruded(CadBefehl, BI, 0)
                    Körper = CAD.AddRegion(D, 5, 5)
                    Körper = CAD.AddExtruded(Körper, M2, 0)
                    CadBefehl = CAD.Union3D(CadBefehl, Körper)
                    Körper = CAD.AddRegion(D, 6, 6)
                    Körper = CAD.AddExtruded(Körper, -M1, 0)
                    CadBefehl = CAD.Union3D(CadBefehl, Körper)
                    If Sx > 0 Then
                        Körper = CAD.AddRegion(D, 2, 2)
                        Körper = CAD.AddExtruded(Körper, -BI - M1 - M2, 0)
                        CadBefehl = CAD.Subtraction3D(CadBefehl, Körper)
                    End If
                    If mH.Checked = True Then   'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(D, 3)
                        CAD.AddCircle(D, 4)
                    End If
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 0, 1, 0, 0)
                    End If

                Case Is = "ZI780_1", "ZI780_4", "ZI780_5" 'Einstich-Zahnrad-Element
                    Dim D(10, 3) As Double
                    ' ZI780 views 1, 4 and 5 widen PwAnzeigen by X1, so PwAnzeigen = 21 with X1 =
                    ' 0.5 gives a row-0 radius of 21.5. Row 2 (radius ZUf/2) is the outer circle,
                    ' rows 4 to 7 the cross lines reaching Ls beyond it, row 8 an LkAnzeigen
                    ' circle at Z = ZÖf, and rows 9/10 an axis line from −Ls to ZÖf + Ls.
                    PwAnzeigen += X1
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) : D(0, 3) = PwAnzeigen
                    D(1, 0) = PbZ(0) : D(1, 1) = PbZ(1) : D(1, 2) = PbZ(2) : D(1, 3) = LkAnzeigen
                    D(2, 0) = PbZ(0) : D(2, 1) = PbZ(1) : D(2, 2) = PbZ(2) : D(2, 3) = ZUf / 2
                    D(3, 0) = PbZ(0) : D(3, 1) = PbZ(1) : D(3, 2) = PbZ(2) : D(3, 3) = AkAnzeigen
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) + ZUf / 2 + Ls : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) : D(5, 1) = PbZ(1) - ZUf / 2 - Ls : D(5, 2) = PbZ(2)
                    D(6, 0) = PbZ(0) - ZUf / 2 - Ls : D(6, 1) = PbZ(1) : D(6, 2) = PbZ(2)
                    D(7, 0) = PbZ(0) + ZUf / 2 + Ls : D(7, 1) = PbZ(1) : D(7, 2) = PbZ(2)
                    D(8, 0) = PbZ(0) : D(8, 1) = PbZ(1) : D(8, 2) = PbZ(2) + ZÖf : D(8, 3) = LkAnzeigen
                    D(9, 0) = PbZ(0) : D(9, 1) = PbZ(1) : D(9, 2) = PbZ(2) - Ls
                    D(10, 0) = PbZ(0) : D(10, 1) = PbZ(1) : D(10, 2) = PbZ(2) + ZÖf + Ls
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    Select Case Ez
                        Case Is = "ZI780_1"
                            Gotozeile = 270
                            ' View 1 draws the row-0 and row-2 circles on the outline layer and
                            ' the LkAnzeigen circle on layer 5. With mH, it adds the AkAnzeigen
                            ' circle on layer 7.
                            CAD.AddCircle(D, 0)
                            CAD.AddCircle(D, 2)
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddCircle(D, 1)
                            If mM.Checked = True Then 'Mittellinie
                                CAD.AddLine(D, 4, 5, 0, 0)
                                CAD.AddLine(D, 6, 7, 0, 0)
                            End If
                            If mH.Checked = True Then  'Teilkreis
                                Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                CAD.AddCircle(D, 3)
                            End If
                        Case Is = "ZI780_4"
                            Gotozeile = 270
                            ' View 4 makes a region of the outer circle and subtracts the tooth
                            ' contour from it.
                            CadBefehl = ZahnradDrafsichtKontur(M, Zn, X1, Wf)
                            Körper = CAD.AddRegion(D, 2, 2)
                            CAD.Subtraction3D(Körper, CadBefehl)
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddCircle(D, 1)
                            If mM.Checked = True Then 'Mittellinie
                                CAD.AddLine(D, 4, 5, 0, 0)
                                CAD.AddLine(D, 6, 7, 0, 0)
                            End If
                            If mH.Checked = True Then  'Teilkreis
                                Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                CAD.AddCircle(D, 0)
                                CAD.AddCircle(D, 3)
                            End If
                        Case Is = "ZI780_5"
                            Gotozeile = 270
                            CadBefehl = ZahnradDrafsichtKontur(M, Zn, X1, Wf)
                            Körper = CAD.AddRegion(D, 2, 2)
                            ' View 5 keeps the subtraction result and extrudes it by ZÖf. The
                            ' row-1 LkAnzeigen circle is drawn at Z = 0; with mH, the row-0 circle
                            ' and the row-8 circle at Z = ZÖf follow on layer 7.
                            CadBefehl = CAD.Subtraction3D(Körper, CadBefehl)
                            CAD.AddExtruded(CadBefehl, ZÖf, 0)
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddCircle(D, 1)
                            If mM.Checked = True Then CAD.AddLine(D, 9, 10, 0, 0) 'Mittellinie
                            If mH.Checked = True Then  'Teilkreis
                                Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                CAD.AddCircle(D, 0)
                                CAD.AddCircle(D, 8)
                            End If
                    End Select

                Case Is = "ZI780_2", "ZI780_3"
                    ' The ZI side views widen PwAnzeigen by 2·X1 and AkAnzeigen by X1, more than
                    ' the front views do. With PwAnzeigen = 21, AkAnzeigen = 19 and X1 = 0.5, the
                    ' lines sit at ±22 and ±19.5.
                    PwAnzeigen += X1 + X1
                    AkAnzeigen += X1
                    Dim D(17, 3) As Double : Gotozeile = 0
                    ' Rows 0 to 3 form the ZÖf by ZUf rectangle centred on the X axis. Rows 4 to
                    ' 7, 8 to 11 and 12 to 15 are paired lines at ±AkAnzeigen, ±LkAnzeigen (with
                    ' Ls overhang) and ±PwAnzeigen, and rows 16/17 form the centre line.
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) + ZUf / 2 : D(0, 2) = PbZ(2)
                    D(1, 0) = PbZ(0) + ZÖf : D(1, 1) = D(0, 1) : D(1, 2) = PbZ(2)
                    D(2, 0) = D(1, 0) : D(2, 1) = D(1, 1) - ZUf : D(2, 2) = PbZ(2)
                    D(3, 0) = D(0, 0) : D(3, 1) = D(2, 1) : D(3, 2) = PbZ(2)
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) + AkAnzeigen : D(4, 2) = PbZ(2)
                    D(5, 0) = PbZ(0) + ZÖf : D(5, 1) = D(4, 1) : D(5, 2) = PbZ(2)
                    D(6, 0) = D(4, 0) : D(6, 1) = PbZ(1) - AkAnzeigen : D(6, 2) = PbZ(2)
                    D(7, 0) = D(5, 0) : D(7, 1) = D(6, 1) : D(7, 2) = PbZ(2)
                    D(8, 0) = PbZ(0) - Ls : D(8, 1) = PbZ(1) + LkAnzeigen : D(8, 2) = PbZ(2)
                    D(9, 0) = PbZ(0) + ZÖf + Ls : D(9, 1) = D(8, 1) : D(9, 2) = PbZ(2)
                    D(10, 0) = D(8, 0) : D(10, 1) = PbZ(1) - LkAnzeigen : D(10, 2) = PbZ(2)
                    D(11, 0) = D(9, 0) : D(11, 1) = D(10, 1) : D(11, 2) = PbZ(2)
                    D(12, 0) = PbZ(0) : D(12, 1) = PbZ(1) + PwAnzeigen : D(12, 2) = PbZ(2)
                    D(13, 0) = PbZ(0) + ZÖf : D(13, 1) = D(12, 1) : D(13, 2) = PbZ(2)
                    D(14, 0) = D(12, 0) : D(14, 1) = PbZ(1) - PwAnzeigen : D(14, 2) = PbZ(2)
                    D(15, 0) = D(13, 0) : D(15, 1) = D(14, 1) : D(15, 2) = PbZ(2)
                    D(16, 0) = PbZ(0) - Ls : D(16, 1) = PbZ(1) : D(16, 2) = PbZ(2)
                    D(17, 0) = PbZ(0) + ZÖf + Ls : D(17, 1) = D(16, 1) : D(17, 2) = PbZ(2)
                    Select Case Ez
                        Case Is = "ZI780_2"
                            If vZ.Checked Then
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            End If
                            ' View 2 puts the rectangle on the vZ layer and the ±PwAnzeigen lines
                            ' on layer 3. With mH, the ±AkAnzeigen lines go on layer 7.
                            CAD.AddLwPolyline(D, 0, 3, True) 'Kontur
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(D, 12, 13, 0, 0)
                            CAD.AddLine(D, 14, 15, 0, 0)
                            If mH.Checked = True Then  'Teilkreis
                                Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                                CAD.AddLine(D, 4, 5, 0, 0)
                                CAD.AddLine(D, 6, 7, 0, 0)
                            End If
                        Case Is = "ZI780_3"
                            ' View 3 puts the rectangle and both line pairs on layer 1 regardless
                            ' of vZ. It then hatches on layer 8 the strips between the rectangle's
                            ' long edges and the ±AkAnzeigen lines.
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            CAD.AddLwPolyline(D, 0, 3, True) 'Kontur
                            CAD.AddLine(D, 12, 13, 0, 0)
                            CAD.AddLine(D, 14, 15, 0, 0)
                            CAD.AddLine(D, 4, 5, 0, 0)
                            CAD.AddLine(D, 6, 7, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            SchraffurZeichen(New Double() {0, 1, 5, 4, 0}, D, M / 2) 'Schraffur Oben
                            SchraffurZeichen(New Double() {6, 7, 2, 3, 6}, D, M / 2) 'Schraffur Unten
                    End Select
                    ' Both side views end with the ±LkAnzeigen lines on layer 5 and, with mM, the
                    ' centre line.
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(D, 8, 9, 0, 0)
                    CAD.AddLine(D, 10, 11, 0, 0)
                    If mM.Checked = True Then CAD.AddLine(D, 16, 17, 0, 0) 'Mittellinie

                Case Is = "ZS780_1", "ZSR780_1" 'Stirnbohrung-Zahnrad
                    Dim D(16, 3) As Double : Gotozeile = 0
                    ' View 1 of ZS/ZSR uses rows 0 to 3 as a square of side 2·Da and row 4 as a
                    ' circle of radius Da. Tiefe is the depth 2·M + X1 measured down from the top
                    ' edge.
                    Tiefe = M * 2 + X1 'Zahntiefe
                    ' Bk is half the chord that a horizontal line Tiefe below the top cuts from
                    ' the circle of radius Da. With DäBohrung = 40, M = 2 and X1 = 0 it is √(400 −
                    ' 256) = 12, so rows 7/8 lie at (±12, 16). If (Da − 2M − X1)² exceeds Da²,
                    ' Math.Sqrt returns NaN.
                    Bk = Math.Sqrt(Da ^ 2 - (Da - M * 2 - X1) ^ 2)
                    D(0, 0) = PbZ(0) - Da : D(0, 1) = PbZ(1) - Da : D(0, 2) = PbZ(2) '1.-Punkt
                    D(1, 0) = D(0, 0) : D(1, 1) = PbZ(1) + Da : D(1, 2) = PbZ(2) '2.-Punkt
                    D(2, 0) = PbZ(0) + Da : D(2, 1) = D(1, 1) : D(2, 2) = PbZ(2) '3.-Punkt
                    D(3, 0) = D(2, 0) : D(3, 1) = D(0, 1) : D(3, 2) = PbZ(2) '4.-Punkt
                    D(4, 0) = PbZ(0) : D(4, 1) = PbZ(1) : D(4, 2) = PbZ(2) : D(4, 3) = Da 'Kreis
                    ' Rows 5/6 are the depth line across the full square width.
                    D(5, 0) = D(1, 0) : D(5, 1) = D(1, 1) - Tiefe : D(5, 2) = D(1, 2)
                    D(6, 0) = D(2, 0) : D(6, 1) = D(5, 1) : D(6, 2) = D(5, 2)
                    D(7, 0) = PbZ(0) - Bk : D(7, 1) = D(1, 1) - Tiefe : D(7, 2) = D(0, 2)
                    D(8, 0) = PbZ(0) + Bk : D(8, 1) = D(1, 1) - Tiefe : D(8, 2) = D(0, 2)
                    ' Rows 9/10 lie at Y = Da − M across the square plus Ls. Rows 15/16 lie at the
                    ' same height across the chord plus Ls.
                    D(9, 0) = D(1, 0) - Ls : D(9, 1) = PbZ(1) + Da - M : D(9, 2) = PbZ(2)
                    D(10, 0) = D(2, 0) + Ls : D(10, 1) = D(9, 1) : D(10, 2) = PbZ(2)
                    ' Mittellinie
                    D(11, 0) = D(1, 0) - Ls : D(11, 1) = PbZ(1) : D(11, 2) = PbZ(2)
                    D(12, 0) = D(2, 0) + Ls : D(12, 1) = D(11, 1) : D(12, 2) = PbZ(2)
                    D(13, 0) = PbZ(0) : D(13, 1) = D(1, 1) + Ls : D(13, 2) = PbZ(2)
                    D(14, 0) = PbZ(0) : D(14, 1) = D(0, 1) - Ls : D(14, 2) = PbZ(2)
                    D(15, 0) = D(7, 0) - Ls : D(15, 1) = PbZ(1) + Da - M : D(15, 2) = PbZ(2)
                    D(16, 0) = D(8, 0) + Ls : D(16, 1) = D(9, 1) : D(16, 2) = PbZ(2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    ' ZS780 draws the square with its depth line, and ZSR780 the circle with its
                    ' chord. The line at Da − M follows on layer 5 in both, and mM adds the cross.
                    Select Case Ez
                        Case Is = "ZS780_1"
                            CAD.AddLwPolyline(D, 0, 3, True) 'Kontur
                            CAD.AddLine(D, 5, 6, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(D, 9, 10, 0, 0)
                        Case Is = "ZSR780_1"
                            CAD.AddCircle(D, 4)
                            CAD.AddLine(D, 7, 8, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(D, 15, 16, 0, 0)
                    End Select
                    If mM.Checked = True Then 'Mittellinie
                        CAD.AddLine(D, 11, 12, 0, 0)
                        CAD.AddLine(D, 13, 14, 0, 0)
                    End If

                Case Is = "ZS780_2", "ZSR780_2", "ZS780_3", "ZSR780_3", "ZS780_4", "ZSR780_4" 'ZS-Bohrung-Stirnrad-Zahnkranz-Element
                    ' Views 2 to 4 show the bore lengthwise. Rows 0 to 3 are a rectangle from X =
                    ' 0 to Dicke at Y = ±Da, rows 4/5 the centre line, rows 6/7 a line at Da − M
                    ' (both pairs with Ls overhang), and rows 8/9 a line at Da − 2M − X1 over the
                    ' length.
                    Dim D(18, 3) As Double : Gotozeile = 0
                    D(0, 0) = PbZ(0) : D(0, 1) = PbZ(1) - Da : D(0, 2) = PbZ(2)
                    D(1, 0) = D(0, 0) : D(1, 1) = PbZ(1) + Da : D(1, 2) = PbZ(2)
                    D(2, 0) = PbZ(0) + Dicke : D(2, 1) = D(1, 1) : D(2, 2) = PbZ(2)
                    D(3, 0) = D(2, 0) : D(3, 1) = D(0, 1) : D(3, 2) = PbZ(2)
                    D(4, 0) = D(0, 0) - Ls : D(4, 1) = PbZ(1) : D(4, 2) = PbZ(2)
                    D(5, 0) = D(2, 0) + Ls : D(5, 1) = D(4, 1) : D(5, 2) = PbZ(2)
                    D(6, 0) = D(4, 0) : D(6, 1) = D(1, 1) - M : D(6, 2) = PbZ(2)
                    D(7, 0) = D(5, 0) : D(7, 1) = D(6, 1) : D(7, 2) = PbZ(2)
                    D(8, 0) = D(1, 0) : D(8, 1) = D(1, 1) - M * 2 - X1 : D(8, 2) = PbZ(2)
                    D(9, 0) = D(2, 0) : D(9, 1) = D(8, 1) : D(9, 2) = PbZ(2)
                    ' Rows 10 and 11 are two points on the Da − M line, half a pitch (DI) apart.
                    D(10, 0) = D(1, 0) : D(10, 1) = D(6, 1) : D(10, 2) = PbZ(2)
                    D(11, 0) = D(10, 0) + DI : D(11, 1) = D(6, 1) : D(11, 2) = PbZ(2)
                    ' Rows 12 to 15 take the Inters results for rows 10 and 11 with the angle
                    ' values 250, 70, 110 and 290 (each 20 away from 90 or 270) against the line
                    ' of rows 8–9 or 1–2. They give the lower and upper ends of the two flanks of
                    ' one tooth.
                    Schnitt = CAD.Inters(D, 10, Nothing, Fu.GradInBogenmass(250), 8, 9, Nothing, 3)
                    D(12, 0) = CDbl(Schnitt(0)) : D(12, 1) = CDbl(Schnitt(1)) : D(12, 2) = CDbl(Schnitt(2))
                    Schnitt = CAD.Inters(D, 10, Nothing, Fu.GradInBogenmass(70), 1, 2, Nothing, 3)
                    D(13, 0) = CDbl(Schnitt(0)) : D(13, 1) = CDbl(Schnitt(1)) : D(13, 2) = CDbl(Schnitt(2))
                    Schnitt = CAD.Inters(D, 11, Nothing, Fu.GradInBogenmass(110), 1, 2, Nothing, 3)
                    D(14, 0) = CDbl(Schnitt(0)) : D(14, 1) = CDbl(Schnitt(1)) : D(14, 2) = CDbl(Schnitt(2))
                    Schnitt = CAD.Inters(D, 11, Nothing, Fu.GradInBogenmass(290), 8, 9, Nothing, 3)
                    D(15, 0) = CDbl(Schnitt(0)) : D(15, 1) = CDbl(Schnitt(1)) : D(15, 2) = CDbl(Schnitt(2))
                    ' Row 16 is row 12 moved by one pitch Cy, so rows 13 to 16 form one repeating
                    ' period of the profile.
                    D(16, 0) = D(12, 0) + Cy : D(16, 1) = D(12, 1) : D(16, 2) = D(1, 2)
                    ' Anzahl counts the quarter pitches in Dicke, rounded by CShort. D1 gets
                    ' Anzahl + 5 rows (indices 0 to Anzahl + 4): four outline points plus room for
                    ' the profile.
                    Anzahl = CShort(Dicke / CH)
                    Dim D1(Anzahl + 1 + 3, 3) As Double
                    ' D1 rows 0 to 3 go right edge top, right edge bottom, left edge bottom, then
                    ' row 10 of D, where the profile starts. Row 0 is overwritten later by the
                    ' closing intersection.
                    D1(0, 0) = PbZ(0) + Dicke : D1(0, 1) = PbZ(1) + Da : D1(0, 2) = PbZ(2)
                    D1(1, 0) = D1(0, 0) : D1(1, 1) = PbZ(1) - Da : D1(1, 2) = PbZ(2)
                    D1(2, 0) = PbZ(0) : D1(2, 1) = D1(1, 1) : D1(2, 2) = PbZ(2)
                    D1(3, 0) = D(10, 0) : D1(3, 1) = D(10, 1) : D1(3, 2) = D(10, 2)
                    i = 0
                    ' Each pass copies rows 13 to 16, shifted by i pitches, into four D1 rows. The
                    ' last pass usually runs past the end of D1, and the empty Catch drops the
                    ' rest of that pass while keeping the rows it already wrote. With Dicke = 10
                    ' and M = 2, Anzahl = 6 and D1 has rows 0 to 10; pass 4 fills rows 4 to 7, and
                    ' pass 8 fills 8 to 10, then fails at row 11.
                    For O = 4 To Anzahl + 4 Step 4
                        Try
                            For p = 0 To 3
                                D1(O + p, 0) = D(13 + p, 0) + Cy * i
                                D1(O + p, 1) = D(13 + p, 1)
                                D1(O + p, 2) = D(13 + p, 2)
                            Next p
                            i += 1
                        Catch ex As Exception
                        End Try
                    Next O
                    ' D1 has four columns, so Length / 4 − 1 is its last row, Anzahl + 4 (10 in
                    ' the example). Rows 17 and 18 of D take the last two profile points.
                    Letzter = CShort(D1.Length / 4 - 1)
                    D(17, 0) = D1(Letzter - 1, 0) : D(17, 1) = D1(Letzter - 1, 1) : D(17, 2) = D1(Letzter - 1, 2)
                    D(18, 0) = D1(Letzter, 0) : D(18, 1) = D1(Letzter, 1) : D(18, 2) = D1(Letzter, 2)
                    ' The last profile segment is cut with the right edge (rows 2, 3). The point
                    ' goes to D1 row 0 and row Letzter, so the profile ends on the right edge and
                    ' the closed polyline over rows 0 to Letzter − 1 closes through that point.
                    Schnitt = CAD.Inters(D, 2, 3, Nothing, 17, 18, Nothing, 3)
                    D1(0, 0) = CDbl(Schnitt(0)) : D1(0, 1) = CDbl(Schnitt(1)) : D1(0, 2) = CDbl(Schnitt(2))
                    D1(Letzter, 0) = D1(0, 0) : D1(Letzter, 1) = D1(0, 1) : D1(Letzter, 2) = D1(0, 2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If

                    ' View 2 draws only the rectangle, and view 3 the profiled outline. View 4
                    ' adds a hatch over rows 0 to Letzter on layer 8, with CSng(M) and 45 passed
                    ' to AddHatch.
                    Select Case Ez
                        Case Is = "ZS780_2", "ZSR780_2"
                            CAD.AddLwPolyline(D, 0, 3, True) 'Kontur
                        Case Is = "ZS780_3", "ZSR780_3"
                            CAD.AddLwPolyline(D1, 0, Letzter - 1, True) 'Kontur
                        Case Is = "ZS780_4", "ZSR780_4"
                            CAD.AddLwPolyline(D1, 0, Letzter - 1, True) 'Kontur
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            CAD.AddHatch(D1, 0, Letzter, -1, -1, CSng(M), 45, False, 0)
                    End Select

                    ' The Da − M line is always drawn on layer 5. The centre line is drawn only
                    ' for ZSR780 views 2 and 3 with mM, and the Da − 2M − X1 line on layer 7 with
                    ' mH.
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(D, 6, 7, 0, 0)
                    If mM.Checked = True Then  'Mittellinie
                        Select Case Ez
                            Case Is = "ZSR780_2", "ZSR780_3"
                                CAD.AddLine(D, 4, 5, 0, 0)
                        End Select
                    End If
                    If mH.Checked = True Then  'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddLine(D, 8, 9, 0, 0)
                    End If

                Case Is = "ZS780_5", "ZSR780_5"
                    ' View 5 cuts grooves into a solid. A small profile at Z = −Da is extruded,
                    ' turned and repeated along Dicke, and each copy is subtracted.
                    Dim D(24, 3) As Double : Gotozeile = 0
                    CadBefehl = Nothing
                    ' Rows 0 to 2 lie on Y = 0 at X = Da − 2M − X1, Da − M and Da + 0.1, so the
                    ' profile reaches 0.1 past Da; with DäBohrung = 40, M = 2 and X1 = 0 they sit
                    ' at 16, 18 and 20.1. Row 3 is row 1 moved by DI along Y.
                    D(0, 0) = PbZ(0) + Ew - M - X1 : D(0, 1) = PbZ(1) : D(0, 2) = PbZ(2) - Da
                    D(1, 0) = PbZ(0) + Ew : D(1, 1) = D(0, 1) : D(1, 2) = D(0, 2)
                    D(2, 0) = PbZ(0) + Ew + M + 0.1 : D(2, 1) = D(0, 1) : D(2, 2) = D(0, 2)
                    D(3, 0) = D(1, 0) : D(3, 1) = D(1, 1) + DI : D(3, 2) = D(0, 2)
                    ' Rows 4 to 7 come from Inters of rows 1 and 3 at the angle values 160, 200,
                    ' EingriffsWinkelGrad and −20, against lines through rows 0 and 2 at angle
                    ' value 90 or −90. Row 8 repeats row 4, so the region over rows 4 to 8 closes.
                    Schnitt = CAD.Inters(D, 1, Nothing, Fu.GradInBogenmass(160), 0, Nothing, Fu.GradInBogenmass(90), 3)
                    D(4, 0) = CDbl(Schnitt(0)) : D(4, 1) = CDbl(Schnitt(1)) : D(4, 2) = CDbl(Schnitt(2))
                    Schnitt = CAD.Inters(D, 3, Nothing, Fu.GradInBogenmass(200), 0, Nothing, Fu.GradInBogenmass(90), 3)
                    D(5, 0) = CDbl(Schnitt(0)) : D(5, 1) = CDbl(Schnitt(1)) : D(5, 2) = CDbl(Schnitt(2))
                    Schnitt = CAD.Inters(D, 3, Nothing, Fu.GradInBogenmass(EingriffsWinkelGrad), 2, Nothing, Fu.GradInBogenmass(90), 3)
                    D(6, 0) = CDbl(Schnitt(0)) : D(6, 1) = CDbl(Schnitt(1)) : D(6, 2) = CDbl(Schnitt(2))
                    Schnitt = CAD.Inters(D, 1, Nothing, Fu.GradInBogenmass(-20), 2, Nothing, Fu.GradInBogenmass(-90), 3)
                    D(7, 0) = CDbl(Schnitt(0)) : D(7, 1) = CDbl(Schnitt(1)) : D(7, 2) = CDbl(Schnitt(2))
                    D(8, 0) = D(4, 0) : D(8, 1) = D(4, 1) : D(8, 2) = D(4, 2)
                    ' Rows 9 to 13 form a closed square of side 2·Da, with row 13 repeating row 9.
                    ' Row 14 is a circle of radius Da; these are the ZS780 and ZSR780 base bodies.
                    D(9, 0) = PbZ(0) - Da : D(9, 1) = PbZ(1) - Da : D(9, 2) = PbZ(2)
                    D(10, 0) = D(9, 0) : D(10, 1) = PbZ(1) + Da : D(10, 2) = PbZ(2)
                    D(11, 0) = PbZ(0) + Da : D(11, 1) = D(10, 1) : D(11, 2) = PbZ(2)
                    D(12, 0) = D(11, 0) : D(12, 1) = D(9, 1) : D(12, 2) = PbZ(2)
                    D(13, 0) = D(9, 0) : D(13, 1) = D(9, 1) : D(13, 2) = D(9, 2)
                    D(14, 0) = PbZ(0) : D(14, 1) = PbZ(1) : D(14, 2) = PbZ(2) : D(14, 3) = Da
                    ' Rows 15 and 16 start at the origin. Row 16 stays there as the turn and move
                    ' origin, while row 15 gets Z = −X for each copy, so each copy moves from row
                    ' 16 to row 15.
                    D(15, 0) = PbZ(0) : D(15, 1) = PbZ(1) : D(15, 2) = PbZ(2)
                    D(16, 0) = PbZ(0) : D(16, 1) = PbZ(1) : D(16, 2) = PbZ(2)
                    ' Rows 17/18 form the axis line from Z = Ls down to −Dicke − Ls. Rows 19 to 22
                    ' form a rectangle at X = Da − M spanning Y = ±Da and Z = 0 to −Dicke.
                    D(17, 0) = PbZ(0) : D(17, 1) = PbZ(1) : D(17, 2) = PbZ(2) + Ls
                    D(18, 0) = PbZ(0) : D(18, 1) = PbZ(1) : D(18, 2) = PbZ(2) - Dicke - Ls
                    D(19, 0) = D(11, 0) - M : D(19, 1) = D(10, 1) : D(19, 2) = PbZ(2)
                    D(20, 0) = D(19, 0) : D(20, 1) = D(9, 1) : D(20, 2) = PbZ(2)
                    D(21, 0) = D(20, 0) : D(21, 1) = D(20, 1) : D(21, 2) = PbZ(2) - Dicke
                    D(22, 0) = D(19, 0) : D(22, 1) = D(19, 1) : D(22, 2) = D(21, 2)
                    If vZ.Checked Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    Else : Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    End If
                    ' Both base bodies are extruded by −Dicke, so the solid spans Z = 0 to −Dicke.
                    Select Case Ez
                        Case Is = "ZS780_5"
                            CadBefehl = CAD.AddRegion(D, 9, 13)
                            CadBefehl = CAD.AddExtruded(CadBefehl, -Dicke, 0)
                        Case Is = "ZSR780_5"
                            CadBefehl = CAD.AddRegion(D, 14, 14)
                            CadBefehl = CAD.AddExtruded(CadBefehl, -Dicke, 0)
                    End Select
                    Körper = CAD.AddRegion(D, 4, 8)
                    Körper = CAD.AddExtruded(Körper, DäBohrung, 0)
                    ' The groove profile, extruded by DäBohrung, is turned about X through row 16
                    ' by the value for 90.
                    CAD.RotateObjekt(Körper, D, 16, "X", Fu.GradInBogenmass(90))
                    ' Copies land at Z = −Cy, −2·Cy and so on, while X stays at most Dicke + Cy,
                    ' and each copy is subtracted from the solid. With Dicke = 10 and Cy ≈ 6.283,
                    ' there are two copies, at −6.283 and −12.566; the unshifted original is
                    ' subtracted after the loop.
                    For X = Cy To Dicke + Cy Step Cy
                        Kopie = Körper.copy()
                        D(15, 2) = -X
                        CAD.MoveObjekt(Kopie, D, 16, 15)
                        CadBefehl = CAD.Subtraction3D(CadBefehl, Kopie)
                    Next X
                    CAD.Subtraction3D(CadBefehl, Körper)
                    If mH.Checked = True Then  'Teilkreis
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.Add3DPolyline(D, 19, 22, True)
                    End If
                    If mM.Checked = True Then 'Mittellinie
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(D, 17, 18, 0, 0)
                    End If
                    ' For ZS780_5, every element drawn since ErstesElement is turned by −π/2 about
                    ' Y around PbZ and moved by Da, given as the last distance value. ZSR780_5
                    ' keeps its position.
                    LetztesElement = CAD.LetztesElementIndex()
                    Select Case Ez
                        Case Is = "ZS780_5"
                            CAD.Rotate(ErstesElement, LetztesElement, PbZ, "Y"c, -Math.PI / 2)
                            CAD.MoveDistance(CShort(ErstesElement), CShort(LetztesElement), PbZ, 0, 0, Da)
                        Case Is = "ZSR780_5"
                    End Select
            End Select

            ' LetztesElement closes the drawn range. All collects the parameters as strings per
            ' norm, and its unused slots hold the literal 0 converted to "0"; an unknown norm
            ' leaves All as Nothing.
            LetztesElement = CAD.LetztesElementIndex() 'letztes Element Zahnrad
            'Einfügen Zahnrad
            Select Case Normname 'welches Zahnad?
                Case Is = "ZA780"
                    All = New String() {Ez, Fu.DoubleInString(Zn), Fu.DoubleInString(M), Fu.DoubleInString(X1), Fu.DoubleInString(Av), Fu.DoubleInString(DF), Fu.DoubleInString(BI), Fu.DoubleInString(Sx), 0, 0, 0, 0}
                Case Is = "ZAN780"   'Z Stirnrad-Zahnrad Nabe
                    All = New String() {Ez, Fu.DoubleInString(Zn), Fu.DoubleInString(M), Fu.DoubleInString(X1), Fu.DoubleInString(Av), Fu.DoubleInString(DF), Fu.DoubleInString(BI), Fu.DoubleInString(Sx), Fu.DoubleInString(m1K), Fu.DoubleInString(M1), 0, 0}
                Case Is = "ZANN780"   'Z Stirnrad-Zahnrad Nabe-Nabe
                    All = New String() {Ez, Fu.DoubleInString(Zn), Fu.DoubleInString(M), Fu.DoubleInString(X1), Fu.DoubleInString(Av), Fu.DoubleInString(DF), Fu.DoubleInString(BI), Fu.DoubleInString(Sx), Fu.DoubleInString(m1K), Fu.DoubleInString(M1), Fu.DoubleInString(m2K), Fu.DoubleInString(M2)}
                Case Is = "ZI780"     'ZI-Einstich-Zahnrad
                    All = New String() {Ez, Fu.DoubleInString(Zn), Fu.DoubleInString(M), 0, 0, 0, Fu.DoubleInString(ZUf), Fu.DoubleInString(ZÖf), 0, 0, 0, 0}
                Case Is = "ZS780", "ZSR780"     'ZS-Bohrung-Zahnrad, ZSR-Stirnbohrung-Riefen-Zahnrad
                    All = New String() {Ez, Fu.DoubleInString(Zn), Fu.DoubleInString(M), 0, 0, 0, Fu.DoubleInString(Dicke), Fu.DoubleInString(DäBohrung), 0, 0, 0, 0}
                Case Else : All = Nothing
            End Select

            ' Only view "4" goes through Block.Einfügen and Block.Tauschen; every other view, the
            ' solid view 5 included, uses Einfügen2d and Tauschen2d. WieErstellen 0 and 1 differ
            ' only in the ninth Einfügen argument (False or True). WieErstellen 2 replaces the
            ' block, and Tauschen gets −1 where the insert calls get Gotozeile.
            If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = "4" Then
                Select Case WieErstellen
                    Case 0 : Block.Einfügen("", Nothing, ErstesElement, LetztesElement, St, p1, CShort(Gotozeile), 1, False, "", All, Nothing, True)
                    Case 1 : Block.Einfügen("", Nothing, ErstesElement, LetztesElement, St, p1, CShort(Gotozeile), 1, True, "", All, Nothing, True)
                    Case 2 : Block.Tauschen(Nothing, ErstesElement, LetztesElement, St, p1, -1, 1, False, "", All)
                End Select
            Else
                Select Case WieErstellen
                    Case 0 : Block.Einfügen2d("", Nothing, ErstesElement, LetztesElement, St, p1, CShort(Gotozeile), 1, False, "", All, Nothing)
                    Case 1 : Block.Einfügen2d("", Nothing, ErstesElement, LetztesElement, St, p1, CShort(Gotozeile), 1, True, "", All, Nothing)
                    Case 2 : Block.Tauschen2d(Nothing, ErstesElement, LetztesElement, St, p1, "", All, Nothing)
                End Select
            End If

            ' The restore calls and the final Fenster.EinAus run after the Block step on every
            ' path inside this If.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.StatusAnzeige("", False, True)
            CAD.ZurückEnde()

            Fenster.EinAus(Me, True, True)

        End If

    End Sub

#End Region
End Class
End Namespace
