' Drives the form for choosing and sizing one of three 3D² groove types, keeping the inputs stored
' through Reg under Key so the next load restores them. Load writes defaults, sets up tooltips,
' shows the last chosen type through WahlAktive and fills the panels with NutVorgaben,
' TaschenVorgabe and TNutVorhaben. The shared flag aktuall gates the change handlers: code that
' fills controls clears it so its own assignments are neither stored nor revalidated, then
' restores or sets it. For the Nut panel, ListenEinlesenAK fills the lists from
' Listen.NutenListen, N_AnzeigeAK shows the chosen row, and EingabeNutÜberprüfen keeps width and
' both lengths consistent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Namespace ZendeRo_Win_25
Partial Public Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

    Private Sub NutenTaschenD_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        ' User-changeable values use Reg.Vorgabe, while the four size limits below go through
        ' Reg.Schreiben and so are rewritten with the same numbers on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 300)  'nicht änderbar
        Reg.Schreiben(Key, "Wmax", 650)
        Reg.Schreiben(Key, "Hmin", 430)
        Reg.Schreiben(Key, "Hmax", 520)
        Reg.Vorgabe(Key, "W", 1)

        Reg.Vorgabe(Key, "TsErw", False) 'Standartmässig eingeklappt
        Reg.Vorgabe(Key, "TsFix", False) 'Standartmässig nicht pinned

        Text = Sp.NT3(0) & Definitionen.Programm.Überschrift

        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)

        DezAnzeigeT.Text = Sp.AL3(4)

        Visible = False
        'Info für die ToolTips
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True ' Close anzeige
            TT.Active = True
            Wahl1.ToolTipText = Sp.NT3(1)
            Wahl2.ToolTipText = Sp.NT3(2)
            Wahl3.ToolTipText = Sp.NT3(3)
            TT.SetToolTip(InfoBild, Sp.A(67))

            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)

            mnuTsOK0.ToolTipText = "Fügt die gewählte 3D² Nut in den Festkörper ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte 3D² Nut in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte 3D² Nut."

            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

        Else
            ControlBox = False ' Close anzeige
            TT.Active = False
        End If

        ' Einstellen der Optionen
        WahlAktive(Reg.Lesen(Key, "W")) ' was wurde als letztes gewählt
        Wahl.Cursor = Cursors.Hand

        Ha.Checked = Reg.Lesen("O_EI", "Ha3D")
        Ma.Checked = Reg.Lesen("O_EI", "Ma3D")
        De.Value = Reg.Lesen("O_EI", "De3D")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)

        DezimalstellenAnzeigeEinstellen()

        NutVorgaben()
        TaschenVorgabe()
        TNutVorhaben()

        Fenster.Anpassen(Me, Key, 1)

        ' Set only after every control has been filled, so from here on the change handlers store
        ' user edits instead of reacting to the setup assignments above.
        aktuall = True

    End Sub

    Private Sub NutenTaschen_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_nuten-taschen.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' A pinned form (TsFix checked) ignores ESC; the exit menu entry still closes it.
        If mnuTsFix.Checked = False Then Close()
    End Sub

    Private Sub NutenTaschen3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Skipped while aktuall is False, as during mnuTsMin minimizing the window.
        If aktuall Then
            Fenster.Schieben(Me)
        End If
    End Sub

    Private Sub ha_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Ha.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
            Fu3D.HilfslinieEinAus(Ha)
        End If
    End Sub

    Private Sub Ma_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Ma.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
            Fu3D.MittellinieEinAus(Ma)
        End If
    End Sub

    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "De3D", De.Value)
            DezimalstellenAnzeigeEinstellen()
        End If
    End Sub

    Private Sub W_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.DoubleClick
        Erstellen(0)
    End Sub

    Private Sub W_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Shows one of the three panel sets: XAr holds one flag per choice and only index W-1 is set,
    ''' so W=3 shows PanelTnut and PanelOpTNut and hides the others. A W outside 1 to 3 leaves all
    ''' flags False, hiding every panel, and is still stored as W.
    ''' </summary>
    Private Sub WahlAktive(W As Short)
        Dim XAr(2) As Boolean 'XAr = Aktuell
        Dim A As Boolean

        ' aktuall is suspended while the picture and info text are refreshed, then restored to its
        ' previous value, so calls from Load and from clicks behave alike.
        A = aktuall
        aktuall = False
        Select Case W
            Case 1
                XAr(0) = True
                Fu.BildAnzeigen("3D_NutTaschen_01.wmf", InfoBild, True, False)

                N_AnzeigeAK()

            Case 2
                XAr(1) = True
                Fu.BildAnzeigen("3D_NutTaschen_02.wmf", InfoBild, True, False)
                InfoText.Text = ""

            Case 3
                XAr(2) = True
                Fu.BildAnzeigen("3D_NutTaschen_03.wmf", InfoBild, True, False)

                TN_AnzeigeAK()

        End Select
        aktuall = A

        Wahl1.Checked = XAr(0)
        PanelNut.Visible = XAr(0)
        PanelOpNut.Visible = XAr(0)

        Wahl2.Checked = XAr(1)
        PanelTaschen.Visible = XAr(1)

        Wahl3.Checked = XAr(2)
        PanelTnut.Visible = XAr(2)
        PanelOpTNut.Visible = XAr(2)

        Reg.Schreiben(Key, "W", W)
    End Sub

    ''' <summary>
    ''' The argument of Erstellen tells the three menu entries apart; by their tooltips 0 inserts
    ''' once, 1 inserts repeatedly until ESC and 2 replaces a chosen block. A double-click on Wahl
    ''' also uses 0.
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

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Stores the expanded state, then Fenster.Anpassen lays the window out again with it.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimize so the Move event it raises does not reach
        ' Fenster.Schieben.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_nuten-taschen.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Defaults for the Nut panel; a stored N_WT of 1 to 3 checks one of three radio buttons, and
    ''' any other value checks none.
    ''' </summary>
    Private Sub NutVorgaben()
        Reg.Vorgabe(Key, "N_B", 10)
        Reg.Vorgabe(Key, "N_L1", 10)
        Reg.Vorgabe(Key, "N_L2", 20)
        Reg.Vorgabe(Key, "N_T", 5)
        Reg.Vorgabe(Key, "N_F1", 0.5)
        Reg.Vorgabe(Key, "N_F2", 0.5)
        Reg.Vorgabe(Key, "N_LPos0", 0)
        Reg.Vorgabe(Key, "N_LPos1", 0)
        Reg.Vorgabe(Key, "N_LPos2", 0)
        Reg.Vorgabe(Key, "N_ArtPos", 0)
        Reg.Vorgabe(Key, "N_WertPos0", 0)
        Reg.Vorgabe(Key, "N_WertPos1", 0)
        Reg.Vorgabe(Key, "N_WertPos2", 0)
        Reg.Vorgabe(Key, "N_WT", 1)

        N_WerteT.Text = ""
        N_LT.Text = "L2"
        N_WT1.Text = Sp.NT3(5)
        N_WT2.Text = Sp.NT3(6)
        N_WT3.Text = Sp.NT3(7)
        NutInEingabe.Text = Sp.NT3(8)

        N_B.Value = Reg.Lesen(Key, "N_B")
        N_L1.Value = Reg.Lesen(Key, "N_L1")
        N_L2.Value = Reg.Lesen(Key, "N_L2")
        N_T.Value = Reg.Lesen(Key, "N_T")
        N_F1.Value = Reg.Lesen(Key, "N_F1")
        N_F2.Value = Reg.Lesen(Key, "N_F2")

        Select Case CInt(Reg.Lesen(Key, "N_WT"))
            Case 1
                N_WT1.Checked = True
            Case 2
                N_WT2.Checked = True
            Case 3
                N_WT3.Checked = True
        End Select

        N_Art.Items.Clear()
        ListenEinlesenAK()

        ' N_Art gets its three entries after ListenEinlesenAK has already filled N_Werte and N_L
        ' from the stored N_ArtPos; the selections are then reapplied from the per-table keys.
        N_Art.Items.Clear()
        N_Art.Items.Add(Sp.NT3(9))
        N_Art.Items.Add(Sp.NT3(10))
        N_Art.Items.Add(Sp.NT3(11))
        N_Art.SelectedIndex = Reg.Lesen(Key, "N_ArtPos")

        ' Indices are stored per table, e.g. with N_ArtPos 2 the keys N_LPos2 and N_WertPos2
        ' apply, so switching tables brings back each table's own row and length.
        Dim ArtPos As Short = Reg.Lesen(Key, "N_ArtPos")
        N_L.SelectedIndex = Reg.Lesen(Key, "N_LPos" & ArtPos.ToString)
        N_Werte.SelectedIndex = Reg.Lesen(Key, "N_WertPos" & ArtPos.ToString)

        N_AnzeigeAK()
    End Sub

    Private Sub N_B_ValueChanged(sender As Object, e As EventArgs) Handles N_B.ValueChanged
        If aktuall Then EingabeNutÜberprüfen("B")
    End Sub

    Private Sub N_L1_ValueChanged(sender As Object, e As EventArgs) Handles N_L1.ValueChanged
        If aktuall Then EingabeNutÜberprüfen("L1")
    End Sub

    Private Sub N_L2_ValueChanged(sender As Object, e As EventArgs) Handles N_L2.ValueChanged
        If aktuall Then EingabeNutÜberprüfen("L2")
    End Sub

    Private Sub N_T_ValueChanged(sender As Object, e As EventArgs) Handles N_T.ValueChanged
        ' Depth and the two F values are not coupled to other inputs and are stored directly.
        If aktuall Then Reg.Schreiben(Key, "N_T", N_T.Value)
    End Sub

    Private Sub N_F1_ValueChanged(sender As Object, e As EventArgs) Handles N_F1.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "N_F1", N_F1.Value)
    End Sub

    Private Sub N_F2_ValueChanged(sender As Object, e As EventArgs) Handles N_F2.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "N_F2", N_F2.Value)
    End Sub

    Private Sub N_M1_Click(sender As Object, e As EventArgs) Handles N_M1.Click
        ' Each measure button hands one input control to CAD.Eingabe_Messen.
        If aktuall Then CAD.Eingabe_Messen(Me, N_B)
    End Sub

    Private Sub N_M2_Click(sender As Object, e As EventArgs) Handles N_M2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, N_L1)
    End Sub

    Private Sub N_M3_Click(sender As Object, e As EventArgs) Handles N_M3.Click
        If aktuall Then CAD.Eingabe_Messen(Me, N_L2)
    End Sub

    Private Sub N_M4_Click(sender As Object, e As EventArgs) Handles N_M4.Click
        If aktuall Then CAD.Eingabe_Messen(Me, N_T)
    End Sub

    Private Sub N_M5_Click(sender As Object, e As EventArgs) Handles N_M5.Click
        If aktuall Then CAD.Eingabe_Messen(Me, N_F1)
    End Sub

    Private Sub N_M6_Click(sender As Object, e As EventArgs) Handles N_M6.Click
        If aktuall Then CAD.Eingabe_Messen(Me, N_F2)
    End Sub

    Private Sub N_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles N_L.SelectedIndexChanged
        ' A new length only revalidates against the current row's limits ('LL'); width, L1 and L2
        ' keep their values.
        If aktuall Then
            Dim ArtPos As Short = Reg.Lesen(Key, "N_ArtPos")
            Reg.Schreiben(Key, "N_LPos" & ArtPos.ToString, N_L.SelectedIndex)
            EingabeNutÜberprüfen("LL")
        End If
    End Sub

    Private Sub N_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles N_Art.SelectedIndexChanged
        ' Stores the table index first, because ListenEinlesenAK and N_AnzeigeAK read it back from
        ' Reg rather than from the control.
        If aktuall Then
            Reg.Schreiben(Key, "N_ArtPos", N_Art.SelectedIndex)
            ListenEinlesenAK()
            N_AnzeigeAK()
            EingabeNutÜberprüfen("LL")
        End If
    End Sub

    Private Sub N_Werte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles N_Werte.SelectedIndexChanged
        If aktuall Then
            Dim ArtPos As Short = Reg.Lesen(Key, "N_ArtPos")
            Reg.Schreiben(Key, "N_WertPos" & ArtPos.ToString, N_Werte.SelectedIndex)
            N_AnzeigeAK()
            EingabeNutÜberprüfen("LL")
        End If
    End Sub

    Private Sub N_WT1_CheckedChanged(sender As Object, e As EventArgs) Handles N_WT1.CheckedChanged
        ' Only the newly checked button acts: the button being unchecked also raises
        ' CheckedChanged and is filtered out by its Checked test.
        If aktuall And N_WT1.Checked Then
            Reg.Schreiben(Key, "N_WT", 1)
            N_AnzeigeAK()
        End If
    End Sub

    Private Sub N_WT2_CheckedChanged(sender As Object, e As EventArgs) Handles N_WT2.CheckedChanged
        If aktuall And N_WT2.Checked Then
            Reg.Schreiben(Key, "N_WT", 2)
            N_AnzeigeAK()
        End If
    End Sub

    Private Sub N_WT3_CheckedChanged(sender As Object, e As EventArgs) Handles N_WT3.CheckedChanged
        If aktuall And N_WT3.Checked Then
            Reg.Schreiben(Key, "N_WT", 3)
            N_AnzeigeAK()
        End If
    End Sub

    ''' <summary>
    ''' ArtPos 0 and 1 both read the DIN6885-1 list, 2 reads DIN6885-2. Überschrift holds
    ''' '|'-separated column titles, the first shown in N_WerteT; Daten holds rows separated by '♪'
    ''' with '|'-separated fields, the first field of each row becoming an N_Werte entry; Länge is a
    ''' '|'-separated list for N_L.
    ''' </summary>
    Public Sub ListenEinlesenAK()
        Dim Liste As Definitionen.LiNuten
        Dim I, ArtPos As Short
        Dim Teile, Werte As Array
        ' The previous aktuall is saved and restored so that setting SelectedIndex here neither
        ' stores indices nor triggers validation.
        Dim A As Boolean = aktuall

        aktuall = False
        ArtPos = Reg.Lesen(Key, "N_ArtPos")
        Select Case ArtPos
            Case 0
                Liste = Listen.NutenListen("DIN6885-1")
            Case 1
                Liste = Listen.NutenListen("DIN6885-1")
            Case 2
                Liste = Listen.NutenListen("DIN6885-2")
        End Select

        Teile = Liste.Überschrift.Split("|"c)
        N_WerteT.Text = Teile(0)

        N_Werte.Items.Clear()
        Teile = Liste.Daten.Split("♪"c)
        For I = 0 To Teile.Length - 1
            Werte = Teile(I).ToString.Split("|"c)
            N_Werte.Items.Add(Werte(0))
        Next
        ' The index comes from the current table's key, so N_WertPos1 only applies when ArtPos is
        ' 1.
        N_Werte.SelectedIndex = Reg.Lesen(Key, "N_WertPos" & ArtPos.ToString)

        N_L.Items.Clear()
        Teile = Liste.Länge.Split("|"c)
        For I = 0 To Teile.Length - 1
            N_L.Items.Add(Teile(I))
        Next
        N_L.SelectedIndex = Reg.Lesen(Key, "N_LPos" & ArtPos.ToString)

        aktuall = A
    End Sub

    ''' <summary>
    ''' Uses only the row at WertPos: its fields 5 and 6 become N_Lmin and N_Lmax, and the info text
    ''' lists the N_Art text and then one line per title padded with dots to seven characters, e.g.
    ''' title 'b' with value ' 8 ' gives '   b......: 8'. The row needs at least as many fields as
    ''' there are titles.
    ''' </summary>
    Public Sub N_AnzeigeAK()
        Dim Liste As Definitionen.LiNuten
        Dim I, J As Short
        Dim ArtPos As Short = Reg.Lesen(Key, "N_ArtPos")

        ArtPos = Reg.Lesen(Key, "N_ArtPos")
        Select Case ArtPos
            Case 0
                Liste = Listen.NutenListen("DIN6885-1")
            Case 1
                Liste = Listen.NutenListen("DIN6885-1")
            Case 2
                Liste = Listen.NutenListen("DIN6885-2")
        End Select

        Dim WertPos As Short
        Dim Daten As Array = Liste.Daten.Split("♪"c)
        WertPos = Reg.Lesen(Key, "N_WertPos" & ArtPos.ToString)

        Dim Werte, Titel As Array
        Dim T As String
        For I = 0 To Daten.Length - 1
            If WertPos = I Then
                Werte = Daten(I).ToString.Split("|"c)
                N_Lmin.Text = Werte(5).ToString
                N_Lmax.Text = Werte(6).ToString

                Titel = Liste.Überschrift.Split("|"c)
                T = N_Art.Text
                For J = 0 To Titel.Length - 1
                    T = T & vbCrLf & "   " & Titel(J).PadRight(7, ".") & ": " & Werte(J).ToString.Trim
                Next
                InfoText.Text = T
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps L1 = L2 + width: a change to B or L2 recomputes L1, a change to L1 recomputes L2. With
    ''' B 10 and L2 20, L1 becomes 30; setting L1 to 40 with B 10 gives L2 30.
    ''' </summary>
    Public Sub EingabeNutÜberprüfen(von As String)
        Dim Breite As Double = Convert.ToDouble(N_B.Value)
        Dim L1 As Double = Convert.ToDouble(N_L1.Value)
        Dim L2 As Double = Convert.ToDouble(N_L2.Value)

        ' Cleared so the Value assignments below do not re-enter this method through the
        ' ValueChanged handlers; it is set True at the end whatever its earlier value.
        aktuall = False
        Select Case von
            Case "B"
                L1 = L2 + Breite
            Case "L1"
                L2 = L1 - Breite
            Case "L2"
                L1 = L2 + Breite
            Case "LL"
                ' Colours only the length label: with N_Lmin 6 and N_Lmax 20, a length of 25 turns
                ' N_LT red, 12 sets it back to the window text colour.
                If CDbl(N_L.Text) < CDbl(N_Lmin.Text) Or CDbl(N_L.Text) > CDbl(N_Lmax.Text) Then
                    N_LT.ForeColor = Color.Red
                Else
                    N_LT.ForeColor = Color.FromName("WindowText")
                End If
        End Select

        ' Assigning a NumericUpDown Value outside Minimum to Maximum throws, so an out-of-range
        ' result turns that control red and leaves its stored value unchanged, while the remaining
        ' controls are still processed.
        Try
            N_B.Value = Breite
            N_B.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "N_B", N_B.Value)
        Catch ex As Exception
            N_B.ForeColor = Color.Red
        End Try

        Try
            N_L1.Value = L1
            N_L1.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "N_L1", N_L1.Value)
        Catch ex As Exception
            N_L1.ForeColor = Color.Red
        End Try

        Try
            N_L2.Value = L2
            N_L2.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "N_L2", N_L2.Value)
        Catch ex As Exception
            N_L2.ForeColor = Color.Red
        End Try

        aktuall = True
    End Sub

End Class
End Namespace
