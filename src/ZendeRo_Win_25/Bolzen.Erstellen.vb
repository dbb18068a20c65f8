' Draws one ISO pin from the row chosen in grid L2 and the length typed into L3, then turns the
' new drawing entities into a block. The form first checks the tree selection and Start, saves the
' coordinate system and the current parameters, and reads the dimensions for the chosen standard
' from fixed cell positions. A second switch, on the standard name plus the view number, fills a
' point array called Punkte. It then passes index ranges of that array to the CAD helpers, which
' draw polylines, lines, circles, arcs and hatches or build regions and revolved solids. Every
' entity created between the two readings of CAD.LetztesElementIndex is inserted or swapped in as
' a 2D or 3D block. After that, the saved parameters and the coordinate system are restored.
Imports System.Math
Imports ZendeRo_Win_25.CAD

Namespace ZendeRo_Win_25
    Partial Public Class Bolzen
        Inherits System.Windows.Forms.Form

#Region "Erstellen"
        ''' <summary>
        ''' Builds the pin for AkWahl's current record. WieErstellen controls how the result becomes
        ''' a block: 0 and 1 call the insert routine with False or True, and 2 calls the swap
        ''' routine. Any other value still draws the geometry but makes no block call. The setup
        ''' steps before the drawing and the steps after it come in pairs: ZurückAnfang/ZurückEnde,
        ''' Fenster.EinAus off/on, coordinate system saved/restored, and parameters saved/restored.
        ''' An early Exit Sub placed between them would skip the second call of each pair.
        ''' </summary>
        Private Sub Erstellen(ByVal wiederholen As Boolean, ByVal WieErstellen As Short)
            ' The method goes on only when no tree node is selected, or when the selected node's
            ' Tag is Nothing. A node that carries a Tag ends it here. This check runs before Start
            ' and before any setup call, so an exit at this point leaves nothing to undo.
            If L.SelectedNode IsNot Nothing AndAlso L.SelectedNode.Tag IsNot Nothing Then Exit Sub

            ' Start must return True. On False the method leaves before ZurückAnfang, the window
            ' switch and the coordinate-system save, so none of their counterparts at the end are
            ' needed.
            If Start(True, True, Nothing) = False Then Exit Sub

            ' Zurück
            ZurückAnfang()

            ' Maske
            Fenster.EinAus(Me, False, True)

            ' Bks - Sichern - Setzen
            BksSichernWsetzen()

            ' Alte Parameter speichern
            AltParameterSichern()

            ' AnfangIndex and EndeIndex bracket the entities this call adds. Whatever the CAD
            ' helpers create between the two readings of LetztesElementIndex is the range that the
            ' solid views rotate and move, and that the block routines at the end receive.
            Dim AnfangIndex, EndeIndex As Integer
            ' Einfügepunkt is not assigned before the drawing code, so it stays at (0, 0, 0) and
            ' every pin is built around the origin. The block call afterwards is what places it.
            ' Only the ISO2340B_4 branch writes into it, borrowing it as a rotation centre, and
            ' that branch resets it with ReDim before using it again.
            Dim Einfügepunkt(2) As Double
            ' Eo is a stored setting read once per call. The centre lines below run past the
            ' outline by this amount. For example, Eo = 2 and zLd = 20 give a side-view axis line
            ' from y = 2 down to y = -22.
            Dim Eo As Double = Reg.Lesen("O_EI", "MlÜs")
            ' All dimension variables start at zero. Each standard reads only the cells it needs,
            ' so any value a standard does not read, such as Dq or Lq for ISO2340A, stays 0 in the
            ' later formulas. ISO2340A_4 depends on this: it shares the final move of Dq / 2 + Lq
            ' with ISO2340B_4, and for it that move is 0.
            Dim Wink, Ls, LD2, w, z, Ea, EDüb, Eü, EL, ED, Eg, Eh, DiK, Dq, Lq, Er, Em, En, Es, Eß, Dgew, Eb, EFF, Dn, Bn, Tn, E2, E3 As Double
            ' Objekt, Körper and Abzug hold whatever the CAD helpers return. That can be a region,
            ' a solid, or, in the ISO8735 end views, the coordinate array from CAD.Polar, which is
            ' indexed late-bound as Objekt(0) and Objekt(1).
            Dim Objekt, Körper, Abzug As Object

            ' The row index comes from PosListe of AkWahl's current record, not from the grid's
            ' own current row. The cell positions read below are fixed per standard, so they must
            ' match the column layout the grid has for that standard.
            Dim L2Row As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)

            ' zLd is the pin length typed into L3. It sets the shank length below the insertion
            ' point in the side and solid views, and it is the second part of the block name.
            Dim zLd As Double = Fu.StringInDouble(L3.Text)
            ' DeilAlpha is 15° in radians. Each end bevel below is built as Ls = Tan(DeilAlpha) ×
            ' axial length, so a bevel 1 unit long is set in by about 0.268 across the radius.
            Dim DeilAlpha As Double = Fu.GradInBogenmass(15)

            ' Every standard reads the nominal diameter w from cell 0, and cells 1 and 2 are not
            ' read by any of them. All other positions differ per standard, so a change in a
            ' grid's column order has to be repeated here.
            Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                Case "ISO2338A"
                    ' w takes the cell object through an implicit conversion, while the other
                    ' values go through Fu.StringInDouble. A cell whose content cannot be
                    ' converted to Double therefore raises an exception at this line.
                    w = L2Row.Cells(0).Value
                    ' For ISO2338A, z is how far below the top the crowned end meets the cylinder
                    ' (point 6 in ISO2338A_1). Ea is the axial length of the 15° bevel at the
                    ' other end.
                    z = Fu.StringInDouble(L2Row.Cells(3).Value)
                    Ea = Fu.StringInDouble(L2Row.Cells(4).Value)
                Case "ISO2338B"
                    w = L2Row.Cells(0).Value
                    ' ISO2338B reads only the bevel length Ea, which is used for the bevels at
                    ' both ends.
                    Ea = Fu.StringInDouble(L2Row.Cells(3).Value)
                Case "ISO2338C"
                    ' ISO2338C needs only w: its side view is a rectangle, its end view a single
                    ' circle, and its solid a revolved rectangle.
                    w = L2Row.Cells(0).Value
                Case "ISO2340A"
                    w = L2Row.Cells(0).Value
                    ' EL is the axial length of the 15° bevel that ISO2340 applies at both ends.
                    EL = Fu.StringInDouble(L2Row.Cells(3).Value)
                Case "ISO2340B"
                    w = L2Row.Cells(0).Value
                    ' Dq and Lq describe the cross holes. Dq is their diameter and Lq the distance
                    ' of each hole's centre from its end of the pin, as the centres at y = -Lq and
                    ' y = -zLd + Lq in ISO2340B_1 show.
                    Dq = Fu.StringInDouble(L2Row.Cells(3).Value)
                    Lq = Fu.StringInDouble(L2Row.Cells(4).Value)
                    EL = Fu.StringInDouble(L2Row.Cells(5).Value)
                Case "ISO2341A"
                    w = L2Row.Cells(0).Value
                    ' ISO2341 adds a head. In the outline, DiK is the head diameter, Eh the head
                    ' height above the insertion point, Eg the bevel on the head's top edge, Er
                    ' the fillet radius under the head, and ED the axial length of the bevel at
                    ' the free end of the shank.
                    DiK = Fu.StringInDouble(L2Row.Cells(3).Value)
                    Eh = Fu.StringInDouble(L2Row.Cells(4).Value)
                    Er = Fu.StringInDouble(L2Row.Cells(5).Value)
                    ED = Fu.StringInDouble(L2Row.Cells(6).Value)
                    Eg = Fu.StringInDouble(L2Row.Cells(7).Value)
                Case "ISO2341B"
                    w = L2Row.Cells(0).Value
                    DiK = Fu.StringInDouble(L2Row.Cells(3).Value)
                    Dq = Fu.StringInDouble(L2Row.Cells(4).Value)
                    Eh = Fu.StringInDouble(L2Row.Cells(5).Value)
                    Er = Fu.StringInDouble(L2Row.Cells(6).Value)
                    Lq = Fu.StringInDouble(L2Row.Cells(7).Value)
                    ED = Fu.StringInDouble(L2Row.Cells(8).Value)
                    Eg = Fu.StringInDouble(L2Row.Cells(9).Value)
                Case "ISO8734"
                    w = L2Row.Cells(0).Value
                    ' ISO8734 uses Em and Eg to place the bevel at the lower end (points 8 and 9
                    ' of ISO8734_1) and ED for the depth of the top crown. Er appears only in the
                    ' solid view, as the radius of both rounded ends.
                    Em = Fu.StringInDouble(L2Row.Cells(3).Value)
                    Er = Fu.StringInDouble(L2Row.Cells(4).Value)
                    ED = Fu.StringInDouble(L2Row.Cells(5).Value)
                    Eg = Fu.StringInDouble(L2Row.Cells(6).Value)
                Case "ISO8735"
                    w = L2Row.Cells(0).Value
                    ' ISO8735 reads the most values. Eü and EDüb shape the lower end. DiK, En, Eb
                    ' and Es set the bore outline at the top (rows 15 to 23 in ISO8735_1), and
                    ' Dgew and Eß set the thread lines. EFF is passed on only to GewindeZeichnen.
                    Er = Fu.StringInDouble(L2Row.Cells(3).Value)
                    EDüb = Fu.StringInDouble(L2Row.Cells(4).Value)
                    Eü = Fu.StringInDouble(L2Row.Cells(5).Value)
                    Eß = Fu.StringInDouble(L2Row.Cells(6).Value)
                    Es = Fu.StringInDouble(L2Row.Cells(7).Value)
                    En = Fu.StringInDouble(L2Row.Cells(8).Value)
                    DiK = Fu.StringInDouble(L2Row.Cells(9).Value)
                    ' The thread cell holds text such as "M6"; removing "M" leaves "6" for
                    ' parsing. ToString is called directly on Value, so a cell whose Value is
                    ' Nothing throws a NullReferenceException here instead of reaching
                    ' Fu.StringInDouble.
                    Dgew = Fu.StringInDouble(L2Row.Cells(10).Value.ToString.Replace("M", ""))
                    Eb = Fu.StringInDouble(L2Row.Cells(11).Value)
                    EFF = Fu.StringInDouble(L2Row.Cells(12).Value)
                Case "ISO2340ME"
                    w = L2Row.Cells(0).Value
                    ' For the grooved variants, Dn is the diameter at the groove floor, Bn the
                    ' groove width and Tn the distance from the end of the bevel to the groove
                    ' (points 9 to 12 in ISO2340ME_1).
                    Dn = Fu.StringInDouble(L2Row.Cells(4).Value)
                    Bn = Fu.StringInDouble(L2Row.Cells(5).Value)
                    Tn = Fu.StringInDouble(L2Row.Cells(6).Value)
                    ' The ME_F setting chooses the end bevel. 0 reads EL from cell 3 and derives
                    ' Ls at 15°; 1 sets both to 0.1; any other value leaves both at 0. The
                    ' ISO2340ME cases further down never recompute Ls, so this is the only place
                    ' it is set for them.
                    Select Case Reg.Lesen(Key, "ME_F")
                        Case 0
                            EL = Fu.StringInDouble(L2Row.Cells(3).Value)
                            ' Example: EL = 1 gives Ls = Tan(15°) × 1 ≈ 0.268, so the top corner
                            ' of the outline moves from x = w/2 to w/2 - 0.268.
                            Ls = Tan(DeilAlpha) * EL
                        Case 1
                            ' With 0.1 for both, points 7 and 8 of the ME outlines stay 0.1 apart
                            ' in x and in y. With 0 they would lie on the same spot.
                            EL = 0.1
                            Ls = 0.1
                    End Select
                Case "ISO2341ME"
                    w = L2Row.Cells(0).Value
                    DiK = Fu.StringInDouble(L2Row.Cells(3).Value)
                    Eh = Fu.StringInDouble(L2Row.Cells(4).Value)
                    Er = Fu.StringInDouble(L2Row.Cells(5).Value)
                    Eg = Fu.StringInDouble(L2Row.Cells(7).Value)
                    Dn = Fu.StringInDouble(L2Row.Cells(8).Value)
                    Bn = Fu.StringInDouble(L2Row.Cells(9).Value)
                    Tn = Fu.StringInDouble(L2Row.Cells(10).Value)
                    ' This is the same choice as for ISO2340ME, but the bevel value is ED, read
                    ' from cell 6, which in this layout sits between Er (cell 5) and Eg (cell 7).
                    Select Case Reg.Lesen(Key, "ME_F")
                        Case 0
                            ED = Fu.StringInDouble(L2Row.Cells(6).Value)
                            Ls = Tan(DeilAlpha) * ED
                        Case 1
                            ED = 0.1
                            Ls = 0.1
                    End Select
            End Select

            ' This reading is taken before any entity of this pin exists. Everything with a higher
            ' index up to the final EndeIndex is treated as part of the pin.
            AnfangIndex = CAD.LetztesElementIndex()

            ' The block name is the diameter, then "x", then the length. For example, w = 10 and
            ' zLd = 20 give "10x20".
            Dim BolzenName As String = w.ToString + "x" + zLd.ToString
            ' ZeichnungsName holds one fixed string per standard and is passed together with
            ' BolzenName to the block routines at the end. A standard name missing from this list
            ' leaves it unassigned.
            Dim ZeichnungsName As String
            Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                Case "ISO2338A"
                    ZeichnungsName = "ASK|002338A"
                Case "ISO2338B"
                    ZeichnungsName = "ASK|002338B"
                Case "ISO2338C"
                    ZeichnungsName = "ASK|002338C"

                Case "ISO2340A"
                    ZeichnungsName = "ASK|002340A"
                Case "ISO2340B"
                    ZeichnungsName = "ASK|002340B"

                Case "ISO2341A"
                    ZeichnungsName = "ASK|002341A"
                Case "ISO2341B"
                    ZeichnungsName = "ASK|002341B"

                Case "ISO8734"
                    ZeichnungsName = "ASK|008734"

                Case "ISO8735"
                    ZeichnungsName = "ASK|008735"

                Case "ISO2340ME"
                    ZeichnungsName = "ASK|002340ME"
                Case "ISO2341ME"
                    ZeichnungsName = "ASK|002341ME"
            End Select

            ' TestNomDetai joins the standard name and the view number; for example, "ISO2338A"
            ' and "1" give "ISO2338A_1". Each Case fills its own Punkte array. The Wink = 0 cases
            ' draw concentric circles seen along the pin axis. The Wink = 270 cases either draw
            ' the pin lying along -Y from the origin or build a solid. A combination with no Case
            ' draws nothing, and the block step after the Select still runs.
            Dim TestNomDetai As String = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen + "_" + AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Select Case TestNomDetai
                Case "ISO2338A_1"
                    ' Wink goes to the block routine as the block's rotation. As in every Wink =
                    ' 270 side view, the shank here runs from y = 0 down to y = -zLd.
                    Wink = 270
                    Ls = Tan(DeilAlpha) * Ea
                    ' Each row of Punkte is one point: columns 0 to 2 are x, y and z, and column 3
                    ' holds the extra value the CAD calls read. That value is a bulge on a
                    ' polyline vertex and the radius on a circle centre. Row 5 is the top of the
                    ' pin on the axis and is only used to shape the crown.
                    Dim Punkte(12, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    ' Rows 0 and 1 are the axis line, from Eo above the top down to Eo below the
                    ' bottom. With Eo = 2 and zLd = 20 it runs from y = 2 to y = -22.
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    ' Point 6 is where the crown meets the right side, z below the top. Point 7 is
                    ' where the lower bevel starts, Ea above the bottom. With w = 10, zLd = 20 and
                    ' Ea = 1, point 7 is (5, -19).
                    Punkte(6, 0) = Punkte(5, 0) + w / 2
                    Punkte(6, 1) = Punkte(5, 1) - z
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(6, 0)
                    Punkte(7, 1) = Punkte(5, 1) - zLd + Ea
                    Punkte(7, 2) = Punkte(5, 2)
                    ' Point 8 ends the bevel on the bottom face, Ls in from the side and Ea lower.
                    ' With the numbers above, it is about (4.732, -20).
                    Punkte(8, 0) = Punkte(7, 0) - Ls
                    Punkte(8, 1) = Punkte(7, 1) - Ea
                    Punkte(8, 2) = Punkte(7, 2)
                    ' Point 9 mirrors point 8 about the axis, because -w/2 + Ls equals -(w/2 -
                    ' Ls).
                    Punkte(9, 0) = Punkte(5, 0) - w / 2 + Ls
                    Punkte(9, 1) = Punkte(8, 1)
                    Punkte(9, 2) = Punkte(5, 2)
                    ' Point 10 is point 7 moved across the full diameter to the left side. Point
                    ' 11 mirrors point 6 and starts the crown on the left.
                    Punkte(10, 0) = Punkte(7, 0) - w
                    Punkte(10, 1) = Punkte(7, 1)
                    Punkte(10, 2) = Punkte(7, 2)
                    Punkte(11, 0) = Punkte(10, 0)
                    Punkte(11, 1) = Punkte(6, 1)
                    Punkte(11, 2) = Punkte(10, 2)
                    ' Point 12 repeats point 6, so the closed outline through rows 6 to 12 returns
                    ' to its start across the crown.
                    Punkte(12, 0) = Punkte(6, 0)
                    Punkte(12, 1) = Punkte(6, 1)
                    Punkte(12, 2) = Punkte(6, 2)
                    ' The crown's bulge is derived from points 11, 6 and 5, with point 5 as the
                    ' crown's top on the axis. The value is stored with its sign flipped in column
                    ' 3 of point 12. A bulge of opposite sign draws the arc the other way round,
                    ' so the negation and the order of the three points must stay together.
                    Punkte(12, 3) = -CAD.PunktInAusbuchtung(Punkte, 11, 6, 5)

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    ' The closed polyline covers rows 6 to 12 only. Row 5 is not a vertex; it only
                    ' fixes the crown's shape.
                    CAD.AddLwPolyline(Punkte, 6, 12, True)
                    CAD.AddLine(Punkte, 6, 11, 0, 0)
                    CAD.AddLine(Punkte, 7, 10, 0, 0)

                    ' The axis line goes on layer 5 only when mM is checked. It lies inside the
                    ' index range, so it becomes part of the block together with the outline.
                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                ' Both ends carry the same bevel of axial length Ea, so the outline has eight
                ' corners. Points 6 and 13 are on the top face, 7/12 and 8/11 on the sides, and 9
                ' and 10 on the bottom face.
                Case "ISO2338B_1"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * Ea
                    Dim Punkte(13, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    ' Example: w = 8 and Ea = 0.5 give Ls ≈ 0.134. Point 6 is then (3.866, 0),
                    ' point 7 is (4, -0.5) and point 8 is (4, -zLd + 0.5).
                    Punkte(6, 0) = Punkte(5, 0) + w / 2 - Ls
                    Punkte(6, 1) = Punkte(5, 1)
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(5, 0) + w / 2
                    Punkte(7, 1) = Punkte(5, 1) - Ea
                    Punkte(7, 2) = Punkte(5, 2)
                    Punkte(8, 0) = Punkte(7, 0)
                    Punkte(8, 1) = Punkte(5, 1) - zLd + Ea
                    Punkte(8, 2) = Punkte(5, 2)
                    Punkte(9, 0) = Punkte(6, 0)
                    Punkte(9, 1) = Punkte(5, 1) - zLd
                    Punkte(9, 2) = Punkte(7, 2)
                    Punkte(10, 0) = Punkte(5, 0) - w / 2 + Ls
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(5, 2)
                    Punkte(11, 0) = Punkte(7, 0) - w
                    Punkte(11, 1) = Punkte(8, 1)
                    Punkte(11, 2) = Punkte(7, 2)
                    Punkte(12, 0) = Punkte(11, 0)
                    Punkte(12, 1) = Punkte(7, 1)
                    Punkte(12, 2) = Punkte(10, 2)
                    Punkte(13, 0) = Punkte(10, 0)
                    Punkte(13, 1) = Punkte(6, 1)
                    Punkte(13, 2) = Punkte(5, 2)

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    CAD.AddLwPolyline(Punkte, 6, 13, True)
                    CAD.AddLine(Punkte, 7, 12, 0, 0)
                    CAD.AddLine(Punkte, 8, 11, 0, 0)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                ' This variant has no bevel. Ls is not computed here, and the outline is the
                ' rectangle 6, 7, 8, 9 from (w/2, 0) to (-w/2, -zLd).
                Case "ISO2338C_1"
                    Wink = 270
                    Dim Punkte(9, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(6, 0) = Punkte(5, 0) + w / 2
                    Punkte(6, 1) = Punkte(5, 1)
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(6, 0)
                    Punkte(7, 1) = Punkte(6, 1) - zLd
                    Punkte(7, 2) = Punkte(5, 2)
                    Punkte(8, 0) = Punkte(7, 0) - w
                    Punkte(8, 1) = Punkte(7, 1)
                    Punkte(8, 2) = Punkte(5, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1)
                    Punkte(9, 2) = Punkte(5, 2)

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    CAD.AddLwPolyline(Punkte, 6, 9, True)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                ' End views show the pin along its axis as circles around the origin, so Wink is
                ' 0. Ls is derived from Ea so that circle 6 marks where the bevel starts. For
                ' ISO2338C_2, Ea was never read, Ls is 0, and only circle 5 is drawn.
                Case "ISO2338A_2", "ISO2338A_3", "ISO2338B_2", "ISO2338C_2"
                    Wink = 0
                    Ls = Tan(DeilAlpha) * Ea
                    Dim Punkte(6, 3) As Double
                    ' Längenmaß is the pin radius. The two centre lines reach Eo past the circle,
                    ' so w = 10 with Eo = 2 gives arms out to ±7.
                    Dim Längenmaß As Double = w / 2
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) + Längenmaß + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - Längenmaß - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - Längenmaß - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + Längenmaß + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(5, 0) = Punkte(0, 0)
                    Punkte(5, 1) = Punkte(0, 1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    ' Here column 3 of a centre point is the radius for CAD.AddCircle: w/2 for the
                    ' outer circle and w/2 - Ls for the circle where the bevel starts.
                    Punkte(5, 3) = Längenmaß
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(6, 3) = Längenmaß - Ls

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    CAD.AddCircle(Punkte, 5)
                    ' A_2 and B_2 draw the bevel circle on the outline layer, while A_3 switches
                    ' to layer 3 for it.
                    Select Case TestNomDetai
                        Case "ISO2338A_2", "ISO2338B_2"
                            CAD.AddCircle(Punkte, 6)
                        Case "ISO2338A_3"
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 6)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' In the solid view, only the right half of the profile (x from 0 to w/2) is
                ' drawn. It is revolved about the Y axis and then stood upright with a quarter
                ' turn about X.
                Case "ISO2338A_4"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * Ea
                    Dim Punkte(10, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    ' Point 2 is (0, 1, 0) and point 3 is the origin. AddRevolvedSolid is given
                    ' rows 3 and 2 as its axis, so the half-profile turns about the Y axis. Row
                    ' 2's z is never set and stays 0.
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(6, 0) = Punkte(5, 0) + w / 2
                    Punkte(6, 1) = Punkte(5, 1) - z
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(6, 0)
                    Punkte(7, 1) = Punkte(5, 1) - zLd + Ea
                    Punkte(7, 2) = Punkte(5, 2)
                    Punkte(8, 0) = Punkte(7, 0) - Ls
                    Punkte(8, 1) = Punkte(7, 1) - Ea
                    Punkte(8, 2) = Punkte(7, 2)
                    Punkte(9, 0) = Punkte(5, 0)
                    Punkte(9, 1) = Punkte(8, 1)
                    Punkte(9, 2) = Punkte(5, 2)
                    Punkte(10, 0) = Punkte(5, 0)
                    Punkte(10, 1) = Punkte(5, 1)
                    Punkte(10, 2) = Punkte(5, 2)
                    ' The crown is an arc of radius w between point 5 on the axis and point 6 on
                    ' the cylinder. CAD.RadiusInAusbuchtung turns it into a bulge, which is stored
                    ' negated at point 6. The half-profile has no left crown point, so the
                    ' three-point form from view 1 is not used.
                    Punkte(6, 3) = -CAD.RadiusInAusbuchtung(Punkte, 5, 6, w)

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    ' The region's boundary starts at row 3. Rows 3 and 4 both lie at the origin
                    ' like row 5, and row 10 returns there, so the boundary begins and ends on the
                    ' axis.
                    Objekt = CAD.AddRegion(Punkte, 3, 10)
                    ' The returned solid replaces the region in Objekt and is not used again. The
                    ' rotation below finds it through the index range.
                    Objekt = CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    ' EndeIndex now covers the solid and, if mM is checked, the axis line, so both
                    ' turn together.
                    EndeIndex = CAD.LetztesElementIndex()
                    ' A quarter turn about the X axis through the origin moves the pin's axis from
                    ' Y onto Z. This happens before the block routine reads the same index range.
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                ' This is the half-profile of the pin bevelled at both ends. Point 5 is the top on
                ' the axis, points 6 to 9 run down the right side, and 10 and 11 return along the
                ' bottom and up the axis to close it.
                Case "ISO2338B_4"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * Ea
                    Dim Punkte(13, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(6, 0) = Punkte(5, 0) + w / 2 - Ls
                    Punkte(6, 1) = Punkte(5, 1)
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(5, 0) + w / 2
                    Punkte(7, 1) = Punkte(5, 1) - Ea
                    Punkte(7, 2) = Punkte(5, 2)
                    Punkte(8, 0) = Punkte(7, 0)
                    Punkte(8, 1) = Punkte(5, 1) - zLd + Ea
                    Punkte(8, 2) = Punkte(5, 2)
                    Punkte(9, 0) = Punkte(6, 0)
                    Punkte(9, 1) = Punkte(5, 1) - zLd
                    Punkte(9, 2) = Punkte(7, 2)
                    Punkte(10, 0) = Punkte(5, 0)
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(5, 2)
                    Punkte(11, 0) = Punkte(5, 0)
                    Punkte(11, 1) = Punkte(5, 1)
                    Punkte(11, 2) = Punkte(5, 2)

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    ' Unlike ISO2338A_4, the region starts at row 5; rows 3 and 2 serve only as
                    ' the axis of revolution.
                    Objekt = CAD.AddRegion(Punkte, 5, 11)
                    CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                ' This is a plain cylinder: the rectangle 5, 6, 7, 8 closed at 9 on the axis.
                ' Unlike the other solids, it picks layer 1 or 3 by vZ.
                Case "ISO2338C_4"
                    Wink = 270
                    Dim Punkte(9, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(6, 0) = Punkte(5, 0) + w / 2
                    Punkte(6, 1) = Punkte(5, 1)
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(6, 0)
                    Punkte(7, 1) = Punkte(6, 1) - zLd
                    Punkte(7, 2) = Punkte(5, 2)
                    Punkte(8, 0) = Punkte(5, 0)
                    Punkte(8, 1) = Punkte(7, 1)
                    Punkte(8, 2) = Punkte(5, 2)
                    Punkte(9, 0) = Punkte(5, 0)
                    Punkte(9, 1) = Punkte(5, 1)
                    Punkte(9, 2) = Punkte(5, 2)

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    Objekt = CAD.AddRegion(Punkte, 5, 9)
                    CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                ' The ISO2340A/B side views share the outline in rows 6 to 14, with a bevel of
                ' axial length EL at both ends. Rows 15 and above are filled only for the B
                ' variants, and for those rows 2 to 5 then hold the centre lines of the cross
                ' holes.
                Case "ISO2340A_1", "ISO2340B_1", "ISO2340B_2", "ISO2340B_5"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * EL
                    Dim Punkte(41, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    ' With w = 10 and EL = 1, Ls ≈ 0.268: point 7 is (4.732, 0) and point 8 is (5,
                    ' -1), and the bottom corners 9 and 10 mirror these at y = -zLd + 1 and y =
                    ' -zLd.
                    Punkte(7, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + w / 2
                    Punkte(8, 1) = Punkte(7, 1) - EL
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1) - zLd + EL
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(7, 0)
                    Punkte(10, 1) = Punkte(6, 1) - zLd
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(6, 0) - w / 2 + Ls
                    Punkte(11, 1) = Punkte(10, 1)
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(12, 0) = Punkte(9, 0) - w
                    Punkte(12, 1) = Punkte(9, 1)
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(12, 0)
                    Punkte(13, 1) = Punkte(8, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(11, 0)
                    Punkte(14, 1) = Punkte(6, 1)
                    Punkte(14, 2) = Punkte(6, 2)

                    Select Case TestNomDetai
                        Case "ISO2340B_1"
                            ' B_1 draws the cross holes as circles of radius Dq/2 on the axis,
                            ' each Lq from its end. With zLd = 30, Lq = 3 and Dq = 2, the centres
                            ' are at y = -3 and y = -27.
                            Punkte(15, 0) = Punkte(6, 0)
                            Punkte(15, 1) = Punkte(6, 1) - Lq
                            Punkte(15, 2) = Punkte(6, 2)
                            Punkte(15, 3) = Dq / 2
                            Punkte(16, 0) = Punkte(6, 0)
                            Punkte(16, 1) = Punkte(6, 1) - zLd + Lq
                            Punkte(16, 2) = Punkte(6, 2)
                            Punkte(16, 3) = Dq / 2

                            ' Rows 2 to 5 are horizontal centre lines through the two holes. Each
                            ' runs Dq/2 + Eo to both sides of its hole's centre.
                            Punkte(2, 0) = Punkte(15, 0) - Dq / 2 - Eo
                            Punkte(2, 1) = Punkte(15, 1)
                            Punkte(2, 2) = Punkte(15, 2)
                            Punkte(3, 0) = Punkte(15, 0) + Dq / 2 + Eo
                            Punkte(3, 1) = Punkte(15, 1)
                            Punkte(3, 2) = Punkte(15, 2)
                            Punkte(4, 0) = Punkte(16, 0) - Dq / 2 - Eo
                            Punkte(4, 1) = Punkte(16, 1)
                            Punkte(4, 2) = Punkte(16, 2)
                            Punkte(5, 0) = Punkte(16, 0) + Dq / 2 + Eo
                            Punkte(5, 1) = Punkte(16, 1)
                            Punkte(5, 2) = Punkte(16, 2)
                        Case "ISO2340B_2"
                            ' B_2 shows each hole edge-on. Rows 2 to 5 are horizontal centre lines
                            ' at the hole centres, running w/2 + Eo to each side. Rows 15 to 22
                            ' give each hole two lines across the full width, Dq/2 above and below
                            ' its centre.
                            Punkte(2, 0) = Punkte(6, 0) - w / 2 - Eo
                            Punkte(2, 1) = Punkte(6, 1) - Lq
                            Punkte(2, 2) = Punkte(6, 2)
                            Punkte(3, 0) = Punkte(6, 0) + w / 2 + Eo
                            Punkte(3, 1) = Punkte(2, 1)
                            Punkte(3, 2) = Punkte(2, 2)
                            Punkte(4, 0) = Punkte(2, 0)
                            Punkte(4, 1) = Punkte(6, 1) - zLd + Lq
                            Punkte(4, 2) = Punkte(16, 2)
                            Punkte(5, 0) = Punkte(3, 0)
                            Punkte(5, 1) = Punkte(4, 1)
                            Punkte(5, 2) = Punkte(16, 2)

                            Punkte(15, 0) = Punkte(6, 0) - w / 2
                            Punkte(15, 1) = Punkte(6, 1) - Lq + Dq / 2
                            Punkte(15, 2) = Punkte(6, 2)
                            Punkte(16, 0) = Punkte(6, 0) + w / 2
                            Punkte(16, 1) = Punkte(15, 1)
                            Punkte(16, 2) = Punkte(6, 2)
                            Punkte(17, 0) = Punkte(15, 0)
                            Punkte(17, 1) = Punkte(6, 1) - Lq - Dq / 2
                            Punkte(17, 2) = Punkte(6, 2)
                            Punkte(18, 0) = Punkte(16, 0)
                            Punkte(18, 1) = Punkte(17, 1)
                            Punkte(18, 2) = Punkte(6, 2)
                            Punkte(19, 0) = Punkte(15, 0)
                            Punkte(19, 1) = Punkte(6, 1) - zLd + Lq + Dq / 2
                            Punkte(19, 2) = Punkte(6, 2)
                            Punkte(20, 0) = Punkte(16, 0)
                            Punkte(20, 1) = Punkte(19, 1)
                            Punkte(20, 2) = Punkte(6, 2)
                            Punkte(21, 0) = Punkte(15, 0)
                            Punkte(21, 1) = Punkte(6, 1) - zLd + Lq - Dq / 2
                            Punkte(21, 2) = Punkte(6, 2)
                            Punkte(22, 0) = Punkte(16, 0)
                            Punkte(22, 1) = Punkte(21, 1)
                            Punkte(22, 2) = Punkte(6, 2)
                        ' B_5 is the sectional variant. It uses the same hole lines as B_2 and
                        ' adds three hatch boundaries copied from existing points, so the hatching
                        ' covers the pin but leaves the two holes open.
                        Case "ISO2340B_5"
                            Punkte(2, 0) = Punkte(6, 0) - w / 2 - Eo
                            Punkte(2, 1) = Punkte(6, 1) - Lq
                            Punkte(2, 2) = Punkte(6, 2)
                            Punkte(3, 0) = Punkte(6, 0) + w / 2 + Eo
                            Punkte(3, 1) = Punkte(2, 1)
                            Punkte(3, 2) = Punkte(2, 2)
                            Punkte(4, 0) = Punkte(2, 0)
                            Punkte(4, 1) = Punkte(6, 1) - zLd + Lq
                            Punkte(4, 2) = Punkte(16, 2)
                            Punkte(5, 0) = Punkte(3, 0)
                            Punkte(5, 1) = Punkte(4, 1)
                            Punkte(5, 2) = Punkte(16, 2)

                            Punkte(15, 0) = Punkte(6, 0) - w / 2
                            Punkte(15, 1) = Punkte(6, 1) - Lq + Dq / 2
                            Punkte(15, 2) = Punkte(6, 2)
                            Punkte(16, 0) = Punkte(6, 0) + w / 2
                            Punkte(16, 1) = Punkte(15, 1)
                            Punkte(16, 2) = Punkte(6, 2)
                            Punkte(17, 0) = Punkte(15, 0)
                            Punkte(17, 1) = Punkte(6, 1) - Lq - Dq / 2
                            Punkte(17, 2) = Punkte(6, 2)
                            Punkte(18, 0) = Punkte(16, 0)
                            Punkte(18, 1) = Punkte(17, 1)
                            Punkte(18, 2) = Punkte(6, 2)
                            Punkte(19, 0) = Punkte(15, 0)
                            Punkte(19, 1) = Punkte(6, 1) - zLd + Lq + Dq / 2
                            Punkte(19, 2) = Punkte(6, 2)
                            Punkte(20, 0) = Punkte(16, 0)
                            Punkte(20, 1) = Punkte(19, 1)
                            Punkte(20, 2) = Punkte(6, 2)
                            Punkte(21, 0) = Punkte(15, 0)
                            Punkte(21, 1) = Punkte(6, 1) - zLd + Lq - Dq / 2
                            Punkte(21, 2) = Punkte(6, 2)
                            Punkte(22, 0) = Punkte(16, 0)
                            Punkte(22, 1) = Punkte(21, 1)
                            Punkte(22, 2) = Punkte(6, 2)

                            ' Rows 23 to 29 enclose the strip above the first hole: 7, 8, down the
                            ' right side to 16, across to 15, up through 13 and 14, and back to 7.
                            Punkte(23, 0) = Punkte(7, 0)
                            Punkte(23, 1) = Punkte(7, 1)
                            Punkte(23, 2) = Punkte(7, 2)
                            Punkte(24, 0) = Punkte(8, 0)
                            Punkte(24, 1) = Punkte(8, 1)
                            Punkte(24, 2) = Punkte(8, 2)
                            Punkte(25, 0) = Punkte(16, 0)
                            Punkte(25, 1) = Punkte(16, 1)
                            Punkte(25, 2) = Punkte(16, 2)
                            Punkte(26, 0) = Punkte(15, 0)
                            Punkte(26, 1) = Punkte(15, 1)
                            Punkte(26, 2) = Punkte(15, 2)
                            Punkte(27, 0) = Punkte(13, 0)
                            Punkte(27, 1) = Punkte(13, 1)
                            Punkte(27, 2) = Punkte(13, 2)
                            Punkte(28, 0) = Punkte(14, 0)
                            Punkte(28, 1) = Punkte(14, 1)
                            Punkte(28, 2) = Punkte(14, 2)
                            Punkte(29, 0) = Punkte(23, 0)
                            Punkte(29, 1) = Punkte(23, 1)
                            Punkte(29, 2) = Punkte(23, 2)
                            ' Rows 30 to 34 enclose the part between the two holes: 17, 18, 20, 19
                            ' and back to 17.
                            Punkte(30, 0) = Punkte(17, 0)
                            Punkte(30, 1) = Punkte(17, 1)
                            Punkte(30, 2) = Punkte(17, 2)
                            Punkte(31, 0) = Punkte(18, 0)
                            Punkte(31, 1) = Punkte(18, 1)
                            Punkte(31, 2) = Punkte(18, 2)
                            Punkte(32, 0) = Punkte(20, 0)
                            Punkte(32, 1) = Punkte(20, 1)
                            Punkte(32, 2) = Punkte(20, 2)
                            Punkte(33, 0) = Punkte(19, 0)
                            Punkte(33, 1) = Punkte(19, 1)
                            Punkte(33, 2) = Punkte(19, 2)
                            Punkte(34, 0) = Punkte(30, 0)
                            Punkte(34, 1) = Punkte(30, 1)
                            Punkte(34, 2) = Punkte(30, 2)
                            ' Rows 35 to 41 enclose the part below the second hole: 22, 9, 10, 11,
                            ' 12, 21 and back to 22.
                            Punkte(35, 0) = Punkte(22, 0)
                            Punkte(35, 1) = Punkte(22, 1)
                            Punkte(35, 2) = Punkte(22, 2)
                            Punkte(36, 0) = Punkte(9, 0)
                            Punkte(36, 1) = Punkte(9, 1)
                            Punkte(36, 2) = Punkte(9, 2)
                            Punkte(37, 0) = Punkte(10, 0)
                            Punkte(37, 1) = Punkte(10, 1)
                            Punkte(37, 2) = Punkte(10, 2)
                            Punkte(38, 0) = Punkte(11, 0)
                            Punkte(38, 1) = Punkte(11, 1)
                            Punkte(38, 2) = Punkte(11, 2)
                            Punkte(39, 0) = Punkte(12, 0)
                            Punkte(39, 1) = Punkte(12, 1)
                            Punkte(39, 2) = Punkte(12, 2)
                            Punkte(40, 0) = Punkte(21, 0)
                            Punkte(40, 1) = Punkte(21, 1)
                            Punkte(40, 2) = Punkte(21, 2)
                            Punkte(41, 0) = Punkte(35, 0)
                            Punkte(41, 1) = Punkte(35, 1)
                            Punkte(41, 2) = Punkte(35, 2)
                    End Select

                    ' Zeichnen
                    If "ISO2340B_5" = TestNomDetai Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                    End If
                    ' Every variant in this group draws its outline from rows 6 to 14. Row 6 lies
                    ' on the straight top edge between 14 and 7, so it adds no visible corner.
                    CAD.AddLwPolyline(Punkte, 6, 14, True)
                    Select Case TestNomDetai
                        Case "ISO2340B_1"
                            CAD.AddLine(Punkte, 8, 13, 0, 0)
                            CAD.AddLine(Punkte, 9, 12, 0, 0)
                            CAD.AddCircle(Punkte, 15)
                            CAD.AddCircle(Punkte, 16)
                        Case "ISO2340B_2"
                            CAD.AddLine(Punkte, 8, 13, 0, 0)
                            CAD.AddLine(Punkte, 9, 12, 0, 0)
                            ' B_2 draws the bevel lines on the outline layer and the hole lines on
                            ' layer 3.
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(Punkte, 15, 16, 0, 0)
                            CAD.AddLine(Punkte, 17, 18, 0, 0)
                            CAD.AddLine(Punkte, 19, 20, 0, 0)
                            CAD.AddLine(Punkte, 21, 22, 0, 0)
                        Case "ISO2340B_5"
                            CAD.AddLine(Punkte, 15, 16, 0, 0)
                            CAD.AddLine(Punkte, 17, 18, 0, 0)
                            CAD.AddLine(Punkte, 19, 20, 0, 0)
                            CAD.AddLine(Punkte, 21, 22, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            ' Each hatch uses the value CSng(w / 4) at 45°, so the pattern scales
                            ' with the pin; w = 10 gives 2.5. The three boundaries are the copied
                            ' point runs 23–29, 30–34 and 35–41.
                            CAD.AddHatch(Punkte, 23, 29, -1, -1, CSng(w / 4), 45.0F, False, 0)
                            CAD.AddHatch(Punkte, 30, 34, -1, -1, CSng(w / 4), 45.0F, False, 0)
                            CAD.AddHatch(Punkte, 35, 41, -1, -1, CSng(w / 4), 45.0F, False, 0)
                    End Select

                    ' The hole centre lines in rows 2 to 5 are drawn together with the axis line
                    ' and only when mM is checked.
                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                        CAD.AddLine(Punkte, 2, 3, 0, 0)
                        CAD.AddLine(Punkte, 4, 5, 0, 0)
                    End If

                ' This is the end view of ISO2340. For B_3 the cross hole shows as two chords at x
                ' = ±Dq/2, and E2 is half their length by Pythagoras. With w = 10 and Dq = 4, E2 =
                ' Sqrt(25 - 4) ≈ 4.58. If Dq exceeds w, the square root gets a negative argument
                ' and E2 becomes NaN.
                Case "ISO2340A_2", "ISO2340B_3"
                    If TestNomDetai = "ISO2340B_3" Then E2 = Sqrt((w / 2) ^ 2 - (Dq / 2) ^ 2)
                    Dim Längenmaß As Double = w / 2
                    Ls = Tan(DeilAlpha) * EL
                    Wink = 0
                    Dim Punkte(10, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) + Längenmaß + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - Längenmaß - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - Längenmaß - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + Längenmaß + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(5, 0) = Punkte(0, 0)
                    Punkte(5, 1) = Punkte(0, 1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(5, 3) = Längenmaß
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    ' Circle 6 marks where the bevel starts, at radius w/2 - Ls, for example 4.732
                    ' for w = 10 and EL = 1.
                    Punkte(6, 3) = Längenmaß - Ls
                    If TestNomDetai = "ISO2340B_3" Then
                        Punkte(7, 0) = Punkte(0, 0) - Dq / 2
                        Punkte(7, 1) = Punkte(0, 1) + E2
                        Punkte(7, 2) = Punkte(0, 2)
                        Punkte(8, 0) = Punkte(7, 0)
                        Punkte(8, 1) = Punkte(0, 1) - E2
                        Punkte(8, 2) = Punkte(0, 2)
                        Punkte(9, 0) = Punkte(0, 0) + Dq / 2
                        Punkte(9, 1) = Punkte(7, 1)
                        Punkte(9, 2) = Punkte(0, 2)
                        Punkte(10, 0) = Punkte(9, 0)
                        Punkte(10, 1) = Punkte(8, 1)
                        Punkte(10, 2) = Punkte(0, 2)
                    End If

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    CAD.AddCircle(Punkte, 5)
                    CAD.AddCircle(Punkte, 6)

                    ' The chord lines go on layer 3, which stays selected until the centre lines
                    ' switch to layer 5.
                    If TestNomDetai = "ISO2340B_3" Then
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        CAD.AddLine(Punkte, 7, 8, 0, 0)
                        CAD.AddLine(Punkte, 9, 10, 0, 0)
                    End If

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' In the ISO2340 solid view, the half-profile 5..11 is revolved about the Y axis
                ' and the whole range is stood up by a quarter turn about X. For B_4, two
                ' cylinders are then cut out as cross holes. At the end everything is moved along
                ' Z by Dq/2 + Lq.
                Case "ISO2340A_4", "ISO2340B_4"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * EL
                    Dim Punkte(13, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(5, 0) = Einfügepunkt(0)
                    Punkte(5, 1) = Einfügepunkt(1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(6, 0) = Punkte(5, 0) + w / 2 - Ls
                    Punkte(6, 1) = Punkte(5, 1)
                    Punkte(6, 2) = Punkte(5, 2)
                    Punkte(7, 0) = Punkte(5, 0) + w / 2
                    Punkte(7, 1) = Punkte(5, 1) - EL
                    Punkte(7, 2) = Punkte(5, 2)
                    Punkte(8, 0) = Punkte(7, 0)
                    Punkte(8, 1) = Punkte(5, 1) - zLd + EL
                    Punkte(8, 2) = Punkte(5, 2)
                    Punkte(9, 0) = Punkte(6, 0)
                    Punkte(9, 1) = Punkte(5, 1) - zLd
                    Punkte(9, 2) = Punkte(7, 2)
                    Punkte(10, 0) = Punkte(5, 0)
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(5, 2)
                    Punkte(11, 0) = Punkte(5, 0)
                    Punkte(11, 1) = Punkte(5, 1)
                    Punkte(11, 2) = Punkte(5, 2)
                    If TestNomDetai = "ISO2340B_4" Then
                        ' For B_4, rows 12 and 13 are the hole centres at x = -w/2, with z = -Lq
                        ' and z = -zLd + Lq. They are laid out along Z because the holes are cut
                        ' only after the quarter turn has moved the pin's axis onto Z. Column 3
                        ' holds the hole radius Dq/2.
                        Punkte(12, 0) = Punkte(5, 0) - w / 2
                        Punkte(12, 1) = Punkte(5, 1)
                        Punkte(12, 2) = Punkte(5, 2) - Lq
                        Punkte(12, 3) = Dq / 2
                        Punkte(13, 0) = Punkte(5, 0) - w / 2
                        Punkte(13, 1) = Punkte(5, 1)
                        Punkte(13, 2) = Punkte(5, 2) - zLd + Lq
                        Punkte(13, 3) = Punkte(12, 3)
                    End If

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    ' Körper keeps the revolved solid so that the holes can be subtracted from it
                    ' later.
                    Objekt = CAD.AddRegion(Punkte, 5, 11)
                    Körper = CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                    ' For each hole, a circular region of radius Dq/2 at row 12 (then 13) is
                    ' extruded by -w. The two newest entities, EndeIndex - 1 to EndeIndex, are
                    ' then turned by 3π/2 about Y around the hole centre, so the cylinder's axis
                    ' moves from Z onto X. The result is subtracted from Körper. Einfügepunkt is
                    ' borrowed as the rotation centre.
                    If TestNomDetai = "ISO2340B_4" Then
                        Abzug = CAD.AddExtruded(CAD.AddRegion(Punkte, 12, 12), -w, 0)
                        EndeIndex = CAD.LetztesElementIndex()
                        Einfügepunkt(0) = Punkte(12, 0)
                        Einfügepunkt(1) = Punkte(12, 1)
                        Einfügepunkt(2) = Punkte(12, 2)
                        ' 4.71238898038469 is 3π/2 in radians, that is 270°.
                        CAD.Rotate(EndeIndex - 1, EndeIndex, Einfügepunkt, "Y"c, 4.71238898038469)
                        Körper = CAD.Subtraction3D(Körper, Abzug)
                        Abzug = CAD.AddExtruded(CAD.AddRegion(Punkte, 13, 13), -w, 0)
                        EndeIndex = CAD.LetztesElementIndex()
                        Einfügepunkt(0) = Punkte(13, 0)
                        Einfügepunkt(1) = Punkte(13, 1)
                        Einfügepunkt(2) = Punkte(13, 2)
                        CAD.Rotate(EndeIndex - 1, EndeIndex, Einfügepunkt, "Y"c, 4.71238898038469)
                        Körper = CAD.Subtraction3D(Körper, Abzug)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    ' ReDim without Preserve sets Einfügepunkt back to (0, 0, 0) after its use as
                    ' a rotation centre, so the move is made relative to the origin again.
                    ReDim Einfügepunkt(2)
                    ' The shift is Dq/2 + Lq: 0 for ISO2340A_4, whose Dq and Lq were never read,
                    ' and 1 + 3 = 4 for B_4 with Dq = 2 and Lq = 3. CShort narrows both indices,
                    ' so an index above 32767 raises an OverflowException here.
                    CAD.MoveDistance(CShort(AnfangIndex), CShort(EndeIndex), Einfügepunkt, 0, 0, Dq / 2 + Lq)

                ' Side views of the headed pin. Point 6 is raised by Eh, so the head lies above
                ' the insertion point and the shank starts at y = 0. The outline in rows 6 to 20
                ' runs from the head's top centre round the right half of the head, through the
                ' fillet, down the shank, across the bevelled end and back up the left side.
                Case "ISO2341A_1", "ISO2341B_1", "ISO2341B_5", "ISO2341B_6"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * ED
                    Dim Punkte(45, 3) As Double
                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1) + Eh
                    Punkte(6, 2) = Einfügepunkt(2)

                    Punkte(0, 0) = Punkte(6, 0)
                    Punkte(0, 1) = Punkte(6, 1) + Eo
                    Punkte(0, 2) = Punkte(6, 2)
                    Punkte(1, 0) = Punkte(6, 0)
                    ' The axis line starts Eo above the head. Its lower end is Eh - Eh - zLd - Eo
                    ' - Eo, which is -zLd - 2·Eo.
                    Punkte(1, 1) = Punkte(6, 1) - Eh - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(6, 2)

                    ' Points 7 and 8 bevel the head's top edge by Eg in both directions. Point 9
                    ' is the rim of the head's underside at y = 0.
                    Punkte(7, 0) = Punkte(6, 0) + DiK / 2 - Eg
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + DiK / 2
                    Punkte(8, 1) = Punkte(7, 1) - Eg
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1) - Eh
                    Punkte(9, 2) = Punkte(6, 2)
                    ' Points 10 and 11 bound the fillet under the head: 10 lies Er outside the
                    ' shank on the underside, and 11 lies Er down the shank. The bulge stored at
                    ' 11 turns that segment into an arc of radius Er. With w = 6 and Er = 0.5,
                    ' point 10 is (3.5, 0) and point 11 is (3, -0.5).
                    Punkte(10, 0) = Punkte(6, 0) + w / 2 + Er
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(6, 0) + w / 2
                    Punkte(11, 1) = Punkte(10, 1) - Er
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(11, 3) = CAD.RadiusInAusbuchtung(Punkte, 10, 11, Er)
                    ' Points 12 and 13 form the bevel at the free end: ED long axially and Ls =
                    ' Tan(15°)·ED inwards. With zLd = 20 and ED = 1, point 12 is at y = -19.
                    Punkte(12, 0) = Punkte(11, 0)
                    Punkte(12, 1) = Punkte(10, 1) - zLd + ED
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(13, 1) = Punkte(10, 1) - zLd
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(6, 0) - w / 2 + Ls
                    Punkte(14, 1) = Punkte(13, 1)
                    Punkte(14, 2) = Punkte(6, 2)
                    ' Points 15 to 20 mirror 12 back to 7 on the left. Point 17 gets its own
                    ' fillet bulge, computed from 16 and 17 and stored without negation, as at
                    ' point 11.
                    Punkte(15, 0) = Punkte(6, 0) - w / 2
                    Punkte(15, 1) = Punkte(12, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(16, 0) = Punkte(15, 0)
                    Punkte(16, 1) = Punkte(11, 1)
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(6, 0) - w / 2 - Er
                    Punkte(17, 1) = Punkte(10, 1)
                    Punkte(17, 2) = Punkte(6, 2)
                    Punkte(17, 3) = CAD.RadiusInAusbuchtung(Punkte, 16, 17, Er)
                    Punkte(18, 0) = Punkte(6, 0) - DiK / 2
                    Punkte(18, 1) = Punkte(9, 1)
                    Punkte(18, 2) = Punkte(6, 2)
                    Punkte(19, 0) = Punkte(18, 0)
                    Punkte(19, 1) = Punkte(8, 1)
                    Punkte(19, 2) = Punkte(6, 2)
                    Punkte(20, 0) = Punkte(6, 0) - DiK / 2 + Eg
                    Punkte(20, 1) = Punkte(7, 1)
                    Punkte(20, 2) = Punkte(6, 2)

                    Select Case TestNomDetai
                        Case "ISO2341B_1"
                            ' ISO2341B_1 draws the cross hole as a circle of radius Dq/2 on the
                            ' axis, Lq above the shank end, with its horizontal centre line in
                            ' rows 2 and 3.
                            Punkte(21, 0) = Punkte(6, 0)
                            Punkte(21, 1) = Punkte(13, 1) + Lq
                            Punkte(21, 2) = Punkte(6, 2)
                            Punkte(21, 3) = Dq / 2
                            Punkte(2, 0) = Punkte(21, 0) - Dq / 2 - Eo
                            Punkte(2, 1) = Punkte(21, 1)
                            Punkte(2, 2) = Punkte(21, 2)
                            Punkte(3, 0) = Punkte(21, 0) + Dq / 2 + Eo
                            Punkte(3, 1) = Punkte(21, 1)
                            Punkte(3, 2) = Punkte(21, 2)

                            ' Zeichnen
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLwPolyline(Punkte, 6, 20, True)
                            CAD.AddLine(Punkte, 8, 19, 0, 0)
                            CAD.AddLine(Punkte, 10, 17, 0, 0)
                            CAD.AddLine(Punkte, 12, 15, 0, 0)
                            CAD.AddCircle(Punkte, 21)
                        Case "ISO2341B_5"
                            ' B_5 shows the hole edge-on. Rows 21 to 24 are its two edges across
                            ' the shank, at Lq ± Dq/2 above the end. Rows 2 and 3 are its centre
                            ' line at Lq, extending Dq/2 + Eo past the shank on each side.
                            Punkte(21, 0) = Punkte(16, 0)
                            Punkte(21, 1) = Punkte(13, 1) + Lq + Dq / 2
                            Punkte(21, 2) = Punkte(16, 2)
                            Punkte(22, 0) = Punkte(11, 0)
                            Punkte(22, 1) = Punkte(21, 1)
                            Punkte(22, 2) = Punkte(11, 2)
                            Punkte(23, 0) = Punkte(22, 0)
                            Punkte(23, 1) = Punkte(22, 1) - Dq
                            Punkte(23, 2) = Punkte(22, 2)
                            Punkte(24, 0) = Punkte(21, 0)
                            Punkte(24, 1) = Punkte(23, 1)
                            Punkte(24, 2) = Punkte(21, 2)
                            Punkte(2, 0) = Punkte(21, 0) - Dq / 2 - Eo
                            Punkte(2, 1) = Punkte(21, 1) - Dq / 2
                            Punkte(2, 2) = Punkte(21, 2)
                            Punkte(3, 0) = Punkte(22, 0) + Dq / 2 + Eo
                            Punkte(3, 1) = Punkte(2, 1)
                            Punkte(3, 2) = Punkte(2, 2)

                            ' Zeichnen
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLwPolyline(Punkte, 6, 20, True)
                            CAD.AddLine(Punkte, 8, 19, 0, 0)
                            CAD.AddLine(Punkte, 10, 17, 0, 0)
                            CAD.AddLine(Punkte, 12, 15, 0, 0)
                            ' The hole edges go on layer 3, after the outline and the cross lines.
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(Punkte, 21, 22, 0, 0)
                            CAD.AddLine(Punkte, 23, 24, 0, 0)
                        Case "ISO2341B_6"
                            ' B_6 is the sectional variant. It uses the same hole rows as B_5,
                            ' followed by two hatch boundaries copied from the outline: one from
                            ' the head down to the hole's upper edge, and one from the hole's
                            ' lower edge to the shank end. The hole itself stays unhatched.
                            Punkte(21, 0) = Punkte(16, 0)
                            Punkte(21, 1) = Punkte(13, 1) + Lq + Dq / 2
                            Punkte(21, 2) = Punkte(16, 2)
                            Punkte(22, 0) = Punkte(11, 0)
                            Punkte(22, 1) = Punkte(21, 1)
                            Punkte(22, 2) = Punkte(11, 2)
                            Punkte(23, 0) = Punkte(22, 0)
                            Punkte(23, 1) = Punkte(22, 1) - Dq
                            Punkte(23, 2) = Punkte(22, 2)
                            Punkte(24, 0) = Punkte(21, 0)
                            Punkte(24, 1) = Punkte(23, 1)
                            Punkte(24, 2) = Punkte(21, 2)
                            Punkte(2, 0) = Punkte(21, 0) - Dq / 2 - Eo
                            Punkte(2, 1) = Punkte(21, 1) - Dq / 2
                            Punkte(2, 2) = Punkte(21, 2)
                            Punkte(3, 0) = Punkte(22, 0) + Dq / 2 + Eo
                            Punkte(3, 1) = Punkte(2, 1)
                            Punkte(3, 2) = Punkte(2, 2)

                            ' Rows 26 to 38 are 7, 8, 9, 10, 11, 22, 21, 16, 17, 18, 19, 20 and 7
                            ' again. Column 3 is copied at 11 and 17 so the fillets stay curved in
                            ' the hatch boundary.
                            Punkte(26, 0) = Punkte(7, 0)
                            Punkte(26, 1) = Punkte(7, 1)
                            Punkte(26, 2) = Punkte(7, 2)
                            Punkte(27, 0) = Punkte(8, 0)
                            Punkte(27, 1) = Punkte(8, 1)
                            Punkte(27, 2) = Punkte(8, 2)
                            Punkte(28, 0) = Punkte(9, 0)
                            Punkte(28, 1) = Punkte(9, 1)
                            Punkte(28, 2) = Punkte(9, 2)
                            Punkte(29, 0) = Punkte(10, 0)
                            Punkte(29, 1) = Punkte(10, 1)
                            Punkte(29, 2) = Punkte(10, 2)
                            Punkte(30, 0) = Punkte(11, 0)
                            Punkte(30, 1) = Punkte(11, 1)
                            Punkte(30, 2) = Punkte(1, 2)
                            Punkte(30, 3) = Punkte(11, 3)
                            Punkte(31, 0) = Punkte(22, 0)
                            Punkte(31, 1) = Punkte(22, 1)
                            Punkte(31, 2) = Punkte(22, 2)
                            Punkte(32, 0) = Punkte(21, 0)
                            Punkte(32, 1) = Punkte(21, 1)
                            Punkte(32, 2) = Punkte(21, 2)
                            Punkte(33, 0) = Punkte(16, 0)
                            Punkte(33, 1) = Punkte(16, 1)
                            Punkte(33, 2) = Punkte(16, 2)
                            Punkte(34, 0) = Punkte(17, 0)
                            Punkte(34, 1) = Punkte(17, 1)
                            Punkte(34, 3) = Punkte(17, 3)
                            Punkte(34, 2) = Punkte(17, 2)
                            Punkte(35, 0) = Punkte(18, 0)
                            Punkte(35, 1) = Punkte(18, 1)
                            Punkte(35, 2) = Punkte(18, 2)
                            Punkte(36, 0) = Punkte(19, 0)
                            Punkte(36, 1) = Punkte(19, 1)
                            Punkte(36, 2) = Punkte(19, 2)
                            Punkte(37, 0) = Punkte(20, 0)
                            Punkte(37, 1) = Punkte(20, 1)
                            Punkte(37, 2) = Punkte(20, 2)
                            Punkte(38, 0) = Punkte(26, 0)
                            Punkte(38, 1) = Punkte(26, 1)
                            Punkte(38, 2) = Punkte(26, 2)
                            ' Rows 39 to 45 are 23, 12, 13, 14, 15, 24 and 23 again, which is the
                            ' shank below the hole.
                            Punkte(39, 0) = Punkte(23, 0)
                            Punkte(39, 1) = Punkte(23, 1)
                            Punkte(39, 2) = Punkte(23, 2)
                            Punkte(40, 0) = Punkte(12, 0)
                            Punkte(40, 1) = Punkte(12, 1)
                            Punkte(40, 2) = Punkte(12, 2)
                            Punkte(41, 0) = Punkte(13, 0)
                            Punkte(41, 1) = Punkte(13, 1)
                            Punkte(41, 2) = Punkte(13, 2)
                            Punkte(42, 0) = Punkte(14, 0)
                            Punkte(42, 1) = Punkte(14, 1)
                            Punkte(42, 2) = Punkte(14, 2)
                            Punkte(43, 0) = Punkte(15, 0)
                            Punkte(43, 1) = Punkte(15, 1)
                            Punkte(43, 2) = Punkte(15, 2)
                            Punkte(44, 0) = Punkte(24, 0)
                            Punkte(44, 1) = Punkte(24, 1)
                            Punkte(44, 2) = Punkte(24, 2)
                            Punkte(45, 0) = Punkte(39, 0)
                            Punkte(45, 1) = Punkte(39, 1)
                            Punkte(45, 2) = Punkte(39, 2)
                            Punkte(2, 0) = Punkte(21, 0) - Dq / 2 - Eo
                            Punkte(2, 1) = Punkte(21, 1) - Dq / 2
                            Punkte(2, 2) = Punkte(21, 2)
                            Punkte(3, 0) = Punkte(22, 0) + Dq / 2 + Eo
                            Punkte(3, 1) = Punkte(2, 1)
                            Punkte(3, 2) = Punkte(2, 2)

                            ' Zeichnen
                            If vZ.Checked = False Then
                                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            ' The section draws only the outline, the hole edges and the hatches;
                            ' the cross lines of B_1 and B_5 are not repeated here.
                            CAD.AddLwPolyline(Punkte, 6, 20, True)
                            CAD.AddLine(Punkte, 21, 22, 0, 0)
                            CAD.AddLine(Punkte, 23, 24, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            CAD.AddHatch(Punkte, 26, 38, -1, -1, CSng(w / 4), 45.0F, False, 0)
                            CAD.AddHatch(Punkte, 39, 45, -1, -1, CSng(w / 4), 45.0F, False, 0)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                        CAD.AddLine(Punkte, 2, 3, 0, 0)
                    End If

                ' End views of the headed pin draw four concentric circles: w/2 and w/2 - Ls for
                ' the shank end, DiK/2 and DiK/2 - Eg for the head. The B variants add the cross
                ' hole as chords at x = ±Dq/2 with half-length E3 = Sqrt((w/2)² - (Dq/2)²). For
                ' example, w = 6 and Dq = 2 give E3 = Sqrt(8) ≈ 2.83.
                Case "ISO2341A_2", "ISO2341B_2", "ISO2341A_3", "ISO2341B_3"
                    If TestNomDetai = "ISO2341B_2" Or TestNomDetai = "ISO2341B_3" Then E3 = Sqrt((w / 2) ^ 2 - (Dq / 2) ^ 2)
                    Ls = Tan(DeilAlpha) * ED
                    Wink = 0
                    Dim Punkte(12, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    ' Here the centre-line arms reach Eo beyond the head circle, DiK/2, rather
                    ' than beyond the shank.
                    Punkte(1, 1) = Punkte(0, 1) + DiK / 2 + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - DiK / 2 - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - DiK / 2 - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + DiK / 2 + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(5, 0) = Punkte(0, 0)
                    Punkte(5, 1) = Punkte(0, 1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(5, 3) = w / 2
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(6, 3) = w / 2 - Ls
                    Punkte(7, 0) = Punkte(0, 0)
                    Punkte(7, 1) = Punkte(0, 1)
                    Punkte(7, 2) = Einfügepunkt(2)
                    Punkte(7, 3) = DiK / 2
                    Punkte(8, 0) = Punkte(0, 0)
                    Punkte(8, 1) = Punkte(0, 1)
                    Punkte(8, 2) = Einfügepunkt(2)
                    Punkte(8, 3) = DiK / 2 - Eg
                    If TestNomDetai = "ISO2341B_2" Or TestNomDetai = "ISO2341B_3" Then
                        Punkte(9, 0) = Punkte(0, 0) - Dq / 2
                        Punkte(9, 1) = Punkte(0, 1) + E3
                        Punkte(9, 2) = Punkte(0, 2)
                        Punkte(10, 0) = Punkte(9, 0)
                        Punkte(10, 1) = Punkte(0, 1) - E3
                        Punkte(10, 2) = Punkte(0, 2)
                        Punkte(11, 0) = Punkte(0, 0) + Dq / 2
                        Punkte(11, 1) = Punkte(9, 1)
                        Punkte(11, 2) = Punkte(0, 2)
                        Punkte(12, 0) = Punkte(11, 0)
                        Punkte(12, 1) = Punkte(10, 1)
                        Punkte(12, 2) = Punkte(0, 2)
                    End If

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    ' _2 keeps the head circles on the outline layer and moves the shank circles
                    ' to layer 3. _3 keeps three circles on the outline layer and puts only the
                    ' inner head circle on layer 3.
                    Select Case TestNomDetai
                        Case "ISO2341A_2", "ISO2341B_2"
                            CAD.AddCircle(Punkte, 7)
                            CAD.AddCircle(Punkte, 8)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 5)
                            CAD.AddCircle(Punkte, 6)
                        Case "ISO2341A_3", "ISO2341B_3"
                            CAD.AddCircle(Punkte, 5)
                            CAD.AddCircle(Punkte, 6)
                            CAD.AddCircle(Punkte, 7)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 8)
                    End Select

                    ' The chord lines are drawn on layer 3, because both inner Cases end with that
                    ' layer selected.
                    If TestNomDetai = "ISO2341B_2" Or TestNomDetai = "ISO2341B_3" Then
                        CAD.AddLine(Punkte, 9, 10, 0, 0)
                        CAD.AddLine(Punkte, 11, 12, 0, 0)
                    End If

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' In the solid view of the headed pin, the half-profile in rows 6 to 15 runs from
                ' the head's top centre out round the head, through the fillet and down the shank
                ' to 14 on the axis at the bottom. Row 15 repeats 6 to close it.
                Case "ISO2341A_4", "ISO2341B_4"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * ED
                    Dim Punkte(16, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1) + Eh
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0) + DiK / 2 - Eg
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + DiK / 2
                    Punkte(8, 1) = Punkte(7, 1) - Eg
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1) - Eh
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(6, 0) + w / 2 + Er
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(6, 0) + w / 2
                    Punkte(11, 1) = Punkte(10, 1) - Er
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(11, 3) = CAD.RadiusInAusbuchtung(Punkte, 10, 11, Er)
                    Punkte(12, 0) = Punkte(11, 0)
                    Punkte(12, 1) = Punkte(10, 1) - zLd + ED
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(13, 1) = Punkte(10, 1) - zLd
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(6, 0)
                    Punkte(14, 1) = Punkte(13, 1)
                    Punkte(14, 2) = Punkte(6, 2)
                    Punkte(15, 0) = Punkte(6, 0)
                    Punkte(15, 1) = Punkte(6, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    If TestNomDetai = "ISO2341B_4" Then
                        ' For B_4, row 5 is the cross-hole centre: on the axis in x, Lq above the
                        ' shank end, and at z = -w/2, because Punkte(5, 2) is still 0 when it is
                        ' read. Unlike ISO2340B_4, this hole is cut before the rotation, in the
                        ' unrotated frame.
                        Punkte(5, 0) = Punkte(6, 0)
                        Punkte(5, 1) = Punkte(14, 1) + Lq
                        Punkte(5, 2) = Punkte(5, 2) - w / 2
                        Punkte(5, 3) = Dq / 2
                    End If

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Objekt = CAD.AddRegion(Punkte, 6, 15)
                    Körper = CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)
                    If TestNomDetai = "ISO2341B_4" Then
                        ' A circle of radius Dq/2 at row 5 is extruded by +w, starting w/2 in
                        ' front of the axis, and subtracted from Körper before the whole range is
                        ' rotated.
                        Abzug = CAD.AddExtruded(CAD.AddRegion(Punkte, 5, 5), w, 0)
                        Körper = CAD.Subtraction3D(Körper, Abzug)
                    End If

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                ' Side view with a rounded top and a bevelled, rounded bottom. Some rows are
                ' filled out of numerical order where one depends on another: 11 is set before 10
                ' because 10 is derived from it.
                Case "ISO8734_1"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * Em
                    Dim Punkte(22, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0)
                    Punkte(7, 1) = Punkte(6, 1) - zLd
                    Punkte(7, 2) = Punkte(6, 2)
                    ' Point 8 is where the lower bevel starts on the right, Eg + Em above the
                    ' bottom. Point 9 is where it ends, Em lower and Ls inwards. With w = 8, zLd =
                    ' 20, Eg = 0.5 and Em = 1, point 8 is (4, -18.5) and point 9 is about (3.732,
                    ' -19.5).
                    Punkte(8, 0) = Punkte(6, 0) + w / 2
                    Punkte(8, 1) = Punkte(6, 1) - zLd + Eg + Em
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0) - Ls
                    Punkte(9, 1) = Punkte(8, 1) - Em
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(8, 0) - w
                    Punkte(11, 1) = Punkte(8, 1)
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(11, 0) + Ls
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    ' The bottom arc from 9 to 10 passes through point 7 on the axis at y = -zLd.
                    ' Its bulge is stored negated at 10, so the arc spans the height Eg.
                    Punkte(10, 3) = -CAD.PunktInAusbuchtung(Punkte, 9, 10, 7)
                    Punkte(12, 0) = Punkte(11, 0)
                    Punkte(12, 1) = Punkte(6, 1) - ED
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(8, 0)
                    Punkte(13, 1) = Punkte(12, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    ' The top arc from 12 to 13 passes through point 6 at the origin. The crown
                    ' meets the cylinder ED below the top.
                    Punkte(13, 3) = -CAD.PunktInAusbuchtung(Punkte, 12, 13, 6)

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    ' The closed outline uses rows 8 to 13 only. Rows 6 and 7 serve only as
                    ' pass-through points for the two arcs.
                    CAD.AddLwPolyline(Punkte, 8, 13, True)
                    CAD.AddLine(Punkte, 12, 13, 0, 0)
                    CAD.AddLine(Punkte, 11, 8, 0, 0)
                    CAD.AddLine(Punkte, 10, 9, 0, 0)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                Case "ISO8734_2", "ISO8734_3"
                    Wink = 0
                    Ls = Tan(DeilAlpha) * Em
                    Dim Punkte(6, 3) As Double
                    Dim Längenmaß As Double = w / 2
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) + Längenmaß + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - Längenmaß - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - Längenmaß - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + Längenmaß + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(5, 0) = Punkte(0, 0)
                    Punkte(5, 1) = Punkte(0, 1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(5, 3) = Längenmaß
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(6, 3) = Längenmaß - Ls

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    CAD.AddCircle(Punkte, 5)
                    ' _2 puts the bevel circle on layer 3, while _3 keeps it on the outline layer.
                    Select Case TestNomDetai
                        Case "ISO8734_2"
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 6)
                        Case "ISO8734_3"
                            CAD.AddCircle(Punkte, 6)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' The half-profile runs from 6 (top on the axis) to 7 on the cylinder ED lower,
                ' then to 8 and 9 at the lower bevel and 10 on the axis at the bottom, closed by
                ' 11 = 6. Both end arcs get radius Er via RadiusInAusbuchtung, stored negated at 7
                ' and 10.
                Case "ISO8734_4"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * Em
                    Dim Punkte(11, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0) + w / 2
                    Punkte(7, 1) = Punkte(6, 1) - ED
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(7, 3) = -CAD.RadiusInAusbuchtung(Punkte, 6, 7, Er)
                    Punkte(8, 0) = Punkte(7, 0)
                    Punkte(8, 1) = Punkte(6, 1) - zLd + Eg + Em
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0) - Ls
                    Punkte(9, 1) = Punkte(8, 1) - Em
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(6, 0)
                    Punkte(10, 1) = Punkte(6, 1) - zLd
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(10, 3) = -CAD.RadiusInAusbuchtung(Punkte, 9, 10, Er)
                    Punkte(11, 0) = Punkte(6, 0)
                    Punkte(11, 1) = Punkte(6, 1)
                    Punkte(11, 2) = Punkte(6, 2)

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Objekt = CAD.AddRegion(Punkte, 6, 11)
                    CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                ' Side view of the pin with a threaded bore at the top. The top bevel is Eü/3 long
                ' and set in by Ls. The lower one runs from Eü to EDüb above the bottom and is set
                ' in by LD2 = Tan(15°)·Eü. For example, Eü = 3 gives Ls ≈ 0.268 and LD2 ≈ 0.804.
                Case "ISO8735_1", "ISO8735_5"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * (Eü / 3)
                    LD2 = Tan(DeilAlpha) * Eü
                    Dim Punkte(30, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(30, 0) = Punkte(6, 0)
                    Punkte(30, 1) = Punkte(6, 1) - zLd
                    Punkte(30, 2) = Punkte(6, 2)
                    Punkte(7, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + w / 2
                    Punkte(8, 1) = Punkte(6, 1) - Eü / 3
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(30, 1) + Eü
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(9, 0) - LD2
                    Punkte(10, 1) = Punkte(30, 1) + EDüb
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(12, 0) = Punkte(6, 0) - w / 2
                    Punkte(12, 1) = Punkte(9, 1)
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(12, 0) + LD2
                    Punkte(11, 1) = Punkte(10, 1)
                    Punkte(11, 2) = Punkte(6, 2)
                    ' The bottom arc from 10 to 11 passes through row 30, and its bulge is stored
                    ' negated at 11.
                    Punkte(11, 3) = -CAD.PunktInAusbuchtung(Punkte, 10, 11, 30)
                    Punkte(13, 0) = Punkte(12, 0)
                    Punkte(13, 1) = Punkte(8, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(12, 0) + Ls
                    Punkte(14, 1) = Punkte(7, 1)
                    Punkte(14, 2) = Punkte(6, 2)
                    ' Rows 15 to 23 outline the bore from the top. 15, 16 and 22, 23 form a recess
                    ' DiK wide and En deep. 17 and 21 are a 45° step down to width Eb, 18 and 20
                    ' the walls to depth Es, and 19 a point Tan(30°)·Eb/2 below that. With DiK =
                    ' 8, Eb = 5 and En = 1, point 17 is at y = -2.5.
                    Punkte(15, 0) = Punkte(6, 0) - DiK / 2
                    Punkte(15, 1) = Punkte(6, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(16, 0) = Punkte(15, 0)
                    Punkte(16, 1) = Punkte(15, 1) - En
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(6, 0) - Eb / 2
                    Punkte(17, 1) = Punkte(16, 1) - (DiK - Eb) / 2
                    Punkte(17, 2) = Punkte(6, 2)
                    Punkte(18, 0) = Punkte(17, 0)
                    Punkte(18, 1) = Punkte(6, 1) - Es
                    Punkte(18, 2) = Punkte(6, 2)
                    Punkte(19, 0) = Punkte(6, 0)
                    ' Tan(30°)·Eb/2 makes the tip sit 30° below the horizontal on each side. With
                    ' Eb = 5 it lies about 1.443 below the depth Es.
                    Punkte(19, 1) = Punkte(18, 1) - Tan(Fu.GradInBogenmass(30)) * Eb / 2
                    Punkte(19, 2) = Punkte(6, 2)
                    Punkte(21, 0) = Punkte(6, 0) + Eb / 2
                    Punkte(21, 1) = Punkte(17, 1)
                    Punkte(21, 2) = Punkte(6, 2)
                    Punkte(20, 0) = Punkte(21, 0)
                    Punkte(20, 1) = Punkte(18, 1)
                    Punkte(20, 2) = Punkte(6, 2)
                    Punkte(23, 0) = Punkte(6, 0) + DiK / 2
                    Punkte(23, 1) = Punkte(6, 1)
                    Punkte(23, 2) = Punkte(6, 2)
                    Punkte(22, 0) = Punkte(23, 0)
                    Punkte(22, 1) = Punkte(16, 1)
                    Punkte(22, 2) = Punkte(6, 2)
                    ' Row 24 repeats point 7, so rows 7 to 24 form one closed hatch boundary: the
                    ' outside 7..14, then across to 15, through the bore to 23, and back to 7.
                    ' This leaves the bore unhatched.
                    Punkte(24, 0) = Punkte(7, 0)
                    Punkte(24, 1) = Punkte(7, 1)
                    Punkte(24, 2) = Punkte(7, 2)
                    ' Rows 25 to 28 are the thread lines at x = ±Dgew/2. They run from where they
                    ' meet the 45° step down to depth Eß. With Dgew = 6 and the numbers above,
                    ' point 25 is at y = -2.5 + 0.5 = -2, which lies on that step.
                    Punkte(25, 0) = Punkte(6, 0) - Dgew / 2
                    Punkte(25, 1) = Punkte(17, 1) + (Dgew - Eb) / 2
                    Punkte(25, 2) = Punkte(6, 2)
                    Punkte(26, 0) = Punkte(25, 0)
                    Punkte(26, 1) = Punkte(6, 1) - Eß
                    Punkte(26, 2) = Punkte(6, 2)
                    Punkte(28, 0) = Punkte(6, 0) + Dgew / 2
                    Punkte(28, 1) = Punkte(25, 1)
                    Punkte(28, 2) = Punkte(6, 2)
                    Punkte(27, 0) = Punkte(28, 0)
                    Punkte(27, 1) = Punkte(26, 1)
                    Punkte(27, 2) = Punkte(6, 2)

                    ' Zeichnen
                    CAD.AddLine(Punkte, 6, 30, 0, 0)
                    ' The sectional variant _5 always uses layer 1 and ignores vZ.
                    If "ISO8735_5" = TestNomDetai Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                    End If
                    CAD.AddLwPolyline(Punkte, 7, 14, True)
                    Select Case TestNomDetai
                        Case "ISO8735_1"
                            CAD.AddLine(Punkte, 8, 13, 0, 0)
                            CAD.AddLine(Punkte, 12, 9, 0, 0)
                            CAD.AddLine(Punkte, 11, 10, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLwPolyline(Punkte, 15, 23, False)
                            CAD.AddLine(Punkte, 16, 22, 0, 0)
                            CAD.AddLine(Punkte, 17, 21, 0, 0)
                            CAD.AddLine(Punkte, 18, 20, 0, 0)
                            CAD.AddLwPolyline(Punkte, 25, 28, False)
                        Case "ISO8735_5"
                            ' _5 draws the bore on layer 1, the thread lines on layer 2, and the
                            ' hatch between outline and bore on layer 8.
                            CAD.AddLwPolyline(Punkte, 15, 23, False)
                            CAD.AddLine(Punkte, 16, 22, 0, 0)
                            CAD.AddLine(Punkte, 17, 21, 0, 0)
                            CAD.AddLine(Punkte, 18, 20, 0, 0)
                            Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            CAD.AddLwPolyline(Punkte, 25, 28, False)
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            CAD.AddHatch(Punkte, 7, 24, -1, -1, CSng(w / 4), 45.0F, False, 0)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                ' End views of ISO8735 are circles about the origin: 6 at w/2, 7 at w/2 - Ls, 12
                ' at w/2 - LD2, 8 for the bore at Eb/2, and 9 for the thread at Dgew/2. Row 5 is
                ' not used in these views.
                Case "ISO8735_2", "ISO8735_3"
                    Wink = 0
                    Ls = Tan(DeilAlpha) * (Eü / 3)
                    LD2 = Tan(DeilAlpha) * Eü
                    Dim Punkte(12, 3) As Double
                    Dim Längenmaß As Double = w / 2
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) + Längenmaß + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - Längenmaß - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - Längenmaß - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + Längenmaß + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(6, 3) = Längenmaß
                    Punkte(7, 0) = Punkte(0, 0)
                    Punkte(7, 1) = Punkte(0, 1)
                    Punkte(7, 2) = Punkte(0, 2)
                    Punkte(7, 3) = Längenmaß - Ls
                    Punkte(8, 0) = Punkte(0, 0)
                    Punkte(8, 1) = Punkte(0, 1)
                    Punkte(8, 2) = Punkte(0, 2)
                    Punkte(8, 3) = Eb / 2
                    Punkte(9, 0) = Punkte(0, 0)
                    Punkte(9, 1) = Punkte(0, 1)
                    Punkte(9, 2) = Punkte(0, 2)
                    Punkte(9, 3) = Dgew / 2
                    ' CAD.Polar returns a point at the given angle and distance from row 9. The
                    ' two results, at 257.5° and 192.5° and Dgew/2 from the centre, are the ends
                    ' of the arc drawn in _2, 65° apart. Their z is set to 0 directly.
                    Objekt = CAD.Polar(Punkte, 9, Fu.GradInBogenmass(257.5), Dgew / 2)
                    Punkte(10, 0) = Objekt(0)
                    Punkte(10, 1) = Objekt(1)
                    Punkte(10, 2) = 0
                    Objekt = CAD.Polar(Punkte, 9, Fu.GradInBogenmass(192.5), Dgew / 2)
                    Punkte(11, 0) = Objekt(0)
                    Punkte(11, 1) = Objekt(1)
                    Punkte(11, 2) = 0
                    Punkte(11, 3) = 3.43084
                    Punkte(12, 0) = Punkte(0, 0)
                    Punkte(12, 1) = Punkte(0, 1)
                    Punkte(12, 2) = Punkte(0, 2)
                    Punkte(12, 3) = Längenmaß - LD2

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    ' _2 keeps circles 6, 7 and 8 on the outline layer, draws the arc 10–11 on
                    ' layer 2 and circle 12 on layer 3. _3 keeps 6 and 12 on the outline layer and
                    ' puts 7, 8 and 9 on layer 3.
                    CAD.AddCircle(Punkte, 6)
                    Select Case TestNomDetai
                        Case "ISO8735_2"
                            CAD.AddCircle(Punkte, 7)
                            CAD.AddCircle(Punkte, 8)
                            Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            CAD.AddArc(Punkte, 10, 11)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 12)
                        Case "ISO8735_3"
                            CAD.AddCircle(Punkte, 12)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 7)
                            CAD.AddCircle(Punkte, 8)
                            CAD.AddCircle(Punkte, 9)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' In the solid view, the half-profile 7..17 starts on the top face at the bevel
                ' and runs down the outside to the axis at the bottom (11). It goes back up the
                ' axis to the bore's tip (12), then out through the bore to the top face (16), and
                ' 17 = 7 closes it. Revolving this about the Y axis gives a solid that already
                ' contains the bore.
                Case "ISO8735_4"
                    Wink = 270
                    Ls = Tan(DeilAlpha) * (Eü / 3)
                    LD2 = Tan(DeilAlpha) * Eü
                    Dim Punkte(17, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + w / 2
                    Punkte(8, 1) = Punkte(6, 1) - Eü / 3
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1) - zLd + EDüb + Eü
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(9, 0) - LD2
                    Punkte(10, 1) = Punkte(6, 1) - zLd + EDüb
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(6, 0)
                    Punkte(11, 1) = Punkte(6, 1) - zLd
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(11, 3) = -CAD.RadiusInAusbuchtung(Punkte, 10, 11, Er)
                    ' Rows 16 down to 12 are filled in reverse, each from the row above, because
                    ' the profile crosses the bore upwards from the tip to the top face.
                    Punkte(16, 0) = Punkte(6, 0) + DiK / 2
                    Punkte(16, 1) = Punkte(6, 1)
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(15, 0) = Punkte(16, 0)
                    Punkte(15, 1) = Punkte(16, 1) - En
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(6, 0) + Eb / 2
                    Punkte(14, 1) = Punkte(15, 1) - (DiK - Eb) / 2
                    Punkte(14, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(14, 0)
                    Punkte(13, 1) = Punkte(6, 1) - Es
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(12, 0) = Punkte(6, 0)
                    Punkte(12, 1) = Punkte(13, 1) - Tan(Fu.GradInBogenmass(30)) * Eb / 2
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(7, 0)
                    Punkte(17, 1) = Punkte(7, 1)
                    Punkte(17, 2) = Punkte(7, 2)

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Objekt = CAD.AddRegion(Punkte, 7, 17)
                    Körper = CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)
                    ' GewindeZeichnen's result is revolved about the same axis as the body and
                    ' subtracted from Körper. The value returned by the subtraction is not kept.
                    Abzug = GewindeZeichnen(Einfügepunkt, Dgew, Eb, EFF, Eß)
                    Abzug = CAD.AddRevolvedSolid(Abzug, Punkte, 3, 2)
                    CAD.Subtraction3D(Körper, Abzug)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

                ' Grooved pin. Each end has a bevel of axial length EL, and Tn beyond it a groove
                ' Bn wide cut down to diameter Dn. Ls was set by the ME_F choice above. With w =
                ' 10, Dn = 8, EL = 0.5, Tn = 2 and Bn = 1, the upper groove runs from y = -2.5 to
                ' y = -3.5 at x = 4.
                Case "ISO2340ME_1", "ISO2340ME_2"
                    Wink = 270
                    Dim Punkte(31, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + w / 2
                    Punkte(8, 1) = Punkte(7, 1) - EL
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(8, 1) - Tn
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(6, 0) + Dn / 2
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(10, 0)
                    Punkte(11, 1) = Punkte(10, 1) - Bn
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(12, 0) = Punkte(9, 0)
                    Punkte(12, 1) = Punkte(11, 1)
                    Punkte(12, 2) = Punkte(6, 2)
                    ' The lower half is built from the bottom face up: 18 on the bottom, 17 EL
                    ' above it, 16 Tn higher, 15 and 14 the groove floor Bn long, and 13 back on
                    ' the cylinder.
                    Punkte(18, 0) = Punkte(7, 0)
                    Punkte(18, 1) = Punkte(6, 1) - zLd
                    Punkte(18, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(8, 0)
                    Punkte(17, 1) = Punkte(18, 1) + EL
                    Punkte(17, 2) = Punkte(6, 2)
                    Punkte(16, 0) = Punkte(17, 0)
                    Punkte(16, 1) = Punkte(17, 1) + Tn
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(15, 0) = Punkte(10, 0)
                    Punkte(15, 1) = Punkte(16, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(15, 0)
                    Punkte(14, 1) = Punkte(15, 1) + Bn
                    Punkte(14, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(16, 0)
                    Punkte(13, 1) = Punkte(14, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    ' Rows 19 to 30 mirror the right side on the left, walking back up from the
                    ' bottom bevel to the top. Row 31 repeats 7 so the hatch boundary closes.
                    Punkte(19, 0) = Punkte(6, 0) - w / 2 + Ls
                    Punkte(19, 1) = Punkte(18, 1)
                    Punkte(19, 2) = Punkte(6, 2)
                    Punkte(20, 0) = Punkte(6, 0) - w / 2
                    Punkte(20, 1) = Punkte(17, 1)
                    Punkte(20, 2) = Punkte(6, 2)
                    Punkte(21, 0) = Punkte(20, 0)
                    Punkte(21, 1) = Punkte(16, 1)
                    Punkte(21, 2) = Punkte(6, 2)
                    Punkte(22, 0) = Punkte(6, 0) - Dn / 2
                    Punkte(22, 1) = Punkte(15, 1)
                    Punkte(22, 2) = Punkte(6, 2)
                    Punkte(23, 0) = Punkte(22, 0)
                    Punkte(23, 1) = Punkte(14, 1)
                    Punkte(23, 2) = Punkte(6, 2)
                    Punkte(24, 0) = Punkte(21, 0)
                    Punkte(24, 1) = Punkte(13, 1)
                    Punkte(24, 2) = Punkte(6, 2)
                    Punkte(25, 0) = Punkte(24, 0)
                    Punkte(25, 1) = Punkte(12, 1)
                    Punkte(25, 2) = Punkte(6, 2)
                    Punkte(26, 0) = Punkte(23, 0)
                    Punkte(26, 1) = Punkte(11, 1)
                    Punkte(26, 2) = Punkte(6, 2)
                    Punkte(27, 0) = Punkte(26, 0)
                    Punkte(27, 1) = Punkte(10, 1)
                    Punkte(27, 2) = Punkte(6, 2)
                    Punkte(28, 0) = Punkte(25, 0)
                    Punkte(28, 1) = Punkte(9, 1)
                    Punkte(28, 2) = Punkte(6, 2)
                    Punkte(29, 0) = Punkte(28, 0)
                    Punkte(29, 1) = Punkte(8, 1)
                    Punkte(29, 2) = Punkte(6, 2)
                    Punkte(30, 0) = Punkte(19, 0)
                    Punkte(30, 1) = Punkte(7, 1)
                    Punkte(30, 2) = Punkte(6, 2)
                    Punkte(31, 0) = Punkte(7, 0)
                    Punkte(31, 1) = Punkte(7, 1)
                    Punkte(31, 2) = Punkte(7, 2)

                    ' Zeichnen
                    If "ISO2340ME_2" = TestNomDetai Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                    End If
                    ' The outline covers rows 6 to 30. Row 6 lies on the top edge between 30 and
                    ' 7.
                    CAD.AddLwPolyline(Punkte, 6, 30, True)

                    Select Case TestNomDetai
                        Case "ISO2340ME_1"
                            ' _1 adds lines across the pin at both bevel ends and at the top and
                            ' bottom of each groove, on both the cylinder and the groove floor.
                            CAD.AddLine(Punkte, 8, 29, 0, 0)
                            CAD.AddLine(Punkte, 10, 27, 0, 0)
                            CAD.AddLine(Punkte, 11, 26, 0, 0)
                            CAD.AddLine(Punkte, 14, 23, 0, 0)
                            CAD.AddLine(Punkte, 15, 22, 0, 0)
                            CAD.AddLine(Punkte, 17, 20, 0, 0)
                        Case "ISO2340ME_2"
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            ' _2 hatches the whole outline 7..31 at 45° on layer 8, and its
                            ' outline was forced onto layer 1 above.
                            CAD.AddHatch(Punkte, 7, 31, -1, -1, CSng(w / 4), 45.0F, False, 0)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                ' End view: the outer circle w/2 and the bevel circle w/2 - Ls on the outline
                ' layer, and the groove floor Dn/2 on layer 3.
                Case "ISO2340ME_3"
                    Dim Längenmaß As Double = w / 2
                    Wink = 0
                    Dim Punkte(10, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) + Längenmaß + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - Längenmaß - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - Längenmaß - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + Längenmaß + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(5, 0) = Punkte(0, 0)
                    Punkte(5, 1) = Punkte(0, 1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(5, 3) = Längenmaß
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(6, 3) = Dn / 2
                    Punkte(7, 0) = Punkte(0, 0)
                    Punkte(7, 1) = Punkte(0, 1)
                    Punkte(7, 2) = Einfügepunkt(2)
                    Punkte(7, 3) = Längenmaß - Ls

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    CAD.AddCircle(Punkte, 5)
                    CAD.AddCircle(Punkte, 7)
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    CAD.AddCircle(Punkte, 6)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' In the solid view, the half-profile 6..20 is the right half of the side view,
                ' closed back up the axis through 19 and 20. After the quarter turn about X,
                ' everything is moved along Z by Bn + Tn + EL.
                Case "ISO2340ME_4"
                    Wink = 270
                    Dim Punkte(31, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0) + w / 2 - Ls
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + w / 2
                    Punkte(8, 1) = Punkte(7, 1) - EL
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(8, 1) - Tn
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(6, 0) + Dn / 2
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(10, 0)
                    Punkte(11, 1) = Punkte(10, 1) - Bn
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(12, 0) = Punkte(9, 0)
                    Punkte(12, 1) = Punkte(11, 1)
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(18, 0) = Punkte(7, 0)
                    Punkte(18, 1) = Punkte(6, 1) - zLd
                    Punkte(18, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(8, 0)
                    Punkte(17, 1) = Punkte(18, 1) + EL
                    Punkte(17, 2) = Punkte(6, 2)
                    Punkte(16, 0) = Punkte(17, 0)
                    Punkte(16, 1) = Punkte(17, 1) + Tn
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(15, 0) = Punkte(10, 0)
                    Punkte(15, 1) = Punkte(16, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(15, 0)
                    Punkte(14, 1) = Punkte(15, 1) + Bn
                    Punkte(14, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(16, 0)
                    Punkte(13, 1) = Punkte(14, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(19, 0) = Punkte(6, 0)
                    Punkte(19, 1) = Punkte(18, 1)
                    Punkte(19, 2) = Punkte(6, 2)
                    Punkte(20, 0) = Punkte(6, 0)
                    Punkte(20, 1) = Punkte(6, 1)
                    Punkte(20, 2) = Punkte(6, 2)

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Objekt = CAD.AddRegion(Punkte, 6, 20)
                    CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)
                    ' With Bn = 1, Tn = 2 and EL = 0.5, the shift is 3.5. As in ISO2340B_4, CShort
                    ' limits both indices to 32767.
                    CAD.MoveDistance(CShort(AnfangIndex), CShort(EndeIndex), Einfügepunkt, 0, 0, Bn + Tn + EL)

                ' Headed pin with a groove near the free end. The head and fillet are built as in
                ' ISO2341. The groove (12 to 15) sits Tn above the end bevel, with its floor at
                ' radius Dn/2.
                Case "ISO2341ME_1", "ISO2341ME_2"
                    Wink = 270
                    Dim Punkte(29, 3) As Double
                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1) + Eh
                    Punkte(6, 2) = Einfügepunkt(2)

                    Punkte(0, 0) = Punkte(6, 0)
                    Punkte(0, 1) = Punkte(6, 1) + Eo
                    Punkte(0, 2) = Punkte(6, 2)
                    Punkte(1, 0) = Punkte(6, 0)
                    Punkte(1, 1) = Punkte(6, 1) - Eh - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(6, 2)

                    Punkte(7, 0) = Punkte(6, 0) + DiK / 2 - Eg
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + DiK / 2
                    Punkte(8, 1) = Punkte(7, 1) - Eg
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1) - Eh
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(6, 0) + w / 2 + Er
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(6, 0) + w / 2
                    Punkte(11, 1) = Punkte(10, 1) - Er
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(11, 3) = CAD.RadiusInAusbuchtung(Punkte, 10, 11, Er)
                    Punkte(12, 0) = Punkte(11, 0)
                    ' Point 9 lies at y = 0, so point 12 is at -zLd + ED + Tn + Bn. With zLd = 20,
                    ' ED = 0.5, Tn = 2 and Bn = 1, point 12 is at -16.5, 14 at -17.5, 16 at -19.5
                    ' and 17 at -20.
                    Punkte(12, 1) = Punkte(9, 1) - zLd + ED + Tn + Bn
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(6, 0) + Dn / 2
                    Punkte(13, 1) = Punkte(12, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(13, 0)
                    Punkte(14, 1) = Punkte(12, 1) - Bn
                    Punkte(14, 2) = Punkte(6, 2)
                    Punkte(15, 0) = Punkte(12, 0)
                    Punkte(15, 1) = Punkte(14, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(16, 0) = Punkte(15, 0)
                    Punkte(16, 1) = Punkte(15, 1) - Tn
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(16, 0) - Ls
                    Punkte(17, 1) = Punkte(9, 1) - zLd
                    Punkte(17, 2) = Punkte(6, 2)
                    Punkte(18, 0) = Punkte(6, 0) - w / 2 + Ls
                    Punkte(18, 1) = Punkte(17, 1)
                    Punkte(18, 2) = Punkte(6, 2)
                    Punkte(19, 0) = Punkte(6, 0) - w / 2
                    Punkte(19, 1) = Punkte(16, 1)
                    Punkte(19, 2) = Punkte(6, 2)
                    Punkte(20, 0) = Punkte(19, 0)
                    Punkte(20, 1) = Punkte(15, 1)
                    Punkte(20, 2) = Punkte(6, 2)
                    Punkte(21, 0) = Punkte(6, 0) - Dn / 2
                    Punkte(21, 1) = Punkte(14, 1)
                    Punkte(21, 2) = Punkte(6, 2)
                    Punkte(22, 0) = Punkte(21, 0)
                    Punkte(22, 1) = Punkte(13, 1)
                    Punkte(22, 2) = Punkte(6, 2)
                    Punkte(23, 0) = Punkte(20, 0)
                    Punkte(23, 1) = Punkte(12, 1)
                    Punkte(23, 2) = Punkte(6, 2)
                    Punkte(24, 0) = Punkte(23, 0)
                    Punkte(24, 1) = Punkte(11, 1)
                    Punkte(24, 2) = Punkte(6, 2)
                    ' Point 25 gets the left fillet bulge from 24 and 25, stored without negation
                    ' as at 11, so both fillets curve the same way.
                    Punkte(25, 0) = Punkte(6, 0) - w / 2 - Er
                    Punkte(25, 1) = Punkte(10, 1)
                    Punkte(25, 2) = Punkte(6, 2)
                    Punkte(25, 3) = CAD.RadiusInAusbuchtung(Punkte, 24, 25, Er)
                    Punkte(26, 0) = Punkte(6, 0) - DiK / 2
                    Punkte(26, 1) = Punkte(9, 1)
                    Punkte(26, 2) = Punkte(6, 2)
                    Punkte(27, 0) = Punkte(26, 0)
                    Punkte(27, 1) = Punkte(8, 1)
                    Punkte(27, 2) = Punkte(6, 2)
                    Punkte(28, 0) = Punkte(6, 0) - DiK / 2 + Eg
                    Punkte(28, 1) = Punkte(7, 1)
                    Punkte(28, 2) = Punkte(6, 2)
                    Punkte(29, 0) = Punkte(7, 0)
                    Punkte(29, 1) = Punkte(7, 1)
                    ' Row 29 repeats 7, so the hatch boundary 7..29 closes. The outline polyline
                    ' stops at 28.
                    Punkte(29, 2) = Punkte(7, 2)

                    ' Zeichnen
                    If "ISO2341ME_2" = TestNomDetai Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        If vZ.Checked = False Then
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                    End If
                    CAD.AddLwPolyline(Punkte, 6, 28, True)
                    Select Case TestNomDetai
                        Case "ISO2341ME_1"
                            ' _1 crosses the pin at the head bevel, the head's underside, both
                            ' groove edges and the start of the end bevel.
                            CAD.AddLine(Punkte, 27, 8, 0, 0)
                            CAD.AddLine(Punkte, 25, 10, 0, 0)
                            CAD.AddLine(Punkte, 22, 13, 0, 0)
                            CAD.AddLine(Punkte, 21, 14, 0, 0)
                            CAD.AddLine(Punkte, 19, 16, 0, 0)
                        Case "ISO2341ME_2"
                            Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                            CAD.AddHatch(Punkte, 7, 29, -1, -1, CSng(w / 4), 45.0F, False, 0)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If

                ' End views with five concentric circles: 5 at DiK/2, 6 at DiK/2 - Eg, 7 at w/2, 8
                ' at Dn/2 and 9 at w/2 - Ls. _3 moves 7, 8 and 9 to layer 3, while _5 moves only 8
                ' and 6 there.
                Case "ISO2341ME_3", "ISO2341ME_5"
                    Wink = 0
                    Dim Punkte(12, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1)
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) + DiK / 2 + Eo
                    Punkte(1, 2) = Punkte(0, 2)
                    Punkte(2, 0) = Punkte(0, 0)
                    Punkte(2, 1) = Punkte(0, 1) - DiK / 2 - Eo
                    Punkte(2, 2) = Punkte(0, 2)
                    Punkte(3, 0) = Punkte(0, 0) - DiK / 2 - Eo
                    Punkte(3, 1) = Punkte(0, 1)
                    Punkte(3, 2) = Punkte(0, 2)
                    Punkte(4, 0) = Punkte(0, 0) + DiK / 2 + Eo
                    Punkte(4, 1) = Punkte(0, 1)
                    Punkte(4, 2) = Punkte(0, 2)
                    Punkte(5, 0) = Punkte(0, 0)
                    Punkte(5, 1) = Punkte(0, 1)
                    Punkte(5, 2) = Einfügepunkt(2)
                    Punkte(5, 3) = DiK / 2
                    Punkte(6, 0) = Punkte(0, 0)
                    Punkte(6, 1) = Punkte(0, 1)
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(6, 3) = DiK / 2 - Eg
                    Punkte(7, 0) = Punkte(0, 0)
                    Punkte(7, 1) = Punkte(0, 1)
                    Punkte(7, 2) = Einfügepunkt(2)
                    Punkte(7, 3) = w / 2
                    Punkte(8, 0) = Punkte(0, 0)
                    Punkte(8, 1) = Punkte(0, 1)
                    Punkte(8, 2) = Einfügepunkt(2)
                    Punkte(8, 3) = Dn / 2
                    Punkte(9, 0) = Punkte(0, 0)
                    Punkte(9, 1) = Punkte(0, 1)
                    Punkte(9, 2) = Einfügepunkt(2)
                    Punkte(9, 3) = w / 2 - Ls

                    ' Zeichnen
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If
                    Select Case TestNomDetai
                        Case "ISO2341ME_3"
                            CAD.AddCircle(Punkte, 5)
                            CAD.AddCircle(Punkte, 6)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 7)
                            CAD.AddCircle(Punkte, 8)
                            CAD.AddCircle(Punkte, 9)
                        Case "ISO2341ME_5"
                            CAD.AddCircle(Punkte, 9)
                            CAD.AddCircle(Punkte, 7)
                            CAD.AddCircle(Punkte, 5)
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Punkte, 8)
                            CAD.AddCircle(Punkte, 6)
                    End Select

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 1, 2, 0, 0)
                        CAD.AddLine(Punkte, 3, 4, 0, 0)
                    End If

                ' In the solid view, the axis line runs from Eh + Eo above the origin down to -zLd
                ' - Eo. The half-profile 6..19 covers the head, fillet, shank, groove and end
                ' bevel, then returns up the axis through 18 and 19.
                Case "ISO2341ME_4"
                    Wink = 270
                    Dim Punkte(19, 3) As Double
                    Punkte(0, 0) = Einfügepunkt(0)
                    Punkte(0, 1) = Einfügepunkt(1) + Eh + Eo
                    Punkte(0, 2) = Einfügepunkt(2)
                    Punkte(1, 0) = Punkte(0, 0)
                    Punkte(1, 1) = Punkte(0, 1) - Eh - zLd - Eo - Eo
                    Punkte(0, 2) = Punkte(0, 2)
                    Punkte(2, 0) = 0
                    Punkte(2, 1) = 1
                    Punkte(0, 2) = 0
                    Punkte(3, 0) = Einfügepunkt(0)
                    Punkte(3, 1) = Einfügepunkt(1)
                    Punkte(3, 2) = Einfügepunkt(2)

                    Punkte(6, 0) = Einfügepunkt(0)
                    Punkte(6, 1) = Einfügepunkt(1) + Eh
                    Punkte(6, 2) = Einfügepunkt(2)
                    Punkte(7, 0) = Punkte(6, 0) + DiK / 2 - Eg
                    Punkte(7, 1) = Punkte(6, 1)
                    Punkte(7, 2) = Punkte(6, 2)
                    Punkte(8, 0) = Punkte(6, 0) + DiK / 2
                    Punkte(8, 1) = Punkte(7, 1) - Eg
                    Punkte(8, 2) = Punkte(6, 2)
                    Punkte(9, 0) = Punkte(8, 0)
                    Punkte(9, 1) = Punkte(6, 1) - Eh
                    Punkte(9, 2) = Punkte(6, 2)
                    Punkte(10, 0) = Punkte(6, 0) + w / 2 + Er
                    Punkte(10, 1) = Punkte(9, 1)
                    Punkte(10, 2) = Punkte(6, 2)
                    Punkte(11, 0) = Punkte(6, 0) + w / 2
                    Punkte(11, 1) = Punkte(10, 1) - Er
                    Punkte(11, 2) = Punkte(6, 2)
                    Punkte(11, 3) = CAD.RadiusInAusbuchtung(Punkte, 10, 11, Er)
                    Punkte(12, 0) = Punkte(11, 0)
                    Punkte(12, 1) = Punkte(9, 1) - zLd + ED + Tn + Bn
                    Punkte(12, 2) = Punkte(6, 2)
                    Punkte(13, 0) = Punkte(6, 0) + Dn / 2
                    Punkte(13, 1) = Punkte(12, 1)
                    Punkte(13, 2) = Punkte(6, 2)
                    Punkte(14, 0) = Punkte(13, 0)
                    Punkte(14, 1) = Punkte(12, 1) - Bn
                    Punkte(14, 2) = Punkte(6, 2)
                    Punkte(15, 0) = Punkte(12, 0)
                    Punkte(15, 1) = Punkte(14, 1)
                    Punkte(15, 2) = Punkte(6, 2)
                    Punkte(16, 0) = Punkte(15, 0)
                    Punkte(16, 1) = Punkte(15, 1) - Tn
                    Punkte(16, 2) = Punkte(6, 2)
                    Punkte(17, 0) = Punkte(16, 0) - Ls
                    Punkte(17, 1) = Punkte(9, 1) - zLd
                    Punkte(17, 2) = Punkte(6, 2)
                    Punkte(18, 0) = Punkte(6, 0)
                    Punkte(18, 1) = Punkte(17, 1)
                    Punkte(18, 2) = Punkte(6, 2)
                    Punkte(19, 0) = Punkte(6, 0)
                    Punkte(19, 1) = Punkte(6, 1)
                    Punkte(19, 2) = Punkte(6, 2)

                    ' Zeichnen
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Objekt = CAD.AddRegion(Punkte, 6, 19)
                    CAD.AddRevolvedSolid(Objekt, Punkte, 3, 2)

                    If mM.Checked = True Then
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(Punkte, 0, 1, 0, 0)
                    End If
                    EndeIndex = CAD.LetztesElementIndex()
                    CAD.Rotate(AnfangIndex, EndeIndex, Einfügepunkt, "X"c, PI / 2)

            End Select

            ' Block einfügen
            EndeIndex = CAD.LetztesElementIndex()
            ' AnsichsNr "4" marks the solid views, which go to Block.Einfügen or Block.Tauschen;
            ' all other views use the 2D routines. The range passed is AnfangIndex to the
            ' EndeIndex read just above, so it includes any moves and subtractions a case made.
            ' Wink passes to the insert routines as a Short.
            If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = "4" Then
                Select Case WieErstellen
                    ' WieErstellen 0 and 1 differ only in the Boolean passed as the ninth
                    ' argument. 2 hands the same range and names to the swap routine, which is
                    ' called without Wink.
                    Case 0
                        Block.Einfügen("", Nothing, AnfangIndex, EndeIndex, ZeichnungsName, _
                        BolzenName, CShort(Wink), 1, False, "", Nothing, Nothing, True)
                    Case 1
                        Block.Einfügen("", Nothing, AnfangIndex, EndeIndex, ZeichnungsName, _
                          BolzenName, CShort(Wink), 1, True, "", Nothing, Nothing, True)
                    Case 2
                        Block.Tauschen(Nothing, AnfangIndex, EndeIndex, ZeichnungsName, _
                                        BolzenName, -1, 1, False, "", Nothing)
                End Select
            Else
                ' These are the 2D counterparts of the calls above, with the same WieErstellen
                ' mapping. Any value other than 0, 1 or 2 makes no block call, and the drawn
                ' entities stay as they are.
                Select Case WieErstellen
                    Case 0
                        Block.Einfügen2d("", Nothing, AnfangIndex, EndeIndex, ZeichnungsName, _
                        BolzenName, CShort(Wink), 1, False, "", Nothing, Nothing)
                    Case 1
                        Block.Einfügen2d("", Nothing, AnfangIndex, EndeIndex, ZeichnungsName, _
                            BolzenName, CShort(Wink), 1, True, "", Nothing, Nothing)
                    Case 2
                        Block.Tauschen2d(Nothing, AnfangIndex, EndeIndex, ZeichnungsName, _
                                        BolzenName, "", Nothing, Nothing)
                End Select
            End If

            ' Alte Parameter zurückholen
            AltParameterSetzen()

            ' Bks - Setzen
            BksSetzen()

            ' Zurück
            ZurückEnde()

            ' Maske
            Fenster.EinAus(Me, True, True)

        End Sub

#End Region

    End Class
End Namespace
