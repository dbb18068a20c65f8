' Builds the pin-selection view: a tree of standards and their views, a dimension table and a
' length list for the chosen standard, and keeps the chosen row and length in the current record.
' The record AkWahl.Daten(AkWahl.PosDatenSatz) is shared by every method here. BrowserAnzeige
' reads Normnamen and AnsichsNr from it to preselect a tree node. ListeEinlesen reads Normnamen to
' pick the table and restores PosListe and PosLänge. The L1, L2 and L3 handlers write PosListe or
' PosLänge back, then call AnzeigeL1AK and LängenPrüfen, but only while aktuall is true. L1 and L2
' hold the same rows in the same order, so one index serves both.
Imports ZendeRo_Win_25.Definitionen
Imports ZendeRo_Win_25.Sp
Namespace ZendeRo_Win_25
Partial Public Class Bolzen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds tree L from scratch. Each parent key is a standard name, and each child key is that
    ''' name plus "_" and a view suffix. The suffix is an identifier, not a position: ISO2340B lists
    ''' _5 between _2 and _3. Each parent reuses its first child's image index.
    ''' </summary>
    Private Sub BrowserAnzeige()
        L.Nodes.Clear()
        Dim TN As TreeNode
        ' For ISO 2338 the variant letter is appended per key, while later groups put the letter
        ' into n itself. Both give the same key shape, e.g. "ISO2338A_1" and "ISO2340A_1", which
        ' the lookup at the end relies on.
        Dim n As String = "ISO2338"
        TN = L.Nodes.Add(n & "A", "ISO 2338 A (DIN 7)", 0, 0)
        TN.Nodes.Add(n & "A_1", Sp.A(98), 0, 0)
        TN.Nodes.Add(n & "A_2", Sp.A(97), 1, 1)
        TN.Nodes.Add(n & "A_3", Sp.A(101), 2, 2)
        TN.Nodes.Add(n & "A_4", Sp.A(102), 3, 3)
        ' In 3D mode the last child added to the group is grayed and tagged "2D". In every group
        ' here that is the "_4" entry with text Sp.A(102), so the same view is marked for each
        ' standard.
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If

        TN = L.Nodes.Add(n & "B", "ISO 2338 B (DIN 7)", 4, 4)
        TN.Nodes.Add(n & "B_1", Sp.A(98), 4, 4)
        TN.Nodes.Add(n & "B_2", Sp.A(97), 5, 5)
        TN.Nodes.Add(n & "B_4", Sp.A(102), 6, 6)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If
        TN = L.Nodes.Add(n & "C", "ISO 2338 C (DIN 7)", 7, 7)
        TN.Nodes.Add(n & "C_1", Sp.A(98), 7, 7)
        TN.Nodes.Add(n & "C_2", Sp.A(97), 8, 8)
        TN.Nodes.Add(n & "C_4", Sp.A(102), 9, 9)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If

        n = "ISO2340A"
        TN = L.Nodes.Add(n, "ISO 2340 A (DIN 1443)", 10, 10)
        TN.Nodes.Add(n & "_1", Sp.A(98), 10, 10)
        TN.Nodes.Add(n & "_2", Sp.A(97), 11, 11)
        TN.Nodes.Add(n & "_4", Sp.A(102), 12, 12)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If
        n = "ISO2340B"
        TN = L.Nodes.Add(n, "ISO 2340 B (DIN 1443)", 13, 13)
        TN.Nodes.Add(n & "_1", Sp.A(98), 13, 13)
        TN.Nodes.Add(n & "_2", Sp.A(99), 14, 14)
        ' Image index 43 is out of sequence with its neighbours, as are 44 and 45 in ISO2341B.
        ' Image numbers follow the image list, not the order of the tree.
        TN.Nodes.Add(n & "_5", Sp.A(99) & " " & Sp.A(109), 43, 43)
        TN.Nodes.Add(n & "_3", Sp.A(97), 15, 15)
        TN.Nodes.Add(n & "_4", Sp.A(102), 16, 16)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If
        n = "ISO2341A"
        TN = L.Nodes.Add(n, "ISO 2341 A (DIN 1444)", 17, 17)
        TN.Nodes.Add(n & "_1", Sp.A(98), 17, 17)
        TN.Nodes.Add(n & "_2", Sp.A(97), 18, 18)
        TN.Nodes.Add(n & "_3", Sp.A(101), 19, 19)
        TN.Nodes.Add(n & "_4", Sp.A(102), 20, 20)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If
        n = "ISO2341B"
        TN = L.Nodes.Add(n, "ISO 2341 B (DIN 1444)", 21, 21)
        TN.Nodes.Add(n & "_1", Sp.A(98), 21, 21)
        TN.Nodes.Add(n & "_5", Sp.A(99), 44, 44)
        TN.Nodes.Add(n & "_6", Sp.A(99) & " " & Sp.A(109), 45, 45)
        TN.Nodes.Add(n & "_2", Sp.A(97), 22, 22)
        TN.Nodes.Add(n & "_3", Sp.A(101), 23, 23)
        TN.Nodes.Add(n & "_4", Sp.A(102), 24, 24)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If
        n = "ISO8734"
        TN = L.Nodes.Add(n, "ISO 8734 (DIN 6325)", 25, 25)
        TN.Nodes.Add(n & "_1", Sp.A(98), 25, 25)
        TN.Nodes.Add(n & "_2", Sp.A(97), 26, 26)
        TN.Nodes.Add(n & "_3", Sp.A(101), 27, 27)
        TN.Nodes.Add(n & "_4", Sp.A(102), 28, 28)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If
        n = "ISO8735"
        TN = L.Nodes.Add(n, "ISO 8735 (DIN 7979)", 29, 29)
        TN.Nodes.Add(n & "_1", Sp.A(98), 29, 29)
        ' ISO8735 and both ME groups carry an extra "_5" or "_2" entry that combines two texts
        ' with a space. The key suffix, not the text, decides which record view it matches.
        TN.Nodes.Add(n & "_5", Sp.A(98) & " " & Sp.A(109), 30, 30)
        TN.Nodes.Add(n & "_2", Sp.A(97), 31, 31)
        TN.Nodes.Add(n & "_3", Sp.A(101), 32, 32)
        TN.Nodes.Add(n & "_4", Sp.A(102), 33, 33)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If

        n = "ISO2340ME"
        TN = L.Nodes.Add(n, "ISO 2340 ME (DIN 1433+471)", 34, 34)
        TN.Nodes.Add(n & "_1", Sp.A(98), 34, 34)
        TN.Nodes.Add(n & "_2", Sp.A(98) & " " & Sp.A(109), 35, 35)
        TN.Nodes.Add(n & "_3", Sp.A(97), 36, 36)
        TN.Nodes.Add(n & "_4", Sp.A(102), 37, 37)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If

        n = "ISO2341ME"
        TN = L.Nodes.Add(n, "ISO 2341 ME (DIN 1433+471)", 38, 38)
        TN.Nodes.Add(n & "_1", Sp.A(98), 38, 38)
        TN.Nodes.Add(n & "_2", Sp.A(98) & " " & Sp.A(109), 39, 39)
        TN.Nodes.Add(n & "_3", Sp.A(97), 40, 40)
        TN.Nodes.Add(n & "_5", Sp.A(101), 41, 41)
        TN.Nodes.Add(n & "_4", Sp.A(102), 42, 42)
        If Programm.ProgArtWahl = enuProbArt.Mdi_3D Then
            TN.Nodes(TN.Nodes.Count - 1).ForeColor = Color.Gray
            TN.Nodes(TN.Nodes.Count - 1).Tag = "2D"
        End If

        ' Selects the node for the current record by building the same key shape, e.g. Normnamen
        ' "ISO2340B" with AnsichsNr "5" finds "ISO2340B_5". If no node has that key, nothing is
        ' selected and the tree keeps no selection.
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            Dim such As TreeNode() = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If such.Length <> 0 Then
                ' A view number of "0" is not expanded. Any other match is expanded before it
                ' becomes the selected node.
                If .AnsichsNr <> "0" Then such(0).Expand()
                L.SelectedNode = such(0)
            End If
        End With
    End Sub


    ''' <summary>
    ''' Mirrors a pick in L1 onto L2, then refreshes through AnzeigeL1AK and LängenPrüfen.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles L1.SelectedIndexChanged
        ' Any exception, such as an index outside L2's rows, is swallowed. The grid then simply
        ' stays out of step with L1.
        Try
            If Not aktuall Then Exit Sub
            ' Uses L1's index directly as an L2 row index. This works because ListeEinlesen adds
            ' row n to both controls in the same loop pass.
            L2.Rows(L1.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            AnzeigeL1AK()
            LängenPrüfen()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes the reverse path: the grid row picked becomes PosListe and drives L1's text.
    ''' </summary>
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) _
        Handles L2.SelectionChanged
        ' No selected row occurs, for instance, right after the rows are cleared. Reading Item(0)
        ' then would fail, so the handler stops first.
        If L2.SelectedRows.Count = 0 Then Exit Sub
        If Not aktuall Then Exit Sub
        AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = CShort(L2.SelectedRows.Item(0).Index)
        ' L1 is set by text from its own item list, so it shows the first-column value of the same
        ' row.
        L1.Text = L1.Items(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
        AnzeigeL1AK()
        LängenPrüfen()
    End Sub


    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) _
        Handles L2.MouseDoubleClick
        ' Double-click creates the part only when the record's view number is above zero. View 0
        ' does nothing here.
        If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr > 0 Then Erstellen(False, 0)
    End Sub


    Private Sub L3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L3.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        ' Stores the length position as an index into L3's items, not the length itself. For
        ' example, index 2 in the ISO2338A list means 4.
        AkWahl.Daten(AkWahl.PosDatenSatz).PosLänge = CShort(L3.SelectedIndex)
        AnzeigeL1AK()
        LängenPrüfen()
    End Sub


    ''' <summary>
    ''' Loads the dimension rows and length list for the current standard into L1, L2 and L3, sets
    ''' the table captions and picture, then restores the stored positions. It reads only Normnamen,
    ''' PosListe and PosLänge from the record and writes nothing back.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim sp1 As String
        Dim sp2 As String
        Dim akL2 As Short
        Dim akL1 As Short

        Dim z1 As Short
        Dim s1 As Short
        Dim Zh As Array
        Dim ZhX As Array

        ' The case labels must match the tree's parent keys exactly, since both come from the same
        ' Normnamen values.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen

            Case "ISO2338A"
                ' TabKopf always gets fifteen captions, with empty strings for unused columns. The
                ' first three are the diameter, lmin and lmax, matching the first three fields of
                ' each row.
                TabKopf("d", "lmin", "lmax", "a", "c", "", "", "", "", "", "", "", "", "", "")
                ' Rows are separated by "♪" and fields by "|". The first row, " 0,6| 2|
                ' 6|0.08|0.12", fills five cells under d, lmin, lmax, a and c. Fields are kept as
                ' text, so the mixed "," and "." separators are shown as written.
                sp2 = " 0,6| 2|  6|0.08|0.12♪ 0,8| 2|  8|0.10|0.16♪ 1,0| 4| 10|0.12|0.20♪ 1,2| 4| 12|0.16|0.25♪ 1,5| 4| 16|0.20|0.30♪ 2,0| 6| 20|0.30|0.35♪ 2,5| 6| 24|0.30|0.40♪ 3,0| 8| 30|0.40|0.50♪ 4,0| 8| 40|0.50|0.63♪ 5,0|10| 50|0.63|0.80♪ 6,0|12| 60|0.80|1.20♪ 8,0|14| 80|1.00|1.50♪10,0|18| 95|1.20|2.00♪12,0|22|140|1.60|2.50♪16,0|26|180|2.00|3.00♪20,0|35|200|2.50|3.50♪25,0|50|200|3.00|4.00♪30,0|60|200|4.00|5.00♪40,0|80|200|5.00|6.30♪50,0|95|200|6.30|8.00"
                ' sp1 is the list of selectable lengths for this standard, separated by "|". It
                ' becomes L3's items in this order.
                sp1 = "2|3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                ' Shows the drawing for the chosen standard in InfoBild before the lists are
                ' refilled.
                Fu.BildAnzeigen("Bolzen2338A.wmf", InfoBild, True, False)
            Case "ISO2338B"
                TabKopf("d", "lmin", "lmax", "c", "", "", "", "", "", "", "", "", "", "", "")
                sp2 = " 0,6| 2|  6|0.12♪ 0,8| 2|  8|0.16♪ 1,0| 4| 10|0.20♪ 1,2| 4| 12|0.25♪ 1,5| 4| 16|0.30♪ 2,0| 6| 20|0.35♪ 2,5| 6| 24|0.40♪ 3,0| 8| 30|0.50♪ 4,0| 8| 40|0.63♪ 5,0|10| 50|0.80♪ 6,0|12| 60|1.20♪ 8,0|14| 80|1.50♪10,0|18| 95|2.00♪12,0|22|140|2.50♪16,0|26|180|3.00♪20,0|35|200|3.50♪25,0|50|200|4.00♪30,0|60|200|5.00♪40,0|80|200|6.30♪50,0|95|200|8.00"
                sp1 = "2|3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2338B.wmf", InfoBild, True, False)

            Case "ISO2338C"
                TabKopf("d", "lmin", "lmax", "", "", "", "", "", "", "", "", "", "", "", "")
                sp2 = " 0,6| 2|  6♪ 0,8| 2|  8♪ 1,0| 4| 10♪ 1,2| 4| 12♪ 1,5| 4| 16♪ 2,0| 6| 20♪ 2,5| 6| 24♪ 3,0| 8| 30♪ 4,0| 8| 40♪ 5,0|10| 50♪ 6,0|12| 60♪ 8,0|14| 80♪10,0|18| 95♪12,0|22|140♪16,0|26|180♪20,0|35|200♪25,0|50|200♪30,0|60|200♪40,0|80|200♪50,0|95|200"
                sp1 = "2|3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2338C.wmf", InfoBild, True, False)

            Case "ISO2340A"
                TabKopf("d1", "lmin", "lmax", "c", "", "", "", "", "", "", "", "", "", "", "")
                sp2 = "   3| 6| 30|1♪   4| 8| 40|1♪   5|10| 50|2♪   6|12| 60|2♪   8|16| 80|2♪  10|20|100|2♪  12|24|120|3♪  14|28|140|3♪  16|30|160|3♪  18|35|200|3♪  20|40|200|4♪  22|45|200|4♪  24|50|200|4"
                sp1 = "3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2340A.wmf", InfoBild, True, False)
            Case "ISO2340B"
                TabKopf("d1", "lmin", "lmax", "d3", "w", "z1", "", "", "", "", "", "", "", "", "")
                sp2 = "   3| 6| 30|0.8|1.6|1♪   4| 8| 40|1.0|2.2|1♪   5|10| 50|1.2|2.9|2♪   6|12| 60|1.6|3.2|2♪   8|16| 80|2.0|3.5|2♪  10|20|100|3.2|4.5|2♪  12|24|120|3.2|5.5|3♪  14|28|140|4.0|6.0|3♪  16|30|160|4.0|6.0|3♪  18|35|200|5.0|7.0|3♪  20|40|200|5.0|8.0|4♪  22|45|200|5.0|8,0|4♪  24|50|200|6.3|9.0|4"
                sp1 = "3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2340B.wmf", InfoBild, True, False)

            Case "ISO2341A"
                TabKopf("d1", "lmin", "lmax", "d2", "k", "r", "z1", "z2", "", "", "", "", "", "", "")
                sp2 = "   3| 6| 30| 5|1.0|0.6|1|0.5♪   4| 8| 40| 6|1.0|0.6|1|0.5♪   5|10| 50| 8|1.6|0.6|2|1.0♪   6|12| 60|10|2.0|0.6|2|1.0♪   8|16| 80|14|3.0|0.6|2|1.0♪  10|20|100|18|4.0|0.6|2|1.0♪  12|24|120|20|4.0|0.6|3|1.6♪  14|28|140|22|4.0|0.6|3|1.6♪  16|30|160|25|4.5|0.6|3|1.6♪  18|35|200|28|5.0|1.0|3|1.6♪  20|40|200|30|5.0|1.0|4|2.0♪  22|45|200|33|5.5|1.0|4|2.0♪  24|50|200|36|6.0|1.0|4|2.0"
                sp1 = "3|4|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2341A.wmf", InfoBild, True, False)
            Case "ISO2341B"
                TabKopf("d1", "lmin", "lmax", "d2", "d3", "k", "r", "w", "z1", "z2", "", "", "", "", "")
                sp2 = "   3| 6| 30| 5|0.8|1.0|0.6|1.6|1|0.5♪   4| 8| 40| 6|1.0|1.0|0.6|2.2|1|0.5♪   5|10| 50| 8|1.2|1.6|0.6|2.9|2|1.0♪   6|12| 60|10|1.6|2.0|0.6|3.2|2|1.0♪   8|16| 80|14|2.0|3.0|0.6|3.5|2|1.0♪  10|20|100|18|3.2|4.0|0.6|4.5|2|1.0♪  12|24|120|20|3.2|4.0|0.6|5.5|3|1.6♪  14|28|140|22|4.0|4.0|0.6|6.0|3|1.6♪  16|30|160|25|4.0|4.5|0.6|6.0|3|1.6♪  18|35|200|28|5.0|5.0|1.0|7.0|3|1.6♪  20|40|200|30|5.0|5.0|1.0|8.0|4|2.0♪  22|45|200|33|5.0|5.5|1.0|8,0|4|2.0♪  24|50|200|36|6.3|6.0|1.0|9.0|4|2.0"
                sp1 = "3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2341B.wmf", InfoBild, True, False)

            Case "ISO8734"
                TabKopf("d1", "lmin", "lmax", "l2", "r", "z1", "z2", "", "", "", "", "", "", "", "")
                sp2 = "0,8| 2|  8|0.4| 0.8|0.12|0.06♪  1| 4| 10|0.4| 1.0|0.15|0.08♪1,5| 4| 16|0.5| 1.6|0.23|0.12♪  2| 6| 20|0.6| 2.0| 0.3|0.18♪2,5| 6| 24|0.7| 2.5| 0.4|0.25♪  3| 8| 32|0.8| 3.0|0.45| 0.3♪  4|10| 40|1.0| 4.0| 0.6| 0.4♪  5|12| 50|1.2| 5.0|0.75| 0.5♪  6|14| 60|1.5| 6.0| 0.9| 0.6♪  8|18| 80|1.8| 8.0| 1.2| 0.8♪ 10|24|100|2.0|10.0| 1.5| 1.0♪ 12|28|100|2.5|12.0| 1.8| 1.3♪ 14|36|120|2.5|16.0| 2.0| 1.3♪ 16|40|120|3.0|16.0| 2.5| 1.7♪ 20|50|120|4.0|20.0| 3.0| 2.0"
                sp1 = "2|3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120"
                Fu.BildAnzeigen("Bolzen8734.wmf", InfoBild, True, False)

            Case "ISO8735"
                ' ISO8735 has the widest table, with thirteen captions. Each of its rows has
                ' thirteen fields, including a thread size such as "M4".
                TabKopf("d1", "lmin", "lmax", "r", "c1", "c2", "t1", "t2", "t3", "d2", "M", "dk", "p",
                        "", "")
                sp2 = "  6|16| 60| 6.0| 0.6| 2.1| 6,0|10|1.0| 4.3| M4|3,242|0,70♪  8|20|100| 8.0| 0.8| 2.6| 8,0|12|1.2| 5.3| M5|4,134|0,80♪ 10|24|100|10.0| 1.0| 3.0|10,0|16|1.2| 6.4| M6|4,917|1,00♪ 12|24|100|12.0| 1.2| 3.8|10,0|16|1.2| 6.4| M6|4,917|1,00♪ 16|32|120|16.0| 1.6| 4.7|12,0|20|1.5| 8.4| M8|6,647|1,25♪ 20|40|120|20.0| 2.0| 6.0|16,0|25|1.5|10.5|M10|8,376|1,50"
                sp1 = "6|8|10|12|14|16|18|20|24|28|32|36|40|45|50|55|60|70|80|90|100|120"
                Fu.BildAnzeigen("Bolzen8735.wmf", InfoBild, True, False)

            Case "ISO2340ME"
                TabKopf("d1", "lmin", "lmax", "z1", "de", "m", "n", "", "", "", "", "", "", "", "")
                sp2 =
                    "   3| 6| 30|1| 2,8|0,50|0,3♪   4| 8| 40|1| 3,8|0,50|0,3♪   5|10| 50|2| 4,8|0,70|0,3♪   6|12| 60|2| 5,7|0,80|0,5♪   8|16| 80|2| 7,6|0,90|0,6♪  10|20|100|2| 9,6|1,10|0,6♪  12|24|120|3|11,5|1,10|0,8♪  14|28|140|3|13,4|1,10|0,9♪  16|30|160|3|15,2|1,10|1,2♪  18|35|200|3|17,0|1,30|1,5♪  20|40|200|4|19,0|1,30|1,5♪  22|45|200|4|20,0|1,30|1,5♪  24|50|200|4|22,9|1,30|1,7"
                sp1 = "3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2340ME.wmf", InfoBild, True, False)

            Case "ISO2341ME"
                TabKopf("d1", "lmin", "lmax", "d2", "k", "r", "z1", "z2", "de", "m", "n", "", "", "", "")
                sp2 =
                    "   3| 6| 30| 5|1.0|0.6|1|0.5| 2,8|0,50|0,3♪   4| 8| 40| 6|1.0|0.6|1|0.5| 3,8|0,50|0,3♪   5|10| 50| 8|1.6|0.6|2|1.0| 4,8|0,70|0,3♪   6|12| 60|10|2.0|0.6|2|1.0| 5,7|0,80|0,5♪   8|16| 80|14|3.0|0.6|2|1.0| 7,6|0,90|0,6♪  10|20|100|18|4.0|0.6|2|1.0| 9,6|1,10|0,6♪  12|24|120|20|4.0|0.6|3|1.6|11,5|1,10|0,8♪  14|28|140|22|4.0|0.6|3|1.6|13,4|1,10|0,9♪  16|30|160|25|4.5|0.6|3|1.6|15,2|1,10|1,2♪  18|35|200|28|5.0|1.0|3|1.6|17,0|1,30|1,5♪  20|40|200|30|5.0|1.0|4|2.0|19,0|1,30|1,5♪  22|45|200|33|5.5|1.0|4|2.0|20,0|1,30|1,5♪  24|50|200|36|6.0|1.0|4|2.0|22,9|1,30|1,7"
                sp1 = "3|4|5|6|8|10|12|14|16|18|20|22|24|26|28|30|32|35|40|45|50|55|60|65|70|75|80|85|90|95|100|120|140|160|180|200"
                Fu.BildAnzeigen("Bolzen2341ME.wmf", InfoBild, True, False)

            Case Else
                ' An unknown name leaves the method before anything is cleared, so the previous
                ' lists and table remain on screen.
                MsgBox("nix gewählt")
                Exit Sub
        End Select

        ' Clears all three controls together so that L1 and L2 row indexes start in step from
        ' zero.
        L1.Items.Clear()
        L2.Rows.Clear()
        L3.Items.Clear()

        ' Each element of Zh is one table row. An empty trailing "♪" would add a row holding a
        ' single empty field.
        Zh = sp2.Split("♪"c)
        For z1 = 0 To Zh.Length - 1
            ZhX = Zh(z1).Split("|")
            ' Only the first field, trimmed, goes to L1, e.g. " 0,6" becomes "0,6". L2 keeps the
            ' untrimmed text.
            L1.Items.Add(ZhX(0).ToString.Trim)

            ' Rows.Add returns the new row's index, which is used to fill its cells.
            akL2 = CShort(L2.Rows.Add)
            ' Every field becomes one cell by position. A row with more fields than L2 has columns
            ' would fail here; the ISO8735 rows need thirteen.
            For s1 = 0 To ZhX.Length - 1
                L2.Rows(akL2).Cells(s1).Value = ZhX(s1).ToString
            Next
        Next

        ' PosListe must lie within the new table's rows, e.g. 0 to 5 for ISO8735's six rows.
        ' Nothing here checks this, so a position left over from a longer table throws.
        akL1 = AkWahl.Daten(AkWahl.PosDatenSatz).PosListe
        L1.Text = L1.Items(akL1).ToString
        L2.Rows(akL1).Selected = True
        ' FirstDisplayedScrollingRowIndex is negative while the grid shows no scrollable row, so
        ' scrolling is attempted only when it is not.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = akL1

        ' Zh is reused for the length list. Each item is added as text, e.g. "2", "3", "4".
        Zh = sp1.Split("|"c)
        For z1 = 0 To Zh.Length - 1
            L3.Items.Add(Zh(z1).ToString)
        Next
        ' PosLänge indexes the new length list without a bounds check. ISO8735 offers 22 lengths,
        ' so only 0 to 21 are valid there.
        akL1 = AkWahl.Daten(AkWahl.PosDatenSatz).PosLänge
        L3.Text = L3.Items.Item(akL1)

    End Sub
End Class
End Namespace
