Namespace ZendeRo_Win_25
Partial Public Class ZylinderUndFlachkopfschrauben
    Inherits Form

    ''' <summary>
    ''' Builds one screw drawing for the data set AkWahl.AKDatenSatz and passes the new elements to
    ''' a block call. It reads the measures from the L2 row stored for that data set and takes the
    ''' columns its norm needs. It then starts a CAD session and draws around the origin in the
    ''' branch chosen by norm and view number. Everything created after the index kept in Zuletzt
    ''' goes to Block.Einfügen, Block.Einfügen2d, Block.Tauschen or Block.Tauschen2d, according to
    ''' WieErstellen, and the saved CAD state is restored before the dialog is enabled again.
    ''' </summary>
    Private Sub Erstellen(WieErstellen As Int16)
        ' Never reassigned. It serves as the True label in the Select Case on mG.Checked in the
        ' ISO1580_6 branch.
        Dim WSEG_Ausschnitt As Boolean = True
        ' Drawing happens only for a node without a Tag. For any other node the method does
        ' nothing.
        If L.SelectedNode.Tag Is Nothing Then
            'Máße auholen
            Dim AKL, AKDK, AKK, AKK1, AkEvDk, AkM, AkP, AkAk, AkLk, Ak_k, Ak_t, Ak_w, Ak_s, Ak_d, Ak_dw,
                AKDS2, BKs As Double
            ' These helpers mean different things in different branches. In the 3D threaded
            ' branches W_Dreieck_Basis is the radial tooth depth R - RK, while in the slotted side
            ' views it is the full AKL - AKDK. In the view-5 branches W_Dreieck_Basis and
            ' W_Dreieck_Hoehe end up as radii. Only one branch runs per call, so each one sets
            ' what it reads.
            Dim W_Dreieck_Basis, W_Dreieck_Halb, W_Dreieck_Hoehe, W_Dreieck_Basis_Seite, W_Dreieck_Hoehe_Seite,
                AkLOneSe, Winkel As Double
            ' Declared as Object, so the results of the CAD calls are used late-bound. AkLT
            ' receives the results of CAD.Inters and CAD.Polar and is indexed 0 to 2 as x, y and
            ' z. AkObjekt and AkKoerper carry regions and solids from one CAD call into the next.
            Dim AkObjekt, AkKoerper, AkExtrusion, AkLT As Object
            ' Receives CAD.LetztesElementIndex right after the solid is built in the 3D branches
            ' and serves as the upper end of the range given to CAD.Rotate.
            Dim Body As Int32
            ' Taken from column 0 of the row and used only to build BlParam. The drawing branches
            ' are chosen by the Normnamen of the data set instead.
            Dim AkNorm As String
            ' Poly is never assigned, so it stays (0, 0, 0) and every outline is built around the
            ' origin. The rows in the DIN84B_6 and DIN85B_6 branches that use RK without Poly(0)
            ' agree with the rest only because of this.
            Dim Poly(2) As Double
            ' Every measure below comes from this one row. A stored index outside L2 throws here,
            ' before any CAD call is made.
            Dim LetzteZeile As DataGridViewRow
            ' The row is taken from the stored list index of the current data set, not from the
            ' grid's current selection.
            LetzteZeile = L2.Rows(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
            AkNorm = CStr(LetzteZeile.Cells(0).Value)
            ' Columns 1 to 3 hold the thread values that every norm shares. AKL sets the shank
            ' sides at ±R, and AKDK sets the core at ±RK, where the tip ends.
            AKL = Fu.StringInDouble(CStr(LetzteZeile.Cells(1).Value))
            AKDK = Fu.StringInDouble(CStr(LetzteZeile.Cells(2).Value))
            ' AKK is read only by the 3D threaded branches, both as the pitch between teeth and as
            ' the divisor of the tooth count.
            AKK = Fu.StringInDouble(CStr(LetzteZeile.Cells(3).Value))
            ' Read by column name, so unlike the reads around it this one does not depend on the
            ' column position.
            AkWahl.Flankenwinkel = Fu.StringInDouble(CStr(LetzteZeile.Cells("Fw").Value))
            ' AkL1 is twice the radial step R - RK, so a run-out drawn over AkL1 rises two units
            ' for each unit inward. Example: AKL = 10 and AKDK = 8.16 give AkL1 = 1.84, R = 5, RK
            ' = 4.08 and Rm = 0.92.
            Dim AkL1 = AKL - AKDK
            ' Wherever a shank is drawn, its sides sit at x = ±R, for example ±5 with AKL = 10.
            Dim R = AKL / 2
            ' RK is the x of the tip corners and of the inner thread lines, ±4.08 in the example.
            Dim RK = AKDK / 2
            ' Rm is read only by the socket-head branches. The slotted branches compute the same
            ' value again as W_Dreieck_Halb.
            Dim Rm = (AKL - AKDK) / 2
            'Notwendige Eingaben Dialogform
            Dim HL As Double = Fu.StringInDouble(L3.Text)
            ' HL, read from L3 just above, places the tip at y = -HL below the head underside at y
            ' = 0 in every side outline. BlName stays empty unless a norm Case below sets it, and
            ' it is passed as the block name to the insert or replace call.
            Dim BlName = ""
            ' Spaces are dropped from the norm text and the length is appended. For example, "ISO
            ' 4762" with HL = 30 gives "ISO4762x30". HL.ToString uses the current culture, so 12.5
            ' becomes "12,5" under a German culture.
            Dim BlParam = AkNorm.Replace(" ", "") + "x" + HL.ToString
            ' If CAD.Start returns False, nothing is drawn and the dialog stays as it is.
            If CAD.Start(True, True, Nothing) Then
                ' Paired with CAD.ZurückEnde, which both ways out of this block call as their last
                ' CAD step.
                CAD.ZurückAnfang()
                ' CDbl follows the current culture and throws for text that is not a number. The
                ' value is the overhang of every centre line beyond the outline at both ends.
                Dim ABS_Versatz As Double = CDbl(Reg.Lesen("O_EI", "MlÜs"))
                ' From here on, every way out has to call Fenster.EinAus(Me, True, True) again.
                ' The ImPapierbereich exit and the normal end both do so.
                Fenster.EinAus(Me, False, True)
                ' Saved here and restored both at the normal end and at the ImPapierbereich exit.
                CAD.BksSichernWsetzen()
                ' Paired with CAD.AltParameterSetzen, which both ways out call before
                ' CAD.BksSetzen.
                CAD.AltParameterSichern()
                ' The column layout after column 5 differs per norm, and each Case must match the
                ' table of its norm. A Normnamen without a Case sets nothing: BlName stays empty
                ' and the measures stay 0.
                Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
                    ' Socket-head columns: 6 to 8 are the three candidates for AKK1, picked by HL.
                    ' Column 9 is Ak_k (the head spans 2·AkP), 10 is Ak_t (the head top sits at y
                    ' = Ak_t), 11 is Ak_w (the corner offset), 12 is Ak_s (the socket size) and 13
                    ' is Ak_d (the socket depth).
                    Case "ISO4762"
                        ' These three are local to this Case. Only the one chosen by HL survives,
                        ' as AKK1.
                        Dim Ak_dk = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Dim Ak_dk2 = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        Dim AddDk = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(10).Value)
                        Ak_w = Fu.StringInDouble(LetzteZeile.Cells(11).Value)
                        Ak_s = Fu.StringInDouble(LetzteZeile.Cells(12).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(13).Value)
                        ' Block name for this norm. Every view of ISO4762 passes the same name,
                        ' and the view changes only the geometry and BKs.
                        BlName = "ASK|004762"
                        ' Select Case takes the first Case that matches, so a length of exactly
                        ' 125 uses Ak_dk, not Ak_dk2, and exactly 200 uses Ak_dk2. A negative HL
                        ' matches no Case and leaves AKK1 at 0 for the clamp below.
                        Select Case HL
                            Case 0 To 125
                                AKK1 = Ak_dk
                            Case 125 To 200
                                AKK1 = Ak_dk2
                            Case Is > 200
                                AKK1 = AddDk
                        End Select
                        ' Keeps AKK1 + AkL1 ≤ HL, so the row at -HL + AKK1 + AkL1 stays at or
                        ' below y = 0, where the head outline starts. Example: HL = 20, AkL1 =
                        ' 1.84 and Ak_dk = 22 give AKK1 = 18.16.
                        If AKK1 + AkL1 > HL Then
                            AKK1 = HL - AkL1
                        End If
                        ' AkP is the head half width. The head spans -AkP to AkP in the side
                        ' views, and AkP goes with the shared centre in view 5.
                        AkP = Ak_k / 2
                        ' AkAk and AkM are both derived from Ak_s alone. AkAk places the inner
                        ' socket edges, and AkEvDk = AkM/2 places the outer ones.
                        AkAk = Ak_s * 0.5774 / 2
                        AkM = Ak_s * 1.1544
                        AkEvDk = AkM / 2
                    ' Same columns 6 to 13 as ISO4762, plus Ak_dw in column 14 for the second step
                    ' drawn below the socket.
                    Case "DIN6912"
                        Dim Ak_dk = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Dim Ak_dk2 = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        Dim AddDk = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(10).Value)
                        Ak_w = Fu.StringInDouble(LetzteZeile.Cells(11).Value)
                        Ak_s = Fu.StringInDouble(LetzteZeile.Cells(12).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(13).Value)
                        Ak_dw = Fu.StringInDouble(LetzteZeile.Cells(14).Value)
                        ' Ak_dw and AKDS2 are filled only for DIN6912 and stay 0 for the other
                        ' norms.
                        AKDS2 = Ak_dw / 2
                        ' Block name for DIN6912, used for all of its views.
                        BlName = "ASK|006912"
                        Select Case HL
                            Case 0 To 125
                                AKK1 = Ak_dk
                            Case 125 To 200
                                AKK1 = Ak_dk2
                            Case Is > 200
                                AKK1 = AddDk
                        End Select
                        If AKK1 + AkL1 > HL Then
                            AKK1 = HL - AkL1
                        End If
                        AkP = Ak_k / 2
                        AkAk = Ak_s * 0.5774 / 2
                        AkM = Ak_s * 1.1544
                        AkEvDk = AkM / 2
                    ' Same columns and the same derived values as ISO4762. Only the HL limits and
                    ' the block name differ.
                    Case "ISO14580"
                        Dim Ak_dk = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Dim Ak_dk2 = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        Dim AddDk = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(10).Value)
                        Ak_w = Fu.StringInDouble(LetzteZeile.Cells(11).Value)
                        Ak_s = Fu.StringInDouble(LetzteZeile.Cells(12).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(13).Value)
                        BlName = "ASK|007984"
                        Select Case HL
                            ' This norm switches at 120 instead of 125. A length of exactly 120
                            ' takes Ak_dk.
                            Case 0 To 120
                                AKK1 = Ak_dk
                            Case 120 To 200
                                AKK1 = Ak_dk2
                            Case Is > 200
                                AKK1 = AddDk
                        End Select
                        If AKK1 + AkL1 > HL Then
                            AKK1 = HL - AkL1
                        End If
                        AkP = Ak_k / 2
                        AkAk = Ak_s * 0.5774 / 2
                        AkM = Ak_s * 1.1544
                        AkEvDk = AkM / 2
                    ' Slotted-head columns: 6 is Ak_k, 7 is Ak_t, and 8 is AkLk, the slot width
                    ' used at ±AkLk/2. Column 9 is Ak_d, the slot depth. There is no Ak_w or Ak_s
                    ' column here, so both stay 0.
                    Case "ISO1207"
                        BlName = "ASK|001207"
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        AkLk = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        AkP = Ak_k / 2
                        ' No table value is used here. AKK1 is always 0.2 short of the longest
                        ' value the other norms allow. Example: HL = 20 and AkL1 = 1.84 give
                        ' 17.96.
                        AKK1 = HL - AkL1 - 0.2
                    ' As ISO1207, but with Ak_w inserted at column 9, which moves Ak_d to column
                    ' 10. Ak_w places the head corner rows in the ISO1580 branches.
                    Case "ISO1580"
                        BlName = "ASK|001580"
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        AkLk = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        Ak_w = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(10).Value)
                        AkP = Ak_k / 2
                        AKK1 = HL - AkL1 - 0.2
                    ' Unlike ISO1207, AKK1 comes from column 6, and every later column sits one
                    ' place to the right.
                    Case "DIN84B"
                        BlName = "ASK|000084B"
                        AKK1 = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        AkLk = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(10).Value)
                        AkP = Ak_k / 2
                        ' The table value is clamped only when it is too long, and then to 0.2
                        ' below the limit. The socket-head norms clamp to the limit itself.
                        If AKK1 + AkL1 > HL Then
                            AKK1 = HL - AkL1 - 0.2
                        End If
                    ' Like ISO1580, but with AKK1 taken from column 6, so Ak_d sits in column 11.
                    Case "DIN85B"
                        BlName = "ASK|000085B"
                        AKK1 = Fu.StringInDouble(LetzteZeile.Cells(6).Value)
                        Ak_k = Fu.StringInDouble(LetzteZeile.Cells(7).Value)
                        Ak_t = Fu.StringInDouble(LetzteZeile.Cells(8).Value)
                        AkLk = Fu.StringInDouble(LetzteZeile.Cells(9).Value)
                        Ak_w = Fu.StringInDouble(LetzteZeile.Cells(10).Value)
                        Ak_d = Fu.StringInDouble(LetzteZeile.Cells(11).Value)
                        AkP = Ak_k / 2
                        If AKK1 + AkL1 > HL Then
                            AKK1 = HL - AkL1 - 0.2
                        End If
                End Select
                ' Zuletzt marks the last element before anything is drawn. Rotate and the block
                ' calls work on the range after it, so every element of the screw, centre lines
                ' included, must be created after this line.
                Dim Zuletzt As Int32 = CAD.LetztesElementIndex()
                ' Chooses the drawing by norm and view, e.g. "ISO4762_1". A combination without a
                ' Case below draws nothing, but the block call still runs over the empty range
                ' after Zuletzt.
                Dim AkDateiname As String = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen + "_" + AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
                Select Case AkDateiname
                    ' Side view 1 of the socket-head norms. BKs is not used in the drawing itself;
                    ' it is only handed to the block calls at the end, and it is 270 here.
                    Case "ISO4762_1", "DIN6912_1", "ISO14580_1"
                        BKs = 270.0
                        ' Rows hold x, y and z in columns 0 to 2, and column 3 carries an extra
                        ' value that some calls read with the row. Everything is placed relative
                        ' to row 0 on the axis at the head underside, with the head above y = 0
                        ' and the shank below.
                        Dim AKPunkte(34, 3) As Double
                        AKPunkte(0, 0) = Poly(0)
                        AKPunkte(0, 1) = Poly(1)
                        AKPunkte(0, 2) = Poly(2)
                        ' Head outline with AkP = 8, Ak_t = 10 and Ak_w = 1: row 1 (-8, 0), row 2
                        ' (-8, 9), row 3 (-7, 10), row 4 (7, 10), row 5 (8, 9) and row 6 (8, 0).
                        ' Rows 2 to 3 and 4 to 5 cut each top corner by Ak_w in x and in y.
                        AKPunkte(1, 0) = AKPunkte(0, 0) - AkP
                        AKPunkte(1, 1) = AKPunkte(0, 1)
                        AKPunkte(1, 2) = AKPunkte(0, 2)
                        AKPunkte(2, 0) = AKPunkte(1, 0)
                        AKPunkte(2, 1) = AKPunkte(0, 1) + Ak_t - Ak_w
                        AKPunkte(2, 2) = AKPunkte(0, 2)
                        AKPunkte(3, 0) = AKPunkte(0, 0) - AkP + Ak_w
                        AKPunkte(3, 1) = AKPunkte(0, 1) + Ak_t
                        AKPunkte(3, 2) = AKPunkte(0, 2)
                        ' Column 3 of rows 3 and 5 gets a fixed value that goes with the row into
                        ' AddLwPolyline. The other rows keep 0 there.
                        AKPunkte(3, 3) = -0.414214
                        AKPunkte(4, 0) = AKPunkte(0, 0) + AkP - Ak_w
                        AKPunkte(4, 1) = AKPunkte(3, 1)
                        AKPunkte(4, 2) = AKPunkte(0, 2)
                        AKPunkte(5, 0) = AKPunkte(0, 0) + AkP
                        AKPunkte(5, 1) = AKPunkte(2, 1)
                        AKPunkte(5, 2) = AKPunkte(0, 2)
                        AKPunkte(5, 3) = -0.414214
                        AKPunkte(6, 0) = AKPunkte(5, 0)
                        AKPunkte(6, 1) = AKPunkte(0, 1)
                        AKPunkte(6, 2) = AKPunkte(0, 2)
                        ' The shank runs from row 7 (5, 0) down to row 8 (5, -19.08) with HL = 20,
                        ' then to the tip corner at row 9 (4.08, -20).
                        AKPunkte(7, 0) = AKPunkte(0, 0) + R
                        AKPunkte(7, 1) = AKPunkte(0, 1)
                        AKPunkte(7, 2) = AKPunkte(0, 2)
                        AKPunkte(8, 0) = AKPunkte(7, 0)
                        ' Rm equals R - RK, so the tip edge from row 8 to row 9 runs at 45°. With
                        ' the numbers above it is 0.92 across and 0.92 up.
                        AKPunkte(8, 1) = AKPunkte(0, 1) - HL + Rm
                        AKPunkte(8, 2) = AKPunkte(0, 2)
                        AKPunkte(9, 0) = AKPunkte(0, 0) + RK
                        AKPunkte(9, 1) = AKPunkte(0, 1) - HL
                        AKPunkte(9, 2) = AKPunkte(0, 2)
                        ' Row 10 mirrors row 9 at (-4.08, -20). Together they form the flat tip
                        ' edge.
                        AKPunkte(10, 0) = AKPunkte(0, 0) - RK
                        AKPunkte(10, 1) = AKPunkte(9, 1)
                        AKPunkte(10, 2) = AKPunkte(0, 2)
                        ' Rows are written in dependency order rather than index order. Row 12
                        ' must exist before row 11 copies its x, and row 14 before row 13 adds
                        ' AkL1 to it.
                        AKPunkte(12, 0) = AKPunkte(0, 0) - R
                        AKPunkte(12, 1) = AKPunkte(0, 1)
                        AKPunkte(12, 2) = AKPunkte(0, 2)
                        ' Rows 11 and 12 mirror rows 8 and 7 on the left side, at (-5, -19.08) and
                        ' (-5, 0).
                        AKPunkte(11, 0) = AKPunkte(12, 0)
                        AKPunkte(11, 1) = AKPunkte(8, 1)
                        AKPunkte(11, 2) = AKPunkte(0, 2)
                        ' With AKK1 = 18.16, row 14 lands at (-4.08, -1.84) and row 13 at (-5, 0).
                        ' Under the clamp the run-out therefore reaches the head underside
                        ' exactly.
                        AKPunkte(14, 0) = AKPunkte(10, 0)
                        AKPunkte(14, 1) = AKPunkte(10, 1) + AKK1
                        AKPunkte(14, 2) = AKPunkte(0, 2)
                        AKPunkte(13, 0) = AKPunkte(12, 0)
                        AKPunkte(13, 1) = AKPunkte(14, 1) + AkL1
                        AKPunkte(13, 2) = AKPunkte(0, 2)
                        ' Row 15 repeats row 10, so the thread polyline 13 to 15 can be drawn as
                        ' one contiguous range.
                        AKPunkte(15, 0) = AKPunkte(10, 0)
                        AKPunkte(15, 1) = AKPunkte(10, 1)
                        AKPunkte(15, 2) = AKPunkte(0, 2)
                        ' Rows 16 to 18 mirror rows 13 to 15 on the right side, and row 18 repeats
                        ' row 9 for the same reason.
                        AKPunkte(16, 0) = AKPunkte(7, 0)
                        AKPunkte(16, 1) = AKPunkte(13, 1)
                        AKPunkte(16, 2) = AKPunkte(0, 2)
                        AKPunkte(17, 0) = AKPunkte(9, 0)
                        AKPunkte(17, 1) = AKPunkte(14, 1)
                        AKPunkte(17, 2) = AKPunkte(0, 2)
                        AKPunkte(18, 0) = AKPunkte(9, 0)
                        AKPunkte(18, 1) = AKPunkte(9, 1)
                        AKPunkte(18, 2) = AKPunkte(0, 2)
                        ' Row 19 at -R and row 20 at +R share the height of row 14, -1.84 in the
                        ' example.
                        AKPunkte(19, 0) = AKPunkte(12, 0)
                        AKPunkte(19, 1) = AKPunkte(14, 1)
                        AKPunkte(19, 2) = AKPunkte(0, 2)
                        AKPunkte(20, 0) = AKPunkte(7, 0)
                        AKPunkte(20, 1) = AKPunkte(17, 1)
                        AKPunkte(20, 2) = AKPunkte(0, 2)
                        AKPunkte(21, 0) = AKPunkte(0, 0)
                        ' The centre line runs from ABS_Versatz above the head top at Ak_t to
                        ' ABS_Versatz below the tip at -HL.
                        AKPunkte(21, 1) = AKPunkte(3, 1) + ABS_Versatz
                        AKPunkte(21, 2) = AKPunkte(0, 2)
                        AKPunkte(22, 0) = AKPunkte(0, 0)
                        AKPunkte(22, 1) = AKPunkte(10, 1) - ABS_Versatz
                        AKPunkte(22, 2) = AKPunkte(0, 2)
                        ' Rows 23 to 26 outline the socket to depth Ak_d below the head top, and
                        ' rows 27 to 30 are its inner edges at ±AkAk. Rows 31 to 34 continue a
                        ' further Ak_d down at ±AKDS2 and are drawn only for DIN6912.
                        AKPunkte(23, 0) = AKPunkte(0, 0) - AkEvDk
                        AKPunkte(23, 1) = AKPunkte(3, 1)
                        AKPunkte(23, 2) = AKPunkte(0, 2)
                        ' With Ak_t = 10 and Ak_d = 6, rows 23 and 26 sit at y = 10 and rows 24
                        ' and 25 at y = 4, all at x = ±AkEvDk.
                        AKPunkte(24, 0) = AKPunkte(23, 0)
                        AKPunkte(24, 1) = AKPunkte(23, 1) - Ak_d
                        AKPunkte(24, 2) = AKPunkte(0, 2)
                        AKPunkte(25, 0) = AKPunkte(0, 0) + AkEvDk
                        AKPunkte(25, 1) = AKPunkte(24, 1)
                        AKPunkte(25, 2) = AKPunkte(0, 2)
                        AKPunkte(26, 0) = AKPunkte(25, 0)
                        AKPunkte(26, 1) = AKPunkte(23, 1)
                        AKPunkte(26, 2) = AKPunkte(0, 2)
                        AKPunkte(27, 0) = AKPunkte(0, 0) - AkAk
                        AKPunkte(27, 1) = AKPunkte(23, 1)
                        AKPunkte(27, 2) = AKPunkte(0, 2)
                        AKPunkte(28, 0) = AKPunkte(27, 0)
                        AKPunkte(28, 1) = AKPunkte(24, 1)
                        AKPunkte(28, 2) = AKPunkte(0, 2)
                        AKPunkte(29, 0) = AKPunkte(0, 0) + AkAk
                        AKPunkte(29, 1) = AKPunkte(23, 1)
                        AKPunkte(29, 2) = AKPunkte(0, 2)
                        AKPunkte(30, 0) = AKPunkte(29, 0)
                        AKPunkte(30, 1) = AKPunkte(24, 1)
                        AKPunkte(30, 2) = AKPunkte(0, 2)
                        ' For norms other than DIN6912 AKDS2 is 0, so rows 31 to 34 collapse onto
                        ' the axis. They are filled anyway but drawn only for DIN6912_1.
                        AKPunkte(31, 0) = AKPunkte(0, 0) - AKDS2
                        AKPunkte(31, 1) = AKPunkte(24, 1)
                        AKPunkte(31, 2) = AKPunkte(0, 2)
                        AKPunkte(32, 0) = AKPunkte(31, 0)
                        AKPunkte(32, 1) = AKPunkte(24, 1) - Ak_d
                        AKPunkte(32, 2) = AKPunkte(0, 2)
                        AKPunkte(33, 0) = AKPunkte(0, 0) + AKDS2
                        AKPunkte(33, 1) = AKPunkte(32, 1)
                        AKPunkte(33, 2) = AKPunkte(0, 2)
                        AKPunkte(34, 0) = AKPunkte(33, 0)
                        AKPunkte(34, 1) = AKPunkte(24, 1)
                        AKPunkte(34, 2) = AKPunkte(0, 2)
                        ' The outline goes to layer 1, or to layer 3 when vZ is checked. Each
                        ' Layer call comes before the Add calls it is meant for.
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' Closed outline through rows 1 to 12 covering head, shank and tip. The
                        ' close joins row 12 at -R back to row 1.
                        AkObjekt = CAD.AddLwPolyline(AKPunkte, 1, 12, True)
                        ' Line across y = 0 from -R to R, where the shank meets the head
                        ' underside.
                        CAD.AddLine(AKPunkte, 12, 7, 0, 0)
                        ' Line across at y = -HL + Rm between the chamfer starts, -19.08 in the
                        ' example.
                        CAD.AddLine(AKPunkte, 11, 8, 0, 0)
                        ' The crossing line from row 19 to row 20 is drawn while the outline layer
                        ' is still set. Only the two run-out polylines move to layer 2 or 3.
                        If mG.Checked = True Then
                            ' Thread lines. Row 19 to row 20 runs across at -HL + AKK1. Rows 13 to
                            ' 15 and 16 to 18 run in from R to RK over AkL1 and then straight down
                            ' to the tip.
                            CAD.AddLine(AKPunkte, 19, 20, 0, 0)
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLwPolyline(AKPunkte, 13, 15, False)
                            CAD.AddLwPolyline(AKPunkte, 16, 18, False)
                        End If
                        ' Socket lines are drawn only with vZ unchecked. With vZ checked, the
                        ' outline itself already goes to layer 3.
                        If vZ.Checked = False Then
                            ' Layer 3 is set here without regard to vZ, so the socket always lands
                            ' on layer 3.
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLwPolyline(AKPunkte, 23, 26, False)
                            CAD.AddLine(AKPunkte, 27, 28, 0, 0)
                            CAD.AddLine(AKPunkte, 29, 30, 0, 0)
                            ' Only DIN6912 has Ak_dw, so the second step is drawn for it alone.
                            If AkDateiname = "DIN6912_1" Then
                                CAD.AddLwPolyline(AKPunkte, 31, 34, False)
                            End If
                        End If
                        ' The centre line goes to layer 5 whenever mM is checked, whatever vZ is.
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AKPunkte, 21, 22, 0, 0)
                        End If
                    ' Head rows only, with no shank. The centre line runs from ABS_Versatz above
                    ' the head top to ABS_Versatz below y = 0.
                    Case "ISO4762_3", "DIN6912_3", "ISO14580_3"
                        ' BKs 90 is handed on to the block calls only.
                        BKs = 90.0
                        ' Rows 1 to 6 repeat the head rows of view 1 exactly. Rows 9 to 20 repeat
                        ' socket rows 23 to 34 of view 1, with the row numbers shifted down by 14.
                        Dim AKPunkte(20, 3) As Double
                        AKPunkte(0, 0) = Poly(0)
                        AKPunkte(0, 1) = Poly(1)
                        AKPunkte(0, 2) = Poly(2)
                        AKPunkte(1, 0) = AKPunkte(0, 0) - AkP
                        AKPunkte(1, 1) = AKPunkte(0, 1)
                        AKPunkte(1, 2) = AKPunkte(0, 2)
                        AKPunkte(2, 0) = AKPunkte(1, 0)
                        AKPunkte(2, 1) = AKPunkte(0, 1) + Ak_t - Ak_w
                        AKPunkte(2, 2) = AKPunkte(0, 2)
                        AKPunkte(3, 0) = AKPunkte(0, 0) - AkP + Ak_w
                        AKPunkte(3, 1) = AKPunkte(0, 1) + Ak_t
                        AKPunkte(3, 2) = AKPunkte(0, 2)
                        AKPunkte(3, 3) = -0.414214
                        AKPunkte(4, 0) = AKPunkte(0, 0) + AkP - Ak_w
                        AKPunkte(4, 1) = AKPunkte(3, 1)
                        AKPunkte(4, 2) = AKPunkte(0, 2)
                        AKPunkte(5, 0) = AKPunkte(0, 0) + AkP
                        AKPunkte(5, 1) = AKPunkte(2, 1)
                        AKPunkte(5, 2) = AKPunkte(0, 2)
                        AKPunkte(5, 3) = -0.414214
                        AKPunkte(6, 0) = AKPunkte(5, 0)
                        AKPunkte(6, 1) = AKPunkte(0, 1)
                        AKPunkte(6, 2) = AKPunkte(0, 2)
                        AKPunkte(7, 0) = AKPunkte(0, 0)
                        AKPunkte(7, 1) = AKPunkte(3, 1) + ABS_Versatz
                        AKPunkte(7, 2) = AKPunkte(0, 2)
                        AKPunkte(8, 0) = AKPunkte(0, 0)
                        AKPunkte(8, 1) = AKPunkte(0, 1) - ABS_Versatz
                        AKPunkte(8, 2) = AKPunkte(0, 2)
                        AKPunkte(9, 0) = AKPunkte(0, 0) - AkEvDk
                        AKPunkte(9, 1) = AKPunkte(3, 1)
                        AKPunkte(9, 2) = AKPunkte(0, 2)
                        AKPunkte(10, 0) = AKPunkte(9, 0)
                        AKPunkte(10, 1) = AKPunkte(9, 1) - Ak_d
                        AKPunkte(10, 2) = AKPunkte(0, 2)
                        AKPunkte(11, 0) = AKPunkte(0, 0) + AkEvDk
                        AKPunkte(11, 1) = AKPunkte(10, 1)
                        AKPunkte(11, 2) = AKPunkte(0, 2)
                        AKPunkte(12, 0) = AKPunkte(11, 0)
                        AKPunkte(12, 1) = AKPunkte(9, 1)
                        AKPunkte(12, 2) = AKPunkte(0, 2)
                        AKPunkte(13, 0) = AKPunkte(0, 0) - AkAk
                        AKPunkte(13, 1) = AKPunkte(9, 1)
                        AKPunkte(13, 2) = AKPunkte(0, 2)
                        AKPunkte(14, 0) = AKPunkte(13, 0)
                        AKPunkte(14, 1) = AKPunkte(10, 1)
                        AKPunkte(14, 2) = AKPunkte(0, 2)
                        AKPunkte(15, 0) = AKPunkte(0, 0) + AkAk
                        AKPunkte(15, 1) = AKPunkte(9, 1)
                        AKPunkte(15, 2) = AKPunkte(0, 2)
                        AKPunkte(16, 0) = AKPunkte(15, 0)
                        AKPunkte(16, 1) = AKPunkte(10, 1)
                        AKPunkte(16, 2) = AKPunkte(0, 2)
                        AKPunkte(17, 0) = AKPunkte(0, 0) - AKDS2
                        AKPunkte(17, 1) = AKPunkte(10, 1)
                        AKPunkte(17, 2) = AKPunkte(0, 2)
                        AKPunkte(18, 0) = AKPunkte(17, 0)
                        AKPunkte(18, 1) = AKPunkte(10, 1) - Ak_d
                        AKPunkte(18, 2) = AKPunkte(0, 2)
                        AKPunkte(19, 0) = AKPunkte(0, 0) + AKDS2
                        AKPunkte(19, 1) = AKPunkte(18, 1)
                        AKPunkte(19, 2) = AKPunkte(0, 2)
                        AKPunkte(20, 0) = AKPunkte(19, 0)
                        AKPunkte(20, 1) = AKPunkte(10, 1)
                        AKPunkte(20, 2) = AKPunkte(0, 2)
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' The close joins row 6 back to row 1 along y = 0, so the head is drawn
                        ' without any shank lines.
                        AkObjekt = CAD.AddLwPolyline(AKPunkte, 1, 6, True)
                        ' As in view 1, socket lines are drawn only with vZ unchecked and always
                        ' go to layer 3.
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLwPolyline(AKPunkte, 9, 12, False)
                            CAD.AddLine(AKPunkte, 13, 14, 0, 0)
                            CAD.AddLine(AKPunkte, 15, 16, 0, 0)
                            If AkDateiname = "DIN6912_3" Then
                                CAD.AddLwPolyline(AKPunkte, 17, 20, False)
                            End If
                        End If
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AKPunkte, 7, 8, 0, 0)
                        End If
                    ' View 5 looks along the axis: a circle for the head, a hexagon for the socket
                    ' and, for DIN6912, a second circle. BKs is 0.
                    Case "ISO4762_5", "DIN6912_5", "ISO14580_5"
                        BKs = 0.0
                        ' Seven rows. Rows 0 to 2 share the centre, and rows 3 to 6 are the ends
                        ' of the two centre lines.
                        Dim AKPunkte(6, 3) As Double
                        AKPunkte(0, 0) = Poly(0)
                        AKPunkte(0, 1) = Poly(1)
                        AKPunkte(0, 2) = Poly(2)
                        ' On rows 0 to 2, column 3 holds the value that the circle and hexagon
                        ' calls take with the shared centre. For ISO14580, Ak_dw stays 0, and row
                        ' 2 is drawn only for DIN6912_5.
                        AKPunkte(0, 3) = AkP
                        AKPunkte(1, 0) = AKPunkte(0, 0)
                        AKPunkte(1, 1) = AKPunkte(0, 1)
                        AKPunkte(1, 2) = AKPunkte(0, 2)
                        AKPunkte(1, 3) = Ak_s
                        AKPunkte(2, 0) = AKPunkte(0, 0)
                        AKPunkte(2, 1) = AKPunkte(0, 1)
                        AKPunkte(2, 2) = AKPunkte(0, 2)
                        AKPunkte(2, 3) = Ak_dw / 2
                        ' The horizontal centre line spans -AkP - ABS_Versatz to AkP +
                        ' ABS_Versatz. Rows 5 and 6 do the same vertically.
                        AKPunkte(3, 0) = AKPunkte(0, 0) - AkP - ABS_Versatz
                        AKPunkte(3, 1) = AKPunkte(0, 1)
                        AKPunkte(3, 2) = AKPunkte(0, 2)
                        AKPunkte(4, 0) = AKPunkte(0, 0) + AkP + ABS_Versatz
                        AKPunkte(4, 1) = AKPunkte(0, 1)
                        AKPunkte(4, 2) = AKPunkte(0, 2)
                        AKPunkte(5, 0) = AKPunkte(0, 0)
                        AKPunkte(5, 1) = AKPunkte(0, 1) + AkP + ABS_Versatz
                        AKPunkte(5, 2) = AKPunkte(0, 2)
                        AKPunkte(6, 0) = AKPunkte(0, 0)
                        AKPunkte(6, 1) = AKPunkte(0, 1) - AkP - ABS_Versatz
                        AKPunkte(6, 2) = AKPunkte(0, 2)
                        ' The test is written the other way round from the side views, but the
                        ' result is the same: layer 3 with vZ, layer 1 without.
                        If vZ.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        End If
                        AkObjekt = CAD.AddCircle(AKPunkte, 0)
                        ' The hexagon is built from row 1, whose column 3 holds Ak_s, with the
                        ' mode "P". The 3D branches pass "R" instead.
                        CAD.AddPolygon6(AKPunkte, 1, "P")
                        If AkDateiname = "DIN6912_5" Then
                            CAD.AddCircle(AKPunkte, 2)
                        End If
                        ' Both centre lines go to layer 5. Without mM, only the circles and the
                        ' hexagon remain.
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AKPunkte, 3, 4, 0, 0)
                            CAD.AddLine(AKPunkte, 5, 6, 0, 0)
                        End If
                    ' View 6 builds a 3D solid instead of 2D lines, with BKs 0.
                    Case "ISO4762_6", "DIN6912_6", "ISO14580_6"
                        BKs = 0.0
                        ' When this is true, the 3D view is not drawn. The normal end is skipped,
                        ' so saved settings are restored and the dialog is re-enabled here before
                        ' leaving.
                        If CAD.ImPapierbereich() Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.ZurückEnde()
                            Fenster.EinAus(Me, True, True)
                            Exit Sub
                        End If
                        ' Without thread the shank is a plain revolve. With thread, every tooth is
                        ' part of the revolved profile.
                        If mG.Checked = False Then
                            ' Fifteen rows: 1 to 9 form the profile, 10 is the revolve direction,
                            ' 11 and 12 are the socket rows, and 13 and 14 are the centre line.
                            Dim AKPunkte(14, 3) As Double
                            AKPunkte(0, 0) = Poly(0)
                            AKPunkte(0, 1) = Poly(1)
                            AKPunkte(0, 2) = Poly(2)
                            ' Row 1 is on the axis at the head top, (0, 10) with Ak_t = 10.
                            AKPunkte(1, 0) = AKPunkte(0, 0)
                            AKPunkte(1, 1) = AKPunkte(0, 1) + Ak_t
                            AKPunkte(1, 2) = AKPunkte(0, 2)
                            ' This is the half profile for the revolve. It starts on the axis at
                            ' the head top (row 1), goes out over the head and shank to the tip,
                            ' returns to the axis at row 8, and closes with row 9, a copy of row
                            ' 1.
                            AKPunkte(2, 0) = AKPunkte(0, 0) + AkP - Ak_w
                            AKPunkte(2, 1) = AKPunkte(1, 1)
                            AKPunkte(2, 2) = AKPunkte(0, 2)
                            ' With AkP = 8 and Ak_w = 1, row 2 is (7, 10) and row 3 is (8, 9), and
                            ' row 3 carries the same fixed column-3 value as in view 1. Rows 4 to
                            ' 8 then run (8, 0), (5, 0), (5, -19.08), (4.08, -20) and (0, -20).
                            AKPunkte(3, 0) = AKPunkte(2, 0) + Ak_w
                            AKPunkte(3, 1) = AKPunkte(2, 1) - Ak_w
                            AKPunkte(3, 2) = AKPunkte(0, 2)
                            AKPunkte(3, 3) = -0.414214
                            AKPunkte(4, 0) = AKPunkte(3, 0)
                            AKPunkte(4, 1) = AKPunkte(0, 1)
                            AKPunkte(4, 2) = AKPunkte(0, 2)
                            AKPunkte(5, 0) = AKPunkte(0, 0) + R
                            AKPunkte(5, 1) = AKPunkte(0, 1)
                            AKPunkte(5, 2) = AKPunkte(0, 2)
                            AKPunkte(6, 0) = AKPunkte(5, 0)
                            AKPunkte(6, 1) = AKPunkte(0, 1) - HL + Rm
                            AKPunkte(6, 2) = AKPunkte(0, 2)
                            AKPunkte(7, 0) = AKPunkte(0, 0) + RK
                            AKPunkte(7, 1) = AKPunkte(0, 1) - HL
                            AKPunkte(7, 2) = AKPunkte(0, 2)
                            AKPunkte(8, 0) = AKPunkte(0, 0)
                            AKPunkte(8, 1) = AKPunkte(7, 1)
                            AKPunkte(8, 2) = AKPunkte(0, 2)
                            AKPunkte(9, 0) = AKPunkte(1, 0)
                            AKPunkte(9, 1) = AKPunkte(1, 1)
                            AKPunkte(9, 2) = AKPunkte(1, 2)
                            ' Row 10 holds the Y unit vector, not a position. It goes to the
                            ' revolve call together with row 0.
                            AKPunkte(10, 0) = 0
                            AKPunkte(10, 1) = 1
                            AKPunkte(10, 2) = 0
                            AKPunkte(11, 0) = AKPunkte(0, 0)
                            AKPunkte(11, 1) = AKPunkte(0, 1)
                            ' The socket rows are in the rotated frame. The hexagon sits Ak_d
                            ' below the head top at z = Ak_t and is extruded by Ak_d.
                            AKPunkte(11, 2) = AKPunkte(0, 2) + Ak_t - Ak_d
                            ' Column 3 holds Ak_s for AddPolygon6, as in view 5.
                            AKPunkte(11, 3) = Ak_s
                            AKPunkte(12, 0) = AKPunkte(0, 0)
                            AKPunkte(12, 1) = AKPunkte(0, 1)
                            AKPunkte(12, 2) = AKPunkte(11, 2)
                            ' Column 3 holds Ak_dw/2 for the single-row region that the DIN6912
                            ' step is built from.
                            AKPunkte(12, 3) = Ak_dw / 2
                            ' Rows 13 and 14 span z = Ak_t + ABS_Versatz down to -HL -
                            ' ABS_Versatz, already in the turned frame.
                            AKPunkte(13, 0) = AKPunkte(0, 0)
                            AKPunkte(13, 1) = AKPunkte(0, 1)
                            AKPunkte(13, 2) = AKPunkte(0, 2) + Ak_t + ABS_Versatz
                            AKPunkte(14, 0) = AKPunkte(0, 0)
                            AKPunkte(14, 1) = AKPunkte(0, 1)
                            AKPunkte(14, 2) = AKPunkte(0, 2) - HL - ABS_Versatz
                            ' Layer 1 is used regardless of vZ in this branch.
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' Region from rows 1 to 9. Row 9 repeats row 1, so the profile closes
                            ' along the axis.
                            AkObjekt = CAD.AddRegion(AKPunkte, 1, 9)
                            ' AkObjekt is replaced by the solid, and the region is not read again.
                            AkObjekt = CAD.AddRevolvedSolid(AkObjekt, AKPunkte, 0, 10)
                            ' Body marks the last element of the solid, so Rotate gets the range
                            ' from Zuletzt to Body.
                            Body = CAD.LetztesElementIndex()
                            ' Rotates everything from Zuletzt up to Body a quarter turn about X
                            ' through Poly, so the revolve axis along Y ends up along Z. The
                            ' socket rows below are given with the head top at z = Ak_t, which is
                            ' already the rotated frame. This call must therefore stay before the
                            ' socket subtraction; otherwise the socket would be turned with the
                            ' body and no longer sit in the head.
                            CAD.Rotate(Zuletzt, Body, Poly, "X"c, Math.PI / 2)
                            ' The hexagon from row 11 is extruded by Ak_d and taken out of the
                            ' solid. With Ak_t = 10 and Ak_d = 6 it starts at z = 4. AkObjekt
                            ' holds the result for the next subtraction.
                            AkObjekt = CAD.Subtraction3D(AkObjekt, CAD.AddExtruded(CAD.AddPolygon6(AKPunkte, 11, "R"), Ak_d, 0))
                            If AkDateiname = "DIN6912_6" Then
                                ' Negated in place. Anything added later in this method that reads
                                ' Ak_d gets the negative value.
                                Ak_d = -Ak_d
                                ' The step is the region from row 12, extruded by the now negative
                                ' Ak_d, which is the opposite sign to the hexagon.
                                AkObjekt = CAD.Subtraction3D(AkObjekt, CAD.AddExtruded(CAD.AddRegion(AKPunkte, 12, 12), Ak_d, 0))
                            End If
                            If mM.Checked = True Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                ' Drawn after the rotation and after Body was read, so rows 13 and
                                ' 14 are given along Z and are not turned. Drawing it before Body
                                ' is read would turn it off the axis.
                                CAD.AddLine(AKPunkte, 13, 14, 0, 0)
                            End If
                        Else
                            ' Radial tooth depth R - RK, 0.92 in the example.
                            W_Dreieck_Basis = (AKL - AKDK) / 2
                            ' Axial height of one flank, 0.92·tan 30° ≈ 0.531.
                            W_Dreieck_Hoehe = Math.Tan(30.0 / 180.0 * Math.PI) * W_Dreieck_Basis
                            ' AkLOneSe is what is left of one pitch AKK after the two flanks,
                            ' split between the flat at R and the flat at R - W_Dreieck_Basis.
                            ' Example: AKL = 10 and AKDK = 8.16 give a base of 0.92 and a flank
                            ' height of 0.92·tan 30° ≈ 0.531. With AKK = 1.5, AkLOneSe ≈ 0.219,
                            ' and 0.531 + 0.219 + 0.531 + 0.219 = 1.5. If AKK is less than twice
                            ' the flank height, AkLOneSe turns negative and the tooth rows no
                            ' longer rise in order.
                            AkLOneSe = (AKK - W_Dreieck_Hoehe - W_Dreieck_Hoehe) / 2
                            ' AusbP is the first region row and the y reference for the teeth.
                            ' AusbV is the row after which the teeth begin, and row AusbV - 1
                            ' gives their outer x.
                            Dim AusbP, AusbV As Int16
                            AusbP = 6
                            AusbV = 14
                            ' AusbA = 4·trunc(AKK1/AKK) + AusbV. Fix truncates before the
                            ' doubling, so a partial pitch is dropped. Example: AKK1 = 18.16 and
                            ' AKK = 1.5 give trunc 12 and AusbA = 48 + 14 = 62, so the loop fills
                            ' 12 teeth in rows 15 to 62. With 0 ≤ AKK1 < AKK, AusbA equals AusbV
                            ' and the loop does not run. AusbA is Int16: AKK = 0 makes the
                            ' quotient infinite or NaN and the conversion throws
                            ' OverflowException, and a quotient of 8189 or more overflows the same
                            ' way.
                            Dim AusbA As Int16 = (Int(Fix(AKK1 / AKK) * 2) * 2) + AusbV
                            ' The array is sized from AusbA, so it grows with the tooth count.
                            ' With AusbA = 62 it has 66 rows.
                            Dim AKPunkte(AusbA + 3, 3) As Double
                            AKPunkte(0, 0) = Poly(0)
                            AKPunkte(0, 1) = Poly(1)
                            AKPunkte(0, 2) = Poly(2)
                            ' Row 1 holds the Y unit vector for the revolve. Here the socket rows
                            ' come next, at rows 2 and 3.
                            AKPunkte(1, 0) = 0
                            AKPunkte(1, 1) = 1
                            AKPunkte(1, 2) = 0
                            AKPunkte(2, 0) = AKPunkte(0, 0)
                            AKPunkte(2, 1) = AKPunkte(0, 1)
                            AKPunkte(2, 2) = AKPunkte(0, 2) + Ak_t - Ak_d
                            AKPunkte(2, 3) = Ak_s
                            AKPunkte(3, 0) = AKPunkte(0, 0)
                            AKPunkte(3, 1) = AKPunkte(0, 1)
                            AKPunkte(3, 2) = AKPunkte(2, 2)
                            AKPunkte(3, 3) = Ak_dw / 2
                            ' Centre-line rows 4 and 5 run along Z, from Ak_t + ABS_Versatz to -HL
                            ' - ABS_Versatz, and are drawn after the turn as in the unthreaded
                            ' branch.
                            AKPunkte(4, 0) = AKPunkte(0, 0)
                            AKPunkte(4, 1) = AKPunkte(0, 1)
                            AKPunkte(4, 2) = AKPunkte(0, 2) + Ak_t + ABS_Versatz
                            AKPunkte(5, 0) = AKPunkte(0, 0)
                            AKPunkte(5, 1) = AKPunkte(0, 1)
                            AKPunkte(5, 2) = AKPunkte(0, 2) - HL - ABS_Versatz
                            ' The region starts at (RK, -HL). Row 7 is on the axis at the tip and
                            ' row 8 on the axis at the head top.
                            AKPunkte(6, 0) = AKPunkte(0, 0) + RK
                            AKPunkte(6, 1) = AKPunkte(0, 1) - HL
                            AKPunkte(6, 2) = AKPunkte(0, 2)
                            AKPunkte(7, 0) = AKPunkte(0, 0)
                            AKPunkte(7, 1) = AKPunkte(6, 1)
                            AKPunkte(7, 2) = AKPunkte(0, 2)
                            AKPunkte(8, 0) = AKPunkte(0, 0)
                            AKPunkte(8, 1) = AKPunkte(0, 1) + Ak_t
                            AKPunkte(8, 2) = AKPunkte(0, 2)
                            ' Rows 9 to 11 are the head corner and side, as rows 2 to 4 of the
                            ' unthreaded profile. Row 12 is (R, 0).
                            AKPunkte(9, 0) = AKPunkte(0, 0) + AkP - Ak_w
                            AKPunkte(9, 1) = AKPunkte(8, 1)
                            AKPunkte(9, 2) = AKPunkte(0, 2)
                            AKPunkte(10, 0) = AKPunkte(9, 0) + Ak_w
                            AKPunkte(10, 1) = AKPunkte(9, 1) - Ak_w
                            AKPunkte(10, 2) = AKPunkte(0, 2)
                            AKPunkte(10, 3) = -0.414214
                            AKPunkte(11, 0) = AKPunkte(10, 0)
                            AKPunkte(11, 1) = AKPunkte(0, 1)
                            AKPunkte(11, 2) = AKPunkte(0, 2)
                            AKPunkte(12, 0) = AKPunkte(0, 0) + R
                            AKPunkte(12, 1) = AKPunkte(0, 1)
                            AKPunkte(12, 2) = AKPunkte(0, 2)
                            ' With HL = 20, AkL1 = 1.84 and AKK1 = 18.16, row 13 is (5, 0), the
                            ' same point as row 12. The shank side then has no length, and the
                            ' teeth start right at the head.
                            AKPunkte(13, 0) = AKPunkte(12, 0)
                            AKPunkte(13, 1) = AKPunkte(6, 1) + AkL1 + AKK1
                            AKPunkte(13, 2) = AKPunkte(0, 2)
                            Dim Index_AKPunkte = 0.0
                            ' index counts down while Index_AKPunkte counts up, so higher rows
                            ' hold lower teeth. The region goes up the shank to row AusbV and then
                            ' back down through the teeth in rising row order. Each pass writes
                            ' the four rows index-3 to index, one pitch AKK per pass.
                            For index = AusbA To AusbV + 4 Step -4
                                ' Tooth x comes from row AusbV-1 (row 13, at R) and y from row
                                ' AusbP (row 6, at -HL), so both rows must be filled before the
                                ' loop. The lowest tooth row, at R - W_Dreieck_Basis = RK and -HL,
                                ' lands on row 6 itself. This closes the region: 5 - 0.92 = 4.08.
                                AKPunkte(index, 0) = AKPunkte(AusbV - 1, 0) - W_Dreieck_Basis
                                AKPunkte(index, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte
                                AKPunkte(index, 2) = AKPunkte(0, 2)
                                AKPunkte(index - 1, 0) = AKPunkte(AusbV - 1, 0)
                                ' Pass example with AKK = 1.5: the first pass, index 62, writes
                                ' (4.08, -20), (5, -19.469), (5, -19.25) and (4.08, -18.719) into
                                ' rows 62 down to 59. The next pass starts 1.5 higher, at row 58.
                                AKPunkte(index - 1, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte + W_Dreieck_Hoehe
                                AKPunkte(index - 1, 2) = AKPunkte(0, 2)
                                AKPunkte(index - 2, 0) = AKPunkte(AusbV - 1, 0)
                                AKPunkte(index - 2, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte + W_Dreieck_Hoehe + AkLOneSe
                                AKPunkte(index - 2, 2) = AKPunkte(0, 2)
                                AKPunkte(index - 3, 0) = AKPunkte(AusbV - 1, 0) - W_Dreieck_Basis
                                AKPunkte(index - 3, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte + W_Dreieck_Hoehe + AkLOneSe + W_Dreieck_Hoehe
                                AKPunkte(index - 3, 2) = AKPunkte(0, 2)
                                ' After the loop, Index_AKPunkte equals the tooth count, 12 in the
                                ' example. Row 15 then holds the top of the highest tooth at y =
                                ' -20 + 11·1.5 + 1.281 = -2.219.
                                Index_AKPunkte = Index_AKPunkte + 1
                            Next
                            ' Row AusbV closes the thread at the top, AKK1 above the lowest tooth
                            ' row. Its x is RK + W_Dreieck_Basis/2, e.g. 4.08 + 0.46 = 4.54.
                            AKPunkte(AusbV, 0) = AKPunkte(0, 0) + RK + (W_Dreieck_Basis / 2)
                            ' AKPunkte(AusbA, 1) is -HL from the first pass, so with the example
                            ' numbers row AusbV sits at y = -1.84. When the loop did not run,
                            ' AusbA equals AusbV, so the read finds this row's own y, still 0, and
                            ' the row lands at y = AKK1.
                            AKPunkte(AusbV, 1) = AKPunkte(AusbA, 1) + AKK1
                            AKPunkte(AusbV, 2) = AKPunkte(0, 2)
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' The region runs from row 6 at the tip along the axis to the head
                            ' top, out over the head and down to row 14. It then goes through the
                            ' teeth to row AusbA, which is the same point as row 6.
                            AkObjekt = CAD.AddRegion(AKPunkte, AusbP, AusbA)
                            ' The revolve axis is given by row 0 and the direction in row 1.
                            AkObjekt = CAD.AddRevolvedSolid(AkObjekt, AKPunkte, 0, 1)
                            Body = CAD.LetztesElementIndex()
                            ' Same rule as the unthreaded branch: rotate first, because rows 2 and
                            ' 3 place the socket along Z, Ak_d below the head top at z = Ak_t.
                            CAD.Rotate(Zuletzt, Body, Poly, "X"c, Math.PI / 2)
                            ' The hexagon row 2 sits at z = Ak_t - Ak_d, which is 4 with the
                            ' example numbers.
                            AkObjekt = CAD.Subtraction3D(AkObjekt, CAD.AddExtruded(CAD.AddPolygon6(AKPunkte, 2, "R"), Ak_d, 0))
                            If AkDateiname = "DIN6912_6" Then
                                ' Ak_d stays positive in this branch, so the sign is flipped
                                ' inline instead of in the variable.
                                AkObjekt = CAD.Subtraction3D(AkObjekt, CAD.AddExtruded(CAD.AddRegion(AKPunkte, 3, 3), -Ak_d, 0))
                            End If
                            If mM.Checked = True Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(AKPunkte, 4, 5, 0, 0)
                            End If
                        End If
                    ' Side views 1 and 2 of the slotted norms ISO1207 and DIN84B.
                    Case "ISO1207_1", "ISO1207_2", "DIN84B_1", "DIN84B_2"
                        ' W_Dreieck_Halb equals R - RK, so the tip chamfer from row 9 to row 10
                        ' runs at 45° and ends at RK: 5 - 0.92 = 4.08.
                        W_Dreieck_Basis = AKL - AKDK
                        W_Dreieck_Halb = W_Dreieck_Basis / 2
                        W_Dreieck_Hoehe = Ak_t * 0.087488663
                        ' BKs is 270, as in the socket-head view 1, and goes only to the block
                        ' calls.
                        BKs = 270.0
                        Dim AkPunkte(29, 3) As Double
                        AkPunkte(0, 0) = Poly(0)
                        AkPunkte(0, 1) = Poly(1)
                        AkPunkte(0, 2) = Poly(2)
                        ' Rows 1 and 2 are the centre-line ends, ABS_Versatz beyond the head top
                        ' and the tip.
                        AkPunkte(1, 0) = AkPunkte(0, 0)
                        AkPunkte(1, 1) = AkPunkte(0, 1) + ABS_Versatz + Ak_t
                        AkPunkte(1, 2) = AkPunkte(0, 2)
                        AkPunkte(2, 0) = AkPunkte(0, 0)
                        AkPunkte(2, 1) = AkPunkte(0, 1) - ABS_Versatz - HL
                        AkPunkte(2, 2) = AkPunkte(0, 2)
                        ' In the slotted branches W_Dreieck_Hoehe is an x inset: the top head
                        ' corners sit at ±(AkP - W_Dreieck_Hoehe) and the bottom ones at ±AkP.
                        ' Example: Ak_t = 3 gives about 0.2625, so with AkP = 8 the top corner is
                        ' at 7.7375.
                        AkPunkte(6, 0) = AkPunkte(0, 0) + AkP - W_Dreieck_Hoehe
                        AkPunkte(6, 1) = AkPunkte(0, 1) + Ak_t
                        AkPunkte(6, 2) = AkPunkte(0, 2)
                        ' With AkP = 8, Ak_t = 3 and AKL = 10, the outline runs from row 6 at the
                        ' top right down the head side to row 7 (8, 0). It goes in to row 8 (5,
                        ' 0), down the shank and round the tip to row 13 (-5, 0), out to row 14
                        ' (-8, 0), and up to row 15 at the top left.
                        AkPunkte(7, 0) = AkPunkte(0, 0) + AkP
                        AkPunkte(7, 1) = AkPunkte(0, 1)
                        AkPunkte(7, 2) = AkPunkte(0, 2)
                        AkPunkte(8, 0) = AkPunkte(0, 0) + R
                        AkPunkte(8, 1) = AkPunkte(0, 1)
                        AkPunkte(8, 2) = AkPunkte(0, 2)
                        AkPunkte(9, 0) = AkPunkte(8, 0)
                        AkPunkte(9, 1) = AkPunkte(0, 1) - HL + W_Dreieck_Halb
                        AkPunkte(9, 2) = AkPunkte(0, 2)
                        AkPunkte(10, 0) = AkPunkte(9, 0) - W_Dreieck_Halb
                        AkPunkte(10, 1) = AkPunkte(0, 1) - HL
                        AkPunkte(10, 2) = AkPunkte(0, 2)
                        ' Row 12 is set before row 11 because row 11 takes its x from it.
                        AkPunkte(12, 0) = AkPunkte(0, 0) - R
                        AkPunkte(12, 1) = AkPunkte(9, 1)
                        AkPunkte(12, 2) = AkPunkte(0, 2)
                        AkPunkte(11, 0) = AkPunkte(12, 0) + W_Dreieck_Halb
                        AkPunkte(11, 1) = AkPunkte(10, 1)
                        AkPunkte(11, 2) = AkPunkte(0, 2)
                        AkPunkte(13, 0) = AkPunkte(12, 0)
                        AkPunkte(13, 1) = AkPunkte(8, 1)
                        AkPunkte(13, 2) = AkPunkte(0, 2)
                        AkPunkte(14, 0) = AkPunkte(0, 0) - AkP
                        AkPunkte(14, 1) = AkPunkte(7, 1)
                        AkPunkte(14, 2) = AkPunkte(0, 2)
                        AkPunkte(15, 0) = AkPunkte(14, 0) + W_Dreieck_Hoehe
                        AkPunkte(15, 1) = AkPunkte(6, 1)
                        AkPunkte(15, 2) = AkPunkte(0, 2)
                        ' Notch rows 16 to 19 go from (-AkLk/2, Ak_t) down by Ak_d, across by AkLk
                        ' and back up. In the closed outline from row 6, the close then runs from
                        ' row 19 to row 6 along the head top.
                        AkPunkte(16, 0) = AkPunkte(0, 0) - AkLk / 2
                        AkPunkte(16, 1) = AkPunkte(15, 1)
                        AkPunkte(16, 2) = AkPunkte(0, 2)
                        AkPunkte(17, 0) = AkPunkte(16, 0)
                        AkPunkte(17, 1) = AkPunkte(16, 1) - Ak_d
                        AkPunkte(17, 2) = AkPunkte(0, 2)
                        AkPunkte(18, 0) = AkPunkte(17, 0) + AkLk
                        AkPunkte(18, 1) = AkPunkte(17, 1)
                        AkPunkte(18, 2) = AkPunkte(0, 2)
                        AkPunkte(19, 0) = AkPunkte(18, 0)
                        AkPunkte(19, 1) = AkPunkte(16, 1)
                        AkPunkte(19, 2) = AkPunkte(0, 2)
                        ' Right thread line: row 20 is at the tip corner (RK, -HL), row 21 is AKK1
                        ' higher, and row 22 is at R a further W_Dreieck_Basis up. With HL = 20,
                        ' the ISO1207 AKK1 of 17.96 puts rows 21 and 22 at y = -2.04 and -0.2.
                        AkPunkte(20, 0) = AkPunkte(10, 0)
                        AkPunkte(20, 1) = AkPunkte(10, 1)
                        AkPunkte(20, 2) = AkPunkte(10, 2)
                        AkPunkte(21, 0) = AkPunkte(20, 0)
                        AkPunkte(21, 1) = AkPunkte(20, 1) + AKK1
                        AkPunkte(21, 2) = AkPunkte(0, 2)
                        AkPunkte(22, 0) = AkPunkte(8, 0)
                        AkPunkte(22, 1) = AkPunkte(21, 1) + W_Dreieck_Basis
                        AkPunkte(22, 2) = AkPunkte(8, 2)
                        ' Rows 23 to 25 mirror rows 20 to 22 on the left. Rows 26 and 27 lie at ±R
                        ' at the height of row 21 and give the thread end line.
                        AkPunkte(23, 0) = AkPunkte(11, 0)
                        AkPunkte(23, 1) = AkPunkte(20, 1)
                        AkPunkte(23, 2) = AkPunkte(11, 2)
                        AkPunkte(24, 0) = AkPunkte(23, 0)
                        AkPunkte(24, 1) = AkPunkte(21, 1)
                        AkPunkte(24, 2) = AkPunkte(23, 2)
                        AkPunkte(25, 0) = AkPunkte(13, 0)
                        AkPunkte(25, 1) = AkPunkte(22, 1)
                        AkPunkte(25, 2) = AkPunkte(13, 2)
                        AkPunkte(26, 0) = AkPunkte(22, 0)
                        AkPunkte(26, 1) = AkPunkte(21, 1)
                        AkPunkte(26, 2) = AkPunkte(0, 2)
                        AkPunkte(27, 0) = AkPunkte(25, 0)
                        AkPunkte(27, 1) = AkPunkte(24, 1)
                        AkPunkte(27, 2) = AkPunkte(0, 2)
                        ' Rows 28 and 29 are where the line through rows 17 and 18, Ak_d below the
                        ' head top, meets the two sloped head sides. The returned value is read as
                        ' three coordinates.
                        AkLT = CAD.Inters(AkPunkte, 14, 15, Nothing, 17, 18, Nothing, 3)
                        AkPunkte(28, 0) = AkLT(0)
                        AkPunkte(28, 1) = AkLT(1)
                        AkPunkte(28, 2) = AkLT(2)
                        AkLT = CAD.Inters(AkPunkte, 6, 7, Nothing, 17, 18, Nothing, 3)
                        AkPunkte(29, 0) = AkLT(0)
                        AkPunkte(29, 1) = AkLT(1)
                        AkPunkte(29, 2) = AkLT(2)
                        ' The outline layer follows vZ as in the other side views.
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        Select Case AkDateiname
                            Case "ISO1207_1", "DIN84B_1"
                                ' In the _1 views, rows 16 to 19 are part of the outline, so the
                                ' slot shows as a notch. In the _2 views the outline closes at row
                                ' 15, and the slot depth appears only as the line from 28 to 29 on
                                ' layer 3.
                                CAD.AddLwPolyline(AkPunkte, 6, 19, True)
                            Case "ISO1207_2", "DIN84B_2"
                                CAD.AddLwPolyline(AkPunkte, 6, 15, True)
                        End Select
                        ' Line across y = 0 from -R to R under the head.
                        CAD.AddLine(AkPunkte, 13, 8, 0, 0)
                        ' Line across between the chamfer starts, at y = -HL + W_Dreieck_Halb.
                        CAD.AddLine(AkPunkte, 9, 12, 0, 0)
                        ' The thread end line from row 27 to row 26 is drawn on the outline layer.
                        ' Only the two side polylines switch to layer 2 or 3.
                        If mG.Checked = True Then
                            CAD.AddLine(AkPunkte, 27, 26, 0, 0)
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLwPolyline(AkPunkte, 20, 22, False)
                            CAD.AddLwPolyline(AkPunkte, 23, 25, False)
                        End If
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                        End If
                        ' Layer 3 is set here after the centre line, without regard to vZ.
                        Select Case AkDateiname
                            Case "ISO1207_2", "DIN84B_2"
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(AkPunkte, 28, 29, 0, 0)
                        End Select
                    ' Head-only views 3 and 4 of the slotted norms, with no shank rows.
                    Case "ISO1207_3", "ISO1207_4", "DIN84B_3", "DIN84B_4"
                        W_Dreieck_Hoehe = Ak_t * 0.087488663
                        BKs = 90.0
                        Dim AkPunkte(15, 3) As Double
                        AkPunkte(0, 0) = Poly(0)
                        AkPunkte(0, 1) = Poly(1)
                        AkPunkte(0, 2) = Poly(2)
                        ' The centre line runs from ABS_Versatz above the head top to ABS_Versatz
                        ' below the underside.
                        AkPunkte(1, 0) = AkPunkte(0, 0)
                        AkPunkte(1, 1) = AkPunkte(0, 1) + ABS_Versatz + Ak_t
                        AkPunkte(1, 2) = AkPunkte(0, 2)
                        AkPunkte(2, 0) = AkPunkte(0, 0)
                        AkPunkte(2, 1) = AkPunkte(0, 1) - ABS_Versatz
                        AkPunkte(2, 2) = AkPunkte(0, 2)

                        ' Head trapezoid: row 6 (AkP - W_Dreieck_Hoehe, Ak_t), row 7 (AkP, 0), row
                        ' 8 (-AkP, 0) and row 9 (-AkP + W_Dreieck_Hoehe, Ak_t). With AkP = 8 and
                        ' Ak_t = 3, the top is about 15.475 wide and the bottom 16.
                        AkPunkte(6, 0) = AkPunkte(0, 0) + AkP - W_Dreieck_Hoehe
                        AkPunkte(6, 1) = AkPunkte(0, 1) + Ak_t
                        AkPunkte(6, 2) = AkPunkte(0, 2)
                        AkPunkte(7, 0) = AkPunkte(0, 0) + AkP
                        AkPunkte(7, 1) = AkPunkte(0, 1)
                        AkPunkte(7, 2) = AkPunkte(0, 2)
                        AkPunkte(8, 0) = AkPunkte(0, 0) - AkP
                        AkPunkte(8, 1) = AkPunkte(7, 1)
                        AkPunkte(8, 2) = AkPunkte(0, 2)
                        AkPunkte(9, 0) = AkPunkte(8, 0) + W_Dreieck_Hoehe
                        AkPunkte(9, 1) = AkPunkte(6, 1)
                        AkPunkte(9, 2) = AkPunkte(0, 2)
                        ' Notch rows 10 to 13 follow the pattern of view 1, starting at (-AkLk/2,
                        ' Ak_t).
                        AkPunkte(10, 0) = AkPunkte(0, 0) - AkLk / 2
                        AkPunkte(10, 1) = AkPunkte(9, 1)
                        AkPunkte(10, 2) = AkPunkte(0, 2)
                        AkPunkte(11, 0) = AkPunkte(10, 0)
                        AkPunkte(11, 1) = AkPunkte(10, 1) - Ak_d
                        AkPunkte(11, 2) = AkPunkte(0, 2)
                        AkPunkte(12, 0) = AkPunkte(11, 0) + AkLk
                        AkPunkte(12, 1) = AkPunkte(11, 1)
                        AkPunkte(12, 2) = AkPunkte(0, 2)
                        AkPunkte(13, 0) = AkPunkte(12, 0)
                        AkPunkte(13, 1) = AkPunkte(10, 1)
                        AkPunkte(13, 2) = AkPunkte(0, 2)
                        'Bestimme Kreuzpunkte
                        AkLT = CAD.Inters(AkPunkte, 8, 9, Nothing, 11, 12, Nothing, 3)
                        AkPunkte(14, 0) = AkLT(0)
                        AkPunkte(14, 1) = AkLT(1)
                        AkPunkte(14, 2) = AkLT(2)
                        AkLT = CAD.Inters(AkPunkte, 6, 7, Nothing, 11, 12, Nothing, 3)
                        AkPunkte(15, 0) = AkLT(0)
                        AkPunkte(15, 1) = AkLT(1)
                        AkPunkte(15, 2) = AkLT(2)
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        Select Case AkDateiname
                            Case "ISO1207_3", "DIN84B_3"
                                ' View 3 includes the slot notch in rows 10 to 13. View 4 closes
                                ' at row 9 and shows the slot depth as the line from 14 to 15 on
                                ' layer 3.
                                CAD.AddLwPolyline(AkPunkte, 6, 13, True)
                            Case "ISO1207_4", "DIN84B_4"
                                CAD.AddLwPolyline(AkPunkte, 6, 9, True)
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(AkPunkte, 14, 15, 0, 0)
                        End Select
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                        End If
                    ' View 5 of the slotted norms: head circle, slot outline and two inner arcs,
                    ' with BKs 0.
                    Case "ISO1207_5", "DIN84B_5"
                        Dim AkPunkte(14, 3) As Double
                        W_Dreieck_Hoehe = Ak_t * 0.087488663
                        ' Both values end up as radii: AkP - W_Dreieck_Hoehe for the inner arcs
                        ' and AkP - W_Dreieck_Hoehe/2 for the slot outline. Example: Ak_t = 3 and
                        ' AkP = 8 give about 7.7375 and 7.869.
                        W_Dreieck_Basis = W_Dreieck_Hoehe / 2
                        ' Order matters: W_Dreieck_Basis is taken from the inset before
                        ' W_Dreieck_Hoehe is overwritten.
                        W_Dreieck_Hoehe = AkP - W_Dreieck_Hoehe
                        W_Dreieck_Basis = AkP - W_Dreieck_Basis
                        BKs = 0.0
                        AkPunkte(0, 0) = Poly(0)
                        AkPunkte(0, 1) = Poly(1)
                        AkPunkte(0, 2) = Poly(2)
                        ' Rows 1 to 4 are the ends of the vertical and horizontal centre lines,
                        ' ABS_Versatz beyond AkP on each side.
                        AkPunkte(1, 0) = AkPunkte(0, 0)
                        AkPunkte(1, 1) = AkPunkte(0, 1) + AkP + ABS_Versatz
                        AkPunkte(1, 2) = AkPunkte(0, 2)
                        AkPunkte(2, 0) = AkPunkte(0, 0)
                        AkPunkte(2, 1) = AkPunkte(0, 1) - AkP - ABS_Versatz
                        AkPunkte(2, 2) = AkPunkte(0, 2)
                        AkPunkte(3, 0) = AkPunkte(0, 0) - AkP - ABS_Versatz
                        AkPunkte(3, 1) = AkPunkte(0, 1)
                        AkPunkte(3, 2) = AkPunkte(0, 2)
                        AkPunkte(4, 0) = AkPunkte(0, 0) + AkP + ABS_Versatz
                        AkPunkte(4, 1) = AkPunkte(0, 1)
                        AkPunkte(4, 2) = AkPunkte(0, 2)

                        ' Row 6 is the shared centre, with AkP in column 3 for AddCircle. Polar
                        ' measures every slot point from it.
                        AkPunkte(6, 0) = Poly(0)
                        AkPunkte(6, 1) = Poly(1)
                        AkPunkte(6, 2) = Poly(2)
                        AkPunkte(6, 3) = AkP
                        ' Half of AkLk divided by the radius gives an angle in radians. The points
                        ' are then set at ±Winkel around straight down (RW) and straight up.
                        ' Example: AkLk = 2 at radius 7.869 gives about 0.127, and a chord of
                        ' 2·7.869·sin 0.127 ≈ 1.995.
                        Winkel = (AkLk / 2) / (W_Dreieck_Basis)
                        ' RW points straight down, and every angle passed to Polar here is in
                        ' radians.
                        Const RW As Double = Math.PI * 1.5
                        ' Row 7, at RW + Winkel, lies to the right of straight down and row 8 to
                        ' the left. Row 9 lies left of straight up and row 10 right of it. The
                        ' closed outline 7 to 10 therefore goes bottom right, bottom left, top
                        ' left, top right.
                        AkLT = CAD.Polar(AkPunkte, 6, RW + Winkel, W_Dreieck_Basis)
                        AkPunkte(7, 0) = AkLT(0)
                        AkPunkte(7, 1) = AkLT(1)
                        AkPunkte(7, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, RW - Winkel, W_Dreieck_Basis)
                        AkPunkte(8, 0) = AkLT(0)
                        AkPunkte(8, 1) = AkLT(1)
                        AkPunkte(8, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, Math.PI / 2 + Winkel, W_Dreieck_Basis)
                        AkPunkte(9, 0) = AkLT(0)
                        AkPunkte(9, 1) = AkLT(1)
                        AkPunkte(9, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, Math.PI / 2 - Winkel, W_Dreieck_Basis)
                        AkPunkte(10, 0) = AkLT(0)
                        AkPunkte(10, 1) = AkLT(1)
                        AkPunkte(10, 2) = AkLT(2)
                        ' Rows 8 and 10 get the same value, so both long sides of the closed
                        ' outline from 7 to 10 are shaped alike. It can be computed only once rows
                        ' 7 and 8 exist.
                        AkPunkte(8, 3) = -CAD.RadiusInAusbuchtung(AkPunkte, 7, 8, W_Dreieck_Basis)
                        AkPunkte(10, 3) = AkPunkte(8, 3)
                        ' Same construction on the inner distance W_Dreieck_Hoehe. With AkLk = 2
                        ' and 7.7375, the angle is about 0.129.
                        Winkel = (AkLk / 2) / (W_Dreieck_Hoehe)
                        ' Rows 11 to 14 follow the order of rows 7 to 10: 11 bottom right, 12
                        ' bottom left, 13 top left and 14 top right.
                        AkLT = CAD.Polar(AkPunkte, 6, RW + Winkel, W_Dreieck_Hoehe)
                        AkPunkte(11, 0) = AkLT(0)
                        AkPunkte(11, 1) = AkLT(1)
                        AkPunkte(11, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, RW - Winkel, W_Dreieck_Hoehe)
                        AkPunkte(12, 0) = AkLT(0)
                        AkPunkte(12, 1) = AkLT(1)
                        AkPunkte(12, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, Math.PI / 2 + Winkel, W_Dreieck_Hoehe)
                        AkPunkte(13, 0) = AkLT(0)
                        AkPunkte(13, 1) = AkLT(1)
                        AkPunkte(13, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, Math.PI / 2 - Winkel, W_Dreieck_Hoehe)
                        AkPunkte(14, 0) = AkLT(0)
                        AkPunkte(14, 1) = AkLT(1)
                        AkPunkte(14, 2) = AkLT(2)
                        ' Computed from rows 14 and 11 after all four inner points exist. Row 12
                        ' copies it for the opposite arc.
                        AkPunkte(14, 3) = CAD.RadiusInAusbuchtung(AkPunkte, 14, 11, W_Dreieck_Hoehe)
                        AkPunkte(12, 3) = AkPunkte(14, 3)
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' The circle is built around row 6 with AkP from its column 3.
                        CAD.AddCircle(AkPunkte, 6)
                        CAD.AddLwPolyline(AkPunkte, 7, 10, True)
                        ' The arcs join row 11 to row 14 on the right and row 13 to row 12 on the
                        ' left.
                        CAD.AddArc(AkPunkte, 11, 14)
                        CAD.AddArc(AkPunkte, 13, 12)
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AkPunkte, 3, 4, 0, 0)
                            CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                        End If
                    ' View 6 of the slotted norms builds a revolved solid with a slot cut across
                    ' the head, with BKs 0.
                    Case "ISO1207_6", "DIN84B_6"
                        BKs = 0.0
                        ' W_Dreieck_Basis and W_Dreieck_Halb are set as in side view 1, and
                        ' W_Dreieck_Hoehe is the head-side inset.
                        W_Dreieck_Basis = AKL - AKDK
                        W_Dreieck_Halb = W_Dreieck_Basis / 2
                        W_Dreieck_Hoehe = Ak_t * 0.087488663
                        If mG.Checked = True Then
                            ' The _Seite variables hold the tooth depth and flank height, so
                            ' W_Dreieck_Basis can keep the full AKL - AKDK for row 16.
                            W_Dreieck_Basis_Seite = (AKL - AKDK) / 2
                            W_Dreieck_Hoehe_Seite = Math.Tan(30.0 / 180.0 * Math.PI) * W_Dreieck_Basis_Seite
                            AkLOneSe = (AKK - W_Dreieck_Hoehe_Seite - W_Dreieck_Hoehe_Seite) / 2
                            ' AusbP = 10 is the region start at (RK, -HL), and AusbV = 17 is the
                            ' thread top row. The teeth take their x from row 16.
                            Dim AusbP, AusbV As Int16
                            AusbP = 10
                            AusbV = 17
                            ' Same tooth count as the socket-head branch, but teeth start after
                            ' row AusbV = 17. They take x from row 16 (at R) and y from row 10 (at
                            ' -HL), and W_Dreieck_Basis_Seite is half of W_Dreieck_Basis here.
                            Dim AusbA As Int16 = (Int(Fix(AKK1 / AKK) * 2) * 2) + AusbV
                            Dim AkPunkte(AusbA + 3, 3) As Double
                            AkPunkte(0, 0) = Poly(0)
                            AkPunkte(0, 1) = Poly(1)
                            AkPunkte(0, 2) = Poly(2)
                            ' Rows 1 and 2 are the centre-line ends, ABS_Versatz beyond the head
                            ' top and the tip, given along Y.
                            AkPunkte(1, 0) = AkPunkte(0, 0)
                            AkPunkte(1, 1) = AkPunkte(0, 1) + ABS_Versatz + Ak_t
                            AkPunkte(1, 2) = AkPunkte(0, 2)
                            AkPunkte(2, 0) = AkPunkte(0, 0)
                            AkPunkte(2, 1) = AkPunkte(0, 1) - ABS_Versatz - HL
                            AkPunkte(2, 2) = AkPunkte(0, 2)
                            ' Row 3 is the revolve direction passed to AddRevolvedSolid together
                            ' with row 0.
                            AkPunkte(3, 0) = 0
                            AkPunkte(3, 1) = 1
                            AkPunkte(3, 2) = 0
                            ' Slot rectangle at z = -AkP: row 4 (-AkLk/2, Ak_t), row 5 AkLk to the
                            ' right, and rows 6 and 7 Ak_d lower. Row 8 returns to row 4, so the
                            ' region closes.
                            AkPunkte(4, 0) = AkPunkte(0, 0) - AkLk / 2
                            AkPunkte(4, 1) = AkPunkte(0, 1) + Ak_t
                            AkPunkte(4, 2) = AkPunkte(0, 2) - AkP
                            AkPunkte(5, 0) = AkPunkte(4, 0) + AkLk
                            AkPunkte(5, 1) = AkPunkte(4, 1)
                            AkPunkte(5, 2) = AkPunkte(4, 2)
                            AkPunkte(6, 0) = AkPunkte(5, 0)
                            AkPunkte(6, 1) = AkPunkte(5, 1) - Ak_d
                            AkPunkte(6, 2) = AkPunkte(4, 2)
                            AkPunkte(7, 0) = AkPunkte(4, 0)
                            AkPunkte(7, 1) = AkPunkte(6, 1)
                            AkPunkte(7, 2) = AkPunkte(4, 2)
                            AkPunkte(8, 0) = AkPunkte(4, 0)
                            AkPunkte(8, 1) = AkPunkte(4, 1)
                            AkPunkte(8, 2) = AkPunkte(4, 2)
                            ' Profile: row 10 (RK, -HL), row 11 on the axis at the tip, row 12 on
                            ' the axis at the head top, rows 13 and 14 the sloped head side down
                            ' to y = 0, and row 15 (R, 0).
                            AkPunkte(10, 0) = AkPunkte(0, 0) + RK
                            AkPunkte(10, 1) = AkPunkte(0, 1) - HL
                            AkPunkte(10, 2) = AkPunkte(0, 2)
                            AkPunkte(11, 0) = AkPunkte(0, 0)
                            AkPunkte(11, 1) = AkPunkte(10, 1)
                            AkPunkte(11, 2) = AkPunkte(0, 2)
                            AkPunkte(12, 0) = AkPunkte(0, 0)
                            AkPunkte(12, 1) = AkPunkte(0, 1) + Ak_t
                            AkPunkte(12, 2) = AkPunkte(0, 2)
                            AkPunkte(13, 0) = AkPunkte(0, 0) + AkP - W_Dreieck_Hoehe
                            AkPunkte(13, 1) = AkPunkte(12, 1)
                            AkPunkte(13, 2) = AkPunkte(0, 2)
                            AkPunkte(14, 0) = AkPunkte(0, 0) + AkP
                            AkPunkte(14, 1) = AkPunkte(0, 1)
                            AkPunkte(14, 2) = AkPunkte(0, 2)
                            AkPunkte(15, 0) = AkPunkte(0, 0) + R
                            AkPunkte(15, 1) = AkPunkte(0, 1)
                            AkPunkte(15, 2) = AkPunkte(0, 2)
                            ' Row 16 sits W_Dreieck_Basis above the thread top. With HL = 20, AkL1
                            ' = 1.84 and the ISO1207 AKK1 of 17.96, it is at (5, -0.2).
                            AkPunkte(16, 0) = AkPunkte(15, 0)
                            AkPunkte(16, 1) = AkPunkte(10, 1) + W_Dreieck_Basis + AKK1
                            AkPunkte(16, 2) = AkPunkte(0, 2)
                            Dim Index_AkPunkte = 0.0
                            For index = AusbA To AusbV + 4 Step -4
                                AkPunkte(index, 0) = AkPunkte(AusbV - 1, 0) - W_Dreieck_Basis_Seite
                                AkPunkte(index, 1) = AkPunkte(AusbP, 1) + AKK * Index_AkPunkte
                                AkPunkte(index, 2) = AkPunkte(0, 2)
                                AkPunkte(index - 1, 0) = AkPunkte(AusbV - 1, 0)
                                ' The teeth are built as in the socket-head branch, with
                                ' W_Dreieck_Hoehe_Seite ≈ 0.531 and a tooth depth of 0.92 in the
                                ' example.
                                AkPunkte(index - 1, 1) = AkPunkte(AusbP, 1) + AKK * Index_AkPunkte + W_Dreieck_Hoehe_Seite
                                AkPunkte(index - 1, 2) = AkPunkte(0, 2)
                                AkPunkte(index - 2, 0) = AkPunkte(AusbV - 1, 0)
                                AkPunkte(index - 2, 1) = AkPunkte(AusbP, 1) + AKK * Index_AkPunkte + W_Dreieck_Hoehe_Seite + AkLOneSe
                                AkPunkte(index - 2, 2) = AkPunkte(0, 2)
                                AkPunkte(index - 3, 0) = AkPunkte(AusbV - 1, 0) - W_Dreieck_Basis_Seite
                                AkPunkte(index - 3, 1) = AkPunkte(AusbP, 1) + AKK * Index_AkPunkte + W_Dreieck_Hoehe_Seite + AkLOneSe + W_Dreieck_Hoehe_Seite
                                AkPunkte(index - 3, 2) = AkPunkte(0, 2)
                                Index_AkPunkte = Index_AkPunkte + 1
                            Next
                            ' W_Dreieck_Basis here is the full AKL - AKDK, so W_Dreieck_Halb/2 is
                            ' a quarter of it: 1.84 / 4 = 0.46. This gives the same offset as the
                            ' socket-head case.
                            AkPunkte(AusbV, 0) = AkPunkte(0, 0) + RK + (W_Dreieck_Halb / 2)
                            AkPunkte(AusbV, 1) = AkPunkte(AusbA, 1) + AKK1
                            AkPunkte(AusbV, 2) = AkPunkte(0, 2)
                            If AkDateiname = "DIN84B_6" Then
                                ' Works only because Poly(0) is 0. The teeth already took their x
                                ' from row 16 before this line, so only rows 15 and 16 move in to
                                ' RK.
                                AkPunkte(15, 0) = RK
                                AkPunkte(16, 0) = AkPunkte(15, 0)
                            End If
                            ' Layer 1 is fixed here, and vZ has no effect on this solid.
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' The region closes from row AusbA at (RK, -HL) back to row 10, which
                            ' is the same point.
                            AkObjekt = CAD.AddRegion(AkPunkte, AusbP, AusbA)
                            ' AkKoerper holds the solid, and AkObjekt is reused for the slot
                            ' region next.
                            AkKoerper = CAD.AddRevolvedSolid(AkObjekt, AkPunkte, 0, 3)
                            AkObjekt = CAD.AddRegion(AkPunkte, 4, 8)
                            ' The slot profile lies at z = -AkP, and Ak_k is 2·AkP. Extruded along
                            ' +Z it therefore reaches z = +AkP and cuts across the whole head.
                            AkExtrusion = CAD.AddExtruded(AkObjekt, Ak_k, 0)
                            ' The slot solid is subtracted from AkKoerper.
                            CAD.Subtraction3D(AkKoerper, AkExtrusion)
                            If mM.Checked = True Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                            End If
                            ' The centre line is drawn before Body is read, so it is rotated
                            ' together with the solid and is given along Y.
                            Body = CAD.LetztesElementIndex()
                            ' The range from Zuletzt to Body covers the solid, the slot and the
                            ' centre line.
                            CAD.Rotate(Zuletzt, Body, Poly, "X"c, Math.PI / 2)
                        Else
                            ' Nineteen rows: 1 and 2 are the centre line, 3 the revolve direction,
                            ' 6 to 13 the half profile, and 14 to 18 the slot rectangle.
                            Dim AkPunkte(18, 3) As Double
                            AkPunkte(0, 0) = Poly(0)
                            AkPunkte(0, 1) = Poly(1)
                            AkPunkte(0, 2) = Poly(2)
                            AkPunkte(1, 0) = AkPunkte(0, 0)
                            AkPunkte(1, 1) = AkPunkte(0, 1) + ABS_Versatz + Ak_t
                            AkPunkte(1, 2) = AkPunkte(0, 2)
                            AkPunkte(2, 0) = AkPunkte(0, 0)
                            AkPunkte(2, 1) = AkPunkte(0, 1) - ABS_Versatz - HL
                            AkPunkte(2, 2) = AkPunkte(0, 2)
                            AkPunkte(3, 0) = 0
                            AkPunkte(3, 1) = 1
                            AkPunkte(3, 2) = 0

                            ' Profile with AkP = 8, Ak_t = 3, AKL = 10 and HL = 20: row 6 (7.7375,
                            ' 3), row 7 (8, 0), row 8 (5, 0), row 9 (5, -19.08), row 10 (4.08,
                            ' -20), row 11 (0, -20) and row 12 (0, 3). Row 13 repeats row 6 to
                            ' close the profile.
                            AkPunkte(6, 0) = AkPunkte(0, 0) + AkP - W_Dreieck_Hoehe
                            AkPunkte(6, 1) = AkPunkte(0, 1) + Ak_t
                            AkPunkte(6, 2) = AkPunkte(0, 2)
                            AkPunkte(7, 0) = AkPunkte(0, 0) + AkP
                            AkPunkte(7, 1) = AkPunkte(0, 1)
                            AkPunkte(7, 2) = AkPunkte(0, 2)
                            AkPunkte(8, 0) = AkPunkte(0, 0) + R
                            AkPunkte(8, 1) = AkPunkte(0, 1)
                            AkPunkte(8, 2) = AkPunkte(0, 2)
                            AkPunkte(9, 0) = AkPunkte(8, 0)
                            AkPunkte(9, 1) = AkPunkte(0, 1) - HL + W_Dreieck_Halb
                            AkPunkte(9, 2) = AkPunkte(0, 2)
                            AkPunkte(10, 0) = AkPunkte(9, 0) - W_Dreieck_Halb
                            AkPunkte(10, 1) = AkPunkte(0, 1) - HL
                            AkPunkte(10, 2) = AkPunkte(0, 2)
                            AkPunkte(11, 0) = AkPunkte(0, 0)
                            AkPunkte(11, 1) = AkPunkte(10, 1)
                            AkPunkte(11, 2) = AkPunkte(0, 2)
                            AkPunkte(12, 0) = AkPunkte(11, 0)
                            AkPunkte(12, 1) = AkPunkte(6, 1)
                            AkPunkte(12, 2) = AkPunkte(0, 2)
                            AkPunkte(13, 0) = AkPunkte(6, 0)
                            AkPunkte(13, 1) = AkPunkte(6, 1)
                            AkPunkte(13, 2) = AkPunkte(6, 2)
                            ' Slot rectangle at z = -AkP, from ±AkLk/2 down by Ak_d, closed by row
                            ' 18 repeating row 14.
                            AkPunkte(14, 0) = AkPunkte(12, 0) - AkLk / 2
                            AkPunkte(14, 1) = AkPunkte(12, 1)
                            AkPunkte(14, 2) = AkPunkte(12, 2) - AkP
                            AkPunkte(15, 0) = AkPunkte(12, 0) + AkLk / 2
                            AkPunkte(15, 1) = AkPunkte(12, 1)
                            AkPunkte(15, 2) = AkPunkte(14, 2)
                            AkPunkte(16, 0) = AkPunkte(15, 0)
                            AkPunkte(16, 1) = AkPunkte(12, 1) - Ak_d
                            AkPunkte(16, 2) = AkPunkte(14, 2)
                            AkPunkte(17, 0) = AkPunkte(14, 0)
                            AkPunkte(17, 1) = AkPunkte(16, 1)
                            AkPunkte(17, 2) = AkPunkte(14, 2)
                            AkPunkte(18, 0) = AkPunkte(14, 0)
                            AkPunkte(18, 1) = AkPunkte(14, 1)
                            AkPunkte(18, 2) = AkPunkte(14, 2)
                            ' Unlike the threaded branch, the layer here follows vZ.
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            AkObjekt = CAD.AddRegion(AkPunkte, 6, 13)
                            ' Revolved about row 0 in the direction of row 3.
                            AkKoerper = CAD.AddRevolvedSolid(AkObjekt, AkPunkte, 0, 3)
                            AkObjekt = CAD.AddRegion(AkPunkte, 14, 18)
                            ' Extruded by Ak_k so it reaches through the head, as in the threaded
                            ' branch.
                            AkExtrusion = CAD.AddExtruded(AkObjekt, Ak_k, 0)
                            CAD.Subtraction3D(AkKoerper, AkExtrusion)
                            If mM.Checked = True Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                            End If
                            ' Body is read after the centre line, so the centre line is part of
                            ' the turned range.
                            Body = CAD.LetztesElementIndex()
                            CAD.Rotate(Zuletzt, Body, Poly, "X"c, Math.PI / 2)
                        End If
                    ' Side views 1 and 2 of ISO1580 and DIN85B.
                    Case "ISO1580_1", "ISO1580_2", "DIN85B_1", "DIN85B_2"
                        W_Dreieck_Basis = AKL - AKDK
                        W_Dreieck_Halb = W_Dreieck_Basis / 2
                        ' BKs is 270 for the block calls.
                        BKs = 270.0
                        Dim AkPunkte(31, 3) As Double
                        AkPunkte(0, 0) = Poly(0)
                        AkPunkte(0, 1) = Poly(1)
                        AkPunkte(0, 2) = Poly(2)
                        ' The centre-line ends lie ABS_Versatz beyond the head top and the tip.
                        AkPunkte(1, 0) = AkPunkte(0, 0)
                        AkPunkte(1, 1) = AkPunkte(0, 1) + ABS_Versatz + Ak_t
                        AkPunkte(1, 2) = AkPunkte(0, 2)
                        AkPunkte(2, 0) = AkPunkte(0, 0)
                        AkPunkte(2, 1) = AkPunkte(0, 1) - ABS_Versatz - HL
                        AkPunkte(2, 2) = AkPunkte(0, 2)
                        ' Top-right head corner: row 6 (AkP - Ak_w, Ak_t) and row 7 (AkP, Ak_t -
                        ' Ak_w). With AkP = 8, Ak_t = 3 and Ak_w = 1 these are (7, 3) and (8, 2).
                        AkPunkte(6, 0) = AkPunkte(0, 0) + AkP - Ak_w
                        AkPunkte(6, 1) = AkPunkte(0, 1) + Ak_t
                        AkPunkte(6, 2) = AkPunkte(0, 2)
                        AkPunkte(7, 0) = AkPunkte(0, 0) + AkP
                        AkPunkte(7, 1) = AkPunkte(6, 1) - Ak_w
                        AkPunkte(7, 2) = AkPunkte(0, 2)
                        ' Needs rows 6 and 7 to be filled first. Row 17 copies the value, so both
                        ' head corners match.
                        AkPunkte(7, 3) = -CAD.RadiusInAusbuchtung(AkPunkte, 6, 7, Ak_w)

                        ' From row 8 (8, 0) the outline runs in to row 9 (R, 0), then down and
                        ' round the tip to row 14 (-R, 0). It goes out to row 15 (-8, 0) and up to
                        ' row 16 (-8, 2) and row 17 (-7, 3).
                        AkPunkte(8, 0) = AkPunkte(7, 0)
                        AkPunkte(8, 1) = AkPunkte(0, 1)
                        AkPunkte(8, 2) = AkPunkte(0, 2)
                        AkPunkte(9, 0) = AkPunkte(0, 0) + R
                        AkPunkte(9, 1) = AkPunkte(0, 1)
                        AkPunkte(9, 2) = AkPunkte(0, 2)
                        AkPunkte(10, 0) = AkPunkte(9, 0)
                        AkPunkte(10, 1) = AkPunkte(0, 1) - HL + W_Dreieck_Halb
                        AkPunkte(10, 2) = AkPunkte(0, 2)
                        AkPunkte(11, 0) = AkPunkte(10, 0) - W_Dreieck_Halb
                        AkPunkte(11, 1) = AkPunkte(0, 1) - HL
                        AkPunkte(11, 2) = AkPunkte(0, 2)
                        ' Row 13 is filled before row 12, which takes its x from it.
                        AkPunkte(13, 0) = AkPunkte(0, 0) - R
                        AkPunkte(13, 1) = AkPunkte(10, 1)
                        AkPunkte(13, 2) = AkPunkte(0, 2)
                        AkPunkte(12, 0) = AkPunkte(13, 0) + W_Dreieck_Halb
                        AkPunkte(12, 1) = AkPunkte(11, 1)
                        AkPunkte(12, 2) = AkPunkte(0, 2)
                        AkPunkte(14, 0) = AkPunkte(13, 0)
                        AkPunkte(14, 1) = AkPunkte(8, 1)
                        AkPunkte(14, 2) = AkPunkte(0, 2)
                        AkPunkte(15, 0) = AkPunkte(0, 0) - AkP
                        AkPunkte(15, 1) = AkPunkte(8, 1)
                        AkPunkte(15, 2) = AkPunkte(0, 2)
                        AkPunkte(16, 0) = AkPunkte(15, 0)
                        AkPunkte(16, 1) = AkPunkte(7, 1)
                        AkPunkte(16, 2) = AkPunkte(0, 2)
                        AkPunkte(17, 0) = AkPunkte(16, 0) + Ak_w
                        AkPunkte(17, 1) = AkPunkte(6, 1)
                        AkPunkte(17, 2) = AkPunkte(0, 2)
                        AkPunkte(17, 3) = AkPunkte(7, 3)

                        ' Notch rows 18 to 21 go from (-AkLk/2, Ak_t) down by Ak_d and across by
                        ' AkLk. In view 2 the outline stops at row 18, which lies on the top edge,
                        ' so the close back to row 6 still follows that edge.
                        AkPunkte(18, 0) = AkPunkte(0, 0) - AkLk / 2
                        AkPunkte(18, 1) = AkPunkte(17, 1)
                        AkPunkte(18, 2) = AkPunkte(0, 2)
                        AkPunkte(19, 0) = AkPunkte(18, 0)
                        AkPunkte(19, 1) = AkPunkte(18, 1) - Ak_d
                        AkPunkte(19, 2) = AkPunkte(0, 2)
                        AkPunkte(20, 0) = AkPunkte(19, 0) + AkLk
                        AkPunkte(20, 1) = AkPunkte(19, 1)
                        AkPunkte(20, 2) = AkPunkte(0, 2)
                        AkPunkte(21, 0) = AkPunkte(20, 0)
                        AkPunkte(21, 1) = AkPunkte(18, 1)
                        AkPunkte(21, 2) = AkPunkte(0, 2)

                        ' Thread rows 22 to 29 follow the pattern of rows 20 to 27 in the ISO1207
                        ' side views: right and left run-out lines, and the end line at ±R.
                        AkPunkte(22, 0) = AkPunkte(11, 0)
                        AkPunkte(22, 1) = AkPunkte(11, 1)
                        AkPunkte(22, 2) = AkPunkte(11, 2)
                        AkPunkte(23, 0) = AkPunkte(22, 0)
                        AkPunkte(23, 1) = AkPunkte(22, 1) + AKK1
                        AkPunkte(23, 2) = AkPunkte(0, 2)
                        AkPunkte(24, 0) = AkPunkte(9, 0)
                        AkPunkte(24, 1) = AkPunkte(23, 1) + W_Dreieck_Basis
                        AkPunkte(24, 2) = AkPunkte(9, 2)
                        AkPunkte(25, 0) = AkPunkte(12, 0)
                        AkPunkte(25, 1) = AkPunkte(12, 1)
                        AkPunkte(25, 2) = AkPunkte(12, 2)
                        AkPunkte(26, 0) = AkPunkte(25, 0)
                        AkPunkte(26, 1) = AkPunkte(23, 1)
                        AkPunkte(26, 2) = AkPunkte(23, 2)
                        AkPunkte(27, 0) = AkPunkte(14, 0)
                        AkPunkte(27, 1) = AkPunkte(24, 1)
                        AkPunkte(27, 2) = AkPunkte(14, 2)
                        AkPunkte(28, 0) = AkPunkte(24, 0)
                        AkPunkte(28, 1) = AkPunkte(23, 1)
                        AkPunkte(28, 2) = AkPunkte(0, 2)
                        AkPunkte(29, 0) = AkPunkte(27, 0)
                        AkPunkte(29, 1) = AkPunkte(26, 1)
                        AkPunkte(29, 2) = AkPunkte(0, 2)
                        ' Rows 30 and 31 lie Ak_w/30 inside the head sides at the slot depth and
                        ' give the slot line in the _2 views.
                        AkPunkte(30, 0) = AkPunkte(7, 0) - Ak_w / 30
                        AkPunkte(30, 1) = AkPunkte(20, 1)
                        AkPunkte(30, 2) = AkPunkte(20, 2)
                        AkPunkte(31, 0) = AkPunkte(16, 0) + Ak_w / 30
                        AkPunkte(31, 1) = AkPunkte(19, 1)
                        AkPunkte(31, 2) = AkPunkte(19, 2)
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        Select Case AkDateiname
                            Case "ISO1580_1", "DIN85B_1"
                                ' View 1 keeps the notch in the outline. View 2 shows the slot
                                ' depth as the line from row 30 to row 31 instead.
                                AkObjekt = CAD.AddLwPolyline(AkPunkte, 6, 21, True)
                            Case "ISO1580_2", "DIN85B_2"
                                AkObjekt = CAD.AddLwPolyline(AkPunkte, 6, 18, True)
                        End Select
                        ' Line across y = 0 from -R to R. The next line crosses at the chamfer
                        ' starts.
                        CAD.AddLine(AkPunkte, 14, 9, 0, 0)
                        CAD.AddLine(AkPunkte, 10, 13, 0, 0)
                        If mG.Checked = True Then
                            ' The end line is drawn on the outline layer before the run-out lines
                            ' switch layer.
                            CAD.AddLine(AkPunkte, 29, 28, 0, 0)
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLwPolyline(AkPunkte, 22, 24, False)
                            CAD.AddLwPolyline(AkPunkte, 25, 27, False)
                        End If
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                        End If
                        Select Case AkDateiname
                            Case "ISO1580_2", "DIN85B_2"
                                ' Layer 3 is set here without regard to vZ.
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(AkPunkte, 30, 31, 0, 0)
                        End Select
                    ' Head-only views 3 and 4 of ISO1580 and DIN85B, with BKs 90.
                    Case "ISO1580_3", "ISO1580_4", "DIN85B_3", "DIN85B_4"
                        BKs = 90.0
                        Dim AkPunkte(17, 3) As Double
                        AkPunkte(0, 0) = Poly(0)
                        AkPunkte(0, 1) = Poly(1)
                        AkPunkte(0, 2) = Poly(2)
                        ' The centre line runs from ABS_Versatz above the head top to ABS_Versatz
                        ' below the underside.
                        AkPunkte(1, 0) = AkPunkte(0, 0)
                        AkPunkte(1, 1) = AkPunkte(0, 1) + ABS_Versatz + Ak_t
                        AkPunkte(1, 2) = AkPunkte(0, 2)
                        AkPunkte(2, 0) = AkPunkte(0, 0)
                        AkPunkte(2, 1) = AkPunkte(0, 1) - ABS_Versatz
                        AkPunkte(2, 2) = AkPunkte(0, 2)
                        ' Right-corner rows 6 and 7 are set as in the side views. Row 7's column 3
                        ' is computed next from both.
                        AkPunkte(6, 0) = AkPunkte(0, 0) + AkP - Ak_w
                        AkPunkte(6, 1) = AkPunkte(0, 1) + Ak_t
                        AkPunkte(6, 2) = AkPunkte(0, 2)
                        AkPunkte(7, 0) = AkPunkte(0, 0) + AkP
                        AkPunkte(7, 1) = AkPunkte(6, 1) - Ak_w
                        AkPunkte(7, 2) = AkPunkte(0, 2)

                        AkPunkte(7, 3) = -CAD.RadiusInAusbuchtung(AkPunkte, 6, 7, Ak_w)

                        ' Row 8 (AkP, 0), row 9 (-AkP, 0), row 10 (-AkP, Ak_t - Ak_w) and row 11
                        ' (-AkP + Ak_w, Ak_t). Row 11 copies row 7's column 3.
                        AkPunkte(8, 0) = AkPunkte(7, 0)
                        AkPunkte(8, 1) = AkPunkte(0, 1)
                        AkPunkte(8, 2) = AkPunkte(0, 2)

                        AkPunkte(9, 0) = AkPunkte(0, 0) - AkP
                        AkPunkte(9, 1) = AkPunkte(8, 1)
                        AkPunkte(9, 2) = AkPunkte(0, 2)
                        AkPunkte(10, 0) = AkPunkte(9, 0)
                        AkPunkte(10, 1) = AkPunkte(7, 1)
                        AkPunkte(10, 2) = AkPunkte(0, 2)

                        AkPunkte(11, 0) = AkPunkte(10, 0) + Ak_w
                        AkPunkte(11, 1) = AkPunkte(6, 1)
                        AkPunkte(11, 2) = AkPunkte(0, 2)
                        AkPunkte(11, 3) = AkPunkte(7, 3)

                        ' Notch rows 12 to 15 go from (-AkLk/2, Ak_t) down by Ak_d and across by
                        ' AkLk.
                        AkPunkte(12, 0) = AkPunkte(0, 0) - AkLk / 2
                        AkPunkte(12, 1) = AkPunkte(6, 1)
                        AkPunkte(12, 2) = AkPunkte(0, 2)
                        AkPunkte(13, 0) = AkPunkte(12, 0)
                        AkPunkte(13, 1) = AkPunkte(12, 1) - Ak_d
                        AkPunkte(12, 2) = AkPunkte(0, 2)
                        AkPunkte(14, 0) = AkPunkte(13, 0) + AkLk
                        AkPunkte(14, 1) = AkPunkte(13, 1)
                        AkPunkte(14, 2) = AkPunkte(0, 2)
                        AkPunkte(15, 0) = AkPunkte(14, 0)
                        AkPunkte(15, 1) = AkPunkte(12, 1)
                        AkPunkte(15, 2) = AkPunkte(0, 2)

                        ' Rows 16 and 17 lie Ak_w/30 inside the head sides at the notch depth and
                        ' form the slot line in view 4.
                        AkPunkte(16, 0) = AkPunkte(10, 0) + Ak_w / 30
                        AkPunkte(16, 1) = AkPunkte(13, 1)
                        AkPunkte(16, 2) = AkPunkte(13, 2)
                        AkPunkte(17, 0) = AkPunkte(7, 0) - Ak_w / 30
                        AkPunkte(17, 1) = AkPunkte(14, 1)
                        AkPunkte(17, 2) = AkPunkte(14, 2)

                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' View 3 closes the outline through the notch. View 4 closes at row 11
                        ' along the head top and adds the slot line on layer 3.
                        Select Case AkDateiname
                            Case "ISO1580_3", "DIN85B_3"
                                CAD.AddLwPolyline(AkPunkte, 6, 15, True)
                            Case "ISO1580_4", "DIN85B_4"
                                CAD.AddLwPolyline(AkPunkte, 6, 11, True)
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(AkPunkte, 16, 17, 0, 0)
                        End Select
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                        End If
                    ' View 5 of ISO1580 and DIN85B: head circle and slot outline only, with BKs 0.
                    Case "ISO1580_5", "DIN85B_5"
                        Dim AkPunkte(10, 3) As Double
                        ' Used as a radius: Ak_w/6 inside AkP.
                        W_Dreieck_Basis = AkP - Ak_w / 6
                        BKs = 0.0
                        AkPunkte(0, 0) = Poly(0)
                        AkPunkte(0, 1) = Poly(1)
                        AkPunkte(0, 2) = Poly(2)
                        ' Ends of the two centre lines, ABS_Versatz beyond AkP on each side.
                        AkPunkte(1, 0) = AkPunkte(0, 0)
                        AkPunkte(1, 1) = AkPunkte(0, 1) + AkP + ABS_Versatz
                        AkPunkte(1, 2) = AkPunkte(0, 2)
                        AkPunkte(2, 0) = AkPunkte(0, 0)
                        AkPunkte(2, 1) = AkPunkte(0, 1) - AkP - ABS_Versatz
                        AkPunkte(2, 2) = AkPunkte(0, 2)
                        AkPunkte(3, 0) = AkPunkte(0, 0) - AkP - ABS_Versatz
                        AkPunkte(3, 1) = AkPunkte(0, 1)
                        AkPunkte(3, 2) = AkPunkte(0, 2)
                        AkPunkte(4, 0) = AkPunkte(0, 0) + AkP + ABS_Versatz
                        AkPunkte(4, 1) = AkPunkte(0, 1)
                        AkPunkte(4, 2) = AkPunkte(0, 2)
                        ' Row 6 is the shared centre, with AkP in column 3 for AddCircle.
                        AkPunkte(6, 0) = Poly(0)
                        AkPunkte(6, 1) = Poly(1)
                        AkPunkte(6, 2) = Poly(2)
                        AkPunkte(6, 3) = AkP
                        ' Half-angle in radians for the distance W_Dreieck_Basis. With AkP = 8 and
                        ' Ak_w = 1 the distance is about 7.833, and AkLk = 2 gives an angle of
                        ' about 0.128.
                        Winkel = (AkLk / 2) / (W_Dreieck_Basis)
                        Const RW As Double = Math.PI * 1.5
                        ' Rows 7 to 10 are placed in the same order as in the ISO1207 view 5:
                        ' bottom right, bottom left, top left, top right.
                        AkLT = CAD.Polar(AkPunkte, 6, RW + Winkel, W_Dreieck_Basis)
                        AkPunkte(7, 0) = AkLT(0)
                        AkPunkte(7, 1) = AkLT(1)
                        AkPunkte(7, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, RW - Winkel, W_Dreieck_Basis)
                        AkPunkte(8, 0) = AkLT(0)
                        AkPunkte(8, 1) = AkLT(1)
                        AkPunkte(8, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, Math.PI / 2 + Winkel, W_Dreieck_Basis)
                        AkPunkte(9, 0) = AkLT(0)
                        AkPunkte(9, 1) = AkLT(1)
                        AkPunkte(9, 2) = AkLT(2)
                        AkLT = CAD.Polar(AkPunkte, 6, Math.PI / 2 - Winkel, W_Dreieck_Basis)
                        AkPunkte(10, 0) = AkLT(0)
                        AkPunkte(10, 1) = AkLT(1)
                        AkPunkte(10, 2) = AkLT(2)
                        ' Needs rows 7 and 8 first. Row 10 copies the value, so both long sides
                        ' match.
                        AkPunkte(8, 3) = -CAD.RadiusInAusbuchtung(AkPunkte, 7, 8, W_Dreieck_Basis)
                        AkPunkte(10, 3) = AkPunkte(8, 3)
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' Unlike the ISO1207 top view, no inner arcs are drawn here.
                        CAD.AddCircle(AkPunkte, 6)
                        CAD.AddLwPolyline(AkPunkte, 7, 10, True)
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AkPunkte, 3, 4, 0, 0)
                            CAD.AddLine(AkPunkte, 1, 2, 0, 0)
                        End If
                    ' View 6 of ISO1580 and DIN85B: a revolved solid with the slot cut out, with
                    ' BKs 0.
                    Case "ISO1580_6", "DIN85B_6"
                        ' Both Cases of the mG Select set AkObjekt before the revolve below, since
                        ' mG.Checked is either False or True.
                        AkObjekt = Nothing
                        BKs = 0.0
                        W_Dreieck_Basis = AKL - AKDK
                        W_Dreieck_Halb = W_Dreieck_Basis / 2
                        ' The _Seite values feed the teeth, and W_Dreieck_Basis stays AKL - AKDK
                        ' for rows 17 and 18.
                        W_Dreieck_Basis_Seite = (AKL - AKDK) / 2
                        W_Dreieck_Hoehe_Seite = Math.Tan(30.0 / 180.0 * Math.PI) * W_Dreieck_Basis_Seite
                        AkLOneSe = (AKK - W_Dreieck_Hoehe_Seite - W_Dreieck_Hoehe_Seite) / 2
                        ' The tooth count works as in the other threaded branches. With AusbV = 17
                        ' the array grows with AusbA.
                        Dim AusbP, AusbV As Int16
                        AusbP = 10
                        AusbV = 17
                        Dim AusbA As Int16 = (Int(Fix(AKK1 / AKK) * 2) * 2) + AusbV
                        Dim AKPunkte(AusbA + 3, 3) As Double
                        AKPunkte(0, 0) = Poly(0)
                        AKPunkte(0, 1) = Poly(1)
                        AKPunkte(0, 2) = Poly(2)
                        ' Centre-line ends given along Y; they are turned with the solid later.
                        AKPunkte(1, 0) = AKPunkte(0, 0)
                        AKPunkte(1, 1) = AKPunkte(0, 1) + ABS_Versatz + Ak_t
                        AKPunkte(1, 2) = AKPunkte(0, 2)
                        AKPunkte(2, 0) = AKPunkte(0, 0)
                        AKPunkte(2, 1) = AKPunkte(0, 1) - ABS_Versatz - HL
                        AKPunkte(2, 2) = AKPunkte(0, 2)
                        AKPunkte(3, 0) = 0
                        AKPunkte(3, 1) = 1
                        AKPunkte(3, 2) = 0
                        ' Slot rectangle at z = -AkP, closed by row 8 repeating row 4, as in the
                        ' DIN84B solid.
                        AKPunkte(4, 0) = AKPunkte(0, 0) - AkLk / 2
                        AKPunkte(4, 1) = AKPunkte(0, 1) + Ak_t
                        AKPunkte(4, 2) = AKPunkte(0, 2) - AkP
                        AKPunkte(5, 0) = AKPunkte(4, 0) + AkLk
                        AKPunkte(5, 1) = AKPunkte(4, 1)
                        AKPunkte(5, 2) = AKPunkte(4, 2)
                        AKPunkte(6, 0) = AKPunkte(5, 0)
                        AKPunkte(6, 1) = AKPunkte(5, 1) - Ak_d
                        AKPunkte(6, 2) = AKPunkte(4, 2)
                        AKPunkte(7, 0) = AKPunkte(4, 0)
                        AKPunkte(7, 1) = AKPunkte(6, 1)
                        AKPunkte(7, 2) = AKPunkte(4, 2)
                        AKPunkte(8, 0) = AKPunkte(4, 0)
                        AKPunkte(8, 1) = AKPunkte(4, 1)
                        AKPunkte(8, 2) = AKPunkte(4, 2)
                        ' Profile: row 10 (RK, -HL), row 11 on the axis at the tip, row 12 on the
                        ' axis at the head top, and rows 13 and 14 the head corner over Ak_w. Row
                        ' 15 is (AkP, 0), row 16 is (R, 0), and row 17 lies W_Dreieck_Basis above
                        ' the thread top.
                        AKPunkte(10, 0) = AKPunkte(0, 0) + RK
                        AKPunkte(10, 1) = AKPunkte(0, 1) - HL
                        AKPunkte(10, 2) = AKPunkte(0, 2)
                        AKPunkte(11, 0) = AKPunkte(0, 0)
                        AKPunkte(11, 1) = AKPunkte(10, 1)
                        AKPunkte(11, 2) = AKPunkte(0, 2)
                        AKPunkte(12, 0) = AKPunkte(0, 0)
                        AKPunkte(12, 1) = AKPunkte(0, 1) + Ak_t
                        AKPunkte(12, 2) = AKPunkte(0, 2)
                        AKPunkte(13, 0) = AKPunkte(0, 0) + AkP - Ak_w
                        AKPunkte(13, 1) = AKPunkte(12, 1)
                        AKPunkte(13, 2) = AKPunkte(0, 2)
                        AKPunkte(14, 0) = AKPunkte(0, 0) + AkP
                        AKPunkte(14, 1) = AKPunkte(13, 1) - Ak_w
                        AKPunkte(14, 2) = AKPunkte(0, 2)
                        ' Column 3 of row 14 is computed from rows 13 and 14, so both must be set
                        ' first.
                        AKPunkte(14, 3) = -CAD.RadiusInAusbuchtung(AKPunkte, 13, 14, Ak_w)
                        AKPunkte(15, 0) = AKPunkte(14, 0)
                        AKPunkte(15, 1) = AKPunkte(0, 1)
                        AKPunkte(15, 2) = AKPunkte(0, 2)
                        AKPunkte(16, 0) = AKPunkte(0, 0) + R
                        AKPunkte(16, 1) = AKPunkte(0, 1)
                        AKPunkte(16, 2) = AKPunkte(0, 2)
                        AKPunkte(17, 0) = AKPunkte(16, 0)
                        ' With HL = 20, AkL1 = 1.84 and AKK1 = 17.96, row 17 is at (5, -0.2).
                        AKPunkte(17, 1) = AKPunkte(10, 1) + W_Dreieck_Basis + AKK1
                        AKPunkte(17, 2) = AKPunkte(0, 2)
                        ' Layer 1 is used regardless of vZ.
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Select Case mG.Checked
                            Case False
                                ' Without thread, the region runs up the shank at R to the head
                                ' and closes with row 20, a copy of row 10.
                                AKPunkte(18, 0) = AKPunkte(0, 0) + R
                                ' Row 18 drops back down to -HL + AKK1 at R, which is -2.04 in the
                                ' example. Row 19 sits at the chamfer start, -19.08.
                                AKPunkte(18, 1) = AKPunkte(17, 1) - W_Dreieck_Basis
                                AKPunkte(18, 2) = AKPunkte(0, 2)
                                AKPunkte(19, 0) = AKPunkte(18, 0)
                                AKPunkte(19, 1) = AKPunkte(10, 1) + W_Dreieck_Halb
                                AKPunkte(19, 2) = AKPunkte(0, 2)
                                AKPunkte(20, 0) = AKPunkte(10, 0)
                                AKPunkte(20, 1) = AKPunkte(10, 1)
                                AKPunkte(20, 2) = AKPunkte(10, 2)
                                ' Rows 16 and 17 move in to x = RK, while rows 18 and 19 keep x =
                                ' R.
                                If AkDateiname = "DIN85B_6" Then
                                    AKPunkte(16, 0) = RK
                                    AKPunkte(17, 0) = AKPunkte(16, 0)
                                End If
                                ' Region from row 10 to row 20, which repeats row 10 to close it.
                                AkObjekt = CAD.AddRegion(AKPunkte, 10, 20)
                            ' Matches True, because WSEG_Ausschnitt is True and never changes.
                            Case WSEG_Ausschnitt
                                ' The teeth are built as in the DIN84B solid, with x from row 16
                                ' at R and y from row 10 at -HL.
                                Dim Index_AKPunkte = 0.0
                                For index = AusbA To AusbV + 4 Step -4
                                    AKPunkte(index, 0) = AKPunkte(AusbV - 1, 0) - W_Dreieck_Basis_Seite
                                    AKPunkte(index, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte
                                    AKPunkte(index, 2) = AKPunkte(0, 2)
                                    AKPunkte(index - 1, 0) = AKPunkte(AusbV - 1, 0)
                                    AKPunkte(index - 1, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte + W_Dreieck_Hoehe_Seite
                                    AKPunkte(index - 1, 2) = AKPunkte(0, 2)
                                    AKPunkte(index - 2, 0) = AKPunkte(AusbV - 1, 0)
                                    AKPunkte(index - 2, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte + W_Dreieck_Hoehe_Seite + AkLOneSe
                                    AKPunkte(index - 2, 2) = AKPunkte(0, 2)
                                    AKPunkte(index - 3, 0) = AKPunkte(AusbV - 1, 0) - W_Dreieck_Basis_Seite
                                    AKPunkte(index - 3, 1) = AKPunkte(AusbP, 1) + AKK * Index_AKPunkte + W_Dreieck_Hoehe_Seite + AkLOneSe + W_Dreieck_Hoehe_Seite
                                    AKPunkte(index - 3, 2) = AKPunkte(0, 2)
                                    Index_AKPunkte = Index_AKPunkte + 1
                                Next
                                Select Case AkDateiname
                                    ' Row AusbV lies at RK plus a quarter of AKL - AKDK, 4.54 in
                                    ' the example, and AKK1 above the lowest tooth row.
                                    Case "ISO1580_6"
                                        AKPunkte(AusbV, 0) = AKPunkte(0, 0) + RK + W_Dreieck_Halb / 2
                                        AKPunkte(AusbV, 1) = AKPunkte(AusbA, 1) + AKK1
                                        AKPunkte(AusbV, 2) = AKPunkte(0, 2)
                                    Case "DIN85B_6"
                                        ' The loop has already read row AusbV-1 for every tooth,
                                        ' so changing its x here moves only this row, row AusbV
                                        ' and row AusbV+1, not the other teeth.
                                        AKPunkte(AusbV - 1, 0) = AKPunkte(0, 0) + RK
                                        AKPunkte(AusbV, 0) = AKPunkte(0, 0) + RK
                                        AKPunkte(AusbV + 1, 0) = AKPunkte(0, 0) + RK + W_Dreieck_Halb / 2
                                        AKPunkte(AusbV + 1, 1) = AKPunkte(10, 1) + AKK1
                                End Select
                                ' The region closes from row AusbA at (RK, -HL) back to row 10,
                                ' which is the same point.
                                AkObjekt = CAD.AddRegion(AKPunkte, AusbP, AusbA)
                        End Select
                        ' Revolved about row 0 in the direction of row 3, whichever region the
                        ' Select produced.
                        AkKoerper = CAD.AddRevolvedSolid(AkObjekt, AKPunkte, 0, 3)
                        ' The slot region from rows 4 to 8 is extruded by Ak_k across the head and
                        ' subtracted from AkKoerper.
                        AkObjekt = CAD.AddRegion(AKPunkte, 4, 8)
                        AkExtrusion = CAD.AddExtruded(AkObjekt, Ak_k, 0)
                        CAD.Subtraction3D(AkKoerper, AkExtrusion)
                        If mM.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AKPunkte, 1, 2, 0, 0)
                        End If
                        ' Body is read after the centre line, so that line is turned with the
                        ' solid. It is laid out along Y like the profile for this reason, unlike
                        ' the socket-head 3D branches, where it is drawn after the turn and given
                        ' along Z.
                        Body = CAD.LetztesElementIndex()
                        ' Turns everything from Zuletzt to Body a quarter turn about X through
                        ' Poly.
                        CAD.Rotate(Zuletzt, Body, Poly, "X"c, Math.PI / 2)
                End Select
                'Hier Einfügungspunkt
                Dim NewBody = CAD.LetztesElementIndex()
                ' View 6 produced 3D solids and goes through the 3D block calls. The other views
                ' use the 2D ones. WieErstellen 0 and 1 differ only in the ninth argument, and 2
                ' replaces an existing block. Any other value inserts nothing but still leaves the
                ' geometry drawn and runs the cleanup below.
                If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = 6 Then
                    ' NewBody, read just above after all drawing, closes the range from Zuletzt.
                    ' In the socket-head 3D branches the centre line comes after Body, so that
                    ' range reaches past Body. WieErstellen 0 and 1 insert a block, and 2 calls
                    ' Tauschen.
                    Select Case WieErstellen
                        Case 0
                            Block.Einfügen("", Nothing, Zuletzt, NewBody, BlName, BlParam, BKs, 1, False, "", Nothing, Nothing, True)
                        Case 1
                            Block.Einfügen("", Nothing, Zuletzt, NewBody, BlName, BlParam, BKs, 1, True, "", Nothing, Nothing, True)
                        Case 2
                            ' Right after BlParam, Tauschen gets -1 where Einfügen gets BKs.
                            Block.Tauschen(Nothing, Zuletzt, NewBody, BlName, BlParam, -1, 1, False, "", Nothing)
                    End Select
                Else
                    ' The 2D block calls serve views 1 to 5.
                    Select Case WieErstellen
                        Case 0
                            Block.Einfügen2d("", Nothing, Zuletzt, NewBody, BlName, BlParam, BKs, 1, False, "", Nothing, Nothing)
                        Case 1
                            Block.Einfügen2d("", Nothing, Zuletzt, NewBody, BlName, BlParam, BKs, 1, True, "", Nothing, Nothing)
                        Case 2
                            ' Tauschen2d receives no BKs value at all.
                            Block.Tauschen2d(Nothing, Zuletzt, NewBody, BlName, BlParam, "", Nothing, Nothing)
                    End Select
                End If
                ' Restored in the reverse of the save order: parameters first, then the coordinate
                ' system.
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                ' Closes the pair opened by CAD.ZurückAnfang.
                CAD.ZurückEnde()
                ' Re-enables the dialog disabled before drawing. This is the last step of the
                ' normal path.
                Fenster.EinAus(Me, True, True)
            End If
        End If
    End Sub
End Class
End Namespace
