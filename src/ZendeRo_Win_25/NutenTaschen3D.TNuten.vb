' Handles the T-slot (TN_) inputs on this form: it keeps the dimension fields consistent with one
' another, stores each value with Schreiben under Key, lists preset sizes from TNutenListen and
' shows details of the chosen preset. It can also copy a preset into the fields and build the slot
' in CAD as a solid, frame lines and an XData string. The shared aktuall flag is cleared while
' code changes controls, so TN_Werte_SelectedIndexChanged neither saves the index nor redraws the
' info text during that time. Erstellen wraps the geometry builders between ErstellenStart and
' erstellenEnde and picks the builder from the stored value "W".
Namespace ZendeRo_Win_25
Partial Public Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

    '########## T-Nut #############################################################################################################################################

    Public Sub TN_EingabeNutÜberprüfen(ByVal von As String)
        ' All seven inputs are copied into Doubles so that the rules below adjust the copies, and
        ' every field is written back afterwards.
        Dim TN_aD As Double = Convert.ToDouble(TN_a.Value)             'Wert der Nut
        Dim TN_bD As Double = Convert.ToDouble(TN_b.Value)             'Wert der Nut
        Dim TN_cD As Double = Convert.ToDouble(TN_c.Value)             'Wert der Nut
        Dim TN_hD As Double = Convert.ToDouble(TN_h.Value)             'Wert der Nut
        Dim TN_nD As Double = Convert.ToDouble(TN_n.Value)             'Wert der Nut
        Dim TN_r1D As Double = Convert.ToDouble(TN_r1.Value)             'Wert der Nut
        Dim TN_r2D As Double = Convert.ToDouble(TN_r2.Value)             'Wert der Nut

        ' The a/b rule uses only the larger radius: b must exceed a by twice the larger radius.
        Dim TN_r1r2D As Double = Math.Max(TN_r1D, TN_r2D)               'größerer Radius

        aktuall = False
        ' von names the field the user changed. Only the other values are adjusted, so the edited
        ' value is kept. An unknown von adjusts nothing, but all values are still written back
        ' below.
        Select Case von
            Case "A" 'Wenn "A" Wert verändert wurde
                ' Example: a=10, r1=1, r2=2 gives a larger radius of 2. With b=13, 10 >= 13-4
                ' holds, so b becomes 10+4+1=15.
                If TN_aD >= TN_bD - (TN_r1r2D * 2) Then TN_bD = TN_aD + (TN_r1r2D * 2) + 1
            Case "B" 'Wenn "B" Wert verändert wurde
                If TN_bD <= TN_aD + (TN_r1r2D * 2) Then TN_aD = TN_bD - (TN_r1r2D * 2) - 1
            Case "C" 'Wenn "C" Wert verändert wurde
                ' When c is not above r1+r2, both radii become just under half of c. For example,
                ' c=3 gives 1.4 each, and the sum 2.8 is less than 3.
                If TN_cD <= TN_r1D + TN_r2D Then
                    TN_r1D = TN_cD / 2 - 0.1
                    TN_r2D = TN_cD / 2 - 0.1
                End If
                ' h must stay above c.
                If TN_cD >= TN_hD Then TN_hD = TN_cD + 1
            Case "H" 'Wenn "H" Wert verändert wurde
                ' c is lowered first and the radii are checked against the new c, so these two
                ' steps must stay in this order.
                If TN_hD <= TN_cD Then TN_cD = TN_hD - 1
                If TN_cD <= TN_r1D + TN_r2D Then
                    TN_r1D = TN_cD / 2 - 0.1
                    TN_r2D = TN_cD / 2 - 0.1
                End If
            Case "N" 'Wenn "N" Wert verändert wurde
                ' n plus c must stay below h. Example: n=5, c=4, h=8 gives 5 >= 4, so h becomes
                ' 10.
                If TN_nD >= TN_hD - TN_cD Then TN_hD = TN_nD + TN_cD + 1
            Case "R1" 'Wenn "R1" Wert verändert wurde
                ' Example: a=10, b=13, r1=2 gives 2 >= 1.5, so b becomes 10+2+2+1=15.
                If TN_r1D >= (TN_bD - TN_aD) / 2 Then TN_bD = TN_aD + TN_r1D + TN_r1D + 1
                ' Raising c can break the rule h > c, so h is checked after it.
                If TN_r1D + TN_r2D >= TN_cD Then TN_cD = TN_r1D + TN_r2D + 1
                If TN_cD >= TN_hD Then TN_hD = TN_cD + 1
            Case "R2" 'Wenn "R2" Wert verändert wurde
                ' r2 is compared with half of b alone, not with the gap between b and a.
                If TN_r2D >= TN_bD / 2 Then TN_bD = TN_r2D + TN_r2D + 1
                If TN_r1D + TN_r2D >= TN_cD Then TN_cD = TN_r1D + TN_r2D + 1
                If TN_cD >= TN_hD Then TN_hD = TN_cD + 1
        End Select

        ' Each field has its own Try. If the control rejects the value, that field turns red and
        ' is not stored, and the remaining fields are still written and stored.
        Try
            TN_a.Value = TN_aD
            TN_a.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_A", TN_a.Value)
        Catch ex As Exception                                             'Fehler
            TN_a.ForeColor = Color.Red
        End Try
        Try
            TN_b.Value = TN_bD
            TN_b.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_B", TN_b.Value)
        Catch ex As Exception                                             'Fehler
            TN_b.ForeColor = Color.Red
        End Try
        Try
            TN_c.Value = TN_cD
            TN_c.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_C", TN_c.Value)
        Catch ex As Exception                                             'Fehler
            TN_c.ForeColor = Color.Red
        End Try
        Try
            TN_h.Value = TN_hD
            TN_h.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_H", TN_h.Value)
        Catch ex As Exception                                             'Fehler
            TN_h.ForeColor = Color.Red
        End Try
        Try
            TN_n.Value = TN_nD
            TN_n.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_N", TN_n.Value)
        Catch ex As Exception                                             'Fehler
            TN_n.ForeColor = Color.Red
        End Try
        Try
            TN_r1.Value = TN_r1D
            TN_r1.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_R1", TN_r1.Value)
        Catch ex As Exception                                             'Fehler
            TN_r1.ForeColor = Color.Red
        End Try
        Try
            TN_r2.Value = TN_r2D
            TN_r2.ForeColor = Color.FromName("WindowText")
            Schreiben(Key, "TN_r2", TN_r2.Value)
        Catch ex As Exception                                             'Fehler
            TN_r2.ForeColor = Color.Red
        End Try
        ' aktuall is set to True at the end whatever its value was on entry.
        aktuall = True
    End Sub

    ''' <summary>
    ''' Refills the preset list with the first column of each "♪"-separated record, then reselects
    ''' the stored position.
    ''' </summary>
    Public Sub TN_ListenEinlesenAK()
        Dim i As Short
        Dim LiTnut As LiTnut
        Dim Liste As Array
        Dim ArrayZeile As Array

        ' aktuall is saved and cleared so that clearing and reselecting the list does not run the
        ' selection handler's save and redraw. The earlier value is restored at the end.
        Dim aktuallA As Boolean = aktuall   'sichern akt
        aktuall = False

        LiTnut = TNutenListen()
        Liste = LiTnut.Überschrift.Split("|")
        TN_Werte.Items.Clear()
        Liste = LiTnut.Daten.Split("♪")
        For i = 0 To Liste.Length - 1
            ArrayZeile = Liste(i).ToString.Split("|")
            TN_Werte.Items.Add(ArrayZeile(0))
        Next i

        TN_Werte.SelectedIndex = Lesen(Key, "TN_WertPos") 'wieder vorauswählen

        aktuall = aktuallA  'zurücksetzen
    End Sub

    ''' <summary>
    ''' Finds the record at the stored position and writes its description plus one "Name.....:
    ''' value" line per header column into InfoText. If the position matches no record, InfoText is
    ''' left unchanged.
    ''' </summary>
    Public Sub TN_AnzeigeAK()
        Dim i As Short
        Dim ii As Short
        Dim LiTnut As LiTnut
        Dim Liste As Array
        Dim ArrayWerte As Array
        Dim ArrayÜberschrift As Array

        Dim Tiefe As String = ""
        Dim Beschreibung As String

        LiTnut = TNutenListen()
        Liste = LiTnut.Daten.Split("♪")
        Dim TN_WertPos As Short = Lesen(Key, "TN_WertPos")
        For i = 0 To Liste.Length - 1
            If TN_WertPos = i Then
                ArrayWerte = Liste(i).ToString().Split("|")
                ArrayÜberschrift = LiTnut.Überschrift.Split("|")
                Beschreibung = LiTnut.Beschreibung
                For ii = 0 To ArrayÜberschrift.Length - 1
                    Select Case ii
                        ' Column 3 gets no line of its own. It is kept and appended to the column
                        ' 4 line as "h.......: value-depth", which works only because the loop
                        ' reaches column 3 before column 4.
                        Case 3      'Tiefe
                            Tiefe = ArrayWerte(ii).ToString.Trim
                        Case 4      'Höhe
                            Beschreibung = Beschreibung & vbNewLine & "   " & "h".PadRight(7, ".") & ": " &
                                           ArrayWerte(ii).ToString.Trim & "-" & Tiefe
                        Case Else
                            Beschreibung = Beschreibung & vbNewLine & "   " & ArrayÜberschrift(ii).PadRight(7, ".") & ": " & ArrayWerte(ii).ToString.Trim
                    End Select
                Next ii
                InfoText.Text = Beschreibung
            End If
        Next i
    End Sub

    Private Sub TN_Werte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TN_Werte.SelectedIndexChanged
        ' The handler acts only while aktuall is True, that is, when the user makes the change. It
        ' stores the index and refreshes the info text.
        If aktuall Then
            Schreiben(Key, "TN_WertPos", TN_Werte.SelectedIndex)
            TN_AnzeigeAK()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected preset into the input fields and stores each one. Column 3 is skipped,
    ''' and columns 4 to 7 go to h, n, r1 and r2. The consistency rules of TN_EingabeNutÜberprüfen
    ''' are not applied here.
    ''' </summary>
    Private Sub TNutInEingabe_Click(sender As Object, e As EventArgs) Handles TNutInEingabe.Click
        aktuall = False
        Dim LiTnut As LiTnut
        Dim Liste As Array
        Dim ArrayZeile As Array
        Dim i As Short

        LiTnut = TNutenListen()
        Liste = LiTnut.Daten.Split("♪")
        i = Lesen(Key, "TN_WertPos")
        ArrayZeile = Liste(i).Split("|")

        TN_a.Value = StringInDouble(ArrayZeile(0))
        Schreiben(Key, "TN_A", TN_a.Value)
        TN_b.Value = StringInDouble(ArrayZeile(1))
        Schreiben(Key, "TN_B", TN_b.Value)
        TN_c.Value = StringInDouble(ArrayZeile(2))
        Schreiben(Key, "TN_C", TN_c.Value)
        TN_h.Value = StringInDouble(ArrayZeile(4))
        Schreiben(Key, "TN_H", TN_h.Value)
        TN_n.Value = StringInDouble(ArrayZeile(5))
        Schreiben(Key, "TN_N", TN_n.Value)
        TN_r1.Value = StringInDouble(ArrayZeile(6))
        Schreiben(Key, "TN_R1", TN_r1.Value)
        TN_r2.Value = StringInDouble(ArrayZeile(7))
        Schreiben(Key, "TN_R2", TN_r2.Value)

        aktuall = True
    End Sub

    ''' <summary>
    ''' Builds the slot profile in the XY plane with the origin at the top centre of the slot.
    ''' Points 1 to 14 trace the outline, and point 15 repeats point 1 to close it. The region is
    ''' extruded by -L. Points 16 to 21 are frame lines that reach MUb beyond the solid. The XData
    ''' string is returned.
    ''' </summary>
    Private Function TNut(ByVal MUb As Double, ByVal Art As String) As String
        Dim Xdata
        Dim Pkt(21, 3) As Double 'Punkt,0=X, 1=Y, 2=Z,     3=Tangente

        CAD.StatusAnzeige(Sp.NT3(0), False, True)

        Dim TNutRA As Double = Convert.ToDouble(TN_a.Value)             'Durchmesser der Nut
        ' TNutRi and Ub are half of a and half of b, so the outline is symmetric about X=0.
        Dim TNutRi As Double = TNutRA / 2
        Dim TNutIB As Double = Convert.ToDouble(TN_b.Value)             'Innen durchmesser im Blech
        Dim Ub As Double = TNutIB / 2
        Dim TNutAH As Double = Convert.ToDouble(TN_c.Value)             'Druchmesser Absatz der tiefe
        Dim TNutTN As Double = Convert.ToDouble(TN_h.Value)             'Tiefe der Nut
        Dim TNutBr As Double = Convert.ToDouble(TN_n.Value)             'Tiefe Breite der Nut
        Dim TNutR1 As Double = Convert.ToDouble(TN_r1.Value)             'Nutenradius
        Dim TNutR2 As Double = Convert.ToDouble(TN_r2.Value)             'Ecken Radius
        Dim TNutL As Double = Convert.ToDouble(TN_L.Value)             'Länge der Nut

        'Nullpunkt setzen ----------------------------------------------
        Pkt(0, 0) = 0
        Pkt(0, 1) = 0
        Pkt(0, 2) = 0
        'Aussen unten
        Pkt(1, 0) = Pkt(0, 0) - TNutRi - TNutBr
        Pkt(1, 1) = Pkt(0, 1)
        Pkt(1, 2) = Pkt(0, 2)
        'Innen unten
        Pkt(2, 0) = Pkt(0, 0) - TNutRi
        Pkt(2, 1) = Pkt(0, 1) - TNutBr
        Pkt(2, 2) = Pkt(0, 2)
        'Abstand
        Pkt(3, 0) = Pkt(2, 0)
        ' The wide part of the slot lies between y=-h+c and y=-h. Example: h=16, c=8 gives y=-8
        ' here and y=-16 at points 7 and 8.
        Pkt(3, 1) = Pkt(0, 1) - TNutTN + TNutAH
        Pkt(3, 2) = Pkt(0, 2)
        'Abstand
        Pkt(4, 0) = Pkt(0, 0) - Ub + TNutR1
        Pkt(4, 1) = Pkt(3, 1)
        Pkt(4, 2) = Pkt(0, 2)
        'Innen Mitte
        Pkt(5, 0) = Pkt(0, 0) - Ub
        Pkt(5, 1) = Pkt(4, 1) - TNutR1
        Pkt(5, 2) = Pkt(0, 2)
        ' Points 5, 7, 9 and 11 carry 0.41421356 in column 3. Each one ends a corner whose start
        ' point is offset by the matching radius in X and Y, for example from 4 to 5 by r1, and
        ' from 6 to 7 by r2.
        Pkt(5, 3) = 0.41421356 'Tangente
        'Abstand
        Pkt(6, 0) = Pkt(5, 0)
        Pkt(6, 1) = Pkt(4, 1) - TNutAH + TNutR2
        Pkt(6, 2) = Pkt(0, 2)
        'Innen links
        Pkt(7, 0) = Pkt(0, 0) - Ub + TNutR2
        Pkt(7, 1) = Pkt(0, 1) - TNutTN
        Pkt(7, 2) = Pkt(0, 2)
        Pkt(7, 3) = 0.41421356 'Tangente
        'Innen rechts
        Pkt(8, 0) = Pkt(0, 0) + Ub - TNutR2
        Pkt(8, 1) = Pkt(0, 1) - TNutTN
        Pkt(8, 2) = Pkt(0, 2)
        'Abstand
        Pkt(9, 0) = Pkt(0, 0) + Ub
        Pkt(9, 1) = Pkt(6, 1)
        Pkt(9, 2) = Pkt(0, 2)
        Pkt(9, 3) = 0.41421356 'Tangente
        'Innen Mitte
        Pkt(10, 0) = Pkt(9, 0)
        Pkt(10, 1) = Pkt(5, 1)
        Pkt(10, 2) = Pkt(0, 2)
        'Abstand
        Pkt(11, 0) = Pkt(0, 0) + Ub - TNutR1
        Pkt(11, 1) = Pkt(4, 1)
        Pkt(11, 2) = Pkt(0, 2)
        Pkt(11, 3) = 0.41421356 'Tangente
        'Innen oben
        Pkt(12, 0) = Pkt(0, 0) + TNutRi
        Pkt(12, 1) = Pkt(11, 1)
        Pkt(12, 2) = Pkt(0, 2)
        'Abstand
        Pkt(13, 0) = Pkt(12, 0)
        Pkt(13, 1) = Pkt(2, 1)
        Pkt(13, 2) = Pkt(0, 2)
        'Aussen unten
        Pkt(14, 0) = Pkt(0, 0) + TNutRi + TNutBr
        Pkt(14, 1) = Pkt(0, 1)
        Pkt(14, 2) = Pkt(0, 2)
        'Region
        Pkt(15, 0) = Pkt(1, 0)
        Pkt(15, 1) = Pkt(1, 1)
        Pkt(15, 2) = Pkt(1, 2)

        'Blechschnitt
        Pkt(16, 0) = Pkt(0, 0)
        Pkt(16, 1) = Pkt(0, 1)
        ' The frame lines run along Z from +MUb to -(L+MUb), and along Y from +MUb to -(h+MUb) at
        ' z=0 and at z=-L.
        Pkt(16, 2) = Pkt(0, 2) + MUb

        Pkt(17, 0) = Pkt(0, 0)
        Pkt(17, 1) = Pkt(0, 1)
        Pkt(17, 2) = Pkt(0, 2) - TNutL - MUb

        Pkt(18, 0) = Pkt(0, 0)
        Pkt(18, 1) = Pkt(0, 1) + MUb
        Pkt(18, 2) = Pkt(0, 2)

        Pkt(19, 0) = Pkt(0, 0)
        Pkt(19, 1) = Pkt(0, 1) - TNutTN - MUb
        Pkt(19, 2) = Pkt(0, 2)

        Pkt(20, 0) = Pkt(0, 0)
        Pkt(20, 1) = Pkt(18, 1)
        Pkt(20, 2) = Pkt(0, 2) - TNutL

        Pkt(21, 0) = Pkt(0, 0)
        Pkt(21, 1) = Pkt(19, 1)
        Pkt(21, 2) = Pkt(20, 2)

        'Erstellen  -------------------------------------------------------------------------

        Dim Nut = CAD.AddExtruded(CAD.AddRegion(Pkt, 1, 15), -TNutL, 0)
        Nut.Layer = "BIM_SUBTRACT"
        NummerSeiteErstellenSetzen(5, "3E", False, True, True)

        'Rahmenlinin
        'Blechschnitt************************
        CAD.AddLine(Pkt, 16, 17, 0, 0)
        CAD.AddLine(Pkt, 18, 19, 0, 0)
        CAD.AddLine(Pkt, 20, 21, 0, 0)

        NummerSeiteErstellenSetzen(7, "3E", False, True, True)

        ' A closed polyline of outline points 1 to 14 is drawn in addition to the solid.
        CAD.AddLwPolyline(Pkt, 1, 14, True) '1 BIM_V_LW

        'XData  **********************************************************************
        Xdata = StrXdata(Art, Sp.NT3(15), "DIN650 " & NKSt(TNutRA.ToString) & " H8", "",
                         "a", TNutRA,
                         "b", TNutIB,
                         "c", TNutAH,
                         "h", TNutTN,
                         "n", TNutBr,
                         "r1", TNutR1,
                         "r2", TNutR2,
                         "L", TNutL,
                         "", -1,
                         "", -1,
                         "", -1,
                         "", -1,
                         "", -1,
                         "", -1,
                         "", -1)

        Return Xdata
    End Function

    ''' <summary>
    ''' Creation is aborted when ErstellenStart returns -1. The stored "W" chooses slot (1), pocket
    ''' (2) or T-slot (3). Any other value passes an empty Xdata to erstellenEnde.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)
        Dim Wert As Short = CInt(Lesen(Key, "W"))
        Dim ErstErg As Integer
        Dim Xdata As String = ""

        ErstErg = ErstellenStart(Me, mnuTsFix)
        If ErstErg = -1 Then Exit Sub

        ' MUb is the overhang read from the O_EI settings and passed to the chosen builder for its
        ' frame lines.
        Dim MUb As Double = Lesen("O_EI", "MlÜs")                               'Mase Überstand

        Select Case Wert
            Case 1          'Nut
                Xdata = Me.Nut(MUb, "N1")
            Case 2          'Tasche
                Xdata = Taschen(MUb, "N2")
            Case 3          'T-Nut
                Xdata = TNut(MUb, "N3")
        End Select

        erstellenEnde(Me, WieErstellen, Xdata, ErstErg)
    End Sub

    Public Sub DezimalstellenAnzeigeEinstellen()
        ' The decimal-place setting "De3D" is applied to every dimension field of all three
        ' shapes.
        Dim res As Decimal = Lesen("O_EI", "De3D")  'Dezimalstellen
        N_B.DecimalPlaces = res
        N_L1.DecimalPlaces = res
        N_L2.DecimalPlaces = res
        N_T.DecimalPlaces = res
        N_F1.DecimalPlaces = res
        N_F2.DecimalPlaces = res

        T_B.DecimalPlaces = res
        T_L.DecimalPlaces = res
        T_T.DecimalPlaces = res
        T_F1.DecimalPlaces = res
        T_F2.DecimalPlaces = res
        T_R.DecimalPlaces = res

        TN_a.DecimalPlaces = res
        TN_b.DecimalPlaces = res
        TN_c.DecimalPlaces = res
        TN_h.DecimalPlaces = res
        TN_L.DecimalPlaces = res
        TN_n.DecimalPlaces = res
        TN_r1.DecimalPlaces = res
        TN_r2.DecimalPlaces = res
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove,
            mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
            Wahl.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove, Wahl3.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        ' Moving the mouse over the form or any listed menu item calls Fenster.InVordergrund with
        ' the form's current focus state.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

End Class
End Namespace
