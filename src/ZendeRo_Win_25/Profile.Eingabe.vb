' Part of the Profile form that drives the left-hand tree L and the numeric inputs Eingabe_0 to
' Eingabe_4. BrowserAnzeige rebuilds L from fixed node keys and texts from Sp, then reselects the
' node whose key was stored under "Lkey". Selecting a node stores its key again and calls
' AnzeigeAK, and double-clicking calls Erstellen(0). Every handler here returns at once while
' aktuall is False, so values set in code at that time are not written through Reg. Eingabe_3 and
' Eingabe_4 are coupled so that twice Eingabe_4 stays below Eingabe_3.
Imports System.Reflection.Emit

Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the form, tree L, its image list, the number 35 and this button to
    ''' Fu.BrowserUmschaltenMitBilderText with False; the switching itself is done there, and this
    ''' handler has no aktuall guard.
    ''' </summary>
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click

        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)

    End Sub

    ''' <summary>
    ''' Calls Erstellen with 0 for a double-click on any node, whether category, group or leaf, and
    ''' whether or not its Tag is "2D"; this handler checks nothing about the clicked node itself.
    ''' </summary>
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Erstellen(0)
    End Sub

    ''' <summary>
    ''' Stores the selected node's key so that the next BrowserAnzeige can restore the selection,
    ''' then refreshes through AnzeigeAK; while aktuall is False a selection changes neither "Lkey"
    ''' nor the display.
    ''' </summary>
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect

        If aktuall = False Then Exit Sub

        Dim schreibenNode As TreeNode
        schreibenNode = e.Node
        ' Name is the key given to Nodes.Add in BrowserAnzeige, for example "RO0402", so the
        ' stored value is that key string and must match a key built there to be found again.
        Reg.Schreiben(Key, "Lkey", schreibenNode.Name)

        AnzeigeAK()

    End Sub
    ''' <summary>
    ''' Clears and rebuilds the whole tree on each call, then restores the stored selection.
    ''' Top-level nodes are keyed by two letters (FL, VK, SK, RD, RO, US, LS, HP, TS, IT, IH),
    ''' groups by two more digits and entries by four more, e.g. "TS" &gt; "TS02" &gt; "TS0204".
    ''' Every key built here is unique in the tree, which lets the final Find return the one
    ''' matching node. The two numbers in each Add are the image index and the selected-image index,
    ''' always equal here.
    ''' </summary>
    Private Sub BrowserAnzeige()

        L.Nodes.Clear()
        Dim V As String      'anfangsbuchstabe
        Dim Nd As TreeNode
        Dim Pr As String
        Dim Nb As String
        Dim FN As TreeNode()
        V = "FL"
        ' The first four FL entries hang directly under the top-level node, with no two-digit
        ' group in between.
        Nd = L.Nodes.Add(V, Sp.Pro(3), 0, 0)
        Nd.Nodes.Add(V & "01", Sp.A(97), 0, 0) 'Länge
        Nd.Nodes.Add(V & "02", Sp.A(98), 1, 1) 'Breite
        Nd.Nodes.Add(V & "03", Sp.A(99), 2, 2) 'Höhe
        Nd.Nodes.Add(V & "04", Sp.A(102), 3, 3) 'Herstellen

        ' When ProgArtWahl is 0 the last child of the current Nd, which here is the Sp.A(102)
        ' entry, is drawn gray and tagged "2D". Because it uses Nodes.Count - 1 of whatever Nd
        ' points to now, each such block must follow the Adds of its own group; adding a node
        ' after the Sp.A(102) line would tag the wrong entry.
        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' L.Nodes.Item(V) looks up the top-level node by its key, so FL05 becomes a sibling of
        ' FL01 to FL04 under FL and carries its own four entries; Nd now points at FL05, so the
        ' next gray block tags FL0504.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "05", Sp.Pro(52), 0, 0) 'Länge
        Nd.Nodes.Add(V & "0501", Sp.A(97), 0, 0) 'Länge
        Nd.Nodes.Add(V & "0502", Sp.A(98), 1, 1) 'Breite
        Nd.Nodes.Add(V & "0503", Sp.A(99), 2, 2) 'Höhe
        Nd.Nodes.Add(V & "0504", Sp.A(102), 3, 3) 'Herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' VK has only three entries, and its last one, VK03, is the Sp.A(102) entry the following
        ' block may gray.
        V = "VK"
        Nd = L.Nodes.Add(V, Sp.Pro(4), 4, 4)
        Nd.Nodes.Add(V & "01", Sp.A(97), 4, 4) 'Länge
        Nd.Nodes.Add(V & "02", Sp.A(98), 2, 2) 'Breite
        Nd.Nodes.Add(V & "03", Sp.A(102), 5, 5) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "SK"
        Nd = L.Nodes.Add(V, Sp.Pro(5), 6, 6)
        ' SK entries use four-digit keys directly under the top-level node with no "SK01" group,
        ' so key length alone does not tell the depth of a node.
        Nd.Nodes.Add(V & "0101", Sp.A(97), 6, 6) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(98), 7, 7) 'Breite
        Nd.Nodes.Add(V & "0103", Sp.A(99), 8, 8) 'Breite
        Nd.Nodes.Add(V & "0104", Sp.A(102), 9, 9) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "RD"
        Nd = L.Nodes.Add(V, Sp.Pro(6), 10, 10)
        Nd.Nodes.Add(V & "01", Sp.A(97), 10, 10) 'Länge
        ' Image 2 is shared by FL03, VK02 and RD02; image indexes repeat across groups and are not
        ' unique per node.
        Nd.Nodes.Add(V & "02", Sp.A(98), 2, 2) 'Breite
        Nd.Nodes.Add(V & "03", Sp.A(102), 11, 11)  'herstellen


        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' RO mixes levels: RO01 to RO03 sit directly under RO, while RO04 to RO06 are groups with
        ' their own entries; the block below, run while Nd is still RO itself, tags RO03.
        V = "RO"
        Nd = L.Nodes.Add(V, Sp.Pro(7), 12, 12)
        Nd.Nodes.Add(V & "01", Sp.A(97), 12, 12) 'Länge
        Nd.Nodes.Add(V & "02", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "03", Sp.A(102), 14, 14) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' From here Nd points at each RO group in turn, so each following gray block tags that
        ' group's fourth entry, e.g. RO0403.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "04", Sp.Pro(48), 12, 12) 'Aufnahme oben innen
        Nd.Nodes.Add(V & "0401", Sp.A(97), 12, 12) 'Länge
        Nd.Nodes.Add(V & "0402", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0403", Sp.A(102), 14, 14) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "05", Sp.Pro(49), 12, 12) 'Aufnahme mittig innen
        Nd.Nodes.Add(V & "0501", Sp.A(97), 12, 12) 'Länge
        Nd.Nodes.Add(V & "0502", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0503", Sp.A(102), 14, 14) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "06", Sp.Pro(53), 12, 12) 'Aufnahme mittig mitte
        Nd.Nodes.Add(V & "0601", Sp.A(97), 12, 12) 'Länge
        Nd.Nodes.Add(V & "0602", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0603", Sp.A(102), 14, 14) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "US"
        ' US has no direct entries; Nd is reassigned to the US01 group on the next line before any
        ' entry is added.
        Nd = L.Nodes.Add(V, Sp.Pro(8), 15, 15)
        Nd = L.Nodes.Item(V).Nodes.Add(V & "01", Sp.Pro(21), 15, 15) 'Trennbruch
        Nd.Nodes.Add(V & "0101", Sp.A(97), 15, 15) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(98), 16, 16) 'Breite
        ' Sp.A(100) comes before Sp.A(99) here, which keeps the Sp.A(102) entry last so the gray
        ' block still tags US0105.
        Nd.Nodes.Add(V & "0103", Sp.A(100), 17, 17) 'Breite
        Nd.Nodes.Add(V & "0104", Sp.A(99), 18, 18) 'Breite
        Nd.Nodes.Add(V & "0105", Sp.A(102), 19, 19) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' US02 repeats the entry layout of US01 with its own key prefix and a different image for
        ' the group and its first entry.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "02", Sp.Pro(54), 52, 52) 'Trennbruch

        Nd.Nodes.Add(V & "0201", Sp.A(97), 52, 52) 'Länge
        Nd.Nodes.Add(V & "0202", Sp.A(98), 16, 16) 'Breite
        Nd.Nodes.Add(V & "0203", Sp.A(100), 17, 17) 'Breite
        Nd.Nodes.Add(V & "0204", Sp.A(99), 18, 18) 'Breite
        Nd.Nodes.Add(V & "0205", Sp.A(102), 19, 19) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If


        V = "LS"
        ' LS groups are added in the order 03, 01, 02, 04, so LS03 appears first unless L sorts
        ' its nodes; keys do not follow display order.
        Nd = L.Nodes.Add(V, Sp.Pro(9), 20, 20)


        Nd = L.Nodes.Item(V).Nodes.Add(V & "03", Sp.Pro(24), 21, 21) 'Spindel
        Nd.Nodes.Add(V & "0301", Sp.A(97), 21, 21) 'Länge
        ' The two Sp.A(99) entries share a text and differ only in key and image, so code must
        ' tell them apart by Name, not by Text.
        Nd.Nodes.Add(V & "0302", Sp.A(99), 22, 22) 'Höhe
        Nd.Nodes.Add(V & "0303", Sp.A(99), 23, 23) 'Höhe
        Nd.Nodes.Add(V & "0304", Sp.A(102), 24, 24) 'herstellen


        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If


        Nd = L.Nodes.Item(V).Nodes.Add(V & "01", Sp.Pro(23), 20, 20) 'Trennbruch
        Nd.Nodes.Add(V & "0101", Sp.A(97), 20, 20) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(99), 22, 22) 'Höhe
        Nd.Nodes.Add(V & "0103", Sp.A(99), 23, 23) 'Höhe
        Nd.Nodes.Add(V & "0104", Sp.A(102), 25, 25) 'Auflage

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If


        ' LS02 and LS04 have six entries each, so the Sp.A(102) entry tagged below has the suffix
        ' 06 rather than 04.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "02", Sp.Pro(22), 26, 26) 'Winkelbruch
        Nd.Nodes.Add(V & "0201", Sp.A(97), 26, 26) 'Länge
        Nd.Nodes.Add(V & "0202", Sp.A(99), 27, 27) 'Höhe
        Nd.Nodes.Add(V & "0203", Sp.A(99), 28, 28) 'Höhe
        Nd.Nodes.Add(V & "0204", Sp.A(98), 22, 22) 'Breite
        Nd.Nodes.Add(V & "0205", Sp.A(100), 23, 23) 'Breite
        Nd.Nodes.Add(V & "0206", Sp.A(102), 29, 29) 'Auflage

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If


        Nd = L.Nodes.Item(V).Nodes.Add(V & "04", Sp.Pro(55), 26, 26) 'Kunstofffenster'
        Nd.Nodes.Add(V & "0401", Sp.A(97), 26, 26) 'Länge
        Nd.Nodes.Add(V & "0402", Sp.A(99), 27, 27) 'Höhe
        Nd.Nodes.Add(V & "0403", Sp.A(99), 28, 28) 'Höhe
        Nd.Nodes.Add(V & "0404", Sp.A(98), 22, 22) 'Breite
        Nd.Nodes.Add(V & "0405", Sp.A(100), 23, 23) 'Breite
        Nd.Nodes.Add(V & "0406", Sp.A(102), 29, 29) 'Auflage

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "HP"
        ' The literal "HP" must equal V, because the groups below find their parent through
        ' L.Nodes.Item(V).
        Nd = L.Nodes.Add("HP", Sp.Pro(10), 30, 30)
        'Hp lochen
        Nd = L.Nodes.Item(V).Nodes.Add(V & "01", Sp.Pro(25), 31, 31) 'lochen
        Nd.Nodes.Add(V & "0101", Sp.A(97), 31, 31) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0103", Sp.A(102), 32, 32) 'herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' HP02, HP04 and HP06 list Sp.A(99) before Sp.A(98), the reverse of HP01, HP03 and HP05;
        ' each still ends with Sp.A(102).
        Nd = L.Nodes.Item(V).Nodes.Add(V & "02", Sp.Pro(26), 33, 33) 'Aussparung innen
        Nd.Nodes.Add(V & "0201", Sp.A(97), 33, 33) 'Länge
        Nd.Nodes.Add(V & "0202", Sp.A(99), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0203", Sp.A(98), 16, 16) 'Breite
        Nd.Nodes.Add(V & "0204", Sp.A(102), 34, 34) 'herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "03", Sp.Pro(27), 35, 35) 'erhöhung vorder
        Nd.Nodes.Add(V & "0301", Sp.A(97), 35, 35) 'Länge
        Nd.Nodes.Add(V & "0302", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0303", Sp.A(102), 32, 32) 'herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "04", Sp.Pro(28), 30, 30) 'Aussparung vorne
        Nd.Nodes.Add(V & "0401", Sp.A(97), 30, 30) 'Länge
        Nd.Nodes.Add(V & "0402", Sp.A(99), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0403", Sp.A(98), 16, 16) 'Breite
        Nd.Nodes.Add(V & "0404", Sp.A(102), 34, 34) 'herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If


        ' HP05 and HP06 repeat the layouts of HP01 and HP02 with other Sp.Pro texts and keys.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "05", Sp.Pro(56), 31, 31) 'lochen
        Nd.Nodes.Add(V & "0501", Sp.A(97), 31, 31) 'Länge
        Nd.Nodes.Add(V & "0502", Sp.A(98), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0503", Sp.A(102), 32, 32) 'herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "06", Sp.Pro(57), 33, 33) 'Aussparung innen
        Nd.Nodes.Add(V & "0601", Sp.A(97), 33, 33) 'Länge
        Nd.Nodes.Add(V & "0602", Sp.A(99), 13, 13) 'Breite
        Nd.Nodes.Add(V & "0603", Sp.A(98), 16, 16) 'Breite
        Nd.Nodes.Add(V & "0604", Sp.A(102), 34, 34) 'herstellen

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "TS"
        ' As with "HP", the literal key must equal V for the group lookups that follow.
        Nd = L.Nodes.Add("TS", Sp.Pro(11), 36, 36)

        ' Every TS group has five entries ending with Sp.A(102) on image 40, so each gray block
        ' below tags the entry with suffix 05.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "01", Sp.Pro(29), 36, 36) 'Rechteck
        Nd.Nodes.Add(V & "0101", Sp.A(97), 36, 36) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(99), 37, 37) 'Höhe
        Nd.Nodes.Add(V & "0103", Sp.A(98), 38, 38) 'Breite
        Nd.Nodes.Add(V & "0104", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0105", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "02", Sp.Pro(30), 41, 41) 'Trapez
        Nd.Nodes.Add(V & "0201", Sp.A(97), 41, 41) 'Länge
        Nd.Nodes.Add(V & "0202", Sp.A(99), 37, 37) 'Höhe
        Nd.Nodes.Add(V & "0203", Sp.A(98), 38, 38) 'Breite
        Nd.Nodes.Add(V & "0204", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0205", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "03", Sp.Pro(31), 42, 42) 'Dreieck
        Nd.Nodes.Add(V & "0301", Sp.A(97), 42, 42) 'Länge
        Nd.Nodes.Add(V & "0302", Sp.A(99), 37, 37) 'Höhe
        Nd.Nodes.Add(V & "0303", Sp.A(98), 38, 38) 'Breite
        Nd.Nodes.Add(V & "0304", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0305", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "04", Sp.Pro(58), 36, 36) 'Fenster
        Nd.Nodes.Add(V & "0401", Sp.A(97), 36, 36) 'Länge
        Nd.Nodes.Add(V & "0402", Sp.A(99), 37, 37) 'Höhe
        Nd.Nodes.Add(V & "0403", Sp.A(98), 38, 38) 'Breite
        Nd.Nodes.Add(V & "0404", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0405", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "IT"

        ' As with "HP", the literal "IT" must match V; IT then gets nine groups, IT01 to IT09,
        ' each with four entries ending in Sp.A(102).
        Nd = L.Nodes.Add("IT", Sp.Pro(12), 47, 47)

        Nd = L.Nodes.Item(V).Nodes.Add(V & "01", Sp.Pro(39), 47, 47) 'Rechteck
        Nd.Nodes.Add(V & "0101", Sp.A(97), 47, 47) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0103", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0104", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "02", Sp.Pro(40), 50, 50) 'Trapez
        Nd.Nodes.Add(V & "0201", Sp.A(97), 50, 50) 'Länge
        Nd.Nodes.Add(V & "0202", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0203", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0204", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "03", Sp.Pro(41), 50, 50)  'Dreieck
        Nd.Nodes.Add(V & "0301", Sp.A(97), 50, 50) 'Länge
        Nd.Nodes.Add(V & "0302", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0303", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0304", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "04", Sp.Pro(42), 50, 50) 'Trapez gleichschenklig
        Nd.Nodes.Add(V & "0401", Sp.A(97), 50, 50) 'Länge
        Nd.Nodes.Add(V & "0402", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0403", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0404", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "05", Sp.Pro(43), 50, 50) 'Trapez gleichschenklig
        Nd.Nodes.Add(V & "0501", Sp.A(97), 50, 50) 'Länge
        Nd.Nodes.Add(V & "0502", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0503", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0504", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' IT06 to IT09 switch to image 51 for the group and its first entry, while their other
        ' entries keep images 48, 39 and 49.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "06", Sp.Pro(44), 51, 51) 'Halbkreis
        Nd.Nodes.Add(V & "0601", Sp.A(97), 51, 51) 'Länge
        Nd.Nodes.Add(V & "0602", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0603", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0604", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "07", Sp.Pro(45), 51, 51) 'Halbkreis
        Nd.Nodes.Add(V & "0701", Sp.A(97), 51, 51) 'Länge
        Nd.Nodes.Add(V & "0702", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0703", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0704", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "08", Sp.Pro(46), 51, 51) 'Dreiviertel
        Nd.Nodes.Add(V & "0801", Sp.A(97), 51, 51) 'Länge
        Nd.Nodes.Add(V & "0802", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0803", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0804", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "09", Sp.Pro(47), 51, 51) 'Dreiviertel
        Nd.Nodes.Add(V & "0901", Sp.A(97), 51, 51) 'Länge
        Nd.Nodes.Add(V & "0902", Sp.A(99), 48, 48) 'Höhe
        Nd.Nodes.Add(V & "0903", Sp.A(98), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0904", Sp.A(102), 49, 49) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        V = "IH"


        ' As with "HP", the literal "IH" must match V for the L.Nodes.Item(V) lookups below.
        Nd = L.Nodes.Add("IH", Sp.Pro(13), 43, 43)

        ' IH01 lists its entries as Höhe on image 37 and Breite on 38, while IH02 to IH04 swap
        ' these two images.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "01", Sp.Pro(34), 41, 41) 'Rechteck
        Nd.Nodes.Add(V & "0101", Sp.A(97), 41, 41) 'Länge
        Nd.Nodes.Add(V & "0102", Sp.A(99), 37, 37) 'Höhe
        Nd.Nodes.Add(V & "0103", Sp.A(98), 38, 38) 'Breite
        Nd.Nodes.Add(V & "0104", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0105", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "02", Sp.Pro(35), 43, 43) 'Trapez
        Nd.Nodes.Add(V & "0201", Sp.A(97), 43, 43) 'Länge
        Nd.Nodes.Add(V & "0202", Sp.A(99), 38, 38) 'Höhe
        Nd.Nodes.Add(V & "0203", Sp.A(98), 37, 37) 'Breite
        Nd.Nodes.Add(V & "0204", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0205", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "03", Sp.Pro(36), 44, 44) 'Dreieck
        Nd.Nodes.Add(V & "0301", Sp.A(97), 44, 44) 'Länge
        Nd.Nodes.Add(V & "0302", Sp.A(99), 38, 38) 'Höhe
        Nd.Nodes.Add(V & "0303", Sp.A(98), 37, 37) 'Breite
        Nd.Nodes.Add(V & "0304", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0305", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        Nd = L.Nodes.Item(V).Nodes.Add(V & "04", Sp.Pro(37), 45, 45) 'Fenster
        Nd.Nodes.Add(V & "0401", Sp.A(97), 45, 45) 'Länge
        Nd.Nodes.Add(V & "0402", Sp.A(99), 38, 38) 'Höhe
        Nd.Nodes.Add(V & "0403", Sp.A(98), 37, 37) 'Breite
        Nd.Nodes.Add(V & "0404", Sp.A(100), 39, 39) 'Schräge
        Nd.Nodes.Add(V & "0405", Sp.A(102), 40, 40) 'Schräge

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' In IH05, Sp.A(99) and Sp.A(100) both use image 38; the gray block still tags the fifth
        ' entry, IH0505.
        Nd = L.Nodes.Item(V).Nodes.Add(V & "05", Sp.Pro(38), 46, 46) 'Rechteck mit ausschnitt
        Nd.Nodes.Add(V & "0501", Sp.A(97), 46, 46) 'Länge
        Nd.Nodes.Add(V & "0502", Sp.A(99), 38, 38) 'Höhe
        Nd.Nodes.Add(V & "0503", Sp.A(98), 39, 39) 'Breite
        Nd.Nodes.Add(V & "0504", Sp.A(100), 38, 38) 'Breite
        Nd.Nodes.Add(V & "0505", Sp.A(102), 40, 40) 'Breite

        If Programm.ProgArtWahl = 0 Then
            Nd.Nodes(Nd.Nodes.Count - 1).ForeColor = Color.Gray
            Nd.Nodes(Nd.Nodes.Count - 1).Tag = "2D"
        End If

        ' *************************************
        ' Auswahl dumpf die Datei
        ' ******************************

        Pr = CStr(Reg.Lesen(Key, "Lkey"))
        ' Searches the whole tree including all children for nodes whose key equals the stored
        ' value; the result is empty when no built key matches it.
        FN = L.Nodes.Find(Pr, True)                               'Nodekey holen
        ' A non-zero Length counts as True, so the selection is restored only when a node was
        ' found.
        If FN.Length Then
            ' The first two characters of any key name its top-level node, e.g. "IT0302" gives
            ' "IT"; every key built above is at least two characters long, so Substring(0, 2)
            ' succeeds for a found key.
            Nb = Pr.Substring(0, 2)
            L.Nodes.Item(Nb).Expand()
            ' Setting SelectedNode raises AfterSelect, which writes "Lkey" back and calls
            ' AnzeigeAK when aktuall is True at that moment.
            L.SelectedNode = FN(0)
            L.Update()

        End If

    End Sub

    ''' <summary>
    ''' Each value is written under its own name for the current Key, so a change of Key keeps
    ''' separate saved inputs.
    ''' </summary>
    Private Sub Eingabe_0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_0.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "Ein_0", Eingabe_0.Value)
    End Sub
    Private Sub Eingabe_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_1.ValueChanged

        If aktuall = False Then Exit Sub

        Reg.Schreiben(Key, "Ein_1", Eingabe_1.Value)

    End Sub
    Private Sub Eingabe_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_2.ValueChanged

        If aktuall = False Then Exit Sub

        Reg.Schreiben(Key, "Ein_2", Eingabe_2.Value)

    End Sub
    ''' <summary>
    ''' "Ein_3" is written before Eingabe_4 is checked, so the stored Eingabe_3 is always the value
    ''' the user set.
    ''' </summary>
    Private Sub Eingabe_3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_3.ValueChanged
        If aktuall = False Then Exit Sub

        Reg.Schreiben(Key, "Ein_3", Eingabe_3.Value)

        ' Lowers Eingabe_4 when twice its value reaches or exceeds Eingabe_3. With Eingabe_3 = 10 and
        ' Eingabe_4 = 6, 10 < 12 holds, so Eingabe_4 becomes 4.9. Setting Eingabe_4 raises
        ' Eingabe_4_ValueChanged, which saves "Ein_4". The new value must lie within Eingabe_4's
        ' Minimum and Maximum, or the setter throws.
        If Eingabe_3.Value <= (Eingabe_4.Value * 2) Then Eingabe_4.Value = (Eingabe_3.Value / 2) - 0.1


    End Sub
    ''' <summary>
    ''' Stores Eingabe_4 only once twice its value is below Eingabe_3. Otherwise it sets Eingabe_4
    ''' to half of Eingabe_3 minus 0.1, which raises this handler again; with Eingabe_3 = 10 and
    ''' Eingabe_4 = 5, the inner call sees 10 &gt; 9.8 and stores 4.9, then the outer call stores
    ''' 4.9 once more. The new value always satisfies the check, because twice it equals Eingabe_3
    ''' minus 0.2, so the nesting stops after one level.
    ''' </summary>
    Private Sub Eingabe_4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_4.ValueChanged
        If aktuall = False Then Exit Sub

        If Eingabe_3.Value > (Eingabe_4.Value * 2) Then
            Reg.Schreiben(Key, "Ein_4", Eingabe_4.Value)
        Else
            Eingabe_4.Value = (Eingabe_3.Value / 2) - 0.1
            Reg.Schreiben(Key, "Ein_4", Eingabe_4.Value)
        End If


    End Sub

    ''' <summary>
    ''' Each Messen_n button hands the form and its matching Eingabe_n to CAD.Eingabe_Messen; what
    ''' is measured and how the control is filled is decided there.
    ''' </summary>
    Private Sub Messen_0_Click(sender As Object, e As EventArgs) Handles Messen_0.Click

        If aktuall = False Then Exit Sub

        CAD.Eingabe_Messen(Me, Eingabe_0)

    End Sub

    ''' <summary>
    ''' Same pattern as Messen_0, paired with Eingabe_1.
    ''' </summary>
    Private Sub Messen_1_Click(sender As Object, e As EventArgs) Handles Messen_1.Click

        If aktuall = False Then Exit Sub

        CAD.Eingabe_Messen(Me, Eingabe_1)

    End Sub
    Private Sub Messen_2_Click(sender As Object, e As EventArgs) Handles Messen_2.Click
        If aktuall = False Then Exit Sub

        CAD.Eingabe_Messen(Me, Eingabe_2)

    End Sub

    ''' <summary>
    ''' Paired with Eingabe_3; a value set there would pass through Eingabe_3_ValueChanged and its
    ''' coupling to Eingabe_4.
    ''' </summary>
    Private Sub Messen_3_Click(sender As Object, e As EventArgs) Handles Messen_3.Click
        If aktuall = False Then Exit Sub

        CAD.Eingabe_Messen(Me, Eingabe_3)
    End Sub

    Private Sub Messen_4_Click(sender As Object, e As EventArgs) Handles Messen_4.Click
        If aktuall = False Then Exit Sub

        CAD.Eingabe_Messen(Me, Eingabe_4)

    End Sub

    ''' <summary>
    ''' The check boxes are stored under the fixed name "O_EI", not under the Key used for the
    ''' Eingabe values, so their saved state does not follow a change of Key.
    ''' </summary>
    Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged

        If aktuall = False Then Exit Sub

        Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub

    Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged

        If aktuall = False Then Exit Sub

        Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    Private Sub mB_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mB.CheckedChanged

        If aktuall = False Then Exit Sub

        Reg.Schreiben("O_EI", "mB", mB.Checked)
    End Sub

    Private Sub mH_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mH.CheckedChanged
        If aktuall = False Then Exit Sub

        Reg.Schreiben("O_EI", "mH", mH.Checked)
    End Sub

    ''' <summary>
    ''' Unlike mM, vZ, mB and mH, iSch also calls AnzeigeAK, so only this box refreshes the display
    ''' as soon as it changes.
    ''' </summary>
    Private Sub iSch_CheckedChanged(sender As Object, e As EventArgs) Handles iSch.CheckedChanged

        If aktuall = False Then Exit Sub

        Reg.Schreiben("O_EI", "iSch", iSch.Checked)

        AnzeigeAK()
    End Sub
End Class
End Namespace
