' Builds the browse tree of seven screw standards and their views, and fills the size list L1, the
' dimension grid L2 and the length list L3 for whichever record AkWahl.Daten(AkWahl.AKDatenSatz)
' is current. Tree nodes are keyed Normnamen & "_" & AnsichsNr, so the current record can always
' be found again with Nodes.Find. A thread-type choice runs GW, which first moves AKDatenSatz to a
' matching record and only then calls ListeEinlesen, because ListeEinlesen reads that record. The
' chosen size row and length are written back into the record as Indexdatenliste and
' Indexlägenliste. The shared flag aktuall turns the selection handlers off while lists are
' rebuilt or synced from code.
Option Explicit On
Imports System.Drawing.Drawing2D
Namespace ZendeRo_Win_25
Partial Public Class ZylinderUndFlachkopfschrauben
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------
    '   browsen
    '---------------------------------------------------------
    Private Sub BrowserAnzeige()
        ' Clears L and rebuilds every node, then selects the node for the current record, so it
        ' can be called again at any time to reset the tree.
        Dim MNr As String

        L.Nodes.Clear()
        Dim MNp As TreeNode
        '_0'----ISO4762----
        MNr = "ISO4762"
        ' The root key ends in "_0", so a record whose AnsichsNr is "0" selects the standard
        ' itself. Image and selected-image indices are the same number, counting up across all
        ' standards from 0 to 35.
        MNp = L.Nodes.Add(MNr & "_0", MNr & " (DIN912)", 0, 0)
        ' This standard and the next two get only the children _1, _3, _5 and _6, so a record with
        ' AnsichsNr "2" or "4" under them matches no node.
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 0, 0)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 1, 1)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 2, 2)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 3, 3)
        ' Nodes.Count - 1 addresses the child just added (_6). When ProgArtWahl is 0 it is greyed
        ' and tagged "2D".
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If

        '_1'----DIN6912----
        MNr = "DIN6912"
        MNp = L.Nodes.Add(MNr & "_0", MNr, 4, 4)
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 4, 4)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 5, 5)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 6, 6)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 7, 7)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If

        '_2'----ISO14580----
        MNr = "ISO14580"
        MNp = L.Nodes.Add(MNr & "_0", MNr & " (DIN7984)", 8, 8)
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 8, 8)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 9, 9)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 10, 10)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 11, 11)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If

        '_3'----ISO1207----
        MNr = "ISO1207"
        ' From here on each standard gets all six children, _1 to _6.
        MNp = L.Nodes.Add(MNr & "_0", MNr & " (DIN84A)", 12, 12)
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 12, 12)
        MNp.Nodes.Add(MNr & "_2", Sp.A(98), 13, 13)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 14, 14)
        MNp.Nodes.Add(MNr & "_4", Sp.A(99) & " " & Sp.A(46), 15, 15)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 16, 16)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 17, 17)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If

        '_4'----ISO1580----
        MNr = "ISO1580"
        MNp = L.Nodes.Add(MNr & "_0", MNr & " (DIN85A)", 18, 18)
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 18, 18)
        MNp.Nodes.Add(MNr & "_2", Sp.A(98), 19, 19)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 20, 20)
        MNp.Nodes.Add(MNr & "_4", Sp.A(99) & " " & Sp.A(46), 21, 21)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 22, 22)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 23, 23)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If

        '_5'----DIN84B----
        MNr = "DIN84B"
        MNp = L.Nodes.Add(MNr & "_0", MNr, 24, 24)
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 24, 24)
        MNp.Nodes.Add(MNr & "_2", Sp.A(98), 25, 25)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 26, 26)
        MNp.Nodes.Add(MNr & "_4", Sp.A(99) & " " & Sp.A(46), 27, 27)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 28, 28)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 29, 29)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If

        '_6'----DIN85B----
        MNr = "DIN85B"
        MNp = L.Nodes.Add(MNr & "_0", MNr, 30, 30)
        MNp.Nodes.Add(MNr & "_1", Sp.A(98), 30, 30)
        MNp.Nodes.Add(MNr & "_2", Sp.A(98), 31, 31)
        MNp.Nodes.Add(MNr & "_3", Sp.A(98) & " " & Sp.A(46), 32, 32)
        MNp.Nodes.Add(MNr & "_4", Sp.A(99) & " " & Sp.A(46), 33, 33)
        MNp.Nodes.Add(MNr & "_5", Sp.A(97), 34, 34)
        MNp.Nodes.Add(MNr & "_6", Sp.A(102), 35, 35)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            MNp.Nodes(MNp.Nodes.Count - 1).ForeColor = Color.Gray
            MNp.Nodes(MNp.Nodes.Count - 1).Tag = "2D"
        End If
        '---------------------
        'Eintrag finden
        Dim MNS() As TreeNode
        ' Find searches all levels. For example, Normnamen "DIN84B" with AnsichsNr "3" gives the
        ' key "DIN84B_3", the third child of that root.
        With AkWahl.Daten(AkWahl.AKDatenSatz)
            MNS = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            ' L.Nodes.Count counts the seven roots added above, so this test passes here. MNS(0)
            ' needs Find to have returned at least one match.
            If L.Nodes.Count <> 0 Then
                ' Expand is skipped only when the key is a root key.
                If .AnsichsNr <> "0" Then MNS(0).Expand()
                L.SelectedNode = MNS(0)
            End If
        End With
        '---------------------
    End Sub
    ''' <summary>
    ''' Only the control that becomes checked passes the test, so one switch calls GW once. Nothing
    ''' happens while aktuall is False.
    ''' </summary>
    Private Sub GW_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GW_1.CheckedChanged
        If aktuall = True And GW_1.Checked = True Then GW(1)
    End Sub
    Private Sub GW_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GW_2.CheckedChanged
        If aktuall = True And GW_2.Checked = True Then GW(2)
    End Sub
    ''' <summary>
    ''' Switches the current record to the thread type WahlNr within the same standard, reselects
    ''' its tree node and rebuilds the lists.
    ''' </summary>
    Private Sub GW(ByVal WahlNr As Short)
        Dim Index As Short
        '---------------------------------------------------------
        'GewindeArt suchen
        '---------------------------------------------------------
        Dim NN As String = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
        ' Takes the first record with the current Normnamen whose GewindeartNr equals WahlNr. For
        ' example, from an ISO4762 record with type 1, WahlNr 2 moves to the first ISO4762 record
        ' of type 2. If none matches, AKDatenSatz stays as it was.
        For Index = 0 To AkWahl.Daten.Length - 1
            If NN = AkWahl.Daten(Index).Normnamen Then
                If WahlNr = AkWahl.Daten(Index).GewindeartNr Then
                    AkWahl.AKDatenSatz = Index
                    Exit For
                End If
            End If
        Next
        '---------------------------------------------------------
        'Blättern im Traview
        '---------------------------------------------------------
        Dim MNS() As TreeNode
        ' Same lookup as at the end of BrowserAnzeige, now for the record just chosen.
        With AkWahl.Daten(AkWahl.AKDatenSatz)
            MNS = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                If .AnsichsNr <> "0" Then MNS(0).Expand()
                L.SelectedNode = MNS(0)
            End If
        End With
        '---------------------------------------------------------

        aktuall = False
        ListeEinlesen()

        aktuall = True
    End Sub

    ''' <summary>
    ''' Mirrors the chosen size onto the grid row with the same index. This relies on ListeEinlesen
    ''' adding one L1 item per L2 row in the same order. Any exception from these steps is
    ''' discarded.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall = True Then
                L2.Rows.Item(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
                LängenPrüfen()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stores the selected grid row in the record and shows the matching size in L1.
    ''' </summary>
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If L2.SelectedRows.Count = 0 Then Exit Sub
        If aktuall = True Then
            ' Cleared so that setting L1.Text below does not run L1_SelectedIndexChanged and
            ' select the grid row again.
            aktuall = False
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste = CShort(L2.SelectedRows(0).Index)
            L1.Text = CStr(L1.Items.Item(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste))
            LängenPrüfen()
            aktuall = True
        End If
    End Sub
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' AnsichsNr is converted to a number. A root selection ("0") gives 0, so a double-click
        ' then does nothing; any view from 1 up calls Erstellen(0).
        If CDbl(AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr) > 0 Then Erstellen(0)
    End Sub
    Private Sub L3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3.SelectedIndexChanged
        If aktuall = True Then
            ' Stores the chosen length position so that ListeEinlesen can restore it on the next
            ' rebuild.
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste = CShort(L3.SelectedIndex)
            LängenPrüfen()
        End If
    End Sub

    ''' <summary>
    ''' Loads the embedded dimension table, picture and length list for the current standard. It
    ''' keeps only the sizes that exist in the thread list of the current thread type, then restores
    ''' the stored size and length positions.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim Tabelle As String = ""
        Dim Lägen As String = ""
        Dim LaGe As Definitionen.LiGe
        Dim Trenner As Array
        Dim Index1, Sp1, Sp2, Index2 As Short
        ' Each case sets the column headings, the table text Tabelle, a picture and the length
        ' text Lägen.
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
            Case "ISO4762"
                TabKopf(Sp.SI(1), "d", "d1", "P", "lmin", "lmax", "b1", "b2", "b3", "d2", "k", "r", "s", "t", "Fw", "")
                ' Rows are separated by "♪" and fields by "|". The first field is the nominal
                ' size, space-padded, with fine threads written as e.g. "8x1". Fields are copied
                ' as text later, so the mixed "," and "." decimal marks across tables are shown
                ' unchanged.
                Tabelle = "    1,4|  2|  6|  6|  6|  6| 2,6| 1,4|0,1| 1,3| 0,8♪    1,6|  2|  6|  6|  6|  6| 3,0| 1,6|0,1| 1,5| 0,9♪" &
                    "      2|  3| 12| 12| 12| 12| 3,8| 2,0|0,1| 1,5| 1,3♪    2,5|  4| 14| 14| 14| 14| 4,5| 2,5|0,1| 2,0| 1,5♪" &
                    "      3|  5| 35| 12| 12| 12| 5,5| 3,0|0,2| 2,5| 1,7♪      4|  6| 50| 14| 14| 14| 7,0| 4,0|0,4| 3,0| 2,4♪" &
                    "      5| 10| 60| 16| 16| 16| 8,5| 5,0|0,4| 4,0| 3,1♪      6| 10| 60| 18| 24| 24|10,0| 6,0|0,5| 5,0| 3,7♪" &
                    "      8| 14|100| 22| 28| 28|13,0| 8,0|0,8| 6,0| 4,7♪    8x1| 14|100| 22| 28| 28|13,0| 8,0|0,8| 6,0| 4,7♪" &
                    "     10| 14|120| 26| 32| 45|16,0|10,0|1,0| 8,0| 6,2♪10x1,25| 14|120| 26| 32| 45|16,0|10,0|1,0| 8,0| 6,2♪" &
                    "     12| 20|120| 30| 36| 49|18,0|12,0|1,0|10,0| 7,5♪ 12x1,5| 20|120| 30| 36| 49|18,0|12,0|1,0|10,0| 7,5♪" &
                    "     14| 30|120| 34| 40| 53|21,0|14,0|2,0|12,0| 8,7♪ 14x1,5| 30|120| 34| 40| 53|21,0|14,0|2,0|12,0| 8,7♪" &
                    "     16| 30|150| 38| 44| 57|24,0|16,0|2,0|14,0| 9,7♪ 16x1,5| 30|150| 38| 44| 57|24,0|16,0|2,0|14,0| 9,7♪" &
                    "     18| 40|150| 42| 48| 61|27,0|18,0|2,0|14,0|10,7♪   18x2| 40|150| 42| 48| 61|27,0|18,0|2,0|14,0|10,7♪" &
                    "     20| 40|180| 46| 52| 65|30,0|20,0|2,0|17,0|11,8♪   20x2| 40|180| 46| 52| 65|30,0|20,0|2,0|17,0|11,8♪" &
                    "     22| 50|200| 50| 56| 69|33,0|22,0|2,0|17,0|12,4♪   22x2| 50|200| 50| 56| 69|33,0|22,0|2,0|17,0|12,4♪" &
                    "     24| 50|200| 54| 60| 73|36,0|24,0|2,0|19,0|14,0♪   24x2| 50|200| 54| 60| 73|36,0|24,0|2,0|19,0|14,0♪" &
                    "     27| 70|200| 60| 66| 79|40,0|27,0|3,0|19,0|16,2♪   27x2| 70|200| 60| 66| 79|40,0|27,0|3,0|19,0|16,2♪" &
                    "     30| 80|200| 66| 72| 85|45,0|30,0|3,0|22,0|18,2♪   30x2| 80|200| 66| 72| 85|45,0|30,0|3,0|22,0|18,2♪" &
                    "     36|100|200| 78| 84| 97|54,0|36,0|3,0|27,0|22,1♪   36x3|100|200| 78| 84| 97|54,0|36,0|3,0|27,0|22,1♪" &
                    "     42|120|200| 90| 96|109|63,0|42,0|4,0|32,0|26,3♪   42x3|120|200| 90| 96|109|63,0|42,0|4,0|32,0|26,3♪" &
                    "     48|140|200|102|108|121|72,0|48,0|4,0|36,0|30,4♪   48x3|140|200|102|108|121|72,0|48,0|4,0|36,0|30,4"
                Fu.BildAnzeigen("SchraubeISO4762.wmf", InfoBild, True, False)
                ' Available lengths, separated by "|", each becoming one L3 item.
                Lägen = "2|2,5|3|3,5|4|5|6|8|10|12|16|20|25|30|35|40|45|50|60|70|80|90|100|120|140|160|180|200"
            Case "DIN6912"
                TabKopf(Sp.SI(1), "d", "d1", "P", "lmin", "lmax", "b1", "b2", "b3", "d2", "k", "r", "s", "t", "d4", "Fw")
                Tabelle = "      4| 10| 50|14|14|14| 7,0| 2,8|0,4| 3| 1,6| 2,0♪      5| 10| 60|16|16|16| 8,5| 3,5|0,4| 4| 2,0| 2,5♪" &
                    "      6| 10| 60|18|18|18|10,0| 4,0|0,5| 5| 2,5| 3,0♪      8| 12|100|22|22|22|13,0| 5,0|0,8| 6| 3,0| 4,0♪" &
                    "    8x1| 12|100|22|22|22|13,0| 5,0|0,8| 6| 3,0| 4,0♪     10| 16|100|26|32|32|16,0| 6,5|1,0| 8| 3,5| 5,0♪" &
                    "10x1,25| 16|100|26|32|32|16,0| 6,5|1,0| 8| 3,5| 5,0♪     12| 16|100|30|36|36|18,0| 7,5|1,0|10| 4,0| 6,0♪" &
                    " 12x1,5| 16|100|30|36|36|18,0| 7,5|1,0|10| 4,0| 6,0♪     14| 20|120|34|40|40|21,0| 8,5|1,0|12| 4,5| 7,0♪" &
                    " 14x1,5| 20|120|34|40|40|21,0| 8,5|1,0|12| 4,5| 7,0♪     16| 20|150|38|44|57|24,0|10,0|1,0|14| 5,6| 8,0♪" &
                    " 16x1,5| 20|150|38|44|57|24,0|10,0|1,0|14| 5,6| 8,0♪     18| 25|150|42|48|61|27,0|11,0|1,0|14| 6,7| 8,0♪" &
                    "   18x2| 25|150|42|48|61|27,0|11,0|1,0|14| 6,7| 8,0♪     20| 30|180|46|52|65|30,0|12,0|1,0|17| 6,5|10,0♪" &
                    "   20x2| 30|180|46|52|65|30,0|12,0|1,0|17| 6,5|10,0♪     22| 40|200|50|56|69|33,0|13,0|2,0|17| 7,0|10,0♪" &
                    "   22x2| 40|200|50|56|69|33,0|13,0|2,0|17| 7,0|10,0♪     24| 60|200|54|60|73|36,0|14,0|2,0|19| 7,0|12,0♪" &
                    "   24x2| 60|200|54|60|73|36,0|14,0|2,0|19| 7,0|12,0♪     27| 70|200|60|66|79|40,0|16,0|2,0|19| 8,5|12,0♪" &
                    "   27x2| 70|200|60|66|79|40,0|16,0|2,0|19| 8,5|12,0♪     30| 70|200|66|72|85|45,0|15,5|3,0|22| 9,0|15,0♪" &
                    "   30x2| 70|200|66|72|85|45,0|15,5|3,0|22| 9,0|15,0♪     36|100|200|78|84|97|54,0|21,5|3,0|27|11,5|18,0♪" &
                    "   36x3|100|200|78|84|97|54,0|21,5|3,0|27|11,5|18,0"
                Fu.BildAnzeigen("SchraubenDIN6912.wmf", InfoBild, True, False)
                Lägen = "10|12|14|15|16|20|25|30|35|40|50|60|70|80|90|100|110|120|130|140|150|160|170|180|190|200"
            Case "ISO14580"
                TabKopf(Sp.SI(1), "d", "d1", "P", "lmin", "lmax", "b1", "b2", "b3", "d2", "k", "r", "s", "t", "Fw", "")
                Tabelle = "      3|  5| 20|12|12|12| 5,5| 2,0|0,3| 2,0| 1,5♪      4|  6| 25|14|14|14| 7,0| 2,8|0,4| 2,5| 2,3♪" &
                    "      5| 10| 30|16|16|16| 8,5| 3,5|0,4| 3,0| 2,7♪      6| 10| 40|18|18|18|10,0| 4,0|0,5| 4,0| 3,0♪" &
                    "      8| 16| 60|22|28|28|13,0| 5,0|0,8| 5,0| 4,2♪    8x1| 16| 60|22|22|22|13,0| 5,0|0,8| 5,0| 4,2♪" &
                    "     10| 16| 70|26|32|32|16,0| 6,0|1,0| 7,0| 4,8♪10x1,25| 16| 70|26|32|32|16,0| 6,0|1,0| 7,0| 4,8♪" &
                    "     12| 20| 80|30|36|36|18,0| 7,0|1,0| 8,0| 5,3♪ 12x1,5| 20| 80|30|36|36|18,0| 7,0|1,0| 8,0| 5,3♪" &
                    "     14| 30| 80|34|40|40|21,0| 8,0|2,0|10,0| 5,5♪ 14x1,5| 30| 80|34|40|40|21,0| 8,0|2,0|10,0| 5,5♪" &
                    "     16| 30| 80|38|44|57|24,0| 9,0|2,0|12,0| 5,5♪ 16x1,5| 30| 80|38|44|57|24,0| 9,0|2,0|12,0| 5,5♪" &
                    "     18| 40|100|42|48|61|27,0|10,0|2,0|12,0| 7,5♪   18x2| 40|100|42|48|61|27,0|10,0|2,0|12,0| 7,5♪" &
                    "     20| 40|100|46|52|65|30,0|11,0|2,0|14,0| 7,5♪   20x2| 40|100|46|52|65|30,0|11,0|2,0|14,0| 7,5♪" &
                    "     22| 50|120|50|56|69|33,0|12,0|2,0|14,0| 8,0♪   22x2| 50|120|50|56|69|33,0|12,0|2,0|14,0| 8,0♪" &
                    "     24| 50|120|54|60|73|36,0|13,0|2,0|17,0| 8,0♪   24x2| 50|120|54|60|73|36,0|13,0|2,0|17,0| 8,0♪" &
                    "     27| 70|200|60|66|79|40,0|16,0|2,0|19,0| 8,5♪   27x2| 70|200|60|66|79|40,0|16,0|2,0|19,0| 8,5♪" &
                    "     30| 70|200|66|72|85|45,0|15,5|3,0|22,0| 9,0♪   30x2| 70|200|66|72|85|45,0|15,5|3,0|22,0| 9,0♪" &
                    "     36|100|200|78|84|97|54,0|21,5|3,0|27,0|11,5♪   36x3|100|200|78|84|97|54,0|21,5|3,0|27,0|11,5"

                Lägen = "6|8|10|12|14|15|16|20|25|30|35|40|50|60|70|80|90|100|110|120|130|140|150|160|170|180|190|200"
                Fu.BildAnzeigen("SchraubenDIN7984.wmf", InfoBild, True, False)
            Case "ISO1207"
                TabKopf(Sp.SI(1), "d", "d1", "P", "lmin", "lmax", "d2", "k", "n", "t", "Fw", "", "", "", "", "")
                Tabelle = "      1| 2| 5| 2.0|0.7|0.25|0.40♪    1,2| 2| 6| 2.3|0.8|0.30|0.45♪    1,4| 2|10| 2.6|0.9|0.30|0.5♪" &
                    "    1,6| 2|16| 3.0|1.0|0.40|0.60♪    1,8| 2|16| 3.4|1.2|0.40|0.75♪      2| 3|20| 3.8|1.4|0.50|0.80♪    2,5| 3|20| 4.5|1.8|0.60|0.90♪" &
                    "      3| 3|40| 5.5|2.0|0.80|1.00♪    3,5| 4|50| 6.0|2.4|0.80|1.40♪      4| 4|50| 7.0|2.6|1.00|1.50♪      5| 6|50| 8.5|3.3|1.20|1.80♪" &
                    "      6| 8|50|10.0|3.9|1.60|2.20♪      8|10|55|13.0|5.0|2.00|2.60♪    8x1|10|55|13.0|5.0|2.00|2.60♪     10|12|60|16.0|6.0|2.50|3.00♪" &
                    "10x1,25|12|60|16.0|6.0|2.50|3.00♪     12|14|70|22.0|6.0|3.00|3.00♪ 12x1,5|14|70|22.0|6.0|3.00|3.00"
                Lägen = "2|3|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60|70"
                Fu.BildAnzeigen("SchraubenISO1207.wmf", InfoBild, True, False)
            Case "ISO1580"
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "d2", "k", "n", "r", "t", "Fw", "", "", "", "")
                Tabelle = "    2,5| 3|25| 6|1.8|0.8|1.2|0.9♪      3| 3|30| 6|1.8|0.8|1.2|0.9♪    3,5| 4|35| 7|2.1|0.8|1.4|1.1♪" &
                    "      4| 5|40| 8|2.4|1.0|1.6|1.3♪      5| 6|50|10|3.0|1.2|2.0|1.5♪      6| 8|50|12|3.6|1.6|2.4|1.9♪      8|10|55|16|4.8|2.0|3.2|2.4♪" &
                    "    8x1|10|55|16|4.8|2.0|3.2|2.4♪     10|12|60|20|6.0|2.5|4.0|3.0♪10x1,25|12|60|20|6.0|2.5|4.0|3.0"
                Fu.BildAnzeigen("SchraubenISO1580.wmf", InfoBild, True, False)
                Lägen = "3|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "DIN84B"
                TabKopf(Sp.SI(1), "d", "d1", "P", "lmin", "lmax", "b", "d2", "k", "n", "t", "Fw", "", "", "", "")
                Tabelle = "      1| 2| 5|10| 2.0|0.7|0.25|0.40♪    1,2| 2| 6|10| 2.3|0.8|0.30|0.45♪" &
                    "    1,4| 2|10|10| 2.6|0.9|0.30|0.5♪    1,6| 2|16|15| 3.0|1.0|0.40|0.60♪    1,8| 2|16|15| 3.4|1.2|0.40|0.75♪      2| 3|20|16| 3.8|1.4|0.50|0.80♪" &
                    "    2,5| 3|20|18| 4.5|1.8|0.60|0.90♪      3| 3|40|19| 5.5|2.0|0.80|1.00♪    3,5| 4|50|20| 6.0|2.4|0.80|1.40♪      4| 4|50|22| 7.0|2.6|1.00|1.50♪" &
                    "      5| 6|50|25| 8.5|3.3|1.20|1.80♪      6| 8|50|28|10.0|3.9|1.60|2.20♪      8|10|55|34|13.0|5.0|2.00|2.60♪    8x1|10|55|34|13.0|5.0|2.00|2.60♪" &
                    "     10|12|60|40|16.0|6.0|2.50|3.00♪10x1,25|12|60|40|16.0|6.0|2.50|3.00♪     12|14|70|45|22.0|6.0|3.00|3.00♪ 12x1,5|14|70|45|22.0|6.0|3.00|3.00"
                Lägen = "2|3|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60|70"
                Fu.BildAnzeigen("SchraubenDIN84B.wmf", InfoBild, True, False)
            Case "DIN85B"
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "b", "d2", "k", "n", "r", "t", "Fw", "", "", "")
                Tabelle = "      3| 3|30|19| 6|1.8|0.8|1.2|0.9♪    3,5| 4|35|20| 7|2.1|0.8|1.4|1.1♪      4| 5|40|22| 8|2.4|1.0|1.6|1.3♪" &
                    "      5| 6|50|25|10|3.0|1.2|2.0|1.5♪      6| 8|50|28|12|3.6|1.6|2.4|1.9♪      8|10|55|34|16|4.8|2.0|3.2|2.4♪    8x1|10|55|34|16|4.8|2.0|3.2|2.4♪" &
                    "     10|12|60|40|20|6.0|2.5|4.0|3.0♪10x1,25|12|60|40|20|6.0|2.5|4.0|3.0"
                Fu.BildAnzeigen("SchraubenDIN85B.wmf", InfoBild, True, False)
                Lägen = "3|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            ' Tabelle and Lägen stay empty, so the splits below yield a single empty table row and
            ' one empty L3 item.
            Case Else
                MsgBox("nix gewählt")
        End Select
        '----------------
        '   d einlesen
        '----------------
        LaGe = Listen.GewindeListen(AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr)
        L1.Items.Clear()
        L2.Rows.Clear()
        L3.Items.Clear()
        Trenner = Tabelle.Split("♪"c)
        ' Automatic sizing is off while rows are added, so column and row sizes are computed once
        ' after filling.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        For Index1 = 0 To Trenner.Length - 1
            Dim Spalten As Array = Trenner(Index1).Split("|")
            For Sp1 = 0 To LaGe.Anzahl - 1
                Dim Nenn As String = Spalten(0).ToString.Trim
                ' Exact text match on the trimmed name. For example, "10x1,25" appears only if the
                ' thread list has an entry with that nd. Exit For stops at the first match.
                If Nenn = LaGe.LG(Sp1).nd Then
                    L1.Items.Add("M " & Nenn)
                    ' Cell layout: cell 0 holds "M " plus the size, cells 1 to 3 hold values from
                    ' the thread list, and table fields 1 onward go to cells 4 onward.
                    Dim Zeile As Short = CShort(L2.Rows.Add())
                    L2.Rows.Item(Zeile).Cells(0).Value = "M " & Nenn
                    L2.Rows.Item(Zeile).Cells(1).Value = LaGe.LG(Sp1).MutterAußen
                    L2.Rows.Item(Zeile).Cells(2).Value = LaGe.LG(Sp1).BolzenAußen
                    L2.Rows.Item(Zeile).Cells(3).Value = LaGe.LG(Sp1).P
                    For Sp2 = 1 To Spalten.Length - 1
                        L2.Rows.Item(Zeile).Cells(Sp2 + 3).Value = Spalten(Sp2)
                    Next
                    ' After the loop Sp2 equals Spalten.Length, so the flank angle lands just
                    ' after the last table field. An ISO4762 row has 11 fields (cells 4 to 13,
                    ' angle in cell 14); an ISO1207 row has 7 (cells 4 to 9, angle in cell 10).
                    L2.Rows.Item(Zeile).Cells(Sp2 + 3).Value = LaGe.LG(Sp1).Flankenwinkel
                    Exit For
                End If
            Next
        Next

        ' Sizing is turned back on now that all rows are present.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        ' The stored size position must be lower than the number of rows kept for this thread
        ' type, since L1 and L2 are indexed with it directly.
        Index2 = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        L1.Text = L1.Items(Index2).ToString
        L2.Rows.Item(Index2).Selected = True
        ' FirstDisplayedScrollingRowIndex is below zero when no row is displayed, and in that case
        ' scrolling is not set.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = Index2
        '----------------
        '   Lägen einlesen
        '----------------
        Trenner = Lägen.Split("|"c)
        For Index1 = 0 To Trenner.Length - 1
            L3.Items.Add(Trenner(Index1).ToString)
        Next
        ' The stored length position must be lower than the number of length items just added.
        Index2 = AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste
        L3.Text = CStr(L3.Items.Item(Index2))
    End Sub

End Class
End Namespace
