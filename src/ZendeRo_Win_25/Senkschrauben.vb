' A Windows Forms dialog for choosing a screw by norm, thread type, size and length, which then
' draws the chosen view in the CAD drawing and hands it to Block as a block. The tree L has one
' head node per norm with three view children. L1 and the grid L2 hold the size table built by
' ListeEinlesen, and L3 holds the lengths. AkWahl keeps one record per norm and thread type, each
' with its own view, size row and length index; these are read from settings at load and written
' back on closing. The flag aktuall stops the change handlers while code fills or reselects
' controls, so the order WahlvonRegLes, ListeEinlesen, then BrowserAnzeige in Form_Shown must be
' kept. Erstellen reads the selected row, computes point arrays, draws lines, polylines or solids,
' and inserts or replaces the block.
Namespace ZendeRo_Win_25
Public Class Senkschrauben

#Region "Dekralationsbereich"
    ''' <summary>
    ''' Section name for every setting this form reads and writes, and the key Fenster uses for
    ''' position and size; a different value makes the form read under a different section, so
    ''' earlier saved values are no longer found.
    ''' </summary>
    Public Const Key As String = "M_SS"
    ''' <summary>
    ''' While False, the CheckedChanged, SelectionChanged, Move, Resize, toolbar and tree handlers
    ''' skip their storing work, so code can set controls without each change being written back or
    ''' starting another reload; it is False during loading and list rebuilds and becomes True at
    ''' the end of Form_Shown.
    ''' </summary>
    Public aktuall As Boolean                              'Kennung ob Form aktuell ist.
    ''' <summary>
    ''' AkWahl.Daten holds one record per norm and thread type with Normnamen, GewindeartNr,
    ''' AnsichsNr, Indexdatenliste and Indexlägenliste, and AKDatenSatz points at the record on
    ''' display; the methods here read the current record through AkWahl.Daten(AkWahl.AKDatenSatz),
    ''' so that index must stay inside the array.
    ''' </summary>
    Dim AkWahl As Definitionen.Wahl
#End Region

#Region "Form Vorgaben"
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable '2010-05-18
#End Region

#Region "Form Ereignisse"
    ''' <summary>
    ''' Prepares the form before it is shown: settings defaults, captions, tooltips, the thread-type
    ''' radio, the saved selection and the size list. aktuall is forced False before ListeEinlesen
    ''' so the grid and combo selections it makes are not stored as user choices.
    ''' </summary>
    Private Sub Form_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Reg.Vorgabe is called for the values under Key that this form later reads, GW, TsErw and
        ' TsFix among them, before the first Reg.Lesen on them.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 325)
        Reg.Vorgabe(Key, "Wmax", 750)
        Reg.Vorgabe(Key, "Hmin", 465)         'Mindestmaß
        Reg.Vorgabe(Key, "Hmax", 465)         'Maximalmaß
        Reg.Vorgabe(Key, "GW", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Me.Text = Sp.SS(0) & Programm.Überschrift       'Name den der Dialog erhält(Der hier als Text eingegeben wird)
        mM.Text = Sp.A(1)
        mG.Text = Sp.A(3)
        vZ.Text = Sp.A(0)
        L1T.Text = Sp.SI(1)        'Breitenmaß
        L3T.Text = "L"             'Längenmaß
        Me.Visible = False
        ' Tooltips and the close box follow the same O_EI setting; with it off TT is deactivated,
        ' although LängenPrüfen can still switch TT on to warn about a length.
        If Reg.Lesen("O_EI", "mTT") Then
            Me.ControlBox = True        'Steuerfeld zum beenden
            TT.Active = True
            TT.SetToolTip(GW_1, Sp.A(16))
            TT.SetToolTip(GW_2, Sp.A(17))
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsOK0.ToolTipText = "Fügt die gewählte Senkschraube ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte Senkschraube mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Senkschraube."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            Me.ControlBox = False       'Steuerfeld zum beenden
            TT.Active = False
        End If
        ' A stored GW of 1 or 2 checks the matching radio; any other value leaves both unchecked,
        ' and L_AfterSelect then finds no record when the norm changes. GW_1 and GW_2 handlers do
        ' nothing here because aktuall still has its initial False.
        Select Case CInt(Reg.Lesen(Key, "GW"))
            Case 1
                GW_1.Checked = True
            Case 2
                GW_2.Checked = True
        End Select
        ' Must run before ListeEinlesen, which indexes AkWahl.Daten with AKDatenSatz.
        WahlvonRegLes()    'Wahlliste von Regidtry einlesen.
        aktuall = False
        ListeEinlesen()
        ' Assigned while aktuall is False, so the CheckedChanged handlers do not write the same
        ' values straight back.
        mM.Checked = Reg.Lesen("O_EI", "mM")
        vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mG.Checked = Reg.Lesen("O_EI", "mG")
        'Symbolleiste
        mnuTS.Cursor = Cursors.Hand
        ' Toolbar states are restored from Key before Fenster.Anpassen lays out the window with
        ' them.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        'Fensterposition und größe herstellen
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    ''' <summary>
    ''' Builds the tree and selects the saved node; that selection raises L_AfterSelect while
    ''' aktuall is still False, so only its AnzeigeAK and LängenPrüfen calls take effect. Only after
    ''' these steps does aktuall turn True and user changes get stored.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        LängenPrüfen()
        aktuall = True      'Wenn alles durchlaufen ist, aktuall auf True
    End Sub

    ''' <summary>
    ''' Same help page as mnuTsHilf_Click.
    ''' </summary>
    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("senkschrauben.html")
    End Sub

    ''' <summary>
    ''' Handles FormClosing despite its name; the selection of every record is written back here so
    ''' that the next Form_Load restores it through WahlvonRegLes.
    ''' </summary>
    Private Sub Closed_Form(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WahlInRegSch()
    End Sub

    Private Sub Form_Closed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' With mnuTsFix checked the ESC button leaves the dialog open; mnuTsAus closes it regardless
    ''' of that state.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Me.Close()
    End Sub

    ''' <summary>
    ''' A mouse move over the form, the tree or the toolbar items passes the focus state to
    ''' Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L.MouseMove, mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
#End Region

#Region "Einfügen"
    ''' <summary>
    ''' Passes InfoBild.Tag and the box's back colour to Fu.ZoomBildAnzeigen; ListeEinlesen changes
    ''' the picture per norm through Fu.BildAnzeigen.
    ''' </summary>
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    ''' <summary>
    ''' The three option boxes are stored under O_EI only after loading; Erstellen reads their
    ''' Checked state when drawing, mM for the centre line, vZ for the layer choice and mG for
    ''' thread geometry.
    ''' </summary>
    Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub

    Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    Private Sub mG_CheckedChanged(sender As Object, e As EventArgs) Handles mG.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mG", mG.Checked)
    End Sub
#End Region

#Region "Verschieben und Größen ändern"
    ''' <summary>
    ''' Guarded by aktuall so that moves made during loading by Fenster.Anpassen, or by the minimize
    ''' in mnuTsMin_Click, are not passed on.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    ''' <summary>
    ''' Same guard as Form_Move; a minimized size is not saved because mnuTsMin_Click clears aktuall
    ''' around the minimize.
    ''' </summary>
    Private Sub Scheiben_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub
#End Region

#Region "Baumansicht"
    ''' <summary>
    ''' Toggles the tree display and rebuilds the tree; with aktuall True the reselection raises
    ''' L_AfterSelect, which stores the same view number again.
    ''' </summary>
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub

    ''' <summary>
    ''' Node names follow Normname_Ansicht, e.g. ISO2010_2 splits into ISO2010 and 2. Within the
    ''' same norm only the view is stored; a new norm looks for its record with the checked thread
    ''' type and reloads the size list. AnzeigeAK and LängenPrüfen run even with aktuall False,
    ''' which Form_Shown relies on.
    ''' </summary>
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        Dim Knoten As TreeNode, WGruppe() As String
        If aktuall Then
            Knoten = e.Node
            WGruppe = Knoten.Name.Split("_")
            If WGruppe(0) = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = WGruppe(1)
            Else
                'Andere Norm, Datensatz mit gleicher Gewindeart suchen
                Dim GwNr, i As Int16
                ' GwNr stays 0 if neither radio is checked; then no record matches and AKDatenSatz
                ' keeps the old record, which receives the new view number.
                Select Case True
                    Case GW_1.Checked
                        GwNr = 1
                    Case GW_2.Checked
                        GwNr = 2
                End Select
                ' Example with the default records: at record 0 (ISO2009, type 1), choosing
                ' ISO10642_1 with GW_1 checked matches index 4 (ISO10642, type 1), which becomes
                ' AKDatenSatz and gets view 1.
                For i = 0 To AkWahl.Daten.Length - 1
                    If WGruppe(0) = AkWahl.Daten(i).Normnamen Then
                        If GwNr = AkWahl.Daten(i).GewindeartNr Then
                            AkWahl.AKDatenSatz = i
                            Exit For
                        End If
                    End If
                Next
                AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = WGruppe(1)
                ' With aktuall off the grid and combo selections made by ListeEinlesen are not
                ' written into the record; the new record's own stored row and length indexes are
                ' shown instead.
                aktuall = False
                ListeEinlesen()
                aktuall = True
            End If
        End If
        AnzeigeAK()
        LängenPrüfen()
    End Sub

    ''' <summary>
    ''' Enables controls by view. A head node (level 0) gets ReDim Blo(2), three False values, so
    ''' everything including the insert buttons is disabled. For a child the last character of the
    ''' node name picks the pattern, e.g. ISO10642_3 gives {True, False, True}: vZ off, mG on.
    ''' Reading one character relies on single-digit view numbers.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim Blo() As Boolean
        If L.SelectedNode.Level = 0 Then                                'Kopf
            ReDim Blo(2)
        Else
            Select Case CInt(L.SelectedNode.Name.Substring(L.SelectedNode.Name.Length - 1))
                Case 1      'Ansicht
                    Blo = {True, True, True}
                Case 2      'Tabelle
                    Blo = {True, True, False}
                Case 3      'Ansicht als Kopie einfügen
                    Blo = {True, False, True}
            End Select
        End If
        ' Blo(0) drives thread type, size, length, centre line option and the three insert
        ' buttons; Blo(1) drives only vZ and Blo(2) only mG.
        GW_1.Enabled = Blo(0)
        GW_2.Enabled = Blo(0)
        L1T.Enabled = Blo(0)
        L1.Enabled = Blo(0)
        L3T.Enabled = Blo(0)
        L3.Enabled = Blo(0)
        mM.Enabled = Blo(0)
        mnuTsOK0.Enabled = Blo(0)
        mnuTsOK1.Enabled = Blo(0)
        mnuTsOk2.Enabled = Blo(0)
        vZ.Enabled = Blo(1)
        mG.Enabled = Blo(2)
    End Sub

    ''' <summary>
    ''' AnsichsNr 0 means the head node is stored, so a double click there draws nothing; a view
    ''' node inserts once via Erstellen(0).
    ''' </summary>
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
            Case "0"                'Kopf
            Case Else
                Erstellen(0)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the tree for the current record's thread type: the three norm blocks are added only
    ''' for GewindeartNr 1 or 2, each as head node Norm_0 with children Norm_1, Norm_2 and Norm_3,
    ''' image indexes 0 to 8 in order. When Programm.ProgArtWahl is 0 each _3 child is greyed and
    ''' tagged 2D, and Erstellen refuses any node with a Tag. Then the node Normnamen_AnsichsNr is
    ''' selected.
    ''' </summary>
    Private Sub BrowserAnzeige()
        L.Nodes.Clear()
        Dim Knoten As TreeNode, Schlüssel As String, GwNr As Int16
        GwNr = AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
        If GwNr = 1 Or GwNr = 2 Then                  'DIN
            Schlüssel = "ISO2009"
            Knoten = L.Nodes.Add(Schlüssel & "_0", Schlüssel & " (DIN 963)", 0, 0)
            Knoten.Nodes.Add(Schlüssel & "_1", Sp.A(98), 0, 0)
            Knoten.Nodes.Add(Schlüssel & "_2", Sp.A(97), 1, 1)
            Knoten.Nodes.Add(Schlüssel & "_3", Sp.A(102), 2, 2)
            If Programm.ProgArtWahl = 0 Then
                Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = System.Drawing.Color.Gray
                Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GwNr = 1 Or GwNr = 2 Then                  'DIN
            Schlüssel = "ISO2010"
            Knoten = L.Nodes.Add(Schlüssel & "_0", Schlüssel & " (DIN 964)", 3, 3)
            Knoten.Nodes.Add(Schlüssel & "_1", Sp.A(98), 3, 3)
            Knoten.Nodes.Add(Schlüssel & "_2", Sp.A(97), 4, 4)
            Knoten.Nodes.Add(Schlüssel & "_3", Sp.A(102), 5, 5)
            If Programm.ProgArtWahl = 0 Then
                Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = System.Drawing.Color.Gray
                Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GwNr = 1 Or GwNr = 2 Then                  'DIN
            Schlüssel = "ISO10642"
            Knoten = L.Nodes.Add(Schlüssel & "_0", Schlüssel & " (DIN 7991)", 6, 6)
            Knoten.Nodes.Add(Schlüssel & "_1", Sp.A(98), 6, 6)
            Knoten.Nodes.Add(Schlüssel & "_2", Sp.A(97), 7, 7)
            Knoten.Nodes.Add(Schlüssel & "_3", Sp.A(102), 8, 8)
            If Programm.ProgArtWahl = 0 Then
                Knoten.Nodes(Knoten.Nodes.Count - 1).ForeColor = System.Drawing.Color.Gray
                Knoten.Nodes(Knoten.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        With AkWahl.Daten(AkWahl.AKDatenSatz)
            ' Find searches all levels. The Count check covers an empty tree only; the stored
            ' Normnamen and AnsichsNr must name an existing node, since TNS(0) is read directly.
            Dim TNS As TreeNode() = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then                      'Erstes Element als vorbelegung
                If .AnsichsNr <> "0" Then TNS(0).Expand()   'Wenn das erste Element ein Node ist, auch aufklappen.
                L.SelectedNode = TNS(0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only the radio turning on reacts, so the two CheckedChanged events of one click lead to one
    ''' GW call; nothing happens before Form_Shown has finished.
    ''' </summary>
    Private Sub GW_1_CheckedChanged(sender As Object, e As EventArgs) Handles GW_1.CheckedChanged
        If aktuall And GW_1.Checked Then GW(1)
    End Sub

    Private Sub GW_2_CheckedChanged(sender As Object, e As EventArgs) Handles GW_2.CheckedChanged
        If aktuall And GW_2.Checked Then GW(2)
    End Sub

    ''' <summary>
    ''' Switches to the record of the same norm with thread type WahlNr; if none exists, AKDatenSatz
    ''' stays and the view is reselected. Example with the defaults: at record 2 (ISO2010, type 1),
    ''' GW(2) stops at index 3 (ISO2010, type 2), whose own view, row and length indexes are then
    ''' shown. The list is rebuilt because d, d1, P and Fw come from Listen.GewindeListen for that
    ''' thread type.
    ''' </summary>
    Private Sub GW(ByVal WahlNr As Int16)
        Dim i As Int16
        'Das was aktuellgewählt war, wieder suchen, um den Satz zu haben.
        Dim Normname As String = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
        For i = 0 To AkWahl.Daten.Length - 1
            If Normname = AkWahl.Daten(i).Normnamen Then
                If WahlNr = AkWahl.Daten(i).GewindeartNr Then
                    AkWahl.AKDatenSatz = i
                    Exit For
                End If
            End If
        Next
        'Wenn Satz gefunden, dann diesen  anzeigen.
        With AkWahl.Daten(AkWahl.AKDatenSatz)
            ' The tree is not rebuilt here; both thread types 1 and 2 build the same nodes in
            ' BrowserAnzeige, so the node for the new record already exists.
            Dim TNS As TreeNode() = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then                      'Erstes Element als vorbelegung
                If .AnsichsNr <> "0" Then TNS(0).Expand()   'Wenn das erste Element ein Node ist, auch aufklappen.
                L.SelectedNode = TNS(0)
            End If
        End With
        ' aktuall off for the rebuild, as in L_AfterSelect, so the restored selections are not
        ' written back.
        aktuall = False
        ListeEinlesen()
        aktuall = True
    End Sub
#End Region

#Region "Liste"
    ''' <summary>
    ''' Keeps grid and combo on the same index: selecting row L1.SelectedIndex raises
    ''' L2_SelectionChanged, which stores the index in the record. Exceptions, for example from an
    ''' index of -1, are caught and ignored.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall Then
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
                LängenPrüfen()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves when no row is selected, which also happens while rows are cleared or refilled.
    ''' aktuall is dropped while L1.Text is set so that L1_SelectedIndexChanged does not select the
    ''' row a second time.
    ''' </summary>
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If L2.SelectedRows.Count = 0 Then Exit Sub
        If aktuall Then
            aktuall = False
            ' The row index doubles as index into L1.Items because ListeEinlesen adds one item and
            ' one row together for each matched size.
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste = L2.SelectedRows(0).Index
            L1.Text = L1.Items(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
            LängenPrüfen()
            aktuall = True
        End If
    End Sub

    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' AnsichsNr is a string compared with 0 here, so the head view 0 does not insert.
        If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr > 0 Then Erstellen(0)
    End Sub

    Private Sub L3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L3.SelectedIndexChanged
        If aktuall Then
            ' The length index is stored per record, so each norm and thread type remembers its
            ' own length; LängenPrüfen then checks it against lmin and lmax of the selected row.
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste = L3.SelectedIndex
            LängenPrüfen()
        End If
    End Sub

    ''' <summary>
    ''' Fills grid, size combo and length combo for the current record. Each norm case sets headers
    ''' via TabKopf, a table of rows separated by ♪ and fields by |, a picture and a length list. A
    ''' row is kept only if its trimmed first field equals an nd in the thread list of the record's
    ''' GewindeartNr; d, d1, P and Fw come from that entry, the other fields fill columns 4 onward.
    ''' The stored row and length indexes are selected afterwards and must lie inside the new lists.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim MDaten As String = "",
            LängenDaten As String = "",
            Modus As String = "",
            ListeUnterlagen As LiGe,
            ListenFelder() As String,
            i, j, k, z, Index As Int16

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
            Case "ISO2009"
                Modus = "M"
                ' Header order fixes the column numbers used elsewhere: 0 size, 1 d, 2 d1, 3 P, 4
                ' lmin, 5 lmax, 6 b, 7 bmin, 8 bmax, 9 dk, 10 k, 11 n, 12 t, 13 Fw. Each row needs
                ' as many fields as headers minus four (d, d1, P and Fw are not in the row), here
                ' ten including the size.
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "b", "bmin", "bmax", "dk", "k", "n", "t", "Fw", "", "")
                ' Example row 5: the fields after the size, 8|50|38|50|50|9.3|2.7|1.2|1.4, give
                ' lmin 8, lmax 50, b 38, bmin 50, bmax 50, dk 9.3, k 2.7, n 1.2, t 1.4.
                MDaten = "   1,6|2.5|16| -| -| -|   3|  1|0.4|0.5♪" &
                         "     2|  3|20| -| -| -| 3.8|1.2|0.5|0.6♪" &
                         "   2,5|  4|25| -| -| -| 4.7|1.5|0.6|0.8♪" &
                         "     3|  5|30| -| -| -| 5.5|1.7|0.8|0.9♪" &
                         "3x0,35|  5|30| -| -| -| 5.5|1.7|0.8|0.9♪" &
                         "     3|  5|30| -| -| -| 5.5|1.7|0.8|0.9♪" &
                         "     4|  6|40| -| -| -| 8.4|2.7|1.2|1.3♪" &
                         " 4x0,5|  6|40| -| -| -| 8.4|2.7|1.2|1.3♪" &
                         "     5|  8|50|38|50|50| 9.3|2.7|1.2|1.4♪" &
                         " 5x0,5|  8|50|38|50|50| 9.3|2.7|1.2|1.4♪" &
                         "     6|  8|60|38|50|60|11.3|3.3|1.6|1.6♪" &
                         "     8| 10|80|38|50|80|15.8|4.7|2.0|2.3♪" &
                         "    10| 12|80|38|50|80|18.3|  5|2.5|2.6"
                'DIN-Bild
                Fu.BildAnzeigen("Senkschraube2009.wmf", InfoBild, True, False)
                LängenDaten = "2.5|3|4|5|6|8|10|12|16|20|25|30|35|40|45|50|55|60|65|70|80"
            Case "ISO2010"
                Modus = "M"
                ' One header more than ISO2009, f, so f lands in column 13 and Fw moves to 14;
                ' every row carries the extra field at its end.
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "b", "bmin", "bmax", "dk", "k", "n", "t", "f", "Fw", "")
                MDaten = "   1,6|2.5|16| -| -| -|   3|  1|0.4|0.5|0.4♪" &
                         "     2|  3|20| -| -| -| 3.8|1.2|0.5|0.6|0.5♪" &
                         "   2,5|  4|25| -| -| -| 4.7|1.5|0.6|0.8|0.6♪" &
                         "     3|  5|30| -| -| -| 5.5|1.7|0.8|0.9|0.7♪" &
                         "3x0,35|  5|30| -| -| -| 5.5|1.7|0.8|0.9|0.7♪" &
                         "     4|  6|40| -| -| -| 8.4|2.7|1.2|1.3|  1♪" &
                         " 4x0,5|  6|40| -| -| -| 8.4|2.7|1.2|1.3|  1♪" &
                         "     5|  8|50|38|50|50| 9.3|2.7|1.2|1.4|1.2♪" &
                         " 5x0,5|  8|50|38|50|50| 9.3|2.7|1.2|1.4|1.2♪" &
                         "     6|  8|60|38|50|60|11.3|3.3|1.6|1.6|1.4♪" &
                         "     8| 10|80|38|50|80|15.8|4.7|2.0|2.3|  2♪" &
                         "    10| 12|80|38|50|80|18.3|  5|2.5|2.6|2.3"
                'DIN-Bild
                Fu.BildAnzeigen("Senkschraube2010.wmf", InfoBild, True, False)
                LängenDaten = "2.5|3|4|5|6|8|10|12|16|20|25|30|35|40|45|50|55|60|65|70|80"
            Case "ISO10642"
                Modus = "M"
                ' Different layout: 4 lmin, 5 lmax, 6 SW, 7 dk, 8 k, 9 b, 10 bl, 11 l1, 12 l1L, 13
                ' Fw; the ISO10642 cases in Erstellen read exactly these positions.
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "SW", "dk", "k", "b", "bl", "l1", "l1L", "Fw", "", "")
                ' Example row 3: 8|30|2|5.5|1.9|18|30|1.5|25 gives lmin 8, lmax 30, SW 2, dk 5.5,
                ' k 1.9, b 18, bl 30, l1 1.5, l1L 25.
                MDaten = "     3| 8| 30|  2| 5.5| 1.9|18| 30|1.5|25♪" &
                         "3x0,35| 8| 30|  2| 5.5| 1.9|18| 30|1.5|25♪" &
                         "     4| 8| 40|2.5| 7.5| 2.5|20| 30|2.1|25♪" &
                         " 4x0,5| 8| 40|2.5| 7.5| 2.5|20| 30|2.1|25♪" &
                         "     5| 8| 50|  3| 9.4| 3.1|22| 35|2.4|30♪" &
                         " 5x0,5| 8| 50|  3| 9.4| 3.1|22| 35|2.4|30♪" &
                         "     6| 8| 60|  4|11.3| 3.7|24| 40|  3|35♪" &
                         "     8|10| 80|  5|15.2|   5|28| 50|3.8|45♪" &
                         "    10|12|100|  6|19.2| 6.2|32| 55|4.5|50♪" &
                         "    12|20|100|  8|23.2| 7.4|36| 65|5.3|60♪" &
                         "    16|30|100| 10|  29| 8.8|44| 80|  6|70♪" &
                         "    20|35|100| 12|  36|10.2|52|100|7.5|90"
                Fu.BildAnzeigen("Senkschraube10642.wmf", InfoBild, True, False)
                LängenDaten = "8|10|12|16|20|25|30|35|40|45|50|55|60|65|70|80|90|100"
            Case Else
                MsgBox("nix gewählt")
        End Select
        ' Supplies the sizes available for the record's thread type, each with nd, MutterAußen,
        ' BolzenAußen, P and Flankenwinkel.
        ListeUnterlagen = Listen.GewindeListen(AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr)
        L1.Items.Clear()    'Alle Elemente aus der Liste entfernen
        L2.Rows.Clear()     'Alle Zeilen aus dem Datenbereich löschen
        L3.Items.Clear()

        ' Each table row is matched against the thread list by the inner loop; the first match
        ' adds one combo item and one grid row and ends the search, while rows with no match are
        ' left out of both lists.
        ListenFelder = MDaten.Split("♪")
        For i = 0 To ListenFelder.Length - 1
            Dim FeldElement() = ListenFelder(i).Split("|"), GB As String
            For j = 0 To ListeUnterlagen.Anzahl - 1
                GB = CStr(FeldElement(0)).Trim
                ' Example: the trimmed field 3x0,35 is kept only if the thread list has an entry
                ' whose nd is exactly that text.
                If GB = ListeUnterlagen.LG(j).nd Then     'Wenn einer der gewählten Bolzendurchmesser, in der Tabelle gefunden, dann eintragen.
                    L1.Items.Add(Modus & " " & GB)   'Index für die Liste Merken und ständig danach suchen
                    z = L2.Rows.Add()
                    L2.Rows(z).Cells(0).Value = Modus & " " & GB
                    L2.Rows(z).Cells(1).Value = ListeUnterlagen.LG(j).MutterAußen
                    L2.Rows(z).Cells(2).Value = ListeUnterlagen.LG(j).BolzenAußen
                    L2.Rows(z).Cells(3).Value = ListeUnterlagen.LG(j).P
                    For k = 1 To FeldElement.Length - 1
                        ' Field k goes to column k + 3, since columns 1 to 3 are filled from the
                        ' thread list entry.
                        L2.Rows(z).Cells(k + 3).Value = FeldElement(k)
                    Next
                    L2.Rows(z).Cells("Fw").Value = ListeUnterlagen.LG(j).Flankenwinkel
                    Exit For
                End If
            Next
        Next

        ' Runs with aktuall False, so selecting the row here does not write into the record; the
        ' saved row index must be smaller than the number of kept rows or the lookup fails.
        Index = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        L1.Text = L1.Items(Index).ToString
        L2.Rows(Index).Selected = True
        ' FirstDisplayedScrollingRowIndex is negative while the grid shows no rows and is set only
        ' otherwise.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = Index

        ' The length list is rebuilt from LängenDaten and the stored length index reselected;
        ' index 5 shows 8 in the ISO2009 list but 25 in the ISO10642 list.
        ListenFelder = LängenDaten.Split("|")
        For i = 0 To ListenFelder.Length - 1
            L3.Items.Add(ListenFelder(i).ToString)
        Next
        Index = AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste
        L3.Text = L3.Items(Index)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns from up to sixteen header texts, each used as column name and
    ''' header, which is how Cells("Fw") finds the flank angle column. Sorting is switched off per
    ''' column, keeping grid row and L1 index aligned. Each SortMode line addresses a fixed
    ''' position, so empty headers may only come last, as the callers pass them. aktuall is saved
    ''' and restored around the change.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String, ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String, ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String, ByVal W16 As String)
        Dim Ak As Boolean, CL As DataGridViewColumnCollection
        Ak = aktuall                                    'Aktuell merken und zur2ck setzen
        aktuall = False
        CL = L2.Columns
        CL.Clear()
        If W1 <> "" Then CL.Add(W1, W1)         'Columns(0)       
        If W1 <> "" Then CL(0).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W2 <> "" Then CL.Add(W2, W2)         'Columns(1)       
        If W2 <> "" Then CL(1).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W3 <> "" Then CL.Add(W3, W3)         'Columns(2)        
        If W3 <> "" Then CL(2).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W4 <> "" Then CL.Add(W4, W4)         'Columns(3)      
        If W4 <> "" Then CL(3).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W5 <> "" Then CL.Add(W5, W5)         'Columns(4)
        If W5 <> "" Then CL(4).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W6 <> "" Then CL.Add(W6, W6)         'Columns(5)
        If W6 <> "" Then CL(5).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W7 <> "" Then CL.Add(W7, W7)         'Columns(6) 
        If W7 <> "" Then CL(6).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W8 <> "" Then CL.Add(W8, W8)         'Columns(7) 
        If W8 <> "" Then CL(7).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W9 <> "" Then CL.Add(W9, W9)         'Columns(8)  
        If W9 <> "" Then CL(8).SortMode = DataGridViewColumnSortMode.NotSortable    'Sortieren nicht mögich
        If W10 <> "" Then CL.Add(W10, W10)      'Columns(9)  
        If W10 <> "" Then CL(9).SortMode = DataGridViewColumnSortMode.NotSortable   'Sortieren nicht mögich
        If W11 <> "" Then CL.Add(W11, W11)      'Columns(10)
        If W11 <> "" Then CL(10).SortMode = DataGridViewColumnSortMode.NotSortable  'Sortieren nicht mögich
        If W12 <> "" Then CL.Add(W12, W12)      'Columns(11)
        If W12 <> "" Then CL(11).SortMode = DataGridViewColumnSortMode.NotSortable  'Sortieren nicht mögich
        If W13 <> "" Then CL.Add(W13, W13)      'Columns(12)
        If W13 <> "" Then CL(12).SortMode = DataGridViewColumnSortMode.NotSortable  'Sortieren nicht mögich
        If W14 <> "" Then CL.Add(W14, W14)      'Columns(13)
        If W14 <> "" Then CL(13).SortMode = DataGridViewColumnSortMode.NotSortable  'Sortieren nicht mögich
        If W15 <> "" Then CL.Add(W15, W15)      'Columns(14)
        If W15 <> "" Then CL(14).SortMode = DataGridViewColumnSortMode.NotSortable  'Sortieren nicht mögich
        If W16 <> "" Then CL.Add(W16, W16)      'Columns(15)
        If W16 <> "" Then CL(15).SortMode = DataGridViewColumnSortMode.NotSortable  'Sortieren nicht mögich

        CL = Nothing

        aktuall = Ak
    End Sub
#End Region

#Region "Block Erstellung"
    ''' <summary>
    ''' The three toolbar buttons map to Erstellen's modes 0, 1 and 2; the tree and grid double
    ''' clicks use mode 0 as well.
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
#End Region

#Region "Symbolleiste"
    ''' <summary>
    ''' Stores the extended toolbar state and lets Fenster.Anpassen redo the layout; skipped while
    ''' aktuall is False.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Not guarded by aktuall, unlike mnuTsErw; the stored state also decides whether the ESC
        ' button closes the dialog.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is False during the minimize so the Resize and Move handlers do not store the
        ' minimized size and position.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("senkschrauben.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
#End Region

#Region "Funktion"
    ''' <summary>
    ''' Checks the chosen length against lmin (column 4) and lmax (column 5) of the selected row and
    ''' marks L3T red with a tooltip naming the bound. Example: ISO2009 size 5 has lmin 8 and lmax
    ''' 50, so length 60 shows Sp.Fe(10) followed by 50. In range, TT is deactivated, which turns
    ''' off every tooltip of the form. A grid row must be selected when this runs.
    ''' </summary>
    Private Sub LängenPrüfen()
        Dim Länge As Double, Min As Double, Max As Double
        Länge = Fu.StringInDouble(L3.Text)
        Min = CDbl(L2.SelectedRows(0).Cells(4).Value)  'Nummer 5 (4) ist das Feld lmin
        Max = CDbl(L2.SelectedRows(0).Cells(5).Value)  'Nummer 6 (5) ist das Feld lmax
        Select Case Länge
            Case Is < Min                   'Liegt unter der Minimallänge
                L3T.BackColor = Color.Red
                TT.Active = True
                TT.SetToolTip(L3, Sp.Fe(9) & " " & Min.ToString)
            Case Is > Max                   'Liegt über der Maximallänge
                L3T.BackColor = Color.Red
                TT.Active = True
                TT.SetToolTip(L3, Sp.Fe(10) & " " & Max.ToString)
            Case Else
                L3T.BackColor = Color.FromArgb(230, 230, 230)       'Anzeige wie im Design vorgegeben
                TT.Active = False
        End Select
    End Sub

    ''' <summary>
    ''' Reads the saved selection under Key/Wahl: field 0 is the current record index, each further
    ''' ♪-separated field one record of five |-separated values. With the default string there are 7
    ''' fields, so Daten gets indexes 0 to 5 and AKDatenSatz 1, the ISO2009 record with thread type
    ''' 2. Strings are assigned with VB's implicit conversion.
    ''' </summary>
    Private Sub WahlvonRegLes()
        Dim Felder, BFelder As Array, i As Int16
        Reg.Vorgabe(Key, "Wahl", "1♪ISO2009|1|1|0|0♪ISO2009|2|1|0|0♪ISO2010|1|1|0|0♪ISO2010|2|1|0|0♪ISO10642|1|1|0|0♪ISO10642|2|1|0|0")
        'Felder(0): aktueller Datensatz
        'Felder(x): Normname | Gewindeart | Ansicht | Index Datenliste | Index Längenliste
        Felder = Reg.Lesen(Key, "Wahl").ToString.Split("♪")
        AkWahl.AKDatenSatz = Felder(0)
        ReDim AkWahl.Daten(Felder.Length - 2)
        For i = 1 To Felder.Length - 1
            BFelder = Felder(i).ToString.Split("|")
            AkWahl.Daten(i - 1).Normnamen = BFelder(0)
            AkWahl.Daten(i - 1).GewindeartNr = BFelder(1)
            AkWahl.Daten(i - 1).AnsichsNr = BFelder(2)
            AkWahl.Daten(i - 1).Indexdatenliste = BFelder(3)
            AkWahl.Daten(i - 1).Indexlägenliste = BFelder(4)
        Next
    End Sub

    ''' <summary>
    ''' Builds the inverse of WahlvonRegLes: index, then per record
    ''' Normname|Gewindeart|Ansicht|row|length followed by ♪; TrimEnd drops the final separator so
    ''' the string has the same shape as the default, e.g. 2♪ISO2010|1|1|4|7 for a single record.
    ''' </summary>
    Private Sub WahlInRegSch()
        Dim WerteReg As String = AkWahl.AKDatenSatz.ToString & "♪", i As Int16
        For i = 0 To AkWahl.Daten.Length - 1
            WerteReg &= AkWahl.Daten(i).Normnamen & "|"
            WerteReg &= AkWahl.Daten(i).GewindeartNr & "|"
            WerteReg &= AkWahl.Daten(i).AnsichsNr & "|"
            WerteReg &= AkWahl.Daten(i).Indexdatenliste & "|"
            WerteReg &= AkWahl.Daten(i).Indexlägenliste & "♪"
        Next
        Reg.Schreiben(Key, "Wahl", WerteReg.TrimEnd("♪"))
    End Sub

    ''' <summary>
    ''' Erstellt die gewählte Ansicht der Senkschraube und fügt sie als Block ein.
    ''' </summary>
    ''' <param name="WieErstellen">0: Fügt eine Senkschraube ein. 1: Fügt mehrere Senkschrauben ein. 2: Ersetzt eine Senkschraube</param>
    Private Sub Erstellen(ByVal WieErstellen As Int16)
        ' Geometry values filled per norm from the selected row; z is set only for ISO2010 and
        ' stays 0 otherwise, so the z terms in shared formulas vanish for ISO2009. Versatz and
        ' Versatz2 accumulate thread heights and start at 0 on each call.
        Dim d, e, o, s, t, w, z, WfT, bLage, Länge1, Länge1L, Grad, Versatz, Versatz2 As Double
        ' Only child nodes draw, and a set Tag (the greyed 2D entry) blocks drawing; in both other
        ' cases nothing happens.
        If L.SelectedNode.Level > 0 Then                    'Wenn gewählt
            If L.SelectedNode.Tag Is Nothing Then           'Nicht gesperrt
                Dim i, iEnde As Integer
                'DeltaY ist der Abstand der bei mehrfachauswahl zusätzlich einzugeben ist.
                Dim DeltaY As Double, m As Double
                Dim fb() As Double                          'Festverschiebung
                Dim HB As Double, Fasung As Double, bb As Double, Bl As Double
                Dim Normbezeichnung As String, KeyAsk As String, Ansicht As String
                Dim Körper As Object

                'Variablen aus Tabelle Lesen
                Dim Datenspalten As DataGridViewRow
                ' The row comes from the stored index rather than the grid selection;
                ' L2_SelectionChanged keeps the two equal.
                Datenspalten = L2.Rows(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste) 'Geht die Zeile durch, die in der ersten Liste gewählt wurde.
                Bl = Fu.StringInDouble(L3.Text)           'Länge
                ' Stored in AkWahl because the 3D thread cut further down reads the flank angle
                ' from there.
                AkWahl.Flankenwinkel = Fu.StringInDouble(Datenspalten.Cells("Fw").Value)    'Das wird für die Einstellung des 3D benötigt

                ' If CAD.Start fails nothing is drawn and the form stays visible. On success the
                ' form is hidden and CAD state saved; each exit below restores it with
                ' AltParameterSetzen, BksSetzen and ZurückEnde and shows the form again, and any
                ' new exit path must do the same.
                If CAD.Start(True, True, Nothing) Then
                    Fenster.EinAus(Me, False, True)
                    CAD.ZurückAnfang()
                    CAD.BksSichernWsetzen()
                    CAD.AltParameterSichern()
                    ' DeltaY lengthens the centre lines beyond the part at both ends.
                    DeltaY = Reg.Lesen("O_EI", "MlÜs") 'y Abstand für die Mehrfacheinfügung
                    ' fb is the origin (0, 0, 0) for all drawing; the ReDim leaves its three
                    ' values at zero.
                    ReDim fb(2)

                    'Variablen aus Formular einsetzen
                    Normbezeichnung = CStr(Datenspalten.Cells(0).Value)         'Der Normbezeichnung
                    HB = Fu.StringInDouble(Datenspalten.Cells(1).Value)        'Hauptbreite (D)
                    Fasung = Fu.StringInDouble(Datenspalten.Cells(2).Value)    'Fasung
                    bb = Fu.StringInDouble(Datenspalten.Cells(3).Value)        'Steigung (P)
                    KeyAsk = ""
                    ' Example: row text M 5 and length 20 give M5x20, the designation passed to
                    ' the block calls.
                    Normbezeichnung = Normbezeichnung.Replace(" ", "") & "x" & Bl.ToString 'Vor dem x Alles Leerzeichen entfernen.

                    Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
                        Case "ISO2009"
                            'Weitere Variablen aus Formular einsetzen
                            d = Fu.StringInDouble(Datenspalten.Cells(6).Value)  'b
                            e = Fu.StringInDouble(Datenspalten.Cells(7).Value)  'bmin
                            m = Fu.StringInDouble(Datenspalten.Cells(8).Value)  'bmax
                            o = Fu.StringInDouble(Datenspalten.Cells(9).Value)  'dk Kopfdurchmesser
                            s = Fu.StringInDouble(Datenspalten.Cells(10).Value) 'k Kopfhöhe
                            t = Fu.StringInDouble(Datenspalten.Cells(11).Value) 'n Schlitzbreite
                            w = Fu.StringInDouble(Datenspalten.Cells(12).Value) 't Schlitztiefe
                            KeyAsk = "ASK|002009"
                        Case "ISO2010"
                            'Weitere Variablen aus Formular einsetzen
                            d = Fu.StringInDouble(Datenspalten.Cells(6).Value)  'b
                            e = Fu.StringInDouble(Datenspalten.Cells(7).Value)  'bmin
                            m = Fu.StringInDouble(Datenspalten.Cells(8).Value)  'bmax
                            o = Fu.StringInDouble(Datenspalten.Cells(9).Value)  'dk Kopfdurchmesser
                            s = Fu.StringInDouble(Datenspalten.Cells(10).Value) 'k Kopfhöhe
                            t = Fu.StringInDouble(Datenspalten.Cells(11).Value) 'n Schlitzbreite
                            w = Fu.StringInDouble(Datenspalten.Cells(12).Value) 't Schlitztiefe
                            z = Fu.StringInDouble(Datenspalten.Cells(13).Value) 'f Linsenhöhe
                            KeyAsk = "ASK|002010"
                        Case "ISO10642"
                            'Weitere Variablen aus Formular einsetzen
                            WfT = Fu.StringInDouble(Datenspalten.Cells(6).Value)      'SW
                            o = Fu.StringInDouble(Datenspalten.Cells(7).Value)        'dk Kopfdurchmesser
                            s = Fu.StringInDouble(Datenspalten.Cells(8).Value)        'k Kopfhöhe
                            d = Fu.StringInDouble(Datenspalten.Cells(9).Value)        'b
                            bLage = Fu.StringInDouble(Datenspalten.Cells(10).Value)   'bl
                            Länge1 = Fu.StringInDouble(Datenspalten.Cells(11).Value)  'l1
                            Länge1L = Fu.StringInDouble(Datenspalten.Cells(12).Value) 'l1L
                            KeyAsk = "ASK|010642"
                    End Select

                    ' i marks the last entity before drawing; everything drawn from here to iEnde
                    ' becomes the block, so no extra geometry may be drawn in between.
                    i = CAD.LetztesElementIndex()
                    Ansicht = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
                    Select Case Ansicht

                        ' Front view of the slotted heads; Grad 270 goes to the block calls. Arr
                        ' rows are points with x, y, z in columns 0 to 2 and a bulge value in
                        ' column 3 where set; the head top is y = 0 and the shank runs down along
                        ' negative y.
                        Case "ISO2009_1", "ISO2010_1"                 'Vorderansicht
                            Grad = 270
                            ' HK, HW and HFw are halves of dk and of the d and d1 columns, HWL
                            ' half the slot width n; ArrowL is 2.5 pitches, e.g. pitch 0.8 gives
                            ' 2.0, and sets the runout length of the thread.
                            Dim HK As Double = o / 2,
                                HW As Double = HB / 2,
                                HFw As Double = Fasung / 2,
                                HWL As Double = t / 2,
                                Fchr As Double = 0.017453292519943295,
                                ArrowL As Double = bb * 2.5,
                                Arr(24, 3) As Double
                            Arr(0, 0) = fb(0)                   'Offset X
                            Arr(0, 1) = fb(1)                   'Offset Y
                            Arr(0, 2) = fb(2)                   'Offset Z

                            Arr(1, 0) = Arr(0, 0)               'Mittellinie
                            Arr(1, 1) = Arr(0, 1) + DeltaY
                            Arr(1, 2) = Arr(0, 2)

                            Arr(2, 0) = Arr(0, 0)
                            Arr(2, 1) = Arr(0, 1) - Bl - DeltaY
                            Arr(2, 2) = Arr(0, 2)

                            ' Points 3 and 4 are the right slot edge from depth w up to the head
                            ' top; 19 and 20 mirror them on the left.
                            Arr(3, 0) = Arr(0, 0) + HWL         'Schlitz
                            Arr(3, 1) = Arr(0, 1) - w
                            Arr(3, 2) = Arr(0, 2)

                            Arr(4, 0) = Arr(3, 0)
                            Arr(4, 1) = Arr(0, 1)
                            Arr(4, 2) = Arr(0, 2)
                            ' ISO2010 lowers head corner 5 and head bottom 7 by the lens height z,
                            ' while the slot top stays at y = 0.
                            Select Case Ansicht
                                Case "ISO2009_1"
                                    Arr(5, 0) = Arr(0, 0) + HK
                                    Arr(5, 1) = Arr(4, 1)
                                    Arr(5, 2) = Arr(0, 2)

                                    Arr(7, 0) = Arr(0, 0) + HFw
                                    Arr(7, 1) = Arr(4, 1) - s
                                    Arr(7, 2) = Arr(0, 2)
                                Case "ISO2010_1"
                                    Arr(5, 0) = Arr(0, 0) + HK
                                    Arr(5, 1) = Arr(4, 1) - z
                                    Arr(5, 2) = Arr(0, 2)

                                    Arr(7, 0) = Arr(0, 0) + HFw
                                    Arr(7, 1) = Arr(4, 1) - s - z
                                    Arr(7, 2) = Arr(0, 2)
                            End Select

                            ' Point 6 comes from CAD.Inters with a 270° direction at point 5 and a
                            ' 45° direction at point 7; Fchr is π/180 and converts the degrees.
                            Dim PG As Array = CAD.Inters(Arr, 5, Nothing, 270 * Fchr, 7, Nothing, 45 * Fchr, 3)      'Punkt für die abgeschrägte Kante
                            Arr(6, 0) = PG(0)
                            Arr(6, 1) = PG(1)
                            Arr(6, 2) = PG(2)

                            ' Points 10 and 11 form the 45° tip chamfer: 10 lies HW - HFw above
                            ' the tip at x = HW, 11 at the tip on x = HFw, so both offsets are
                            ' equal. Bl is measured down from the height of point 5.
                            Arr(10, 0) = Arr(0, 0) + HW
                            Arr(10, 1) = Arr(5, 1) - Bl + HW - HFw
                            Arr(10, 2) = Arr(0, 2)

                            Arr(11, 0) = Arr(0, 0) + HFw
                            Arr(11, 1) = Arr(5, 1) - Bl
                            Arr(11, 2) = Arr(0, 2)

                            ' Partial thread only when Bl reaches bmin and bmin is not 0: thread
                            ' end 8 then lies b + ArrowL above the tip. Example ISO2009 size 5
                            ' with bmin 50 and b 38: Bl 50 puts point 8 at 38 + ArrowL above the
                            ' tip, while Bl 45 takes the else branch and ends the thread 0.01
                            ' below the head.
                            If Bl >= e And Not e = 0 Then                      'Gewinde nicht bis zum Kopf
                                Arr(8, 0) = Arr(7, 0)
                                Arr(8, 1) = Arr(11, 1) + d + ArrowL
                                Arr(8, 2) = Arr(0, 2)
                            Else
                                Arr(8, 0) = Arr(7, 0)
                                Arr(8, 1) = Arr(7, 1) - 0.01
                                Arr(8, 2) = Arr(0, 2)
                            End If

                            ' Point 9 is ArrowL below point 8 on the outer radius, so the outline
                            ' step from 8 to 9 forms the runout and 9 to 14 the thread end line.
                            Arr(9, 0) = Arr(0, 0) + HW
                            Arr(9, 1) = Arr(8, 1) - ArrowL
                            Arr(9, 2) = Arr(0, 2)

                            Arr(12, 0) = Arr(0, 0) - HFw
                            Arr(12, 1) = Arr(11, 1)
                            Arr(12, 2) = Arr(0, 2)

                            Arr(13, 0) = Arr(0, 0) - HW
                            Arr(13, 1) = Arr(10, 1)
                            Arr(13, 2) = Arr(0, 2)

                            Arr(14, 0) = Arr(13, 0)
                            Arr(14, 1) = Arr(9, 1)
                            Arr(14, 2) = Arr(0, 2)

                            ' Points 15 and 16 repeat 8 and 7 on the left, 17 and 18 repeat 6 and
                            ' 5.
                            Arr(16, 0) = Arr(0, 0) - HFw
                            Arr(16, 1) = Arr(7, 1)
                            Arr(16, 2) = Arr(0, 2)

                            Arr(15, 0) = Arr(16, 0)
                            Arr(15, 1) = Arr(8, 1)
                            Arr(15, 2) = Arr(0, 2)

                            Arr(17, 0) = Arr(0, 0) - HK
                            Arr(17, 1) = Arr(6, 1)
                            Arr(17, 2) = Arr(0, 2)

                            Arr(18, 0) = Arr(17, 0)
                            Arr(18, 1) = Arr(5, 1)
                            Arr(18, 2) = Arr(0, 2)

                            Arr(19, 0) = Arr(0, 0) - HWL
                            Arr(19, 1) = Arr(4, 1)
                            Arr(19, 2) = Arr(0, 2)

                            Arr(20, 0) = Arr(19, 0)
                            Arr(20, 1) = Arr(3, 1)
                            Arr(20, 2) = Arr(0, 2)

                            ' Points 21 and 22 are inset by a tenth of d1 from the head bottom
                            ' corners; the line between them goes on the thread layer.
                            Arr(21, 0) = Arr(7, 0) - Fasung / 10
                            Arr(21, 1) = Arr(7, 1)
                            Arr(21, 2) = Arr(0, 2)

                            Arr(22, 0) = Arr(16, 0) + Fasung / 10
                            Arr(22, 1) = Arr(16, 1)
                            Arr(22, 2) = Arr(0, 2)

                            ' Points 23 and 24 split the head line at cone height around the slot,
                            ' drawn as 17 to 23 and 24 to 6.
                            Arr(23, 0) = Arr(19, 0)
                            Arr(23, 1) = Arr(17, 1)
                            Arr(23, 2) = Arr(0, 2)

                            Arr(24, 0) = Arr(4, 0)
                            Arr(24, 1) = Arr(23, 1)
                            Arr(24, 2) = Arr(0, 2)

                            'Ausbuchtungen einbringen
                            If "ISO2010_1" = Ansicht Then
                                ' Only the lens head gets bulge values, on points 5 and 19, from
                                ' CAD.AbstandInAusbuchtung scaled on dk.
                                Arr(5, 3) = -CAD.AbstandInAusbuchtung(Arr, 4, 5, o * 0.028950819)
                                Arr(19, 3) = -CAD.AbstandInAusbuchtung(Arr, 18, 19, o * 0.028950819)
                            End If

                            ' With vZ checked the 2D views put everything except the centre line
                            ' on layer 3; without it, outline and cross lines use layer 1, the d1
                            ' lines and the 21 to 22 line layer 2, and the centre line always
                            ' layer 5.
                            If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)

                            ' The closed polyline follows points 3 to 20 in index order, so a new
                            ' outline point must fit into that sequence.
                            CAD.AddLwPolyline(Arr, 3, 20, True)

                            CAD.AddLine(Arr, 17, 23, 0, 0)

                            CAD.AddLine(Arr, 24, 6, 0, 0)

                            CAD.AddLine(Arr, 10, 13, 0, 0)

                            ' Thread lines: 9 to 14 across the thread end on the current layer,
                            ' then 8 to 11 and 12 to 15 along d1 down to the tip.
                            If mG.Checked Then                                          'Mit Gewinde
                                CAD.AddLine(Arr, 9, 14, 0, 0)
                                If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLine(Arr, 8, 11, 0, 0)
                                CAD.AddLine(Arr, 12, 15, 0, 0)
                            End If

                            If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(Arr, 21, 22, 0, 0)
                            If mM.Checked Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(Arr, 1, 2, 0, 0)
                            End If

                        Case "ISO10642_1"                 'DIN7991 Vorderansicht
                            Grad = 270
                            Dim HK As Double = o / 2,
                                HW As Double = HB / 2,
                                HFw As Double = Fasung / 2,
                                Fchr As Double = 0.017453292519943295,
                                d6 As Double = WfT * 0.5774 / 2,
                                dR As Double = WfT * 1.1544 / 2,
                                ArrowL As Double = bb * 2.5
                            ' Socket depth w is two thirds of head height k; size 3 with k 1.9
                            ' gives about 1.267.
                            w = s / 3 * 2
                            Dim Arr(30, 3) As Double
                            Arr(0, 0) = fb(0)                   'Offset X
                            Arr(0, 1) = fb(1)                   'Offset Y
                            Arr(0, 2) = fb(2)                   'Offset Z

                            Arr(1, 0) = Arr(0, 0)               'Mittellinie
                            Arr(1, 1) = Arr(0, 1) + DeltaY
                            Arr(1, 2) = Arr(0, 2)

                            Arr(2, 0) = Arr(0, 0)
                            Arr(2, 1) = Arr(0, 1) - Bl - DeltaY
                            Arr(2, 2) = Arr(0, 2)

                            ' Head corners: 3 on top at dk/2, 5 at d/2 and depth k, and 4 from
                            ' CAD.Inters as in the slotted view; 6 to 9 are the tip chamfer as
                            ' there, 10 to 12 mirror the head.
                            Arr(3, 0) = Arr(0, 0) + HK
                            Arr(3, 1) = Arr(0, 1)
                            Arr(3, 2) = Arr(0, 2)

                            Arr(5, 0) = Arr(0, 0) + HW
                            Arr(5, 1) = Arr(0, 1) - s
                            Arr(5, 2) = Arr(0, 2)

                            Dim PG As Array = CAD.Inters(Arr, 3, Nothing, 270 * Fchr, 5, Nothing, 45 * Fchr, 3)      'Punkt für die abgeschrägte Kante
                            Arr(4, 0) = PG(0)
                            Arr(4, 1) = PG(1)
                            Arr(4, 2) = PG(2)

                            Arr(6, 0) = Arr(0, 0) + HW
                            Arr(6, 1) = Arr(0, 1) - Bl + HW - HFw
                            Arr(6, 2) = Arr(0, 2)

                            Arr(7, 0) = Arr(0, 0) + HFw
                            Arr(7, 1) = Arr(0, 1) - Bl
                            Arr(7, 2) = Arr(0, 2)

                            Arr(8, 0) = Arr(0, 0) - HFw
                            Arr(8, 1) = Arr(7, 1)
                            Arr(8, 2) = Arr(0, 2)

                            Arr(9, 0) = Arr(0, 0) - HW
                            Arr(9, 1) = Arr(6, 1)
                            Arr(9, 2) = Arr(0, 2)

                            Arr(10, 0) = Arr(9, 0)
                            Arr(10, 1) = Arr(5, 1)
                            Arr(10, 2) = Arr(0, 2)

                            Arr(11, 0) = Arr(0, 0) - HK
                            Arr(11, 1) = Arr(4, 1)
                            Arr(11, 2) = Arr(0, 2)

                            Arr(12, 0) = Arr(11, 0)
                            Arr(12, 1) = Arr(3, 1)
                            Arr(12, 2) = Arr(0, 2)

                            ' Socket points 13 to 16 use half of SW scaled by 1.1544 and reach w
                            ' deep; 17 to 20 use the 0.5774 scale at the same heights.
                            Arr(13, 0) = Arr(0, 0) - dR         'Innensechskant
                            Arr(13, 1) = Arr(3, 1)
                            Arr(13, 2) = Arr(0, 2)

                            Arr(14, 0) = Arr(13, 0)
                            Arr(14, 1) = Arr(13, 1) - w
                            Arr(4, 2) = Arr(0, 2)

                            Arr(15, 0) = Arr(0, 0) + dR
                            Arr(15, 1) = Arr(14, 1)
                            Arr(15, 2) = Arr(0, 2)

                            Arr(16, 0) = Arr(15, 0)
                            Arr(16, 1) = Arr(13, 1)
                            Arr(16, 2) = Arr(0, 2)

                            Arr(17, 0) = Arr(0, 0) - d6
                            Arr(17, 1) = Arr(13, 1)
                            Arr(17, 2) = Arr(0, 2)

                            Arr(18, 0) = Arr(17, 0)
                            Arr(18, 1) = Arr(14, 1)
                            Arr(18, 2) = Arr(0, 2)

                            Arr(19, 0) = Arr(0, 0) + d6
                            Arr(19, 1) = Arr(13, 1)
                            Arr(19, 2) = Arr(0, 2)

                            Arr(20, 0) = Arr(19, 0)
                            Arr(20, 1) = Arr(14, 1)
                            Arr(20, 2) = Arr(0, 2)

                            Arr(21, 0) = Arr(5, 0) - Fasung / 10
                            Arr(21, 1) = Arr(5, 1)
                            Arr(21, 2) = Arr(0, 2)

                            Arr(22, 0) = Arr(10, 0) + Fasung / 10
                            Arr(22, 1) = Arr(10, 1)
                            Arr(22, 2) = Arr(0, 2)

                            ' Thread length: from bl upward the table b is kept; up to l1L it
                            ' becomes Bl - k - l1; between l1L and bl neither case matches and b
                            ' stays. Example size 3 (k 1.9, l1 1.5, b 18): Bl 20 gives 20 - 1.9 -
                            ' 1.5 = 16.6, Bl 30 keeps 18.
                            Select Case Bl
                                Case Is >= bLage
                                    d = d
                                Case Is <= Länge1L
                                    d = Bl - s - Länge1
                            End Select

                            ' Points 23 to 30 are thread lines: 23 and 26 at the tip on d1, 24 and
                            ' 27 d higher, 25 and 28 another ArrowL up on d, and 29 to 30 across
                            ' at the height of 24.
                            Arr(23, 0) = Arr(7, 0)
                            Arr(23, 1) = Arr(7, 1)
                            Arr(23, 2) = Arr(0, 2)

                            Arr(24, 0) = Arr(23, 0)
                            Arr(24, 1) = Arr(23, 1) + d
                            Arr(24, 2) = Arr(0, 2)

                            Arr(25, 0) = Arr(5, 0)
                            Arr(25, 1) = Arr(24, 1) + ArrowL
                            Arr(25, 2) = Arr(0, 2)

                            Arr(26, 0) = Arr(8, 0)
                            Arr(26, 1) = Arr(8, 1)
                            Arr(26, 2) = Arr(0, 2)

                            Arr(27, 0) = Arr(26, 0)
                            Arr(27, 1) = Arr(24, 1)
                            Arr(27, 2) = Arr(0, 2)

                            Arr(28, 0) = Arr(10, 0)
                            Arr(28, 1) = Arr(25, 1)
                            Arr(28, 2) = Arr(0, 2)

                            Arr(29, 0) = Arr(28, 0)
                            Arr(29, 1) = Arr(27, 1)
                            Arr(29, 2) = Arr(0, 2)

                            Arr(30, 0) = Arr(25, 0)
                            Arr(30, 1) = Arr(24, 1)
                            Arr(30, 2) = Arr(0, 2)

                            If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLwPolyline(Arr, 3, 12, True)
                            CAD.AddLine(Arr, 9, 6, 0, 0)
                            CAD.AddLine(Arr, 4, 11, 0, 0)

                            If mG.Checked Then CAD.AddLine(Arr, 29, 30, 0, 0)

                            If Not vZ.Checked Then
                                Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLwPolyline(Arr, 13, 16, False)
                                CAD.AddLine(Arr, 17, 18, 0, 0)
                                CAD.AddLine(Arr, 19, 20, 0, 0)
                            End If

                            If mG.Checked Then
                                If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                                CAD.AddLwPolyline(Arr, 23, 25, False)
                                CAD.AddLwPolyline(Arr, 26, 28, False)
                            End If
                            If mM.Checked Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(Arr, 1, 2, 0, 0)
                            End If
                            If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddLine(Arr, 21, 22, 0, 0)

                        ' Top view of the slotted heads. Here HW is the head radius dk/2 and HFw
                        ' half the slot width n, unlike in the front view. h is where the slot
                        ' edges meet the head circle: ISO2009 size 5 (dk 9.3, n 1.2) gives
                        ' sqrt(4.65² - 0.6²) ≈ 4.611.
                        Case "ISO2009_2", "ISO2010_2"                 'Draufsicht
                            Grad = 0
                            Dim h As Double = Math.Sqrt((o / 2) ^ 2 - (t / 2) ^ 2),
                                HW As Double = o / 2,
                                HFw As Double = t / 2,
                                Arr(16, 3) As Double

                            Arr(0, 0) = fb(0)                   'Offset X
                            Arr(0, 1) = fb(1)                   'Offset Y
                            Arr(0, 2) = fb(2)                   'Offset Z

                            ' The centre cross 1 to 2 and 3 to 4 reaches DeltaY beyond the head
                            ' circle.
                            Arr(1, 0) = Arr(0, 0) - DeltaY - HW      'Mittellinien
                            Arr(1, 1) = Arr(0, 1)
                            Arr(1, 2) = Arr(0, 2)

                            Arr(2, 0) = Arr(0, 0) + DeltaY + HW
                            Arr(2, 1) = Arr(0, 1)
                            Arr(2, 2) = Arr(0, 2)

                            Arr(3, 0) = Arr(0, 0)
                            Arr(3, 1) = Arr(0, 1) + DeltaY + HW
                            Arr(3, 2) = Arr(0, 2)

                            Arr(4, 0) = Arr(0, 0)
                            Arr(4, 1) = Arr(0, 1) - DeltaY - HW
                            Arr(4, 2) = Arr(0, 2)

                            ' The closed polyline 5 to 13 follows the slot edges and the head
                            ' arcs; bulges are set on points 6 and 10, and 7, 8, 11 and 12 end the
                            ' slot half a slot width inside the circle.
                            Arr(5, 0) = Arr(0, 0) - h           'Kreisdurchbruch
                            Arr(5, 1) = Arr(0, 1) + HFw
                            Arr(5, 2) = fb(2)

                            Arr(6, 0) = Arr(0, 0) + h           'Kreisdurchbruch
                            Arr(6, 1) = Arr(0, 1) + HFw
                            Arr(6, 2) = fb(2)

                            Arr(7, 0) = Arr(0, 0) + HW - HFw    'Schlitz
                            Arr(7, 1) = Arr(5, 1)
                            Arr(7, 2) = fb(2)

                            Arr(8, 0) = Arr(7, 0)
                            Arr(8, 1) = Arr(0, 1) - HFw
                            Arr(8, 2) = fb(2)

                            Arr(9, 0) = Arr(6, 0)
                            Arr(9, 1) = Arr(8, 1)
                            Arr(9, 2) = fb(2)

                            Arr(10, 0) = Arr(5, 0)
                            Arr(10, 1) = Arr(8, 1)
                            Arr(10, 2) = fb(2)

                            Arr(11, 0) = Arr(0, 0) - HW + HFw
                            Arr(11, 1) = Arr(8, 1)
                            Arr(11, 2) = fb(2)

                            Arr(12, 0) = Arr(11, 0)
                            Arr(12, 1) = Arr(5, 1)
                            Arr(12, 2) = fb(2)

                            Arr(13, 0) = Arr(5, 0)
                            Arr(13, 1) = Arr(5, 1)
                            Arr(13, 2) = Arr(5, 2)

                            Arr(6, 3) = -CAD.AbstandInAusbuchtung(Arr, 5, 6, HW - t / 2)
                            Arr(10, 3) = -CAD.AbstandInAusbuchtung(Arr, 9, 10, HW - t / 2)

                            If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)

                            CAD.AddLwPolyline(Arr, 5, 13, True)
                            CAD.AddLine(Arr, 5, 6, 0, 0)
                            CAD.AddLine(Arr, 10, 9, 0, 0)
                            If mM.Checked Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(Arr, 1, 2, 0, 0)
                                CAD.AddLine(Arr, 3, 4, 0, 0)
                            End If

                        ' Top view of the socket head: a circle of radius dk/2 and a hexagon from
                        ' SW, both centred on the origin.
                        Case "ISO10642_2"                 'DIN7991 Draufsicht
                            Grad = 0
                            Dim HW As Double = o / 2,
                                Arr(16, 3) As Double

                            Arr(0, 0) = fb(0)                   'Offset X
                            Arr(0, 1) = fb(1)                   'Offset Y
                            Arr(0, 2) = fb(2)                   'Offset Z

                            Arr(1, 0) = Arr(0, 0) - DeltaY - HW      'Mittellinien
                            Arr(1, 1) = Arr(0, 1)
                            Arr(1, 2) = Arr(0, 2)

                            Arr(2, 0) = Arr(0, 0) + DeltaY + HW
                            Arr(2, 1) = Arr(0, 1)
                            Arr(2, 2) = Arr(0, 2)

                            Arr(3, 0) = Arr(0, 0)
                            Arr(3, 1) = Arr(0, 1) + DeltaY + HW
                            Arr(3, 2) = Arr(0, 2)

                            Arr(4, 0) = Arr(0, 0)
                            Arr(4, 1) = Arr(0, 1) - DeltaY - HW
                            Arr(4, 2) = Arr(0, 2)

                            Arr(5, 0) = Arr(0, 0)               'Kopfkreis
                            Arr(5, 1) = Arr(0, 1)
                            Arr(5, 2) = fb(2)
                            Arr(5, 3) = HW

                            Arr(6, 0) = Arr(0, 0)               'Innensechskant
                            Arr(6, 1) = Arr(0, 1)
                            Arr(6, 2) = fb(2)
                            Arr(6, 3) = WfT

                            If Not vZ.Checked Then Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True) Else Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
                            CAD.AddCircle(Arr, 5)
                            CAD.AddPolygon6(Arr, 6, "P")
                            If mM.Checked Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(Arr, 1, 2, 0, 0)
                                CAD.AddLine(Arr, 3, 4, 0, 0)
                            End If

                        ' 3D body of the slotted heads. In paper space the saved CAD state is
                        ' restored and the method leaves without drawing. Otherwise a profile is
                        ' revolved, thread grooves and slot are subtracted, and the results are
                        ' rotated 90° about X.
                        Case "ISO2009_3", "ISO2010_3"                 '3D
                            Grad = 0
                            If CAD.ImPapierbereich() Then
                                CAD.AltParameterSetzen()
                                CAD.BksSetzen()
                                CAD.ZurückEnde()
                                Fenster.EinAus(Me, True, True)
                                Exit Sub
                            End If
                            Dim HK As Double = o / 2,
                                HW As Double = HB / 2,
                                HFw As Double = Fasung / 2,
                                Fchr As Double = 0.017453292519943295,
                                HWL As Double = t / 2,
                                ArrowL As Double = bb * 2.5
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            Dim Arr(10, 3) As Double
                            ' Row 0 holds the vector (0, 1, 0) and row 1 the origin; both rows are
                            ' passed with the profile region to AddRevolvedSolid.
                            Arr(0, 0) = 0
                            Arr(0, 1) = 1
                            Arr(0, 2) = 0

                            Arr(1, 0) = fb(0)
                            Arr(1, 1) = fb(1)
                            Arr(1, 2) = fb(2)

                            ' Profile 1 to 10: axis top, head corner, cone corner, head bottom on
                            ' d1, thread end, runout end on d, chamfer start, tip, axis at the tip
                            ' and back to the start; the bmin rule and 45° chamfer match the front
                            ' view, shifted by z.
                            Arr(2, 0) = Arr(1, 0) + HK
                            Arr(2, 1) = Arr(1, 1) - z
                            Arr(2, 2) = Arr(1, 2)

                            Arr(4, 0) = Arr(1, 0) + HFw
                            Arr(4, 1) = Arr(1, 1) - s - z
                            Arr(4, 2) = Arr(1, 2)

                            Dim PG As Array = CAD.Inters(Arr, 2, Nothing, 270 * Fchr, 4, Nothing, 45 * Fchr, 3)      'Punkt für die abgeschrägte Kante
                            Arr(3, 0) = PG(0)
                            Arr(3, 1) = PG(1)
                            Arr(3, 2) = PG(2)

                            If Bl >= e And Not e = 0 Then
                                Arr(5, 0) = Arr(4, 0)
                                Arr(5, 1) = Arr(1, 1) - Bl - z + d + ArrowL
                                Arr(5, 2) = Arr(1, 2)
                            Else
                                Arr(5, 0) = Arr(4, 0)
                                Arr(5, 1) = Arr(4, 1) - 0.01
                                Arr(5, 2) = Arr(1, 2)
                            End If

                            Arr(6, 0) = Arr(1, 0) + HW
                            Arr(6, 1) = Arr(5, 1) - ArrowL
                            Arr(6, 2) = Arr(1, 2)

                            Arr(7, 0) = Arr(6, 0)
                            Arr(7, 1) = Arr(1, 1) - Bl - z + HW - HFw
                            Arr(7, 2) = Arr(1, 2)

                            Arr(8, 0) = Arr(4, 0)
                            Arr(8, 1) = Arr(1, 1) - Bl - z
                            Arr(8, 2) = Arr(1, 2)

                            Arr(9, 0) = Arr(1, 0)
                            Arr(9, 1) = Arr(8, 1)
                            Arr(9, 2) = Arr(1, 2)

                            Arr(10, 0) = Arr(1, 0)
                            Arr(10, 1) = Arr(1, 1)
                            Arr(10, 2) = Arr(1, 2)

                            If "ISO2010_3" = Ansicht Then Arr(2, 3) = -CAD.AbstandInAusbuchtung(Arr, 1, 2, o * 0.028950819)
                            Körper = CAD.AddRevolvedSolid(CAD.AddRegion(Arr, 1, 10), Arr, 1, 0)

                            ' Thread grooves: HbL is the groove depth (d - d1)/2 from the thread
                            ' list columns. Without a partial thread d is recomputed so the
                            ' grooves fill the shank below the head.
                            If mG.Checked Then                            'Gewinde
                                Dim HbL As Double = (HB - Fasung) / 2       'Gewindetiefe
                                If Bl >= e And Not e = 0 Then
                                    d = d
                                Else
                                    d = Bl - s - z - ArrowL - HbL
                                End If
                                ' g = 6 reserves rows 0 to 5 (axis vector, origin and the cutter
                                ' rectangle) ahead of the teeth.
                                Dim g As Int16 = 6
                                ' Four points per pitch plus g. Example d 38, HbL 0.5, ArrowL 2,
                                ' pitch 0.8: (38 - 0.5 + 2) / 0.8 = 49.375, truncated to 49, so
                                ' Punkte = 49 * 4 + 6 = 202.
                                Dim Punkte As Int16 = CShort(Fix((d - HbL + ArrowL) / bb) * 4 + g)
                                Dim Fw As Double = AkWahl.Flankenwinkel
                                ' Abstand is the flank rise over depth HbL at half the flank
                                ' angle, FaseL the flat remainder; two of each give exactly one
                                ' pitch. Example 60° and HbL 0.5: Abstand ≈ 0.289, and with pitch
                                ' 0.8 FaseL ≈ 0.111.
                                Dim Abstand As Double = Math.Tan(0.017453292519943295 * Fw / 2) * HbL
                                Dim FaseL As Double = bb / 2 - Abstand
                                Dim n As Int16
                                ' ReDim drops the outline points, which the body has already been
                                ' built from.
                                ReDim Arr(Punkte + g + 1, 3)

                                Arr(0, 0) = 0
                                Arr(0, 1) = 1
                                Arr(0, 2) = 0

                                Arr(1, 0) = fb(0)
                                Arr(1, 1) = fb(1)
                                Arr(1, 2) = fb(2)

                                ' Points 2 to 5 form a rectangle one unit outside the outer radius
                                ' from the thread top down, so the revolved cutter closes around
                                ' the teeth.
                                Arr(2, 0) = fb(0) + HW
                                Arr(2, 1) = fb(1) - Bl - z + ArrowL + d
                                Arr(2, 2) = fb(2)

                                Arr(3, 0) = Arr(2, 0) + 1
                                Arr(3, 1) = Arr(2, 1)
                                Arr(3, 2) = Arr(2, 2)

                                Arr(4, 0) = Arr(3, 0)
                                Arr(4, 1) = Arr(3, 1) - d - ArrowL + HbL
                                Arr(4, 2) = Arr(2, 2)

                                Arr(5, 0) = Arr(2, 0)
                                Arr(5, 1) = Arr(4, 1)
                                Arr(5, 2) = Arr(2, 2)

                                ' Each pass adds outer, inner, inner, outer points rising by
                                ' FaseL, Abstand, FaseL, Abstand from point 5, one pitch per pass;
                                ' the last pass writes up to Punkte + 3, inside the bound Punkte +
                                ' 7.
                                For n = g To Punkte Step 4
                                    Versatz += FaseL
                                    Arr(n, 0) = fb(0) + HW
                                    Arr(n, 1) = Arr(g - 1, 1) + Versatz
                                    Arr(n, 2) = Arr(1, 2)
                                    Versatz += Abstand
                                    Arr(n + 1, 0) = fb(0) + HFw
                                    Arr(n + 1, 1) = Arr(g - 1, 1) + Versatz
                                    Arr(n + 1, 2) = Arr(1, 2)
                                    Versatz += FaseL
                                    Arr(n + 2, 0) = fb(0) + HFw
                                    Arr(n + 2, 1) = Arr(g - 1, 1) + Versatz
                                    Arr(n + 2, 2) = Arr(1, 2)
                                    Versatz += Abstand
                                    Arr(n + 3, 0) = fb(0) + HW
                                    Arr(n + 3, 1) = Arr(g - 1, 1) + Versatz
                                    Arr(n + 3, 2) = Arr(1, 2)
                                Next

                                ' Point 2 is moved 0.1 outward and copied to Punkte + 1, replacing
                                ' a tooth point, so the region 2 to Punkte + 1 ends where it
                                ' began.
                                Arr(2, 0) = Arr(2, 0) + 0.1
                                Arr(Punkte + 1, 0) = Arr(2, 0)
                                Arr(Punkte + 1, 1) = Arr(2, 1)
                                Arr(Punkte + 1, 2) = Arr(2, 2)

                                Körper = CAD.Subtraction3D(Körper, CAD.AddRevolvedSolid(CAD.AddRegion(Arr, 2, Punkte + 1), Arr, 1, 0))
                            End If

                            'Schlitz
                            Dim Ar2(6, 3) As Double
                            Ar2(0, 0) = fb(0)
                            Ar2(0, 1) = fb(1) + DeltaY
                            Ar2(0, 2) = fb(2)

                            Ar2(1, 0) = fb(0)
                            Ar2(1, 1) = fb(1) - Bl - DeltaY
                            Ar2(1, 2) = fb(2)

                            Ar2(2, 0) = fb(0) - HK
                            Ar2(2, 1) = fb(1)
                            Ar2(2, 2) = fb(2) - HWL

                            Ar2(3, 0) = Ar2(2, 0) + o
                            Ar2(3, 1) = Ar2(2, 1)
                            Ar2(3, 2) = Ar2(2, 2)

                            Ar2(4, 0) = Ar2(3, 0)
                            Ar2(4, 1) = Ar2(2, 1) - w
                            Ar2(4, 2) = Ar2(2, 2)

                            Ar2(5, 0) = Ar2(2, 0)
                            Ar2(5, 1) = Ar2(4, 1)
                            Ar2(5, 2) = Ar2(2, 2)

                            Ar2(6, 0) = Ar2(2, 0)
                            Ar2(6, 1) = Ar2(2, 1)
                            Ar2(6, 2) = Ar2(2, 2)

                            CAD.Subtraction3D(Körper, CAD.AddExtruded(CAD.AddRegion(Ar2, 2, 6), t, 0))
                            If mM.Checked Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(Ar2, 0, 1, 0, 0)
                            End If
                            ' Everything drawn since i, body and centre line, is rotated by π/2
                            ' about X around fb.
                            iEnde = CAD.LetztesElementIndex()
                            CAD.Rotate(i, iEnde, fb, "X"c, 1.5707963267948966)

                        ' 3D body of the socket head. With thread the teeth are part of the
                        ' revolved profile; without, a plain profile 1 to 8 is revolved.
                        Case "ISO10642_3"                 'DIN7991 3D
                            Grad = 0
                            If CAD.ImPapierbereich() Then
                                CAD.AltParameterSetzen()
                                CAD.BksSetzen()
                                CAD.ZurückEnde()
                                Fenster.EinAus(Me, True, True)
                                Exit Sub
                            End If
                            Dim HK As Double = o / 2,
                                HW As Double = HB / 2,
                                HFw As Double = Fasung / 2,
                                Fchr As Double = 0.017453292519943295,
                                d6 As Double = WfT * 0.5774 / 2,
                                dR As Double = WfT * 1.1544 / 2,
                                ArrowL As Double = bb * 2.5
                            w = s / 3 * 2
                            Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
                            If mG.Checked Then                            'Gewinde
                                Dim HbL As Double = (HB - Fasung) / 2       'Gewindetiefe
                                Dim Fw As Double = AkWahl.Flankenwinkel
                                Dim Abstand As Double = Math.Tan(0.017453292519943295 * Fw / 2) * HbL
                                Dim FaseL As Double = bb / 2 - Abstand
                                Dim n As Int16
                                Dim g As Int16 = 6
                                Dim Punkte As Int16
                                ' Same thread length rule as in the socket front view.
                                Select Case Bl
                                    Case Is >= bLage
                                        d = d
                                    Case Is <= Länge1L
                                        d = Bl - s - Länge1
                                End Select
                                ' Counted from d - HbL without ArrowL; with d 16.6, HbL 0.25 and
                                ' pitch 0.5 this gives Fix(32.7) = 32, so Punkte = 134.
                                Punkte = CShort(Fix((d - HbL) / bb) * 4 + g)
                                Dim Ar(Punkte + g, 3) As Double

                                Ar(0, 0) = 0
                                Ar(0, 1) = 1
                                Ar(0, 2) = 0

                                Ar(1, 0) = fb(0)
                                Ar(1, 1) = fb(1)
                                Ar(1, 2) = fb(2)

                                Ar(2, 0) = Ar(1, 0) + HK
                                Ar(2, 1) = Ar(1, 1)
                                Ar(2, 2) = Ar(1, 2)

                                Ar(4, 0) = Ar(1, 0) + HW
                                Ar(4, 1) = Ar(1, 1) - s
                                Ar(4, 2) = Ar(1, 2)

                                Dim PG As Array = CAD.Inters(Ar, 2, Nothing, 270 * Fchr, 4, Nothing, 45 * Fchr, 3)
                                Ar(3, 0) = PG(0)
                                Ar(3, 1) = PG(1)
                                Ar(3, 2) = PG(2)

                                Ar(5, 0) = Ar(1, 0) + HW
                                Ar(5, 1) = Ar(1, 1) - Bl + ArrowL + d
                                Ar(5, 2) = Ar(1, 2)

                                Ar(6, 0) = Ar(1, 0) + HFw
                                Ar(6, 1) = Ar(1, 1) - Bl + d
                                Ar(6, 2) = Ar(1, 2)

                                ' The tail points Punkte + 1 to Punkte + 4 are set first: chamfer
                                ' start on d, tip on d1, axis at the tip and axis at the top,
                                ' closing the region.
                                Ar(Punkte + 3, 0) = Ar(1, 0)
                                Ar(Punkte + 3, 1) = Ar(1, 1) - Bl
                                Ar(Punkte + 3, 2) = Ar(1, 2)

                                Ar(Punkte + 1, 0) = Ar(1, 0) + HW
                                Ar(Punkte + 1, 1) = Ar(1, 1) - Bl + HW - HFw
                                Ar(Punkte + 1, 2) = Ar(1, 2)

                                Ar(Punkte + 2, 0) = Ar(1, 0) + HFw
                                Ar(Punkte + 2, 1) = Ar(Punkte + 3, 1)
                                Ar(Punkte + 2, 2) = Ar(1, 2)

                                Ar(Punkte + 4, 0) = Ar(1, 0)
                                Ar(Punkte + 4, 1) = Ar(1, 1)
                                Ar(Punkte + 4, 2) = Ar(1, 2)

                                ' Filled downward from Punkte to 7 in groups of inner, inner,
                                ' outer, outer, each group one pitch higher, starting at the
                                ' chamfer start; points 5 and 6 above finish the thread at the
                                ' runout.
                                For n = Punkte To g + 1 Step -4
                                    Versatz2 += Abstand
                                    Ar(n, 0) = Ar(Punkte + 2, 0)
                                    Ar(n, 1) = Ar(Punkte + 1, 1) + Versatz2
                                    Ar(n, 2) = Ar(1, 2)
                                    Versatz2 += FaseL
                                    Ar(n - 1, 0) = Ar(Punkte + 2, 0)
                                    Ar(n - 1, 1) = Ar(Punkte + 1, 1) + Versatz2
                                    Ar(n - 1, 2) = Ar(1, 2)
                                    Versatz2 += Abstand
                                    Ar(n - 2, 0) = Ar(Punkte + 1, 0)
                                    Ar(n - 2, 1) = Ar(Punkte + 1, 1) + Versatz2
                                    Ar(n - 2, 2) = Ar(1, 2)
                                    Versatz2 += FaseL
                                    Ar(n - 3, 0) = Ar(Punkte + 1, 0)
                                    Ar(n - 3, 1) = Ar(Punkte + 1, 1) + Versatz2
                                    Ar(n - 3, 2) = Ar(1, 2)
                                Next

                                ' The region from 1 to Punkte + 4 holds axis top, head, thread and
                                ' tail points in order.
                                Körper = CAD.AddRevolvedSolid(CAD.AddRegion(Ar, 1, Punkte + 4), Ar, 1, 0)
                            Else
                                Dim Ar(30, 3) As Double
                                Ar(0, 0) = 0
                                Ar(0, 1) = 1
                                Ar(0, 2) = 0

                                Ar(1, 0) = fb(0)
                                Ar(1, 1) = fb(1)
                                Ar(1, 2) = fb(2)

                                Ar(2, 0) = Ar(1, 0) + HK
                                Ar(2, 1) = Ar(1, 1)
                                Ar(2, 2) = Ar(1, 2)

                                Ar(4, 0) = Ar(1, 0) + HW
                                Ar(4, 1) = Ar(1, 1) - s
                                Ar(4, 2) = Ar(1, 2)

                                Dim PG As Array = CAD.Inters(Ar, 2, Nothing, 270 * Fchr, 4, Nothing, 45 * Fchr, 3)
                                Ar(3, 0) = PG(0)
                                Ar(3, 1) = PG(1)
                                Ar(3, 2) = PG(2)

                                Ar(5, 0) = Ar(1, 0) + HW
                                Ar(5, 1) = Ar(1, 1) - Bl + HW - HFw
                                Ar(5, 2) = Ar(1, 2)

                                Ar(6, 0) = Ar(1, 0) + HFw
                                Ar(6, 1) = Ar(1, 1) - Bl
                                Ar(6, 2) = Ar(1, 2)

                                Ar(7, 0) = Ar(1, 0)
                                Ar(7, 1) = Ar(6, 1)
                                Ar(7, 2) = Ar(1, 2)

                                Ar(8, 0) = Ar(1, 0)
                                Ar(8, 1) = Ar(1, 1)
                                Ar(8, 2) = Ar(1, 2)

                                Körper = CAD.AddRevolvedSolid(CAD.AddRegion(Ar, 1, 8), Ar, 1, 0)
                            End If

                            'Innensechskant
                            Dim Ar2(2, 3) As Double
                            Ar2(0, 0) = fb(0)
                            Ar2(0, 1) = fb(1) + DeltaY
                            Ar2(0, 2) = fb(2)

                            Ar2(1, 0) = fb(0)
                            Ar2(1, 1) = fb(1) - Bl - DeltaY
                            Ar2(1, 2) = fb(2)

                            Ar2(2, 0) = fb(0)
                            Ar2(2, 1) = fb(1)
                            Ar2(2, 2) = fb(2)
                            Ar2(2, 3) = WfT

                            If mM.Checked Then
                                Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
                                CAD.AddLine(Ar2, 0, 1, 0, 0)
                            End If
                            ' The rotation runs before the socket prism is made, so the prism,
                            ' extruded by -2k/3, is outside the rotated range.
                            iEnde = CAD.LetztesElementIndex()
                            CAD.Rotate(i, iEnde, fb, "X"c, 1.5707963267948966)
                            CAD.Subtraction3D(Körper, CAD.AddExtruded(CAD.AddPolygon6(Ar2, 2, "R"), -s / 3 * 2, 0))
                    End Select

                    ' iEnde now covers everything drawn in the chosen case.
                    iEnde = CAD.LetztesElementIndex()
                    ' View 3 uses the 3D block calls, other views the 2D ones; mode 1 differs from
                    ' mode 0 by the True flag, and mode 2 replaces through Tauschen.
                    If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = "3" Then
                        Select Case WieErstellen
                            Case 0              'Einfügen
                                Block.Einfügen("", Nothing, i, iEnde, KeyAsk, Normbezeichnung, Grad, 1, False, "", Nothing, Nothing, True)
                            Case 1              'Mehrfach Einfügen
                                Block.Einfügen("", Nothing, i, iEnde, KeyAsk, Normbezeichnung, Grad, 1, True, "", Nothing, Nothing, True)
                            Case 2              'Ersetzen
                                Block.Tauschen(Nothing, i, iEnde, KeyAsk, Normbezeichnung, -1, 1, False, "", Nothing)
                        End Select
                    Else
                        Select Case WieErstellen
                            Case 0              'Einfügen
                                Block.Einfügen2d("", Nothing, i, iEnde, KeyAsk, Normbezeichnung, Grad, 1, False, "", Nothing, Nothing)
                            Case 1              'Mehrfach Einfügen
                                Block.Einfügen2d("", Nothing, i, iEnde, KeyAsk, Normbezeichnung, Grad, 1, True, "", Nothing, Nothing)
                            Case 2              'Ersetzen
                                Block.Tauschen2d(Nothing, i, iEnde, KeyAsk, Normbezeichnung, "", Nothing, Nothing)
                        End Select
                    End If
                    ' Restores the saved CAD state in the same order as the paper-space exits,
                    ' then shows the form again.
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True)
                End If
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
