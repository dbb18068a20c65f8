' Provides a tool window for keyways to DIN6885 parts 1 to 3 and draws the chosen keyway into the
' active CAD document. Load applies stored settings to the controls. Shown builds the
' standard/variant tree (L0) and then ListeEinlesen fills the size grid (L1), the length list and
' the dimension inputs from the row picked for that standard. Tree, grid and input changes are
' written straight to the registry under Key. The NutErstellen routines draw the geometry through
' Nut6885Zeichnen and turn the new entities into a block or solid. The aktuall flag is shared by
' all handlers: while it is False, programmatic control changes are neither saved nor passed on to
' the grid.
Namespace ZendeRo_Win_25
Public Class Nut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registry section under which every form-specific setting and the window layout are stored.
    ''' </summary>
    Public Const Key As String = "Z_NU"
    ''' <summary>
    ''' Stays False until Nut_Shown has finished, and ListeEinlesen, mnuTsMin and the diameter clamp
    ''' turn it off for a while. This stops handlers from writing to the registry or re-selecting
    ''' grid rows while the code itself sets control values.
    ''' </summary>
    Public aktuall As Boolean
    Private Const FensterArt As Windows.Forms.FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' Default values are registered before any of them is read further down, so the reads below
    ''' find an entry for each name even on first start.
    ''' </summary>
    Private Sub Nuten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 350)
        Reg.Vorgabe(Key, "Wmax", 650)
        Reg.Vorgabe(Key, "Hmin", 600)
        Reg.Vorgabe(Key, "Hmax", 600)
        Reg.Vorgabe(Key, "D_W2", "6")
        Reg.Vorgabe(Key, "L_W2", "6")
        Reg.Vorgabe(Key, "T_W2", "1,2")
        Reg.Vorgabe(Key, "mN", False)
        Reg.Vorgabe(Key, "N_W2", "0")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        ' BroPos holds the tree node's FullPath plus a backslash and the node index. Only the text
        ' before the first backslash (here DIN6885-1) is used to choose the size list.
        Reg.Vorgabe(Key, "BroPos", "DIN6885-1\1")
        ' The selected grid row is kept per standard under "L1_Pos_" plus the standard name, so
        ' each standard restores its own row.
        Reg.Vorgabe(Key, "L1_Pos_DIN6885-1", 2)

        Text = Sp.Nu(0) &
            Programm.Überschrift
        Visible = False

        ' Tooltips and the control box depend on the global option mTT in section O_EI, not on
        ' this form's Key.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.A(67))            'Infobild()
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsOK0.ToolTipText = "Fügt die gewählte Nut ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte Nut mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Nut."
            mnuTsErw.ToolTipText = Sp.A(25) 'Infobereich aktuelle Auswahl aufklappen.
            mnuTsFix.ToolTipText = Sp.A(26) 'Infobereich aktuelle Auswahl fixieren.
            mnuTsMin.ToolTipText = Sp.A(27) 'Infobereich aktuelle Auswahl minimieren.
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29) 'Einstellungen schließen.
        Else
            ControlBox = False
            TT.Active = False
        End If
        mM.Text = Sp.A(1) 'M
        vZ.Text = Sp.A(0) 'verdeckte Linie
        mB.Text = Sp.A(2) 'Bemaßung

        mnuTS.Cursor = Cursors.Hand

        ' The final True is the initial call. BrowserMGT_Click passes False to toggle.
        Fu.BrowserUmschaltenMitBilderText(Me, L0, ImageListFürMenü, 35, BrowserMGT, True)

        ' The try blocks ignore a stored value that cannot be converted or that the numeric
        ' control rejects. The control then keeps its designer value.
        Try
            D_W2.Value = CDec(Reg.Lesen(Key, "D_W2"))
        Catch ex As Exception
        End Try
        Try
            L_W2.Value = CDec(Reg.Lesen(Key, "L_W2"))
        Catch ex As Exception
        End Try
        Try
            T_W2.Value = CDec(Reg.Lesen(Key, "T_W2"))
        Catch ex As Exception
        End Try

        ' The count field N_W2 is editable only while mN is checked. mN_CheckedChanged keeps this
        ' rule later on.
        mN.Checked = CBool(Reg.Lesen(Key, "mN"))
        N_W2.Enabled = mN.Checked
        N_W2.Value = CDec(Reg.Lesen(Key, "N_W2"))

        ' The line-type and dimension options are shared settings in O_EI, and Nut6885Zeichnen
        ' reads its spacings from the same section.
        mM.Checked = CBool(Reg.Lesen("O_EI", "mM"))
        vZ.Checked = CBool(Reg.Lesen("O_EI", "vZ"))
        mB.Checked = CBool(Reg.Lesen("O_EI", "mB"))
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, 4)

    End Sub

    ''' <summary>
    ''' The tree is built first because ListeEinlesen reads L0.SelectedNode, which
    ''' Fu.BrowserPosSetzen restores at the end of BrowserAnzeige. aktuall is set last, so filling
    ''' the controls writes nothing back.
    ''' </summary>
    Private Sub Nut_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call BrowserAnzeige()
        Call ListeEinlesen(True)
        aktuall = True
    End Sub

    Private Sub Bohrungen_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Call Fu.HilfeDateiStart("nuten.html")
    End Sub
    Private Sub Übersicht_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    ''' <summary>
    ''' A window fixed through mnuTsFix is not closed by ESC.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Me.Close()
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CType(InfoBild.Tag, String), InfoBild.BackColor, Nothing)
    End Sub
    ''' <summary>
    ''' Window moves and resizes are passed to Fenster only after the form is fully shown, so the
    ''' layout applied during Load is not saved back at once.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub SplitterMoved_Resize(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Fu.BrowserUmschaltenMitBilderText(Me, L0, ImageListFürMenü, 35, BrowserMGT, False)
        Call BrowserAnzeige()
    End Sub
    ''' <summary>
    ''' Builds three identical root groups, one per standard. Each has a Welle (Tag "W") and a
    ''' Bohrung (Tag "B") group, and each group has four leaves whose names end in _2 to _5.
    ''' NutErstellen and Nut6885Zeichnen pick the variant from that name suffix, and ListeEinlesen
    ''' picks shaft or bore from the Tag.
    ''' </summary>
    Private Sub BrowserAnzeige()
        Dim F0 As TreeNode
        Dim F1, F2 As TreeNode
        Dim D As String
        Dim REIHE As Short = CShort(Reg.Lesen(Key, "REIHE"))

        L0.Nodes.Clear()
        D = "DIN6885-1"
        F0 = L0.Nodes.Add(D, D, 0, 0)
        F0.Tag = ""
        F1 = F0.Nodes.Add(D & "_1", "Welle", 3, 3)
        F1.Tag = "W"
        F2 = F1.Nodes.Add(D & "_2", Sp.A(97), 5, 5) 'Profil flach
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_3", Sp.A(99), 0, 0) 'Profil abgerundet
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_4", Sp.A(98), 6, 6) 'Welle
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_5", "3D", 7, 7) '3D
        F2.Tag = "W"
        ' In program mode 0 the last leaf of the group (the 3D entry) is greyed out and retagged
        ' "2D". It then matches neither "W" nor "B" in ListeEinlesen, so depth and picture are
        ' left unchanged.
        If Programm.ProgArtWahl = 0 Then 'Auf 2D kein 3D
            F1.Nodes(F1.Nodes.Count - 1).ForeColor = Color.Gray
            F1.Nodes(F1.Nodes.Count - 1).Tag = "2D"
        End If
        F1 = F0.Nodes.Add(D & "_1", "Bohrung", 4, 4)
        F1.Tag = "B"
        F2 = F1.Nodes.Add(D & "_2", Sp.A(97), 5, 5)
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_3", Sp.A(99), 0, 0)
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_4", Sp.A(98), 8, 8) 'Achse"
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_5", "3D", 7, 7)
        F2.Tag = "B"
        If Programm.ProgArtWahl = 0 Then 'Auf 2D kein 3D
            F1.Nodes(F1.Nodes.Count - 1).ForeColor = Color.Gray
            F1.Nodes(F1.Nodes.Count - 1).Tag = "2D"
        End If

        D = "DIN6885-2"
        F0 = L0.Nodes.Add(D, D, 1, 1)
        F0.Tag = ""
        F1 = F0.Nodes.Add(D & "_1", "Welle", 3, 3)
        F1.Tag = "W"
        F2 = F1.Nodes.Add(D & "_2", Sp.A(97), 5, 5)
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_3", Sp.A(99), 0, 0)
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_4", Sp.A(98), 6, 6)
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_5", "3D", 7, 7)
        F2.Tag = "W"
        If Programm.ProgArtWahl = 0 Then 'Auf 2D kein 3D
            F1.Nodes(F1.Nodes.Count - 1).ForeColor = Color.Gray
            F1.Nodes(F1.Nodes.Count - 1).Tag = "2D"
        End If
        F1 = F0.Nodes.Add(D & "_1", "Bohrung", 4, 4)
        F1.Tag = "B"
        F2 = F1.Nodes.Add(D & "_2", Sp.A(97), 5, 5)
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_3", Sp.A(99), 0, 0)
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_4", Sp.A(98), 8, 8) 'Achse"
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_5", "3D", 7, 7)
        F2.Tag = "B"
        If Programm.ProgArtWahl = 0 Then 'Auf 2D kein 3D
            F1.Nodes(F1.Nodes.Count - 1).ForeColor = Color.Gray
            F1.Nodes(F1.Nodes.Count - 1).Tag = "2D"
        End If

        D = "DIN6885-3"
        F0 = L0.Nodes.Add(D, D, 2, 2)
        F0.Tag = ""
        F1 = F0.Nodes.Add(D & "_1", "Welle", 3, 3)
        F1.Tag = "W"
        F2 = F1.Nodes.Add(D & "_2", Sp.A(97), 5, 5)
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_3", Sp.A(99), 0, 0)
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_4", Sp.A(98), 6, 6)
        F2.Tag = "W"
        F2 = F1.Nodes.Add(D & "_5", "3D", 7, 7)
        F2.Tag = "W"
        If Programm.ProgArtWahl = 0 Then 'Auf 2D kein 3D
            F1.Nodes(F1.Nodes.Count - 1).ForeColor = Color.Gray
            F1.Nodes(F1.Nodes.Count - 1).Tag = "2D"
        End If
        F1 = F0.Nodes.Add(D & "_1", "Bohrung", 4, 4)
        F1.Tag = "B"
        F2 = F1.Nodes.Add(D & "_2", Sp.A(97), 5, 5)
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_3", Sp.A(99), 0, 0)
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_4", Sp.A(98), 8, 8) 'Achse"
        F2.Tag = "B"
        F2 = F1.Nodes.Add(D & "_5", "3D", 7, 7)
        F2.Tag = "B"
        If Programm.ProgArtWahl = 0 Then 'Auf 2D kein 3D
            F1.Nodes(F1.Nodes.Count - 1).ForeColor = Color.Gray
            F1.Nodes(F1.Nodes.Count - 1).Tag = "2D"
        End If
        Call Fu.BrowserPosSetzen(Me, L0, Key)
    End Sub
    ''' <summary>
    ''' Example: picking the first leaf under Welle of DIN6885-2 stores "DIN6885-2\Welle\&lt;leaf
    ''' text&gt;\0". The grid is then rebuilt for DIN6885-2.
    ''' </summary>
    Private Sub L_Afterselect(sender As Object, e As TreeViewEventArgs) Handles L0.AfterSelect
        If aktuall Then
            Call Reg.Schreiben(Key, "BroPos", e.Node.FullPath & "\" & e.Node.Index.ToString)
            Call ListeEinlesen(True)
        End If
    End Sub
    Private Sub L0_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles L0.NodeMouseDoubleClick
        ' Only a level-2 leaf (a concrete variant) inserts a keyway, and it does so once (mode 0).
        If L0.SelectedNode.Level = 2 Then Call NutErstellen(0)
    End Sub

    ''' <summary>
    ''' Stores the diameter and selects the grid row whose "low-high" range in cell 0 contains it.
    ''' Example: with rows "6-8" and "8-10", 9 selects "8-10" and 8 selects "6-8". Selecting a row
    ''' fires L1_SelectionChanged, which rewrites D_W1 to that row's start value.
    ''' </summary>
    Private Sub D_W1_ValueChanged(sender As Object, e As EventArgs) Handles D_W1.ValueChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "D_W1", D_W1.Value)
            Dim Z As Short
            Dim F As Decimal = D_W1.Value
            Dim G() As String

            For Z = 0 To L1.Rows.Count - 1
                G = L1.Rows.Item(Z).Cells(0).Value.Split("-")
                ' A diameter below the first row's lower bound, for example 5 against "6-8", is
                ' raised to 6. aktuall is off during that change so this handler does not run
                ' again.
                If CInt(G(0)) > F And Z = 0 Then
                    aktuall = False
                    D_W1.Value = CDec(G(0))
                    aktuall = True
                    L1.Rows(Z).Selected = True
                    Exit For
                End If
                If CInt(G(0)) < F And CInt(G(1)) > F Then
                    L1.Rows(Z).Selected = True
                    Exit For
                End If
                If CInt(G(0)) < F And CInt(G(1)) >= F Then
                    L1.Rows(Z).Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick a circle or arc in the drawing and takes twice its radius as the diameter
    ''' (radius 12.5 gives 25). The form is switched off with Fenster.EinAus during the pick and
    ''' back on afterwards.
    ''' </summary>
    Private Sub D_M1_Click(sender As Object, e As EventArgs) Handles D_M1.Click
        If CAD.Start(True, True, Nothing) Then
            Call Fenster.EinAus(Me, False, True)

            Dim WaehlKreis As Object
            ' A cancelled pick or an entity without the expected properties throws. This is
            ' caught, so D_W1 stays unchanged.
            Try
                Call BCadObj.ActiveDocument.Utility.GetEntity(WaehlKreis, Nothing, "Wähle einen Kreis oder Bogen")
                If WaehlKreis.ObjectName = "AcDbCircle" Or WaehlKreis.ObjectName = "AcDbArc" Then
                    D_W1.Value = CDec(WaehlKreis.radius * 2)
                End If
            Catch ex As Exception
                WaehlKreis = Nothing
            End Try

            Call Fenster.EinAus(Me, True, True)
        End If
    End Sub
    Private Sub D_W2_ValueChanged(sender As Object, e As EventArgs) Handles D_W2.ValueChanged, D_W2.TextChanged
        If aktuall Then Call Reg.Schreiben(Key, "D_W2", D_W2.Value)
    End Sub
    Private Sub D_M_Click(sender As Object, e As EventArgs) Handles D_M2.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, D_W2)
    End Sub
    ''' <summary>
    ''' Choosing a standard length copies it into L_W2, whose own handler then stores it.
    ''' </summary>
    Private Sub L_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L_L.SelectedIndexChanged, L_L.TextChanged
        If aktuall Then L_W2.Value = CDec(Me.L_L.Text)
    End Sub
    Private Sub L_W2_ValueChanged(sender As Object, e As EventArgs) Handles L_W2.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "L_W2", L_W2.Value)
    End Sub
    Private Sub L_M_Click(sender As Object, e As EventArgs) Handles L_M.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, L_W2)
    End Sub
    ''' <summary>
    ''' T_W1 is mirrored into T_W2. Only T_W2 is stored and used for drawing.
    ''' </summary>
    Private Sub T_W1_ValueChanged(sender As Object, e As EventArgs) Handles T_W1.ValueChanged
        If aktuall Then T_W2.Value = T_W1.Value
    End Sub
    Private Sub T_W2_ValueChanged(sender As Object, e As EventArgs) Handles T_W2.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "T_W2", T_W2.Value)
    End Sub
    Private Sub T_M_Click(sender As Object, e As EventArgs) Handles T_M.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, T_W2)
    End Sub
    Private Sub mN_CheckedChanged(sender As Object, e As EventArgs) Handles mN.CheckedChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "mN", mN.Checked)
            ' Reads the flag back from the registry and enables the count field from it.
            N_W2.Enabled = CBool(Reg.Lesen(Key, "mN"))
        End If
    End Sub
    Private Sub N_W2_ValueChanged(sender As Object, e As EventArgs) Handles N_W2.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "N_W2", N_W2.Value)
    End Sub
    Private Sub N_M_Click(sender As Object, e As EventArgs) Handles N_M.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, N_W2)
    End Sub

    Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged
        If aktuall Then Call Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub

    Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Call Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    Private Sub mB_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mB.CheckedChanged
        If aktuall Then Call Reg.Schreiben("O_EI", "mB", mB.Checked)
    End Sub
    ''' <summary>
    ''' An empty selection occurs while ListeEinlesen clears the rows. It is ignored because the
    ''' code below needs a selected row.
    ''' </summary>
    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        If L1.SelectedRows.Count = 0 Then Exit Sub
        If aktuall Then
            Dim W As String = Reg.Lesen(Key, "BroPos")
            ' Strips BroPos down to the standard name, for example "DIN6885-1\Welle\...\0" becomes
            ' "DIN6885-1".
            W = W.Substring(0, InStr(W, "\") - 1)
            Call Reg.Schreiben(Key, "L1_Pos_" & W, L1.SelectedRows(0).Index)
            ' False keeps the grid as it is and refreshes only the lengths and dimension values
            ' from the new row.
            Call ListeEinlesen(False)
        End If
    End Sub
    ''' <summary>
    ''' Fills the form from Listen.NutenListen for the current standard. With DatenListAK True the
    ''' grid is rebuilt and the stored row reselected. In every case the length list and D, width,
    ''' length and depth are refreshed from the selected row. aktuall is kept off for the whole run
    ''' and restored to its previous value at the end.
    ''' </summary>
    Private Sub ListeEinlesen(DatenListAK As Boolean)
        Dim ALTaktuall As Boolean = aktuall
        aktuall = False
        Dim Z, I, N As Short
        Dim W As String
        W = Reg.Lesen(Key, "BroPos")
        W = W.Substring(0, InStr(W, "\") - 1)

        Dim D As Definitionen.LiNuten
        D = Listen.NutenListen(W)

        ' Inputs and insert commands are enabled only on a variant leaf. The replace command
        ' (mnuTsOk2) is disabled for the 3D leaves (_5), since NutErstellen has no 3D replace
        ' path.
        If L0.SelectedNode.Level = 2 Then 'Achse
            If L0.SelectedNode.Name.EndsWith("_5") Then
                Me.Panel_Eingabe.Enabled = True
                Me.mnuTsOK0.Enabled = True
                Me.mnuTsOK1.Enabled = True
                Me.mnuTsOk2.Enabled = False
            Else
                Me.Panel_Eingabe.Enabled = True
                Me.mnuTsOK0.Enabled = True
                Me.mnuTsOK1.Enabled = True
                Me.mnuTsOk2.Enabled = True
            End If
        Else
            Me.Panel_Eingabe.Enabled = False
            Me.mnuTsOK0.Enabled = False
            Me.mnuTsOK1.Enabled = False
            Me.mnuTsOk2.Enabled = False
        End If

        If DatenListAK Then
            L1.Rows.Clear()
            L1.Columns.Clear()
            L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            ' Column headers are "|"-separated, and the columns are named LD_00, LD_01 and so on,
            ' so data cells can be addressed by position. Auto-sizing stays off while filling and
            ' is turned on at the end.
            Dim Überschrift() As String = D.Überschrift.Split("|")
            For Z = 0 To Überschrift.Length - 1
                N = L1.Columns.Add("LD_" & Z.ToString.PadLeft(2, "0"), Überschrift(Z).ToString.Trim)
                If Z = 0 Then
                    L1.Columns(N).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Else
                    L1.Columns(N).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next
            ' Rows are separated by "♪" and cells within a row by "|". Cell i goes into column
            ' LD_i.
            Dim Daten() As String = D.Daten.Split("♪")
            For Z = 0 To Daten.Length - 1
                Dim E() As String = Daten(Z).Split("|")
                N = L1.Rows.Add
                For I = 0 To E.Length - 1
                    L1.Rows(N).Cells("LD_" _
                                   & I.ToString.PadLeft(2, "0")).Value = E(I).ToString.Trim
                Next
            Next
            N = CShort(Reg.Lesen(Key, "L1_Pos_" & W))
            ' A stored index of -1 falls back to the first row.
            If N = -1 Then N = 0
            L1.Rows(N).Selected = True
            L1.FirstDisplayedScrollingRowIndex = N
            L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        End If

        ' Offers only the standard lengths from D.Länge that lie within the row's minimum (cell 5)
        ' and maximum (cell 6), both inclusive. Example: lengths 6|8|10|12|14 with min 8 and max
        ' 12 leave 8, 10 and 12, and the first of these is preselected.
        Me.L_L.Items.Clear()
        Dim L_Min As Short = L1.SelectedRows(0).Cells(5).Value
        Dim L_Max As Short = L1.SelectedRows(0).Cells(6).Value
        Dim Länge() As String = D.Länge.Split("|")
        For Z = 0 To Länge.Length - 1
            Dim LE As Integer = Länge(Z)
            If LE < L_Min Then Continue For
            If LE > L_Max Then Continue For
            Me.L_L.Items.Add(Länge(Z).ToString)
        Next
        Me.L_L.SelectedIndex = 0
        Me.L_L.Text = Me.L_L.SelectedItem

        W = L1.SelectedRows(0).Cells(0).Value.ToString '1
        I = InStr(W, "-")
        ' Cell 0 holds "low-high". The first row shows its lower bound as is, and later rows add
        ' 0.1. Example: "8-10" gives 8.1, which lies inside that row under the strict lower-bound
        ' test in D_W1_ValueChanged rather than inside "6-8".
        If L1.SelectedRows(0).Index = 0 Then
            D_W1.Value = W.Substring(0, I - 1).ToString.Trim '1
        Else
            D_W1.Value = CDec(W.Substring(0, I - 1).ToString.Trim) + 0.1  '1
        End If

        ' Width comes from cell 1. Depth comes from cell 3 for shaft nodes and from cell 4 for
        ' bore nodes, and the sketch and depth label change with it.
        D_W2.Value = L1.SelectedRows(0).Cells(1).Value
        L_W2.Value = CDec(Me.L_L.Text)
        Select Case L0.SelectedNode.Tag
            Case "W"
                T_W1.Value = L1.SelectedRows(0).Cells(3).Value
                T_W2.Value = L1.SelectedRows(0).Cells(3).Value
                Call Fu.BildAnzeigen("NUT01.wmf", InfoBild, True, False)
                t1T.Text = "t1"
            Case "B"
                T_W1.Value = L1.SelectedRows(0).Cells(4).Value
                T_W2.Value = L1.SelectedRows(0).Cells(4).Value
                Call Fu.BildAnzeigen("NUT02.wmf", InfoBild, True, False)
                t1T.Text = "t2"
        End Select
        ' With aktuall off, the ValueChanged handlers did not store the new values. After a row
        ' change they are therefore written here explicitly.
        If DatenListAK = False Then
            Call Reg.Schreiben(Key, "D_W2", D_W2.Value)
            Call Reg.Schreiben(Key, "L_W2", L_W2.Value)
            Call Reg.Schreiben(Key, "T_W2", T_W2.Value)
        End If
        Hinweis.Text = D.Beschreibung
        aktuall = ALTaktuall
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Call NutErstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Call NutErstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Call NutErstellen(2)
    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Call Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Call Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call Fenster.Anpassen(Me, Key, 4)
    End Sub
    ''' <summary>
    ''' aktuall is off while minimising, so the resize and move handlers do not save the minimised
    ''' size.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Call Fu.HilfeDateiStart("nuten.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Draws the keyway selected in L0 and wraps the new entities. Mode 0 inserts once, mode 1
    ''' inserts repeatedly and mode 2 replaces a chosen block. The drawing steps sit between
    ''' CAD.ZurückAnfang and CAD.ZurückEnde, and the coordinate system and parameters are saved
    ''' first and restored in reverse order. E0 and E1 are the last entity indices before and after
    ''' drawing, so the range between them is exactly the new geometry.
    ''' </summary>
    Private Sub NutErstellen(WieErstellen As Short)
        Dim ErstelleIn3D As Boolean = True
        Dim E0, E1 As Integer
        Dim Drehpunkt(0, 2) As Double
        ' The origin serves as the reference point for the optional move along X.
        Drehpunkt(0, 0) = 0
        Drehpunkt(0, 1) = 0
        Drehpunkt(0, 2) = 0
        If CAD.Start(True, True, Nothing) Then
            Dim AW As String
            Dim BN, BD As String
            Dim Lb As Double
            Call Fenster.EinAus(Me, False, True)
            Call CAD.ZurückAnfang()
            Call CAD.StatusAnzeige(Sp.Nu(0), False, True)
            Call CAD.BksSichernWsetzen()
            Call CAD.AltParameterSichern()
            AW = L0.SelectedNode.Name
            E0 = CAD.LetztesElementIndex()
            Select Case L0.SelectedNode.Tag
                Case "W"
                    BN = "ASK|NUTW"
                    Lb = CDbl(Nut6885Zeichnen(WieErstellen, AW, True))
                Case "B"
                    BN = "ASK|NUTB"
                    Lb = CDbl(Nut6885Zeichnen(WieErstellen, AW, False))
            End Select
            E1 = CAD.LetztesElementIndex()
            ' Select Case True takes the first matching case. The shaft view (_4) is never moved,
            ' and the other variants are shifted by -N_W2 in X when mN is checked.
            Select Case True
                Case AW.EndsWith("_4")
                Case mN.Checked
                    Call CAD.MoveDistance(CShort(E0), CShort(E1), Drehpunkt, -N_W2.Value, 0, 0)
            End Select
            ' The size text joins width, length and depth with "x" and is passed to the block
            ' routines along with the block name BN.
            BD = " " & Fu.NachKommaNullEntfernen(D_W2.Value) & "x" & Fu.NachKommaNullEntfernen(L_W2.Value) & "x" & Fu.NachKommaNullEntfernen(T_W2.Value)
            ' E1 is read again after the move, so the block takes in the current last entity.
            E1 = CAD.LetztesElementIndex()
            ' Non-3D variants become a 2D block. 3D variants (_5) go to Einfügen3dSolid, which has
            ' no replace mode, so mode 2 does nothing there. The angle returned by Nut6885Zeichnen
            ' is passed on as a short.
            Select Case AW.EndsWith("_5")
                Case False
                    Select Case WieErstellen
                        Case 0 : Call Block.Einfügen2d(
                            "", Nothing, E0, E1, BN, BD, CShort(Lb), 1, False, "", Nothing, Nothing)
                        Case 1 : Call Block.Einfügen2d(
                            "", Nothing, E0, E1, BN, BD, CShort(Lb), 1, True, "", Nothing, Nothing)
                        Case 2 : Call Block.Tauschen2d(
                            Nothing, E0, E1, BN, BD, "", Nothing, Nothing)
                    End Select
                Case ErstelleIn3D
                    Select Case WieErstellen
                        Case 0 : Call Block.Einfügen3dSolid(
                            Nothing, E0, E1, CShort(Lb), 1, False, 1, BN, BD)
                        Case 1 : Call Block.Einfügen3dSolid(
                            Nothing, E0, E1, CShort(Lb), 1, True, 1, BN, BD)
                    End Select
            End Select
            Call CAD.StatusAnzeige("", False, True)
            Call CAD.AltParameterSetzen()
            Call CAD.BksSetzen()
            Call CAD.ZurückEnde()
            Call Fenster.EinAus(Me, True, True)
        End If
    End Sub
    ''' <summary>
    ''' Builds the points in array P (rows are points; columns 0 to 2 are X, Y, Z and column 3
    ''' carries extra per-point data) and draws the variant named in Auswahl. It returns an angle:
    ''' 180 for the flat and rounded profiles, 270 for the shaft view and 0 for an unmatched name.
    ''' MlÜs is the overshoot of centre lines, and MAbM and MAbMB are the dimension offsets, all
    ''' taken from O_EI.
    ''' </summary>
    Private Function Nut6885Zeichnen(WieErstellen As Short, Auswahl As String, Welle As Boolean)
        Dim Wi As Double
        Dim Kreis As Object
        Dim Pk As Double

        Dim MlÜs, D, K, B, r, MAbM, MAbMB As Double

        Dim P(14, 3) As Double
        Dim PC(2) As Double
        MlÜs = CDbl(Reg.Lesen("O_EI", "MlÜs"))
        D = CDbl(D_W1.Value)
        B = CDbl(D_W2.Value)
        r = B / 2
        K = CDbl(L_W2.Value)
        Pk = CDbl(T_W2.Value)
        MAbM = CDbl(Reg.Lesen("O_EI", "AbVollBem"))
        MAbMB = CDbl(Reg.Lesen("O_EI", "AbBemBem"))
        Select Case Auswahl
            Case "DIN6885-1_2", "DIN6885-2_2", "DIN6885-3_2", "DIN6885-1_5", "DIN6885-2_5", "DIN6885-3_5" 'Flach
                Wi = 180
                ' Slot outline with rounded ends and straight part K-2r. Example: B 6 (r 3), K 20
                ' gives A(-17,-3), B(-3,-3), C(-3,3) and D(-17,3). With both 3-radius ends the
                ' slot runs from X -20 to 0, matching the length dimension from row 11 (0,0) to
                ' row 12 (-20,0).
                P(0, 0) = -K + r 'A
                P(0, 1) = -r
                P(1, 0) = -r 'B
                P(1, 1) = P(0, 1)
                P(2, 0) = P(1, 0) 'C
                P(2, 1) = r
                P(2, 3) = 1
                P(3, 0) = P(0, 0) 'D
                P(3, 1) = P(2, 1)
                P(4, 0) = P(0, 0) 'E
                P(4, 1) = P(0, 1)
                P(4, 3) = 1
                ' Rows 5 and 6 form the long centre line, extended by MlÜs past both ends. Rows 7
                ' to 10 are cross centre lines through the two arc centres at X -K+r and -r.
                P(5, 0) = MlÜs 'M
                P(5, 1) = 0
                P(6, 0) = -(K + MlÜs)
                P(6, 1) = 0

                P(7, 0) = P(3, 0)
                P(7, 1) = P(3, 1) + MlÜs
                P(8, 0) = P(0, 0)
                P(8, 1) = P(0, 1) - MlÜs
                P(9, 0) = P(2, 0)
                P(9, 1) = P(2, 1) + MlÜs
                P(10, 0) = P(1, 0)
                P(10, 1) = P(1, 1) - MlÜs

                P(11, 0) = 0
                P(11, 1) = 0

                P(12, 0) = P(11, 0) - K / 1
                P(12, 1) = P(11, 1)
                P(13, 0) = P(12, 0)
                ' Row 13 lies one depth Pk below row 12 for the 3D depth dimension. Row 14 equals
                ' A raised by Pk/2 in Z.
                P(13, 1) = P(12, 1) - Pk
                P(14, 0) = P(0, 0)
                P(14, 1) = P(0, 1)
                P(14, 2) = Pk / 2
                If Auswahl.EndsWith("_4") Then
                    Call Layer.NummerSeiteErstellenSetzen(1, "ZE", True, True, True)
                Else
                    If vZ.Checked Then
                        Call Layer.NummerSeiteErstellenSetzen(3, "ZE", True, True, True)
                    Else
                        Call Layer.NummerSeiteErstellenSetzen(1, "ZE", True, True, True)
                    End If
                End If
                Select Case Auswahl
                    Case "DIN6885-1_2", "DIN6885-2_2", "DIN6885-3_2"
                        Call CAD.AddLwPolyline(P, 0, 4, True)
                        If mB.Checked Then
                            Call Layer.NummerSeiteErstellenSetzen(9, "ZE", True, True, True)
                            Call CAD.AddDimLinear(P, 1, 2, CSng(r + MAbM), "V", "")
                            If mM.Checked Then
                                Call CAD.AddDimLinear(P, 11, 12, CSng(B / 2 + MAbM + MAbMB), "H", "(<>)")
                                Call CAD.AddDimLinear(P, 7, 9, CSng(MAbM - MlÜs), "H", "")
                            Else
                                Call CAD.AddDimLinear(P, 11, 12, CSng(B / 2 + MAbM), "H", "")
                            End If
                        End If
                        Call CAD.ParameterSet("OSMODE", 2)
                    Case "DIN6885-1_5", "DIN6885-2_5", "DIN6885-3_5"
                        ' 3D erstellen
                        If Welle Then
                            ' The shaft keyway is extruded down by the depth. The bore region is
                            ' first moved between rows 0 and 14 (a Z offset of Pk/2) and then
                            ' extruded by 1.5 times the depth.
                            Call CAD.AddExtruded(CAD.AddRegion(P, 0, 4), -Pk, 0)
                        Else
                            Dim Objekt As Object = CAD.AddRegion(P, 0, 4)
                            Objekt = CAD.MoveObjekt(Objekt, P, 0, 14)
                            Call CAD.AddExtruded(Objekt, -(Pk + (Pk / 2)), 0)
                        End If
                        If mB.Checked Then
                            Call Layer.NummerSeiteErstellenSetzen(9, "ZE", True, True, True)
                            Call CAD.AddDimLinear(P, 3, 0, CSng(-B / 2 - MAbM), "V", "")
                            If mM.Checked Then
                                Call CAD.AddDimLinear(P, 11, 12, CSng(B / 2 + MAbM + MAbMB), "H", "(<>)")
                                Call CAD.AddDimLinear(P, 7, 9, CSng(MAbM - MlÜs), "H", "")
                                ' The depth dimension is rotated a quarter turn about X at row 12
                                ' so that it stands in the vertical plane of the solid.
                                Call CAD.RotateObjekt(CAD.AddDimLinear(P, 12, 13, CSng(MAbM), "V", ""), P, 12, "X", Math.PI / 2)
                            Else
                                Call CAD.AddDimLinear(P, 11, 12, CSng(B / 2 + MAbM), "H", "")
                                Call CAD.RotateObjekt(CAD.AddDimLinear(P, 12, 13, CSng(MAbM), "V", ""), P, 12, "X", Math.PI / 2)
                            End If
                        End If
                        Call CAD.ParameterSet("OSMODE", 16)
                End Select
                If mM.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(5, "ZE", True, True, True)
                    Call CAD.AddLine(P, 5, 6, 0, 0)
                    Call CAD.AddLine(P, 7, 8, 0, 0)
                    Call CAD.AddLine(P, 9, 10, 0, 0)
                End If
            Case "DIN6885-1_3", "DIN6885-2_3", "DIN6885-3_3"
                Wi = 180
                ' Side view of the slot as a K by Pk rectangle hanging below the origin. Rows 4 to
                ' 7 are the vertical centre lines at distance r from each end, shifted up by MlÜs.
                P(0, 0) = 0 'A
                P(0, 1) = 0
                P(1, 0) = P(0, 0) 'B
                P(1, 1) = P(0, 1) - Pk
                P(2, 0) = P(1, 0) - K
                P(2, 1) = P(1, 1)
                P(3, 0) = P(2, 0) 'D
                P(3, 1) = P(0, 1)
                P(4, 0) = P(0, 0) - r 'E
                P(4, 1) = P(0, 1) + MlÜs
                P(5, 0) = P(4, 0) 'F
                P(5, 1) = P(1, 1) + MlÜs
                P(6, 0) = P(3, 0) + r 'G
                P(6, 1) = P(4, 1)
                P(7, 0) = P(6, 0) 'H
                P(7, 1) = P(5, 1)
                If Not vZ.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(1, "ZE", True, True, True)
                Else
                    Call Layer.NummerSeiteErstellenSetzen(3, "ZE", True, True, True)
                End If
                ' Each part of the standard draws this view differently: a closed polyline, an
                ' open polyline, or only the two end lines.
                Select Case Auswahl
                    Case "DIN6885-1_3"
                        Call CAD.AddLwPolyline(P, 0, 3, True)
                    Case "DIN6885-2_3"
                        Call CAD.AddLwPolyline(P, 0, 3, False)
                    Case "DIN6885-3_3"
                        Call CAD.AddLine(P, 0, 1, 0, 0)
                        Call CAD.AddLine(P, 2, 3, 0, 0)
                End Select
                If mM.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(5, "ZE", True, True, True)
                    Call CAD.AddLine(P, 4, 5, 0, 0)
                    Call CAD.AddLine(P, 6, 7, 0, 0)
                End If
                If mB.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(9, "ZE", True, True, True)
                    Call CAD.AddDimLinear(P, 0, 1, -MAbM, "V", "")
                    If mM.Checked Then
                        Call CAD.AddDimLinear(P, 0, 3, MAbM + MAbMB, "H", "(<>)")
                        Call CAD.AddDimLinear(P, 4, 6, MAbM - MlÜs, "H", "")

                    Else
                        Call CAD.AddDimLinear(P, 0, 3, MAbM, "H", "")
                    End If
                End If
                Call CAD.ParameterSet("OSMODE", 1)
            Case "DIN6885-1_4", "DIN6885-2_4", "DIN6885-3_4"
                ' Liegende Welle
                Wi = 270
                ' Shaft cross-section: walls at X ±r reaching from height B down to -Pk, and a
                ' circle of diameter D centred at (0, -D/2) for a shaft or at (0, +D/2) for a
                ' bore. The circle therefore touches the origin.
                P(0, 0) = -r   'A
                P(0, 1) = B
                P(1, 0) = P(0, 0) 'B
                P(1, 1) = -Pk
                P(2, 0) = r      'C
                P(2, 1) = P(1, 1)
                P(3, 0) = P(2, 0) 'D
                P(3, 1) = B
                P(4, 0) = 0 'M
                P(4, 3) = D / 2
                Select Case Welle
                    Case False : P(4, 1) = D / 2
                    Case True : P(4, 1) = -(D / 2)
                End Select
                P(5, 0) = 0
                P(5, 1) = MlÜs
                P(6, 0) = 0
                P(6, 1) = -(Pk + MlÜs)

                If Not vZ.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(1, "ZE", True, True, True)
                Else
                    Call Layer.NummerSeiteErstellenSetzen(3, "ZE", True, True, True)
                End If
                ' The temporary circle and wall lines are intersected without extension, and A and
                ' D are moved onto the circle. Example: D 20, B 6, shaft: the wall X=-3 meets the
                ' circle at Y=-10+√91≈-0.46, so A becomes (-3,-0.46). The helpers are deleted
                ' afterwards.
                Kreis = CAD.AddCircle(P, 4) 'M als Kreis
                Dim L1 As Object = CAD.AddLine(P, 0, 1, 0, 0) 'AB
                Dim L2 As Object = CAD.AddLine(P, 2, 3, 0, 0) 'CD
                Dim Pn As Object = CAD.IntersectWith(Kreis, L1, BricscadDb.AcExtendOption.acExtendNone)
                P(0, 0) = Pn(0)
                P(0, 1) = Pn(1)
                Pn = CAD.IntersectWith(Kreis, L2, BricscadDb.AcExtendOption.acExtendNone)
                P(3, 0) = Pn(0)
                P(3, 1) = Pn(1)

                Call Kreis.delete()
                Call L1.delete()
                Call L2.delete()

                Call CAD.AddLwPolyline(P, 0, 3, False)
                If mM.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(5, "ZE", True, True, True)
                    Call CAD.AddLine(P, 6, 5, 0, 0) 'Mitte Zentrierung und bohrung
                End If
                If mB.Checked Then
                    Call Layer.NummerSeiteErstellenSetzen(9, "ZE", True, True, True)
                    Call CAD.AddDimLinear(P, 0, 1, -MAbM, "V", "") 'BC -Seitenbemaßung
                    Call CAD.AddDimLinear(P, 0, 3, MAbM, "H", "")
                End If
                Call CAD.ParameterSet("OSMODE", 16)
        End Select
        Nut6885Zeichnen = Wi

    End Function
    ''' <summary>
    ''' Any mouse movement over the form, tree or menu brings the window to the front through
    ''' Fenster.InVordergrund, taking into account whether it holds focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, L0.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        Call Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
