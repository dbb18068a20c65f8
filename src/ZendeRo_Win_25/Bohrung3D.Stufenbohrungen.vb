' Handles two stepped-bore variants on this form: a through bore driven by the B3_ controls and a
' blind bore driven by the B4_ controls. Each EingabePrüpfen routine takes the name of the changed
' field, re-derives the dependent diameters and lengths, and writes every value back to its
' control and to the registry under Key. The shared aktuall flag is cleared during those
' write-backs, and the handlers that check it ignore the events this raises. The two geometry
' functions read the same controls, fill a point table, union extruded regions into one solid on
' layer BIM_SUBTRACT, draw centre lines and circles, and return the data string built by
' Fu3D.StrXdata. The menu handlers start creation through Erstellen, store window options, and
' open help or videos.
Imports System.Math

Imports Microsoft.Win32
Imports System.Runtime.InteropServices.Marshal

Namespace ZendeRo_Win_25
Partial Public Class Bohrung3D
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each measure button hands one numeric field to CAD.Eingabe_Messen. It is gated on aktuall,
    ''' so clicks made while fields are being rewritten do nothing.
    ''' </summary>
    Private Sub B3_M1_Click(sender As Object, e As EventArgs) Handles B3_M1.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B3_D1)
    End Sub

    Private Sub B3_M2_Click(sender As Object, e As EventArgs) Handles B3_M2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B3_L1)
    End Sub

    Private Sub B3_M3_Click(sender As Object, e As EventArgs) Handles B3_M3.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B3_L2)
    End Sub

    Private Sub B3_M4_Click(sender As Object, e As EventArgs) Handles B3_M4.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B3_D2)
    End Sub

    Private Sub B3_M5_Click(sender As Object, e As EventArgs) Handles B3_M5.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B3_L3)
    End Sub

    ''' <summary>
    ''' The von argument names the field that changed, which decides which of the linked values it
    ''' may move. aktuall is cleared first, so writing Value back below does not re-enter the
    ''' handlers that test it.
    ''' </summary>
    Private Sub B3_EingabePrüpfen(von As String)
        aktuall = False
        Dim D1 As Double = Convert.ToDouble(B3_D1.Value)
        Dim D2 As Double = Convert.ToDouble(B3_D2.Value)
        Dim L1 As Double = Convert.ToDouble(B3_L1.Value)
        Dim L2 As Double = Convert.ToDouble(B3_L2.Value)
        Dim L3 As Double = Convert.ToDouble(B3_L3.Value)
        ' SW1 is the tip angle taken from the list. Together with D1 it links the lengths L1 and
        ' L2.
        Dim SW1 As Double = Fu3D.WertAusListeLesen(B3_W1)
        Select Case von
            Case "D1"
                ' D2 is kept 0.1 below D1; for example, D1 = 8 with D2 = 10 makes D2 7.9. L2 is
                ' always re-derived, because D1 changed. Mode 2 of LängeBerechnen yields L2 from
                ' L1, and mode 1 yields L1 from L2.
                If D1 <= D2 Then D2 = D1 - 0.1
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
            Case "D2"
                ' Only a collision moves D1: D2 = 10 with D1 = 8 gives D1 = 10.1. L2 then follows
                ' the new D1.
                If D1 <= D2 Then
                    D1 = D2 + 0.1
                    L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
                End If
            Case "L1"
                'Langloch stellt sicher daß L3 > als L1 
                If L1 >= L3 Then L3 = L1 + 0.1
                ' Whether or not L3 was pushed, L2 is re-derived from the new L1.
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
            Case "L2"
                ' When L2 is edited directly, the dependency is reversed and L1 is computed back
                ' from it.
                L1 = Fu3D.LängeBerechnen(1, D1, L1, L2, SW1)
            Case "L3"
                ' L1 is pulled 0.1 under L3; for example, L3 = 5 with L1 = 6 gives L1 = 4.9, and
                ' then L2 follows.
                If L1 >= L3 Then
                    L1 = L3 - 0.1
                    L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
                End If
            Case "W1"
                ' The list index is stored, and L2 is recomputed because it depends on the angle.
                Reg.Schreiben(Key, "B3_W1", B3_W1.SelectedIndex)
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
            Case "W2"
                Reg.Schreiben(Key, "B3_W2", B4_W2.SelectedIndex)
        End Select
        ' Diameters are stored and shown without a guard. The lengths below are each wrapped,
        ' because assigning a value the control rejects throws.
        Reg.Schreiben(Key, "B3_D1", D1)
        B3_D1.Value = D1
        Reg.Schreiben(Key, "B3_D2", D2)
        B3_D2.Value = D2

        ' On success the text colour is reset and the value stored. On failure the field turns
        ' red, keeps its old value, and the registry entry is left as it was.
        Try
            B3_L1.Value = L1
            B3_L1.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B3_L1", L1)
        Catch ex As Exception
            B3_L1.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            B3_L2.Value = L2
            B3_L2.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B3_L2", L2)
        Catch ex As Exception
            B3_L2.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            B3_L3.Value = L3
            B3_L3.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B3_L3", L3)
        Catch ex As Exception
            B3_L3.ForeColor = System.Drawing.Color.Red
        End Try
        ' Events are handled again only after every field has been written.
        aktuall = True
    End Sub

    'gebohrt
    Private Function DurchgangsStufenbohrung(MUb As Double, Art As String) As String
        ' Builds the subtract solid of a through stepped bore. MUb is how far the centre lines
        ' reach past the bore edges, and Art is passed unchanged into the result string. In the
        ' point table, columns 0 to 2 hold x, y, z and column 3 holds the radius used by regions
        ' and circles.
        Dim Punkte(15, 3) As Double
        CAD.StatusAnzeige(Sp.BO3(3), False, True)
        '----------Durchmesser
        Dim D1 As Double = Convert.ToDouble(B3_D1.Value)
        Dim R1 As Double = D1 / 2  'Drehkörper
        Dim L1 As Double = Convert.ToDouble(B3_L1.Value)
        Dim L2 As Double = Convert.ToDouble(B3_L2.Value)

        Dim SW1 As Double = Fu3D.WertAusListeLesen(B3_W1)
        ' Wu is half the tip angle in radians and serves as the taper of the cone extrusion. For
        ' example, SW1 = 118 gives 59°, about 1.03 rad.
        Dim Wu As Double = Fu.GradInBogenmass(SW1) / 2
        Dim F1 As Double = Convert.ToDouble(B3_F1.Value)
        Dim D2 As Double = Convert.ToDouble(B3_D2.Value)
        Dim R2 As Double = D2 / 2  'Gegenbohrung
        Dim L3 As Double = Convert.ToDouble(B3_L3.Value)
        Dim F2 As Double = Convert.ToDouble(B3_F2.Value)
        ' Ws is 45° (about 0.785 rad), the taper used for both chamfers.
        Dim Ws As Double = Fu.GradInBogenmass(45)
        '---------- hintere Stufe
        Punkte(0, 0) = 0
        Punkte(0, 1) = 0
        Punkte(0, 2) = 0
        ' Row 0 sits on the entry face with radius R1 and is the start of the first step.
        Punkte(0, 3) = R1
        Punkte(1, 0) = Punkte(0, 0)
        Punkte(1, 1) = Punkte(0, 1)
        ' Rows 1 and 2 share depth L1 but carry R2 and R1. Row 1 starts the second step and row 2
        ' starts the tip cone.
        Punkte(1, 2) = Punkte(0, 2) - L1
        Punkte(1, 3) = R2
        Punkte(2, 0) = Punkte(0, 0)
        Punkte(2, 1) = Punkte(0, 1)
        Punkte(2, 2) = Punkte(0, 2) - L1
        Punkte(2, 3) = R1
        '---------- vordere Stufe
        Punkte(3, 0) = Punkte(0, 0)
        Punkte(3, 1) = Punkte(0, 1)
        ' Row 3 marks the end of the second step at depth L3. Row 4 lies F1 below the face, where
        ' the entry chamfer begins.
        Punkte(3, 2) = Punkte(0, 2) - L3
        Punkte(3, 3) = R2
        Punkte(4, 0) = Punkte(0, 0)
        Punkte(4, 1) = Punkte(0, 1)
        Punkte(4, 2) = Punkte(0, 2) - F1
        Punkte(4, 3) = R1
        '---------- MUE
        Punkte(5, 0) = Punkte(0, 0)
        Punkte(5, 1) = Punkte(0, 1)
        ' Rows 5 and 6 form the axis line from +MUb down to -(L3 + MUb); for example, MUb = 2 and
        ' L3 = 20 give z from 2 to -22.
        Punkte(5, 2) = Punkte(0, 0) + MUb
        Punkte(6, 0) = Punkte(0, 0)
        Punkte(6, 1) = Punkte(0, 1)
        Punkte(6, 2) = Punkte(0, 0) - MUb - L3
        ' Rows 7 to 10 are the cross lines in the face plane with a half length of R1 + MUb + F1,
        ' so they clear the chamfer edge. For example, R1 = 4, MUb = 2 and F1 = 1 give ±7.
        Punkte(7, 0) = Punkte(0, 0) - R1 - MUb - F1 '+-y
        Punkte(7, 1) = Punkte(0, 1)
        Punkte(7, 2) = Punkte(0, 0) '+-Z
        Punkte(8, 0) = Punkte(0, 0) + R1 + MUb + F1 '+y
        Punkte(8, 1) = Punkte(0, 1)
        Punkte(8, 2) = Punkte(0, 0) '+Z
        Punkte(9, 0) = Punkte(0, 0)
        Punkte(9, 1) = Punkte(0, 1) - R1 - MUb - F1 '-x
        Punkte(9, 2) = Punkte(0, 0) '+Z
        Punkte(10, 0) = Punkte(0, 0)
        Punkte(10, 1) = Punkte(0, 1) + R1 + MUb + F1 '+x
        Punkte(10, 2) = Punkte(0, 0) '+Z
        '----------

        '---------- Version 3
        Punkte(11, 0) = Punkte(0, 0)
        Punkte(11, 1) = Punkte(0, 1)
        ' Row 11 lies F2 above depth L3 with radius R2 and is the start of the second chamfer.
        Punkte(11, 2) = Punkte(0, 0) - L3 + F2
        Punkte(11, 3) = R2
        ' Rows 12 to 15 are the cross lines at depth L3 with a half length of R2 + MUb + F2.
        Punkte(12, 0) = Punkte(0, 0) + R2 + MUb + F2 '+-y
        Punkte(12, 1) = Punkte(7, 1)
        Punkte(12, 2) = Punkte(3, 2) '+-Z
        Punkte(13, 0) = Punkte(0, 0) - R2 - MUb - F2 '+y
        Punkte(13, 1) = Punkte(8, 1)
        Punkte(13, 2) = Punkte(3, 2) '+Z
        Punkte(14, 0) = Punkte(9, 0)
        Punkte(14, 1) = Punkte(0, 1) - R2 - MUb - F2 '-x
        Punkte(14, 2) = Punkte(3, 2) '+Z
        Punkte(15, 0) = Punkte(10, 0)
        Punkte(15, 1) = Punkte(0, 1) + R2 + MUb + F2 '+x
        Punkte(15, 2) = Punkte(3, 2) '+Z


        ' The R1 cylinder runs to depth L1, and the R2 cylinder from L1 down to L3. Each Union3D
        ' result replaces Box, so every later part is merged into one solid.
        Dim Box As Object = CAD.AddExtruded(CAD.AddRegion(Punkte, 0, 0), -L1, 0)
        Dim C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 1, 1), -L3 + L1, 0)
        Box = CAD.Union3D(Box, C1)

        ' The tip cone is added only below 180°; at 180° the step ends flat. It starts at row 2,
        ' runs L2 - L1 deep and tapers by Wu.
        If SW1 < 180 Then
            C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 2, 2), -L2 + L1, Wu)
            Box = CAD.Union3D(Box, C1)
        End If
        ' The entry chamfer starts at row 4 and is extruded F1 back toward the face with a 45°
        ' taper. It is skipped when F1 is zero.
        If F1 <> 0 Then
            C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 4, 4), F1, -Ws)
            Box = CAD.Union3D(Box, C1)
        End If
        ' The second chamfer starts at row 11 and runs down by F2. Like the first, it is skipped
        ' when its size is zero.
        If F2 <> 0 Then
            C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 11, 11), -F2, -Ws)
            Box = CAD.Union3D(Box, C1)
        End If
        ' Only the solid gets this layer. The lines and circles below are placed after
        ' Layer.NummerSeiteErstellenSetzen switches the active layer.
        Box.Layer = "BIM_SUBTRACT"
        Layer.NummerSeiteErstellenSetzen(5, "3E", True, True, True)
        CAD.AddLine(Punkte, 5, 6, 0, 0)
        CAD.AddLine(Punkte, 7, 8, 0, 0)
        CAD.AddLine(Punkte, 9, 10, 0, 0)
        CAD.AddLine(Punkte, 12, 13, 0, 0)
        CAD.AddLine(Punkte, 14, 15, 0, 0)
        Layer.NummerSeiteErstellenSetzen(7, "3E", True, True, True)
        ' Each circle takes its centre and radius from one table row: the face, depth L1 and depth
        ' L3.
        CAD.AddCircle(Punkte, 0)  'Mittelpunkt hinten
        CAD.AddCircle(Punkte, 2)
        CAD.AddCircle(Punkte, 3)  'Gegenbohrung
        ' The label combines D1 and L3 as diameter by depth. It is followed by eight name/value
        ' pairs and seven empty pairs of "" and -1, which fill the 15 slots that StrXdata takes.
        Return Fu3D.StrXdata(Art, Sp.BO3(3), "ø" & D1.ToString & "x" & Fu3D.NKSt(L3.ToString), 'ts1
        "", 'ts2
        "D1", D1, "L1", L1, "L2", L2, "SW1", SW1, "F1", F1, "D2", D2, "L3", L3, "F2", F2,
                                         "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
    End Function


    ''' <summary>
    ''' Each B4 field change passes its name to B4_EingabePrüpfen. The aktuall gate stops the
    ''' write-back there from triggering itself.
    ''' </summary>
    Private Sub B4_D1_ValueChanged(sender As Object, e As EventArgs) Handles B4_D1.ValueChanged
        If aktuall Then B4_EingabePrüpfen("D1")
    End Sub

    Private Sub B4_L1_ValueChanged(sender As Object, e As EventArgs) Handles B4_L1.ValueChanged
        If aktuall Then B4_EingabePrüpfen("L1")
    End Sub

    Private Sub B4_L2_ValueChanged(sender As Object, e As EventArgs) Handles B4_L2.ValueChanged
        If aktuall Then B4_EingabePrüpfen("L2")
    End Sub

    Private Sub B4_W1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles B4_W1.SelectedIndexChanged
        'Spitzen Winkel bei Bohrungen, immer Fest verknüpft mit L2= Länge
        If aktuall Then B4_EingabePrüpfen("W1")
    End Sub

    ''' <summary>
    ''' F1 is linked to no other field, so it is only stored.
    ''' </summary>
    Private Sub B4_F1_ValueChanged(sender As Object, e As EventArgs) Handles B4_F1.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "B4_F1", B4_F1.Value)
    End Sub

    Private Sub B4_D2_ValueChanged(sender As Object, e As EventArgs) Handles B4_D2.ValueChanged
        If aktuall Then B4_EingabePrüpfen("D2")
    End Sub

    Private Sub B4_L3_ValueChanged(sender As Object, e As EventArgs) Handles B4_L3.ValueChanged
        If aktuall Then B4_EingabePrüpfen("L3")
    End Sub

    Private Sub B4_L4_ValueChanged(sender As Object, e As EventArgs) Handles B4_L4.ValueChanged
        If aktuall Then B4_EingabePrüpfen("L4")
    End Sub

    Private Sub B4_W2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles B4_W2.SelectedIndexChanged
        If aktuall Then B4_EingabePrüpfen("W2")
    End Sub

    ''' <summary>
    ''' These work like the B3 buttons, one per B4 length or diameter.
    ''' </summary>
    Private Sub B4_M1_Click(sender As Object, e As EventArgs) Handles B4_M1.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B4_D1)
    End Sub

    Private Sub B4_M2_Click(sender As Object, e As EventArgs) Handles B4_M2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B4_L1)
    End Sub

    Private Sub B4_M3_Click(sender As Object, e As EventArgs) Handles B4_M3.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B4_L2)
    End Sub

    Private Sub B4_M4_Click(sender As Object, e As EventArgs) Handles B4_M4.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B4_D2)
    End Sub

    Private Sub B4_M5_Click(sender As Object, e As EventArgs) Handles B4_M5.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B4_L3)
    End Sub

    Private Sub B4_M6_Click(sender As Object, e As EventArgs) Handles B4_M6.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B4_L4)
    End Sub

    ''' <summary>
    ''' The two steps are coupled pairs: D1, L1, L2 with SW1, and D2, L3, L4 with SW2. D2 stays 0.1
    ''' below D1 and L1 stays 0.1 below L3. A change to a diameter or angle re-derives the tip
    ''' length of that step.
    ''' </summary>
    Private Sub B4_EingabePrüpfen(von As String)
        aktuall = False
        Dim D1 As Double = Convert.ToDouble(B4_D1.Value)
        Dim D2 As Double = Convert.ToDouble(B4_D2.Value)
        Dim L1 As Double = Convert.ToDouble(B4_L1.Value)
        Dim L2 As Double = Convert.ToDouble(B4_L2.Value)
        Dim L3 As Double = Convert.ToDouble(B4_L3.Value)
        Dim L4 As Double = Convert.ToDouble(B4_L4.Value)
        Dim SW1 As Double = Fu3D.WertAusListeLesen(B4_W1)
        Dim SW2 As Double = Fu3D.WertAusListeLesen(B4_W2)
        Dim F1 As Double = Convert.ToDouble(B4_F1.Value)
        Select Case von
            Case "D1"
                ' If D2 is pushed down (D1 = 10 with D2 = 12 gives 9.9), L4 is re-derived from the
                ' new D2. L2 always follows D1.
                If D1 <= D2 Then
                    D2 = D1 - 0.1
                    L4 = Fu3D.LängeBerechnen(2, D2, L3, L4, SW2)
                End If
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
            Case "D2"
                If D1 <= D2 Then
                    D1 = D2 + 0.1
                    L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
                End If
                L4 = Fu3D.LängeBerechnen(2, D2, L3, L4, SW2)
            Case "L1"
                ' Pushing L3 past L1 also moves its dependent L4.
                If L1 >= L3 Then
                    L3 = L1 + 0.1
                    L4 = Fu3D.LängeBerechnen(2, D2, L3, L4, SW2)
                End If
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
            Case "L2"
                L1 = Fu3D.LängeBerechnen(1, D1, L1, L2, SW1)
            Case "L3"
                ' Pulling L1 below L3 also moves its dependent L2, and L4 then follows L3.
                If L1 >= L3 Then
                    L1 = L3 - 0.1
                    L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
                End If
                L4 = Fu3D.LängeBerechnen(2, D2, L3, L4, SW2)
            Case "L4"
                ' When L4 is edited directly, L3 is computed back from it, mirroring the L2 case.
                L3 = Fu3D.LängeBerechnen(1, D2, L3, L4, SW2)
            Case "W1"
                Reg.Schreiben(Key, "B4_W1", B4_W1.SelectedIndex)
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, SW1)
            Case "W2"
                Reg.Schreiben(Key, "B4_W2", B4_W2.SelectedIndex)
                L4 = Fu3D.LängeBerechnen(2, D2, L3, L4, SW2)
        End Select
        Reg.Schreiben(Key, "B4_D1", D1)
        B4_D1.Value = D1
        Reg.Schreiben(Key, "B4_D2", D2)
        B4_D2.Value = D2

        ' Each length is set in its own Try block, so one rejected value marks only that field
        ' red.
        Try
            B4_L1.Value = L1
            B4_L1.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B4_L1", L1)
        Catch ex As Exception
            B4_L1.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            B4_L2.Value = L2
            B4_L2.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B4_L2", L2)
        Catch ex As Exception
            B4_L2.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            B4_L3.Value = L3
            B4_L3.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B4_L3", L3)
        Catch ex As Exception
            B4_L3.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            B4_L4.Value = L4
            B4_L4.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B4_L4", L4)
        Catch ex As Exception
            B4_L4.ForeColor = System.Drawing.Color.Red
        End Try
        aktuall = True
    End Sub

    ''' <summary>
    ''' Builds the solid of a blind stepped bore. It matches the through version except that the
    ''' second step ends in its own cone of angle SW2, the axis reaches L4, and there is no second
    ''' chamfer.
    ''' </summary>
    Private Function SacklochStufenbohrung(MUb As Double, Art As String) As String
        Dim Punkte(15, 3) As Double
        CAD.StatusAnzeige(Sp.BO3(4), False, True)
        '----------Durchmesser
        Dim D1 As Double = Convert.ToDouble(B4_D1.Value)
        Dim R1 As Double = D1 / 2  'Drehkörper
        Dim L1 As Double = Convert.ToDouble(B4_L1.Value)
        Dim L2 As Double = Convert.ToDouble(B4_L2.Value)
        Dim SW1 As Double = Fu3D.WertAusListeLesen(B4_W1)
        Dim WU As Double = Fu.GradInBogenmass(SW1) / 2
        Dim F1 As Double = Convert.ToDouble(B4_F1.Value)
        Dim D2 As Double = Convert.ToDouble(B4_D2.Value)
        Dim R2 As Double = D2 / 2  'Gegenbohrung
        Dim L3 As Double = Convert.ToDouble(B4_L3.Value)
        Dim L4 As Double = Convert.ToDouble(B4_L4.Value)
        Dim SW2 As Double = Fu3D.WertAusListeLesen(B4_W2)
        ' WU2 is half of SW2 in radians and is the taper of the bottom cone.
        Dim WU2 As Double = Fu.GradInBogenmass(SW2) / 2
        Dim Ws As Double = Fu.GradInBogenmass(45)
        '---------- hintere Stufe
        Punkte(0, 0) = 0
        Punkte(0, 1) = 0
        Punkte(0, 2) = 0
        Punkte(0, 3) = R1
        Punkte(1, 0) = Punkte(0, 0)
        Punkte(1, 1) = Punkte(0, 1)
        Punkte(1, 2) = Punkte(0, 2) - L1
        Punkte(1, 3) = R2
        Punkte(2, 0) = Punkte(0, 0)
        Punkte(2, 1) = Punkte(0, 1)
        Punkte(2, 2) = Punkte(0, 2) - L1
        Punkte(2, 3) = R1
        '---------- vordere Stufe
        Punkte(3, 0) = Punkte(0, 0)
        Punkte(3, 1) = Punkte(0, 1)
        Punkte(3, 2) = Punkte(0, 2) - L3
        Punkte(3, 3) = R2
        Punkte(4, 0) = Punkte(0, 0)
        Punkte(4, 1) = Punkte(0, 1)
        Punkte(4, 2) = Punkte(0, 2) - F1
        Punkte(4, 3) = R1
        '---------- MUE
        Punkte(5, 0) = Punkte(0, 0)
        Punkte(5, 1) = Punkte(0, 1)
        Punkte(5, 2) = Punkte(0, 0) + MUb
        Punkte(6, 0) = Punkte(0, 0)
        Punkte(6, 1) = Punkte(0, 1)
        ' The axis line ends MUb below the cone tip at L4 rather than at L3.
        Punkte(6, 2) = Punkte(0, 0) - MUb - L4
        Punkte(7, 0) = Punkte(0, 0) - R1 - MUb - F1 '+-y
        Punkte(7, 1) = Punkte(0, 1)
        Punkte(7, 2) = Punkte(0, 0) '+-Z
        Punkte(8, 0) = Punkte(0, 0) + R1 + MUb + F1 '+y
        Punkte(8, 1) = Punkte(0, 1)
        Punkte(8, 2) = Punkte(0, 0) '+Z
        Punkte(9, 0) = Punkte(0, 0)
        Punkte(9, 1) = Punkte(0, 1) - R1 - MUb - F1 '-x
        Punkte(9, 2) = Punkte(0, 0) '+Z
        Punkte(10, 0) = Punkte(0, 0)
        Punkte(10, 1) = Punkte(0, 1) + R1 + MUb + F1 '+x
        Punkte(10, 2) = Punkte(0, 0) '+Z
        '----------
        '---------- Version 3
        Punkte(11, 0) = Punkte(0, 0)
        Punkte(11, 1) = Punkte(1, 1)
        ' Row 11 is the cone tip at depth L4. Rows 12 to 15 lie on radius R2 at depth L3 in ±x and
        ' ±y, so the lines from row 11 outline the cone.
        Punkte(11, 2) = Punkte(0, 0) - L4
        Punkte(12, 0) = Punkte(0, 0) - R2
        Punkte(12, 1) = Punkte(0, 1)
        Punkte(12, 2) = Punkte(0, 2) - L3
        Punkte(13, 0) = Punkte(0, 0) + R2
        Punkte(13, 1) = Punkte(0, 1)
        Punkte(13, 2) = Punkte(12, 2)
        Punkte(14, 0) = Punkte(0, 0)
        Punkte(14, 1) = Punkte(0, 1) - R2
        Punkte(14, 2) = Punkte(12, 2)
        Punkte(15, 0) = Punkte(0, 0)
        Punkte(15, 1) = Punkte(0, 1) + R2
        Punkte(15, 2) = Punkte(12, 2)
        '----------

        Dim Box As Object = CAD.AddExtruded(CAD.AddRegion(Punkte, 0, 0), -L1, 0)
        ' The R2 cylinder spans from depth L1 to L3 before the cones are added.
        Dim C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 1, 1), -L3 + L1, 0)
        Box = CAD.Union3D(Box, C1)
        ' The first cone still ends inside the second step, as in the through bore.
        If SW1 < 180 Then
            C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 2, 2), -L2 + L1, WU)
            Box = CAD.Union3D(Box, C1)
        End If

        ' The bottom cone runs from row 3 over L4 - L3 with taper WU2. It is omitted at 180° for a
        ' flat bottom.
        If SW2 < 180 Then
            C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 3, 3), -L4 + L3, WU2)
            Box = CAD.Union3D(Box, C1)
        End If
        If F1 <> 0 Then
            C1 = CAD.AddExtruded(CAD.AddRegion(Punkte, 4, 4), F1, -Ws)
            Box = CAD.Union3D(Box, C1)
        End If
        Box.Layer = "BIM_SUBTRACT"
        Layer.NummerSeiteErstellenSetzen(5, "3E", True, True, True)
        CAD.AddLine(Punkte, 5, 6, 0, 0)
        CAD.AddLine(Punkte, 7, 8, 0, 0)
        CAD.AddLine(Punkte, 9, 10, 0, 0)
        Layer.NummerSeiteErstellenSetzen(7, "3E", True, True, True)
        CAD.AddCircle(Punkte, 0) 'Mittelpunkt hinten
        CAD.AddCircle(Punkte, 2)
        CAD.AddCircle(Punkte, 3)  'Gegenbohrung
        ' The outline lines are drawn only when the bottom cone exists.
        If SW2 < 180 Then
            CAD.AddLine(Punkte, 11, 12, 0, 0)
            CAD.AddLine(Punkte, 11, 13, 0, 0)
            CAD.AddLine(Punkte, 11, 14, 0, 0)
            CAD.AddLine(Punkte, 11, 15, 0, 0)
        End If
        ' The label uses L4 as the depth. Nine pairs plus six empty ones again give 15 slots.
        Return Fu3D.StrXdata(Art, Sp.BO3(4), "ø" & D1.ToString & "x" & Fu3D.NKSt(L4.ToString), 'ts1
         "", 'ts2
        "D1", D1, "L1", L1, "L2", L2, "SW1", SW1, "F1", F1, "D2", D2, "L3", L3, "L4", L4, "SW2", SW2,
                                 "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
    End Function

    ''' <summary>
    ''' Passes the window title and parallel arrays of video titles, descriptions and embed snippets
    ''' to Video.Anzeigen. The same index in each array belongs to the same video.
    ''' </summary>
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Text,
                         New String() {"PM mechanical 3D² und BricsCAD mechanical",
                                       "BricsCAD Platinum und PM mechanical 3D²"},
                         New String() {"Es wird aus einfachen 3D-Teilen, eine Baugruppe mit Positionsnummern und Stückliste mit der 3D² Technologie des PM mechanical 3D² erstellt.",
                                       "Es werden Gewinde, Bohrungen und Senkungen eingefügt. Der Befehl Reihe wird auf die 3D²-Elemente angewandt."},
                         New String() {
                         "<iframe width=""1186"" height=""618"" src=""https://www.youtube.com/embed/EN4odzfhM2w"" title=""PM mechanical 3D² und BricsCAD mechanical"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                         "<iframe width=""993"" height=""668"" src=""https://www.youtube.com/embed/2RZCA1Q2qlc"" title=""BricsCAD Platinum und PM mechanical 3D²"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"
                         })
    End Sub

    ''' <summary>
    ''' The three OK entries differ only in the index passed to Erstellen.
    ''' </summary>
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Erstellen(0)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub

    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    ''' <summary>
    ''' Stores the checked state and re-lays out the window with Fenster.Anpassen. This is ignored
    ''' while aktuall is False.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the entry above, this runs without the aktuall check.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    ''' <summary>
    ''' aktuall is cleared while minimising, so any handler that checks it ignores events raised by
    ''' the state change.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    ''' <summary>
    ''' Opens the help page for the bore dialogs through Fu.HilfeDateiStart.
    ''' </summary>
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_bohrung.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
End Class
End Namespace
