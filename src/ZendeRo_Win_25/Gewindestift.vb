#Region "Imports"
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
#End Region

Namespace ZendeRo_Win_25
Partial Public Class Gewindestift
	Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    ''' <summary>
    ''' All of this form's own settings are read and written under this key. The check box and
    ''' tooltip options use "O_EI" instead.
    ''' </summary>
    Public Const Key As String = "M_GS"
    ''' <summary>
    ''' aktuall is False while the form fills or changes its own controls. Every handler that stores
    ''' settings or selection checks it first, so programmatic changes are neither saved nor handled
    ''' twice.
    ''' </summary>
    Public aktuall As Boolean

    Dim AkWahl As Wahl

    Private Const FensterArt As FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
#End Region


#Region "Form und Steuerelement Ereignisse"
    ''' <summary>
    ''' Load sets defaults, texts and the saved selection. aktuall stays False until Form_Shown has
    ''' finished.
    ''' </summary>
    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        aktuall = False

        ' Defaults are passed to Reg.Vorgabe before the same names are read with Reg.Lesen below.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The width and height entries are not read anywhere in this class. They are stored under
        ' the same Key that is handed to Fenster.Anpassen and Fenster.GrößeSichern.
        Reg.Vorgabe(Key, "Wmin", 360)
        Reg.Vorgabe(Key, "Wmax", 720)
        Reg.Vorgabe(Key, "Hmin", 700)
        Reg.Vorgabe(Key, "Hmax", 700)
        ' With no stored value, thread type 1 is preselected. GW rewrites this entry each time the
        ' user switches the type.
        Reg.Vorgabe(Key, "GW", 1)
        ' These two defaults back the Checked state of mnuTsErw and mnuTsFix, which is set near
        ' the end of Load.
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Sp.GS(1) is also passed by ListeEinlesen to TabKopf as the header of grid column 0, so
        ' the label above L1 and the first grid column carry the same text.
        Me.Text = Sp.GS(0) & Programm.Überschrift
        L1T.Text = Sp.GS(1)
        L3T.Text = Sp.GS(2)
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mG.Text = Sp.A(3)
        mH.Text = Sp.A(4)

        Me.Visible = False

        ' The mTT option switches both the tooltips and the control box.
        If Reg.Lesen("O_EI", "mTT") Then
            Me.ControlBox = True
            TT.Active = True
            ' Only the fixed controls get their tooltips here. L3 gets its tooltip from
            ' LängenPrüfen instead, and that text depends on whether the chosen length lies inside
            ' the table range.
            TT.SetToolTip(GW_1, Sp.A(16))
            TT.SetToolTip(GW_2, Sp.A(17))
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(BrowserMGT, Sp.A(108))

            ' The three insert commands have fixed German tooltip texts, while the remaining menu
            ' items take theirs from Sp.A like the controls above.
            mnuTsOK0.ToolTipText = "Fügt den gewählten Gewindestift ein."
            mnuTsOK1.ToolTipText = "Fügt den gewählten Gewindestift mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch den gewählten Gewindestift."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            Me.ControlBox = False
            ' LängenPrüfen reads the same "O_EI" entry again each time it runs, so the tooltip
            ' also stays off there when this option is unset.
            TT.Active = False
        End If

        ' Only 1 and 2 check a button. Any other value leaves both unchecked, and L_AfterSelect
        ' then searches with AkGw 0.
        Select Case CInt(Reg.Lesen(Key, "GW"))
            Case 1
                ' These assignments raise GW_1_CheckedChanged or GW_2_CheckedChanged. Both return
                ' at once because aktuall is False, so GW does not run and the GW entry is not
                ' rewritten while loading.
                GW_1.Checked = True
            Case 2
                GW_2.Checked = True
        End Select

        ' This must run in Load, because Form_Shown indexes AkWahl.Daten right away.
        WahlvonRegLes()
        ' These four options are read only by Erstellen. mM adds the centre lines, vZ switches
        ' outline pens to 3 and leaves out several inner lines, mG adds thread lines or the
        ' modelled thread, and mH adds a circle only for ISO2342 in view 4.
        mM.Checked = Reg.Lesen("O_EI", "mM")
        vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mG.Checked = Reg.Lesen("O_EI", "mG")
        mH.Checked = Reg.Lesen("O_EI", "mH")

        mnuTS.Cursor = Cursors.Hand
        ' Assigning Checked does not raise the Click events. So mnuTsErw_Click and mnuTsFix_Click
        ' do not run, and nothing is stored during Load.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' This is called with True here and with False from BrowserMGT_Click. The click handler
        ' rebuilds the tree right after the call, while at start-up BrowserAnzeige runs later, in
        ' Form_Shown.
        BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)

        ' mnuTsErw_Click and mnuTsFix_Click call this same method after storing TsErw or TsFix, so
        ' this call is what turns those stored settings into the window layout.
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    ''' <summary>
    ''' The order matters. The tree selects its node first, then the table fills L2. AnzeigeAK and
    ''' LängenPrüfen read L.SelectedNode and L2.SelectedRows(0) and need both.
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' BrowserAnzeige depends on AkWahl, which WahlvonRegLes filled in Load. Selecting the
        ' saved node inside it raises L_AfterSelect, which returns at once because aktuall is
        ' still False.
        BrowserAnzeige()
        ' ListeEinlesen builds the grid columns, the size rows and the length list for the current
        ' record, and it selects the saved row and length.
        ListeEinlesen()
        L.Select()
        ' AnzeigeAK reads L.SelectedNode, which BrowserAnzeige has just set from the current
        ' record.
        AnzeigeAK()
        LängenPrüfen()
        ' This is set last so the selections made above are not handled as user choices.
        aktuall = True
    End Sub

    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("gewindestifte.html")
    End Sub

    ''' <summary>
    ''' Saving here covers every way of closing, including the cancel button.
    ''' </summary>
    Private Sub Closed_Form(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Everything chosen while the form was open is written back as one string, including the
        ' record index. The next Load therefore restores the same norm, view, size and length for
        ' each thread type.
        WahlInRegSch()
    End Sub
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' With mnuTsFix checked, Escape (the form's CancelButton) leaves the window open.
    ''' </summary>
    Private Sub ESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESC.Click
        If mnuTsFix.Checked = False Then Me.Close()
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Load places the window while aktuall is False, and mnuTsMin clears the flag too. Only
        ' moves made by the user after Form_Shown therefore reach Fenster.Schieben.
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    Private Sub mM_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckedChanged
        ' These options are written under "O_EI", not under Key, which matches the entry they were
        ' read from in Load.
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub
    Private Sub vZ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    Private Sub mG_CheckedChanged(sender As Object, e As EventArgs) Handles mG.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mG", mG.Checked)
    End Sub

    Private Sub mH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mH.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mH", mH.Checked)
    End Sub

    Private Sub Scheiben_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' As with Move, the size is stored only once the form is shown, and not while minimising
        ' through mnuTsMin.
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        ' Because aktuall is True here, selecting the node in BrowserAnzeige runs L_AfterSelect.
        ' The node's norm equals the current record's, so that handler only writes the same view
        ' back into AnsichsNr and then calls AnzeigeAK and LängenPrüfen.
        BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub

    ''' <summary>
    ''' Node names have the form "Norm_View": KnotenWerte(0) is the norm and KnotenWerte(1) the view
    ''' digit.
    ''' </summary>
    Private Sub L_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub

        Dim Knoten As TreeNode = e.Node
        ' For "ISO4027_3" the split gives "ISO4027" and "3". The second part is kept as a string
        ' and stored unchanged in AnsichsNr, so clicking a top node stores "0".
        Dim KnotenWerte As Array = Knoten.Name.Split("_"c)

        ' Within the same norm only the view changes, and the table stays as it is.
        If KnotenWerte(0) = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen Then
            AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = KnotenWerte(1)
        Else
            ' For another norm, the record with that norm and the current thread type is chosen.
            ' If none matches, AKDatenSatz is unchanged.
            Dim AkGw As Short
            Select Case True
                Case GW_1.Checked = True : AkGw = 1
                Case GW_2.Checked = True : AkGw = 2
            End Select

            ' Records are searched from index 0, and the first match wins. With the default record
            ' list, choosing "ISO4766_2" while GW_2 is checked stops at index 9, because ISO4766
            ' with type 1 is index 8 and type 2 is index 9.
            For i As Short = 0 To AkWahl.Daten.Length - 1
                If KnotenWerte(0) = AkWahl.Daten(i).Normnamen Then
                    If AkGw = AkWahl.Daten(i).GewindeartNr Then
                        AkWahl.AKDatenSatz = i
                        Exit For
                    End If
                End If
            Next i
            ' The view is stored only after the switch, so it lands on the new record.
            AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = KnotenWerte(1)
            ' Events are suppressed while the table is rebuilt, so the grid and combo handlers
            ' don't write indices in between.
            aktuall = False
            ListeEinlesen()
            aktuall = True
        End If

        ' Both branches end here. The new view may change which options are enabled, and the
        ' selected row's lmin and lmax may differ from the previous record's.
        AnzeigeAK()
        LängenPrüfen()
    End Sub

    ''' <summary>
    ''' Top-level nodes disable every option. For child nodes the last character of the name gives
    ''' the view, and view 4 disables only vZ.
    ''' </summary>
    Private Sub AnzeigeAK()
        ' Element 0 drives every control except vZ, and element 1 drives vZ alone.
        Dim AusgabeZustand() As Boolean
        ' L.SelectedNode must be set before this runs. Form_Shown and L_AfterSelect call it only
        ' after a node has been selected.
        If L.SelectedNode.Level = 0 Then
            ' A two-element array defaults to False, False.
            ReDim AusgabeZustand(1)
        Else
            ' Only the last character is read, so view numbers must stay single digits.
            Select Case CInt(L.SelectedNode.Name.Substring(L.SelectedNode.Name.Length - 1))
                Case 1 : AusgabeZustand = {True, True}
                Case 2 : AusgabeZustand = {True, True}
                Case 3 : AusgabeZustand = {True, True}
                Case 4 : AusgabeZustand = {True, False}
            End Select
        End If

        GW_1.Enabled = AusgabeZustand(0)
        GW_2.Enabled = AusgabeZustand(0)
        L1T.Enabled = AusgabeZustand(0)
        L1.Enabled = AusgabeZustand(0)
        L3T.Enabled = AusgabeZustand(0)
        L3.Enabled = AusgabeZustand(0)
        mM.Enabled = AusgabeZustand(0)
        mG.Enabled = AusgabeZustand(0)
        ' Disabling the three insert commands on a top-level node keeps them from reaching
        ' Erstellen. The double-click paths rely on their own view checks and on Erstellen's level
        ' check instead.
        mnuTsOK0.Enabled = AusgabeZustand(0)
        mnuTsOK1.Enabled = AusgabeZustand(0)
        mnuTsOk2.Enabled = AusgabeZustand(0)
        vZ.Enabled = AusgabeZustand(1)
    End Sub
    Private Sub L_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.DoubleClick
        ' AnsichsNr is read from the record, not from the node. By the time of a double-click,
        ' L_AfterSelect has stored the selected node's view there.
        Dim DWert As String = AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
        Select Case DWert
            ' "0" is the top-level node, which cannot be drawn.
            Case "0" : Exit Sub
        End Select


        ' 0 inserts once.
        Erstellen(0)
    End Sub
#End Region

#Region "Browser"
    ''' <summary>
    ''' Each norm adds a top node "Norm_0" and children "Norm_1" to "Norm_4". The image indices
    ''' follow the keys of ImagelistFürListe; for example, 4, 8 and 12 are "04_4026_2", "08_4026_3"
    ''' and "12_4026_4".
    ''' </summary>
    Private Sub BrowserAnzeige()
        ' Clearing also drops the selection. The code at the end of this method selects the node
        ' again from the current record.
        L.Nodes.Clear()

        Dim Temp As String
        Dim Knoten As TreeNode

        ' Nodes are added only for GewindeartNr 1 or 2. Any other value leaves the tree empty.
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            ' Child 1 reuses its top node's image index. For the first seven norms the other
            ' children step by 4 (ISO4026: 0, 4, 8, 12; ISO4766: 16, 20, 24, 28), while ISO2342
            ' uses the four consecutive indices 32 to 35.
            Case 1, 2
                Temp = "ISO4026"
                ' The top node's name ends in "_0". L_AfterSelect stores this "0" as AnsichsNr
                ' when a norm itself is clicked, and the double-click handlers then refuse to
                ' draw.
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 913)", 0, 0)
                ' All eight norms use the same four child texts in the same order, so a given view
                ' number carries the same text under every norm.
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 0, 0)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 4, 4)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 8, 8)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 12, 12)
                ' With ProgArtWahl 0, the last child is greyed and tagged "2D", and Erstellen
                ' refuses it.
                If Programm.ProgArtWahl = 0 Then
                    ' Nodes.Count - 1 is the "_4" child just added, so only view 4 is greyed.
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        ' Each block repeats the same test on GewindeartNr. A record with any other thread type
        ' therefore leaves out all norms together, not just one.
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO4027"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 914)", 1, 1)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 1, 1)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 5, 5)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 9, 9)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 13, 13)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO4028"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 915)", 2, 2)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 2, 2)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 6, 6)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 10, 10)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 14, 14)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO4029"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 916)", 3, 3)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 3, 3)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 7, 7)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 11, 11)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 15, 15)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO4766"
                ' From ISO4766 on, the top nodes take the image indices 16 to 19, and ISO2342
                ' starts at 32.
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 551)", 16, 16)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 16, 16)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 20, 20)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 24, 24)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 28, 28)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO7434"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 553)", 17, 17)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 17, 17)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 21, 21)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 25, 25)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 29, 29)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO7435"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 417)", 18, 18)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 18, 18)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 22, 22)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 26, 26)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 30, 30)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO7436"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 438)", 19, 19)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 19, 19)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 23, 23)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 27, 27)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 31, 31)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Temp = "ISO2342"
                Knoten = L.Nodes.Add(Temp & "_0", Temp & " (DIN 427)", 32, 32)
                Knoten.Nodes.Add(Temp & "_1", Sp.A(98), 32, 32)
                Knoten.Nodes.Add(Temp & "_2", Sp.A(97), 33, 33)
                Knoten.Nodes.Add(Temp & "_3", Sp.A(101), 34, 34)
                Knoten.Nodes.Add(Temp & "_4", Sp.A(102), 35, 35)
                If Programm.ProgArtWahl = 0 Then
                    Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select

        ' With view "0" the top node is selected without being expanded.
        Dim VK As WahlWert = AkWahl.Daten(AkWahl.AKDatenSatz)

        ' Vorhandene Knoten suchen
        Dim TNF() As TreeNode = L.Nodes.Find(VK.Normnamen & "_" & VK.AnsichsNr, True)

        ' Knoten gefunden
        If L.Nodes.Count <> 0 Then
            ' Sichtbarmachen
            If VK.AnsichsNr <> "0" Then
                ' The node name is built exactly as in the Add calls above: "ISO4028" and "2" give
                ' "ISO4028_2". Find searches the child levels too, because of its True argument.
                TNF(0).Expand()
            End If
            ' Als ausgewählt anzeigen
            L.SelectedNode = TNF(0)
        End If
    End Sub

    Private Sub GW_1_CheckedChanged(sender As Object, e As EventArgs) Handles GW_1.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If

        ' CheckedChanged also fires on the button that is being unchecked. Acting only on the
        ' checked one means that one switch runs GW exactly once.
        If GW_1.Checked = True Then
            GW(1)
        End If
    End Sub

    Private Sub GW_2_CheckedChanged(sender As Object, e As EventArgs) Handles GW_2.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If

        If GW_2.Checked = True Then
            GW(2)
        End If
    End Sub

    ''' <summary>
    ''' Switches to the record of the same norm with the chosen thread type. Both thread types list
    ''' the same norms, so the tree is not rebuilt.
    ''' </summary>
    Private Sub GW(WahlNr As Short)
        ' The norm is taken before AKDatenSatz changes. Example with the default list: from
        ' ISO4026 type 1 (index 0), GW(2) moves to index 1, whose saved indices 0 and 5 select the
        ' first size row and the sixth length, "6". Each record keeps its own indices, so
        ' switching back restores the earlier size and length.
        Dim AkNormName As String = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen

        For i As Short = 0 To AkWahl.Daten.Length - 1
            If AkNormName = AkWahl.Daten(i).Normnamen Then
                If WahlNr = AkWahl.Daten(i).GewindeartNr Then
                    AkWahl.AKDatenSatz = i
                    Exit For
                End If
            End If
        Next i

        Dim VK As WahlWert = AkWahl.Daten(AkWahl.AKDatenSatz)

        ' Vorhandene Knoten suchen
        Dim TNF() As TreeNode = L.Nodes.Find(VK.Normnamen & "_" & VK.AnsichsNr, True)

        ' Knoten gefunden
        If L.Nodes.Count <> 0 Then
            ' Sichtbarmachen
            If VK.AnsichsNr <> "0" Then
                ' The tree is not rebuilt here. The node for the new record's view is looked up
                ' and selected as in BrowserAnzeige, and any AfterSelect this raises sees the same
                ' norm and only rewrites AnsichsNr.
                TNF(0).Expand()
            End If
            ' Als ausgewählt anzeigen
            L.SelectedNode = TNF(0)
        End If

        ' Events are suppressed during the rebuild for the same reason as in L_AfterSelect.
        aktuall = False
        ListeEinlesen()
        aktuall = True
        ' After the rebuild the selected row belongs to the new record, so the length is checked
        ' against that row's lmin and lmax.
        LängenPrüfen()
        ' The thread type is stored immediately, while the record array is stored only when the
        ' form closes.
        Reg.Schreiben(Key, "GW", WahlNr)
    End Sub
#End Region

#Region "Liste"
    ''' <summary>
    ''' L1 items and L2 rows are added together in ListeEinlesen, so an index in one is the same row
    ''' in the other. Exceptions here are dropped, which leaves the grid unchanged.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall = True Then
                ' Selecting the grid row raises L2_SelectionChanged, which stores Indexdatenliste
                ' and runs LängenPrüfen. A choice in L1 therefore reaches the record by way of the
                ' grid.
                L2.Rows(L1.SelectedIndex).Selected = True
                ' The selected row becomes the first visible row, so it stays in view after a
                ' choice in L1.
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
                LängenPrüfen()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' aktuall is cleared so that setting L1.Text does not call L1_SelectedIndexChanged back into
    ''' the grid.
    ''' </summary>
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        ' Clearing or refilling the grid can leave no row selected. Returning here keeps
        ' SelectedRows(0) from being read in that state.
        If L2.SelectedRows.Count = 0 Then Exit Sub
        If aktuall Then
            aktuall = False
            ' Indexdatenliste is written only here and in WahlvonRegLes, so every size change,
            ' whether made in L1 or in the grid, passes through this handler.
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste = L2.SelectedRows(0).Index
            L1.Text = L1.Items(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
            LängenPrüfen()
            aktuall = True
        End If
    End Sub
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' AnsichsNr is a string. With Option Strict Off it is compared numerically with 0.
        If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr > 0 Then
            ' Any view above 0 inserts once. A top node stores "0" and is ignored, and Erstellen
            ' checks the node level again.
            Erstellen(0)
        End If
    End Sub
    Private Sub L3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L3.SelectedIndexChanged
        If aktuall Then
            ' Indexlägenliste is written only here and in WahlvonRegLes. The index is stored, not
            ' the text, so it points into whichever TSerie list the record's norm produces.
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste = L3.SelectedIndex
            LängenPrüfen()
        End If
    End Sub
    ''' <summary>
    ''' TDin rows are split at ♪ and fields at |. The first field, trimmed, must equal
    ''' GeoDat.LG(n).nd. Rows without a match are skipped in L1 and L2 alike.
    ''' </summary>
    Private Sub ListeEinlesen()
        ' WKD is the prefix put in front of each size ("M 5"), TDin holds the norm table, and
        ' TSerie holds the lengths offered in L3.
        Dim TDin, TSerie, WKD As String
        WKD = ""
        TDin = ""
        TSerie = ""
        ' GeoDat supplies what is common to all norms of one thread type: the size key nd, the
        ' values for columns d, d1 and P, and Flankenwinkel for the Fw column.
        Dim GeoDat As LiGe
        Dim IpWerte As Array

        ' The record's norm name decides header, table, picture and lengths. All nine cases follow
        ' the same four steps in the same order.
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
            Case "ISO4026"
                WKD = "M"
                ' The column count must equal the TDin field count plus four, because columns 1 to
                ' 3 come from GeoDat.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                ' Example row "     5| 6.0|25|...": L1 shows "M 5", column 4 (lmin) gets 6.0 and
                ' column 5 (lmax) gets 25.
                TDin = "   1,4| 2.5| 6| 0.7| 0.7| 1.4|0.10|0.35♪" &
                       "   1,6| 2.5| 6| 0.7| 0.7| 1.5|0.10|0.45♪" &
                       "     2| 3.0|10| 1.0| 0.9| 1.6|0.15|0.50♪" &
                       "   2,5| 4.0|10| 1.5| 1.3| 2.0|0.20|0.50♪" &
                       "     3| 3.0|20| 2.0| 1.5| 2.0|0.25|0.50♪" &
                       "3x0,35| 3.0|20| 2.0| 1.5| 2.0|0.25|0.50♪" &
                       "     4| 4.0|20| 2.5| 2.0| 2.5|0.35|0.75♪" &
                       " 4x0,5| 4.0|20| 2.5| 2.0| 2.5|0.35|0.75♪" &
                       "     5| 6.0|25| 3.5| 2.5| 3.0|0.40|0.75♪" &
                       " 5x0,5| 6.0|25| 3.5| 2.5| 3.0|0.40|0.75♪" &
                       "     6| 8.0|35| 4.0| 3.0| 3.5|0.50|1.00♪" &
                       "     8| 8.0|40| 5.5| 4.0| 5.0|0.60|1.25♪" &
                       "    10|10.0|40| 7.0| 5.0| 6.0|0.80|1.50♪" &
                       "    12|14.0|40| 8.5| 6.0| 8.0|1.00|1.75♪" &
                       "    14|14.0|40|10.0| 6.0| 8.0|1.00|2.00♪" &
                       "    16|18.0|40|12.0| 8.0|10.0|1.10|2.00♪" &
                       "    18|20.0|40|13.0|10.0|12.0|1.20|2.50♪" &
                       "    20|20.0|50|15.0|10.0|12.0|1.20|2.50♪" &
                       "    22|25.0|50|17.0|12.0|15.0|1.50|2.50♪" &
                       "    24|25.0|60|18.0|12.0|15.0|1.50|3.00"
                ' Each norm shows its own picture in InfoBild, and the file name carries the norm
                ' number.
                BildAnzeigen("Gewindestift4026.wmf", InfoBild, True, False)
                ' L3 lists these lengths by index. With the ISO4026 default for thread type 1,
                ' Indexlägenliste 7 selects "10", and Indexdatenliste 7 selects "M 4x0,5",
                ' provided every table row found a GeoDat entry.
                TSerie = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4027"
                WKD = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                TDin = "   1,4| 2.5| 6|0.04| 0.7| 1.4|0.10|0.70♪" &
                           "   1,6| 2.5| 6|0.04| 0.7| 1.5|0.10|0.80♪" &
                           "     2| 3.0|10|0.04| 0.9| 1.6|0.15|1.00♪" &
                           "   2,5| 4.0|10|0.04| 1.3| 2.0|0.20|1.25♪" &
                           "     3| 3.0|20|0.04| 1.5| 2.0|0.25|1.50♪" &
                           "3x0,35| 3.0|20|0.04| 1.5| 2.0|0.25|1.50♪" &
                           "     4| 4.0|20|0.04| 2.0| 2.5|0.35|2.00♪" &
                           " 4x0,5| 4.0|20|0.04| 2.0| 2.5|0.35|2.00♪" &
                           "     5| 6.0|25|0.04| 2.5| 3.0|0.40|2.50♪" &
                           " 5x0,5| 6.0|25|0.04| 2.5| 3.0|0.40|2.50♪" &
                           "     6| 8.0|35|1.00| 3.0| 3.5|0.50|2.50♪" &
                           "     8| 8.0|40|2.00| 4.0| 5.0|0.60|3.00♪" &
                           "    10|10.0|40|2.00| 5.0| 6.0|0.80|4.00♪" &
                           "    12|14.0|40|2.00| 6.0| 8.0|1.00|5.00♪" &
                           "    14|14.0|40|4.00| 6.0| 8.0|1.00|5.00♪" &
                           "    16|18.0|40|4.00| 8.0|10.0|1.10|6.00♪" &
                           "    18|20.0|40|5.00|10.0|12.0|1.20|6.50♪" &
                           "    20|20.0|50|6.00|10.0|12.0|1.20|7.00♪" &
                           "    22|25.0|50|6.00|12.0|15.0|1.50|8.00♪" &
                           "    24|25.0|60|8.00|12.0|15.0|1.50|8.00"
                BildAnzeigen("Gewindestift4027.wmf", InfoBild, True, False)
                TSerie = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4028"
                WKD = "M"
                ' This norm has a ninth field, r, so its fields fill columns 4 to 11 and Fw moves
                ' to column 12. For the row "5| 8|25|...|0.3", field 8 ("0.3") lands in column 11,
                ' which Erstellen reads as Nase.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "r", "Fw", "", "")
                TDin = "   1,4| 3| 6| 0.7| 0.7| 1.4|0.10| 1.00|0.1♪" &
                           "   1,6| 3| 6| 0.7| 0.7| 1.5|0.10| 1.00|0.1♪" &
                           "     2| 4|10| 1.0| 0.9| 1.6|0.15| 1.50|0.1♪" &
                           "   2,5| 4|10| 1.2| 1.3| 2.0|0.20| 2.00|0.2♪" &
                           "     3| 5|20| 2.0| 1.5| 2.0|0.25| 2.50|0.3♪" &
                           "3x0,35| 5|20| 2.0| 1.5| 2.0|0.25| 2.50|0.3♪" &
                           "     4| 6|20| 2.5| 2.0| 2.5|0.35| 3.00|0.3♪" &
                           " 4x0,5| 6|20| 2.5| 2.0| 2.5|0.35| 3.00|0.3♪" &
                           "     5| 8|25| 3.5| 2.5| 3.0|0.40| 3.00|0.3♪" &
                           " 5x0,5| 8|25| 3.5| 2.5| 3.0|0.40| 3.00|0.3♪" &
                           "     6| 8|35| 4.0| 3.0| 3.5|0.50| 3.50|0.4♪" &
                           "     8|10|40| 5.5| 4.0| 5.0|0.60| 5.00|0.4♪" &
                           "    10|12|40| 7.0| 5.0| 6.0|0.80| 5.50|0.5♪" &
                           "    12|16|40| 8.5| 6.0| 8.0|1.00| 7.00|0.6♪" &
                           "    14|16|40|10.0| 6.0| 8.0|1.00| 7.00|0.8♪" &
                           "    16|20|40|12.0| 8.0|10.0|1.10| 9.00|0.8♪" &
                           "    18|25|40|13.0|10.0|12.0|1.20| 9.00|0.8♪" &
                           "    20|25|50|15.0|10.0|12.0|1.20| 9.00|1.0♪" &
                           "    22|30|50|17.0|12.0|15.0|1.50|11.00|1.0♪" &
                           "    24|30|60|18.0|12.0|15.0|1.50|11.00|1.0"
                BildAnzeigen("Gewindestift4028.wmf", InfoBild, True, False)
                TSerie = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4029"
                WKD = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                TDin = "   1,4| 2.5| 6.0| 0.7| 0.7| 1.4|0.10|0.35♪" &
                    "   1,6| 2.5| 6.0| 0.8| 0.7| 1.5|0.10|0.40♪" &
                    "     2| 3.0|10.0| 1.0| 0.9| 1.6|0.15|0.50♪" &
                    "   2,5| 4.0|10.0| 1.2| 1.3| 2.0|0.20|0.65♪" &
                    "     3| 3.0|20.0| 1.4| 1.5| 2.0|0.25|0.80♪" &
                    "3x0,35| 3.0|20.0| 1.4| 1.5| 2.0|0.25|0.80♪" &
                    "     4| 4.0|20.0| 2.0| 2.0| 2.5|0.35|1.00♪" &
                    " 4x0,5| 4.0|20.0| 2.0| 2.0| 2.5|0.35|1.00♪" &
                    "     5| 6.0|25.0| 2.5| 2.5| 3.0|0.40|1.20♪" &
                    " 5x0,5| 6.0|25.0| 2.5| 2.5| 3.0|0.40|1.20♪" &
                    "     6| 8.0|35.0| 3.0| 3.0| 3.5|0.50|1.50♪" &
                    "     8| 8.0|40.0| 5.0| 4.0| 5.0|0.60|1.50♪" &
                    "    10|10.0|40.0| 6.0| 5.0| 6.0|0.80|2.00♪" &
                    "    12|14.0|40.0| 8.0| 6.0| 8.0|1.00|2.00♪" &
                    "    14|14.0|40.0| 8.0| 6.0| 8.0|1.00|3.00♪" &
                    "    16|18.0|40.0|10.0| 8.0|10.0|1.10|3.00♪" &
                    "    18|20.0|40.0|12.0|10.0|12.0|1.20|3.00♪" &
                    "    20|20.0|50.0|14.0|10.0|12.0|1.20|3.00♪" &
                    "    22|25.0|50.0|16.0|12.0|15.0|1.50|3.00♪" &
                    "    24|25.0|60.0|16.0|12.0|15.0|1.50|4.00"
                BildAnzeigen("Gewindestift4029.wmf", InfoBild, True, False)
                TSerie = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4766"
                WKD = "M"
                ' This header names column 7 "n" instead of "s". Erstellen reads column 7 as Kopf
                ' either way, and for this norm it becomes the slot width.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "Fw", "", "", "")
                TDin = "     2|3| 6|1.0|0.25| 1.2|0.15|0.15♪" &
                       "   2,5|3| 8|1.5| 0.4| 1.3|0.20|0.20♪" &
                       "     3|3| 8|2.0| 0.4| 1.5|0.25|0.25♪" &
                       "3x0,35|3|10|2.0| 0.4| 1.8|0.25|0.25♪" &
                       "     4|4|10|2.5| 0.6| 1.8|0.35|0.35♪" &
                       " 4x0,5|4|12|2.5| 0.6| 2.1|0.35|0.35♪" &
                       "     5|4|12|3.5| 0.8| 2.1|0.40|0.40♪" &
                       " 5x0,5|4|16|3.5| 0.8| 2.3|0.40|0.40♪" &
                       "     6|5|20|4.0| 1.0| 2.9|0.50|0.50♪" &
                       "     8|6|25|5.5| 1.2| 3.6|0.60|0.60♪" &
                       "    10|8|30|7.0| 1.6| 4.2|0.80|0.80"
                BildAnzeigen("Gewindestift4766.wmf", InfoBild, True, False)
                ' ISO4766 offers 16 lengths, so a saved length index for it must lie between 0 and
                ' 15.
                TSerie = "3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30"
            Case "ISO7434"
                WKD = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "Fw", "", "", "")
                TDin = "     2| 3| 8|0.04|0.25| 1.2|0.15|1.00♪" &
                       "   2,5| 3| 8|0.04| 0.4| 1.3|0.20|1.25♪" &
                       "     3| 4|12|0.04| 0.4| 1.5|0.25|1.50♪" &
                       "3x0,35| 4|12|0.04| 0.4| 1.8|0.25|1.50♪" &
                       "     4| 6|16|0.04| 0.6| 1.8|0.35|2.05♪" &
                       " 4x0,5| 6|16|0.04| 0.6| 2.1|0.35|2.05♪" &
                       "     5| 8|20|0.04| 0.8| 2.1|0.40|2.35♪" &
                       " 5x0,5| 8|20|0.04| 0.8| 2.3|0.40|2.35♪" &
                       "     6| 8|20| 1.0| 1.0| 2.9|0.50|2.90♪" &
                       "     8|10|25| 2.5| 1.2| 3.6|0.60|3.60♪" &
                       "    10|12|35| 2.0| 1.6| 4.2|0.80|4.25"
                BildAnzeigen("Gewindestift7434.wmf", InfoBild, True, False)
                TSerie = "2.0|2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35"
            Case "ISO7435"
                WKD = "M"
                ' Like ISO4028, this table has an r field in column 11, which Erstellen reads as
                ' Nase for the cut-back tip.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "r", "Fw", "", "")
                TDin = "     3| 3|10| 2.0| 0.4| 1.5|0.25| 2.50|0.3♪" &
                           "3x0,35| 3|10| 2.0| 0.4| 1.5|0.25| 2.50|0.3♪" &
                           "     4| 4|12| 2.5| 0.6| 2.0|0.35| 3.00|0.3♪" &
                           " 4x0,5| 4|12| 2.5| 0.6| 2.0|0.35| 3.00|0.3♪" &
                           "     5| 5|16| 3.5| 0.8| 2.3|0.40| 3.00|0.3♪" &
                           " 5x0,5| 5|16| 3.5| 0.8| 2.3|0.40| 3.00|0.3♪" &
                           "     6| 6|20| 4.0| 1.0| 2.9|0.50| 3.50|0.4♪" &
                           "     8| 8|20| 5.5| 1.2| 3.6|0.60| 5.00|0.4"
                BildAnzeigen("Gewindestift7435.wmf", InfoBild, True, False)
                TSerie = "3|3.5|4|5|6|8|10|12|14|16|18|20"
            Case "ISO7436"
                WKD = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                TDin = "     3| 3.0|20.0|1.4|0.4|0.8|0.25|0.80♪" &
                           "3x0,35| 3.0|20.0|1.4|0.4|0.8|0.25|0.80♪" &
                           "     4| 4.0|20.0|2.0|0.6|1.1|0.35|1.00♪" &
                           " 4x0,5| 4.0|20.0|2.0|0.6|1.1|0.35|1.00♪" &
                           "     5| 6.0|25.0|2.5|0.8|1.3|0.40|1.20♪" &
                           " 5x0,5| 6.0|25.0|2.5|0.8|1.3|0.40|1.20♪" &
                           "     6| 8.0|35.0|3.0|1.0|1.6|0.50|1.50♪" &
                           "     8| 8.0|40.0|5.0|1.2|2.0|0.60|1.50"
                BildAnzeigen("Gewindestift7436.wmf", InfoBild, True, False)
                TSerie = "3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40"
            Case "ISO2342"
                WKD = "M"
                ' Here column 11 is b. Erstellen reads it as Nase as well and uses it as a height
                ' above the tip in views 1 and 4.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "b", "Fw", "", "")
                TDin = "     3| 6|10|2.3|0.4|1.5|0.25|0.25|3.6♪" &
                           "3x0,35| 6|10|2.3|0.4|1.5|0.25|0.25|3.6♪" &
                           "     4| 8|12|3.1|0.6|2.0|0.35|0.35|4.8♪" &
                           " 4x0,5| 8|12|3.1|0.6|2.0|0.35|0.35|4.8♪" &
                           "     5|10|16|3.1|0.8|2.3|0.40|0.40|6.0♪" &
                           " 5x0,5|10|16|4.1|0.8|2.3|0.40|0.40|6.0♪" &
                           "     6|12|20|4.7|1.0|2.9|0.50|0.50|7.2♪" &
                           "     8|16|25|6.4|1.2|3.6|0.60|0.60|9.6"
                BildAnzeigen("Gewindestift2342.wmf", InfoBild, True, False)
                TSerie = "6|8|10|12|14|16|18|20|25"
            Case Else
                ' With an unknown norm a message is shown, and TDin, TSerie and WKD keep their
                ' start values.
                MsgBox("nix gewählt")
        End Select

        ' GewindeListen is indexed by GewindeartNr. The two thread types of one norm share the
        ' table rows but take nd, columns 1 to 3 and Fw from different lists.
        GeoDat = Listen.GewindeListen(AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr)
        ' All three callers run this with aktuall False, so the events raised while these controls
        ' are cleared and refilled leave the record untouched.
        L1.Items.Clear()
        L2.Rows.Clear()
        L3.Items.Clear()

        ' The last row has no trailing ♪, so the split yields exactly one element per row.
        IpWerte = TDin.Split("♪"c)
        For i As Short = 0 To IpWerte.Length - 1
            Dim TArr As Array = IpWerte(i).Split("|")

            For n As Short = 0 To GeoDat.Anzahl - 1
                ' The trimmed first field keeps its own spelling, for example "3x0,35" with a
                ' comma, and it must match nd exactly.
                Dim AkIndex As String = TArr(0).ToString.Trim

                If AkIndex = GeoDat.LG(n).nd Then

                    ' L1 and grid column 0 get the same text, such as "M 5".
                    L1.Items.Add(WKD & " " & AkIndex)

                    Dim Index As Short
                    ' Rows.Add returns the new row's index. It equals the index of the L1 item
                    ' just added, because both lists grow together.
                    Index = L2.Rows.Add()
                    L2.Rows(Index).Cells(0).Value = WKD & " " & AkIndex
                    ' Columns 1 to 3 come from GeoDat. Erstellen later reads column 1 as PI2,
                    ' column 2 as G3dPasol and column 3 as Muff.
                    L2.Rows(Index).Cells(1).Value = GeoDat.LG(n).MutterAußen
                    L2.Rows(Index).Cells(2).Value = GeoDat.LG(n).BolzenAußen
                    L2.Rows(Index).Cells(3).Value = GeoDat.LG(n).P

                    ' Field k goes to column k + 3, so field 1 lands in column 4 (lmin).
                    For k As Short = 1 To TArr.Length - 1
                        ' Fields are stored as the raw strings with their padding, such as " 6.0".
                        ' LängenPrüfen and Erstellen convert them back through StringInDouble or
                        ' through implicit conversion.
                        L2.Rows(Index).Cells(k + 3).Value = TArr(k)
                    Next k
                    ' Fw is set by name, so it is found whether or not an r or b column comes
                    ' before it.
                    L2.Rows(Index).Cells("Fw").Value = GeoDat.LG(n).Flankenwinkel

                    ' Stopping at the first GeoDat match means a repeated nd there cannot add a
                    ' second row.
                    Exit For
                End If
            Next n

        Next i

        Dim z As Short


        ' The saved index must be below the row count; for example, the ISO4026 default for thread
        ' type 1 is 7.
        z = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        L1.Text = L1.Items(z).ToString
        ' The SelectionChanged event this raises returns without storing anything, because aktuall
        ' is False.
        L2.Rows(z).Selected = True
        ' FirstDisplayedScrollingRowIndex is -1 while no row is displayed, and the scroll is
        ' skipped then.
        If Not L2.FirstDisplayedScrollingRowIndex < 0 Then
            L2.FirstDisplayedScrollingRowIndex = z
        End If

        ' The saved length index must fall within this list; for example, ISO2342 has 9 lengths (0
        ' to 8).
        IpWerte = TSerie.Split("|"c)
        For i As Short = 0 To IpWerte.Length - 1
            L3.Items.Add(IpWerte(i).ToString)
        Next i
        z = AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste
        ' Any SelectedIndexChanged this raises is ignored, because aktuall is still False in every
        ' caller.
        L3.Text = L3.Items(z)
    End Sub

    ''' <summary>
    ''' Empty names add no column, but .Item(n) assumes that all earlier names were added. Blanks
    ''' may therefore only come at the end.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String,
                        ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String,
                        ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String)

        ' The flag is saved and restored because clearing the columns raises grid events.
        Dim TaA As Boolean = aktuall
        aktuall = False

        With L2.Columns
            .Clear()

            ' Each column gets the same text as its name and its header, which lets ListeEinlesen
            ' find the "Fw" cell by name. Sorting is switched off so the grid rows keep the order
            ' of the L1 items; a sorted grid would break the index the two lists share.
            If W1 = "" Then Else .Add(W1, W1) : .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            If W2 = "" Then Else .Add(W2, W2) : .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            If W3 = "" Then Else .Add(W3, W3) : .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            If W4 = "" Then Else .Add(W4, W4) : .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            If W5 = "" Then Else .Add(W5, W5) : .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            If W6 = "" Then Else .Add(W6, W6) : .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            If W7 = "" Then Else .Add(W7, W7) : .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            If W8 = "" Then Else .Add(W8, W8) : .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            If W9 = "" Then Else .Add(W9, W9) : .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            If W10 = "" Then Else .Add(W10, W10) : .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            If W11 = "" Then Else .Add(W11, W11) : .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            If W12 = "" Then Else .Add(W12, W12) : .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            If W13 = "" Then Else .Add(W13, W13) : .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            If W14 = "" Then Else .Add(W14, W14) : .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            If W15 = "" Then Else .Add(W14, W14) : .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        ' Restoring the saved value, instead of setting True, keeps the caller's flag as it was.
        ' The only caller, ListeEinlesen, already runs with aktuall False.
        aktuall = TaA
    End Sub

#End Region

#Region "Buttons"
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        ' 0 inserts once, 1 inserts repeatedly and 2 replaces a block. Erstellen maps these values
        ' onto the Block calls.
        Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub
    ''' <summary>
    ''' This only takes effect after the form is shown. mnuTsFix is stored on every click.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            ' After TsErw is stored, the window layout is applied again at once.
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared so that the Move and Resize handlers don't store the minimised state.
        aktuall = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("gewindestifte.html")
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        ' Closing raises FormClosing, where WahlInRegSch stores the selection. Unlike ESC_Click,
        ' this command ignores mnuTsFix.
        Me.Close()
    End Sub
#End Region

#Region "Prüfen"
    ''' <summary>
    ''' Example: M 5 in ISO4026 allows 6 to 25. A length of 5 turns the label red and shows the
    ''' minimum, and 30 shows the maximum.
    ''' </summary>
    Private Sub LängenPrüfen()
        ' The text shown in L3 is parsed, not its selected index, so whatever the box displays is
        ' what gets checked.
        Dim Vw As Double = StringInDouble(L3.Text)
        ' The lmin cell goes through StringInDouble after its padding is trimmed. The lmax cell is
        ' assigned to a Double directly, by implicit conversion.
        Dim Min As Double = StringInDouble(L2.SelectedRows(0).Cells(4).Value.trim)
        Dim Max As Double = L2.SelectedRows(0).Cells(5).Value

        ' Both comparisons are strict, so the limits themselves are valid. For M 5 in ISO4026, the
        ' lengths 6 and 25 keep the normal colour.
        Select Case True
            Case Vw < Min
                L3T.BackColor = Color.Red
                ' The tooltip state is read again from "O_EI" in every branch. A text is set, but
                ' it stays hidden while the tooltip option is off.
                TT.Active = Reg.Lesen("O_EI", "mTT")
                ' Min and Max are shown through Double.ToString, so a stored 6.0 appears as "6".
                TT.SetToolTip(L3, Sp.Fe(9) & " " & Min.ToString)
            Case Vw > Max
                L3T.BackColor = Color.Red
                TT.Active = Reg.Lesen("O_EI", "mTT")
                TT.SetToolTip(L3, Sp.Fe(10) & " " & Max.ToString)
            Case Else
                ' This restores the label's normal back colour of 230, 230, 230.
                L3T.BackColor = Color.FromArgb(230, 230, 230)
                TT.Active = Reg.Lesen("O_EI", "mTT")
                ' An empty text removes the range hint once the length is back inside the limits.
                TT.SetToolTip(L3, "")
        End Select
    End Sub
#End Region

#Region "Verwaltung"

    ''' <summary>
    ''' Format: the record index, then one record per norm and thread type as
    ''' Normnamen|GewindeartNr|AnsichsNr|Indexdatenliste|Indexlägenliste, all separated by ♪.
    ''' </summary>
    Private Sub WahlvonRegLes()
        ' The leading 0 makes ISO4026 with thread type 1 the starting record. Every norm appears
        ' once per thread type, which L_AfterSelect and GW rely on when they search for a norm and
        ' type pair, and every record starts in view 1.
        Reg.Vorgabe(Key, "Wahl", "0♪" &
                                 "ISO4026|1|1|7|7♪" &
                                 "ISO4026|2|1|0|5♪" &
                                 "ISO4027|1|1|7|7♪" &
                                 "ISO4027|2|1|0|5♪" &
                                 "ISO4028|1|1|7|7♪" &
                                 "ISO4028|2|1|0|5♪" &
                                 "ISO4029|1|1|7|7♪" &
                                 "ISO4029|2|1|0|5♪" &
                                 "ISO4766|1|1|0|0♪" &
                                 "ISO4766|2|1|0|0♪" &
                                 "ISO7434|1|1|0|0♪" &
                                 "ISO7434|2|1|0|0♪" &
                                 "ISO7435|1|1|0|0♪" &
                                 "ISO7435|2|1|0|0♪" &
                                 "ISO7436|1|1|0|0♪" &
                                 "ISO7436|2|1|0|0♪" &
                                 "ISO2342|1|1|0|0♪" &
                                 "ISO2342|2|1|0|0")

        ' The stored string must use the same ♪ and | separators that WahlInRegSch writes.
        Dim ArrZw As Array = Reg.Lesen(Key, "Wahl").ToString.Split(CChar("♪"))
        Dim ArrZ2 As Array

        ' With 19 fields, ReDim to Length - 2 gives 18 records (0 to 17). AKDatenSatz must be
        ' below that count.
        AkWahl.AKDatenSatz = CShort(ArrZw(0))
        ReDim AkWahl.Daten(ArrZw.Length - 2)

        ' Field 0 is the record index, so record i - 1 is parsed from field i.
        For i As Short = 1 To ArrZw.Length - 1
            ' Each record needs five fields. AnsichsNr stays a string and the other numeric fields
            ' go through CShort, so a missing field or a non-numeric value throws here during
            ' Form_Load.
            ArrZ2 = ArrZw(i).ToString.Split(CChar("|"))

            AkWahl.Daten(i - 1).Normnamen = ArrZ2(0)
            AkWahl.Daten(i - 1).GewindeartNr = CShort(ArrZ2(1))
            AkWahl.Daten(i - 1).AnsichsNr = ArrZ2(2)
            AkWahl.Daten(i - 1).Indexdatenliste = CShort(ArrZ2(3))
            AkWahl.Daten(i - 1).Indexlägenliste = CShort(ArrZ2(4))
        Next i
    End Sub

    ''' <summary>
    ''' This writes the same format that WahlvonRegLes reads. TrimEnd drops the trailing ♪, so
    ''' reading it back yields no empty record.
    ''' </summary>
    Private Sub WahlInRegSch()
        ' The index comes first, matching field 0, which WahlvonRegLes reads into AKDatenSatz.
        Dim TStr As String = AkWahl.AKDatenSatz.ToString & "♪"
        For k As Short = 0 To AkWahl.Daten.Length - 1
            TStr = TStr & AkWahl.Daten(k).Normnamen & "|"
            ' The numbers are turned into text by the & operator and are read back by CShort
            ' unchanged.
            TStr = TStr & AkWahl.Daten(k).GewindeartNr & "|"
            TStr = TStr & AkWahl.Daten(k).AnsichsNr & "|"
            TStr = TStr & AkWahl.Daten(k).Indexdatenliste & "|"
            TStr = TStr & AkWahl.Daten(k).Indexlägenliste & "♪"
        Next k
        Reg.Schreiben(Key, "Wahl", TStr.TrimEnd(CChar("♪")))
    End Sub

#End Region

#Region "Zeichnen"
    ''' <summary>
    ''' Builds the current record's norm, view, size and length around the origin. It brackets the
    ''' new entities between p5Nr and p6Nr and hands that range to Block, under the name in LS2 and
    ''' the key in Eröffnungsart.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)
        Dim p5Nr, p6Nr As Integer
        ' Drehen is 270 for view 1 and 0 for the other views, and it reaches the insert calls as a
        ' Short.
        Dim Drehen As Double
        Dim VlDat As Double
        Dim Pt As Double
        ' AWerte has 41 rows. Columns 0 to 2 hold x, y and z. Column 3 holds a per-point extra
        ' value, for instance the radius that AddCircle uses (AWerte(5, 3) = Kreis before
        ' AddCircle(AWerte, 5)). The highest row used below is 37.
        Dim AWerte(40, 3) As Double
        Dim LS, LS2 As String
        ' PI2 takes cell 1 (d). Its half, Kreis, is the outer radius from which the outlines,
        ' circles and solids are built.
        Dim PI2 As Double
        Dim G3dPasol, G3dHalb As Double
        Dim Muff As Double
        Dim BSol As Double
        Dim BS3d, BS3dHalb As Double
        Dim Kopf, Kopf2 As Double
        Dim AuBo, AInB, AuMu, AInM As Double
        Dim Phi, Kegel As Double
        Dim Kreis As Double
        Dim Winkel90 As Double
        Dim TArr1() As Double
        ' TArr2 receives the results of CAD.Inters, and only its first three values are copied
        ' into a point.
        Dim TArr2() As Double
        Dim Eröffnungsart As String = ""
        Dim Ansicht As String
        ' Arr receives the CAD.Polar results, and its first two values become a point's x and y.
        Dim Arr As Object
        ' These hold solids as Object, so calls such as Copy and delete on them are resolved at
        ' run time under Option Strict Off.
        Dim Mu, Me1, ME2 As Object
        Dim Nase As Double

        ' Only child nodes (views 1 to 4) can be drawn. Nodes tagged "2D" in BrowserAnzeige are
        ' rejected here; they are the view 4 nodes shown while Programm.ProgArtWahl is 0.
        If Not L.SelectedNode.Level > 0 Then Exit Sub
        If L.SelectedNode.Tag IsNot Nothing Then Exit Sub

        ' The row comes from the saved record, and the grid and combo handlers keep that record
        ' equal to the selected row.
        With L2.Rows(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
            ' All axial coordinates and the block name use this length, which is parsed from the
            ' text shown in L3.
            VlDat = StringInDouble(L3.Text)


            ' Everything below runs only when CAD.Start returns True. Otherwise nothing is drawn
            ' and the form stays as it is.
            If CAD.Start(True, True, Nothing) Then
                ' Each of these set-up calls has a counterpart in the restore block at the end and
                ' again in the paper-space exit of view 4. Any new early exit after this point
                ' must repeat all of them.
                CAD.ZurückAnfang()
                Fenster.EinAus(Me, False, True)

                CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                CAD.StatusAnzeige(Sp.GS(0) & "  -  " & Sp.A(38), False, True)

                ' TArr1 is resized to three zeros and not assigned again in this method, so every
                ' point below is built around the origin.
                ReDim TArr1(2)
                ' Pt is how far the centre lines run beyond the part at each end.
                Pt = Reg.Lesen("O_EI", "MlÜs")
                ' Cell layout: 0 is the size text; 1 d, 2 d1 and 3 P come from GeoDat; 4 is lmin
                ' and 5 is lmax. From 6 on, the values come from the norm table: 6 d2, 7 s or n, 8
                ' t, 9 z1, 10 z2, and 11 r or b where the norm has that column.
                LS = .Cells(0).Value

                ' Cells 1 to 3 hold the GeoDat values and are converted with StringInDouble, like
                ' the table fields.
                PI2 = StringInDouble(.Cells(1).Value)
                G3dPasol = StringInDouble(.Cells(2).Value)
                Muff = StringInDouble(.Cells(3).Value)
                BSol = StringInDouble(.Cells(6).Value)
                Kopf = StringInDouble(.Cells(7).Value)
                AuMu = StringInDouble(.Cells(8).Value)
                AInM = StringInDouble(.Cells(9).Value)
                AuBo = StringInDouble(.Cells(10).Value)
                ' Flankenwinkel is used only by the view 4 thread model, where half of it becomes
                ' the flank angle DW.
                AkWahl.Flankenwinkel = StringInDouble(.Cells("FW").Value)

                ' Worked numbers: BSol 3.5 gives Phi 1.75 and Kegel 1.0104. Kopf 2.5 gives AInB
                ' 0.72175 and BS3d 2.886 (half 1.443). AInM 0.4 gives Kopf2 0.6928.
                Kreis = PI2 / 2
                Phi = BSol / 2
                G3dHalb = G3dPasol / 2
                ' This is pi / 2, a right angle in radians. Below, Winkel90 / 90 × 210 and × 330
                ' give 210° and 330° in radians (3.6652 and 5.7596).
                Winkel90 = 1.5707963267948966
                AInB = Kopf * 0.5774 / 2
                BS3d = Kopf * 1.1544
                BS3dHalb = BS3d / 2
                Kopf2 = AInM * 1.732050807
                Kegel = Phi / 1.732050807

                ' The block name is built from size and length: "M 5" with length 10 gives
                ' "M5x10".
                LS2 = LS.Replace(" ", "") & "x" & VlDat.ToString

                Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
                    Case "ISO4026"
                        ' The key is "ASK|" followed by the norm number padded to six digits. It
                        ' goes unchanged to every Block call below.
                        Eröffnungsart = "ASK|004026"
                    Case "ISO4027"
                        Eröffnungsart = "ASK|004027"
                    Case "ISO4028"
                        Eröffnungsart = "ASK|004028"
                        Nase = StringInDouble(.Cells(11).Value)
                    Case "ISO4029"
                        Eröffnungsart = "ASK|004029"
                    Case "ISO4766"
                        Eröffnungsart = "ASK|004766"
                    Case "ISO7434"
                        Eröffnungsart = "ASK|007434"
                    Case "ISO7435"
                        Eröffnungsart = "ASK|007435"
                        Nase = StringInDouble(.Cells(11).Value)
                    Case "ISO7436"
                        Eröffnungsart = "ASK|007436"
                    Case "ISO2342"
                        Eröffnungsart = "ASK|002342"
                        Nase = StringInDouble(.Cells(11).Value)
                End Select

                ' This is the last entity index before drawing. Together with p6Nr, taken after
                ' drawing, it brackets everything this call creates, and that range is handed to
                ' Block.
                p5Nr = CAD.LetztesElementIndex

                ' The key is, for example, "ISO4026_1". View 1 is drawn with Drehen 270; views 2
                ' to 4 use 0.
                Ansicht = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr

                ' Each case fills AWerte with points and then draws them by index, so point
                ' numbers only have meaning within one case. The view 4 case refills the first
                ' rows several times for separate solids.
                Select Case Ansicht
                    ' These three norms share one header and so read the same column meanings.
                    ' Within this case only ISO4029 adds the cone lines.
                    Case "ISO4026_1", "ISO4027_1", "ISO4029_1"

                        ' Layout for view 1: point 0 sits AInM above the origin on the axis, and
                        ' the part runs VlDat down from there. Points 1 and 2 extend the centre
                        ' line by Pt beyond both ends. Example: VlDat 10, AInM 0.4 and Pt 2 put
                        ' them at y 0.4, 2.4 and -11.6.
                        Drehen = 270
                        ' With the ISO4026 M 5 values and PI2 5, point 0 lies at (0, 0.4), point 4
                        ' at (2.5, 0) and point 3 at (1.8072, 0.4), so the top chamfer runs from
                        ' point 3 down to the outer edge at point 4.
                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1) + AInM
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - VlDat - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis
                        AWerte(4, 1) = AWerte(0, 1) - AInM
                        AWerte(4, 2) = AWerte(0, 2)

                        ' Points are computed in dependency order (4 before 3, 6 before 5) but
                        ' numbered in outline order. The polyline draws indices 3 to 10 in
                        ' sequence.
                        AWerte(3, 0) = AWerte(4, 0) - Kopf2
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        ' The tip ends at y 0.4 - VlDat, with half-width Phi. With VlDat 10 and
                        ' BSol 3.5, point 6 sits at (1.75, -9.6) and point 5 at (2.5, -8.85),
                        ' since AuBo is 0.75 for M 5.
                        AWerte(6, 0) = AWerte(0, 0) + Phi
                        AWerte(6, 1) = AWerte(0, 1) - VlDat
                        AWerte(6, 2) = AWerte(0, 2)

                        AWerte(5, 0) = AWerte(4, 0)
                        AWerte(5, 1) = AWerte(6, 1) + AuBo
                        AWerte(5, 2) = AWerte(0, 2)

                        AWerte(9, 0) = AWerte(4, 0) - PI2
                        AWerte(9, 1) = AWerte(4, 1)
                        AWerte(9, 2) = AWerte(4, 2)

                        AWerte(10, 0) = AWerte(9, 0) + Kopf2
                        AWerte(10, 1) = AWerte(3, 1)
                        AWerte(10, 2) = AWerte(0, 2)

                        AWerte(7, 0) = AWerte(0, 0) - Phi
                        AWerte(7, 1) = AWerte(6, 1)
                        AWerte(7, 2) = AWerte(0, 2)

                        AWerte(8, 0) = AWerte(9, 0)
                        AWerte(8, 1) = AWerte(5, 1)
                        AWerte(8, 2) = AWerte(0, 2)

                        ' Points 20 and 21 sit on the top line at ±G3dHalb. Each CAD.Inters call
                        ' below meets the line through two outline points with a line at a right
                        ' angle through point 20 or 21, which gives the ends of the two thread
                        ' lines on the chamfer and tip edges.
                        AWerte(20, 0) = AWerte(0, 0) + G3dHalb
                        AWerte(20, 1) = AWerte(0, 1)
                        AWerte(20, 2) = AWerte(0, 2)

                        AWerte(21, 0) = AWerte(0, 0) - G3dHalb
                        AWerte(21, 1) = AWerte(0, 1)
                        AWerte(21, 2) = AWerte(0, 2)

                        ' Points 22 to 25 take the first three values returned by CAD.Inters. They
                        ' end the two lines drawn when mG is checked.
                        TArr2 = CAD.Inters(AWerte, 4, 3, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(22, 0) = TArr2(0)
                        AWerte(22, 1) = TArr2(1)
                        AWerte(22, 2) = TArr2(2)

                        ' The socket is an open rectangle, points 26 to 29, BS3d wide and AuMu
                        ' deep from the top line, with two inner lines at ±AInB. With Kopf 2.5 and
                        ' AuMu 3.0 it spans x ±1.443 and y 0.4 to -2.6.
                        AWerte(26, 0) = AWerte(0, 0) - BS3dHalb
                        AWerte(26, 1) = AWerte(3, 1)
                        AWerte(26, 2) = AWerte(0, 2)

                        AWerte(27, 0) = AWerte(26, 0)
                        AWerte(27, 1) = AWerte(26, 1) - AuMu
                        AWerte(27, 2) = AWerte(0, 2)

                        AWerte(28, 0) = AWerte(0, 0) + BS3dHalb
                        AWerte(28, 1) = AWerte(27, 1)
                        AWerte(28, 2) = AWerte(0, 2)

                        AWerte(29, 0) = AWerte(28, 0)
                        AWerte(29, 1) = AWerte(26, 1)
                        AWerte(29, 2) = AWerte(0, 2)

                        AWerte(30, 0) = AWerte(0, 0) - AInB
                        AWerte(30, 1) = AWerte(26, 1)
                        AWerte(30, 2) = AWerte(0, 2)

                        AWerte(31, 0) = AWerte(30, 0)
                        AWerte(31, 1) = AWerte(27, 1)
                        AWerte(31, 2) = AWerte(0, 2)

                        AWerte(32, 0) = AWerte(0, 0) + AInB
                        AWerte(32, 1) = AWerte(26, 1)
                        AWerte(32, 2) = AWerte(0, 2)

                        AWerte(33, 0) = AWerte(32, 0)
                        AWerte(33, 1) = AWerte(27, 1)
                        AWerte(33, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 6, 5, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(23, 0) = TArr2(0)
                        AWerte(23, 1) = TArr2(1)
                        AWerte(23, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 9, 10, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(24, 0) = TArr2(0)
                        AWerte(24, 1) = TArr2(1)
                        AWerte(24, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 8, 7, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(25, 0) = TArr2(0)
                        AWerte(25, 1) = TArr2(1)
                        AWerte(25, 2) = TArr2(2)

                        AWerte(34, 0) = AWerte(0, 0)
                        AWerte(34, 1) = AWerte(6, 1) + Kegel
                        AWerte(34, 2) = AWerte(0, 2)


                        ' Pen numbers: with vZ checked, the outline (1) and the thread lines (2)
                        ' both switch to 3. The centre line always uses 5.
                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        ' The closed outline runs through 3, 4 and 5 down the right side, 6 and 7
                        ' across the tip, and 8, 9 and 10 up the left side back to the chamfer.
                        CAD.AddLwPolyline(AWerte, 3, 10, True)

                        ' These two lines cross the body at the top edge and at the start of the
                        ' tip.
                        CAD.AddLine(AWerte, 9, 4, 0, 0)
                        CAD.AddLine(AWerte, 8, 5, 0, 0)

                        If Ansicht = "ISO4029_1" Then
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(AWerte, 6, 34, 0, 0)
                            CAD.AddLine(AWerte, 7, 34, 0, 0)
                        End If

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLwPolyline(AWerte, 26, 29, False)
                            CAD.AddLine(AWerte, 30, 31, 0, 0)
                            CAD.AddLine(AWerte, 32, 33, 0, 0)
                        End If

                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                        End If

                        If mG.Checked = True Then
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLine(AWerte, 22, 23, 0, 0)
                            CAD.AddLine(AWerte, 24, 25, 0, 0)
                        End If

                    Case "ISO4766_1", "ISO7434_1", "ISO7436_1", "ISO2342_1"

                        ' Here the slot is part of the outline. Points 11 to 14 cut a notch Kopf
                        ' wide and AuMu deep into the top, and the closed polyline 3 to 14 follows
                        ' it. With the ISO4766 M 5 row, the notch is 0.8 wide and 2.1 deep.
                        Drehen = 270

                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1) + AInM
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - VlDat - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis
                        AWerte(4, 1) = AWerte(0, 1) - AInM
                        AWerte(4, 2) = AWerte(0, 2)

                        AWerte(3, 0) = AWerte(4, 0) - Kopf2
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        AWerte(6, 0) = AWerte(0, 0) + Phi
                        AWerte(6, 1) = AWerte(0, 1) - VlDat
                        AWerte(6, 2) = AWerte(0, 2)

                        AWerte(5, 0) = AWerte(4, 0)
                        AWerte(5, 1) = AWerte(6, 1) + AuBo
                        AWerte(5, 2) = AWerte(0, 2)

                        AWerte(9, 0) = AWerte(4, 0) - PI2
                        AWerte(9, 1) = AWerte(4, 1)
                        AWerte(9, 2) = AWerte(4, 2)


                        AWerte(10, 0) = AWerte(9, 0) + Kopf2
                        AWerte(10, 1) = AWerte(3, 1)
                        AWerte(10, 2) = AWerte(0, 2)

                        AWerte(7, 0) = AWerte(0, 0) - Phi
                        AWerte(7, 1) = AWerte(6, 1)
                        AWerte(7, 2) = AWerte(0, 2)

                        AWerte(8, 0) = AWerte(9, 0)
                        AWerte(8, 1) = AWerte(5, 1)
                        AWerte(8, 2) = AWerte(0, 2)

                        AWerte(11, 0) = AWerte(0, 0) - Kopf / 2
                        AWerte(11, 1) = AWerte(0, 1)
                        AWerte(11, 2) = AWerte(0, 2)

                        AWerte(12, 0) = AWerte(11, 0)
                        AWerte(12, 1) = AWerte(0, 1) - AuMu
                        AWerte(12, 2) = AWerte(0, 2)

                        AWerte(13, 0) = AWerte(11, 0) + Kopf
                        AWerte(13, 1) = AWerte(12, 1)
                        AWerte(13, 2) = AWerte(0, 2)

                        AWerte(14, 0) = AWerte(13, 0)
                        AWerte(14, 1) = AWerte(11, 1)
                        AWerte(14, 2) = AWerte(0, 2)

                        AWerte(20, 0) = AWerte(0, 0) + G3dHalb
                        AWerte(20, 1) = AWerte(0, 1)
                        AWerte(20, 2) = AWerte(0, 2)

                        AWerte(21, 0) = AWerte(0, 0) - G3dHalb
                        AWerte(21, 1) = AWerte(0, 1)
                        AWerte(21, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 4, 3, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(22, 0) = TArr2(0)
                        AWerte(22, 1) = TArr2(1)
                        AWerte(22, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 6, 5, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(23, 0) = TArr2(0)
                        AWerte(23, 1) = TArr2(1)
                        AWerte(23, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 9, 10, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(24, 0) = TArr2(0)
                        AWerte(24, 1) = TArr2(1)
                        AWerte(24, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 8, 7, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(25, 0) = TArr2(0)
                        AWerte(25, 1) = TArr2(1)
                        AWerte(25, 2) = TArr2(2)

                        AWerte(34, 0) = AWerte(0, 0)
                        AWerte(34, 1) = AWerte(6, 1) + Kegel
                        AWerte(34, 2) = AWerte(0, 2)

                        ' The notch breaks the top line, so that line is drawn in two parts, 9 to
                        ' 26 and 27 to 4, each ending at a slot edge.
                        AWerte(26, 0) = AWerte(11, 0)
                        AWerte(26, 1) = AWerte(9, 1)
                        AWerte(26, 2) = AWerte(0, 2)

                        AWerte(27, 0) = AWerte(14, 0)
                        AWerte(27, 1) = AWerte(4, 1)
                        AWerte(27, 2) = AWerte(0, 2)

                        ' For ISO2342, points 22 and 24 are moved to Nase above the tip,
                        ' overriding the values from CAD.Inters.
                        If Ansicht = "ISO2342_1" Then
                            AWerte(22, 1) = AWerte(6, 1) + Nase
                            AWerte(24, 1) = AWerte(22, 1)

                            ' Points 30 and 31 span the diameter at the Nase height, and 28 and 29
                            ' lie 1.5 pitches higher. The thread lines run from 22 and 24 down to
                            ' the tip edge and up to 28 and 29.
                            AWerte(30, 0) = AWerte(4, 0)
                            AWerte(30, 1) = AWerte(22, 1)
                            AWerte(30, 2) = AWerte(0, 2)

                            AWerte(31, 0) = AWerte(9, 0)
                            AWerte(31, 1) = AWerte(22, 1)
                            AWerte(31, 2) = AWerte(0, 2)

                            AWerte(28, 0) = AWerte(4, 0)
                            AWerte(28, 1) = AWerte(22, 1) + Muff * 1.5
                            AWerte(28, 2) = AWerte(0, 2)

                            AWerte(29, 0) = AWerte(9, 0)
                            AWerte(29, 1) = AWerte(28, 1)
                            AWerte(29, 2) = AWerte(0, 2)

                        End If

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        CAD.AddLwPolyline(AWerte, 3, 14, True)
                        CAD.AddLine(AWerte, 9, 26, 0, 0)
                        CAD.AddLine(AWerte, 27, 4, 0, 0)
                        CAD.AddLine(AWerte, 8, 5, 0, 0)

                        If Ansicht = "ISO2342_1" Then
                            CAD.AddLine(AWerte, 31, 30, 0, 0)

                            If mG.Checked = True Then
                                If vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If
                                CAD.AddLine(AWerte, 22, 23, 0, 0)
                                CAD.AddLine(AWerte, 22, 28, 0, 0)

                                CAD.AddLine(AWerte, 24, 25, 0, 0)
                                CAD.AddLine(AWerte, 24, 29, 0, 0)
                            End If
                        Else
                            If mG.Checked = True Then
                                If vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If
                                CAD.AddLine(AWerte, 22, 23, 0, 0)
                                CAD.AddLine(AWerte, 24, 25, 0, 0)
                            End If
                        End If

                        ' Within this group, only ISO7436 gets the cone lines to point 34, as
                        ' ISO4029 does in the first case.
                        If Ansicht = "ISO7436_1" Then
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(AWerte, 6, 34, 0, 0)
                            CAD.AddLine(AWerte, 7, 34, 0, 0)
                        End If

                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                        End If

                    Case "ISO4028_1"

                        ' Both sides get their own top chamfer (points 3 and 14), and the tip
                        ' corners 8 and 9 are pulled in by Nase, with 7 and 10 lying Nase above
                        ' them. With the ISO4028 M 5 row (Nase 0.3) and VlDat 10, point 8 is at
                        ' (1.45, -9.6) and point 7 at (1.75, -9.3).
                        Drehen = 270

                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1) + AInM
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - VlDat - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis
                        AWerte(4, 1) = AWerte(0, 1) - AInM
                        AWerte(4, 2) = AWerte(0, 2)

                        AWerte(13, 0) = AWerte(0, 0) - Kreis
                        AWerte(13, 1) = AWerte(4, 1)
                        AWerte(13, 2) = AWerte(0, 2)

                        AWerte(3, 0) = AWerte(4, 0) - Kopf2
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        AWerte(14, 0) = AWerte(13, 0) + Kopf2
                        AWerte(14, 1) = AWerte(0, 1)
                        AWerte(14, 2) = AWerte(0, 2)

                        AWerte(8, 0) = AWerte(0, 0) + Phi - Nase
                        AWerte(8, 1) = AWerte(0, 1) - VlDat
                        AWerte(8, 2) = AWerte(0, 2)
                        ' Column 3 of points 8 and 10 is -Nase; both points are inside the
                        ' polyline range 3 to 14.
                        AWerte(8, 3) = -Nase

                        AWerte(9, 0) = AWerte(0, 0) - Phi + Nase
                        AWerte(9, 1) = AWerte(0, 1) - VlDat
                        AWerte(9, 2) = AWerte(0, 2)

                        AWerte(7, 0) = AWerte(0, 0) + Phi
                        AWerte(7, 1) = AWerte(8, 1) + Nase
                        AWerte(7, 2) = AWerte(0, 2)

                        AWerte(10, 0) = AWerte(0, 0) - Phi
                        AWerte(10, 1) = AWerte(7, 1)
                        AWerte(10, 2) = AWerte(0, 2)
                        AWerte(10, 3) = -Nase

                        AWerte(5, 0) = AWerte(4, 0)
                        AWerte(5, 1) = AWerte(8, 1) + AuBo
                        AWerte(5, 2) = AWerte(0, 2)

                        AWerte(12, 0) = AWerte(13, 0)
                        AWerte(12, 1) = AWerte(5, 1)
                        AWerte(12, 2) = AWerte(0, 2)

                        ' These intersections use lines at 210° and 330° (Winkel90 / 90 × angle).
                        TArr2 = CAD.Inters(AWerte, 7, Nothing, Winkel90, 5, Nothing, Winkel90 / 90 * 210, 3)
                        AWerte(6, 0) = TArr2(0)
                        AWerte(6, 1) = TArr2(1)
                        AWerte(6, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 10, Nothing, Winkel90, 12, Nothing, Winkel90 / 90 * 330, 3)
                        AWerte(11, 0) = TArr2(0)
                        AWerte(11, 1) = TArr2(1)
                        AWerte(11, 2) = TArr2(2)

                        ' Points 15 and 16 are 11 and 6 moved inwards by Nase. The line between
                        ' them is drawn with pen 2 when vZ is off.
                        AWerte(15, 0) = AWerte(11, 0) + Nase
                        AWerte(15, 1) = AWerte(11, 1)
                        AWerte(15, 2) = AWerte(11, 2)

                        AWerte(16, 0) = AWerte(6, 0) - Nase
                        AWerte(16, 1) = AWerte(6, 1)
                        AWerte(16, 2) = AWerte(6, 2)


                        AWerte(20, 0) = AWerte(0, 0) + G3dHalb
                        AWerte(20, 1) = AWerte(0, 1)
                        AWerte(20, 2) = AWerte(0, 2)

                        AWerte(21, 0) = AWerte(0, 0) - G3dHalb
                        AWerte(21, 1) = AWerte(0, 1)
                        AWerte(21, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 4, 3, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(22, 0) = TArr2(0)
                        AWerte(22, 1) = TArr2(1)
                        AWerte(22, 2) = TArr2(2)

                        AWerte(26, 0) = AWerte(0, 0) - BS3dHalb
                        AWerte(26, 1) = AWerte(3, 1)
                        AWerte(26, 2) = AWerte(0, 2)

                        AWerte(27, 0) = AWerte(26, 0)
                        AWerte(27, 1) = AWerte(26, 1) - AuMu
                        AWerte(27, 2) = AWerte(0, 2)

                        AWerte(28, 0) = AWerte(0, 0) + BS3dHalb
                        AWerte(28, 1) = AWerte(27, 1)
                        AWerte(28, 2) = AWerte(0, 2)

                        AWerte(29, 0) = AWerte(28, 0)
                        AWerte(29, 1) = AWerte(26, 1)
                        AWerte(29, 2) = AWerte(0, 2)

                        AWerte(30, 0) = AWerte(0, 0) - AInB
                        AWerte(30, 1) = AWerte(26, 1)
                        AWerte(30, 2) = AWerte(0, 2)

                        AWerte(31, 0) = AWerte(30, 0)
                        AWerte(31, 1) = AWerte(27, 1)
                        AWerte(31, 2) = AWerte(0, 2)

                        AWerte(32, 0) = AWerte(0, 0) + AInB
                        AWerte(32, 1) = AWerte(26, 1)
                        AWerte(32, 2) = AWerte(0, 2)

                        AWerte(33, 0) = AWerte(32, 0)
                        AWerte(33, 1) = AWerte(27, 1)
                        AWerte(33, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 6, 5, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(23, 0) = TArr2(0)
                        AWerte(23, 1) = TArr2(1)
                        AWerte(23, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 13, 14, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(24, 0) = TArr2(0)
                        AWerte(24, 1) = TArr2(1)
                        AWerte(24, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 12, 11, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(25, 0) = TArr2(0)
                        AWerte(25, 1) = TArr2(1)
                        AWerte(25, 2) = TArr2(2)

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If

                        ' The closed outline runs through 3 to 7 down the right side, 8 and 9
                        ' across the cut-back tip, and 10 to 14 up the left side.
                        CAD.AddLwPolyline(AWerte, 3, 14, True)
                        CAD.AddLine(AWerte, 13, 4, 0, 0)
                        CAD.AddLine(AWerte, 12, 5, 0, 0)

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLwPolyline(AWerte, 26, 29, False)
                            CAD.AddLine(AWerte, 30, 31, 0, 0)
                            CAD.AddLine(AWerte, 32, 33, 0, 0)
                            NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            CAD.AddLine(AWerte, 15, 16, 0, 0)
                        End If


                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                        End If
                        If mG.Checked = True Then
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLine(AWerte, 22, 23, 0, 0)
                            CAD.AddLine(AWerte, 24, 25, 0, 0)
                        End If

                    Case "ISO7435_1"

                        ' This case combines the ISO4028 tip with a slot. Points 15 to 18 form a
                        ' notch Kopf wide and AuMu deep that closes the outline after point 14,
                        ' and the top line is split into 13 to 36 and 37 to 4 around it.
                        Drehen = 270

                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1) + AInM
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - VlDat - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis
                        AWerte(4, 1) = AWerte(0, 1) - AInM
                        AWerte(4, 2) = AWerte(0, 2)

                        AWerte(13, 0) = AWerte(0, 0) - Kreis
                        AWerte(13, 1) = AWerte(4, 1)
                        AWerte(13, 2) = AWerte(0, 2)

                        AWerte(3, 0) = AWerte(4, 0) - Kopf2
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        AWerte(14, 0) = AWerte(13, 0) + Kopf2
                        AWerte(14, 1) = AWerte(0, 1)
                        AWerte(14, 2) = AWerte(0, 2)

                        AWerte(8, 0) = AWerte(0, 0) + Phi - Nase
                        AWerte(8, 1) = AWerte(0, 1) - VlDat
                        AWerte(8, 2) = AWerte(0, 2)
                        AWerte(8, 3) = -Nase

                        AWerte(9, 0) = AWerte(0, 0) - Phi + Nase
                        AWerte(9, 1) = AWerte(0, 1) - VlDat
                        AWerte(9, 2) = AWerte(0, 2)

                        AWerte(7, 0) = AWerte(0, 0) + Phi
                        AWerte(7, 1) = AWerte(8, 1) + Nase
                        AWerte(7, 2) = AWerte(0, 2)

                        AWerte(10, 0) = AWerte(0, 0) - Phi
                        AWerte(10, 1) = AWerte(7, 1)
                        AWerte(10, 2) = AWerte(0, 2)
                        AWerte(10, 3) = -Nase

                        AWerte(5, 0) = AWerte(4, 0)
                        AWerte(5, 1) = AWerte(8, 1) + AuBo
                        AWerte(5, 2) = AWerte(0, 2)

                        AWerte(12, 0) = AWerte(13, 0)
                        AWerte(12, 1) = AWerte(5, 1)
                        AWerte(12, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 7, Nothing, Winkel90, 5, Nothing, Winkel90 / 90 * 210, 3)
                        AWerte(6, 0) = TArr2(0)
                        AWerte(6, 1) = TArr2(1)
                        AWerte(6, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 10, Nothing, Winkel90, 12, Nothing, Winkel90 / 90 * 330, 3)
                        AWerte(11, 0) = TArr2(0)
                        AWerte(11, 1) = TArr2(1)
                        AWerte(11, 2) = TArr2(2)

                        AWerte(15, 0) = AWerte(0, 0) - Kopf / 2
                        AWerte(15, 1) = AWerte(0, 1)
                        AWerte(15, 2) = AWerte(0, 2)

                        AWerte(16, 0) = AWerte(15, 0)
                        AWerte(16, 1) = AWerte(0, 1) - AuMu
                        AWerte(16, 2) = AWerte(0, 2)

                        AWerte(17, 0) = AWerte(15, 0) + Kopf
                        AWerte(17, 1) = AWerte(16, 1)
                        AWerte(17, 2) = AWerte(0, 2)

                        AWerte(18, 0) = AWerte(17, 0)
                        AWerte(18, 1) = AWerte(15, 1)
                        AWerte(18, 2) = AWerte(0, 2)

                        AWerte(20, 0) = AWerte(0, 0) + G3dHalb
                        AWerte(20, 1) = AWerte(0, 1)
                        AWerte(20, 2) = AWerte(0, 2)

                        AWerte(21, 0) = AWerte(0, 0) - G3dHalb
                        AWerte(21, 1) = AWerte(0, 1)
                        AWerte(21, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 4, 3, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(22, 0) = TArr2(0)
                        AWerte(22, 1) = TArr2(1)
                        AWerte(22, 2) = TArr2(2)

                        AWerte(26, 0) = AWerte(0, 0) - BS3dHalb
                        AWerte(26, 1) = AWerte(3, 1)
                        AWerte(26, 2) = AWerte(0, 2)

                        AWerte(27, 0) = AWerte(26, 0)
                        AWerte(27, 1) = AWerte(26, 1) - AuMu
                        AWerte(27, 2) = AWerte(0, 2)

                        AWerte(28, 0) = AWerte(0, 0) + BS3dHalb
                        AWerte(28, 1) = AWerte(27, 1)
                        AWerte(28, 2) = AWerte(0, 2)

                        AWerte(29, 0) = AWerte(28, 0)
                        AWerte(29, 1) = AWerte(26, 1)
                        AWerte(29, 2) = AWerte(0, 2)

                        AWerte(30, 0) = AWerte(0, 0) - AInB
                        AWerte(30, 1) = AWerte(26, 1)
                        AWerte(30, 2) = AWerte(0, 2)

                        AWerte(31, 0) = AWerte(30, 0)
                        AWerte(31, 1) = AWerte(27, 1)
                        AWerte(31, 2) = AWerte(0, 2)

                        AWerte(32, 0) = AWerte(0, 0) + AInB
                        AWerte(32, 1) = AWerte(26, 1)
                        AWerte(32, 2) = AWerte(0, 2)

                        AWerte(33, 0) = AWerte(32, 0)
                        AWerte(33, 1) = AWerte(27, 1)
                        AWerte(33, 2) = AWerte(0, 2)


                        ' Points 34 and 35 are 11 and 6 moved inwards by Nase, as 15 and 16 are in
                        ' the ISO4028 case.
                        AWerte(34, 0) = AWerte(11, 0) + Nase
                        AWerte(34, 1) = AWerte(11, 1)
                        AWerte(34, 2) = AWerte(11, 2)

                        AWerte(35, 0) = AWerte(6, 0) - Nase
                        AWerte(35, 1) = AWerte(6, 1)
                        AWerte(35, 2) = AWerte(6, 2)


                        AWerte(36, 0) = TArr1(0) - Kopf / 2
                        AWerte(36, 1) = AWerte(13, 1)
                        AWerte(36, 2) = AWerte(0, 2)

                        AWerte(37, 0) = TArr1(0) + Kopf / 2
                        AWerte(37, 1) = AWerte(4, 1)
                        AWerte(37, 2) = AWerte(0, 2)

                        TArr2 = CAD.Inters(AWerte, 6, 5, Nothing, 20, Nothing, Winkel90, 3)
                        AWerte(23, 0) = TArr2(0)
                        AWerte(23, 1) = TArr2(1)
                        AWerte(23, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 13, 14, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(24, 0) = TArr2(0)
                        AWerte(24, 1) = TArr2(1)
                        AWerte(24, 2) = TArr2(2)

                        TArr2 = CAD.Inters(AWerte, 12, 11, Nothing, 21, Nothing, Winkel90, 3)
                        AWerte(25, 0) = TArr2(0)
                        AWerte(25, 1) = TArr2(1)
                        AWerte(25, 2) = TArr2(2)


                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If

                        CAD.AddLwPolyline(AWerte, 3, 18, True)

                        CAD.AddLine(AWerte, 13, 36, 0, 0)
                        CAD.AddLine(AWerte, 37, 4, 0, 0)
                        CAD.AddLine(AWerte, 12, 5, 0, 0)

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            CAD.AddLine(AWerte, 34, 35, 0, 0)
                        End If

                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                        End If

                        If mG.Checked = True Then
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            CAD.AddLine(AWerte, 22, 23, 0, 0)
                            CAD.AddLine(AWerte, 24, 25, 0, 0)
                        End If

                    Case "ISO4026_2", "ISO4027_2", "ISO4028_2", "ISO4029_2"

                        ' Views 2 and 3 are drawn centred on the origin. Points 1 to 4 are the
                        ' ends of the centre cross, reaching Pt beyond the circle: with Kreis 2.5
                        ' and Pt 2 they lie at ±4.5.
                        Drehen = 0

                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1)
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Kreis + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - Kreis - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(3, 0) = AWerte(0, 0) - Kreis - Pt
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis + Pt
                        AWerte(4, 1) = AWerte(0, 1)
                        AWerte(4, 2) = AWerte(0, 2)

                        AWerte(5, 0) = TArr1(0)
                        AWerte(5, 1) = TArr1(1)
                        AWerte(5, 2) = TArr1(2)
                        ' Column 3 of point 5 is the circle radius for AddCircle. For point 6 it
                        ' is the size Kopf handed to AddPolygon6.
                        AWerte(5, 3) = Kreis

                        AWerte(6, 0) = TArr1(0)
                        AWerte(6, 1) = TArr1(1)
                        AWerte(6, 2) = TArr1(2)
                        AWerte(6, 3) = Kopf

                        ' Points 7 and 8 lie on the circle of radius G3dPasol / 2 at two fixed
                        ' angles. The arc between them is drawn only when mG is checked.
                        Arr = CAD.Polar(AWerte, 0, 4.494222823885399, G3dPasol / 2)
                        AWerte(7, 0) = Arr(0)
                        AWerte(7, 1) = Arr(1)
                        AWerte(7, 2) = 0

                        Arr = CAD.Polar(AWerte, 0, 3.3597588100890845, G3dPasol / 2)
                        AWerte(8, 0) = Arr(0)
                        AWerte(8, 1) = Arr(1)
                        AWerte(8, 2) = 0
                        AWerte(8, 3) = 3.43084

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If

                        CAD.AddCircle(AWerte, 5)
                        CAD.AddPolygon6(AWerte, 6, "P")

                        If mG.Checked = True Then
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            Arr = CAD.AddArc(AWerte, 7, 8)
                        End If

                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                            CAD.AddLine(AWerte, 3, 4, 0, 0)
                        End If

                    Case "ISO4766_2", "ISO7434_2", "ISO7435_2", "ISO7436_2", "ISO2342_2"


                        Drehen = 0
                        ' Lu is half the chord where the slot edges at ±Kopf / 2 cross the circle
                        ' of radius PI2 / 2. Example: PI2 5 and Kopf 0.8 give √(6.25 - 0.16) =
                        ' 2.4678.
                        Dim Lu As Double = Math.Sqrt((PI2 / 2) ^ 2 - (Kopf / 2) ^ 2)

                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1)
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Kreis + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - Kreis - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(3, 0) = AWerte(0, 0) - Kreis - Pt
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis + Pt
                        AWerte(4, 1) = AWerte(0, 1)
                        AWerte(4, 2) = AWerte(0, 2)

                        AWerte(5, 0) = TArr1(0)
                        AWerte(5, 1) = TArr1(1)
                        AWerte(5, 2) = TArr1(2)
                        AWerte(5, 3) = Kreis

                        Arr = CAD.Polar(AWerte, 0, 4.494222823885399, G3dPasol / 2)
                        AWerte(6, 0) = Arr(0)
                        AWerte(6, 1) = Arr(1)
                        AWerte(6, 2) = 0

                        Arr = CAD.Polar(AWerte, 0, 3.3597588100890845, G3dPasol / 2)
                        AWerte(7, 0) = Arr(0)
                        AWerte(7, 1) = Arr(1)
                        AWerte(7, 2) = 0
                        AWerte(7, 3) = 3.43084

                        ' Points 8 to 11 are the slot edges at y ±Kopf / 2, each ending on the
                        ' circle at x ±Lu. With Lu 2.4678 and Kopf 0.8, they run from x -2.4678 to
                        ' 2.4678 at y 0.4 and y -0.4.
                        AWerte(8, 0) = AWerte(0, 0) - Lu
                        AWerte(8, 1) = AWerte(0, 1) + Kopf / 2
                        AWerte(8, 2) = TArr1(2)

                        AWerte(9, 0) = AWerte(0, 0) + Lu
                        AWerte(9, 1) = AWerte(8, 1)
                        AWerte(9, 2) = TArr1(2)

                        AWerte(10, 0) = AWerte(8, 0)
                        AWerte(10, 1) = AWerte(8, 1) - Kopf
                        AWerte(10, 2) = TArr1(2)

                        AWerte(11, 0) = AWerte(9, 0)
                        AWerte(11, 1) = AWerte(10, 1)
                        AWerte(11, 2) = TArr1(2)

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If
                        CAD.AddCircle(AWerte, 5)

                        CAD.AddLine(AWerte, 8, 9, 0, 0)
                        CAD.AddLine(AWerte, 10, 11, 0, 0)


                        If mG.Checked = True Then
                            ' For ISO2342, point 5's radius is overwritten with G3dHalb after the
                            ' outer circle has been drawn, and a full second circle is added.
                            If "ISO2342_2" = Ansicht Then
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                AWerte(5, 3) = G3dHalb
                                CAD.AddCircle(AWerte, 5)
                            Else
                                If vZ.Checked = False Then
                                    NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                                Else
                                    NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                End If
                                Arr = CAD.AddArc(AWerte, 6, 7)
                            End If
                        End If

                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                            CAD.AddLine(AWerte, 3, 4, 0, 0)
                        End If

                    Case "ISO4026_3", "ISO4027_3", "ISO4028_3", "ISO4029_3", "ISO4766_3", "ISO7434_3", "ISO7435_3", "ISO7436_3", "ISO2342_3"
                        ' This view shows two full circles: the outer one of radius Kreis and an
                        ' inner one of radius Phi, half of BSol. With BSol 3.5, the inner radius
                        ' is 1.75.
                        Drehen = 0

                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1)
                        AWerte(0, 2) = TArr1(2)

                        AWerte(1, 0) = AWerte(0, 0)
                        AWerte(1, 1) = AWerte(0, 1) + Kreis + Pt
                        AWerte(1, 2) = AWerte(0, 2)

                        AWerte(2, 0) = AWerte(0, 0)
                        AWerte(2, 1) = AWerte(0, 1) - Kreis - Pt
                        AWerte(2, 2) = AWerte(0, 2)

                        AWerte(3, 0) = AWerte(0, 0) - Kreis - Pt
                        AWerte(3, 1) = AWerte(0, 1)
                        AWerte(3, 2) = AWerte(0, 2)

                        AWerte(4, 0) = AWerte(0, 0) + Kreis + Pt
                        AWerte(4, 1) = AWerte(0, 1)
                        AWerte(4, 2) = AWerte(0, 2)

                        AWerte(5, 0) = TArr1(0)
                        AWerte(5, 1) = TArr1(1)
                        AWerte(5, 2) = TArr1(2)
                        AWerte(5, 3) = Kreis

                        AWerte(6, 0) = TArr1(0)
                        AWerte(6, 1) = TArr1(1)
                        AWerte(6, 2) = TArr1(2)
                        AWerte(6, 3) = Phi

                        Arr = CAD.Polar(AWerte, 0, 4.494222823885399, G3dPasol / 2)
                        AWerte(7, 0) = Arr(0)
                        AWerte(7, 1) = Arr(1)
                        AWerte(7, 2) = 0

                        Arr = CAD.Polar(AWerte, 0, 3.3597588100890845, G3dPasol / 2)
                        AWerte(8, 0) = Arr(0)
                        AWerte(8, 1) = Arr(1)
                        AWerte(8, 2) = 0
                        AWerte(8, 3) = 3.43084

                        If vZ.Checked = False Then
                            NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                        Else
                            NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                        End If

                        CAD.AddCircle(AWerte, 5)
                        CAD.AddCircle(AWerte, 6)

                        If mG.Checked = True Then
                            If vZ.Checked = False Then
                                NummerSeiteErstellenSetzen(2, "ME", True, True, True)
                            Else
                                NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            End If
                            Arr = CAD.AddArc(AWerte, 7, 8)
                        End If

                        If mM.Checked = True Then
                            NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                            CAD.AddLine(AWerte, 1, 2, 0, 0)
                            CAD.AddLine(AWerte, 3, 4, 0, 0)
                        End If

                    Case "ISO4026_4", "ISO4027_4", "ISO4029_4", "ISO4766_4", "ISO7434_4", "ISO7436_4", "ISO2342_4", "ISO4028_4", "ISO7435_4"
                        Drehen = 0

                        ' In paper space no solid is built. The parameters, the coordinate system,
                        ' the status text, the undo group and the window are restored here, because
                        ' Exit Sub skips the restore at the end of the method.
                        If CAD.ImPapierbereich Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.StatusAnzeige("", False, True)
                            CAD.ZurückEnde()
                            Fenster.EinAus(Me, True, True)
                            Exit Sub
                        End If

                        ' All solids of this view are made with pen 1, whatever vZ says.
                        NummerSeiteErstellenSetzen(1, "ME", True, True, True)

                        If mG.Checked = True Then

                            ' The thread is built one pitch at a time. DW is half the flank angle
                            ' in radians, GL the radial thread depth, and Breite the axial run of
                            ' one flank across that depth. Example: Flankenwinkel 60, PI2 5 and
                            ' G3dPasol 4.134 give DW 0.5236, GL 0.433 and Breite 0.25.
                            Dim DW As Double = GradInBogenmass(AkWahl.Flankenwinkel / 2)
                            Dim GL As Double = (PI2 - G3dPasol) / 2
                            Dim Breite As Double = Math.Tan(DW) * GL
                            ' ZwMu is the flat between the two flanks. Two flanks and two flats
                            ' add up to exactly one pitch: with Muff 0.8, ZwMu is (0.8 - 0.25 -
                            ' 0.25) / 2 = 0.15, and 0.25 + 0.15 + 0.25 + 0.15 = 0.8. ZwMu goes
                            ' negative as soon as 2 × Breite exceeds Muff, so the table values
                            ' must keep both flanks inside one pitch.
                            Dim ZwMu As Double = (Muff - Breite - Breite) / 2
                            ' VOAn is the length counted in pitches and need not be whole, for
                            ' example 10 / 0.8 = 12.5.
                            Dim VOAn As Double = VlDat / Muff

                            AWerte(0, 0) = TArr1(0)
                            AWerte(0, 1) = TArr1(1)
                            ' The profile of one pitch starts Breite above the tip end (z = -VlDat
                            ' + AInM + Breite). Points 1 to 3 stack upwards from there: point 2 is
                            ' ZwMu higher, point 3 another Breite higher. Point 3 uses the smaller
                            ' radius G3dPasol / 2.
                            AWerte(0, 2) = TArr1(2) - VlDat + AInM + Breite
                            ' A region made from a single point uses column 3 as its radius.
                            ' Points 0 to 2 use the outer radius Kreis.
                            AWerte(0, 3) = Kreis
                            AWerte(1, 0) = TArr1(0)
                            AWerte(1, 1) = TArr1(1)
                            AWerte(1, 2) = AWerte(0, 2)
                            AWerte(1, 3) = Kreis
                            AWerte(2, 0) = TArr1(0)
                            AWerte(2, 1) = TArr1(1)
                            AWerte(2, 2) = AWerte(1, 2) + ZwMu
                            AWerte(2, 3) = Kreis

                            AWerte(3, 0) = TArr1(0)
                            AWerte(3, 1) = TArr1(1)
                            AWerte(3, 2) = AWerte(2, 2) + Breite
                            AWerte(3, 3) = G3dPasol / 2
                            AWerte(4, 0) = TArr1(0)
                            AWerte(4, 1) = TArr1(1)
                            ' Points 4 and 5 start at the origin and serve as the from and to
                            ' points of each move. Only point 5's z changes in the loop.
                            AWerte(4, 2) = TArr1(2)
                            AWerte(5, 0) = TArr1(0)
                            AWerte(5, 1) = TArr1(1)
                            AWerte(5, 2) = TArr1(2)

                            ' Segments 0 and 2 are extruded with a taper of 90° minus DW and so
                            ' form the flanks. Segments 1 and 3 are straight. Their union in Mu is
                            ' one full pitch.
                            Mu = CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 0), -Breite, 1.5707963267948966 - DW)
                            Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 1, 1), ZwMu, 0)
                            Mu = CAD.Union3D(Mu, Me1)
                            Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 2, 2), Breite, 1.5707963267948966 - DW)
                            Mu = CAD.Union3D(Mu, Me1)
                            Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 3, 3), ZwMu, 0)
                            Mu = CAD.Union3D(Mu, Me1)

                            ' Every copy is taken from the untouched template Me1. Point 5 climbs
                            ' one Muff per pass, so pass n moves its copy n + 1 pitches away from
                            ' point 4 at the origin. Copying Mu instead would also copy every
                            ' pitch already stacked.
                            Me1 = Mu.Copy
                            ' The bound VOAn - 1 is converted to Short with rounding to even, so
                            ' 12.5 - 1 = 11.5 becomes 12 and 13 copies are added. With VlDat 10,
                            ' Muff 0.8 and AInM 0.4, the first pitch spans z -9.6 to -8.8 and the
                            ' 14 stacked pitches end at 1.6, above the top end at 0.4. The cutter
                            ' built next spans z 0 to 2.4.
                            For i As Short = 0 To VOAn - 1
                                AWerte(5, 2) = AWerte(5, 2) + Muff
                                Dim MuK As Object = Me1.Copy
                                CAD.MoveObjekt(MuK, AWerte, 4, 5)
                                Mu = CAD.Union3D(Mu, MuK)
                            Next i
                            ' The template is not part of the result and is removed once all
                            ' copies are united.
                            Me1.delete

                        Else
                            ' Without the thread option the body is a plain cylinder of radius
                            ' Kreis, running from AInM down by VlDat.
                            AWerte(0, 0) = TArr1(0)
                            AWerte(0, 1) = TArr1(1)
                            AWerte(0, 2) = TArr1(2) + AInM
                            AWerte(0, 3) = Kreis
                            Mu = CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 0), -VlDat, 0)
                        End If

                        ' This builds the cutter for the driving end. A cylinder of radius Kreis +
                        ' 0.1 (just past the outer radius, so no sliver of the thread is left)
                        ' spans from 3 × Muff down to 0. The tapered region of radius Kreis -
                        ' Kopf2 is taken out of it, and the rest is subtracted from the body.
                        AWerte(0, 0) = TArr1(0)
                        AWerte(0, 1) = TArr1(1)
                        AWerte(0, 2) = TArr1(2) + Muff * 3
                        AWerte(0, 3) = Kreis + 0.1
                        AWerte(1, 0) = TArr1(0)
                        AWerte(1, 1) = TArr1(1)
                        AWerte(1, 2) = TArr1(2) + AInM
                        AWerte(1, 3) = Kreis - Kopf2
                        ' With Muff 0.8 the outer cylinder spans z 0 to 2.4, while the tapered
                        ' piece starts at AInM and runs one pitch down.
                        Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 0), -(Muff * 3), 0)
                        ME2 = CAD.AddExtruded(CAD.AddRegion(AWerte, 1, 1), -Muff, -GradInBogenmass(60))
                        Me1 = CAD.Subtraction3D(Me1, ME2)
                        Mu = CAD.Subtraction3D(Mu, Me1)

                        ' For ISO2342 further solids are united onto the body. Their heights use
                        ' Nase, which is read from column 11 only for ISO4028, ISO7435 and
                        ' ISO2342. For every other norm it stays 0.
                        If "ISO2342_4" = Ansicht Then
                            AWerte(0, 0) = TArr1(0)
                            AWerte(0, 1) = TArr1(1)
                            AWerte(0, 2) = TArr1(2)
                            AWerte(0, 3) = Kreis
                            AWerte(1, 0) = TArr1(0)
                            AWerte(1, 1) = TArr1(1)
                            AWerte(1, 2) = TArr1(2) - VlDat - AInM + Nase + 2.5 * Muff
                            AWerte(1, 3) = Kreis
                            Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 0), AInM, GradInBogenmass(60))
                            Mu = CAD.Union3D(Mu, Me1)
                            Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 0), -VlDat - AInM + Nase + 2.5 * Muff, 0)
                            Mu = CAD.Union3D(Mu, Me1)
                            Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 1, 1), -(2.5 * Muff), 0.38795524)
                            Mu = CAD.Union3D(Mu, Me1)
                        End If

                        ' The four ISO402x norms get a hexagon socket (AddPolygon6 with size Kopf,
                        ' AuMu deep). All other norms get a slot.
                        If "ISO4026_4" = Ansicht Or "ISO4027_4" = Ansicht Or "ISO4028_4" = Ansicht Or "ISO4029_4" = Ansicht Then
                            AWerte(0, 0) = TArr1(0)
                            AWerte(0, 1) = TArr1(1)
                            AWerte(0, 2) = TArr1(2) + AInM
                            AWerte(0, 3) = Kopf
                            ' The socket region sits on the top face at z AInM and is cut AuMu
                            ' deep into the body.
                            Mu = CAD.Subtraction3D(Mu, CAD.AddExtruded(CAD.AddPolygon6(AWerte, 0, "R"), -AuMu, 0))
                        Else
                            ' The slot is a closed rectangle of five points, the last one
                            ' repeating the first. It is PI2 long across the full diameter, Kopf
                            ' wide, and cut AuMu deep.
                            AWerte(0, 0) = TArr1(0) - Kreis
                            AWerte(0, 1) = TArr1(1) + Kopf / 2
                            AWerte(0, 2) = TArr1(2) + AInM
                            AWerte(0, 3) = 0
                            AWerte(1, 0) = AWerte(0, 0) + PI2
                            AWerte(1, 1) = AWerte(0, 1)
                            AWerte(1, 2) = AWerte(0, 2)
                            AWerte(1, 3) = 0
                            AWerte(2, 0) = AWerte(1, 0)
                            AWerte(2, 1) = AWerte(0, 1) - Kopf
                            AWerte(2, 2) = AWerte(0, 2)
                            AWerte(2, 3) = 0
                            AWerte(3, 0) = AWerte(0, 0)
                            AWerte(3, 1) = AWerte(2, 1)
                            AWerte(3, 2) = AWerte(0, 2)
                            AWerte(3, 3) = 0
                            AWerte(4, 0) = AWerte(0, 0)
                            AWerte(4, 1) = AWerte(0, 1)
                            AWerte(4, 2) = AWerte(0, 2)
                            AWerte(4, 3) = 0
                            Mu = CAD.Subtraction3D(Mu, CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 4), -AuMu, 0))
                        End If

                        If Ansicht <> "ISO2342_4" Then
                            ' For ISO4028 and ISO7435, profile points 0 to 6 are revolved about an
                            ' axis. The axis starts at point 7 (the origin) and points along point
                            ' 8. Point 8 holds the direction (0, 1, 0), not a position.
                            If Ansicht = "ISO4028_4" OrElse Ansicht = "ISO7435_4" Then
                                AWerte(0, 0) = TArr1(0) + Phi - Nase
                                ' This profile is drawn in the XY plane with y along the axis.
                                ' Point 0 is the cut-back tip corner, at x Phi - Nase and y AInM -
                                ' VlDat.
                                AWerte(0, 1) = TArr1(1) - VlDat + AInM
                                AWerte(0, 2) = TArr1(2)
                                AWerte(0, 3) = 0
                                ' The extra 0.1 again makes the profile reach beyond the outer
                                ' radius.
                                AWerte(1, 0) = TArr1(0) + Kreis + 0.1
                                AWerte(1, 1) = AWerte(0, 1)
                                AWerte(1, 2) = AWerte(0, 2)
                                AWerte(1, 3) = 0
                                AWerte(2, 0) = AWerte(1, 0)
                                ' Point 2 lies AuBo above the tip end, and point 3 steps back the
                                ' extra 0.1 to the outer radius. Point 5 lands at x Phi, Nase
                                ' above the tip, the same place as point 7 in view 1.
                                AWerte(2, 1) = AWerte(1, 1) + AuBo
                                AWerte(2, 2) = AWerte(0, 2)
                                AWerte(2, 3) = 0
                                AWerte(3, 0) = AWerte(2, 0) - 0.1
                                AWerte(3, 1) = AWerte(2, 1)
                                AWerte(3, 2) = AWerte(0, 2)
                                AWerte(3, 3) = 0


                                AWerte(5, 0) = AWerte(0, 0) + Nase
                                AWerte(5, 1) = AWerte(0, 1) + Nase
                                AWerte(5, 2) = AWerte(0, 2)
                                AWerte(5, 3) = 0
                                ' The intersection runs along a line at 210° through point 3 and a
                                ' right angle through point 5.
                                TArr2 = CAD.Inters(AWerte, 3, Nothing, GradInBogenmass(210), 5, Nothing, Winkel90, 3)
                                AWerte(4, 0) = TArr2(0)
                                AWerte(4, 1) = TArr2(1)
                                AWerte(4, 2) = TArr2(2)
                                AWerte(4, 3) = 0
                                AWerte(6, 0) = AWerte(0, 0)
                                AWerte(6, 1) = AWerte(0, 1)
                                AWerte(6, 2) = AWerte(0, 2)
                                ' Column 3 of point 6 gets a negated value from
                                ' CAD.RadiusInAusbuchtung. Every other profile point carries 0 in
                                ' column 3.
                                AWerte(6, 3) = -CAD.RadiusInAusbuchtung(AWerte, 0, 5, Nase)
                                AWerte(7, 0) = TArr1(0)
                                AWerte(7, 1) = TArr1(1)
                                AWerte(7, 2) = TArr1(2)
                                AWerte(8, 0) = 0
                                AWerte(8, 1) = 1
                                AWerte(8, 2) = 0

                                Me1 = CAD.AddRevolvedSolid(CAD.AddRegion(AWerte, 0, 6), AWerte, 7, 8)
                                ' This index only addresses the newest entities for the quarter
                                ' turn about X that follows. The turn maps the profile's y onto z,
                                ' so its tip end meets the body at z AInM - VlDat. p6Nr is taken
                                ' again after the Select, so the range handed to Block still ends
                                ' at the last entity.
                                p6Nr = CAD.LetztesElementIndex
                                ' The entities at the last two indices are turned by pi/2 about X
                                ' around the origin.
                                CAD.Rotate(p6Nr - 1, p6Nr, TArr1, "X"c, 1.5707963267948966)

                                CAD.Subtraction3D(Mu, Me1)
                            Else
                                ' For the other tips, a cylinder of radius Kreis + 0.1 reaching
                                ' 1.5 × AuBo up from the tip end loses an inner region of radius
                                ' Phi. The tapered remainder is then subtracted from the body.
                                AWerte(0, 0) = TArr1(0)
                                AWerte(0, 1) = TArr1(1)
                                AWerte(0, 2) = TArr1(2) - VlDat + AInM
                                AWerte(0, 3) = Kreis + 0.1
                                AWerte(1, 0) = AWerte(0, 0)
                                AWerte(1, 1) = AWerte(0, 1)
                                AWerte(1, 2) = AWerte(0, 2)
                                AWerte(1, 3) = Phi
                                Me1 = CAD.AddExtruded(CAD.AddRegion(AWerte, 0, 0), AuBo * 1.5, 0)

                                If Ansicht = "ISO4766_4" Then
                                    ' The taper follows the slope from the outer radius down to
                                    ' Phi over the height AuBo. With the ISO4766 M 5 row and PI2
                                    ' 5, (5 - 3.5) / 2 is 0.75 and Atan(0.4 / 0.75) is 0.49, so
                                    ' the taper is -(1.5708 - 0.49) = -1.0808.
                                    ME2 = CAD.AddExtruded(CAD.AddRegion(AWerte, 1, 1), AuBo * 1.5, -(Winkel90 - Math.Atan(AuBo / ((PI2 - BSol) / 2))))
                                Else
                                    ' The other norms in this branch use a fixed 45° taper.
                                    ME2 = CAD.AddExtruded(CAD.AddRegion(AWerte, 1, 1), AuBo * 1.5, -GradInBogenmass(45))
                                End If

                                Me1 = CAD.Subtraction3D(Me1, ME2)


                                ' ISO4029 and ISO7436 unite a 60° region back onto the cutter
                                ' before it is subtracted.
                                If Ansicht = "ISO4029_4" OrElse Ansicht = "ISO7436_4" Then
                                    ME2 = CAD.AddExtruded(CAD.AddRegion(AWerte, 1, 1), AuBo, GradInBogenmass(60))
                                    Me1 = CAD.Union3D(Me1, ME2)
                                End If
                                CAD.Subtraction3D(Mu, Me1)

                            End If


                        End If

                        ' mH only has an effect on ISO2342_4. It draws a circle Nase above the tip
                        ' with pen 7, its radius just over Kreis.
                        If mH.Checked = True And "ISO2342_4" = Ansicht Then
                            AWerte(0, 0) = TArr1(0)
                            AWerte(0, 1) = TArr1(1)
                            AWerte(0, 2) = TArr1(2) - VlDat + AInM + Nase
                            AWerte(0, 3) = Kreis + 0.0001
                            NummerSeiteErstellenSetzen(7, "ME", True, True, True)
                            CAD.AddCircle(AWerte, 0)
                        End If

                End Select
                ' The status line returns to the title text before the block call.
                CAD.StatusAnzeige(Sp.GS(0), False, True)
                p6Nr = CAD.LetztesElementIndex

                ' View "4" goes through the 3D calls and every other view through the 2D calls.
                ' WieErstellen 0 inserts once, 1 passes True for repeated insertion, and 2
                ' replaces.
                If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = "4" Then
                    Select Case WieErstellen
                        Case 0
                            Block.Einfügen("", Nothing, p5Nr, p6Nr, Eröffnungsart, LS2, CShort(Drehen), 1, False, "", Nothing, Nothing, True)
                        Case 1
                            Block.Einfügen("", Nothing, p5Nr, p6Nr, Eröffnungsart, LS2, CShort(Drehen), 1, True, "", Nothing, Nothing, True)
                        Case 2
                            ' The 3D replace passes -1 where the insert calls pass Drehen, and the
                            ' 2D replace takes no rotation argument at all.
                            Block.Tauschen(Nothing, p5Nr, p6Nr, Eröffnungsart, LS2, -1, 1, False, "", Nothing)
                    End Select
                Else
                    Select Case WieErstellen
                        Case 0
                            Block.Einfügen2d("", Nothing, p5Nr, p6Nr, Eröffnungsart, LS2, CShort(Drehen), 1, False, "", Nothing, Nothing)
                        Case 1
                            Block.Einfügen2d("", Nothing, p5Nr, p6Nr, Eröffnungsart, LS2, CShort(Drehen), 1, True, "", Nothing, Nothing)
                        Case 2
                            Block.Tauschen2d(Nothing, p5Nr, p6Nr, Eröffnungsart, LS2, "", Nothing, Nothing)
                    End Select
                End If

                ' Restores what was saved at the start: parameters, coordinate system, status
                ' text, then the window.
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                CAD.StatusAnzeige("", False, True)
                CAD.ZurückEnde()
                Fenster.EinAus(Me, True, True)
            End If
        End With
    End Sub
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove, L.MouseMove, mnuTsAus.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove,
        mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

#End Region

End Class
End Namespace
