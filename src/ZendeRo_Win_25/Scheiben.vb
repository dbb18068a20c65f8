' Shows a dialog for choosing a washer norm, a view and a size row, then draws that part through
' the CAD wrapper and hands the new drawing elements to an insert or replace routine. The choice
' for every norm (view and table row) lives in AkWahl. It is parsed from the stored "Wahl" setting
' on load and written back in the same format on closing. Selecting a node in L updates AkWahl; a
' change of norm makes ListeEinlesen rebuild L1 and L2 from built-in tables, and AnzeigeAK then
' enables only the controls that fit the view. Erstellen reads the stored row, builds point arrays
' for a side view, top view or revolved solid, and brackets the drawing between saving and
' restoring CAD state. The aktuall flag gates most handlers, so control changes made by code
' during loading, list rebuilding or minimizing neither persist settings nor trigger each other.
Imports System.ComponentModel

Namespace ZendeRo_Win_25
Public Class Scheiben
    ''' <summary>
    ''' Section name under which Reg keeps this form's defaults, window bounds, toolbar flags and
    ''' the serialized selection; the three checkboxes use the separate section "O_EI" instead.
    ''' </summary>
    Public Const Key As String = "M_SC"
    ''' <summary>
    ''' Gate for the event handlers: False (its default) through Form_Load, set True only at the end
    ''' of Form_Shown. Code that changes controls itself clears it and sets it back, so selection,
    ''' move, resize and checkbox handlers do not react to those changes.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Current selection: one Datensatz per norm plus the index of the active one, read from "Wahl"
    ''' in Form_Load and written back in Form_Closing.
    ''' </summary>
    Public AkWahl As ListenWahl
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' Normnamen must match both a root node name in L and a Case in ListeEinlesen and Erstellen.
    ''' AnsichsNr is the view suffix of a child node ("1", "2" or "4"), kept as text. PosListe is a
    ''' row index into that norm's size table and must stay below that table's row count.
    ''' </summary>
    Public Structure Datensatz
        Dim Normnamen As String
        Dim AnsichsNr As String
        Dim PosListe As Short
    End Structure
    ''' <summary>
    ''' PosDatenSatz indexes Daten; Daten holds one entry per norm segment of the stored "Wahl"
    ''' string, in the order they appear there.
    ''' </summary>
    Public Structure ListenWahl
        Dim Daten() As Datensatz
        Dim PosDatenSatz As Short
    End Structure
    '========================================================================================================================
    Private Sub Form_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        '------------------------------------------------ Variabeln ------------------------------------------------
        Dim ListeWahlK01, ListeWahlK02 As Array
        '------------------------------------------------ Defaultwerte ------------------------------------------------
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' Width and height bounds stored under Key, the same key later given to Fenster.Anpassen
        ' and Fenster.GrößeSichern; Hmin and Hmax are both 460.
        Reg.Vorgabe(Key, "Wmin", 350)
        Reg.Vorgabe(Key, "Wmax", 525)
        Reg.Vorgabe(Key, "Hmin", 460)
        Reg.Vorgabe(Key, "Hmax", 460)
        '
        Reg.Vorgabe(Key, "Wahl", "0♪ISO7089|1|14♪ISO7090|1|14♪ISO7091|1|4♪ISO7092|1|14♪ISO7093|1|9♪DIN6916|1|0")
        '
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        '-------------------------------------------- Daten aus ini übernehmen --------------------------------------------
        ListeWahlK01 = Reg.Lesen(Key, "Wahl").ToString.Split(New Char() {"♪"c})
        ' The first segment is converted implicitly to Short, so the stored string must start with
        ' a number before the first ♪.
        AkWahl.PosDatenSatz = ListeWahlK01(0)
        ' The upper bound Length - 2 leaves one slot per record after the leading index: seven
        ' segments give Daten(0) to Daten(5).
        ReDim AkWahl.Daten(ListeWahlK01.Length - 2)
        '
        mM.Checked = CBool(Reg.Lesen("O_EI", "mM"))
        vZ.Checked = CBool(Reg.Lesen("O_EI", "vZ"))
        mBo.Checked = CBool(Reg.Lesen("O_EI", "mBo"))
        '
        For i01 As Short = 1 To ListeWahlK01.Length - 1
            ListeWahlK02 = ListeWahlK01(i01).ToString.Split(New Char() {"|"c})
            With AkWahl.Daten(i01 - 1)
                .Normnamen = ListeWahlK02(0)
                .AnsichsNr = ListeWahlK02(1)
                .PosListe = ListeWahlK02(2)
            End With
        Next
        '-------------------------------------------------------------------------------------------
        aktuall = False
        ListeEinlesen()

        mnuTS.Cursor = Cursors.Hand
        ' Both toolbar flags are restored from Key before Fenster.Anpassen runs at the end of
        ' loading.
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        '-------------------------------------------------------------------------------------------
        Text = Sp.Sch(0) & Programm.Überschrift
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mBo.Text = Sp.A(5)
        L1T.Text = Sp.Sch(5)
        Visible = False
        '
        If CBool(Reg.Lesen("O_EI", "mTT")) = True Then
            ControlBox = True
            TT.Active = True
            L2.Columns(0).HeaderText = Sp.Sch(5)
            '
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsOK0.ToolTipText = "Fügt die gewählten Scheibe ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählten Scheibe mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Scheibe."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        '-------------------------------------------------------------------------------------------
        Call BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The tree is built only after the form is shown, while aktuall is still False. The
        ' selection BrowserAnzeige makes therefore does not go through L_AfterSelect. AnzeigeAK
        ' needs that selected node, and only after it runs are the handlers armed.
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        aktuall = True
    End Sub
    Private Sub Form_Closing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        Dim Inhalt As String
        With AkWahl
            ' Builds the same format Form_Load parses. With PosDatenSatz 2 and a first record
            ' ISO7089, view 1, row 14, the text starts "2♪ISO7089|1|14♪", and TrimEnd removes the
            ' ♪ left after the last record.
            Inhalt = .PosDatenSatz.ToString & "♪"
            For i As Short = 0 To .Daten.Length - 1
                With .Daten(i)
                    Inhalt &= .Normnamen & "|"
                    Inhalt &= .AnsichsNr & "|"
                    Inhalt &= .PosListe & "♪"
                End With
            Next
            Reg.Schreiben(Key, "Wahl", Inhalt.TrimEnd("♪"c))
        End With
    End Sub
    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' With mnuTsFix checked, the ESC control leaves the form open; mnuTsAus still closes it.
        If mnuTsFix.Checked = False Then Close()
    End Sub
    Private Sub HelpButton_Clicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Call HilfeDateiStart("scheiben.htm")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' Position is passed on only after Form_Shown, so moves made while the form is being set
        ' up are ignored.
        If aktuall = True Then Fenster.Schieben(Me)
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ' Hands the string kept in InfoBild.Tag and the picture's back color to the zoom view.
        Call ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub
    Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged
        ' Persisted to "O_EI" only once aktuall is True, so the assignments in Form_Load are not
        ' written back.
        If aktuall = True Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub
    Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged
        If aktuall = True Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub
    Private Sub mBo_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mBo.CheckedChanged
        If aktuall = True Then Reg.Schreiben("O_EI", "mBo", mBo.Checked)
    End Sub
    Private Sub Scheiben_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Size is saved only when aktuall is True; mnuTsMin clears the flag so a minimized size is
        ' not stored.
        If aktuall = True Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        ' Erstellen reads 0, 1 and 2 as single insert, repeated insert and replacement of a block,
        ' matching the tooltips set in Form_Load.
        Call Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Call Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Call Erstellen(2)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = True Then
            ' Only persisted when aktuall is True, whereas mnuTsFix below always writes its state;
            ' both then re-run Fenster.Anpassen with the new flag.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Call Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Cleared around the state change so the Move and Resize handlers it raises do not store
        ' the minimized window's position or size.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Call HilfeDateiStart("scheiben.htm")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        ' Toggles the tree display and then rebuilds the nodes, which also reselects the stored
        ' norm and view.
        BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        ' Ignored until Form_Shown has run and while ListeEinlesen or BrowserAnzeige changes the
        ' selection.
        If aktuall = True Then
            Dim NodesNamen As Array
            Dim akLnode As TreeNode = e.Node
            '
            NodesNamen = akLnode.Name.Split(New Char() {"_"c})
            If NodesNamen.Length > 1 Then
                ' Same norm as the active record: only the view changes, and the size table stays
                ' as it is.
                If NodesNamen(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                    AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = NodesNamen(1)
                Else
                    ' Other norm: find its record by exact name. If none matches, PosDatenSatz
                    ' stays and the view is written to the current record.
                    For i As Short = 0 To AkWahl.Daten.Length - 1
                        If NodesNamen(0) = AkWahl.Daten(i).Normnamen Then
                            AkWahl.PosDatenSatz = i
                            Exit For
                        End If
                    Next
                    AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = NodesNamen(1)
                    ' The reload runs with aktuall off so that refilling L1 and L2 cannot change
                    ' the new record's PosListe; ListeEinlesen then reselects the row stored for
                    ' that norm.
                    aktuall = False
                    ListeEinlesen()
                    aktuall = True
                End If
            Else
                ' A root node keeps the record's AnsichsNr. The table is reloaded only when the
                ' root belongs to a different norm, found by prefix match on Normnamen.
                If NodesNamen(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                    For i As Short = 0 To AkWahl.Daten.Length - 1
                        If AkWahl.Daten(i).Normnamen.StartsWith(NodesNamen(0)) Then
                            AkWahl.PosDatenSatz = i
                            aktuall = False
                            ListeEinlesen()
                            aktuall = True
                            Exit For
                        End If
                    Next
                End If
            End If
            ' Runs after every handled selection, roots included, so the controls follow the node
            ' level and view.
            AnzeigeAK()
        End If
    End Sub
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        ' View "0" does nothing; any other view acts like mnuTsOK0. Erstellen itself still skips
        ' root nodes.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case "0"
            Case Else
                Call Erstellen(0)
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds L from scratch: six roots, each with children suffixed _1, _2 and _4. These keys
    ''' are the NORM_VIEW form split by L_AfterSelect and matched by Erstellen.
    ''' </summary>
    Private Sub BrowserAnzeige()
        Dim Nodes() As TreeNode
        Dim nodeColl As TreeNodeCollection
        Dim KLName As String
        '----------------------------- einlesen der Bäume --------------------------------
        L.Nodes.Clear()
        '----------------------------------------------------------------- Baum ISO7089
        KLName = "ISO7089"
        nodeColl = L.Nodes
        With nodeColl
            With .Add(KLName, KLName & " (DIN 125A)", 0, 0)
                With .Nodes.Add(KLName & "_1", Sp.A(98), 0, 0)
                End With
                With .Nodes.Add(KLName & "_2", Sp.A(97), 1, 1)
                End With
                With .Nodes.Add(KLName & "_4", Sp.A(102), 2, 2)
                    ' With ProgArtWahl 0 the _4 node is grayed and tagged "2D". Erstellen draws
                    ' only for nodes whose Tag is Nothing, so such a node can be selected but
                    ' creates nothing.
                    If Programm.ProgArtWahl = 0 Then
                        .ForeColor = Color.Gray
                        .Tag = "2D"
                    End If
                End With
            End With
        End With
        '----------------------------------------------------------------- Baum ISO7090
        KLName = "ISO7090"
        nodeColl = L.Nodes
        With nodeColl
            With .Add(KLName, KLName & " (DIN 125B)", 3, 3)
                With .Nodes.Add(KLName & "_1", Sp.A(98), 3, 3)
                End With
                With .Nodes.Add(KLName & "_2", Sp.A(97), 4, 4)
                End With
                With .Nodes.Add(KLName & "_4", Sp.A(102), 6, 6)
                    If Programm.ProgArtWahl = 0 Then
                        .ForeColor = Color.Gray
                        .Tag = "2D"
                    End If
                End With
            End With
        End With
        '----------------------------------------------------------------- Baum ISO7091
        KLName = "ISO7091"
        nodeColl = L.Nodes
        With nodeColl
            With .Add(KLName, KLName & " (DIN 126)", 7, 7)
                With .Nodes.Add(KLName & "_1", Sp.A(98), 7, 7)
                End With
                With .Nodes.Add(KLName & "_2", Sp.A(97), 8, 8)
                End With
                With .Nodes.Add(KLName & "_4", Sp.A(102), 9, 9)
                    If Programm.ProgArtWahl = 0 Then
                        .ForeColor = Color.Gray
                        .Tag = "2D"
                    End If
                End With
            End With
        End With
        '----------------------------------------------------------------- Baum ISO7092
        KLName = "ISO7092"
        nodeColl = L.Nodes
        With nodeColl
            With .Add(KLName, KLName & " (DIN 433)", 10, 10)
                With .Nodes.Add(KLName & "_1", Sp.A(98), 10, 10)
                End With
                With .Nodes.Add(KLName & "_2", Sp.A(97), 11, 11)
                End With
                With .Nodes.Add(KLName & "_4", Sp.A(102), 12, 12)
                    If Programm.ProgArtWahl = 0 Then
                        .ForeColor = Color.Gray
                        .Tag = "2D"
                    End If
                End With
            End With
        End With
        '----------------------------------------------------------------- Baum ISO7093
        KLName = "ISO7093"
        nodeColl = L.Nodes
        With nodeColl
            With .Add(KLName, KLName & " (DIN 9021)", 13, 13)
                With .Nodes.Add(KLName & "_1", Sp.A(98), 13, 13)
                End With
                With .Nodes.Add(KLName & "_2", Sp.A(97), 14, 14)
                End With
                With .Nodes.Add(KLName & "_4", Sp.A(102), 15, 15)
                    If Programm.ProgArtWahl = 0 Then
                        .ForeColor = Color.Gray
                        .Tag = "2D"
                    End If
                End With
            End With
        End With
        '----------------------------------------------------------------- Baum DIN6916
        KLName = "DIN6916"
        nodeColl = L.Nodes
        With nodeColl
            With .Add(KLName, KLName, 16, 16)
                With .Nodes.Add(KLName & "_1", Sp.A(98), 16, 16)
                End With
                With .Nodes.Add(KLName & "_2", Sp.A(97), 17, 17)
                End With
                With .Nodes.Add(KLName & "_4", Sp.A(102), 19, 19)
                    If Programm.ProgArtWahl = 0 Then
                        .ForeColor = Color.Gray
                        .Tag = "2D"
                    End If
                End With
            End With
        End With
        '------------------------------------------------- aktuellen Knoten markieren -------------------------------------------------
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Searches all levels for the active record's key, e.g. ISO7093_2. The found node
            ' becomes L.SelectedNode, which AnzeigeAK and Erstellen read.
            Nodes = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                ' The found node is expanded only for a view other than "0", then selected.
                If .AnsichsNr <> "0" Then Nodes(0).Expand()
                L.SelectedNode = Nodes(0)
            End If
        End With
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall = True Then
                ' Mirrors the list into the grid: index 5 in L1 selects and scrolls to row 5 of
                ' L2. Any exception from the grid access is caught and dropped.
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        ' Nothing to store when the grid has no selected row.
        If L2.SelectedRows.Count = 0 Then Exit Sub
        If aktuall = True Then
            ' aktuall is dropped while L1.Text changes, so L1_SelectedIndexChanged does not select
            ' back into the grid.
            aktuall = False
            ' The row index becomes PosListe of the active norm; Erstellen later reads the
            ' dimensions from this row, and Form_Closing saves it.
            AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index
            L1.Text = L1.Items(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
            aktuall = True
        End If
    End Sub
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' Converts AnsichsNr to a number and draws a single insert for any view above 0.
        If CDbl(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr) > 0 Then Call Erstellen(0)
    End Sub
    '---------------------------------------------------------------- Listen ---------------------------------------------------------------
    Private Sub ListeEinlesen()
        '--------------------------------------------- Variabeln ----------------------------------------------
        Dim ZLBreak As String = ""
        '------------------------------------------------------------------------------------------------------
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            ' Picks the dimension table and picture for the active norm. Rows are separated by ♪
            ' and cells by |, with the size first, then d1, d2 and s (DIN6916 adds c), using
            ' decimal commas. ISO7089 and ISO7090 share one table and differ only in the picture.
            Case "ISO7089", "ISO7090"
                TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
                ' A row such as "M 8  | 8,4| 17,0| 1,6" yields the L1 entry "M 8" and grid cells
                ' that keep their spaces (" 8,4", " 17,0", " 1,6"); Erstellen passes these to
                ' StringInDouble.
                ZLBreak = "M 1,6| 1,7|  4,0| 0,3♪" &
                          "M 1,7| 1,8|  4,5| 0,3♪" &
                          "M 2  | 2,2|  5,0| 0,3♪" &
                          "M 2,3| 2,5|  6,0| 0,5♪" &
                          "M 2,5| 2,7|  6,5| 0,5♪" &
                          "M 2,6| 2,8|  7,0| 0,5♪" &
                          "M 3  | 3,2|  7,0| 0,5♪" &
                          "M 3,5| 3,7|  8,0| 0,5♪" &
                          "M 4  | 4,3|  9,0| 0,8♪" &
                          "M 5  | 5,3| 10,0| 1,0♪" &
                          "M 6  | 6,4| 12,5| 1,6♪" &
                          "M 7  | 7,4| 14,0| 1,6♪" &
                          "M 8  | 8,4| 17,0| 1,6♪" &
                          "M 10 |10,5| 21,0| 2,0♪" &
                          "M 12 |  13| 24,0| 2,5♪" &
                          "M 14 |  15| 28,0| 2,5♪" &
                          "M 16 |  17| 30,0| 3,0♪" &
                          "M 18 |  19| 34,0| 3,0♪" &
                          "M 20 |  21| 37,0| 3,0♪" &
                          "M 22 |  23| 39,0| 3,0♪" &
                          "M 24 |  25| 44,0| 4,0♪" &
                          "M 26 |  27| 50,0| 4,0♪" &
                          "M 27 |  28| 50,0| 4,0♪" &
                          "M 28 |  29| 50,0| 4,0♪" &
                          "M 30 |  31| 56,0| 4,0♪" &
                          "M 32 |  33| 60,0| 5,0♪" &
                          "M 33 |  34| 60,0| 5,0♪" &
                          "M 35 |  36| 66,0| 5,0♪" &
                          "M 36 |  37| 66,0| 5,0♪" &
                          "M 38 |  39| 72,0| 6,0♪" &
                          "M 39 |  40| 72,0| 6,0♪" &
                          "M 40 |  41| 72,0| 6,0♪" &
                          "M 42 |  43| 78,0| 7,0♪" &
                          "M 45 |  46| 85,0| 7,0♪" &
                          "M 48 |  50| 92,0| 8,0♪" &
                          "M 50 |  52| 92,0| 8,0♪" &
                          "M 52 |  54| 98,0| 8,0♪" &
                          "M 55 |  57|105,0| 9,0♪" &
                          "M 56 |  58|105,0| 9,0♪" &
                          "M 58 |  60|110,0| 9,0♪" &
                          "M 60 |  62|110,0| 9,0♪" &
                          "M 64 |  66|115,0| 9,0♪" &
                          "M 68 |  70|120,0|10,0♪" &
                          "M 72 |  74|125,0|10,0♪" &
                          "M 76 |  78|135,0|10,0♪" &
                          "M 80 |  82|140,0|12,0♪" &
                          "M 85 |  87|145,0|12,0♪" &
                          "M 90 |  93|160,0|12,0♪" &
                          "M 95 |  98|165,0|12,0♪" &
                          "M 100| 104|175,0|14,0♪" &
                          "M 105| 109|180,0|14,0♪" &
                          "M 110| 114|185,0|14,0♪" &
                          "M 115| 119|200,0|14,0♪" &
                          "M 120| 124|210,0|16,0♪" &
                          "M 125| 129|220,0|16,0♪" &
                          "M 130| 134|220,0|16,0♪" &
                          "M 135| 139|230,0|16,0♪" &
                          "M 140| 144|240,0|18,0♪" &
                          "M 145| 149|250,0|18,0♪" &
                          "M 150| 155|250,0|18,0"
                '
                Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                    ' The inner Select only chooses the picture for the two norms that share the
                    ' table.
                    Case "ISO7089" : Call BildAnzeigen("Scheiben125A.wmf", InfoBild, True, False)
                    Case "ISO7090" : Call BildAnzeigen("Scheiben125B.wmf", InfoBild, True, False)
                End Select
            Case "ISO7091"
                TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
                ZLBreak = "M 5 | 5,5|10|1,0♪" &
                          "M 6 | 6,6|12|1,6♪" &
                          "M 8 | 9,0|16|1,6♪" &
                          "M 10|11,0|20|2,0♪" &
                          "M 12|13,5|24|2,5♪" &
                          "M 14|15,5|28|2,5♪" &
                          "M 16|17,5|30|3,0♪" &
                          "M 18|20,0|34|3,0♪" &
                          "M 20|22,0|37|3,0♪" &
                          "M 22|24,0|39|3,0♪" &
                          "M 27|26,0|44|4,0♪" &
                          "M 30|30,0|50|4,0♪" &
                          "M 33|33,0|56|4,0♪" &
                          "M 36|36,0|60|5,0♪" &
                          "M 39|39,0|66|5,0♪" &
                          "M 42|42,0|72|6,0♪" &
                          "M 45|45,0|78|7,0♪" &
                          "M 48|48,0|85|7,0♪" &
                          "M 52|52,0|92|8,0"
                Call BildAnzeigen("Scheiben7091.wmf", InfoBild, True, False)
            Case "ISO7092"
                TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
                ZLBreak = "M 1,4| 1,5| 3,0|0,3♪" &
                          "M 1,6| 1,7| 3,5|0,3♪" &
                          "M 1,8| 1,9| 4,0|0,3♪" &
                          "M 2  | 2,2| 4,5|0,3♪" &
                          "M 2,3| 2,5| 5,0|0,5♪" &
                          "M 2,5| 2,7| 5,0|0,5♪" &
                          "M 2,6| 2,8| 5,0|0,5♪" &
                          "M 3  | 3,2| 6,0|0,5♪" &
                          "M 3,5| 3,7| 7,0|0,5♪" &
                          "M 4  | 4,3| 8,0|0,5♪" &
                          "M 5  | 5,3| 9,0|1,0♪" &
                          "M 6  | 6,4|11,0|1,6♪" &
                          "M 8  | 8,4|15,0|1,6♪" &
                          "M 10 |10,5|18,0|1,6♪" &
                          "M 12 |13,0|20,0|2,0♪" &
                          "M 14 |15,0|24,0|2,5♪" &
                          "M 16 |17,0|28,0|2,5♪" &
                          "M 18 |19,0|30,0|2,5♪" &
                          "M 20 |21,0|34,0|3,0"
                Call BildAnzeigen("Scheiben7092.wmf", InfoBild, True, False)
            Case "ISO7093"
                TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
                ZLBreak = "M 2,5| 2,7| 8,0|0,8♪" &
                          "M 3  | 3,2| 9,0|0,8♪" &
                          "M 3,5| 3,7|11,0|0,8♪" &
                          "M 4  | 4,3|12,0|1,0♪" &
                          "M 5  | 5,3|15,0|1,6♪" &
                          "M 6  | 6,4|18,0|1,6♪" &
                          "M 7  | 7,4|22,0|2,0♪" &
                          "M 8  | 8,4|25,0|2,0♪" &
                          "M 10 |10,5|30,0|2,5♪" &
                          "M 12 |13,0|40,0|3,0♪" &
                          "M 14 |15,0|45,0|3,0♪" &
                          "M 16 |17,0|50,0|3,0♪" &
                          "M 18 |19,0|56,0|4,0♪" &
                          "M 20 |21,0|60,0|4,0♪" &
                          "M 24 |26,0|72,0|5,0♪" &
                          "M 30 |33,0|92,0|6,0"
                Call BildAnzeigen("Scheiben9021A.wmf", InfoBild, True, False)
            Case "DIN6916"
                ' Only this norm gets a fifth column c, and only Erstellen's DIN6916 branches read
                ' cell 4.
                TabKopf("M", "d1", "d2", "s", "c", "", "", "", "", "", "", "", "", "", "")
                ZLBreak = "M 12|13|24|3|1,6♪" &
                          "M 16|17|30|4|1,6♪" &
                          "M 20|21|37|4|2,0♪" &
                          "M 22|23|39|4|2,0♪" &
                          "M 24|25|44|4|2,0♪" &
                          "M 27|28|50|5|2,5♪" &
                          "M 30|31|56|5|2,5"
                Call BildAnzeigen("Scheiben6916.wmf", InfoBild, True, False)
            Case Else
                ' An unknown norm only shows a message; ZLBreak stays empty and splits into a
                ' single empty row.
                MsgBox("nix gewählt")
        End Select
        ' Both controls are emptied so that list index and grid row index stay equal, which
        ' L1_SelectedIndexChanged and L2_SelectionChanged rely on.
        L1.Items.Clear()
        '
        L2.Rows.Clear()
        ' Autosizing is off during the fill so columns and rows are measured once afterwards
        ' instead of on every cell write.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        '
        Dim Spalte02, Spalte03 As Array
        Dim NeueZeile As Short
        Spalte02 = ZLBreak.Split(New Char() {"♪"c})
        For i02 As Short = 0 To Spalte02.Length - 1
            Spalte03 = Spalte02(i02).Split("|")
            L1.Items.Add(Spalte03(0).ToString.Trim)
            ' Rows.Add returns the new row's index. Cell i03 goes to column i03, so a row must not
            ' have more parts than TabKopf created columns.
            NeueZeile = L2.Rows.Add
            For i03 As Short = 0 To Spalte03.Length - 1
                L2.Rows(NeueZeile).Cells(i03).Value = Spalte03(i03).ToString
            Next
        Next
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        '
        Dim Akpos As Short = AkWahl.Daten(AkWahl.PosDatenSatz).PosListe
        L1.Text = L1.Items(Akpos).ToString
        L2.Rows(Akpos).Selected = True
        ' Scrolls only when the grid reports a displayed row; the property is -1 when none is
        ' shown.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = Akpos
    End Sub
    ''' <summary>
    ''' Rebuilds L2's columns from up to fifteen header texts, skipping empty ones. Each new column
    ''' is made non-sortable by the fixed index n - 1, so non-empty headers must come first and
    ''' empty ones only at the end; the callers here pass four or five leading headers.
    ''' </summary>
    Private Sub TabKopf(W1 As String, W2 As String, W3 As String, W4 As String, W5 As String, W6 As String, W7 As String, W8 As String, W9 As String, W10 As String, W11 As String, W12 As String, W13 As String, W14 As String, W15 As String)
        ' aktuall is saved and restored, so a caller that already had it False keeps it False
        ' after the columns change.
        Dim sperre As Boolean = aktuall
        aktuall = False
        With L2.Columns
            .Clear()
            Select Case W1
                Case ""
                Case Else
                    .Add(W1, W1)
                    .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W2
                Case ""
                Case Else
                    .Add(W2, W2)
                    .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W3
                Case ""
                Case Else
                    .Add(W3, W3)
                    .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W4
                Case ""
                Case Else
                    .Add(W4, W4)
                    .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W5
                Case ""
                Case Else
                    .Add(W5, W5)
                    .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W6
                Case ""
                Case Else
                    .Add(W6, W6)
                    .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W7
                Case ""
                Case Else
                    .Add(W7, W7)
                    .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W8
                Case ""
                Case Else
                    .Add(W8, W8)
                    .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W9
                Case ""
                Case Else
                    .Add(W9, W9)
                    .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W10
                Case ""
                Case Else
                    .Add(W10, W10)
                    .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W11
                Case ""
                Case Else
                    .Add(W11, W11)
                    .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W12
                Case ""
                Case Else
                    .Add(W12, W12)
                    .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W13
                Case ""
                Case Else
                    .Add(W13, W13)
                    .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W14
                Case ""
                Case Else
                    .Add(W14, W14)
                    .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
            Select Case W15
                Case ""
                Case Else
                    .Add(W14, W14)
                    .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
        End With
        aktuall = sperre
    End Sub

    ''' <summary>
    ''' Enables controls by node level and view; ListeEinlesen and Erstellen do not depend on it,
    ''' but the user can only trigger creation through what it leaves enabled.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim WerteAnzeigen() As Boolean
        '
        If L.SelectedNode.Level = 0 Then
            ReDim WerteAnzeigen(4)
        Else
            ' Views 1 and 2 enable everything. View 4 disables vZ and mBo, whose state the 3D
            ' branches of Erstellen never read, and keeps mM, which they use for the center line.
            Select Case CInt(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr)
                Case 1, 2
                    WerteAnzeigen = {True, True, True, True, True}
                Case 4
                    WerteAnzeigen = {True, True, False, False, True}
            End Select
        End If
        ' Index 0 drives L1T and L1, 1 mM, 2 vZ, 3 mBo and 4 all three create items.
        L1T.Enabled = WerteAnzeigen(0)
        L1.Enabled = WerteAnzeigen(0)
        '
        mM.Enabled = WerteAnzeigen(1)
        vZ.Enabled = WerteAnzeigen(2)
        mBo.Enabled = WerteAnzeigen(3)
        mnuTsOK0.Enabled = WerteAnzeigen(4)
        mnuTsOK1.Enabled = WerteAnzeigen(4)
        mnuTsOk2.Enabled = WerteAnzeigen(4)
    End Sub
    ''' <summary>
    ''' Draws the stored norm, view and row, collects the range of newly created elements, and
    ''' passes it to the 3D or 2D insert or replace routine chosen by WieErstellen.
    ''' </summary>
    Private Sub Erstellen(WieErstellen As Short)
        Dim Kopfdurchmesser, DurchmesserSchraubkopf, EndmesserSkecke, Kantenradius As Double
        Dim AnfangElement, EndElement As Integer
        Dim p1(0, 2) As Double
        ' Only child nodes without a Tag draw; roots and the grayed 3D nodes tagged "2D" leave
        ' without touching the window or the CAD state.
        If L.SelectedNode.Level > 0 Then
            If L.SelectedNode.Tag Is Nothing Then
                If CAD.Start(True, True, Nothing) = True Then
                    ' The window is switched off during drawing; the paper-space exits and the end
                    ' of this branch switch it back on.
                    Fenster.EinAus(Me, False, True)
                    '-------------------------------------------------------------------------------------
                    CAD.ZurückAnfang()
                    CAD.StatusAnzeige(Sp.Sch(0), False, True)
                    CAD.BksSichernWsetzen()
                    CAD.AltParameterSichern()
                    ' Index of the last element before drawing; together with EndElement it covers
                    ' exactly what this call adds, which is the range rotated, moved and handed to
                    ' the insert routines.
                    AnfangElement = CAD.LetztesElementIndex()
                    '-------------------------------------------------------------------------------------
                    Dim Winkel As Double
                    Dim Schraubendurchmesser As String
                    Dim Ergebnis As Object
                    ' Reads the row stored in PosListe rather than L2's current selection;
                    ' L2_SelectionChanged keeps both the same.
                    Dim L2Komplett As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
                    ' All points are built as offsets from p1, which is the origin here.
                    p1(0, 0) = 0
                    p1(0, 1) = 0
                    p1(0, 2) = 0
                    Winkel = 0
                    '
                    Dim Übergröße As Double = CDbl(Reg.Lesen("O_EI", "MlÜs"))
                    Dim blockname As String = ""
                    Dim bemaßung As String = Kopfdurchmesser.ToString()
                    ' Going by the code, Kopfdurchmesser takes column d1, DurchmesserSchraubkopf
                    ' d2 and EndmesserSkecke s; Kantenradius takes c for DIN6916 only and stays 0
                    ' for every other norm.
                    Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                        Case "ISO7089"
                            blockname = "ASK|007089"
                            Schraubendurchmesser = CStr(L2Komplett.Cells(0).Value)
                            Kopfdurchmesser = StringInDouble(L2Komplett.Cells(1).Value)
                            DurchmesserSchraubkopf = StringInDouble(L2Komplett.Cells(2).Value)
                            EndmesserSkecke = StringInDouble(L2Komplett.Cells(3).Value)
                            ' Size text without the letter M: "M 8" gives "8".
                            bemaßung = Schraubendurchmesser.Replace("M", "").Trim()
                        Case "ISO7090"
                            blockname = "ASK|007090"
                            Schraubendurchmesser = CStr(L2Komplett.Cells(0).Value)
                            Kopfdurchmesser = StringInDouble(L2Komplett.Cells(1).Value)
                            DurchmesserSchraubkopf = StringInDouble(L2Komplett.Cells(2).Value)
                            EndmesserSkecke = StringInDouble(L2Komplett.Cells(3).Value)
                            bemaßung = Schraubendurchmesser.Replace("M", "").Trim()
                        Case "ISO7091"
                            blockname = "ASK|007091"
                            Schraubendurchmesser = CStr(L2Komplett.Cells(0).Value)
                            Kopfdurchmesser = StringInDouble(L2Komplett.Cells(1).Value)
                            DurchmesserSchraubkopf = StringInDouble(L2Komplett.Cells(2).Value)
                            EndmesserSkecke = StringInDouble(L2Komplett.Cells(3).Value)
                            bemaßung = Schraubendurchmesser.Replace("M", "").Trim()
                        Case "ISO7092"
                            blockname = "ASK|007092"
                            Schraubendurchmesser = CStr(L2Komplett.Cells(0).Value)
                            Kopfdurchmesser = StringInDouble(L2Komplett.Cells(1).Value)
                            DurchmesserSchraubkopf = StringInDouble(L2Komplett.Cells(2).Value)
                            EndmesserSkecke = StringInDouble(L2Komplett.Cells(3).Value)
                            bemaßung = Schraubendurchmesser.Replace("M", "").Trim()
                        Case "ISO7093"
                            blockname = "ASK|007093"
                            Schraubendurchmesser = CStr(L2Komplett.Cells(0).Value)
                            Kopfdurchmesser = StringInDouble(L2Komplett.Cells(1).Value)
                            DurchmesserSchraubkopf = StringInDouble(L2Komplett.Cells(2).Value)
                            EndmesserSkecke = StringInDouble(L2Komplett.Cells(3).Value)
                            bemaßung = Schraubendurchmesser.Replace("M", "").Trim()
                        Case "DIN6916"
                            blockname = "ASK|006916"
                            Schraubendurchmesser = CStr(L2Komplett.Cells(0).Value)
                            Kopfdurchmesser = StringInDouble(L2Komplett.Cells(1).Value)
                            DurchmesserSchraubkopf = StringInDouble(L2Komplett.Cells(2).Value)
                            EndmesserSkecke = StringInDouble(L2Komplett.Cells(3).Value)
                            Kantenradius = StringInDouble(L2Komplett.Cells(4).Value)
                            ' For DIN6916 the text is d1 as a number instead of the size text.
                            bemaßung = Kopfdurchmesser.ToString()
                        Case Else
                    End Select
                    '
                    Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                        ' Side section without chamfer: a rectangle d2 wide and s deep below the
                        ' origin, plus vertical hole edges at ±d1/2. For row M 8 with d1 8.4, d2
                        ' 17 and s 1.6, the corners lie at x ±8.5 and y 0 and -1.6, and the hole
                        ' edges at x ±4.2.
                        Case "ISO7089_1", "ISO7091_1", "ISO7092_1", "ISO7093_1"
                            Dim p02(9, 3) As Double
                            Winkel = 270
                            p02(0, 0) = p1(0, 0) - DurchmesserSchraubkopf / 2
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = 0
                            p02(1, 0) = p02(0, 0) + DurchmesserSchraubkopf
                            p02(1, 1) = p02(0, 1)
                            p02(1, 2) = 0
                            p02(2, 0) = p02(1, 0)
                            p02(2, 1) = p02(1, 1) - EndmesserSkecke
                            p02(2, 2) = 0
                            p02(3, 0) = p02(0, 0)
                            p02(3, 1) = p02(0, 1) - EndmesserSkecke
                            p02(3, 2) = 0
                            p02(4, 0) = p1(0, 0) - Kopfdurchmesser / 2
                            p02(4, 1) = p1(0, 1)
                            p02(4, 2) = 0
                            p02(5, 0) = p02(4, 0)
                            p02(5, 1) = p02(4, 1) - EndmesserSkecke
                            p02(5, 2) = 0
                            p02(6, 0) = p1(0, 0) + Kopfdurchmesser / 2
                            p02(6, 1) = p1(0, 1)
                            p02(6, 2) = 0
                            p02(7, 0) = p02(6, 0)
                            p02(7, 1) = p02(6, 1) - EndmesserSkecke
                            p02(7, 2) = 0
                            p02(8, 0) = p1(0, 0)
                            p02(8, 1) = p1(0, 1) + Übergröße
                            p02(8, 2) = 0
                            p02(9, 0) = p1(0, 0)
                            p02(9, 1) = p1(0, 1) - EndmesserSkecke - Übergröße
                            p02(9, 2) = 0
                            ' vZ selects setting 3 instead of 1 for the outline; the mBo edges
                            ' always use 3 and the mM center line uses 5.
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            ' Indices 0 and 3 select the four rectangle corners built first.
                            Ergebnis = CAD.AddLwPolyline(p02, 0, 3, True)
                            If mBo.Checked = True Then
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(p02, 4, 5, 0, 0)
                                CAD.AddLine(p02, 6, 7, 0, 0)
                            End If
                            ' Vertical center line from Übergröße above the top face to Übergröße
                            ' below the bottom face.
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(p02, 8, 9, 0, 0)
                            End If
                        ' Side section with the top outer corners cut by r = s/2 in both
                        ' directions. For M 8 (d2 17, s 1.6, r 0.8) the outline runs (-7.7,0),
                        ' (7.7,0), (8.5,-0.8), (8.5,-1.6), (-8.5,-1.6), (-8.5,-0.8).
                        Case "ISO7090_1" '7090 2D
                            Dim p02(11, 3) As Double
                            Dim r As Double = EndmesserSkecke / 2
                            Winkel = 270
                            p02(0, 0) = p1(0, 0) - DurchmesserSchraubkopf / 2 + r
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = 0
                            p02(1, 0) = p02(0, 0) + DurchmesserSchraubkopf - r - r
                            p02(1, 1) = p02(0, 1)
                            p02(1, 2) = 0
                            p02(2, 0) = p02(1, 0) + r
                            p02(2, 1) = p02(1, 1) - r
                            p02(2, 2) = 0
                            p02(3, 0) = p02(2, 0)
                            p02(3, 1) = p02(2, 1) - r
                            p02(3, 2) = 0
                            p02(4, 0) = p02(3, 0) - DurchmesserSchraubkopf
                            p02(4, 1) = p02(3, 1)
                            p02(4, 2) = 0
                            p02(5, 0) = p02(4, 0)
                            p02(5, 1) = p02(4, 1) + r
                            p02(5, 2) = 0
                            p02(6, 0) = p1(0, 0) - Kopfdurchmesser / 2
                            p02(6, 1) = p1(0, 1)
                            p02(6, 2) = 0
                            p02(7, 0) = p02(6, 0)
                            p02(7, 1) = p02(6, 1) - EndmesserSkecke
                            p02(7, 2) = 0
                            p02(8, 0) = p1(0, 0) + Kopfdurchmesser / 2
                            p02(8, 1) = p1(0, 1)
                            p02(8, 2) = 0
                            p02(9, 0) = p02(8, 0)
                            p02(9, 1) = p02(8, 1) - EndmesserSkecke
                            p02(9, 2) = 0
                            p02(10, 0) = p1(0, 0)
                            p02(10, 1) = p1(0, 1) + Übergröße
                            p02(10, 2) = 0
                            p02(11, 0) = p1(0, 0)
                            p02(11, 1) = p1(0, 1) - EndmesserSkecke - Übergröße
                            p02(11, 2) = 0
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            ' Indices 0 and 5 select the six outline points; hole edges and center
                            ' line come from points 6 to 11.
                            Ergebnis = CAD.AddLwPolyline(p02, 0, 5, True)
                            If mBo.Checked = True Then
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(p02, 6, 7, 0, 0)
                                CAD.AddLine(p02, 8, 9, 0, 0)
                            End If
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(p02, 10, 11, 0, 0)
                            End If
                        ' Same six-point outer outline as ISO7090, but the hole edges start with a
                        ' slope of c. For M 12 (d1 13, d2 24, s 3, c 1.6) the left edge runs
                        ' (-8.1,0), (-6.5,-1.6), (-6.5,-3), mirrored on the right.
                        Case "DIN6916_1" '6916 2D
                            Dim p02(13, 3) As Double
                            Dim r As Double = EndmesserSkecke / 2
                            Winkel = 270
                            p02(0, 0) = p1(0, 0) - DurchmesserSchraubkopf / 2 + r
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = 0
                            p02(1, 0) = p02(0, 0) + DurchmesserSchraubkopf - r - r
                            p02(1, 1) = p02(0, 1)
                            p02(1, 2) = 0
                            p02(2, 0) = p02(1, 0) + r
                            p02(2, 1) = p02(1, 1) - r
                            p02(2, 2) = 0
                            p02(3, 0) = p02(2, 0)
                            p02(3, 1) = p02(2, 1) - r
                            p02(3, 2) = 0
                            p02(4, 0) = p02(3, 0) - DurchmesserSchraubkopf
                            p02(4, 1) = p02(3, 1)
                            p02(4, 2) = 0
                            p02(5, 0) = p02(4, 0)
                            p02(5, 1) = p02(4, 1) + r
                            p02(5, 2) = 0
                            p02(6, 0) = p1(0, 0) - Kopfdurchmesser / 2 - Kantenradius
                            p02(6, 1) = p1(0, 1)
                            p02(6, 2) = 0
                            p02(7, 0) = p1(0, 0) - Kopfdurchmesser / 2
                            p02(7, 1) = p1(0, 1) - Kantenradius
                            p02(7, 2) = 0
                            p02(8, 0) = p02(7, 0)
                            p02(8, 1) = p02(6, 1) - EndmesserSkecke
                            p02(8, 2) = 0
                            p02(9, 0) = p1(0, 0) + Kopfdurchmesser / 2 + Kantenradius
                            p02(9, 1) = p02(6, 1)
                            p02(9, 2) = 0
                            p02(10, 0) = p1(0, 0) + Kopfdurchmesser / 2
                            p02(10, 1) = p02(7, 1)
                            p02(10, 2) = 0
                            p02(11, 0) = p02(10, 0)
                            p02(11, 1) = p02(8, 1)
                            p02(11, 2) = 0
                            p02(12, 0) = p1(0, 0)
                            p02(12, 1) = p1(0, 1) + Übergröße
                            p02(12, 2) = 0
                            p02(13, 0) = p1(0, 0)
                            p02(13, 1) = p1(0, 1) - EndmesserSkecke - Übergröße
                            p02(13, 2) = 0
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            Ergebnis = CAD.AddLwPolyline(p02, 0, 5, True)
                            If mBo.Checked = True Then
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                ' The two hole edges are open polylines, points 6 to 8 and 9 to
                                ' 11; the line from 7 to 10 joins the points where the slopes end.
                                CAD.AddLwPolyline(p02, 6, 8, False)
                                CAD.AddLwPolyline(p02, 9, 11, False)
                                CAD.AddLine(p02, 7, 10, 0, 0)
                            End If
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                Ergebnis = CAD.AddLine(p02, 12, 13, 0, 0)
                            End If
                        ' Top view for every norm: circles about the origin whose radius is stored
                        ' in the fourth column, plus two crossing center lines d2/2 + Übergröße
                        ' long on each side.
                        Case "ISO7089_2", "ISO7090_2", "ISO7091_2", "ISO7092_2", "ISO7093_2", "DIN6916_2" '7089\90\91\92\93\DIN16 2D
                            Dim p02(7, 3) As Double
                            Dim r As Double = EndmesserSkecke / 2
                            Winkel = 270
                            p02(0, 0) = p1(0, 0) - DurchmesserSchraubkopf / 2 - Übergröße
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = 0
                            p02(1, 0) = p1(0, 0) + DurchmesserSchraubkopf / 2 + Übergröße
                            p02(1, 1) = p1(0, 1)
                            p02(1, 2) = 0
                            p02(2, 0) = p1(0, 0)
                            p02(2, 1) = p1(0, 1) + DurchmesserSchraubkopf / 2 + Übergröße
                            p02(2, 2) = 0
                            p02(3, 0) = p1(0, 0)
                            p02(3, 1) = p1(0, 1) - DurchmesserSchraubkopf / 2 - Übergröße
                            p02(3, 2) = 0
                            p02(4, 0) = p1(0, 0)
                            p02(4, 1) = p1(0, 1)
                            p02(4, 2) = 0
                            p02(4, 3) = DurchmesserSchraubkopf / 2
                            p02(5, 0) = p1(0, 0)
                            p02(5, 1) = p1(0, 1)
                            p02(5, 2) = 0
                            p02(5, 3) = Kopfdurchmesser / 2
                            p02(6, 0) = p1(0, 0)
                            p02(6, 1) = p1(0, 1)
                            p02(6, 2) = 0
                            ' Radius d2/2 - s/2; for M 8 with d2 17 and s 1.6 that is 7.7, drawn
                            ' in every top view whatever mBo says.
                            p02(6, 3) = DurchmesserSchraubkopf / 2 - r
                            p02(7, 0) = p1(0, 0)
                            p02(7, 1) = p1(0, 1)
                            p02(7, 2) = 0
                            ' d1/2 + c; outside DIN6916 Kantenradius is 0, so this radius equals
                            ' that of circle 5.
                            p02(7, 3) = Kopfdurchmesser / 2 + Kantenradius
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            ' Circle 4 is the outer edge (8.5 for M 8). Circles 5 and 7 follow
                            ' only with mBo checked, circle 6 always.
                            Ergebnis = CAD.AddCircle(p02, 4)
                            If mBo.Checked = True Then
                                CAD.AddCircle(p02, 5)
                                CAD.AddCircle(p02, 7)
                            End If
                            CAD.AddCircle(p02, 6)
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(p02, 0, 1, 0, 0)
                                CAD.AddLine(p02, 2, 3, 0, 0)
                            End If
                        ' 3D for flat washers: a closed rectangular profile from x = d1/2 to d2/2
                        ' and y 0 to -s is revolved. For M 8 the points are (4.2,0), (8.5,0),
                        ' (8.5,-1.6), (4.2,-1.6) and back to (4.2,0).
                        Case "ISO7089_4", "ISO7091_4", "ISO7092_4", "ISO7093_4" ' 7089\91\92\93 3D
                            Dim p02(8, 3) As Double
                            Winkel = 0
                            ' In paper space nothing is drawn: the CAD state is restored, the
                            ' window is switched back on and the method ends early, because the
                            ' normal restore at the end would otherwise be skipped.
                            If CAD.ImPapierbereich() = True Then
                                CAD.StatusAnzeige("", False, True)
                                CAD.AltParameterSetzen()
                                CAD.BksSetzen()
                                CAD.ZurückEnde()
                                Fenster.EinAus(Me, True, True)
                                Exit Sub
                            End If
                            p02(0, 0) = p1(0, 0) + Kopfdurchmesser / 2
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = p1(0, 2)
                            p02(1, 0) = p1(0, 0) + DurchmesserSchraubkopf / 2
                            p02(1, 1) = p02(0, 1)
                            p02(1, 2) = p1(0, 2)
                            p02(2, 0) = p02(1, 0)
                            p02(2, 1) = p02(1, 1) - EndmesserSkecke
                            p02(2, 2) = p1(0, 2)
                            p02(3, 0) = p02(0, 0)
                            p02(3, 1) = p02(2, 1)
                            p02(3, 2) = p1(0, 2)
                            p02(4, 0) = p02(0, 0)
                            p02(4, 1) = p02(0, 1)
                            p02(4, 2) = p1(0, 2)
                            p02(5, 0) = p1(0, 0)
                            p02(5, 1) = p1(0, 1) + Übergröße
                            p02(5, 2) = 0
                            p02(6, 0) = p1(0, 0)
                            p02(6, 1) = p1(0, 1) - EndmesserSkecke - Übergröße
                            p02(6, 2) = 0
                            p02(7, 0) = p1(0, 0)
                            p02(7, 1) = p1(0, 1)
                            p02(7, 2) = 0
                            ' p02(7) is the origin and p02(8) the vector (0, 1, 0); these two
                            ' entries are what the revolve call receives besides the region.
                            p02(8, 0) = 0
                            p02(8, 1) = 1
                            p02(8, 2) = 0
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' The region is built from points 0 to 4 and then revolved using
                            ' entries 7 and 8.
                            Ergebnis = CAD.AddRevolvedSolid(CAD.AddRegion(p02, 0, 4), p02, 7, 8)
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(p02, 5, 6, 0, 0)
                            End If
                            ' The range now includes the solid and, with mM checked, the center
                            ' line; both are rotated and moved together.
                            EndElement = CAD.LetztesElementIndex()
                            ' Everything from AnfangElement to EndElement is turned a quarter turn
                            ' about X, then shifted by s in the last MoveDistance argument, so the
                            ' profile that was built below y 0 is moved up by its thickness.
                            Call CAD.Rotate(AnfangElement, EndElement, p1, "X"c, Math.PI / 2)
                            Call CAD.MoveDistance(AnfangElement, EndElement, p1, 0, 0, EndmesserSkecke)
                        ' 3D with the outer top edge chamfered by r = s/2; for M 8 the profile is
                        ' (4.2,0), (7.7,0), (8.5,-0.8), (8.5,-1.6), (4.2,-1.6), (4.2,0).
                        Case "ISO7090_4" ' 7090 3D
                            Dim p02(9, 3) As Double
                            Dim r As Double = EndmesserSkecke / 2
                            Winkel = 0
                            If CAD.ImPapierbereich() = True Then
                                CAD.StatusAnzeige("", False, True)
                                CAD.AltParameterSetzen()
                                CAD.BksSetzen()
                                CAD.ZurückEnde()
                                Fenster.EinAus(Me, True, True)
                                Exit Sub
                            End If
                            p02(0, 0) = p1(0, 0) + Kopfdurchmesser / 2
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = 0
                            p02(1, 0) = p1(0, 0) + DurchmesserSchraubkopf / 2 - r
                            p02(1, 1) = p1(0, 1)
                            p02(1, 2) = p1(0, 2)
                            p02(2, 0) = p02(1, 0) + r
                            p02(2, 1) = p02(1, 1) - r
                            p02(2, 2) = p1(0, 2)
                            p02(3, 0) = p02(2, 0)
                            p02(3, 1) = p02(2, 1) - r
                            p02(3, 2) = p1(0, 2)
                            p02(4, 0) = p02(0, 0)
                            p02(4, 1) = p02(3, 1)
                            p02(4, 2) = p1(0, 2)
                            p02(5, 0) = p02(0, 0)
                            p02(5, 1) = p02(0, 1)
                            p02(5, 2) = p1(0, 2)
                            p02(6, 0) = p1(0, 0)
                            p02(6, 1) = p1(0, 1) + Übergröße
                            p02(6, 2) = 0
                            p02(7, 0) = p1(0, 0)
                            p02(7, 1) = p1(0, 1) - EndmesserSkecke - Übergröße
                            p02(7, 2) = 0
                            p02(8, 0) = p1(0, 0)
                            p02(8, 1) = p1(0, 1)
                            p02(8, 2) = 0
                            p02(9, 0) = 0
                            p02(9, 1) = 1
                            p02(9, 2) = 0
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' Six profile points this time, so the region spans 0 to 5 and the
                            ' origin and direction move to 8 and 9.
                            Ergebnis = CAD.AddRevolvedSolid(CAD.AddRegion(p02, 0, 5), p02, 8, 9)
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(p02, 6, 7, 0, 0)
                            End If
                            EndElement = CAD.LetztesElementIndex()
                            Ergebnis = CAD.Rotate(AnfangElement, EndElement, p1, "X"c, Math.PI / 2)
                            Call CAD.MoveDistance(AnfangElement, EndElement, p1, 0, 0, EndmesserSkecke)
                        ' 3D with both the outer chamfer r = s/2 and the hole slope c. For M 12
                        ' the profile is (8.1,0), (10.5,0), (12,-1.5), (12,-3), (6.5,-3),
                        ' (6.5,-1.6) and back to (8.1,0).
                        Case "DIN6916_4" ' 3D
                            Dim p02(10, 3) As Double
                            Dim r As Double = EndmesserSkecke / 2
                            Winkel = 0
                            If CAD.ImPapierbereich() = True Then
                                CAD.StatusAnzeige("", False, True)
                                CAD.AltParameterSetzen()
                                CAD.BksSetzen()
                                CAD.ZurückEnde()
                                Fenster.EinAus(Me, True, True)
                                Exit Sub
                            End If
                            p02(0, 0) = p1(0, 0) + Kopfdurchmesser / 2 + Kantenradius
                            p02(0, 1) = p1(0, 1)
                            p02(0, 2) = 0
                            p02(1, 0) = p1(0, 0) + DurchmesserSchraubkopf / 2 - r
                            p02(1, 1) = p02(0, 1)
                            p02(1, 2) = 0
                            p02(2, 0) = p02(1, 0) + r
                            p02(2, 1) = p02(1, 1) - r
                            p02(2, 2) = 0
                            p02(3, 0) = p02(2, 0)
                            p02(3, 1) = p02(2, 1) - r
                            p02(3, 2) = 0
                            p02(4, 0) = p1(0, 0) + Kopfdurchmesser / 2
                            p02(4, 1) = p02(3, 1)
                            p02(4, 2) = 0
                            p02(5, 0) = p02(4, 0)
                            p02(5, 1) = p02(0, 1) - Kantenradius
                            p02(5, 2) = 0
                            p02(6, 0) = p02(0, 0)
                            p02(6, 1) = p02(0, 1)
                            p02(6, 2) = 0
                            p02(7, 0) = p1(0, 0)
                            p02(7, 1) = p1(0, 1) + Übergröße
                            p02(7, 2) = 0
                            p02(8, 0) = p1(0, 0)
                            p02(8, 1) = p1(0, 1) - EndmesserSkecke - Übergröße
                            p02(8, 2) = 0
                            p02(9, 0) = p1(0, 0)
                            p02(9, 1) = p1(0, 1)
                            p02(9, 2) = 0
                            p02(10, 0) = 0
                            p02(10, 1) = 1
                            p02(10, 2) = 0
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            ' Region from points 0 to 6, revolved using the origin in entry 9 and
                            ' the vector (0, 1, 0) in entry 10.
                            Ergebnis = CAD.AddRevolvedSolid(CAD.AddRegion(p02, 0, 6), p02, 9, 10)
                            If mM.Checked = True Then
                                NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(p02, 7, 8, 0, 0)
                            End If
                            EndElement = CAD.LetztesElementIndex()
                            Ergebnis = CAD.Rotate(AnfangElement, EndElement, p1, "X"c, Math.PI / 2)
                            Call CAD.MoveDistance(AnfangElement, EndElement, p1, 0, 0, EndmesserSkecke)
                    End Select
                    ' Read again after the Select, so the 2D views, which do not set it inside
                    ' their branch, also get the full range.
                    EndElement = CAD.LetztesElementIndex()
                    ' View 4 goes to the 3D routines and every other view to the 2D ones;
                    ' AnsichsNr is converted with CDbl.
                    If CDbl(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr) = 4 Then
                        '3D
                        Select Case WieErstellen
                            Case 0
                                ' Cases 0 and 1 differ only in the ninth argument: False for a
                                ' single insert, True for repeated insertion.
                                Call Einfügen("", Nothing, AnfangElement, EndElement, blockname, bemaßung, CShort(Winkel), 1, False, "", Nothing, Nothing, True)
                            Case 1
                                Call Einfügen("", Nothing, AnfangElement, EndElement, blockname, bemaßung, CShort(Winkel), 1, True, "", Nothing, Nothing, True)
                            Case 2
                                ' Replacement passes -1 in place of Winkel.
                                Call Tauschen(Nothing, AnfangElement, EndElement, blockname, bemaßung, -1, 1, False, "", Nothing)
                        End Select
                    Else
                        '2D
                        Select Case WieErstellen
                            Case 0
                                ' Same arguments as the 3D call except the last one, which
                                ' Einfügen2d does not take.
                                Call Einfügen2d("", Nothing, AnfangElement, EndElement, blockname, bemaßung, CShort(Winkel), 1, False, "", Nothing, Nothing)
                            Case 1
                                Call Einfügen2d("", Nothing, AnfangElement, EndElement, blockname, bemaßung, CShort(Winkel), 1, True, "", Nothing, Nothing)
                            Case 2
                                Call Tauschen2d(Nothing, AnfangElement, EndElement, blockname, bemaßung, "", Nothing, Nothing)
                        End Select
                    End If
                    '----------------------------------------------------------------------------------------
                    CAD.StatusAnzeige("", False, True)
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.ZurückEnde()
                End If
                ' Reached whether or not CAD.Start succeeded, so the window comes back on in both
                ' cases.
                Fenster.EinAus(Me, True, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mouse movement over the form, L or any toolbar item passes whether the form contains the
    ''' focus to Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTS.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        Call Fenster.InVordergrund(Me, ContainsFocus)
    End Sub
End Class
End Namespace
