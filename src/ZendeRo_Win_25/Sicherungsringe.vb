' Provides a tool window for DIN 471 and DIN 472 retaining rings: the tree picks norm and view,
' the combo box and grid pick a size, and the menu commands draw that size into the CAD drawing as
' a block. AkWahl keeps one record per norm (view, grid row) plus the index of the active record;
' Form_Load restores it from the "Wahl" setting and FormClosing saves it. aktuall stays False
' until Form_Shown ends and is cleared around programmatic changes, so handlers neither store
' settings nor echo selections. Erstellen turns the chosen grid row into a point table, draws from
' it and hands the new entities to Block.
Imports ZendeRo_Win_25.Definitionen

Namespace ZendeRo_Win_25
Public Class Sicherungsringe
    ''' <summary>
    ''' Section key under which Reg and Fenster keep this window's own settings (position, size
    ''' limits, selection, menu toggles); the checkbox and tooltip options shared with other tools
    ''' live under the separate "O_EI" key instead.
    ''' </summary>
    Public Const Key As String = "M_SR"
    ''' <summary>
    ''' Gate for the event handlers: False during loading, while lists are rebuilt and while
    ''' minimizing, so selection, move, resize and checkbox handlers neither write settings nor
    ''' react to changes the code makes itself.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Daten holds one record per norm, in the order stored in the "Wahl" setting, and PosDatenSatz
    ''' indexes the active one; every method that reads Daten(PosDatenSatz) relies on that index
    ''' lying inside the array.
    ''' </summary>
    Private AkWahl As ListenWahl
    ''' <summary>
    ''' State remembered for one norm: Normnamen matches a top-level tree node key, AnsichsNr is the
    ''' view digit after the underscore of a child key (for example "4" in "DIN471-S_4"), and
    ''' PosListe is the grid row last chosen for that norm.
    ''' </summary>
    Structure Datensatz
        'Ansichten
        Public Normnamen As String
        Public AnsichsNr As String
        'Listen
        Public PosListe As Short
    End Structure
    Structure ListenWahl
        Public Daten() As Datensatz
        Public PosDatenSatz As Short
    End Structure
    Private Const FensterArt As FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable


    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        aktuall = False
        ' Defaults for the settings under Key; the size pairs allow widths from 425 to 730, while
        ' Hmin and Hmax are both 560, so the height range has a single value.
        Reg.Vorgabe(Key, "L", 0)              'Fensterposition links
        Reg.Vorgabe(Key, "T", 0)              'Fensterposition oben
        Reg.Vorgabe(Key, "Wmin", 425)       'Minimal-wert für die Fensterweite
        Reg.Vorgabe(Key, "Wmax", 730)       'Maximal-wert für die Fensterweite
        Reg.Vorgabe(Key, "Hmin", 560)        'Minimal-wert für die Fensterhöhe
        Reg.Vorgabe(Key, "Hmax", 560)        'Maximal-wert für die Fensterhöhe
        ' Selection string: the field before the first ♪ becomes PosDatenSatz and each following
        ' field is Normnamen|AnsichsNr|PosListe, so here record 0 is active and it is DIN471 with
        ' view "1" and grid row 17.
        Reg.Vorgabe(Key, "Wahl", "0♪DIN471|1|17♪DIN471-S|4|6♪DIN471-S06|1|0♪DIN471-S30|4|2♪DIN472|1|12♪DIN472-S|1|0")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.SiRi(0) & Programm.Überschrift

        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mH.Text = Sp.A(4)

        L1T.Text = Sp.SiRi(1)

        Visible = False
        ' Tooltips and the control box are turned on only when the shared option mTT under "O_EI"
        ' is set; otherwise the tooltip component is deactivated as a whole.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True

            TT.SetToolTip(BrowserMGT, Sp.A(108))

            mnuTsOK0.ToolTipText = "Fügt den gewählten Sicherungsring ein."
            mnuTsOK1.ToolTipText = "Fügt den gewählten Sicherungsring mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch den gewählten Sicherungsring."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

            TT.SetToolTip(InfoBild, Sp.A(67))
        Else
            ControlBox = False
            TT.Active = False
        End If


        ' Rebuilds AkWahl from the stored string: the default value splits into seven parts, so
        ' Daten is dimensioned 0 to 5 and part J fills record J-1. Each part needs at least three
        ' |-separated fields, and the conversions to Short are implicit.
        Dim Lesen As Array = Reg.Lesen(Key, "Wahl").ToString.Split("♪")
        AkWahl.PosDatenSatz = Lesen(0)
        ReDim AkWahl.Daten(Lesen.Length - 2)
        For J As Short = 1 To Lesen.Length - 1
            Dim Teile As Array = Lesen(J).ToString.Split("|")
            With AkWahl.Daten(J - 1)
                .Normnamen = Teile(0)
                .AnsichsNr = Teile(1)
                .PosListe = Teile(2)
            End With
        Next J

        ' AkWahl must be filled first, because ListeEinlesen chooses table, image and grid row
        ' from the active record.
        ListeEinlesen()
        ' Set after ListeEinlesen because TabKopf, called inside it, clears and recreates the grid
        ' columns and would drop this header text.
        L2.Columns(0).HeaderText = Sp.Sch(5)        'Standart

        ' Setting these raises CheckedChanged, but aktuall is still False at this point, so the
        ' values read here are not written back.
        mM.Checked = Reg.Lesen("O_EI", "mM")      'Mittellinien
        vZ.Checked = Reg.Lesen("O_EI", "vZ")      'Zylinderprojektion
        mH.Checked = Reg.Lesen("O_EI", "mH")      'Mittelkreis Konus/2D


        mnuTS.Cursor = Cursors.Hand
        ' The toggles are restored before Fenster.Anpassen runs with the same Key; the toggle
        ' handlers call Fenster.Anpassen again whenever either changes.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")


        ' Called with True while loading and with False from BrowserMGT_Click; the tree nodes
        ' themselves are only built in Form_Shown.
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 45, BrowserMGT, True)

        Fenster.Anpassen(Me, Key, 4)

    End Sub

    ''' <summary>
    ''' Order matters: BrowserAnzeige selects a tree node, AnzeigeAK reads L.SelectedNode and needs
    ''' one, and only then does aktuall become True, so the selection made here is not treated as a
    ''' user choice in L_AfterSelect.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        BrowserAnzeige()

        L.Select()

        AnzeigeAK()
        aktuall = True

    End Sub

    ''' <summary>
    ''' Serializes AkWahl into the same format Form_Load parses, for the default data
    ''' "0♪DIN471|1|17♪DIN471-S|4|6♪..."; TrimEnd removes the ♪ left after the last record, so
    ''' reading and writing round-trip.
    ''' </summary>
    Private Sub Closed_Form(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        Dim Aufruf As String = AkWahl.PosDatenSatz.ToString & "♪"
        For J As Short = 0 To AkWahl.Daten.Length - 1
            With AkWahl.Daten(J)
                Aufruf &= .Normnamen & "|"
                Aufruf &= .AnsichsNr & "|"
                Aufruf &= .PosListe & "♪"
            End With
        Next J
        Reg.Schreiben(Key, "Wahl", Aufruf.TrimEnd("♪"))

    End Sub

    Private Sub Form_Closed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        Fenster.WennMöglichSchließen(Me)

    End Sub

    ''' <summary>
    ''' ESC closes the window only while mnuTsFix is unchecked.
    ''' </summary>
    Private Sub ESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ESC.Click

        If mnuTsFix.Checked = False Then Me.Close()

    End Sub


    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("sicherungsringe.htm")
    End Sub

    ''' <summary>
    ''' The form is passed to Fenster.Schieben only once aktuall is True, so placement done during
    ''' Form_Load and the minimize in mnuTsMin_Click are not passed on.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall = True Then Fenster.Schieben(Me)

    End Sub

    Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    ''' <summary>
    ''' The three checkbox handlers write to "O_EI" only after the form is shown, so restoring the
    ''' values in Form_Load does not store them again.
    ''' </summary>
    Private Sub mM_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles mM.CheckedChanged

        If aktuall = True Then Reg.Schreiben("O_EI", "mM", mM.Checked)   'Mittellinien

    End Sub

    Private Sub vZ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles vZ.CheckedChanged

        If aktuall = True Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)   'Zylinderprojektion

    End Sub

    Private Sub mH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
            Handles mH.CheckedChanged

        If aktuall = True Then Reg.Schreiben("O_EI", "mH", mH.Checked)   'Mittelkreis

    End Sub

    ''' <summary>
    ''' Same gate as Form_Move: size changes made by Fenster.Anpassen during loading or by
    ''' minimizing are not passed to Fenster.GrößeSichern.
    ''' </summary>
    Private Sub Scheiben_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If aktuall = True Then Fenster.GrößeSichern(Me, Key)
    End Sub

    ''' <summary>
    ''' The three insert commands differ only in the mode passed to Erstellen: 0 inserts once, 1
    ''' inserts repeatedly and 2 replaces a chosen block, matching the tooltips set in Form_Load.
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
    ''' Ignored until Form_Shown has set aktuall; otherwise stores the new check state and lets
    ''' Fenster.Anpassen re-apply the window layout for Key.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = False Then Exit Sub

        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    ''' <summary>
    ''' Unlike mnuTsErw_Click this is not gated by aktuall; ESC_Click reads the same check state to
    ''' decide whether to close.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    ''' <summary>
    ''' aktuall is cleared around the minimize so the Resize and Move events it raises do not pass
    ''' the minimized geometry to Fenster.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("sicherungsringe.htm")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' The tree is rebuilt after switching so the node for the active record is selected again.
    ''' </summary>
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click

        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 45, BrowserMGT, False)
        BrowserAnzeige()

    End Sub

    ''' <summary>
    ''' Node keys encode the choice: a child key such as "DIN472-S_3" splits into norm and view, a
    ''' top-level key such as "DIN472-S" has no underscore. A view of the active norm only updates
    ''' AnsichsNr; a node of another norm makes that record active and reloads the table with
    ''' aktuall False, so the grid events raised by the reload do not overwrite PosListe.
    ''' </summary>
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If aktuall = True Then

            With e.Node

                Dim Teile As Array = .Name.Split("_")

                If Teile.Length > 1 Then
                    If Teile(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                        AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Teile(1)
                    Else
                        ' The record is found by exact name; if none matches, PosDatenSatz stays
                        ' as it was and the view is written into the still-active record.
                        For J As Short = 0 To AkWahl.Daten.Length - 1
                            If Teile(0) = AkWahl.Daten(J).Normnamen Then
                                AkWahl.PosDatenSatz = J
                                Exit For
                            End If
                        Next J
                        AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Teile(1)
                        aktuall = False
                        ListeEinlesen()
                        aktuall = True
                    End If
                Else
                    ' A top-level click keeps the record's stored view. StartsWith takes the first
                    ' record whose name begins with the node key, so with the default record order
                    ' the key "DIN471" finds the DIN471 record before its -S variants.
                    If Teile(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                        For J As Short = 0 To AkWahl.Daten.Length - 1
                            If AkWahl.Daten(J).Normnamen.StartsWith(Teile(0)) = True Then
                                AkWahl.PosDatenSatz = J
                                aktuall = False
                                ListeEinlesen()
                                aktuall = True
                                Exit For
                            End If
                        Next J
                    End If
                End If

            End With

        End If

        ' Runs for every selection, including those made by BrowserAnzeige while aktuall is False,
        ' so control states always follow the tree.
        AnzeigeAK()

    End Sub


    ''' <summary>
    ''' AnsichsNr "0" means no view and does nothing; any other value creates with mode 0. A
    ''' double-click on a top-level node uses the view stored in the active record.
    ''' </summary>
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick

        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr

            Case "0"
                Exit Sub

            Case Else
                Erstellen(0)

        End Select
    End Sub
    ''' <summary>
    ''' Builds six top-level nodes, one per norm, each with four view children keyed norm_1 to
    ''' norm_4; these keys must match the Normnamen values and the NormBlockname cases in Erstellen.
    ''' When ProgArtWahl is 0 the fourth child is greyed and tagged "2D", and Erstellen returns at
    ''' once while a tagged node is selected.
    ''' </summary>
    Private Sub BrowserAnzeige()

        L.Nodes.Clear()

        Dim SR As TreeNode
        Dim Was As String = "DIN471"
        SR = L.Nodes.Add(Was, Was & "   " & Sp.SiRi(6), 0, 0)
        SR.Nodes.Add(Was & "_1", Sp.A(97), 0, 0)
        SR.Nodes.Add(Was & "_2", Sp.A(98), 1, 1)
        SR.Nodes.Add(Was & "_3", Sp.A(98) & " " & Sp.A(109), 2, 2)
        SR.Nodes.Add(Was & "_4", Sp.A(102), 3, 3)
        If Programm.ProgArtWahl = 0 Then
            SR.Nodes(SR.Nodes.Count - 1).ForeColor = Color.Gray
            SR.Nodes(SR.Nodes.Count - 1).Tag = "2D"
        End If

        Was = "DIN471-S"
        SR = L.Nodes.Add(Was, Was & "   " & Sp.SiRi(7), 8, 8)
        SR.Nodes.Add(Was & "_1", Sp.A(97), 8, 8)
        SR.Nodes.Add(Was & "_2", Sp.A(98), 9, 9)
        SR.Nodes.Add(Was & "_3", Sp.A(98) & " " & Sp.A(109), 10, 10)
        SR.Nodes.Add(Was & "_4", Sp.A(102), 3, 3)
        If Programm.ProgArtWahl = 0 Then
            SR.Nodes(SR.Nodes.Count - 1).ForeColor = Color.Gray
            SR.Nodes(SR.Nodes.Count - 1).Tag = "2D"
        End If

        Was = "DIN471-S06"
        SR = L.Nodes.Add(Was, Was & "   " & Sp.SiRi(8), 8, 8)
        SR.Nodes.Add(Was & "_1", Sp.A(97), 8, 8)
        SR.Nodes.Add(Was & "_2", Sp.A(98), 9, 9)
        SR.Nodes.Add(Was & "_3", Sp.A(98) & " " & Sp.A(109), 10, 10)
        SR.Nodes.Add(Was & "_4", Sp.A(102), 3, 3)
        If Programm.ProgArtWahl = 0 Then
            SR.Nodes(SR.Nodes.Count - 1).ForeColor = Color.Gray
            SR.Nodes(SR.Nodes.Count - 1).Tag = "2D"
        End If

        Was = "DIN471-S30"
        SR = L.Nodes.Add(Was, Was & "   " & Sp.SiRi(9), 14, 14)
        SR.Nodes.Add(Was & "_1", Sp.A(97), 14, 14)
        SR.Nodes.Add(Was & "_2", Sp.A(98), 9, 9)
        SR.Nodes.Add(Was & "_3", Sp.A(98) & " " & Sp.A(109), 16, 16)
        SR.Nodes.Add(Was & "_4", Sp.A(102), 15, 15)
        If Programm.ProgArtWahl = 0 Then
            SR.Nodes(SR.Nodes.Count - 1).ForeColor = Color.Gray
            SR.Nodes(SR.Nodes.Count - 1).Tag = "2D"
        End If

        Was = "DIN472"
        SR = L.Nodes.Add(Was, Was & "   " & Sp.SiRi(10), 4, 4)
        SR.Nodes.Add(Was & "_1", Sp.A(97), 4, 4)
        SR.Nodes.Add(Was & "_2", Sp.A(98), 5, 5)
        SR.Nodes.Add(Was & "_3", Sp.A(98) & " " & Sp.A(109), 6, 6)
        SR.Nodes.Add(Was & "_4", Sp.A(102), 7, 7)
        If Programm.ProgArtWahl = 0 Then
            SR.Nodes(SR.Nodes.Count - 1).ForeColor = Color.Gray
            SR.Nodes(SR.Nodes.Count - 1).Tag = "2D"
        End If

        Was = "DIN472-S"
        SR = L.Nodes.Add(Was, Was & "   " & Sp.SiRi(11), 11, 11)
        SR.Nodes.Add(Was & "_1", Sp.A(97), 11, 11)
        SR.Nodes.Add(Was & "_2", Sp.A(98), 12, 12)
        SR.Nodes.Add(Was & "_3", Sp.A(98) & " " & Sp.A(109), 13, 13)
        SR.Nodes.Add(Was & "_4", Sp.A(102), 7, 7)
        If Programm.ProgArtWahl = 0 Then
            SR.Nodes(SR.Nodes.Count - 1).ForeColor = Color.Gray
            SR.Nodes(SR.Nodes.Count - 1).Tag = "2D"
        End If

        'Baum aufziehen lassen
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Reselects the node stored in the active record, for example "DIN471-S_4" for record
            ' DIN471-S with view "4"; Find searches all levels because view nodes are children.
            Dim SN() As TreeNode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count Then
                If .AnsichsNr <> "0" Then SN(0).Expand()
                L.SelectedNode = SN(0)
            End If
        End With

    End Sub


    ''' <summary>
    ''' Mirrors a combo box pick into the grid; ListeEinlesen fills both in the same order, so one
    ''' index addresses both. Any exception here, such as from index -1 after the items are cleared,
    ''' is ignored.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall = True Then
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores the selected row as the active record's PosListe and shows its first field in the
    ''' combo box; aktuall is cleared meanwhile so the combo box change does not select the grid row
    ''' again. Nothing is stored while no row is selected, as happens when rows are cleared.
    ''' </summary>
    Private Sub L2_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles L2.SelectionChanged

        If L2.SelectedRows.Count = 0 Then Exit Sub
        If aktuall = True Then
            aktuall = False
            AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index
            Me.L1.Text = L1.Items(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
            aktuall = True
        End If

    End Sub

    ''' <summary>
    ''' AnsichsNr is a string compared numerically with 0, so view "0" creates nothing.
    ''' </summary>
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick

        If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr > 0 Then Erstellen(0)

    End Sub
    ''' <summary>
    ''' Reloads combo box and grid for the active norm: each norm has its own list from
    ''' Listen.EinstichListen, all use the same nine column headers, and the picture differs only
    ''' between the 471, 471-S30 and 472 families. The list text is ♪-separated rows of |-separated
    ''' fields; callers that must not react to the resulting grid events clear aktuall first.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim Einlesen As LiEinstich

        'Bilder suchen und durchsuchen falls notwendig
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen

            Case "DIN471"
                Einlesen = Listen.EinstichListen("DIN471")
                TabKopf("d1", "d2", "m", "n", "s", "a", "b", "d5", "d4", "", "", "", "", "", "")
                Fu.BildAnzeigen("SicherungsRing471.wmf", InfoBild, True, False)

            Case "DIN471-S"
                Einlesen = Listen.EinstichListen("DIN471-S")
                TabKopf("d1", "d2", "m", "n", "s", "a", "b", "d5", "d4", "", "", "", "", "", "")
                Fu.BildAnzeigen("SicherungsRing471.wmf", InfoBild, True, False)

            Case "DIN471-S06"
                Einlesen = Listen.EinstichListen("DIN471-S06")
                TabKopf("d1", "d2", "m", "n", "s", "a", "b", "d5", "d4", "", "", "", "", "", "")
                Fu.BildAnzeigen("SicherungsRing471.wmf", InfoBild, True, False)

            Case "DIN471-S30"
                Einlesen = Listen.EinstichListen("DIN471-S30")
                TabKopf("d1", "d2", "m", "n", "s", "a", "b", "d5", "d4", "", "", "", "", "", "")
                Fu.BildAnzeigen("SicherungsRing471-S30.wmf", InfoBild, True, False)

            Case "DIN472"
                Einlesen = Listen.EinstichListen("DIN472")
                TabKopf("d1", "d2", "m", "n", "s", "a", "b", "d5", "d4", "", "", "", "", "", "")
                Fu.BildAnzeigen("SicherungsRing472.wmf", InfoBild, True, False)

            Case "DIN472-S"
                Einlesen = Listen.EinstichListen("DIN472-S")
                TabKopf("d1", "d2", "m", "n", "s", "a", "b", "d5", "d4", "", "", "", "", "", "")
                Fu.BildAnzeigen("SicherungsRing472.wmf", InfoBild, True, False)

            Case Else
                MsgBox("nix gewählt")

        End Select

        L1.Items.Clear()
        L2.Rows.Clear()
        ' Auto-sizing is off while rows are added and on again afterwards, so the layout is
        ' computed for the filled grid rather than after every cell.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Dim Zerlegen As Array = Einlesen.Daten.Split("♪")
        For J As Short = 0 To Zerlegen.Length - 1
            Dim Teile As Array = Zerlegen(J).Split("|")
            L1.Items.Add(Teile(0).ToString.Trim)
            Dim K As Short = L2.Rows.Add()
            For I As Short = 0 To Teile.Length - 1
                L2.Rows(K).Cells(I).Value = Teile(I).ToString
            Next I
            ' The last column is then overwritten with the first field plus twice the sixth,
            ' formatted with one decimal in the current culture: fields 20 and 1.5 give 23.0.
            ' Erstellen reads this computed cell as W5.
            L2.Rows(K).Cells(L2.Rows(K).Cells.Count - 1).Value = String.Format("{0:N1}", Fu.StringInDouble(Teile(0)) + Fu.StringInDouble(Teile(5)) * 2)
        Next J
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Restores the norm's remembered row; PosListe must be a valid index in the new list,
            ' so a stored 17 needs at least 18 rows. Scrolling is skipped while the grid reports
            ' no displayed row.
            Dim I As Short = .PosListe
            L1.Text = L1.Items(I).ToString
            L2.Rows(I).Selected = True
            If L2.FirstDisplayedScrollingRowIndex < 0 Then Exit Sub
            L2.FirstDisplayedScrollingRowIndex = I
        End With

    End Sub
    ''' <summary>
    ''' Recreates the grid columns from up to fifteen headers, each non-sortable, with aktuall
    ''' cleared because clearing columns raises grid events. Each new column is addressed by its
    ''' argument position, so empty headers may only follow the non-empty ones: W1 to W9 given and
    ''' W10 to W15 empty yields columns 0 to 8.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String, ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String, ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String)

        Dim Akt As Boolean = aktuall
        aktuall = False
        With L2.Columns
            .Clear()
            If W1 <> "" Then .Add(W1, W1) : .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable          'Standart
            If W2 <> "" Then .Add(W2, W2) : .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            If W3 <> "" Then .Add(W3, W3) : .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            If W4 <> "" Then .Add(W4, W4) : .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            If W5 <> "" Then .Add(W5, W5) : .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            If W6 <> "" Then .Add(W6, W6) : .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            If W7 <> "" Then .Add(W7, W7) : .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            If W8 <> "" Then .Add(W8, W8) : .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            If W9 <> "" Then .Add(W9, W9) : .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            If W10 <> "" Then .Add(W10, W10) : .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            If W11 <> "" Then .Add(W11, W11) : .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            If W12 <> "" Then .Add(W12, W12) : .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            If W13 <> "" Then .Add(W13, W13) : .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            If W14 <> "" Then .Add(W14, W14) : .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            If W15 <> "" Then .Add(W14, W14) : .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
        End With
        aktuall = Akt

    End Sub
    ''' <summary>
    ''' Draws the selected size in the selected view and turns the new entities into a block. After
    ''' CAD.Start succeeds, ZurückAnfang, Fenster.EinAus with False and saving of coordinate system
    ''' and parameters come first; every way out, the normal end and each paper-space exit, calls
    ''' AltParameterSetzen, BksSetzen, ZurückEnde and Fenster.EinAus with True in that order, and a
    ''' new exit path must do the same.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)

        'WieErstellen: 0 = Block einfügen / 1 = Block immer wieder einfügen / 2 = Block erneuerun mit Pfeil
        If L.SelectedNode.Tag IsNot Nothing Then Exit Sub
        ' A greyed view node carries the Tag "2D" from BrowserAnzeige and stops creation just
        ' above; if CAD.Start returns False the method leaves before ZurückAnfang, so nothing
        ' needs restoring.
        If CAD.Start(True, True, Nothing) = False Then Exit Sub

        CAD.ZurückAnfang()

        Dim StartNummer, EndeNummer As Integer
        Dim Basis(2), RZentrum As Double
        ' Used in every branch as the extra length by which centre and axial lines run past the
        ' outline.
        Dim m As Double = Reg.Lesen("O_EI", "MlÜs")       'Mittellinienüberstand
        Dim Winkel As Double
        Dim Size, Nummer, NormBlockname As String
        Dim d1, d2, ZS1, ZS2, n, s1, s2, bw, W5, Ang As Double
        Dim LWP, Extru, Trans, Obj, Mitte As Object
        Dim R(,) As Double
        ' Values come from the grid row at the stored PosListe, including the computed last
        ' column, not from the raw list text.
        Dim Zeile As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)

        ' Combined key such as "DIN471-S30_3" that selects the geometry case below; the view digit
        ' decides which entities are drawn.
        NormBlockname = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
        Size = ""
        Nummer = ""

        Fenster.EinAus(Me, False, True)

        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        ' Index of the last entity before drawing; together with EndeNummer after drawing it
        ' delimits the entities handed to the Block calls.
        StartNummer = CAD.LetztesElementIndex()

        ' All six norms read the same columns: cells 0 and 1 go to d1 and d2, cells 2 to 7
        ' (headers m, n, s, a, b, d5) to ZS1, ZS2, s2, n, s1 and bw, and cell 8, the computed
        ' column, to W5. Only Size differs per norm.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen

            Case "DIN471"                                            'DIN471
                Size = "ASK|000471"
                d1 = Fu.StringInDouble(Zeile.Cells(0).Value)
                d2 = Fu.StringInDouble(Zeile.Cells(1).Value)
                ZS1 = Fu.StringInDouble(Zeile.Cells(2).Value)
                ZS2 = Fu.StringInDouble(Zeile.Cells(3).Value)
                s2 = Fu.StringInDouble(Zeile.Cells(4).Value)
                n = Fu.StringInDouble(Zeile.Cells(5).Value)
                s1 = Fu.StringInDouble(Zeile.Cells(6).Value)
                bw = Fu.StringInDouble(Zeile.Cells(7).Value)
                W5 = Fu.StringInDouble(Zeile.Cells(8).Value)
                ' Built with the current culture's number format: d1 = 20 and s2 = 1.2 give
                ' "20x1.2" where the decimal separator is a point.
                Nummer = (d1).ToString & "x" & (s2).ToString 'Bezeichnung für Stückliste

            Case "DIN471-S"
                Size = "ASK|000471S"
                d1 = Fu.StringInDouble(Zeile.Cells(0).Value)
                d2 = Fu.StringInDouble(Zeile.Cells(1).Value)
                ZS1 = Fu.StringInDouble(Zeile.Cells(2).Value)
                ZS2 = Fu.StringInDouble(Zeile.Cells(3).Value)
                s2 = Fu.StringInDouble(Zeile.Cells(4).Value)
                n = Fu.StringInDouble(Zeile.Cells(5).Value)
                s1 = Fu.StringInDouble(Zeile.Cells(6).Value)
                bw = Fu.StringInDouble(Zeile.Cells(7).Value)
                W5 = Fu.StringInDouble(Zeile.Cells(8).Value)
                Nummer = (d1).ToString & "x" & (s2).ToString 'Bezeichnung für Stückliste

            Case "DIN471-S06"
                Size = "ASK|000471S06"
                d1 = Fu.StringInDouble(Zeile.Cells(0).Value)
                d2 = Fu.StringInDouble(Zeile.Cells(1).Value)
                ZS1 = Fu.StringInDouble(Zeile.Cells(2).Value)
                ZS2 = Fu.StringInDouble(Zeile.Cells(3).Value)
                s2 = Fu.StringInDouble(Zeile.Cells(4).Value)
                n = Fu.StringInDouble(Zeile.Cells(5).Value)
                s1 = Fu.StringInDouble(Zeile.Cells(6).Value)
                bw = Fu.StringInDouble(Zeile.Cells(7).Value)
                W5 = Fu.StringInDouble(Zeile.Cells(8).Value)
                Nummer = (d1).ToString & "x" & (s2).ToString 'Bezeichnung für Stückliste

            Case "DIN471-S30"
                Size = "ASK|000471S30"
                d1 = Fu.StringInDouble(Zeile.Cells(0).Value)
                d2 = Fu.StringInDouble(Zeile.Cells(1).Value)
                ZS1 = Fu.StringInDouble(Zeile.Cells(2).Value)
                ZS2 = Fu.StringInDouble(Zeile.Cells(3).Value)
                s2 = Fu.StringInDouble(Zeile.Cells(4).Value)
                n = Fu.StringInDouble(Zeile.Cells(5).Value)
                s1 = Fu.StringInDouble(Zeile.Cells(6).Value)
                bw = Fu.StringInDouble(Zeile.Cells(7).Value)
                W5 = Fu.StringInDouble(Zeile.Cells(8).Value)
                Nummer = (d1).ToString & "x" & (s2).ToString 'Bezeichnung für Stückliste

            Case "DIN472"
                Size = "ASK|000472"
                d1 = Fu.StringInDouble(Zeile.Cells(0).Value)
                d2 = Fu.StringInDouble(Zeile.Cells(1).Value)
                ZS1 = Fu.StringInDouble(Zeile.Cells(2).Value)
                ZS2 = Fu.StringInDouble(Zeile.Cells(3).Value)
                s2 = Fu.StringInDouble(Zeile.Cells(4).Value)
                n = Fu.StringInDouble(Zeile.Cells(5).Value)
                s1 = Fu.StringInDouble(Zeile.Cells(6).Value)
                bw = Fu.StringInDouble(Zeile.Cells(7).Value)
                W5 = Fu.StringInDouble(Zeile.Cells(8).Value)
                Nummer = (d1).ToString & "x" & (s2).ToString 'Bezeichnung für Stückliste

            Case "DIN472-S"
                Size = "ASK|000472S"
                d1 = Fu.StringInDouble(Zeile.Cells(0).Value)
                d2 = Fu.StringInDouble(Zeile.Cells(1).Value)
                ZS1 = Fu.StringInDouble(Zeile.Cells(2).Value)
                ZS2 = Fu.StringInDouble(Zeile.Cells(3).Value)
                s2 = Fu.StringInDouble(Zeile.Cells(4).Value)
                n = Fu.StringInDouble(Zeile.Cells(5).Value)
                s1 = Fu.StringInDouble(Zeile.Cells(6).Value)
                bw = Fu.StringInDouble(Zeile.Cells(7).Value)
                W5 = Fu.StringInDouble(Zeile.Cells(8).Value)
                Nummer = (d1).ToString & "x" & (s2).ToString 'Bezeichnung für Stückliste

        End Select


        Select Case NormBlockname
            '-----------------------------------------------------------------
            'DIN471/DIN471-S/DIN471-S06
            Case "DIN471_1", "DIN471-S_1", "DIN471-S06_1", "DIN471_4", "DIN471-S_4", "DIN471-S06_4"

                ' Rows are numbered in drawing order, not assignment order: AddLwPolyline(R, 1, 8)
                ' and AddRegion(R, 1, 9) walk consecutive rows, so each row is filled once its
                ' inputs exist and the numbering must be kept when points change. Basis is never
                ' assigned and keeps its zero values, so all coordinates are relative to the
                ' origin.
                ReDim R(19, 3)                  'R(,0) = X / R(,1) = Y /R(,2) = Z / R(,3) = Rundung Freistich / 
                Winkel = 270

                R(0, 0) = Basis(0)               'Mittelpunktkreis und Zentrum
                R(0, 1) = Basis(1)
                R(0, 2) = 0
                'Linke Freistichpunkte
                R(2, 0) = R(0, 0) - bw / 2
                R(2, 1) = R(0, 1) - d2 / 2
                R(2, 2) = 0
                'Rechte Freistichpunkte
                R(3, 0) = R(0, 0) + bw / 2
                R(3, 1) = R(0, 1) - d2 / 2
                R(3, 2) = 0
                'Linke Freistichpunkte unten
                R(1, 0) = R(2, 0)
                R(1, 1) = R(2, 1) - n
                R(1, 2) = 0
                'Rechte Freistichpunkte unten
                R(4, 0) = R(3, 0)
                R(4, 1) = R(3, 1) - n
                R(4, 2) = 0
                'Punkte Einstich oben rechts
                R(6, 0) = R(0, 0) + bw * 3
                R(6, 1) = R(0, 1) - (d2 / 2 + n / 2 - bw / 2)
                R(6, 2) = 0
                'Puntke Einstich oben links
                R(7, 0) = R(6, 0) - bw * 6
                R(7, 1) = R(6, 1)
                R(7, 2) = 0
                'Punkte Einstich unten rechts
                R(8, 0) = R(0, 0) - 2.5 * bw
                R(8, 1) = R(0, 1) - (d2 / 2 + n - bw / 3)
                R(8, 2) = 0
                'Punkt Einstich unten links
                R(5, 0) = R(8, 0) + bw * 5
                R(5, 1) = R(8, 1)
                R(5, 2) = 0
                'Punkt für Polarisierung Loch Unterseite
                R(9, 0) = R(1, 0)
                R(9, 1) = R(1, 1)
                R(9, 2) = 0
                'Punkt für Polarisierung Freistich oben
                R(17, 0) = R(0, 0)
                R(17, 1) = R(0, 1) + d2 / 2
                R(17, 2) = 0
                'Lage vom Einstich Freistich
                R(3, 3) = -CAD.PunktInAusbuchtung(R, 3, 2, 17)
                'Punkt für Polarisierung Freistich ausen oben
                R(10, 0) = R(0, 0)
                R(10, 1) = R(0, 1) + d2 / 2 + s1
                R(10, 2) = 0
                'Lage vom Einstich Freistich
                R(7, 3) = CAD.PunktInAusbuchtung(R, 7, 6, 10)
                'Punkte für die Zangen unten
                R(11, 0) = R(0, 0) - bw * 1.5
                R(11, 1) = R(0, 1) - d2 / 2 - n / 2
                R(11, 2) = 0
                ' R(11,3) and R(12,3) carry bw/2 in the fourth column for the circles drawn at
                ' R(11) and R(12), just as R(19,3) carries W5/2 for the circle at R(19).
                R(11, 3) = bw / 2
                'Punkte für die Zangen oben
                R(12, 0) = R(0, 0) + bw * 1.5

                R(12, 1) = R(11, 1)
                R(12, 2) = 0
                R(12, 3) = R(11, 3)
                'Punkte für Polarisierung m links
                R(13, 0) = R(0, 0) - d2 / 2 - s1 - m
                R(13, 1) = R(0, 1)
                R(13, 2) = 0
                'Punkte für Polarisierung m rechts
                R(14, 0) = R(0, 0) + d2 / 2 + s1 + m
                R(14, 1) = R(0, 1)
                R(13, 2) = 0
                'Punkte für Polarisierung m oben
                R(15, 0) = R(0, 0)
                R(15, 1) = R(10, 1) + m
                R(14, 2) = 0
                'Punkte für Polarisierung m unten
                R(16, 0) = R(0, 0)
                R(16, 1) = R(1, 1) - m
                R(15, 2) = 0
                'Punkt für Polarisierung t vorne / nach linkes vorstehen lassen
                R(17, 0) = R(0, 0)
                R(17, 1) = R(0, 1)
                R(17, 2) = R(0, 2) + m
                'Punkt für Polarisierung t hinten / nach rechtes vorstehen lassen
                R(18, 0) = R(0, 0)
                R(18, 1) = R(0, 1)
                R(18, 2) = R(0, 2) - s2 - m
                'Punkt für Polarisierung W5 vorne mitte
                R(19, 0) = R(0, 0)
                R(19, 1) = R(0, 1)
                R(19, 2) = R(0, 2)
                R(19, 3) = W5 / 2

                ' View 1 draws the face: two circles, the closed outline over rows 1 to 8, the
                ' centre lines if mM is checked and the W5 circle if mH is checked; view 4 builds
                ' a solid instead. vZ only chooses the layer for the face.
                If NormBlockname = "DIN471_1" OrElse NormBlockname = "DIN471-S_1" OrElse NormBlockname = "DIN471-S06_1" Then

                    'Blockdefinieren
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    'Bohrung oben und unten
                    CAD.AddCircle(R, 11)
                    CAD.AddCircle(R, 12)

                    'Sicherungsring
                    LWP = CAD.AddLwPolyline(R, 1, 8, True)

                    If mM.Checked = True Then
                        'Einstich Rechts und links
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(R, 13, 14, 0, 0)
                        'Freistich oben und unten
                        CAD.AddLine(R, 15, 16, 0, 0)
                    End If

                    If mH.Checked = True Then
                        'Bohrung Rechts und links
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(R, 19)
                    End If

                Else

                    'BlockInBlock
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    ' In paper space no solid is made: the restoring calls of the normal end are
                    ' repeated and the method returns without creating a block.
                    If CAD.ImPapierbereich() = True Then
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fenster.EinAus(Me, True, True)
                        Exit Sub
                    End If
                    ' The outline region over rows 1 to 9, where R(9) repeats R(1) to close it, is
                    ' extruded by the thickness s2, and the two hole regions extruded to the same
                    ' depth are subtracted from it.
                    Extru = CAD.AddExtruded(CAD.AddRegion(R, 1, 9), s2, 0)
                    Trans = CAD.AddExtruded(CAD.AddRegion(R, 11, 11), s2, 0)
                    Obj = CAD.AddExtruded(CAD.AddRegion(R, 12, 12), s2, 0)
                    Extru = CAD.Subtraction3D(Extru, Trans)
                    Extru = CAD.Subtraction3D(Extru, Obj)
                    If mM.Checked = True Then
                        'Einstich Rechts und links
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(R, 17, 18, 0, 0)
                    End If

                End If

                '-----------------------------------------------------------------
                'DIN471/DIN471-S/DIN471-S06/DIN471-S30 2D
            Case "DIN471_2", "DIN471-S_2", "DIN471-S06_2", "DIN471_3", "DIN471-S_3", "DIN471-S06_3", "DIN471-S30_2", "DIN471-S30_3"


                ReDim R(23, 3)
                'Basispunkt
                Winkel = 270

                R(0, 0) = Basis(0)
                R(0, 1) = Basis(1) + s1
                R(0, 2) = 0

                'RoteLinie Punkte oben und unten
                R(1, 0) = R(0, 0) - s2 / 2
                R(1, 1) = R(0, 1)
                R(1, 2) = 0
                R(2, 0) = R(1, 0) + s2
                R(2, 1) = R(0, 1)
                R(2, 2) = 0
                R(3, 0) = R(2, 0)
                R(3, 1) = R(0, 1) - d2 - s1 - n
                R(3, 2) = 0
                R(4, 0) = R(1, 0)
                R(4, 1) = R(3, 1)
                R(3, 2) = 0

                'Kreuzt der mittel linie unten bei linie
                R(5, 0) = R(1, 0)
                R(5, 1) = R(1, 1) - s1

                R(5, 2) = 0
                R(6, 0) = R(5, 0) + s2
                R(6, 1) = R(5, 1)
                R(6, 2) = 0
                'Unterkante Freistichlinie
                R(7, 0) = R(1, 0)
                R(7, 1) = R(5, 1) - d2
                R(7, 2) = 0
                R(8, 0) = R(7, 0) + s2
                R(8, 1) = R(7, 1)
                R(8, 2) = 0

                ' Rows 9 to 12 repeat the corners of the upper band between R(1) and R(5), and
                ' R(13) repeats R(9) to close it for the hatch over rows 9 to 13; rows 16 to 19
                ' give the lower band from R(7) down to the bottom edge.
                R(9, 0) = R(1, 0)
                R(9, 1) = R(1, 1)
                R(9, 2) = 0
                R(10, 0) = R(2, 0)
                R(10, 1) = R(2, 1)
                R(10, 2) = 0
                R(11, 0) = R(6, 0)
                R(11, 1) = R(6, 1)
                R(11, 2) = 0
                R(12, 0) = R(5, 0)
                R(12, 1) = R(5, 1)
                R(12, 2) = 0
                'Kreis für Massangaben
                R(13, 0) = R(1, 0)
                R(13, 1) = R(1, 1)
                R(13, 2) = 0
                'Punkt vor n
                R(14, 0) = R(1, 0) - m
                R(14, 1) = R(5, 1) - d2 / 2
                R(14, 2) = 0
                'Punkt nach n
                R(15, 0) = R(2, 0) + m
                R(15, 1) = R(14, 1)
                R(15, 2) = 0

                'Nummerierung
                R(16, 0) = R(7, 0)
                R(16, 1) = R(7, 1)
                R(16, 2) = 0
                'tD-Punkte
                R(17, 0) = R(8, 0)
                R(17, 1) = R(8, 1)
                R(17, 2) = 0

                'Punkt unten links
                R(18, 0) = R(3, 0)
                R(18, 1) = R(3, 1)
                R(18, 2) = 0
                'Punkt unten rechts
                R(19, 0) = R(4, 0)
                R(19, 1) = R(4, 1)
                R(19, 2) = 0

                'Zangen oben rechts
                R(22, 0) = R(4, 0)
                R(22, 1) = R(4, 1) + n / 2 - bw / 2

                R(22, 2) = 0
                'Zangen oben links
                R(23, 0) = R(3, 0)
                R(23, 1) = R(22, 1)
                R(23, 2) = 0
                'Zangen unten rechts
                R(20, 0) = R(22, 0)
                R(20, 1) = R(22, 1) + bw
                R(20, 2) = 0
                'Zangen unten links
                R(21, 0) = R(23, 0)
                R(21, 1) = R(23, 1) + bw
                R(21, 2) = 0

                ' View 2 outlines the rectangle and both cross lines, with the outline layer
                ' chosen by vZ; view 3 draws the two bands as closed polylines and hatches the
                ' upper one.
                Select Case NormBlockname
                    Case "DIN471_2", "DIN471-S_2", "DIN471-S06_2", "DIN471-S30_2"
                        If vZ.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)  'Standartlayer
                        Else
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer
                        End If
                        LWP = CAD.AddLwPolyline(R, 1, 4, True)
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        CAD.AddLine(R, 5, 6, 0, 0)
                        CAD.AddLine(R, 7, 8, 0, 0)

                    Case "DIN471_3", "DIN471-S_3", "DIN471-S06_3"
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer
                        LWP = CAD.AddLwPolyline(R, 9, 12, True)
                        LWP = CAD.AddLwPolyline(R, 16, 19, True)
                        Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)  'Standartlayer
                        CAD.AddHatch(R, 9, 13, -1, -1, 0.5, 45, False, 0)

                    Case "DIN471-S30_3"
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer
                        LWP = CAD.AddLwPolyline(R, 9, 12, True)
                        LWP = CAD.AddLwPolyline(R, 16, 19, True)
                        LWP = CAD.AddLine(R, 20, 21, 0, 0)
                        LWP = CAD.AddLine(R, 22, 23, 0, 0)
                        Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)  'Standartlayer
                        CAD.AddHatch(R, 9, 13, -1, -1, 0.5, 45, False, 0)

                End Select

                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(R, 14, 15, 0, 0)
                End If

                '-------------------------------------------------------------------
                'DIN472/DIN472-S 3D
            Case "DIN472_1", "DIN472_4", "DIN472-S_1", "DIN472-S_4"

                ' Built with polar steps from the centre: Ang first points to R(14), which lies 2
                ' * bw left of and d2/2 below the centre, and outline points are placed along that
                ' and derived directions, then mirrored to the other side.
                ReDim R(22, 3)                  'R(,0) = X / R(,1) = Y /R(,2) = Z / R(,3) = Rundung Freistich / 
                Winkel = 270

                R(0, 0) = Basis(0)               'Mittelpunktkreis und Zentrum
                R(0, 1) = Basis(1)
                R(0, 2) = 0
                ' RZentrum is twice the centre x, so RZentrum - x mirrors a point across the
                ' vertical line through R(0): for centre x c, a point at c - 3 maps to c + 3.
                RZentrum = Basis(0) + Basis(0)
                'Polarkoordinaten
                R(14, 0) = R(0, 0) - bw * 2
                R(14, 1) = R(0, 1) - d2 / 2                     'Rechts oben
                R(14, 2) = 0                                    'Rechts oben
                Ang = CAD.Angle(R, 0, 14)
                'Punkt Freistich OL
                R(9, 0) = R(0, 0)
                R(9, 1) = R(0, 1) + d2 / 2 - s1                     'Rechts oben
                R(9, 2) = 0                                    'Rechts oben
                'Punkt Freistich OR
                R(11, 0) = R(0, 0)                              'Mittelpunkt
                R(11, 1) = R(0, 1) + d2 / 2                     'Punkt oben
                R(11, 2) = 0                                    'Punkt oben
                'Polarkoordinaten näher anbinden an punkt 1
                LWP = CAD.Polar(R, 0, Ang, d2 / 2)
                R(1, 0) = LWP(0)
                R(1, 1) = LWP(1)
                R(1, 2) = LWP(2)
                'Punkt 2 Einstich links exakt auf das Zentrum spiegeln
                R(6, 0) = RZentrum - R(1, 0)                 'Punkt 2 links unten
                R(6, 1) = R(1, 1)                               'Punkt 2 links unten
                R(6, 2) = R(1, 2)                               'Punkt 2 links unten
                'Polarkoordinaten näher anbinden an punkt 4 Einstich rechts
                LWP = CAD.Polar(R, 1, Ang - Math.PI, n / 2)
                R(2, 0) = LWP(0)
                R(2, 1) = LWP(1)
                R(2, 2) = LWP(2)
                'Punkte 5
                R(5, 0) = RZentrum - R(2, 0)                 'Punkt 5 rechts unten
                R(5, 1) = R(2, 1)                               'Punkt 5 rechts unten
                R(5, 2) = R(2, 2)                               'Punkt 5 rechts unten


                'Polarkoordinaten näher anbinden an Punkt 15
                LWP = CAD.Polar(R, 2, Ang - Math.PI / 2, n / 2)
                R(15, 0) = LWP(0)
                R(15, 1) = LWP(1)
                R(15, 2) = LWP(2)

                'anbinden ab Linie 1-2 nach oben (Außendurchmesser d1
                Ang = CAD.Angle(R, 0, 15)

                'Punkt 4 rechts oben bestimmen   R(4,0)  R(4,1)  von Linie 3-5
                LWP = CAD.Polar(R, 2, Ang - Math.PI / 2, n)
                ' Ang now points from the centre to R(15), so R(3) is placed n away from R(2) in
                ' the direction Ang - π/2, and R(4) is its mirror image.
                R(3, 0) = LWP(0)
                R(3, 1) = LWP(1)
                R(3, 2) = LWP(2)
                'Punkt 4 rechts unten bestimmen    R(3,0) R(3,1) von Linie 3-5
                R(4, 0) = RZentrum - R(3, 0)
                R(4, 1) = R(3, 1)
                R(4, 2) = R(3, 2)

                'Punkt Kreise auf R(12) berechnen
                LWP = CAD.Polar(R, 0, Ang, d2 / 2 - n / 2)
                R(12, 0) = LWP(0)
                R(12, 1) = LWP(1)
                R(12, 2) = LWP(2)

                'Punkt 7 Zentrum rechts spiegeln
                R(13, 0) = RZentrum - R(12, 0)              'Punkt 7 rechts unten
                R(13, 1) = R(12, 1)                         'Punkt 7 rechts unten
                R(13, 2) = R(12, 2)                         'Punkt 7 rechts unten

                'Polarkoordinaten näher anbinden an punkt 3
                R(7, 0) = R(1, 0)             'Punkt
                R(7, 1) = R(1, 1)             'Punkt
                R(7, 2) = R(1, 2)             'Punkt zwischen

                LWP = CAD.Polar(R, 12, Ang - Math.PI, n / 2)
                R(8, 0) = LWP(0)
                R(8, 1) = LWP(1)
                R(8, 2) = LWP(2)

                R(10, 0) = RZentrum - R(8, 0)     'Punkt 8 oben rechts spiegeln
                R(10, 1) = R(8, 1)                'Punkt 8 oben rechts spiegeln
                R(10, 2) = R(8, 2)                'Punkt 8 oben rechts spiegeln
                'Punkte Sicherungsring (loch- Zangen Kreise)
                R(16, 0) = R(0, 0) - d2 / 2 - m
                R(16, 1) = R(0, 1)
                R(16, 2) = 0

                R(17, 0) = R(0, 0) + d2 / 2 + m
                R(17, 1) = R(0, 1)
                R(17, 2) = 0

                R(18, 0) = R(0, 0)
                R(18, 1) = R(0, 1) + d2 / 2 + m
                R(18, 2) = 0

                R(19, 0) = R(0, 0)
                R(19, 1) = R(0, 1) - d2 / 2 - m
                R(19, 2) = 0

                R(20, 0) = R(0, 0)
                R(20, 1) = R(0, 1)
                R(20, 2) = R(0, 2) + m

                R(21, 0) = R(0, 0)
                R(21, 1) = R(0, 1)
                R(21, 2) = R(0, 2) - s2 - m


                'Lage vom Einstich Freistich
                R(3, 3) = CAD.PunktInAusbuchtung(R, 2, 3, 8)
                'Lage vom Einstich Freistich
                R(4, 3) = -CAD.PunktInAusbuchtung(R, 3, 4, 9)
                'Lage vom Einstich Freistich
                R(5, 3) = R(3, 3)
                'Lage vom Einstich Freistich
                R(7, 3) = CAD.PunktInAusbuchtung(R, 6, 7, 11)
                'Bogen ggf. leicht zu den Zangen verbinden
                R(12, 3) = bw / 2
                ' R(12,3) and R(13,3) hold bw/2 for the circles at R(12) and R(13). Just above,
                ' R(5,3) copies R(3,3) and R(4,3) is a negated result, and those
                ' PunktInAusbuchtung calls need rows 8, 9 and 11 to be set already.
                R(13, 3) = bw / 2

                R(22, 0) = R(0, 0)
                R(22, 1) = R(0, 1)
                R(22, 2) = R(0, 2)
                R(22, 3) = W5 / 2

                ' View 1 draws the face and view 4 the solid with both holes removed, as for
                ' DIN471 but over rows 1 to 7.
                If NormBlockname = "DIN472_1" OrElse NormBlockname = "DIN472-S_1" Then

                    'Blockdefinieren
                    If vZ.Checked = False Then
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    Else
                        Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    End If

                    'Bohrung oben und unten
                    CAD.AddCircle(R, 12)
                    CAD.AddCircle(R, 13)

                    'Sicherungsring
                    LWP = CAD.AddLwPolyline(R, 1, 7, True)

                    If mM.Checked = True Then
                        'Einstich Rechts und links
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(R, 16, 17, 0, 0)
                        'Freistich oben und unten
                        CAD.AddLine(R, 18, 19, 0, 0)
                    End If

                    If mH.Checked = True Then
                        'Bohrung Rechts und links
                        Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                        CAD.AddCircle(R, 22)
                    End If

                Else

                    'BlockInBlock
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                    If CAD.ImPapierbereich() = True Then
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fenster.EinAus(Me, True, True)
                        Exit Sub
                    End If
                    Extru = CAD.AddExtruded(CAD.AddRegion(R, 1, 7), s2, 0)
                    Trans = CAD.AddExtruded(CAD.AddRegion(R, 12, 12), s2, 0)
                    Obj = CAD.AddExtruded(CAD.AddRegion(R, 13, 13), s2, 0)
                    Extru = CAD.Subtraction3D(Extru, Trans)
                    Extru = CAD.Subtraction3D(Extru, Obj)

                    If mM.Checked = True Then
                        'Einstich Rechts und links
                        Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                        CAD.AddLine(R, 20, 21, 0, 0)
                    End If

                End If

                '----------------------------------------------------------------------
                'DIN472 / 472S 2D breitgemacht
            Case "DIN472_2", "DIN472-S_2", "DIN472_3", "DIN472-S_3"
                ReDim R(16, 3)
                Winkel = 270
                'Zentrum Zylinder Basispunkt (Welle)
                R(0, 0) = Basis(0)
                R(0, 1) = Basis(1)
                R(0, 2) = 0
                'Rote reachteck
                R(1, 0) = R(0, 0) - s2 / 2
                R(1, 1) = R(0, 1)
                R(1, 2) = 0
                R(2, 0) = R(1, 0) + s2
                R(2, 1) = R(0, 1)
                R(2, 2) = 0
                R(3, 0) = R(2, 0)
                R(3, 1) = R(0, 1) - d2
                R(3, 2) = 0
                R(4, 0) = R(1, 0)
                R(4, 1) = R(3, 1)
                R(3, 2) = 0

                'Einstichpunkte oben links und unten
                R(5, 0) = R(1, 0)
                R(5, 1) = R(1, 1) - s1
                R(5, 2) = 0
                R(6, 0) = R(5, 0) + s2
                R(6, 1) = R(5, 1)
                R(6, 2) = 0

                'Freistichpunkte oben rechts und unten
                R(7, 0) = R(1, 0)
                R(7, 1) = R(4, 1) + n + 1.23   'Soherungsring/Sicherungsscheibe
                R(7, 2) = 0
                R(8, 0) = R(7, 0) + s2
                R(8, 1) = R(7, 1)
                R(8, 2) = 0

                'Nummerierung
                R(9, 0) = R(1, 0)
                R(9, 1) = R(1, 1)
                R(9, 2) = 0
                R(10, 0) = R(2, 0)
                R(10, 1) = R(2, 1)
                R(10, 2) = 0
                R(11, 0) = R(6, 0)
                R(11, 1) = R(6, 1)
                R(11, 2) = 0
                R(12, 0) = R(5, 0)
                R(12, 1) = R(5, 1)
                R(12, 2) = 0

                'Kreis für Massangaben
                R(13, 0) = R(1, 0)
                R(13, 1) = R(1, 1)
                R(13, 2) = 0

                'Punkt vor m
                R(14, 0) = R(1, 0) - m
                R(14, 1) = R(1, 1) - d2 / 2
                R(14, 2) = 0
                'Punkt nach m
                R(15, 0) = R(2, 0) + m
                R(15, 1) = R(14, 1)
                R(15, 2) = 0

                'Mitte zwischen Punkt 9 und Punkt 11
                Mitte = CAD.Polar(R, 9, CAD.Angle(R, 9, 11), CAD.Distance(R, 9, 11) / 2)
                R(16, 0) = Mitte(0)
                R(16, 1) = Mitte(1)
                R(16, 2) = Mitte(2)
                Select Case NormBlockname

                    ' Both views draw the same rectangle and lines; view 3 uses layer 1 regardless
                    ' of vZ and adds the hatch over rows 9 to 13.
                    Case "DIN472_2", "DIN472-S_2"

                        If vZ.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)  'Standartlayer
                        Else
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer
                        End If
                        LWP = CAD.AddLwPolyline(R, 1, 4, True)
                        CAD.AddLine(R, 5, 6, 0, 0)
                        CAD.AddLine(R, 7, 8, 0, 0)

                    Case "DIN472_3", "DIN472-S_3"
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer
                        LWP = CAD.AddLwPolyline(R, 1, 4, True)


                        CAD.AddLine(R, 5, 6, 0, 0)
                        CAD.AddLine(R, 7, 8, 0, 0)
                        Layer.NummerSeiteErstellenSetzen(8, "ME", True, True, True)  'Standartlayer
                        CAD.AddHatch(R, 9, 13, -1, -1, 0.5, 45, False, 0)

                End Select

                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(R, 14, 15, 0, 0)
                End If

                '------------------------------------------------
                'DIN471-S30 3D
            Case "DIN471-S30_1", "DIN471-S30_4"

                ' Face and solid of the DIN471-S30 ring: the face outline runs through rows 11 to
                ' 22, while the region for the solid uses rows 11 to 23, where R(23) repeats
                ' R(11). Rows 1 to 7 hold the centre line ends, the axial line ends and the W5
                ' circle.
                ReDim R(23, 3)                  'R(,0) = X / R(,1) = Y /R(,2) = Z / R(,3) = Rundung Freistich / 

                Winkel = 270
                'Zentrum Zylinder Basispunkt (Welle)
                R(0, 0) = Basis(0)
                R(0, 1) = Basis(1)
                R(0, 2) = Basis(2)
                'Punkt Zangen oben links
                R(1, 0) = R(0, 0) - d2 / 2 - s1 - m
                R(1, 1) = R(0, 1)
                R(1, 2) = 0
                'Punkt Zangen oben rechts
                R(2, 0) = R(0, 0) + d2 / 2 + s1 + m
                R(2, 1) = R(0, 1)
                R(2, 2) = 0
                'Zoumpunkt oben für Polarisierung Zangen
                R(3, 0) = R(0, 0)
                R(3, 1) = R(0, 1) + d2 / 2 + s1 + m
                R(3, 2) = 0
                'Loch hinten als Punkt für Polarisierung
                R(4, 0) = R(0, 0)
                R(4, 1) = R(0, 1) - W5 / 2 - m
                R(4, 2) = 0
                'Punkte für Polarisierung t
                R(5, 0) = R(0, 0)
                R(5, 1) = R(0, 1)
                R(5, 2) = R(0, 2) + m
                'Punkte für Polarisierung t
                R(6, 0) = R(0, 0)
                R(6, 1) = R(0, 1)
                R(6, 2) = R(0, 2) - s2 - m
                'Punkte für Polarisierung W5
                R(7, 0) = R(0, 0)
                R(7, 1) = R(0, 1)
                R(7, 2) = R(0, 2)
                R(7, 3) = W5 / 2

                'Zentrumspunkt oben
                R(8, 0) = R(0, 0)
                R(8, 1) = R(0, 1) + d2 / 2
                R(8, 2) = 0

                'Freistichpunkt
                R(9, 0) = R(0, 0)
                R(9, 1) = R(0, 1) + d2 / 2 + s1
                R(9, 2) = 0

                'Punkte Zentrum Einstich links unten
                R(11, 0) = R(0, 0) - bw / 2
                R(11, 1) = R(0, 1) - d2 / 2 - n
                R(11, 2) = 0

                R(12, 0) = R(11, 0)
                R(12, 1) = R(11, 1) + n / 2 - bw / 2
                R(12, 2) = 0

                R(13, 0) = R(11, 0)
                R(13, 1) = R(12, 1) + bw
                R(13, 2) = 0

                'Punkte Zentrum Einstich rechts unten
                R(14, 0) = R(11, 0)
                R(14, 1) = R(0, 1) - d2 / 2
                R(14, 2) = 0

                R(15, 0) = R(0, 0) + bw / 2
                R(15, 1) = R(14, 1)
                R(15, 2) = 0

                R(16, 0) = R(15, 0)
                R(16, 1) = R(13, 1)
                R(16, 2) = 0

                R(17, 0) = R(16, 0)
                R(17, 1) = R(12, 1)
                R(17, 2) = 0

                R(18, 0) = R(17, 0)
                R(18, 1) = R(11, 1)
                R(18, 2) = 0

                'Punkt rechts oben / links oben / rechts unten / links unten
                R(20, 0) = R(0, 0) + bw * 3
                R(20, 1) = R(0, 1) - (d2 / 2 + n / 2 - bw / 2)
                R(20, 2) = 0

                R(21, 0) = R(20, 0) - bw * 6
                R(21, 1) = R(20, 1)
                R(21, 2) = 0
                'Punkte Freistich unten links
                R(22, 0) = R(0, 0) - 2.5 * bw
                R(22, 1) = R(0, 1) - (d2 / 2 + n - bw / 3)
                R(22, 2) = 0
                'Punkt Freistich unten rechts
                R(19, 0) = R(22, 0) + bw * 5
                R(19, 1) = R(22, 1)
                R(19, 2) = 0
                'Punkt für Polarisierung Zange links
                R(23, 0) = R(11, 0)
                R(23, 1) = R(11, 1)
                R(23, 2) = 0

                'Vertikalebehandlung von Freistich links
                R(15, 3) = -CAD.PunktInAusbuchtung(R, 14, 15, 8)
                'Vertikalebehandlung von Freistich rechts
                R(21, 3) = CAD.PunktInAusbuchtung(R, 20, 21, 9)
                'Horizontal/Vertikalebehandlung von Zangen oben
                R(13, 3) = -1
                ' R(15,3) and R(21,3) get their values from PunktInAusbuchtung with rows 8 and 9
                ' as references, while R(13,3) and R(17,3) are set to a fixed -1.
                R(17, 3) = -1


                Select Case NormBlockname
                    Case "DIN471-S30_1"
                        'Ebene, Kantetangentiell gerundet
                        If vZ.Checked = True Then
                            Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)  'Standartlayer
                        Else
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer
                        End If
                        LWP = CAD.AddLwPolyline(R, 11, 22, True)

                        If mM.Checked = True Then
                            'Einstich Rechts und links
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(R, 1, 2, 0, 0)
                            'Freistich oben und unten
                            CAD.AddLine(R, 3, 4, 0, 0)
                        End If

                        If mH.Checked = True Then
                            'Bohrung oben und unten
                            Layer.NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                            CAD.AddCircle(R, 7)
                        End If

                    Case "DIN471-S30_4"
                        Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)  'Standartlayer

                        'Auswahl der Vorlage 3D oder 2D
                        If CAD.ImPapierbereich() = True Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.ZurückEnde()
                            Fenster.EinAus(Me, True, True)
                            Exit Sub
                        End If

                        Extru = CAD.AddExtruded(CAD.AddRegion(R, 11, 23), s2, 0)

                        If mM.Checked = True Then
                            'Einstich Rechts und links
                            Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(R, 5, 6, 0, 0)
                        End If

                End Select

        End Select

        ' The entities between StartNummer and EndeNummer form the block. Only view 4 goes through
        ' Block.Einfügen and Block.Tauschen, views 1 to 3 through the 2d variants; mode 1 differs
        ' from mode 0 only in the True flag, and replacement passes -1 where insertion passes
        ' Winkel.
        EndeNummer = CAD.LetztesElementIndex()
        If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = "4" Then

            Select Case WieErstellen
                Case 0
                    Block.Einfügen("", Nothing, StartNummer, EndeNummer, Size, Nummer, Winkel, 1, False, "", Nothing, Nothing, True)
                Case 1
                    Block.Einfügen("", Nothing, StartNummer, EndeNummer, Size, Nummer, Winkel, 1, True, "", Nothing, Nothing, True)
                Case 2
                    Block.Tauschen(Nothing, StartNummer, EndeNummer, Size, Nummer, -1, 1, False, "", Nothing)
            End Select

        Else

            Select Case WieErstellen
                Case 0
                    Block.Einfügen2d("", Nothing, StartNummer, EndeNummer, Size, Nummer, Winkel, 1, False, "", Nothing, Nothing)
                Case 1
                    Block.Einfügen2d("", Nothing, StartNummer, EndeNummer, Size, Nummer, Winkel, 1, True, "", Nothing, Nothing)
                Case 2
                    Block.Tauschen2d(Nothing, StartNummer, EndeNummer, Size, Nummer, "", Nothing, Nothing)
            End Select

        End If


        'Standartwerte für AutoCAD
        CAD.AltParameterSetzen()
        ' Restoring at the normal end; the paper-space exits repeat these steps in the same order.
        CAD.BksSetzen()

        CAD.ZurückEnde()

        Fenster.EinAus(Me, True, True)

    End Sub

    ''' <summary>
    ''' Enables controls for the selected node: a top-level node disables all of them; for a view,
    ''' Was(0) drives the size list and mM, Was(1) vZ, Was(2) mH and Was(3) the three insert
    ''' commands. View 1 enables everything, view 2 all but mH, views 3 and 4 only the list, mM and
    ''' the commands. AnsichsNr is expected to hold 1 to 4 here.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim Was() As Boolean

        If L.SelectedNode.Level = 0 Then
            Was = {False, False, False, False}
        Else

            Select Case CInt(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr)

                Case 1
                    Was = {True, True, True, True}

                Case 2
                    Was = {True, True, False, True}

                Case 3
                    Was = {True, False, False, True}

                Case 4
                    Was = {True, False, False, True}

            End Select

        End If

        L1T.Enabled = Was(0)
        L1.Enabled = Was(0)
        mM.Enabled = Was(0)
        vZ.Enabled = Was(1)
        mH.Enabled = Was(2)
        mnuTsOK0.Enabled = Was(3)
        mnuTsOK1.Enabled = Was(3)
        mnuTsOk2.Enabled = Was(3)

    End Sub

    ''' <summary>
    ''' Mouse movement over the form, its menu strip items or the tree passes the form and whether
    ''' it holds the focus to Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, mnuTS.MouseMove, _
        mnuTsErw.MouseMove, mnuTsMin.MouseMove, mnuTsHilf.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, _
        mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, L.MouseMove

        Fenster.InVordergrund(Me, Me.ContainsFocus)

    End Sub

End Class
End Namespace
