Namespace ZendeRo_Win_25
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills L1 with the catalogue of the spring kind stored under "WahlA": 1, 3 and 5 are
    ''' compression springs ("D"), 2, 4 and 6 tension springs ("Z"). WahlAktive calls this before it
    ''' sets ListeFederArtEingelesen, so the kind is taken from "WahlA". The columns are the ones
    ''' L1_MouseDoubleClick reads: for "Z" the fields of ZugListeeinLesen in their order (article,
    ''' d, Dm, hook angle, n, length and the last figure). The program holds no compression
    ''' catalogue, so "D" shows its columns without rows. With "FilterEin" only rows holding the
    ''' search text are kept, and with "NGZ" only rows with a whole field equal to it. The row saved
    ''' under "L1Pos_" and the kind is selected again.
    ''' </summary>
    Private Sub FederListeeinLesen()
        Dim Liste As String() = {}
        Dim DatenArray As String()
        Dim Art, AbfrageString, Comparetext As String
        Dim j, i, n As Integer
        Dim Aktuall1 As Boolean = aktuall
        ' While the rows are rebuilt, L1_SelectedIndexChanged must not store a position.
        aktuall = False

        Select Case CInt(Reg.Lesen(Key, "WahlA"))
            Case 2, 4, 6 : Art = "Z"
            Case Else : Art = "D"
        End Select

        L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        L1.Rows.Clear()
        Dim Kopf As String()
        Select Case Art
            Case "Z"
                Kopf = {"Nr.", "d", "Dm", "Öse °", "n", "L", ""}
                Liste = ZugListeeinLesen().Split("♪"c)
            Case Else
                Kopf = {"Nr.", "d", "Dm", "L", "n"}
        End Select
        L1.ColumnCount = Kopf.Length
        For i = 0 To Kopf.Length - 1
            L1.Columns(i).HeaderText = Kopf(i)
            L1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' As in the other tables, the search text is compared with the row stripped of spaces and
        ' wrapped in "|", so with NGZ "|0,20|" finds the wire diameter 0,20 but not 0,200.
        AbfrageString = SuchEingabe.Text
        If CBool(Reg.Lesen(Key, "NGZ")) Then AbfrageString = "|" & AbfrageString & "|"
        For j = 0 To Liste.Length - 1
            Comparetext = "|" & Liste(j).Replace(" ", "") & "|"
            If Not CBool(Reg.Lesen(Key, "FilterEin")) OrElse InStr(Comparetext, AbfrageString) > 0 Then
                DatenArray = Liste(j).Split("|"c)
                n = L1.Rows.Add()
                For i = 0 To Math.Min(DatenArray.Length, L1.ColumnCount) - 1
                    L1.Rows(n).Cells(i).Value = DatenArray(i).Trim
                Next
            End If
        Next
        AnzahlFedern.Text = L1.Rows.Count.ToString
        L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        ' A saved position outside the rows, for example after filtering, leaves the selection as
        ' it is.
        Try
            n = CInt(Reg.Lesen(Key, "L1Pos_" & Art))
            L1.Rows(n).Selected = True
            L1.FirstDisplayedScrollingRowIndex = n
        Catch ex As Exception
        End Try
        aktuall = Aktuall1
    End Sub

    ''' <summary>
    ''' Draws the coils of a spring body in side view, running from P0 down the negative Y axis.
    ''' The body starts Abstand below P0 and is Länge long. The wire (diameter d) is cut at
    ''' alternate sides of the mean diameter Dm every half turn: section 0 lies on the right at the
    ''' top, section 2·Windungen on the same side at the bottom. The strands from a right section
    ''' down to the left are in front and drawn in full with their outer arcs; the strands back to
    ''' the right are seen only where the front strands leave them uncovered. With iSch (sectioned
    ''' compression spring) the front half is cut away: every section but the first is drawn as a
    ''' hatched circle, and the rear strands in full.
    ''' The ends are left to Erstellen, which joins them to the points returned: row 1 is section 0,
    ''' rows 2 and 3 lie on the upper edge of the first front strand, row 4 is the last section,
    ''' row 5 the one before it and row 6 the section one pitch above the last. Its last rear strand
    ''' gets only its upper edge here, the lower one is drawn by Erstellen. The block name and label
    ''' are passed along by Erstellen, which makes the block itself.
    ''' Example: Dm 10, d 1, Länge 19 and 5 coils give ten half turns of 1,9.
    ''' </summary>
    Private Function WindungenDarstellungZeichnen(Art As String, P0 As Object, Abstand As Double, Dm As Double, d As Double,
                                                  Länge As Double, Windungen As Double, BlockName As String, BlockText As String) As Double(,)
        Dim QP(6, 3) As Double
        Dim P(7, 3) As Double
        Dim R, rd, h, x0, y0, z0, nx, ny, lg As Double
        Dim N, j As Integer
        Dim Schnitt As Boolean = (Art = "D" And iSch.Checked)

        R = Dm / 2 : rd = d / 2
        x0 = CDbl(P0(0)) : y0 = CDbl(P0(1)) - Abstand : z0 = CDbl(P0(2))
        ' N half turns, at least one coil.
        N = Math.Max(2, CInt(Math.Round(Windungen * 2)))
        h = Länge / N

        ' Section centre j: right for even j, left for odd j, h lower for each half turn.
        Dim Mitte = Function(k As Integer) New Double() {x0 + If(k Mod 2 = 0, R, -R), y0 - k * h, z0}
        ' Unit normal of a strand on its upper side. Front strands run to the left (-2R), rear
        ' strands to the right (+2R), both fall by h.
        lg = Math.Sqrt(4 * R * R + h * h)
        ny = 2 * R / lg : nx = h / lg
        ' Crossing of the lines a1-a2 and b1-b2 (rows of P), written into row z.
        Dim Kreuzung = Sub(a1 As Integer, a2 As Integer, b1 As Integer, b2 As Integer, z As Integer)
                           Dim ux = P(a2, 0) - P(a1, 0), uy = P(a2, 1) - P(a1, 1)
                           Dim vx = P(b2, 0) - P(b1, 0), vy = P(b2, 1) - P(b1, 1)
                           Dim t = ((P(b1, 0) - P(a1, 0)) * vy - (P(b1, 1) - P(a1, 1)) * vx) / (ux * vy - uy * vx)
                           P(z, 0) = P(a1, 0) + t * ux : P(z, 1) = P(a1, 1) + t * uy : P(z, 2) = z0 : P(z, 3) = 0
                       End Sub
        ' Row Zeile of P gets centre Mp moved by s times the upper normal (sign sx for its x part).
        Dim Punkt = Sub(Zeile As Integer, Mp As Double(), s As Double, sx As Double)
                        P(Zeile, 0) = Mp(0) + s * sx * nx : P(Zeile, 1) = Mp(1) + s * ny : P(Zeile, 2) = Mp(2) : P(Zeile, 3) = 0
                    End Sub

        If vZ.Checked = False Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)

        For j = 0 To N - 1
            Dim c1 = Mitte(j), c2 = Mitte(j + 1)
            If j Mod 2 = 0 Then
                '----------------------------------------- front strand, right to left
                If Schnitt Then Continue For
                ' Rows 0/1 upper edge, 2/3 lower edge.
                Punkt(0, c1, rd, -1) : Punkt(1, c2, rd, -1)
                Punkt(2, c1, -rd, -1) : Punkt(3, c2, -rd, -1)
                CAD.AddLine(P, 0, 1, 0, 0)
                CAD.AddLine(P, 2, 3, 0, 0)
                ' Outer half circles: on the right from lower to upper edge, on the left from upper
                ' to lower edge, both anticlockwise.
                P(0, 3) = 1 : CAD.AddArc(P, 2, 0)
                P(0, 3) = 0 : P(3, 3) = 1 : CAD.AddArc(P, 1, 3)
            Else
                '----------------------------------------- rear strand, left to right
                ' Rows 4/5 upper edge, 6/7 lower edge.
                Punkt(4, c1, rd, 1) : Punkt(5, c2, rd, 1)
                Punkt(6, c1, -rd, 1) : Punkt(7, c2, -rd, 1)
                If Schnitt Then
                    CAD.AddLine(P, 4, 5, 0, 0)
                    CAD.AddLine(P, 6, 7, 0, 0)
                Else
                    ' The upper edge comes out from behind the lower edge of the front strand
                    ' ending at c1.
                    Dim c0 = Mitte(j - 1)
                    Punkt(0, c0, -rd, -1) : Punkt(1, c1, -rd, -1)
                    Kreuzung(4, 5, 0, 1, 4)
                    CAD.AddLine(P, 4, 5, 0, 0)
                    ' The lower edge goes behind the upper edge of the front strand starting at c2.
                    ' For the last strand Erstellen draws it up to its end of the spring.
                    If j + 1 < N Then
                        Dim c3 = Mitte(j + 2)
                        Punkt(0, c2, rd, -1) : Punkt(1, c3, rd, -1)
                        Kreuzung(6, 7, 0, 1, 7)
                        CAD.AddLine(P, 6, 7, 0, 0)
                    End If
                End If
            End If
        Next

        ' Sections 1 to N in the sectioned view; section 0 is drawn by Erstellen.
        If Schnitt Then
            For j = 1 To N
                Dim c = Mitte(j)
                P(0, 0) = c(0) : P(0, 1) = c(1) : P(0, 2) = c(2) : P(0, 3) = rd
                If vZ.Checked = False Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                CAD.AddCircle(P, 0)
                Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)
                CAD.AddHatch(P, 0, 0, -1, -1, d / 5, 45, False, 0)
            Next
        End If

        '----------------------------------------- points for the spring ends
        Dim Pkt = Sub(Zeile As Integer, Mp As Double())
                      QP(Zeile, 0) = Mp(0) : QP(Zeile, 1) = Mp(1) : QP(Zeile, 2) = Mp(2)
                  End Sub
        QP(0, 0) = CDbl(P0(0)) : QP(0, 1) = CDbl(P0(1)) : QP(0, 2) = z0
        Pkt(1, Mitte(0))
        Punkt(0, Mitte(0), rd, -1) : Punkt(1, Mitte(1), rd, -1)
        QP(2, 0) = P(0, 0) : QP(2, 1) = P(0, 1) : QP(2, 2) = z0
        QP(3, 0) = P(1, 0) : QP(3, 1) = P(1, 1) : QP(3, 2) = z0
        Pkt(4, Mitte(N))
        Pkt(5, Mitte(N - 1))
        Pkt(6, Mitte(N - 2))
        Return QP
    End Function

End Class
End Namespace
