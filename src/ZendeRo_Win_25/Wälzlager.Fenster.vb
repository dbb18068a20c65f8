Namespace ZendeRo_Win_25
Partial Public Class Wälzlager

    ''' <summary>
    ''' Vorgaben schreiben und das Fenster füllen. "Wahl" hält den gewählten Datensatz und je Norm
    ''' Normnamen|AnsichsNr|PosListe, getrennt durch "♪" (wie bei den anderen Normteilen).
    ''' </summary>
    Private Sub Wälzlager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ListeWahlK01, ListeWahlK02 As Array

        ' Each Vorgabe call below pairs a registry name under Key with a fallback value. Most of
        ' them are read back further down in this method or by ListeEinlesen.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 400)
        Reg.Vorgabe(Key, "Wmax", 890)
        Reg.Vorgabe(Key, "Hmin", 500)
        Reg.Vorgabe(Key, "Hmax", 500)
        ' The default "Wahl" string starts with the record position 0. Five norm entries follow,
        ' each with view 1 and list row 0, in the same order as the top-level nodes built in
        ' BrowserAnzeige.
        Reg.Vorgabe(Key, "Wahl", "0♪ISO15|1|0♪ISO104|1|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Reg.Vorgabe(Key, "RiKuAusf", "")
        Reg.Vorgabe(Key, "FilterEin", False)
        Reg.Vorgabe(Key, "NGZ", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Splitting the default string gives six parts. Part 0 is the record position, and parts 1
        ' to 5 are the norm entries.
        ListeWahlK01 = Reg.Lesen(Key, "Wahl").ToString.Split(New Char() {"♪"c})
        AkWahl.PosDatenSatz = ListeWahlK01(0)
        ' The upper bound is Length − 2 because part 0 is not a norm. With six parts the bound is
        ' 4, which gives five entries, Daten(0) to Daten(4).
        ReDim AkWahl.Daten(ListeWahlK01.Length - 2)
        ' Counting starts at 1 to skip the position part, so part i01 is stored in Daten(i01 − 1).
        For i01 As Short = 1 To ListeWahlK01.Length - 1
            ListeWahlK02 = ListeWahlK01(i01).ToString.Split(New Char() {"|"c})
            With AkWahl.Daten(i01 - 1)
                .Normnamen = ListeWahlK02(0)
                .AnsichsNr = ListeWahlK02(1)
                .PosListe = ListeWahlK02(2)
            End With
        Next

        ' aktuall stays False until Shown. While it is False, the CheckedChanged,
        ' SelectionChanged, Move and Resize handlers ignore the values being set here and write
        ' nothing back.
        aktuall = False
        Text = Sp.Wälz(0) & Programm.Überschrift
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        NurGanzeSpalte.Text = Sp.Wälz(15)
        FilterEin.Text = Sp.Wälz(16)
        Visible = False

        ' The "mTT" option switches the tooltips and the control box together.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        mM.Checked = CBool(Reg.Lesen("O_EI", "mM"))
        vZ.Checked = CBool(Reg.Lesen("O_EI", "vZ"))
        FilterEin.Checked = CBool(Reg.Lesen(Key, "FilterEin"))
        ' NGZ is stored as the integer 1 or 0, not as a Boolean, to match the write in
        ' NurGanzeSpalte_CheckedChanged.
        NurGanzeSpalte.Checked = (CInt(Reg.Lesen(Key, "NGZ")) = 1)
        ' Any other value, including the empty default, falls through to RiKuAusf_0.
        Select Case CStr(Reg.Lesen(Key, "RiKuAusf"))
            Case "Z" : RiKuAusf_1.Checked = True
            Case "2Z" : RiKuAusf_2.Checked = True
            Case "RS" : RiKuAusf_3.Checked = True
            Case "2RS" : RiKuAusf_4.Checked = True
            Case Else : RiKuAusf_0.Checked = True
        End Select

        ' The table is filled before the tree exists. aktuall is still False here, so the row that
        ' the list selects does not overwrite PosListe.
        ListeEinlesen()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub Wälzlager_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Der Baum wird erst hier gebaut; die Auswahl des gespeicherten Knotens läuft noch mit
        ' aktuall = False, daher wird AnzeigeAK ausdrücklich gerufen.
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        ' aktuall becomes True only after the tree, the list and the display are consistent. From
        ' then on, moves and resizes are saved and checkbox changes are written.
        FilterAnzeigeAK()
        aktuall = True
    End Sub

    Private Sub Form_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Inhalt As String
        With AkWahl
            ' This rebuilds the format that Load parses: the position, then one
            ' "Normnamen|AnsichsNr|PosListe" triplet per entry, each followed by "♪". TrimEnd then
            ' removes the trailing separator. An example result is "2♪ISO15|3|7♪…♪ISO2795V|1|0".
            Inhalt = .PosDatenSatz.ToString & "♪"
            For i As Short = 0 To .Daten.Length - 1
                With .Daten(i)
                    Inhalt &= .Normnamen & "|" & .AnsichsNr & "|" & .PosListe & "♪"
                End With
            Next
            Reg.Schreiben(Key, "Wahl", Inhalt.TrimEnd("♪"c))
        End With
        ' Beim Abbauen der Liste und des Baums wird nichts mehr übernommen.
        aktuall = False
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("walzlager.html")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' During Load, aktuall is False, so the position set by Fenster.Anpassen is not passed on.
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Wälzlager_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The same guard keeps the size chosen in Load from being stored again before the window
        ' is shown.
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' When the window is pinned with mnuTsFix, ESC does nothing.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub

    Private Sub mM_CheckedChanged(sender As Object, e As EventArgs) Handles mM.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub

    Private Sub vZ_CheckedChanged(sender As Object, e As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    ''' <summary>
    ''' Filter ein/aus und "Nur ganze Spalte": ListeEinlesen liest FilterEin und NGZ (1 = nur ganze
    ''' Felder) aus dem Register, daher wird die Tabelle nach dem Speichern neu eingelesen.
    ''' </summary>
    Private Sub FilterEin_CheckedChanged(sender As Object, e As EventArgs) Handles FilterEin.CheckedChanged
        If Not aktuall Then Exit Sub
        ' The registry must be written before TabelleNeuEinlesen, otherwise the reload would still
        ' use the old setting.
        Reg.Schreiben(Key, "FilterEin", FilterEin.Checked)
        FilterAnzeigeAK()
        TabelleNeuEinlesen()
    End Sub

    Private Sub NurGanzeSpalte_CheckedChanged(sender As Object, e As EventArgs) Handles NurGanzeSpalte.CheckedChanged
        If Not aktuall Then Exit Sub
        ' 1 means whole fields only, 0 means off.
        Reg.Schreiben(Key, "NGZ", If(NurGanzeSpalte.Checked, 1, 0))
        TabelleNeuEinlesen()
    End Sub

    ''' <summary>
    ''' Jeder Tastendruck startet die Verzögerung neu; erst wenn das Tippen ruht, wird gefiltert.
    ''' </summary>
    Private Sub SuchEingabe_TextChanged(sender As Object, e As EventArgs) Handles SuchEingabe.TextChanged
        If Not aktuall Then Exit Sub
        ' Stopping and restarting resets the interval. When the filter is off, the timer is only
        ' stopped and typing triggers no reload.
        TimerEingabe.Stop()
        If FilterEin.Checked Then TimerEingabe.Start()
    End Sub

    Private Sub TimerEingabe_Tick(sender As Object, e As EventArgs) Handles TimerEingabe.Tick
        ' The timer is stopped first so that one pause in typing causes exactly one reload.
        TimerEingabe.Stop()
        TabelleNeuEinlesen()
    End Sub

    ''' <summary>
    ''' Wie beim Wechsel der Norm: beim Neuaufbau wird keine Zeile in den Datensatz übernommen.
    ''' </summary>
    Private Sub TabelleNeuEinlesen()
        ' With aktuall False, L2_SelectionChanged ignores the row that the rebuilt list selects,
        ' so PosListe of the current record is kept.
        aktuall = False
        ListeEinlesen()
        aktuall = True
        ' AnzeigeAK runs after aktuall is set back to True, so the display follows the reloaded
        ' table.
        AnzeigeAK()
    End Sub

    ''' <summary>
    ''' Mit Lagerspiel: das Spiel LS ist nur einstellbar, solange mLS frei und gewählt ist (wie in
    ''' AnzeigeAK); die Zeichenroutinen lesen LS dann beim Erstellen.
    ''' </summary>
    Private Sub mLS_CheckedChanged(sender As Object, e As EventArgs) Handles mLS.CheckedChanged
        ' This uses the same condition that the drawing routines check before they read LS.
        LS.Enabled = mLS.Enabled And mLS.Checked
    End Sub

    ''' <summary>
    ''' Normknoten tragen den Normnamen als Schlüssel, Ansichtsknoten Normnamen_AnsichsNr; die
    ''' Nummern sind die Ansichten der Zeichenroutinen (Seitenansicht, Draufsicht, Halbschnitt bzw.
    ''' Schnitt, 3D-Körper). Bildnummern nach ImagelistFürListe (Norm, dann je Ansicht eins).
    ''' </summary>
    Private Sub BrowserAnzeige()
        Dim TN As TreeNode
        Dim Nodes() As TreeNode

        ' The tree is rebuilt from scratch on each call, from Shown and from BrowserMGT_Click. The
        ' node keys must match the Normnamen stored in AkWahl.
        L.Nodes.Clear()
        TN = L.Nodes.Add("ISO15", "ISO 15 (DIN 625)", 0, 0)
        TN.Nodes.Add("ISO15_1", Sp.A(97), 1, 1)
        TN.Nodes.Add("ISO15_2", Sp.A(99), 2, 2)
        TN.Nodes.Add("ISO15_3", Sp.A(101), 3, 3)
        TN.Nodes.Add("ISO15_4", Sp.A(101) & " dmin/Dmax", 4, 4)
        NurIn3D(TN.Nodes.Add("ISO15_5", Sp.A(102), 5, 5))

        TN = L.Nodes.Add("ISO104", "ISO 104 (DIN 711)", 6, 6)
        TN.Nodes.Add("ISO104_1", Sp.A(97), 7, 7)
        TN.Nodes.Add("ISO104_2", Sp.A(99), 8, 8)
        TN.Nodes.Add("ISO104_3", Sp.A(109), 9, 9)
        TN.Nodes.Add("ISO104_4", Sp.A(109) & " dmin/Dmax", 10, 10)
        NurIn3D(TN.Nodes.Add("ISO104_5", Sp.A(102), 11, 11))

        TN = L.Nodes.Add("ISO335", "ISO 335 (DIN 720)", 12, 12)
        TN.Nodes.Add("ISO335_1", Sp.A(97), 13, 13)
        TN.Nodes.Add("ISO335_2", Sp.A(99) & " d", 14, 14)
        TN.Nodes.Add("ISO335_3", Sp.A(99) & " D", 15, 15)
        TN.Nodes.Add("ISO335_4", Sp.A(109), 16, 16)
        TN.Nodes.Add("ISO335_5", Sp.A(101), 17, 17)
        NurIn3D(TN.Nodes.Add("ISO335_6", Sp.A(102), 18, 18))

        TN = L.Nodes.Add("ISO2795J", "ISO 2795 J", 19, 19)
        TN.Nodes.Add("ISO2795J_1", Sp.A(97), 20, 20)
        TN.Nodes.Add("ISO2795J_2", Sp.A(99), 21, 21)
        TN.Nodes.Add("ISO2795J_3", Sp.A(109), 22, 22)
        TN.Nodes.Add("ISO2795J_4", Sp.A(101), 23, 23)
        NurIn3D(TN.Nodes.Add("ISO2795J_5", Sp.A(102), 23, 23))

        TN = L.Nodes.Add("ISO2795V", "ISO 2795 V", 24, 24)
        TN.Nodes.Add("ISO2795V_1", Sp.A(97), 25, 25)
        TN.Nodes.Add("ISO2795V_2", Sp.A(99), 26, 26)
        TN.Nodes.Add("ISO2795V_3", Sp.A(109), 27, 27)
        TN.Nodes.Add("ISO2795V_4", Sp.A(101), 28, 28)
        NurIn3D(TN.Nodes.Add("ISO2795V_5", Sp.A(102), 29, 29))

        ' Restoring the selection first searches all levels for the view node, for example
        ' "ISO15_3". If that view does not exist for the norm, it falls back to the norm node.
        ' Setting SelectedNode raises AfterSelect. During Shown that handler returns at once;
        ' after BrowserMGT_Click it runs fully.
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            Nodes = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If Nodes.Length = 0 Then Nodes = L.Nodes.Find(.Normnamen, False)
            If Nodes.Length <> 0 Then
                Nodes(0).EnsureVisible()
                L.SelectedNode = Nodes(0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Der 3D-Körper wird in der 2D-Ausgabe grau gezeigt und mit "2D" markiert.
    ''' </summary>
    Private Sub NurIn3D(Knoten As TreeNode)
        If Programm.ProgArtWahl = 0 Then
            Knoten.ForeColor = Color.Gray
            ' L_DoubleClick checks this Tag and does not call Erstellen for such a node.
            Knoten.Tag = "2D"
        End If
    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub
        ' A norm node name such as "ISO104" gives one part, and a view node name such as
        ' "ISO104_2" gives two.
        Dim Teile() As String = e.Node.Name.Split("_"c)
        ' Only when the norm changes is Daten searched and the table reloaded. A name that is not
        ' found leaves PosDatenSatz unchanged.
        If Teile(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
            For i As Short = 0 To AkWahl.Daten.Length - 1
                If AkWahl.Daten(i).Normnamen = Teile(0) Then
                    AkWahl.PosDatenSatz = i
                    ' Beim Neuaufbau der Tabelle wird keine Zeile in den neuen Datensatz übernommen.
                    aktuall = False
                    ListeEinlesen()
                    aktuall = True
                    Exit For
                End If
            Next
        End If
        ' Only view nodes change AnsichsNr, so clicking a norm node keeps that norm's last view.
        If Teile.Length > 1 Then AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Teile(1)
        AnzeigeAK()
    End Sub

    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        ' Level > 0 limits this to view nodes, and a non-empty Tag excludes the 3D-only nodes in
        ' 2D output.
        If L.SelectedNode IsNot Nothing AndAlso L.SelectedNode.Level > 0 AndAlso L.SelectedNode.Tag Is Nothing Then Erstellen(0)
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall Then
                ' The index in L1 mirrors the row index in L2. When L2_SelectionChanged sets L1,
                ' aktuall is False, so this branch does not feed back into L2.
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        ' The Disposing check skips selection changes raised while the window is being torn down.
        If aktuall AndAlso Not Disposing AndAlso L2.SelectedRows.Count > 0 Then
            aktuall = False
            ' PosListe stores the row index, so after a filter change the same index may point to
            ' a different row.
            AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index
            L1.SelectedIndex = L2.SelectedRows(0).Index
            aktuall = True
            AnzeigeAK()
        End If
    End Sub

End Class
End Namespace
