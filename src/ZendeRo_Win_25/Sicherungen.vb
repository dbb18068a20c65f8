' Lets the user pick a Schraubensicherung (the term the form's own tooltips use) by norm
' (DIN127A/B, DIN7980, DIN6797A/J/V), view and size row, then draws it through CAD and hands the
' new elements to Block. Form_Load parses the persisted selection string into AkWahl,
' ListeEinlesen fills L1 and L2 from the built-in size table of the active norm, BrowserAnzeige
' builds the L tree of norms and views, and AnzeigeAK enables controls for the chosen view.
' Selection events on L, L1 and L2 update AkWahl and call back into these methods, while the
' shared flag aktuall suppresses the handlers during programmatic changes. Erstellen reads the
' selected L2 row, computes points in SW6 and draws 2D outlines or 3D solids; Form_Closing writes
' AkWahl back in the format Form_Load reads.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Namespace ZendeRo_Win_25
Partial Public Class Sicherungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings section for all of this form's own Reg values; the options shared with other forms
    ''' are read and written under "O_EI" instead. Fenster.Anpassen and Fenster.GrößeSichern also
    ''' receive it.
    ''' </summary>
    Public Const Key As String = "M_SSI"
    ''' <summary>
    ''' Guard flag checked by most handlers: while False they return without writing settings or
    ''' changing AkWahl. Code that changes controls programmatically clears it first and restores it
    ''' afterwards, so the change is not echoed back into AkWahl or the settings.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Current selection: one Datensatz per norm plus the index of the active one, loaded from the
    ''' "Wahl" setting in Form_Load and written back in Form_Closing.
    ''' </summary>
    Private AkWahl As ListenWahl
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable
    ''' <summary>
    ''' The code indexes Daten(PosDatenSatz) without a range check, so PosDatenSatz must stay within
    ''' 0..Daten.Length-1.
    ''' </summary>
    Structure ListenWahl
        Dim Daten() As Datensatz
        Dim PosDatenSatz As Short
    End Structure
    ''' <summary>
    ''' Remembered choice for one norm, so switching to another norm and back restores that norm's
    ''' view and row.
    ''' </summary>
    Structure Datensatz
        Dim Normnamen As String ' = Fomat: DIN Norm
        ''' <summary>
        ''' View number as text; it is the suffix of the tree node key Normnamen_AnsichsNr, so
        ''' "1".."4" for DIN127A/B and DIN7980 and only "4" for the DIN6797 norms, whose nodes have
        ''' just that child.
        ''' </summary>
        Dim AnsichsNr As String
        ''' <summary>
        ''' Row index into L2 and L1 for this norm; ListeEinlesen selects it directly, so it must be
        ''' below the row count of that norm's table.
        ''' </summary>
        Dim PosListe As Short
    End Structure

    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 340)
        Reg.Vorgabe(Key, "Wmax", 690)
        Reg.Vorgabe(Key, "Hmin", 490)
        Reg.Vorgabe(Key, "Hmax", 490)
        Reg.Vorgabe(Key, "mLG", 0)
        ' Default selection string: the leading number is PosDatenSatz, then one Name|View|Row
        ' group per norm, groups separated by ♪. With this default PosDatenSatz 2 selects Daten(2)
        ' = DIN7980 with view 1 and row 4, which is M6 in its table.
        Reg.Vorgabe(Key, "Wahl", "2♪DIN127A|3|7♪DIN127B|1|7♪DIN7980|1|4♪DIN6797A|4|4♪DIN6797J|4|4♪DIN6797V|4|4")
        Reg.Vorgabe(Key, "AzFak", "0")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.SSI(0) & Definitionen.Programm.Überschrift
        mLG.Text = Sp.A(41)
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mBo.Text = Sp.A(5)
        L1T.Text = Sp.SSI(1)
        AzGe_T.Text = "Gesamtanzahl der Zähne"
        Visible = False
        ' The O_EI "mTT" option decides both whether the ControlBox is shown and whether tooltips
        ' are active; the mnuTs tooltips are only assigned when it is set.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            TT.SetToolTip(BrowserMGT, Sp.A(108))

            mnuTsOK0.ToolTipText = "Fügt die gewählte Schraubensicherung ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte Schraubensicherung mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Schraubensicherung."
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Parses the Wahl string. With the default, splitting on ♪ gives 7 pieces: T(0) = "2"
        ' becomes PosDatenSatz, Daten gets upper bound 5 (6 entries), and piece 1 "DIN127A|3|7"
        ' becomes Daten(0) with AnsichsNr "3" and PosListe 7. A piece with fewer than two |
        ' separators makes T1(1) or T1(2) throw.
        Dim T As Array = Reg.Lesen(Key, "Wahl").ToString.Split(CType("♪", Char()))
        AkWahl.PosDatenSatz = T(0)
        ReDim AkWahl.Daten(T.Length - 2)
        For i As Short = 1 To T.Length - 1
            Dim T1 As Array = T(i).ToString.Split(CType("|", Char()))
            With AkWahl.Daten(i - 1)
                .Normnamen = CStr(T1(0))
                .AnsichsNr = CStr(T1(1))
                .PosListe = CShort(T1(2))
            End With
        Next i
        ' aktuall stays False through ListeEinlesen and the checkbox and AzFak assignments below,
        ' so their change handlers return without writing the just-read values back or altering
        ' AkWahl; Form_Shown sets it True.
        aktuall = False
        ListeEinlesen()

        ' Set after ListeEinlesen, because TabKopf inside it clears and recreates all columns and
        ' would discard an earlier header text.
        L2.Columns(0).HeaderText = Sp.SSI(1)
        mLG.Checked = Reg.Lesen(Key, "mLG")
        mM.Checked = Reg.Lesen("O_EI", "mM")
        vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mBo.Checked = Reg.Lesen("O_EI", "mBo")
        AzFak.Text = Reg.Lesen(Key, "AzFak")
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")


        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    ''' <summary>
    ''' The tree is built here while aktuall is still False, so selecting the stored node in
    ''' BrowserAnzeige does not run L_AfterSelect's logic; AnzeigeAK then relies on L.SelectedNode,
    ''' which BrowserAnzeige has just set.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        aktuall = True
    End Sub
    ''' <summary>
    ''' Serialises AkWahl into the format Form_Load parses: PosDatenSatz, then
    ''' Normnamen|AnsichsNr|PosListe per entry, each followed by ♪, with the trailing ♪ trimmed.
    ''' With unchanged defaults this reproduces the default string exactly.
    ''' </summary>
    Private Sub Form_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim T As String = AkWahl.PosDatenSatz.ToString & "♪"
        For i As Short = 0 To AkWahl.Daten.Length - 1
            With AkWahl.Daten(i)
                T &= .Normnamen & "|"
                T &= .AnsichsNr & "|"
                T &= CStr(CInt(.PosListe)) & "♪"
            End With
        Next i
        Reg.Schreiben(Key, "Wahl", T.TrimEnd(CType("♪", Char())))
    End Sub
    Private Sub Übersicht_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' While mnuTsFix is checked the ESC button does not close the form; mnuTsAus still closes it.
    ''' </summary>
    Private Sub ESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESC.Click
        If mnuTsFix.Checked = True Then Exit Sub
        Close()
    End Sub
    Private Sub HelpButton_Clicked(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("schraubensicherungen.html")
    End Sub
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Moves during loading or minimizing (aktuall False) are not passed to Fenster.Schieben.
        If aktuall = False Then Exit Sub
        Fenster.Schieben(Me)
    End Sub
    Private Sub InfoBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub

    ''' <summary>
    ''' The four checkbox handlers persist only user changes; mLG goes to this form's section, while
    ''' mM, vZ and mBo go to the shared O_EI section, which Form_Load also reads them from.
    ''' </summary>
    Private Sub fLg_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mLG.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "mLG", mLG.Checked)
    End Sub
    Private Sub mM_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub
    Private Sub vZ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub
    Private Sub mBo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mBo.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "mBo", mBo.Checked)
    End Sub
    Private Sub Scheiben_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        ' Size is saved only while aktuall is True, so the resizing during loading and the
        ' minimize in mnuTsMin_Click are not stored.
        If aktuall = False Then Exit Sub
        Fenster.GrößeSichern(Me, Key)
    End Sub
    ''' <summary>
    ''' The stored AzFak text is what Erstellen later reads as ZähneAnzahl, and AnzeigeAK shows the
    ''' resulting tooth total at once.
    ''' </summary>
    Private Sub AzFak_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AzFak.SelectedIndexChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "AzFak", AzFak.Text)
        AnzeigeAK()
    End Sub
    ''' <summary>
    ''' The three insert commands differ only in the mode passed to Erstellen: 0 inserts once, 1
    ''' inserts repeatedly until ESC, 2 replaces the chosen block, as their tooltips describe.
    ''' </summary>
    Private Sub mnuTsOK0_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK0.Click
        Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub
    ''' <summary>
    ''' Persists the menu check and lets Fenster.Anpassen rearrange the form, but only while aktuall
    ''' is True; mnuTsFix_Click below acts without that guard.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimize so the Move and Resize handlers do not save the
        ' minimized position or size.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("schraubensicherungen.html")
    End Sub
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        ' After switching the tree display mode the tree is rebuilt; aktuall is True here, so
        ' reselecting the stored node runs L_AfterSelect, which finds the same norm and view and
        ' only refreshes AnzeigeAK.
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub
    Private Sub L_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles L.AfterSelect
        'Für Tastatur

        If aktuall = False Then Exit Sub

        ' Node keys are Normnamen for a norm node and Normnamen_View for a view node, so splitting
        ' on _ tells them apart; "DIN7980_3" gives "DIN7980" and "3".
        Dim Knoten As TreeNode = e.Node
        Dim L As Array
        Dim Select1 As String
        Select1 = Knoten.Name
        L = Select1.Split(CType("_", Char()))

        ' View node: if it belongs to the active norm only the view changes; otherwise that norm's
        ' entry becomes active, its view is set and its table reloaded with aktuall False, so the
        ' reload's row selection does not overwrite the stored PosListe.
        If L.Length > 1 Then
            If L(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = L(1)
            Else
                ' If no entry matches, PosDatenSatz stays unchanged and the view is written into
                ' the previously active entry.
                For i As Short = 0 To AkWahl.Daten.Length - 1
                    If L(0) = AkWahl.Daten(i).Normnamen Then
                        AkWahl.PosDatenSatz = i
                        Exit For
                    End If
                Next i
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = L(1)
                aktuall = False
                ListeEinlesen()
                aktuall = True
            End If
        Else
            ' Norm node: switches to the first entry whose name starts with the node key and
            ' reloads its table, keeping that entry's stored view; AnzeigeAK then disables the
            ' commands because a level-0 node is selected.
            If L(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                For i As Short = 0 To AkWahl.Daten.Length - 1
                    If AkWahl.Daten(i).Normnamen.StartsWith(L(0)) = True Then
                        AkWahl.PosDatenSatz = i
                        aktuall = False
                        ListeEinlesen()
                        aktuall = True
                        Exit For
                    End If
                Next i
            End If
        End If
        AnzeigeAK()
    End Sub
    Private Sub L_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.DoubleClick
        ' A double click creates in insert-once mode unless the stored view is "0"; Erstellen
        ' itself still returns for a norm node or a grayed, tagged node.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case "0"
                Exit Sub
            Case Else
                Erstellen(0)
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds L from scratch: six norm nodes, four views each for DIN127A/B and DIN7980 and only
    ''' view 4 for the DIN6797 norms. View 4 nodes are grayed and tagged "2D" when ProgArtWahl is 0,
    ''' and that Tag is what makes Erstellen refuse them.
    ''' </summary>
    Private Sub BrowserAnzeige()
        L.Nodes.Clear()
        Dim Knoten As TreeNode
        Dim T As String
        ' Child keys append _1.._4 to the norm name, e.g. "DIN127A_4"; they must match the
        ' AnsichsNr values and the Select Case labels in Erstellen.
        T = "DIN127A" : Knoten = L.Nodes.Add(key:=T, text:=T, imageIndex:=3, selectedImageIndex:=3)
        Knoten.Nodes.Add(key:=T & "_1", text:=Sp.A(0098), imageIndex:=0, selectedImageIndex:=0)
        Knoten.Nodes.Add(key:=T & "_2", text:=Sp.A(0098) & " vereinfacht", imageIndex:=1, selectedImageIndex:=1)
        Knoten.Nodes.Add(key:=T & "_3", text:=Sp.A(0097), imageIndex:=2, selectedImageIndex:=2)
        Knoten.Nodes.Add(key:=T & "_4", text:=Sp.A(0102), imageIndex:=3, selectedImageIndex:=3)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
            Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
        End If
        T = "DIN127B" : Knoten = L.Nodes.Add(key:=T, text:=T, imageIndex:=3, selectedImageIndex:=3)
        Knoten.Nodes.Add(key:=T & "_1", text:=Sp.A(0098), imageIndex:=0, selectedImageIndex:=0)
        Knoten.Nodes.Add(key:=T & "_2", text:=Sp.A(0098) & " vereinfacht", imageIndex:=1, selectedImageIndex:=1)
        Knoten.Nodes.Add(key:=T & "_3", text:=Sp.A(0097), imageIndex:=2, selectedImageIndex:=2)
        Knoten.Nodes.Add(key:=T & "_4", text:=Sp.A(0102), imageIndex:=3, selectedImageIndex:=3)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
            Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
        End If
        T = "DIN7980" : Knoten = L.Nodes.Add(key:=T, text:=T, imageIndex:=3, selectedImageIndex:=3)
        Knoten.Nodes.Add(key:=T & "_1", text:=Sp.A(0098), imageIndex:=0, selectedImageIndex:=0)
        Knoten.Nodes.Add(key:=T & "_2", text:=Sp.A(0098) & " vereinfacht", imageIndex:=1, selectedImageIndex:=1)
        Knoten.Nodes.Add(key:=T & "_3", text:=Sp.A(0097), imageIndex:=2, selectedImageIndex:=2)
        Knoten.Nodes.Add(key:=T & "_4", text:=Sp.A(0102), imageIndex:=3, selectedImageIndex:=3)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
            Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
        End If
        T = "DIN6797A" : Knoten = L.Nodes.Add(key:=T, text:=T, imageIndex:=4, selectedImageIndex:=4)
        Knoten.Nodes.Add(key:=T & "_4", text:=Sp.A(0102), imageIndex:=4, selectedImageIndex:=4)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
            Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
        End If
        T = "DIN6797J" : Knoten = L.Nodes.Add(key:=T, text:=T, imageIndex:=5, selectedImageIndex:=5)
        Knoten.Nodes.Add(key:=T & "_4", text:=Sp.A(0102), imageIndex:=5, selectedImageIndex:=5)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
            Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
        End If
        T = "DIN6797V" : Knoten = L.Nodes.Add(key:=T, text:=T, imageIndex:=6, selectedImageIndex:=6)
        Knoten.Nodes.Add(key:=T & "_4", text:=Sp.A(0102), imageIndex:=6, selectedImageIndex:=6)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
            Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
        End If

        Fu.BrowserPosSetzen(Me, L, Key)

        ' Reselects the remembered view by searching key Normnamen_AnsichsNr across all levels,
        ' e.g. "DIN7980_1" with the defaults, then expands and selects the found node.
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            Dim Nodes As TreeNode() = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                If .AnsichsNr <> "0" Then Nodes(0).Expand()
                L.SelectedNode = Nodes(0)
            End If
        End With
    End Sub

    Private Sub L1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles L1.SelectedIndexChanged
        ' Mirrors a choice in L1 to L2 and scrolls to it; selecting the row raises
        ' L2_SelectionChanged, which stores it. An index L2 cannot take, such as -1 with nothing
        ' chosen, is swallowed by the Catch.
        Try
            If aktuall = False Then Exit Sub
            L2.Rows(L1.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    Private Sub L2_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles L2.SelectionChanged
        ' Stores the selected row as this norm's PosListe. aktuall is cleared while L1.Text is
        ' set, so L1_SelectedIndexChanged does not push the selection back into L2. Relies on
        ' ListeEinlesen adding L1 items and L2 rows in the same order.
        If L2.SelectedRows.Count = 0 Then Exit Sub
        If aktuall = False Then Exit Sub
        aktuall = False
        AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = CShort(L2.SelectedRows(0).Index)
        L1.Text = CStr(L1.Items(CInt(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)))
        AnzeigeAK()
        aktuall = True
    End Sub
    Private Sub L2_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' Creates only for a view above 0; CDbl needs AnsichsNr to be numeric text.
        If CDbl(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr) > 0 Then Erstellen(0)
    End Sub
    ''' <summary>
    ''' Loads the active norm's size table into L2 and the size names into L1, then reselects the
    ''' stored PosListe. Each table is a ♪-separated list of rows whose |-separated fields line up
    ''' with the header given to TabKopf, the first field being the thread size.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim Tab1 As String = "", Tab2 As String = "", Tab3 As String = ""
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "DIN127A"
                TabKopf("für|d1|d2|s|r|h")
                Tab1 = "  M2|  2.1|  3.9| 0.5|0.2| 1.0♪M2,3|  2.4|  4,4| 0.6|0.2| 1.2♪M2,6|  2.7|  4,7| 0.6|0.2| 1.2♪" _
                     & "  M3|  3.1|  5.7| 0.8|0.2| 1.6♪M3,5|  3.6|  6.2| 0.8|0.4| 1.9♪" _
                    & "  M4|  4.1|  7.1| 0.9|0.4| 2.1♪  M5|  5.1|  8.7| 1.2|0.4| 2.7♪  M6|  6.1| 11.1| 1.6|0.5| 3.6♪" _
                     & "  M8|  8.2| 14.2| 2.0|0.8| 4.6♪ M10| 10.2| 17.2| 2.2|0.8| 5.0♪" _
                     & " M12| 12.2| 20.2| 2.5|1.2| 5.8♪ M14| 14.2| 23.2| 3.0|1.2| 6.8♪ M16| 16.2| 26.2| 3.5|1.2| 7.8♪ M18| 18.2| 28.2| 3.5|1.2| 7.8♪" _
                     & " M20| 20.2| 32.2| 4.0|1.2| 8.8♪ M22| 22.5| 34.5| 4.5|1.2| 9.8♪" _
                    & " M24| 24.5| 38.5| 5.0|2.0|11.0♪ M27| 27.5| 41.5| 5.0|2.0|11.0♪" _
                    & " M30| 30.5| 46.5| 6.0|2.0|11.6♪ M32| 32.5| 48,5| 6.0|2.0|12.6♪ M33| 33.5| 53,5| 6.0|2.0|13.6♪ M36| 36.5| 56.5| 6.0|2.0|13.6♪" _
                     & " M42| 42.5| 66.5| 7.0|2.0|15.6♪ M48| 49.0| 73.0| 7.0|2.5|15.6♪" _
                     & " M52| 53.0| 81.0| 8.0|2.5|18.0♪ M56| 57.0| 85.0| 8.0|2.5|18.0♪" _
                     & " M64| 65.0| 93.0| 8.0|2.5|18.0♪ M80| 81.0|109.0| 8.0|2.5|18.0♪" _
                     & " M90| 91.0|119.0| 8.0|2.5|18.0♪M100|101.0|129.0| 8.0|2.5|18.0"
                Fu.BildAnzeigen("Federinge7980.wmf", InfoBild, True, False)
            Case "DIN127B"
                TabKopf("für|d1|d2|s|r|h")
                Tab1 = "  M2|  2.1|  3.9| 0.5|0.2| 1.0♪M2,3|  2.4|  4,4| 0.6|0.2| 1.2♪M2,6|  2.7|  4,7| 0.6|0.2| 1.2♪" _
                     & "  M3|  3.1|  5.7| 0.8|0.2| 1.6♪M3,5|  3.6|  6.2| 0.8|0.4| 1.6♪" _
                    & "  M4|  4.1|  7.1| 0.9|0.4| 1.8♪  M5|  5.1|  8.7| 1.2|0.4| 2.4♪  M6|  6.1| 11.1| 1.6|0.5| 3.2♪" _
                     & "  M8|  8.2| 14.2| 2.0|0.8| 4.0♪ M10| 10.2| 17.2| 2.2|0.8| 4.4♪" _
                     & " M12| 12.2| 20.2| 2.5|1.2| 5.0♪ M14| 14.2| 23.2| 3.0|1.2| 6.0♪ M16| 16.2| 26.2| 3.5|1.2| 7.0♪ M18| 18.2| 28.2| 3.5|1.2| 7.0♪" _
                     & " M20| 20.2| 32.2| 4.0|1.2| 8.0♪ M22| 22.5| 34.5| 4.5|1.2| 9.0♪" _
                    & " M24| 24.5| 38.5| 5.0|2.0|10.0♪ M27| 27.5| 41.5| 5.0|2.0|10.0♪" _
                    & " M30| 30.5| 46.5| 6.0|2.0|12.0♪ M32| 32.5| 48,5| 6.0|2.0|12.0♪ M33| 33.5| 53,5| 6.0|2.0|12.0♪ M36| 36.5| 56.5| 6.0|2.0|12.0♪" _
                     & " M42| 42.5| 66.5| 7.0|2.0|14.0♪ M48| 49.0| 73.0| 7.0|2.5|14.0♪" _
                     & " M52| 53.0| 81.0| 8.0|2.5|16.0♪ M56| 57.0| 85.0| 8.0|2.5|16.0♪" _
                     & " M64| 65.0| 93.0| 8.0|2.5|16.0♪ M80| 81.0|109.0| 8.0|2.5|16.0♪" _
                     & " M90| 91.0|119.0| 8.0|2.5|16.0♪M100|101.0|129.0| 8.0|2.5|16.0"
                Fu.BildAnzeigen("Federinge7980.wmf", InfoBild, True, False)
            Case "DIN7980"
                ' DIN7980 rows have seven fields matching this header; Erstellen reads hmax from
                ' cell 4, s from cell 5 and r from cell 6.
                TabKopf("für|d1|d2|hmin|hmax|s|r")
                Tab1 = "  M3| 3.1| 5.6| 2.0| 2.36|1.0|0.2♪M3,5| 3.6| 6.1| 2.0| 2.36|1.0|0.2♪" _
                      & "  M4| 4.1| 7.0| 2.4| 2.83|1.2|0.2♪  M5| 5.1| 8.8| 3.2| 3.78|1.6|0.2♪" _
                      & "  M6| 6.1| 9.9| 3.2| 3.78|1.6|0.3♪  M8| 8.1|12.7| 4.0| 4.72|2.0|0.5♪" _
                      & " M10|10.2|16.0| 5.0| 5.90|2.5|0.8♪ M12|12.2|18.0| 5.0| 5.90|2.5|0.8♪" _
                      & " M14|14.2|21.1| 6.0| 7.10|3.0|1.0♪ M16|16.2|24.4| 7.0| 8.25|3.5|1.0♪" _
                      & " M18|18.2|26.4| 7.0| 8.25|3.5|1.0♪ M20|20.2|30.6| 9.0|10.60|4.5|1.0♪" _
                      & " M22|22.5|32.9| 9.0|10.60|4.5|1.0♪ M24|24.5|35.9|10.0|11.80|5.0|1.6♪" _
                      & " M27|27.5|38.9|10.0|11.80|5.0|1.6♪ M30|30.5|44.1|12.0|14.20|6.0|1.6♪" _
                      & " M33|33.5|47.1|12.0|14.20|6.0|1.6♪ M36|36.5|52.2|14.0|16.50|7.0|1.6♪" _
                      & " M42|42.5|60.2|16.0|18.90|8.0|2.0♪ M48|49.0|67.0|16.0|18.90|8.0|2.0"
                Fu.BildAnzeigen("Federinge7980.wmf", InfoBild, True, False)
            ' The DIN6797 table holds eight fields per row, shared by all three norms; the loop
            ' below keeps five of them depending on the norm, and "-" marks a value absent for
            ' that size.
            Case "DIN6797A", "DIN6797J", "DIN6797V"
                If AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then TabKopf("für|d1|d2|s|Az min") Else TabKopf("für|d1|d2|s|Az min")
                Tab1 = " M1,6| 1,7| 3,6|  - | 0,3|  -  | 6| -♪" _
                     & " M1,7| 1,8| 3,8|  - | 0,3|  -  | 6| -♪" _
                     & " M1,8| 1,9| 4,0|  - | 0,3|  -  | 6| -♪" _
                     & " M2  | 2,2| 4,5| 4,2| 0,3| 0,20| 6| 6♪" _
                     & " M2,3| 2,5| 5,0|  - | 0,4| 0,20| 6| -♪" _
                     & " M2,5| 2,7| 5,5| 5,1| 0,4| 0,20| 6| 6♪" _
                     & " M2,6| 2,8| 5,5|  - | 0,4| 0,20| 6| -♪" _
                     & " M3  | 3,2| 6,0| 6,0| 0,4| 0,20| 6| 6♪" _
                     & " M3,5| 3,7| 7,0| 7,0| 0,5| 0,25| 6| 6♪" _
                     & " M4  | 4,3| 8,0| 8,0| 0,5| 0,25| 8| 8♪" _
                     & " M5  | 5,1| 9,0|  - | 0,5|  -  | 8| -♪" _
                     & " M5  | 5,3|10,0| 9,8| 0,6| 0,30| 8| 8♪" _
                     & " M6  | 6,4|11,0|11,8| 0,7| 0,40| 8|10♪" _
                     & " M7  | 7,4|12,5|  - | 0,8|  -  | 8| -♪" _
                     & " M8  | 8,2|14,0|  - | 0,8|  -  | 8| -♪" _
                     & " M8  | 8,4|15,0|15,3| 0,8| 0,40| 8|10♪" _
                     & " M10 |10,5|18,0|19,0| 0,9| 0,50| 9|10♪" _
                     & " M12 |12,5|20,5|23,0| 1,0| 0,50|10|10♪" _
                     & " M14 |14,5|24,0|26,2| 1,0| 0,60|10|12♪" _
                     & " M16 |16,5|26,0|30,2| 1,2| 0,60|12|12♪" _
                     & " M18 |19,0|30,0|  - | 1,4|  -  |12| -♪" _
                     & " M20 |21,0|33,0|  - | 1,4|  -  |12| -♪" _
                     & " M22 |23,0|36,0|  - | 1,5|  -  |14| -♪" _
                     & " M24 |25,0|38,0|  - | 1,5|  -  |14| -♪" _
                     & " M27 |28,0|44,0|  - | 1,6|  -  |14| -♪" _
                     & " M30 |31,0|48,0|  - | 1,6|  -  |14| -"
                ' The picture file name is built from the norm, e.g. ZahnscheibenDIN6797J.wmf.
                Fu.BildAnzeigen("Zahnscheiben" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & ".wmf", InfoBild, True, False)
            Case Else
                MsgBox("nix gewählt")
        End Select

        ' Both lists are cleared together so that L1 item i and L2 row i always describe the same
        ' size.
        L1.Items.Clear()
        L2.Rows.Clear()

        Dim T1 As Array
        Dim T2 As Array
        T1 = CType(Tab1.Split(CType("♪", Char())), System.Array)
        Dim i As Short
        Dim ii As Short
        Dim PosRow1 As Short
        Dim Ende As Short
        ' For DIN6797 only five of the eight fields go into L2's five columns: A and J drop fields
        ' 3, 5 and 7, V drops 2, 4 and 6. Row M4 (4,3|8,0|8,0|0,5|0,25|8|8) shows M4, 4,3, 8,0,
        ' 0,5, 8 for A/J and M4, 4,3, 8,0, 0,25, 8 for V.
        If AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797A" _
                Or AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797J" _
                Or AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then
            For i = 0 To T1.Length - 1
                T2 = CType(T1(i).Split(CType("|", Char())), System.Array)
                Dim OK As Boolean = True
                ' For DIN6797V, rows whose field 3 is "-" are skipped, leaving 12 of the 26 rows;
                ' for A and J the comparison with OK is False, so every row is kept.
                If OK = (AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" And T2(3).Trim = "-") Then Continue For
                If AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then
                    L1.Items.Add(CStr(T2(0)).Trim)
                    PosRow1 = CShort(L2.Rows.Add())
                    Ende = 0
                    For ii = 0 To T2.Length - 1
                        Select Case ii
                            Case 2, 4, 6
                            Case Else
                                L2.Rows(PosRow1).Cells(Ende).Value = T2(ii).ToString
                                Ende += 1
                        End Select
                    Next ii
                Else
                    L1.Items.Add(CStr(T2(0)).Trim)
                    PosRow1 = CShort(L2.Rows.Add())
                    Ende = 0
                    For ii = 0 To T2.Length - 1
                        Select Case ii
                            Case 3, 5, 7
                            Case Else
                                L2.Rows(PosRow1).Cells(Ende).Value = T2(ii).ToString
                                Ende += 1
                        End Select
                    Next ii
                End If
            Next i
        Else
            ' Other norms copy each field into the column of the same index, so the TabKopf header
            ' needs as many columns as the rows have fields.
            For i = 0 To T1.Length - 1
                T2 = CType(T1(i).Split(CType("|", Char())), System.Array)
                L1.Items.Add(CStr(T2(0)).Trim)
                PosRow1 = CShort(L2.Rows.Add())
                For ii = 0 To T2.Length - 1
                    L2.Rows(PosRow1).Cells(ii).Value = T2(ii).ToString
                Next ii
            Next i

        End If
        ' Restores the stored row, which must be below the row count: the default 4 selects M6 for
        ' DIN7980, M2,3 for DIN6797A and M4 for the filtered DIN6797V list; an out-of-range value
        ' from the setting throws here.
        PosRow1 = AkWahl.Daten(AkWahl.PosDatenSatz).PosListe
        L1.Text = L1.Items(PosRow1).ToString
        L2.Rows(PosRow1).Selected = True
        ' Scrolling is attempted only when L2 reports a non-negative first displayed row.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = CInt(PosRow1)
    End Sub
    ''' <summary>
    ''' Recreates L2's columns from a |-separated header, each text serving as column name and
    ''' header. aktuall is restored to its previous value, not to True, so callers that already
    ''' cleared it keep it cleared. Sorting is disabled so row indices keep matching L1 items and
    ''' PosListe.
    ''' </summary>
    Private Sub TabKopf(ByVal Üb As String)
        Dim B As Boolean : B = aktuall : aktuall = False
        Dim Spalte As String
        Dim T As System.Array = Üb.Split(CType("|", Char()))
        L2.Columns.Clear()
        For i As Short = 0 To T.Length - 1
            Spalte = T(i).ToString
            L2.Columns.Add(Spalte, Spalte)
            L2.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next i
        aktuall = B
    End Sub
    ''' <summary>
    ''' A norm node (level 0) disables all six control groups; views 1-3 enable all; view 4 disables
    ''' vZ and mBo, which only the 2D branches of Erstellen read. For DIN6797 it also shows the
    ''' tooth total: with Az min 8 and AzFak "2", AzFak_T reads " + 8 Az min = 10".
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim BefehlGruppen() As Boolean
        If L.SelectedNode.Level = 0 Then
            BefehlGruppen = {0, 0, 0, 0, 0, 0}
        Else
            Select Case CInt(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr)
                Case 1
                    BefehlGruppen = {1, 1, 1, 1, 1, 1}
                Case 2
                    BefehlGruppen = {1, 1, 1, 1, 1, 1}
                Case 3
                    BefehlGruppen = {1, 1, 1, 1, 1, 1}
                Case 4
                    BefehlGruppen = {1, 1, 1, 0, 0, 1}
            End Select
        End If
        L1T.Enabled = BefehlGruppen(0)
        L1.Enabled = BefehlGruppen(0)
        mLG.Enabled = BefehlGruppen(1)
        mM.Enabled = BefehlGruppen(2)
        vZ.Enabled = BefehlGruppen(3)
        mBo.Enabled = BefehlGruppen(4)
        mnuTsOK0.Enabled = BefehlGruppen(5)
        mnuTsOK1.Enabled = BefehlGruppen(5)
        mnuTsOk2.Enabled = BefehlGruppen(5)
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "DIN6797A", "DIN6797J", "DIN6797V"
                AzPanel.Visible = True
                ' Reads L2's selected row, so ListeEinlesen must already have selected one; Az min
                ' sits in cell 4 for all three DIN6797 variants.
                Dim AzMin As Short = CInt(L2.SelectedRows(0).Cells(4).Value.ToString.Trim)
                AzFak_T.Text = " + " & AzMin.ToString & " Az min = " & AzMin + CInt(AzFak.Text)
            Case Else
                AzPanel.Visible = False

        End Select
    End Sub
    ''' <summary>
    ''' Draws the chosen part at the origin through CAD and turns the new elements into a block.
    ''' View 4 uses the 3D Block.Einfügen/Tauschen calls, other views the 2D variants. SW6 holds one
    ''' point per row with x, y, z in columns 0-2; column 3 carries an extra per-point value set for
    ''' rows used in circles, regions and polylines.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)
        Dim PunktEinfügen As Double
        Dim z1 As Integer, z2 As Integer
        Dim P0(0, 2) As Double
        Dim RadiusAb As Short
        Dim W1 As Double, W2 As Double, W3 As Double
        Dim W4 As Double, W5 As Double, W6 As Double
        Dim Wl As Double
        Dim Spalte As Double, LSpitze As Double
        Dim ZähneAnzahl As Double
        ' L1 is a local string holding the size label without "M", shadowing the form's L1 list
        ' inside this method; AnsichsNr is the local block name, not the view number in AkWahl.
        Dim AnsichsNr As String, L1 As String
        Dim A0 As Double
        Dim A2 As Double, A3 As Double
        Dim f As Object
        Dim o As Object, u As Object, Ob As Object
        Dim SW6(16, 3) As Double
        'Arbeitsvariable für die Erstellung
        Dim B1 As Boolean
        ' mLG decides the L/R variant: it picks the block name suffix and mirrors the geometry in
        ' most branches.
        B1 = mLG.Checked

        ' Nothing is drawn for a norm node or for a view node carrying a Tag, which BrowserAnzeige
        ' sets on grayed 3D nodes.
        If L.SelectedNode.Level = 0 Then Exit Sub
        If L.SelectedNode.Tag IsNot Nothing Then Exit Sub

        ' CAD.Start must return True before any other CAD call; on False the form is left
        ' untouched.
        If CAD.Start(True, True, Nothing) = True Then
        Else
            Exit Sub
        End If

        ' From here on every exit must undo this setup with the sequence seen at the end:
        ' AltParameterSetzen, BksSetzen, clearing the status, ZurückEnde and Fenster.EinAus(Me,
        ' True, True); the paper-space exits below repeat it.
        Fenster.EinAus(Me, False, True)
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.SSI(0), False, True)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        ' z1 and z2 bracket the elements created by this call; Rotate, MoveDistance and the Block
        ' calls all work on the range z1..z2.
        z1 = CAD.LetztesElementIndex()
        P0(0, 0) = 0 : P0(0, 1) = 0 : P0(0, 2) = 0
        ' PunktEinfügen is the overhang added beyond the part at both ends of the centre lines
        ' drawn when mM is checked.
        PunktEinfügen = CDbl(Reg.Lesen("O_EI", "MlÜs"))
        Dim AkRow As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
        AnsichsNr = ""
        ' Spalte is still 0 here, so L1 starts as "0" and keeps that only if no norm case matches.
        L1 = CStr(Spalte)
        ' ZähneAnzahl comes from the stored AzFak setting, not the combo box, and is added to the
        ' row's Az min to give the tooth count in the DIN6797 view 4 branches.
        ZähneAnzahl = Fu.StringInDouble(CStr(Reg.Lesen(Key, "AzFak")))
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "DIN127A"
                If B1 = True Then

                    AnsichsNr = "ASK|000127AL"
                Else
                    AnsichsNr = "ASK|000127AR"
                End If
                L1 = CStr(AkRow.Cells(0).Value)
                Spalte = Fu.StringInDouble(CStr(AkRow.Cells(1).Value))
                LSpitze = Fu.StringInDouble(CStr(AkRow.Cells(2).Value))
                W3 = Fu.StringInDouble(CStr(AkRow.Cells(3).Value))
                W4 = Fu.StringInDouble(CStr(AkRow.Cells(4).Value))
                W1 = Fu.StringInDouble(CStr(AkRow.Cells(5).Value))
                L1 = L1.Replace("M", "").Trim
                ' Example for DIN127A row M8 (8.2|14.2|2.0|0.8|4.6): Spalte 8.2, LSpitze 14.2, W3
                ' 2.0, W4 0.8, W1 4.6, so W2 = 2.3, W5 = 1.15, W6 = 4.1, Wl = 7.1, and L1 becomes
                ' "8".
                W2 = W1 / 2
                W5 = W2 / 2
                W6 = Spalte / 2
                Wl = LSpitze / 2
            Case "DIN127B"
                If B1 = True Then

                    AnsichsNr = "ASK|000127BL"
                Else
                    AnsichsNr = "ASK|000127BR"
                End If
                L1 = CStr(AkRow.Cells(0).Value)
                Spalte = Fu.StringInDouble(CStr(AkRow.Cells(1).Value))
                LSpitze = Fu.StringInDouble(CStr(AkRow.Cells(2).Value))
                W3 = Fu.StringInDouble(CStr(AkRow.Cells(3).Value))
                W4 = Fu.StringInDouble(CStr(AkRow.Cells(4).Value))
                W1 = Fu.StringInDouble(CStr(AkRow.Cells(5).Value))
                L1 = L1.Replace("M", "").Trim
                W2 = W1 / 2
                W5 = W2 / 2
                W6 = Spalte / 2
                Wl = LSpitze / 2
            Case "DIN7980"
                If B1 = True Then
                    AnsichsNr = "ASK|007980L"
                Else
                    AnsichsNr = "ASK|007980R"
                End If
                L1 = CStr(AkRow.Cells(0).Value)
                Spalte = Fu.StringInDouble(CStr(AkRow.Cells(1).Value))
                LSpitze = Fu.StringInDouble(CStr(AkRow.Cells(2).Value))
                W1 = Fu.StringInDouble(CStr(AkRow.Cells(4).Value))
                W3 = Fu.StringInDouble(CStr(AkRow.Cells(5).Value))
                W4 = Fu.StringInDouble(CStr(AkRow.Cells(6).Value))
                L1 = L1.Replace("M", "").Trim
                ' Here W1 is hmax and W3 is s, so W2 is half their difference; for M8 (hmax 4.72,
                ' s 2.0) W2 = 1.36 and W5 = 0.68.
                W2 = (W1 - W3) / 2
                W5 = W2 / 2
                W6 = Spalte / 2
                Wl = LSpitze / 2
            Case "DIN6797A", "DIN6797V", "DIN6797J"
                ' "DIN6797A".Substring(3) is "6797A", giving block name "ASK|006797AL" or
                ' "ASK|006797AR" depending on mLG.
                AnsichsNr = "ASK|00" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen.Substring(3)
                If B1 = True Then AnsichsNr &= "L" Else AnsichsNr &= "R"
                L1 = CStr(AkRow.Cells(0).Value.trim)
                Spalte = Fu.StringInDouble(CStr(AkRow.Cells(1).Value))
                LSpitze = Fu.StringInDouble(CStr(AkRow.Cells(2).Value))
                W3 = Fu.StringInDouble(CStr(AkRow.Cells(3).Value))
                ' RadiusAb takes the row's Az min column and becomes part of the tooth count in
                ' view 4.
                RadiusAb = Fu.StringInDouble(CStr(AkRow.Cells(4).Value))
                L1 = L1.Replace("M", "").Trim
        End Select
        ' The combined key, e.g. "DIN127A_1", must match the node keys built in BrowserAnzeige.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case "DIN7980_1", "DIN127A_1", "DIN127B_1"
                ' View 1: two closed outlines, rows 3-6 and 8-11, whose crossing corners 7 and 12
                ' come from CAD.Inters; which rows feed Inters depends on B1. A0 is the angle
                ' passed to Block: 90 for views 1 and 2, 0 for view 3, 270 for view 4.
                A0 = 90
                '1. Punkt Mitte Zylinder = Start
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) : SW6(1, 1) = SW6(0, 1) + W3 + W2 + PunktEinfügen : SW6(1, 2) = SW6(0, 2)
                SW6(2, 0) = SW6(0, 0) : SW6(2, 1) = SW6(0, 1) - W2 - PunktEinfügen : SW6(2, 2) = SW6(0, 2)
                If B1 = True Then
                    SW6(3, 0) = SW6(0, 0) + W5 : SW6(3, 1) = SW6(0, 1) + W3 - W2 : SW6(3, 2) = SW6(0, 2)
                    SW6(4, 0) = SW6(0, 0) + Wl : SW6(4, 1) = SW6(0, 1) + W3 : SW6(4, 2) = SW6(0, 2)
                    SW6(5, 0) = SW6(4, 0) : SW6(5, 1) = SW6(0, 1) : SW6(5, 2) = SW6(0, 2)
                    SW6(6, 0) = SW6(0, 0) : SW6(6, 1) = SW6(0, 1) - W2 : SW6(6, 2) = SW6(0, 2)
                    SW6(8, 0) = SW6(0, 0) - W5 : SW6(8, 1) = SW6(0, 1) + W2 : SW6(8, 2) = SW6(0, 2)
                    SW6(9, 0) = SW6(0, 0) - Wl : SW6(9, 1) = SW6(0, 1) : SW6(9, 2) = SW6(0, 2)
                    SW6(10, 0) = SW6(9, 0) : SW6(10, 1) = SW6(4, 1) : SW6(10, 2) = SW6(0, 2)
                    SW6(11, 0) = SW6(0, 0) : SW6(11, 1) = SW6(0, 1) + W3 + W2 : SW6(11, 2) = SW6(0, 2)
                    f = CAD.Inters(SW6, 3, 6, Nothing, 9, 5, Nothing, 3)
                    SW6(12, 0) = f(0) : SW6(12, 1) = f(1) : SW6(12, 2) = f(2)
                    f = CAD.Inters(SW6, 8, 11, Nothing, 10, 4, Nothing, 3)
                    SW6(7, 0) = f(0) : SW6(7, 1) = f(1) : SW6(7, 2) = f(2)
                Else
                    SW6(3, 0) = SW6(0, 0) : SW6(3, 1) = SW6(0, 1) + W3 + W2 : SW6(3, 2) = SW6(0, 2)
                    SW6(4, 0) = SW6(0, 0) + Wl : SW6(4, 1) = SW6(0, 1) + W3 : SW6(4, 2) = SW6(0, 2)
                    SW6(5, 0) = SW6(4, 0) : SW6(5, 1) = SW6(0, 1) : SW6(5, 2) = SW6(0, 2)
                    SW6(6, 0) = SW6(0, 0) + W5 : SW6(6, 1) = SW6(0, 1) + W2 : SW6(6, 2) = SW6(0, 2)
                    SW6(8, 0) = SW6(0, 0) : SW6(8, 1) = SW6(0, 1) - W2 : SW6(8, 2) = SW6(0, 2)
                    SW6(9, 0) = SW6(0, 0) - Wl : SW6(9, 1) = SW6(0, 1) : SW6(9, 2) = SW6(0, 2)
                    SW6(10, 0) = SW6(9, 0) : SW6(10, 1) = SW6(4, 1) : SW6(10, 2) = SW6(0, 2)
                    SW6(11, 0) = SW6(0, 0) - W5 : SW6(11, 1) = SW6(0, 1) + W3 - W2 : SW6(11, 2) = SW6(0, 2)
                    f = CAD.Inters(SW6, 3, 6, Nothing, 10, 4, Nothing, 3)
                    SW6(7, 0) = f(0) : SW6(7, 1) = f(1) : SW6(7, 2) = f(2)
                    f = CAD.Inters(SW6, 11, 8, Nothing, 9, 5, Nothing, 3)
                    SW6(12, 0) = f(0) : SW6(12, 1) = f(1) : SW6(12, 2) = f(2)
                End If
                ' Rows 13-16 are the two bore lines at x = ±W6 (half of d1), drawn only with mBo;
                ' rows 1-2 form the centre line extended by PunktEinfügen beyond both faces, drawn
                ' only with mM.
                SW6(13, 0) = SW6(0, 0) - W6 : SW6(13, 1) = SW6(0, 1) + W3 : SW6(13, 2) = SW6(0, 2)
                SW6(14, 0) = SW6(13, 0) : SW6(14, 1) = SW6(0, 1) : SW6(14, 2) = SW6(0, 2)
                SW6(15, 0) = SW6(0, 0) + W6 : SW6(15, 1) = SW6(13, 1) : SW6(15, 2) = SW6(0, 2)
                SW6(16, 0) = SW6(15, 0) : SW6(16, 1) = SW6(0, 1) : SW6(16, 2) = SW6(0, 2)
                If vZ.Checked = False Then
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Else
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                End If
                CAD.AddLwPolyline(SW6, 3, 6, True)
                CAD.AddLwPolyline(SW6, 8, 11, True)
                If vZ.Checked = False Then
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Else
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                End If
                ' Two lines go on the current layer, then the layer switches to 3 for the other
                ' pair; B1 swaps which pair gets which layer.
                If B1 = True Then
                    CAD.AddLine(SW6, 4, 7, 0, 0)
                    CAD.AddLine(SW6, 12, 9, 0, 0)
                    Layer.NummerSeiteErstellenSetzen(3, "ME", False, True, True)
                    CAD.AddLine(SW6, 7, 10, 0, 0)
                    CAD.AddLine(SW6, 5, 12, 0, 0)
                Else
                    CAD.AddLine(SW6, 7, 10, 0, 0)
                    CAD.AddLine(SW6, 12, 5, 0, 0)
                    Layer.NummerSeiteErstellenSetzen(3, "ME", False, True, True)
                    CAD.AddLine(SW6, 4, 7, 0, 0)
                    CAD.AddLine(SW6, 9, 12, 0, 0)
                End If
                If mBo.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    CAD.AddLine(SW6, 13, 14, 0, 0)
                    CAD.AddLine(SW6, 15, 16, 0, 0)
                End If
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 1, 2, 0, 0)
                End If
            Case "DIN7980_2", "DIN127A_2", "DIN127B_2"
                A0 = 90
                '1. Punkt Mitte Zylinder = Start
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) : SW6(1, 1) = SW6(0, 1) + W3 + W2 + PunktEinfügen : SW6(1, 2) = SW6(0, 2)
                SW6(2, 0) = SW6(0, 0) : SW6(2, 1) = SW6(0, 1) - W2 - PunktEinfügen : SW6(2, 2) = SW6(0, 2)
                SW6(3, 0) = SW6(0, 0) - Wl : SW6(3, 1) = SW6(0, 1) + W3 : SW6(3, 2) = SW6(0, 2)
                SW6(4, 0) = SW6(0, 0) + Wl : SW6(4, 1) = SW6(3, 1) : SW6(4, 2) = SW6(0, 2)
                SW6(5, 0) = SW6(4, 0) : SW6(5, 1) = SW6(0, 1) : SW6(5, 2) = SW6(0, 2)
                SW6(6, 0) = SW6(3, 0) : SW6(6, 1) = SW6(5, 1) : SW6(6, 2) = SW6(0, 2)
                If B1 = True Then
                    SW6(7, 0) = SW6(0, 0) + W2 : SW6(7, 1) = SW6(0, 1) + W3 : SW6(7, 2) = SW6(0, 2)
                    SW6(8, 0) = SW6(0, 0) + W5 : SW6(8, 1) = SW6(0, 1) + W3 : SW6(8, 2) = SW6(0, 2)
                    SW6(9, 0) = SW6(0, 0) - W5 : SW6(9, 1) = SW6(0, 0) : SW6(9, 2) = SW6(0, 2)
                    SW6(10, 0) = SW6(0, 0) - W2 : SW6(10, 1) = SW6(0, 0) : SW6(10, 2) = SW6(0, 2)
                Else
                    SW6(7, 0) = SW6(0, 0) - W2 : SW6(7, 1) = SW6(0, 1) + W3 : SW6(7, 2) = SW6(0, 2)
                    SW6(8, 0) = SW6(0, 0) - W5 : SW6(8, 1) = SW6(0, 1) + W3 : SW6(8, 2) = SW6(0, 2)
                    SW6(9, 0) = SW6(0, 0) + W5 : SW6(9, 1) = SW6(0, 0) : SW6(9, 2) = SW6(0, 2)
                    SW6(10, 0) = SW6(0, 0) + W2 : SW6(10, 1) = SW6(0, 0) : SW6(10, 2) = SW6(0, 2)
                End If
                SW6(11, 0) = SW6(0, 0) - W6 : SW6(11, 1) = SW6(0, 1) + W3 : SW6(11, 2) = SW6(0, 2)
                SW6(12, 0) = SW6(11, 0) : SW6(12, 1) = SW6(0, 1) : SW6(12, 2) = SW6(0, 2)
                SW6(13, 0) = SW6(0, 0) + W6 : SW6(13, 1) = SW6(11, 1) : SW6(13, 2) = SW6(0, 2)
                SW6(14, 0) = SW6(13, 0) : SW6(14, 1) = SW6(0, 1) : SW6(14, 2) = SW6(0, 2)
                If vZ.Checked = False Then
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Else
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                End If
                CAD.AddLwPolyline(SW6, 3, 6, True)
                CAD.AddLine(SW6, 7, 9, 0, 0)
                CAD.AddLine(SW6, 8, 10, 0, 0)
                If mBo.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    CAD.AddLine(SW6, 11, 12, 0, 0)
                    CAD.AddLine(SW6, 13, 14, 0, 0)
                End If
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 1, 2, 0, 0)
                End If
            Case "DIN7980_3", "DIN127A_3", "DIN127B_3"
                ' View 3: two concentric circles whose radii W6 and Wl are put in column 3 of rows
                ' 5 and 6 before AddCircle, plus four short lines from CAD.Polar between those
                ' radii at angles ±A2 and ±A3; B1 decides which side's pair goes on layer 3.
                A0 = 0
                '1. Punkt Mitte Zylinder = Start
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) : SW6(1, 1) = SW6(0, 1) + Wl + PunktEinfügen : SW6(1, 2) = SW6(0, 2)
                SW6(2, 0) = SW6(0, 0) : SW6(2, 1) = SW6(0, 1) - Wl - PunktEinfügen : SW6(2, 2) = SW6(0, 2)
                SW6(3, 0) = SW6(0, 0) + Wl + PunktEinfügen : SW6(4, 1) = SW6(0, 1) : SW6(2, 2) = SW6(0, 2)
                SW6(4, 0) = SW6(0, 0) - Wl - PunktEinfügen : SW6(3, 1) = SW6(0, 1) : SW6(3, 2) = SW6(0, 2)
                SW6(5, 0) = SW6(0, 0) : SW6(5, 1) = SW6(0, 1) : SW6(5, 2) = SW6(0, 2)
                SW6(5, 3) = W6
                SW6(6, 0) = SW6(0, 0) : SW6(6, 1) = SW6(0, 1) : SW6(6, 2) = SW6(0, 2)
                SW6(6, 3) = Wl
                A2 = -0.08143326
                A3 = -0.16341289
                f = CAD.Polar(SW6, 5, A2, W6)
                SW6(7, 0) = f(0) : SW6(7, 1) = f(1) : SW6(7, 2) = f(2)
                f = CAD.Polar(SW6, 5, A2, Wl)
                SW6(8, 0) = f(0) : SW6(8, 1) = f(1) : SW6(8, 2) = f(2)
                f = CAD.Polar(SW6, 5, A3, W6)
                SW6(9, 0) = f(0) : SW6(9, 1) = f(1) : SW6(9, 2) = f(2)
                f = CAD.Polar(SW6, 5, A3, Wl)
                SW6(10, 0) = f(0) : SW6(10, 1) = f(1) : SW6(10, 2) = f(2)
                A2 = 0.08143326
                A3 = 0.16341289
                f = CAD.Polar(SW6, 5, A2, W6)
                SW6(11, 0) = f(0) : SW6(11, 1) = f(1) : SW6(11, 2) = f(2)
                f = CAD.Polar(SW6, 5, A2, Wl)
                SW6(12, 0) = f(0) : SW6(12, 1) = f(1) : SW6(12, 2) = f(2)
                f = CAD.Polar(SW6, 5, A3, W6)
                SW6(13, 0) = f(0) : SW6(13, 1) = f(1) : SW6(13, 2) = f(2)
                f = CAD.Polar(SW6, 5, A3, Wl)
                SW6(14, 0) = f(0) : SW6(14, 1) = f(1) : SW6(14, 2) = f(2)
                If vZ.Checked = False Then
                    Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                Else
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                End If
                CAD.AddCircle(SW6, 5)
                CAD.AddCircle(SW6, 6)
                If B1 = True Then
                    CAD.AddLine(SW6, 11, 12, 0, 0)
                    CAD.AddLine(SW6, 13, 14, 0, 0)
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    CAD.AddLine(SW6, 7, 8, 0, 0)
                    CAD.AddLine(SW6, 9, 10, 0, 0)
                Else
                    CAD.AddLine(SW6, 7, 8, 0, 0)
                    CAD.AddLine(SW6, 9, 10, 0, 0)
                    Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                    CAD.AddLine(SW6, 11, 12, 0, 0)
                    CAD.AddLine(SW6, 13, 14, 0, 0)
                End If
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 1, 2, 0, 0)
                    CAD.AddLine(SW6, 3, 4, 0, 0)
                End If
            Case "DIN7980_4", "DIN127A_4", "DIN127B_4"
                ' View 4 builds solids, which this branch refuses in paper space: it restores the
                ' CAD state and the form and returns without creating a block.
                A0 = 270
                If CAD.ImPapierbereich() = True Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False, True)
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True)
                    Exit Sub
                End If
                '1. Punkt Mitte Zylinder = Start
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) + Wl : SW6(1, 1) = SW6(0, 1) : SW6(1, 2) = SW6(0, 2)
                SW6(2, 0) = SW6(1, 0) : SW6(2, 1) = SW6(0, 1) - W3 : SW6(2, 2) = SW6(0, 2)
                SW6(3, 0) = SW6(0, 0) + W6 + W4 : SW6(3, 1) = SW6(2, 1) : SW6(3, 2) = SW6(0, 2)
                SW6(4, 0) = SW6(0, 0) + W6 : SW6(4, 1) = SW6(0, 1) - W3 + W4 : SW6(4, 2) = SW6(0, 2) : SW6(4, 3) = -0.41421356
                SW6(5, 0) = SW6(4, 0) : SW6(5, 1) = SW6(0, 1) - W4 : SW6(5, 2) = SW6(0, 2)
                SW6(6, 0) = SW6(3, 0) : SW6(6, 1) = SW6(0, 1) : SW6(6, 2) = SW6(0, 2) : SW6(6, 3) = -0.41421356
                SW6(7, 0) = SW6(1, 0) : SW6(7, 1) = SW6(1, 1) : SW6(7, 2) = SW6(1, 2)
                SW6(8, 0) = 0 : SW6(8, 1) = 1 : SW6(8, 2) = 0
                If B1 = True Then
                    SW6(9, 0) = SW6(0, 0) - W5 - W5 : SW6(9, 1) = SW6(0, 1) - W3 : SW6(9, 2) = SW6(0, 2) + Wl
                    SW6(10, 0) = SW6(0, 0) - W5 : SW6(10, 1) = SW6(0, 1) - W3 : SW6(10, 2) = SW6(9, 2)
                    SW6(11, 0) = SW6(0, 0) + W5 + W5 : SW6(11, 1) = SW6(0, 1) : SW6(11, 2) = SW6(9, 2)
                    SW6(12, 0) = SW6(0, 0) + W5 : SW6(12, 1) = SW6(0, 1) : SW6(12, 2) = SW6(9, 2)
                Else
                    SW6(9, 0) = SW6(0, 0) - W5 - W5 : SW6(9, 1) = SW6(0, 1) : SW6(9, 2) = SW6(0, 2) + Wl
                    SW6(10, 0) = SW6(0, 0) - W5 : SW6(10, 1) = SW6(0, 1) : SW6(10, 2) = SW6(9, 2)
                    SW6(11, 0) = SW6(0, 0) + W5 + W5 : SW6(11, 1) = SW6(0, 1) - W3 : SW6(11, 2) = SW6(9, 2)
                    SW6(12, 0) = SW6(0, 0) + W5 : SW6(12, 1) = SW6(0, 1) - W3 : SW6(12, 2) = SW6(9, 2)
                End If
                SW6(13, 0) = SW6(9, 0) : SW6(13, 1) = SW6(9, 1) : SW6(13, 2) = SW6(9, 2)
                SW6(14, 0) = SW6(0, 0) : SW6(14, 1) = SW6(0, 1) + PunktEinfügen : SW6(14, 2) = SW6(0, 0)
                SW6(15, 1) = SW6(0, 1) - W3 - PunktEinfügen : SW6(15, 2) = SW6(0, 0)
                SW6(15, 0) = SW6(0, 0)
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                ' Region rows 1-7 is revolved using row 0 and row 8, which holds (0,1,0); an
                ' extruded region from rows 9-13 of depth -(Wl - W6 + 1) is subtracted, its side
                ' set by B1. For DIN127A M8 that depth is 7.1 - 4.1 + 1 = 4.
                o = CAD.AddRevolvedSolid(CAD.AddRegion(SW6, 1, 7), SW6, 0, 8)
                u = CAD.AddExtruded(CAD.AddRegion(SW6, 9, 13), -(Wl - W6 + 1), 0)
                CAD.Subtraction3D(o, u)
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 14, 15, 0, 0)
                End If
                z2 = CAD.LetztesElementIndex()
                ' The created range is turned by π/2 about X through P0 and moved by W3 in Z
                ' before it becomes a block.
                CAD.Rotate(z1, z2, P0, "X"c, PI / 2)
                CAD.MoveDistance(CShort(z1), CShort(z2), P0, 0, 0, W3)
            Case "DIN6797A_4"
                A0 = 270
                If CAD.ImPapierbereich() = True Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False, True)
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True)
                    Exit Sub
                End If
                ' A2 is a quarter of the angle between teeth. With Az min 8 and ZähneAnzahl 0, A2
                ' = 2π/8/4 = π/16, so teeth repeat every A2*4 = π/4.
                A2 = 2 * PI / (RadiusAb + ZähneAnzahl) / 4
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) : SW6(1, 1) = SW6(0, 1) : SW6(1, 2) = SW6(0, 2)
                SW6(1, 3) = Spalte / 2
                SW6(2, 0) = SW6(1, 0) : SW6(2, 1) = SW6(0, 1) : SW6(2, 2) = SW6(0, 2)
                SW6(2, 3) = LSpitze / 2
                SW6(3, 0) = SW6(0, 0) : SW6(3, 1) = SW6(2, 1) + (LSpitze / 2) - ((LSpitze - Spalte) / 5) : SW6(3, 2) = SW6(0, 2)
                ' Rows 1 and 2 carry radii d1/2 and d2/2 in column 3; row 3 lies at y = d2/2 - (d2
                ' - d1)/5 (3.26 for M4 with d1 4.3, d2 8.0), and rows 4 and 5 come from CAD.Inters
                ' with it, placed at z = -W3.
                f = CAD.Inters(SW6, 1, Nothing, PI / 2 - A2, 3, Nothing, -A2, 3)
                SW6(4, 0) = f(0) : SW6(4, 1) = f(1) : SW6(4, 2) = -W3
                f = CAD.Inters(SW6, 1, Nothing, PI / 2 + A2, 3, Nothing, PI + A2, 3)
                SW6(5, 0) = f(0) : SW6(5, 1) = f(1) : SW6(5, 2) = -W3
                f = CAD.Polar(SW6, 5, PI / 2 + A2, (LSpitze - Spalte) / 3)
                SW6(6, 0) = f(0) : SW6(6, 1) = f(1) : SW6(6, 2) = -W3
                f = CAD.Polar(SW6, 4, PI / 2 - A2, (LSpitze - Spalte) / 3)
                SW6(7, 0) = f(0) : SW6(7, 1) = f(1) : SW6(7, 2) = -W3
                SW6(8, 0) = SW6(4, 0) : SW6(8, 1) = SW6(4, 1) : SW6(8, 2) = SW6(4, 2)
                'Ausbuchtung
                W4 = CAD.Distance(SW6, 3, 5)
                ' W4 is reused as the distance from row 3 to row 5 and feeds RadiusInAusbuchtung;
                ' the negated result goes into column 3 of row 5 for the tooth region.
                SW6(5, 3) = -CAD.RadiusInAusbuchtung(SW6, 4, 5, W4)
                SW6(10, 0) = SW6(0, 0) : SW6(10, 1) = SW6(0, 1) : SW6(10, 2) = SW6(0, 2) - PunktEinfügen
                SW6(11, 1) = SW6(0, 1) : SW6(11, 2) = SW6(0, 0) : SW6(11, 2) = SW6(0, 2) + W3 + PunktEinfügen
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                ' The ring is the outer disc minus the inner disc, both extruded W3 thick; Ob
                ' holds it for the tooth cuts.
                o = CAD.AddExtruded(CAD.AddRegion(SW6, 1, 1), W3, 0)
                u = CAD.AddExtruded(CAD.AddRegion(SW6, 2, 2), W3, 0)
                Ob = CAD.Subtraction3D(u, o)
                ' The tooth profile, rows 4-8, is extruded three times W3 and tilted about Y by
                ' 2.5·A2, the sign chosen by B1.
                o = CAD.AddExtruded(CAD.AddRegion(SW6, 4, 8), W3 * 3, 0)
                If B1 = True Then
                    CAD.RotateObjekt(o, SW6, 1, "Y", -A2 * 2.5)
                Else
                    CAD.RotateObjekt(o, SW6, 1, "Y", +A2 * 2.5)
                End If
                ' Each step copies the tilted tooth, rotates the copy about Z by A21 and subtracts
                ' it from Ob; with A2*4 = π/4 the angles run π/4, π/2, … up to 2π, and the
                ' original o is subtracted once more after the loop.
                For A21 As Double = A2 * 4 To 2 * PI Step A2 * 4
                    u = o.copy
                    CAD.RotateObjekt(u, SW6, 1, "Z", A21)
                    Ob = CAD.Subtraction3D(Ob, u)
                Next A21
                CAD.Subtraction3D(Ob, o)
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 10, 11, 0, 0)
                End If
                z2 = CAD.LetztesElementIndex()
                ' The range is then turned by π about X through P0 and moved by W3 in Z.
                CAD.Rotate(z1, z2, P0, "X"c, PI)
                CAD.MoveDistance(CShort(z1), CShort(z2), P0, 0, 0, W3)
            ' Same steps as DIN6797A_4, except that the tooth region uses rows 4-7 with row 6 at
            ' the centre, and the RadiusInAusbuchtung result on row 5 is stored without negation.
            Case "DIN6797J_4"
                A0 = 270
                If CAD.ImPapierbereich() = True Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False, True)
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True)
                    Exit Sub
                End If
                A2 = 2 * PI / (RadiusAb + ZähneAnzahl) / 4
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) : SW6(1, 1) = SW6(0, 1) : SW6(1, 2) = SW6(0, 2)
                SW6(1, 3) = Spalte / 2
                SW6(2, 0) = SW6(1, 0) : SW6(2, 1) = SW6(0, 1) : SW6(2, 2) = SW6(0, 2)
                SW6(2, 3) = LSpitze / 2
                SW6(3, 0) = SW6(0, 0) : SW6(3, 1) = SW6(2, 1) + (LSpitze / 2) - ((LSpitze - Spalte) / 5) : SW6(3, 2) = SW6(0, 2)
                f = CAD.Inters(SW6, 1, Nothing, PI / 2 - A2, 3, Nothing, -A2, 3)
                SW6(4, 0) = f(0) : SW6(4, 1) = f(1) : SW6(4, 2) = -W3
                f = CAD.Inters(SW6, 1, Nothing, PI / 2 + A2, 3, Nothing, PI + A2, 3)
                SW6(5, 0) = f(0) : SW6(5, 1) = f(1) : SW6(5, 2) = SW6(4, 2)
                SW6(6, 0) = SW6(0, 0) : SW6(6, 1) = SW6(0, 1) : SW6(6, 2) = SW6(4, 2)
                SW6(7, 0) = SW6(4, 0) : SW6(7, 1) = SW6(4, 1) : SW6(7, 2) = SW6(4, 2)

                W4 = CAD.Distance(SW6, 3, 5)
                SW6(5, 3) = CAD.RadiusInAusbuchtung(SW6, 4, 5, W4)
                SW6(10, 0) = SW6(0, 0) : SW6(10, 1) = SW6(0, 1) : SW6(10, 2) = SW6(0, 2) - PunktEinfügen
                SW6(11, 1) = SW6(0, 1) : SW6(11, 2) = SW6(0, 0) : SW6(11, 2) = SW6(0, 2) + W3 + PunktEinfügen
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                o = CAD.AddExtruded(CAD.AddRegion(SW6, 1, 1), W3, 0)
                u = CAD.AddExtruded(CAD.AddRegion(SW6, 2, 2), W3, 0)
                Ob = CAD.Subtraction3D(u, o)
                o = CAD.AddExtruded(CAD.AddRegion(SW6, 4, 7), W3 * 3, 0)
                If B1 = True Then
                    CAD.RotateObjekt(o, SW6, 1, "Y", -A2 * 2.5)
                Else
                    CAD.RotateObjekt(o, SW6, 1, "Y", +A2 * 2.5)
                End If
                For A21 As Double = A2 * 4 To 2 * PI Step A2 * 4
                    u = o.copy
                    CAD.RotateObjekt(u, SW6, 1, "Z", A21)
                    Ob = CAD.Subtraction3D(Ob, u)
                Next A21
                CAD.Subtraction3D(Ob, o)
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 10, 11, 0, 0)
                End If
                z2 = CAD.LetztesElementIndex()
                CAD.Rotate(z1, z2, P0, "X"c, PI)
                CAD.MoveDistance(CShort(z1), CShort(z2), P0, 0, 0, W3)
            Case "DIN6797V_4"
                A0 = 270
                Dim Sw13 As Double
                ' Sw13 = (d2 - d1 - 2s)/2 is both the disc extrusion height and part of the centre
                ' line length; for M4 with d1 4.3, d2 8.0 and s 0.25 it is 1.6. The outer disc
                ' radius here is d1/2 + s, and both discs are extruded with the angle
                ' -Fu.GradInBogenmass(45).
                Sw13 = (LSpitze - Spalte - W3 - W3) / 2
                If CAD.ImPapierbereich() = True Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False, True)
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True)
                    Exit Sub
                End If
                A2 = 2 * PI / (RadiusAb + ZähneAnzahl) / 4
                SW6(0, 0) = P0(0, 0) : SW6(0, 1) = P0(0, 1) : SW6(0, 2) = P0(0, 2)
                SW6(1, 0) = SW6(0, 0) : SW6(1, 1) = SW6(0, 1) : SW6(1, 2) = SW6(0, 2)
                SW6(1, 3) = Spalte / 2
                SW6(2, 0) = SW6(1, 0) : SW6(2, 1) = SW6(0, 1) : SW6(2, 2) = SW6(0, 2)
                SW6(2, 3) = Spalte / 2 + W3
                SW6(3, 0) = SW6(0, 0) : SW6(3, 1) = SW6(2, 1) + (LSpitze / 2) - ((LSpitze - Spalte) / 5) : SW6(3, 2) = SW6(0, 2)
                f = CAD.Inters(SW6, 1, Nothing, PI / 2 - A2, 3, Nothing, -A2, 3)
                SW6(4, 0) = f(0) : SW6(4, 1) = f(1) : SW6(4, 2) = -W3
                f = CAD.Inters(SW6, 1, Nothing, PI / 2 + A2, 3, Nothing, PI + A2, 3)
                SW6(5, 0) = f(0) : SW6(5, 1) = f(1) : SW6(5, 2) = SW6(4, 2)
                f = CAD.Polar(SW6, 5, PI / 2 + A2, (LSpitze - Spalte) / 3)
                SW6(6, 0) = f(0) : SW6(6, 1) = f(1) : SW6(6, 2) = -W3
                f = CAD.Polar(SW6, 4, PI / 2 - A2, (LSpitze - Spalte) / 3)
                SW6(7, 0) = f(0) : SW6(7, 1) = f(1) : SW6(7, 2) = -W3
                SW6(8, 0) = SW6(4, 0) : SW6(8, 1) = SW6(4, 1) : SW6(8, 2) = SW6(4, 2)
                W4 = CAD.Distance(SW6, 3, 5)
                SW6(5, 3) = -CAD.RadiusInAusbuchtung(SW6, 4, 5, W4)
                SW6(10, 0) = SW6(0, 0) : SW6(10, 1) = SW6(0, 1) : SW6(10, 2) = SW6(0, 2) - PunktEinfügen
                SW6(11, 1) = SW6(0, 1) : SW6(11, 2) = SW6(0, 0) : SW6(11, 2) = SW6(0, 2) + Sw13 + PunktEinfügen
                Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                o = CAD.AddExtruded(CAD.AddRegion(SW6, 1, 1), Sw13, -Fu.GradInBogenmass(45))
                u = CAD.AddExtruded(CAD.AddRegion(SW6, 2, 2), Sw13, -Fu.GradInBogenmass(45))
                Ob = CAD.Subtraction3D(u, o)
                'Zahn
                o = CAD.AddExtruded(CAD.AddRegion(SW6, 4, 8), Sw13 * 3, 0)
                If B1 = True Then
                    CAD.RotateObjekt(o, SW6, 1, "Y", -A2 * 2.5)
                Else
                    CAD.RotateObjekt(o, SW6, 1, "Y", +A2 * 2.5)
                End If
                For A21 As Double = A2 * 4 To 2 * PI Step A2 * 4
                    u = o.copy
                    CAD.RotateObjekt(u, SW6, 1, "Z", A21)
                    Ob = CAD.Subtraction3D(Ob, u)
                Next A21
                CAD.Subtraction3D(Ob, o)
                If mM.Checked = True Then
                    Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                    CAD.AddLine(SW6, 10, 11, 0, 0)
                End If
        End Select
        ' z2 is taken again after every branch, closing the range handed to Block.
        z2 = CAD.LetztesElementIndex()
        CAD.StatusAnzeige(Sp.SSI(0), False, True)
        ' AkWahl's AnsichsNr is text compared with the number 4, so view "4" selects the 3D block
        ' calls; the local AnsichsNr string supplies the block name.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case 4
                ' Mode 1 differs from mode 0 only in the True flag; mode 2 calls Tauschen with -1
                ' in place of A0.
                Select Case WieErstellen
                    Case 0
                        Block.Einfügen("", Nothing, z1, z2, AnsichsNr, L1, A0, 1, False, "", Nothing, Nothing, True)
                    Case 1
                        Block.Einfügen("", Nothing, z1, z2, AnsichsNr, L1, A0, 1, True, "", Nothing, Nothing, True)
                    Case 2
                        Block.Tauschen(Nothing, z1, z2, AnsichsNr, L1, -1, 1, False, "", Nothing)
                End Select
            Case Else
                Select Case WieErstellen
                    Case 0
                        Block.Einfügen2d("", Nothing, z1, z2, AnsichsNr, L1, A0, 1, False, "", Nothing, Nothing)
                    Case 1
                        Block.Einfügen2d("", Nothing, z1, z2, AnsichsNr, L1, A0, 1, True, "", Nothing, Nothing)
                    Case 2
                        Block.Tauschen2d(Nothing, z1, z2, AnsichsNr, L1, "", Nothing, Nothing)
                End Select
        End Select
        ' Teardown mirrors the setup at the start and must run on every path that got past
        ' CAD.Start.
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.StatusAnzeige("", False, True)
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
    End Sub
    ''' <summary>
    ''' Mouse movement over the form, the tree or any toolbar item passes the current focus state to
    ''' Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseMove, L.MouseMove, mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
