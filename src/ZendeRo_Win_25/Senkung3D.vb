' Provides a form for choosing a countersink from norm tables and building it as a 3D solid, with
' every choice saved in the settings under Key. Load seeds default values and restores the
' controls, and Shown then fills the tree, the size list and the info panel. Only after that does
' Shown set aktuall to true, and every change handler checks aktuall, so changes the code makes
' itself are never written back. The user's choices flow in a fixed order: a tree choice updates
' POS_Browser and reloads the size list L1, and a size choice fills the d2/t1 choices and the info
' text. LängePrüfen keeps Lg longer than the depth T1 throughout. Erstellen wraps Senkungen, which
' builds the solid through CAD calls and returns the data string that Fu3D.erstellenEnde stores.
Option Explicit On

Imports System.ComponentModel

Namespace ZendeRo_Win_25
Public Class Senkung3D
    ''' <summary>
    ''' Settings section for all values of this form; it is also passed to Fenster for the window
    ''' size.
    ''' </summary>
    Public Const Key = "3_SE"
    ''' <summary>
    ''' Gate flag checked by the change handlers: it is false during Load and Shown, and whenever
    ''' code sets controls itself, so that those changes are not saved and do not trigger reloads.
    ''' </summary>
    Public aktuall As Boolean
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' Seeds defaults before the first Reg.Lesen, restores the controls while aktuall is still
    ''' false, and leaves filling the tree and lists to Shown.
    ''' </summary>
    Private Sub Senkung3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Vorgabewerte erzeugen
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 380)
        Reg.Vorgabe(Key, "Wmax", 700)
        Reg.Vorgabe(Key, "Hmin", 380)
        Reg.Vorgabe(Key, "Hmax", 500)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' The default tree entry exists in the default series 2 (the "m" entries), so a first
        ' start finds its node without the fallback in BrowserAnzeige.
        Reg.Vorgabe(Key, "POS_Browser", "DIN974-1 m")
        Reg.Vorgabe(Key, "REIHE", 2)

        Reg.Vorgabe(Key, "d2", "")
        Reg.Vorgabe(Key, "t1", "")
        Reg.Vorgabe(Key, "Lg", 10.0)
        Reg.Vorgabe(Key, "F1", 0.1)
        Reg.Vorgabe(Key, "F2", 0.1)

        'Form einrichten____________________________________________________________________________________________

        Text = Sp.SE3(0)
        L1T.Text = Sp.SE3(1)
        REIHE_0.Text = Sp.SE3(2)
        REIHE_1.Text = Sp.SE3(3)
        REIHE_2.Text = Sp.SE3(4)
        REIHE_3.Text = Sp.SE3(5)

        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        DezAnzeigeT.Text = Sp.AL3(4)

        ' The form stays hidden while its controls are filled and sized.
        Visible = False

        ' The shared switch in section O_EI decides whether tooltips, the control box and the
        ' video menu are shown.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            TT.SetToolTip(BrowserMGT, Sp.A(108))

            mnuTsOK0.ToolTipText = "Fügt die gewählte 3D²-Senkung in den Festkörper ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte 3D²-Senkung in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte 3D²-Senkung."

            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuStVideo.Visible = True
        Else
            ControlBox = False
            TT.Active = False
            mnuStVideo.Visible = False
        End If

        ' A stored value outside 0..3 leaves every series button unchecked. The CheckedChanged
        ' handlers raised here do nothing because aktuall is still false.
        Select Case CInt(Reg.Lesen(Key, "REIHE"))
            Case 0 : REIHE_0.Checked = True
            Case 1 : REIHE_1.Checked = True
            Case 2 : REIHE_2.Checked = True
            Case 3 : REIHE_3.Checked = True
        End Select

        ' When the table offers several d2 or t1 values, Senkung_Anzeige later replaces these
        ' texts with the first choice.
        Ld2.Text = CStr(Reg.Lesen(Key, "d2"))
        Lt1.Text = CStr(Reg.Lesen(Key, "t1"))
        ' The stored numbers must lie within each NumericUpDown's Minimum..Maximum, because the
        ' Value setter rejects anything outside that range.
        Lg.Value = CDec(Reg.Lesen(Key, "Lg"))
        F1.Value = CDec(Reg.Lesen(Key, "F1"))
        F2.Value = CDec(Reg.Lesen(Key, "F2"))

        ' Helper lines, center lines and decimal places come from the shared O_EI section, so all
        ' 3D forms show the same values.
        Ha.Checked = CBool(Reg.Lesen("O_EI", "Ha3D"))
        Ma.Checked = CBool(Reg.Lesen("O_EI", "Ma3D"))
        De.Value = CDec(Reg.Lesen("O_EI", "De3D"))
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' Applies the restored switches directly, because their CheckedChanged handlers were gated
        ' off by aktuall.
        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)
        DezimalstellenAnzeigeEinstellen()

        ' Sizes the window from the settings under Key; the same call repeats when the extended or
        ' fixed mode is toggled.
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    ''' <summary>
    ''' The order matters here: BrowserAnzeige must set L.SelectedNode before Senkung_Anzeige reads
    ''' it. aktuall turns true only at the end, so the selection events raised here save nothing.
    ''' </summary>
    Private Sub Nut_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        BrowserAnzeige()
        Senkung_Anzeige()
        L.Select()
        ' The BrowserMGT button calls the same routine with False.
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImageListSenkung, 50, BrowserMGT, True)

        aktuall = True
    End Sub
    Private Sub Senkung3D_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_senkungen.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    ''' <summary>
    ''' In fixed mode (mnuTsFix checked), ESC leaves the form open.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Me.Close()
    End Sub

    Private Sub Senkung3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub
    ''' <summary>
    ''' Moves are tracked only after Shown, so the layout placed during loading is not treated as a
    ''' user move.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    ''' <summary>
    ''' mnuTsMin clears aktuall while minimizing, so the minimized size is never saved.
    ''' </summary>
    Private Sub Bolzen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub
    ''' <summary>
    ''' The setting goes to the shared O_EI section rather than Key, so other 3D forms pick it up.
    ''' </summary>
    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
            Fu3D.HilfslinieEinAus(Ha)
        End If
    End Sub
    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
            Fu3D.MittellinieEinAus(Ma)
        End If
    End Sub

    ''' <summary>
    ''' A new decimal count is saved first, because DezimalstellenAnzeigeEinstellen reads it back
    ''' from the settings.
    ''' </summary>
    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "De3D", De.Value)
            DezimalstellenAnzeigeEinstellen()
        End If
    End Sub
    ''' <summary>
    ''' Video.Anzeigen takes parallel arrays, one entry per video: title, description text and embed
    ''' HTML; this form offers a single video.
    ''' </summary>
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Dim Bez As String, BX(), BV() As String

        ReDim BX(0)
        ReDim BV(0)

        Bez = "BricsCAD Platinum und PM mechanical 3D²"
        BX(0) = "Es werden Gewinde, Bohrungen und Senkungen eingefügt. Der Befehl Reihe wird auf die 3D²-Elemente angewandt."
        BV(0) = "<iframe width=""993"" height=""668"" src=""https://www.youtube.com/embed/2RZCA1Q2qlc"" title=""BricsCAD Platinum und PM mechanical 3D²"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"
        Video.Anzeigen(Text, {Bez}, BX, BV)
    End Sub

    ''' <summary>
    ''' The mode number 0, 1 or 2 is passed unchanged through Erstellen to Fu3D.erstellenEnde,
    ''' matching the three menu entries.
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
    ''' Unlike mnuTsFix, this toggle is ignored until Shown has finished.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    ''' <summary>
    ''' Clearing aktuall around the state change keeps the Resize handler from saving the minimized
    ''' size.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_senkungen.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImageListSenkung, 50, BrowserMGT, False)
    End Sub

    ''' <summary>
    ''' POS_Browser is written before the list is reloaded, because SenkungListeEinlesen builds its
    ''' position key through PosNamenErstellen, which reads the norm name from the settings, not
    ''' from the node.
    ''' </summary>
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "POS_Browser", L.SelectedNode.Name)
        SenkungListeEinlesen(L.SelectedNode.Name)
        LängePrüfen()
    End Sub
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Erstellen(0)
    End Sub
    ''' <summary>
    ''' The index is saved under the per-norm key before Senkung_Anzeige runs, because that routine
    ''' reads the row from the settings. LängePrüfen then checks Lg against the new row's T1.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, PosNamenErstellen(), L1.SelectedIndex)
        Senkung_Anzeige()
        LängePrüfen()
    End Sub
    ''' <summary>
    ''' Only the text is stored; Senkungen reads the d2 value straight from Ld2.Text.
    ''' </summary>
    Private Sub Ld2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Ld2.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "d2", Ld2.Text)
    End Sub
    ''' <summary>
    ''' t1 sets the minimum length, so Lg is checked again.
    ''' </summary>
    Private Sub Lt1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lt1.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "t1", Lt1.Text)
        LängePrüfen()
    End Sub
    Private Sub Lg_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "Lg", Lg.Value)
        LängePrüfen()
    End Sub

    ''' <summary>
    ''' The three measure buttons pass their target control, Lg, F1 or F2, to CAD.Eingabe_Messen.
    ''' </summary>
    Private Sub S_M1_Click(sender As Object, e As EventArgs) Handles S_M1.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Lg)
    End Sub
    Private Sub S_M2_Click(sender As Object, e As EventArgs) Handles S_M2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, F1)
    End Sub
    Private Sub S_M3_Click(sender As Object, e As EventArgs) Handles S_M3.Click
        If aktuall Then CAD.Eingabe_Messen(Me, F2)
    End Sub
    Private Sub S1_F1_ValueChanged(sender As Object, e As EventArgs) Handles F1.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "F1", F1.Value)
    End Sub
    Private Sub S1_F2_ValueChanged(sender As Object, e As EventArgs) Handles F2.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "F2", F2.Value)
    End Sub
    ''' <summary>
    ''' Both the unchecked and the checked button raise CheckedChanged, and the Checked test makes
    ''' only the newly chosen one save and rebuild the tree.
    ''' </summary>
    Private Sub REIHE_0_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_0.CheckedChanged
        If aktuall And REIHE_0.Checked Then
            Reg.Schreiben(Key, "REIHE", 0)
            BrowserAnzeige()
        End If
    End Sub
    Private Sub REIHE_1_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_1.CheckedChanged
        If aktuall And REIHE_1.Checked Then
            Reg.Schreiben(Key, "REIHE", 1)
            BrowserAnzeige()
        End If
    End Sub
    Private Sub REIHE_2_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_2.CheckedChanged
        If aktuall And REIHE_2.Checked Then
            Reg.Schreiben(Key, "REIHE", 2)
            BrowserAnzeige()
        End If
    End Sub
    Private Sub REIHE_3_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_3.CheckedChanged
        If aktuall And REIHE_3.Checked Then
            Reg.Schreiben(Key, "REIHE", 3)
            BrowserAnzeige()
        End If
    End Sub

#Region "Erstellen"
    ''' <summary>
    ''' If Fu3D.ErstellenStart returns -1, nothing is built. Otherwise the overhang from MlÜs
    ''' becomes MUb in Senkungen, and Senkungen's result goes to erstellenEnde together with Ende
    ''' and the mode.
    ''' </summary>
    Private Sub Erstellen(WieErstellen As Short)
        Dim X, xdata As String, Y As Double, Art As Short, Ende As Integer

        Art = CShort(CInt(Reg.Lesen(Key, "W")))

        xdata = ""
        'Einfügen oder Platzhalter setzen_______________________________________________________________________
        Ende = Fu3D.ErstellenStart(Me, mnuTsFix)
        If Ende = -1 Then Exit Sub
        'Bauteil erstellen______________________________________________________________________________________
        Y = CDbl(Reg.Lesen("O_EI", "MlÜs"))
        X = Senkungen(Y, "S1")
        'Bauteildaten eintragen_______________________________________________________________________________
        Fu3D.erstellenEnde(Me, WieErstellen, X, Ende)
    End Sub
#End Region

#Region "ListeEinlesen"
    ''' <summary>
    ''' The saved decimal count is applied to all three length inputs, so they always show the same
    ''' precision.
    ''' </summary>
    Sub DezimalstellenAnzeigeEinstellen()
        Dim MM As Decimal

        MM = CDec(Reg.Lesen("O_EI", "De3D"))
        Lg.DecimalPlaces = CInt(MM)
        F1.DecimalPlaces = CInt(MM)
        F2.DecimalPlaces = CInt(MM)
    End Sub
    ''' <summary>
    ''' Rebuilds the tree for the saved series and selects the saved norm, falling back to the first
    ''' node if that norm is not shown.
    ''' </summary>
    Private Sub BrowserAnzeige()
        Dim Reihe As Short

        Reihe = CShort(Reg.Lesen(Key, "REIHE"))
        ' Read before Clear: Mono raises AfterSelect inside Clear and Add, which overwrites POS_Browser.
        Dim Pos_Browser = CStr(Reg.Lesen(Key, "POS_Browser"))

        L.Nodes.Clear()
        ' Node names are the keys used for POS_Browser and Listen.SenkungsListen, and the image
        ' indices refer to ImageListSenkung. Series 0 adds all 21 entries, 1 adds the 8 "f"
        ' entries, 2 the 11 "m" entries and 3 the 2 "g" entries.
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN974-1 f", "DIN 974-1 f", 0, 0)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN974-1 m", "DIN 974-1 m", 0, 0)
        If Reihe = 0 Or Reihe = 3 Then L.Nodes.Add("DIN974-1 g", "DIN 974-1 g", 0, 0)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN974-2 f", "DIN 974-2 f", 1, 1)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN974-2 m", "DIN 974-2 m", 1, 1)
        If Reihe = 0 Or Reihe = 3 Then L.Nodes.Add("DIN974-2 g", "DIN 974-2 g", 1, 1)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("ISO7721 m", "ISO 7721 m (DIN 66)", 2, 2)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN74 A f", "DIN 74 A f", 3, 3)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 A m", "DIN 74 A m", 4, 4)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN74 B f", "DIN 74 B f", 3, 3)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 B m", "DIN 74 B m", 4, 4)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 E m", "DIN 74 E m", 5, 5)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 F m", "DIN 74 F m", 2, 2)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN74 H f", "DIN 74 H f", 6, 6)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 H m", "DIN 74 H m", 6, 6)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN74 J f", "DIN 74 J f", 6, 6)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 J m", "DIN 74 J m", 6, 6)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN74 K f", "DIN 74 K f", 7, 7)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 K m", "DIN 74 K m", 7, 7)
        If Reihe = 0 Or Reihe = 1 Then L.Nodes.Add("DIN74 R f", "DIN 74 R f", 8, 8)
        If Reihe = 0 Or Reihe = 2 Then L.Nodes.Add("DIN74 R m", "DIN 74 R m", 8, 8)

        Dim TN() As TreeNode
        ' If no node has the saved name, TN(0) throws and the first node is used instead. For
        ' example, switching to series 3 with "DIN974-1 m" saved selects and saves "DIN974-1 g".
        ' aktuall is cleared there, so AfterSelect does not save or reload a second time.
        Try
            TN = L.Nodes.Find(Pos_Browser, True)
            L.SelectedNode = TN(0)
        Catch ex As Exception
            Dim akt = aktuall
            aktuall = False
            L.SelectedNode = L.Nodes.Item(0)
            Pos_Browser = L.SelectedNode.Name
            Reg.Schreiben(Key, "POS_Browser", Pos_Browser)
            aktuall = akt
        End Try

        ' The size list is always loaded for the resolved name, even when the AfterSelect handler
        ' has already loaded it.
        SenkungListeEinlesen(Pos_Browser)
    End Sub
    ''' <summary>
    ''' Daten holds rows separated by "♪" and columns by "|". The first column is the thread size,
    ''' listed with the prefix "M". The row index remembered for this norm and series is then
    ''' restored.
    ''' </summary>
    Private Sub SenkungListeEinlesen(normNamen As String)
        Dim Liste As Definitionen.LiSenk

        Dim i As Short, Zahl As Short
        Dim Komma As Array, Komma1 As Array

        Liste = Listen.SenkungsListen(normNamen)
        L1.Items.Clear()

        Komma = Liste.Daten.Split("♪"c)
        ' The default row is the fifth or the last, whichever comes first: 10 rows give index 4, 3
        ' rows give index 2.
        Reg.Vorgabe(Key, PosNamenErstellen(), Math.Min(4, Komma.Length - 1))
        For i = 0 To CShort(Komma.Length - 1)
            Komma1 = Komma(i).Split("|")
            L1.Items.Add("M" & Komma1(0).ToString.Trim)
        Next i
        Zahl = CShort(Reg.Lesen(Key, PosNamenErstellen()))
        ' The remembered index must be smaller than the item count, because Items.Item throws
        ' otherwise.
        L1.Text = L1.Items.Item(Zahl).ToString
    End Sub
    ''' <summary>
    ''' Builds the per-norm, per-series key. For example, "DIN74 A m" in series 2 gives "Pos_DIN74 A
    ''' m_2", so the same norm keeps a separate size when shown under series 0.
    ''' </summary>
    Private Function PosNamenErstellen() As String
        Dim normNamen As String
        Dim Reihe As Short

        normNamen = CStr(Reg.Lesen(Key, "POS_Browser"))
        Reihe = CShort(Reg.Lesen(Key, "REIHE"))

        Return "Pos_" & normNamen & "_" & Reihe.ToString()
    End Function
    ''' <summary>
    ''' Fills the info text, the d2/t1 choices, the picture and the F1 state for the current norm
    ''' and size.
    ''' </summary>
    Private Sub Senkung_Anzeige()
        Dim Liste As Definitionen.LiSenk
        Dim i, i1, i2 As Short, Komma As Array, Komma1 As Array, Überschrift As Array, Überschrift1 As Array, NeueÜberschrift As String, Komma2 As String, Zahl As Short, NeueKomma As String
        Dim normNamen, normNamenNeu As String, InfoS, InfoH As String
        Dim akt As Boolean

        normNamen = CStr(Reg.Lesen(Key, "POS_Browser"))
        ' The table comes from the selected node and the picture from the saved name; AfterSelect
        ' and BrowserAnzeige keep the two equal.
        normNamenNeu = L.SelectedNode.Name
        Liste = Listen.SenkungsListen(normNamenNeu)

        'NeuAusfüllen_______________________________________________________________________________________
        Komma = Liste.Daten.Split("♪"c)
        Überschrift = Liste.Überschrift.Split("|"c)

        InfoS = ""
        InfoH = ""
        ' Zahl, the saved row index, drives the d2/t1 choices, while the info text finds its row
        ' by matching L1.Text.
        Zahl = CShort(Reg.Lesen(Key, PosNamenErstellen()))
        For i = 0 To CShort(Komma.Length - 1)
            Komma1 = Komma(i).Split("|")
            NeueKomma = "M" & Komma1(0).ToString.Trim
            ' The row matches when "M" plus its trimmed first column equals L1.Text; if no row
            ' matches, InfoText keeps its old content.
            If NeueKomma = L1.Text.Trim Then
                NeueÜberschrift = Überschrift(0) & ": " & NeueKomma & vbNewLine
                For i2 = 1 To CShort(Überschrift.Length - 1)
                    ' Each header and value is right-aligned in 7 characters. For example, headers
                    ' "Für|d1|d2" with row "6|6,4|12" give "Für: M6", then a line "     d1     d2"
                    ' and a line "    6,4     12".
                    InfoS &= Überschrift(i2).ToString.PadLeft(7)
                    InfoH &= Komma1(i2).ToString.PadLeft(7)
                    InfoText.Text = NeueÜberschrift & InfoS & vbNewLine & InfoH & vbNewLine & vbNewLine & Liste.FürSchrauben.Replace("|", vbNewLine)
                Next i2
                Exit For
            End If
        Next i
        ' An empty d2mehrFach means d2 comes from the table alone. Otherwise it lists the column
        ' headers whose values in the saved row become the d2 choices.
        If Liste.d2mehrFach = "" Then
            Ld2T.Enabled = False
            Ld2.Enabled = False
            Ld2.Items.Clear()

        Else
            Ld2T.Enabled = True
            Ld2.Enabled = True
            Ld2.Items.Clear()
            Überschrift1 = Liste.d2mehrFach.Split("|"c)

            ' The outer loop over the listed headers puts the choices in d2mehrFach order. Cells
            ' holding "-" are skipped.
            For i1 = 0 To CShort(Überschrift1.Length - 1)
                For i2 = 0 To CShort(Überschrift.Length - 1)
                    Komma1 = Komma(Zahl).ToString.Split("|"c)
                    Komma2 = Komma1(i2).ToString.Trim
                    If Komma2 <> "-" Then
                        ' Trailing zeros are removed from decimals: "12,50" becomes "12,5" and
                        ' "13,0" becomes "13". Values without a separator, such as "10", stay as
                        ' they are.
                        If InStr(Komma2, ",") Then Komma2 = Komma2.TrimEnd(CType("0", Char)).TrimEnd(CType(",", Char))
                        If InStr(Komma2, ".") Then Komma2 = Komma2.TrimEnd(CType("0", Char)).TrimEnd(CType(".", Char))

                        If Überschrift1(i1) = Überschrift(i2) Then
                            Ld2.Items.Add(Komma2)
                        End If
                    End If
                Next i2
            Next i1
            ' The first choice is preselected; aktuall is left on here, so the Ld2 handler may
            ' save it.
            Ld2.Text = Ld2.Items.Item(0).ToString
        End If

        If Liste.t1mehrFach = "" Then
            Lt1T.Enabled = False
            Lt1.Enabled = False
            Lt1.Items.Clear()

        Else
            Lt1T.Enabled = True
            Lt1.Enabled = True
            Lt1.Items.Clear()
            Überschrift1 = Liste.t1mehrFach.Split("|"c)

            For i1 = 0 To CShort(Überschrift1.Length - 1)
                For i2 = 0 To CShort(Überschrift.Length - 1)
                    Komma1 = Komma(Zahl).ToString.Split("|"c)
                    Komma2 = Komma1(i2).ToString.Trim
                    If Komma2 <> "-" Then
                        If InStr(Komma2, ",") Then Komma2 = Komma2.TrimEnd(CType("0", Char)).TrimEnd(CType(",", Char))
                        If InStr(Komma2, ".") Then Komma2 = Komma2.TrimEnd(CType("0", Char)).TrimEnd(CType(".", Char))

                        If Überschrift1(i1) = Überschrift(i2) Then
                            Lt1.Items.Add(Komma2)
                        End If
                    End If
                Next i2
            Next i1
            ' aktuall is cleared here, so the Lt1 handler neither saves the preselected depth nor
            ' runs LängePrüfen.
            akt = aktuall
            aktuall = False
            Lt1.Text = Lt1.Items.Item(0).ToString
            aktuall = akt
        End If

        ' The picture is first named after the norm. Known names are then switched to a group
        ' picture below, and names outside every Case keep this picture and the previous F1 state.
        Fu.BildAnzeigen("3D_Senkung_" & normNamen & ".wmf", InfoBild, True, False)

        Select Case normNamen

            Case "DIN974-1 f", "DIN974-1 m", "DIN974-1 g"
                Fu.BildAnzeigen("3D_Senkung_DIN974-1.wmf", InfoBild, True, False)
                F1T.Enabled = True : F1.Enabled = True

            Case "DIN974-2 f", "DIN974-2 m", "DIN974-2 g"
                Fu.BildAnzeigen("3D_Senkung_DIN974-2.wmf", InfoBild, True, False)
                F1T.Enabled = True : F1.Enabled = True

            ' For these norms F1 is disabled; Senkungen then uses F1 = 0 and leaves F1 out of the
            ' data string.
            Case "ISO7721 m", "DIN74 A m", "DIN74 B m", "DIN74 F m"
                Fu.BildAnzeigen("3D_Senkung_ISO7721.wmf", InfoBild, True, False)
                F1T.Enabled = False : F1.Enabled = False

            Case "DIN74 A f", "DIN74 B f"
                Fu.BildAnzeigen("3D_Senkung_DIN74 F.wmf", InfoBild, True, False)
                F1T.Enabled = True : F1.Enabled = True

            Case "DIN74 E m"
                Fu.BildAnzeigen("3D_Senkung_DIN74 E.wmf", InfoBild, True, False)
                F1T.Enabled = False : F1.Enabled = False

            Case "DIN74 H f", "DIN74 H m", "DIN74 J f", "DIN74 J m", "DIN74 K f", "DIN74 K m"
                Fu.BildAnzeigen("3D_Senkung_DIN74 H.wmf", InfoBild, True, False)
                F1T.Enabled = True : F1.Enabled = True

            Case "DIN74 R f", "DIN74 R m"
                Fu.BildAnzeigen("3D_Senkung_DIN74 R.wmf", InfoBild, True, False)
                F1T.Enabled = True : F1.Enabled = True

        End Select
    End Sub
#End Region
#Region "3D_Senkung erstellen"
    ''' <summary>
    ''' Reads the saved norm and row, takes the values column by column and builds the solid from
    ''' stacked extrusions joined with Union3D. It then adds helper lines and circles and returns
    ''' the StrXdata string. MUb is the overhang of the helper lines, and Art is passed on as the
    ''' first StrXdata argument.
    ''' </summary>
    Private Function Senkungen(MUb As Double, Art As String) As String
        Dim D1 As Double, D2 As Double, D3 As Double, L As Double, F1 As Double, F2 As Double, Ang As Double
        Dim Style As String
        Dim i As Short
        Dim Grund(19, 3) As Double

        CAD.StatusAnzeige(Sp.SE3(0), False, True)

        '================= Teil des Befehls Senkung =======================================================================================================
        Dim DD1, DD2, DD3, Tt1, Tt2, SenkWinkel As Double
        Dim Objekt1, Objekt2, Objekt3 As Object
        Dim NeueKomma(), NeueÜberschrift() As String
        Dim normNamen, normNamenNeu As String


        normNamen = CStr(Reg.Lesen(Key, "POS_Browser"))
        ' Despite its name, this is the saved row index, used to pick a row from Daten.
        normNamenNeu = CStr(Reg.Lesen(Key, PosNamenErstellen()))

        Dim Liste = Listen.SenkungsListen(normNamen)
        Dim Komma() As Object = Liste.Daten.Split(CChar("♪"))
        NeueKomma = CStr(Komma(CInt(normNamenNeu))).Split("|"c)
        NeueÜberschrift = Liste.Überschrift.Split("|"c)
        ' The table angle is the default, and a "W" column in the row overrides it. Further down
        ' it becomes the half angle in radians: 90 gives 45°, which is π/4.
        SenkWinkel = CDbl(Liste.SenkWinkel)

        Tt2 = 0.0

        Dim S1 As String = ""
        Dim S2 As String = ""
        Style = Nothing
        ' The fixed 45° taper is used for the D3 step and both chamfers.
        Ang = Fu.GradInBogenmass(45)


        For i = 0 To CShort(NeueÜberschrift.Length - 1)
            Select Case NeueÜberschrift(i).ToString.Trim.ToUpper
                ' The description joins DinBez, the size, "-" and the last letter of the norm
                ' name. For example, "DIN74 A m" with size "6" gives DinBez & "6-m", with "/" then
                ' turned into "-".
                Case "FÜR" : S2 = Liste.DinBez & NeueKomma(i).ToString.Trim & "-" & normNamen.Substring(normNamen.Length - 1)
                    S2 = S2.Replace("/", "-")
                    S1 = Sp.SE3(1) & " M" & NeueKomma(i).ToString.Trim
                ' Table values are diameters and are halved to radii for the profiles; the full
                ' values are kept for the data string.
                Case "D1" : DD1 = Fu.StringInDouble(CStr(NeueKomma(i))) : D1 = DD1 / 2.0
                Case "D2"
                    If Liste.d2mehrFach = "" Then
                        DD2 = Fu.StringInDouble(CStr(NeueKomma(i))) : D2 = DD2 / 2.0
                    Else
                        DD2 = Fu.StringInDouble(Ld2.Text) : D2 = DD2 / 2.0

                    End If
                Case "D3"
                    ' D3 is read only when there is no d2 choice list. Otherwise DD3 stays 0 and
                    ' the D3 step is not built.
                    If Liste.d2mehrFach = "" Then
                        DD3 = Fu.StringInDouble(CStr(NeueKomma(i))) : D3 = DD3 / 2.0
                    End If
                Case "T1"
                    If Liste.t1mehrFach = "" Then
                        Tt1 = Fu.StringInDouble(CStr(NeueKomma(i)))
                    Else
                        Tt1 = Fu.StringInDouble(Lt1.Text)
                    End If
                ' Without t1t2unterschiedlich, Tt2 stays 0, so the cylinder part and the T2 entry
                ' are both left out.
                Case "T2" : If Liste.t1t2unterschiedlich Then Tt2 = Fu.StringInDouble(CStr(NeueKomma(i)))
                Case "W" : SenkWinkel = Fu.StringInDouble(CStr(NeueKomma(i)))
            End Select
        Next

        '================= Teil des Befehls Senkung =======================================================================================================

        '----------------- Positions-Daten -----------------
        L = CDbl(Lg.Value) : If SenkWinkel <> 0 Then SenkWinkel = Fu.GradInBogenmass(SenkWinkel / 2.0)
        ' A disabled F1 counts as 0, which skips the upper chamfer.
        If Me.F1.Enabled Then F1 = CDbl(Me.F1.Value) Else F1 = 0
        F2 = CDbl(Me.F2.Value)

        '----------------- Bauteil Daten -----------------
        Grund(0, 0) = 0.0 : Grund(0, 1) = 0.0 : Grund(0, 2) = 0.0

        ' Each Grund row holds x, y, z and a radius. The origin is on the top surface. Rows 1 to 3
        ' are profile circles at depths 0, -Tt2 and -Tt1-Tt2, and rows 4 to 6 are the bore and the
        ' two chamfer circles.
        Grund(1, 0) = Grund(0, 0) : Grund(1, 1) = Grund(0, 1) : Grund(1, 2) = Grund(0, 2) : Grund(1, 3) = D2
        Grund(2, 0) = Grund(0, 0) : Grund(2, 1) = Grund(0, 1) : Grund(2, 2) = Grund(0, 2) - Tt2 : Grund(2, 3) = D2
        Grund(3, 0) = Grund(0, 0) : Grund(3, 1) = Grund(0, 1) : Grund(3, 2) = Grund(0, 2) - Tt1 - Tt2 : Grund(3, 3) = D3

        Grund(4, 0) = Grund(0, 0) : Grund(4, 1) = Grund(0, 1) : Grund(4, 2) = Grund(0, 2) : Grund(4, 3) = D1
        Grund(5, 0) = Grund(0, 0) : Grund(5, 1) = Grund(0, 1) : Grund(5, 2) = Grund(0, 2) - F1 : Grund(5, 3) = D2
        Grund(6, 0) = Grund(0, 0) : Grund(6, 1) = Grund(0, 1) : Grund(6, 2) = Grund(0, 2) - L + F2 : Grund(6, 3) = D1
        'Kugel
        Grund(7, 0) = Grund(0, 0) : Grund(7, 1) = Grund(0, 1) : Grund(7, 2) = Grund(0, 2) : Grund(7, 3) = D2
        Grund(8, 0) = Grund(0, 0) : Grund(8, 1) = Grund(0, 1) : Grund(8, 2) = Grund(0, 2) - Tt1 - Tt2
        ' With no angle the bottom circle keeps radius D2, a flat counterbore; with an angle it
        ' narrows to the bore radius D1.
        If SenkWinkel = 0 Then Grund(8, 3) = D2 Else Grund(8, 3) = D1
        'Kegel
        Grund(9, 0) = Grund(0, 0) : Grund(9, 1) = Grund(0, 1) : Grund(9, 2) = Grund(0, 2) - L : Grund(9, 3) = D1

        ' The axis line runs from MUb above the top to MUb below the bore end at -L.
        Grund(10, 0) = Grund(0, 0) : Grund(10, 1) = Grund(0, 1) : Grund(10, 2) = Grund(0, 2) + MUb
        Grund(11, 0) = Grund(10, 0) : Grund(11, 1) = Grund(10, 1) : Grund(11, 2) = Grund(0, 2) - L - MUb

        ' Crosshair ends lie MUb beyond the chamfered top edge. For example, D2 = 6, MUb = 2 and
        ' F1 = 0.5 put the ends at x = ±8.5.
        Grund(12, 0) = Grund(0, 0) - D2 - MUb - F1 : Grund(12, 1) = Grund(0, 1) : Grund(12, 2) = 0.0
        Grund(13, 0) = Grund(0, 0) + D2 + MUb + F1 : Grund(13, 1) = Grund(0, 1) : Grund(13, 2) = Grund(12, 2)
        Grund(14, 0) = Grund(0, 0) : Grund(14, 1) = Grund(0, 1) - D2 - MUb - F1 : Grund(14, 2) = Grund(12, 2)
        Grund(15, 0) = Grund(0, 0) : Grund(15, 1) = Grund(0, 1) + D2 + MUb + F1 : Grund(15, 2) = Grund(12, 2)

        ' The lower crosshair sits at the bore end z = -L, sized by D1 and the lower chamfer F2.
        Grund(16, 0) = Grund(0, 0) - D1 - MUb - F2 : Grund(16, 1) = Grund(0, 1) : Grund(16, 2) = -L
        Grund(17, 0) = Grund(0, 0) + D1 + MUb + F2 : Grund(17, 1) = Grund(0, 1) : Grund(17, 2) = Grund(16, 2)

        Grund(18, 0) = Grund(0, 0) : Grund(18, 1) = Grund(0, 1) - D1 - MUb - F2 : Grund(18, 2) = Grund(16, 2)
        Grund(19, 0) = Grund(0, 0) : Grund(19, 1) = Grund(0, 1) + D1 + MUb + F2 : Grund(19, 2) = Grund(16, 2)


        '----------------- Bauteil erstellen-----------------
        Objekt1 = CAD.AddExtruded(CAD.AddRegion(Grund, 2, 2), -Tt1, SenkWinkel)
        ' The tapered countersink starts from row 2, below the optional cylinder, and runs Tt1
        ' down; the cylinder of height Tt2 from the top surface is joined to it only when Tt2 is
        ' not 0.
        If Not Tt2 = 0 Then
            Objekt2 = CAD.AddExtruded(CAD.AddRegion(Grund, 1, 1), -Tt2, 0.0)
            Objekt1 = CAD.Union3D(Objekt1, Objekt2)
        End If

        If Not DD3 = 0 Then
            ' The step height (DD3 - DD1) / 2 with a 45° taper shrinks the radius from D3 down to
            ' D1. For example, DD3 = 10 and DD1 = 6.4 give a height of 1.8, and the radius goes
            ' from 5 to 3.2.
            Objekt3 = CAD.AddExtruded(CAD.AddRegion(Grund, 3, 3), -(DD3 - DD1) / 2, Ang)
            Objekt1 = CAD.Union3D(Objekt1, Objekt3)
        End If

        ' The bore runs with radius D1 over the full length L from the top surface.
        Objekt3 = CAD.AddExtruded(CAD.AddRegion(Grund, 4, 4), -L, 0.0)
        Objekt1 = CAD.Union3D(Objekt1, Objekt3)

        If Not F1 = 0 Then
            ' The F1 chamfer starts F1 below the surface and extrudes upward with the opposite
            ' taper sign, while F2 extrudes downward from its own row.
            Objekt3 = CAD.AddExtruded(CAD.AddRegion(Grund, 5, 5), F1, -Ang)
            Objekt1 = CAD.Union3D(Objekt1, Objekt3)
        End If
        If Not F2 = 0 Then
            Objekt3 = CAD.AddExtruded(CAD.AddRegion(Grund, 6, 6), -F2, -Ang)
            Objekt1 = CAD.Union3D(Objekt1, Objekt3)
        End If

        '----------------- Layer und Farbe-----------------
        Objekt1.Layer = "BIM_SUBTRACT"
        ' The solid gets its own layer before the layer is switched for the helper lines. It is
        ' switched again for the circles.
        Layer.NummerSeiteErstellenSetzen(5, "3E", False, True, True)
        '----------------- Bauteil Hilfs-Linien-----------------
        CAD.AddLine(Grund, 10, 11, 0, 0)
        ' Rows 12 to 15 form the top crosshair and rows 16 to 19 the bottom one.
        CAD.AddLine(Grund, 12, 13, 0, 0)
        CAD.AddLine(Grund, 14, 15, 0, 0)
        CAD.AddLine(Grund, 16, 17, 0, 0)
        CAD.AddLine(Grund, 18, 19, 0, 0)
        Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)
        ' These circles mark the top edge, the countersink bottom and the bore end.
        CAD.AddCircle(Grund, 7)
        CAD.AddCircle(Grund, 8)
        CAD.AddCircle(Grund, 9)
        ' There are four variants: T2 is included only when Tt2 is not 0, and F1 only when its
        ' control is enabled. Unused pairs are filled with "" and -1, so each call passes 15
        ' name/value pairs.
        If Tt2 = 0 Then
            If Me.F1.Enabled Then
                Style = Fu3D.StrXdata(Art, Sp.SE3(7), S2, S1, "D1", DD1, "D2", DD2, "T1", Tt1, "L", L, "F1", F1, "F2", F2, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
            Else
                Style = Fu3D.StrXdata(Art, Sp.SE3(7), S2, S1, "D1", DD1, "D2", DD2, "T1", Tt1, "L", L, "F2", F2, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
            End If
        Else
            If Me.F1.Enabled Then
                Style = Fu3D.StrXdata(Art, Sp.SE3(7), S2, S1, "D1", DD1, "D2", DD2, "T1", Tt1, "T2", Tt2, "L", L, "F1", F1, "F2", F2, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
            Else
                Style = Fu3D.StrXdata(Art, Sp.SE3(7), S2, S1, "D1", DD1, "D2", DD2, "T1", Tt1, "T2", Tt2, "L", L, "F2", F2, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
            End If
        End If
        ' Erstellen passes this string to Fu3D.erstellenEnde.
        Return Style
    End Function
    ''' <summary>
    ''' Raises Lg to T1 + 1 whenever it is not longer than T1. For example, T1 = 3.3 and Lg = 3 give
    ''' Lg = 4.3. T1 comes from the table, or from Lt1 when the table offers a t1 choice list; with
    ''' no T1 column it stays 0.
    ''' </summary>
    Private Sub LängePrüfen()
        Dim Liste As Definitionen.LiSenk
        Dim i As Short, Komma As Array, Komma1 As Array, Überschrift As Array
        Dim normNamen, normNamenNeu As String
        Dim T1 As Double

        normNamen = CStr(Reg.Lesen(Key, "POS_Browser"))
        normNamenNeu = CStr(Reg.Lesen(Key, PosNamenErstellen()))
        Liste = Listen.SenkungsListen(normNamen)
        Komma = Liste.Daten.Split("♪"c)
        Komma1 = Komma(CInt(normNamenNeu)).ToString.Split("|"c)
        Überschrift = Liste.Überschrift.Split("|"c)

        For i = 0 To CShort(Überschrift.Length - 1)
            Select Case Überschrift(i).ToString.Trim.ToUpper
                Case "T1"
                    If Liste.t1mehrFach = "" Then
                        T1 = Fu.StringInDouble(CStr(Komma1(i)))
                    Else
                        T1 = Fu.StringInDouble(Lt1.Text)
                    End If
            End Select
        Next i
        ' Clearing aktuall stops Lg_ValueChanged from running this check again. Every caller runs
        ' only while aktuall is true, so resetting it to true restores the state it found.
        aktuall = False
        If CDbl(Lg.Value) <= T1 Then
            Lg.Value = CDec(T1 + 1.0)
            Reg.Schreiben(Key, "Lg", Lg.Value)
        End If
        aktuall = True
    End Sub
#End Region
    ''' <summary>
    ''' Moving the mouse over the form, its tree or its menus calls Fenster.InVordergrund with the
    ''' form's focus state.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove,
        mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
        L.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuStVideo.MouseMove

        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
