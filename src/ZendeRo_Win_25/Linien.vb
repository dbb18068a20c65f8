' Draws annotation lines into the current BricsCAD drawing from a small tool window. It can draw a
' centre cross on a circle or arc, a lengthened centre line or shortened light edge between two
' picks, a break across two lines with wavy or straight strokes, or a section-line polyline with
' arrows and letters. All settings live under the registry key in Key, plus the shared O_EI key
' for the centre-line overshoot. Mittellinie_Load seeds them and copies them into the controls,
' and the change handlers write them back once aktuall is set. WahlAktive selects and stores the
' mode, which LinieErstellen and OsmodeBerechnen read back from the registry; LinieErstellen saves
' UCS and system variables, runs the mode once or repeatedly, and restores them on exit or error.
' Two trackbars also set the global LTSCALE and a per-object linetype scale for a chosen selection
' set.
Imports System.ComponentModel
Imports System.Runtime.InteropServices.Marshal
Imports BricscadApp
Imports BricscadDb

Namespace ZendeRo_Win_25
Friend Class Linien
    ''' <summary>
    ''' Registry section for every setting of this form; it is also handed to Fenster.Anpassen for
    ''' the window layout and to the O_MA scale window started from mnuTsMassStab.
    ''' </summary>
    Public Const Key As String = "Z_MI"
    ''' <summary>
    ''' False while the form fills its controls from the registry and while mnuTsMin minimises it.
    ''' The value, text and check handlers, Form_Move and mnuTsErw only act while it is True, so
    ''' loading stored values never echoes them straight back into the registry.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Entities chosen for the per-object linetype scale; filled by LinienFackorObjektWählen_Click
    ''' and rewritten on every scroll of LinienFaktorEinzel until the next selection replaces it.
    ''' </summary>
    Dim LinienObjekteAuSa As AcadSelectionSet

    Private Const FensterArt As FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Drawing scale factor from Fu.MassStab, taken at load and again at the start of every
    ''' LinieErstellen run; LinieErstellen multiplies only the centre-line overshoot by it.
    ''' </summary>
    Public SC As Double

    ''' <summary>
    ''' Seeds defaults, sets captions and tooltips from the Sp text tables, then copies stored
    ''' values into the controls and applies the layout. aktuall is set only as the very last step,
    ''' so none of the control assignments above it writes back to the registry.
    ''' </summary>
    Private Sub Mittellinie_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Defaults go through Reg.Vorgabe, while the four size limits below use Reg.Schreiben and
        ' so are written with these numbers again on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 345)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 370)
        Reg.Schreiben(Key, "Hmax", 400)

        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "Sch1", "A")
        Reg.Vorgabe(Key, "Sch2", "B")
        Reg.Vorgabe(Key, "Sch3", "5")

        Reg.Vorgabe(Key, "EndP", True)
        Reg.Vorgabe(Key, "MitP", True)
        Reg.Vorgabe(Key, "QuaP", True)
        Reg.Vorgabe(Key, "Op4", False)
        Reg.Vorgabe(Key, "LotP", True)
        Reg.Vorgabe(Key, "NäcP", False)

        Reg.Vorgabe(Key, "Abstand", 4)
        Reg.Vorgabe(Key, "AbstandB", 6)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Reg.Vorgabe(Key, "LinienFaktorEinzel", "1")

        Text = Sp.Lin(0) + Definitionen.Programm.Überschrift
        LinienFaktorGesamt_text.Text = "Gesamt-Linienfaktor einstellen"
        LinienFackorObjektWählen.Text = "Objekte wählen"
        EingabeT_0.Text = Sp.EiSt(23)
        EingabeT_1.Text = Sp.Lin(17)
        EingabeT_2.Text = Sp.Lin(18)
        Sch3T.Text = Sp.Lin(21)
        EndP.Text = Sp.Lin(3)
        MitP.Text = Sp.Lin(4)
        QuaP.Text = Sp.Lin(5)
        LotP.Text = Sp.Lin(6)
        NäcP.Text = Sp.Lin(7)
        Visible = False 'erst wen alles fertig ist
        ' One stored flag switches tooltips and the title-bar control box together; with it off
        ' the form has no close box, and ESC and mnuTsAus are left as the ways to close it.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Lin(1)
            Wahl2.ToolTipText = Sp.Lin(2)
            Wahl3.ToolTipText = Sp.Lin(11)
            Wahl4.ToolTipText = Sp.Lin(12)
            Wahl5.ToolTipText = Sp.Lin(13)
            Wahl6.ToolTipText = Sp.Lin(20)
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(LinienFaktorGesamt, "Stellt den Gesamt-Linienfaktor ein")
            TT.SetToolTip(LinienFackorObjektWählen, "Objekte für Einzel-Linienfaktor wählen.")
            TT.SetToolTip(LinienFaktorEinzel, "Einzel-Linienfaktor <- verkleinern / vergrößern ->")
            TT.SetToolTip(Eingabe_0, Sp.EiSt(23) + " " + Sp.Lin(14))
            TT.SetToolTip(Eingabe_1, Sp.Lin(17) + " " + Sp.Lin(14))
            TT.SetToolTip(Eingabe_2, Sp.Lin(18) + " " + Sp.Lin(14))
            TT.SetToolTip(Sch3T, Sp.Lin(21) + " " + Sp.Lin(14))
            TT.SetToolTip(Sch1, Sp.Lin(26))
            TT.SetToolTip(Sch2, Sp.Lin(27))
            TT.SetToolTip(Sch3, Sp.Lin(28))
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsOK0.ToolTipText = Sp.Lin(8)
            mnuTsOK1.ToolTipText = Sp.Lin(9)
            mnuTMassStab.ToolTipText = Sp.Mass(7) + vbNewLine + Sp.Mass(8)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Restores the last mode; WahlAktive also shows its picture and panels and writes the same
        ' number back to the registry.
        WahlAktive(Reg.Lesen(Key, "Wahl"))
        Wahl.Cursor = Cursors.Hand

        LinienObjekteAuSa = Nothing 'leeren
        ' Trackbar positions are whole numbers, so the per-object factor is kept in thousandths: a
        ' stored factor of 1.5 becomes position 1500, and the label shows the factor again by
        ' dividing by 1000.
        LinienFaktorEinzel.Value = CDbl(Reg.Lesen(Key, "LinienFaktorEinzel")) * 1000
        LinienFackorObjektWert.Text = LinienFaktorEinzel.Value / 1000

        ' Stays disabled until objects have been chosen, so LinienFaktorEinzel_Scroll cannot run
        ' before LinienObjekteAuSa holds a selection.
        LinienFaktorEinzel.Enabled = False
        LinienFaktorEinzel.BackColor = Color.FromArgb(240, 240, 240)

        Eingabe_0.Value = Reg.Lesen("O_EI", "MlÜs")
        Eingabe_1.Value = Reg.Lesen(Key, "Abstand")
        Eingabe_2.Value = Reg.Lesen(Key, "AbstandB")
        Sch1.Text = Reg.Lesen(Key, "Sch1")
        Sch2.Text = Reg.Lesen(Key, "Sch2")
        Sch3.Value = Reg.Lesen(Key, "Sch3")
        ' Each Tag holds the OSMODE bit that OsmodeBerechnen adds for this box when it is checked
        ' and the current mode allows it.
        EndP.Tag = 1
        EndP.Checked = Reg.Lesen(Key, "EndP")
        MitP.Tag = 2
        MitP.Checked = Reg.Lesen(Key, "MitP")
        QuaP.Tag = 16
        QuaP.Checked = Reg.Lesen(Key, "QuaP")
        LotP.Tag = 128
        LotP.Checked = Reg.Lesen(Key, "LotP")
        NäcP.Tag = 512
        NäcP.Checked = Reg.Lesen(Key, "NäcP")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' The scale is read through Fu.MassStab with the scale menu entry, and read again before
        ' every drawing run so later changes are used.
        SC = Fu.MassStab(mnuTMassStab)

        ' The layout is applied only after every control has its value; aktuall then enables
        ' write-back and move tracking.
        Fenster.Anpassen(Me, Key, 1)
        aktuall = True
    End Sub

    ''' <summary>
    ''' The title-bar help button and mnuTsHilf open the same help page.
    ''' </summary>
    Private Sub Mittellinie_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Call Fu.HilfeDateiStart("mittellinie.html")
    End Sub

    Private Sub Mittellinie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        Call Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Übersicht_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' A pinned form (mnuTsFix checked) ignores the ESC button, while mnuTsAus still closes it.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Me.Close()
    End Sub

    ''' <summary>
    ''' Moves are forwarded to Fenster.Schieben only after loading has finished and not while
    ''' mnuTsMin is minimising the form.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall Then Call Fenster.Schieben(Me)
    End Sub

    ''' <summary>
    ''' A double-click on the mode strip draws once, the same as mnuTsOK0.
    ''' </summary>
    Private Sub Wahl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wahl.MouseDoubleClick
        Call LinieErstellen(False)
    End Sub

    ''' <summary>
    ''' The clicked item's Tag is taken as the mode number WahlAktive expects.
    ''' </summary>
    Private Sub Wahl_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Checks exactly one mode button, shows its picture, sets twelve visibility and enable flags
    ''' from A and stores Nr. A number outside 1 to 6 leaves every button unchecked and every flag
    ''' False, which hides all panels and disables both menu entries.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        Wahl1.Checked = False
        Wahl2.Checked = False
        Wahl3.Checked = False
        Wahl4.Checked = False
        Wahl5.Checked = False
        Wahl6.Checked = False

        ' Flag order: 0 PanelOfang, 1 PanelMittellinie, 2 PanelLichtkante, 3 PanelBruchlinie, 4
        ' PanelSchnitt, 5 to 9 the EndP, MitP, QuaP, LotP and NäcP boxes, 10 the repeat entry
        ' mnuTsOK1, 11 the scale entry.
        Dim A(11) As Boolean
        Select Case Nr
            Case 1
                Wahl1.Checked = True
                Call Fu.BildAnzeigen("MLB_04.wmf", InfoBild, True, False)
                ' Mode 1 hides every snap box, since its run sets OSMODE to 0 before asking for
                ' the circle.
                A = {True, True, False, False, False, False, False, False, False, False, True, True}
            Case 2
                Wahl2.Checked = True
                Call Fu.BildAnzeigen("MLB_00.wmf", InfoBild, True, False)
                A = {True, True, False, False, False, True, True, True, True, True, True, True}
            Case 3
                Wahl3.Checked = True
                Call Fu.BildAnzeigen("MLB_01.wmf", InfoBild, True, False)
                A = {True, False, True, False, False, True, True, False, True, False, True, True}
            Case 4
                Wahl4.Checked = True
                Call Fu.BildAnzeigen("MLB_02.wmf", InfoBild, True, False)
                ' Modes 4 and 5 share their flags: no snap boxes, because their run forces OSMODE
                ' 512, and no scale entry, because SC is not used by the break modes.
                A = {True, False, False, True, False, False, False, False, False, False, True, False}
            Case 5
                Wahl5.Checked = True
                Call Fu.BildAnzeigen("MLB_03.wmf", InfoBild, True, False)
                A = {True, False, False, True, False, False, False, False, False, False, True, False}
            Case 6
                Wahl6.Checked = True
                Call Fu.BildAnzeigen("MLB_05.wmf", InfoBild, True, False)
                ' Mode 6 shows every snap box except NäcP, matching the bits OsmodeBerechnen adds
                ' for it; modes 2 and 3 likewise show exactly the boxes counted for them.
                A = {True, False, False, False, True, True, True, True, True, False, True, False}
        End Select
        PanelOfang.Visible = A(0)
        PanelMittellinie.Visible = A(1)
        PanelLichtkante.Visible = A(2)
        PanelBruchlinie.Visible = A(3)
        PanelSchnitt.Visible = A(4)
        EndP.Visible = A(5)
        MitP.Visible = A(6)
        QuaP.Visible = A(7)
        LotP.Visible = A(8)
        NäcP.Visible = A(9)
        mnuTsOK1.Enabled = A(10)
        mnuTMassStab.Enabled = A(11)

        ' Stored at once, because LinieErstellen and OsmodeBerechnen read the mode from the
        ' registry and not from the buttons.
        Call Reg.Schreiben(Key, "Wahl", Nr)

    End Sub

    ''' <summary>
    ''' Hovering refreshes the trackbar from the drawing's LTSCALE, clamped into the trackbar range,
    ''' while the label shows the unclamped value. Lt is a Short, so the global factor is handled in
    ''' whole steps only.
    ''' </summary>
    Private Sub XDWGFADECTL_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinienFaktorGesamt.MouseHover
        Dim Lt As Short
        If CAD.ObjektSuchen(True) = 2 Then
            Lt = CAD.ParameterGet("LTSCALE")
            LinienFaktorGesamt.Value = Math.Max(LinienFaktorGesamt.Minimum, Math.Min(LinienFaktorGesamt.Maximum, CInt(Lt)))
            LinienFaktorGesamtWert.Text = Lt
        End If
    End Sub

    ''' <summary>
    ''' Each scroll step writes LTSCALE and regenerates the drawing so the new dash spacing shows at
    ''' once.
    ''' </summary>
    Private Sub XDWGFADECTL_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinienFaktorGesamt.Scroll
        Dim Lt As Short
        If CAD.ObjektSuchen(True) = 2 Then
            Lt = LinienFaktorGesamt.Value
            Call CAD.ParameterSet("LTSCALE", Lt)
            Call CAD.Regen()
            LinienFaktorGesamtWert.Text = Lt
        End If
    End Sub

    ''' <summary>
    ''' Hides the form while the user selects curves, then applies the stored per-object factor to
    ''' every chosen entity straight away; an empty selection disables the trackbar again and gives
    ''' it a white background.
    ''' </summary>
    Private Sub LinienFackorObjektWählen_Click(sender As Object, e As EventArgs) Handles LinienFackorObjektWählen.Click
        Dim i As Short

        If CAD.ObjektSuchen(True) = 2 Then
            Call Fenster.EinAus(Me, False, True)
            Call CAD.Prompt("Linie-, Kreis-, PLine-, SPLine- oder Bogenobjekte wählen...", True, False)
            ' The filter admits only lines, circles, arcs, light-weight and classic polylines and
            ' splines.
            LinienObjekteAuSa = CAD.AuswahlsatzFenster("LINE,CIRCLE,ARC,LWPOLYLINE,POLYLINE,SPLINE")

            If LinienObjekteAuSa.Count > 0 Then
                LinienFaktorEinzel.Enabled = True
                LinienFaktorEinzel.BackColor = Color.FromArgb(230, 230, 230)
                Dim Lt As Double = CDbl(Reg.Lesen(Key, "LinienFaktorEinzel"))
                For i = 0 To LinienObjekteAuSa.Count - 1
                    LinienObjekteAuSa.Item(i).LinetypeScale = Lt
                Next i
            Else
                LinienFaktorEinzel.Enabled = False
                LinienFaktorEinzel.BackColor = Color.White
            End If
            Call Fenster.EinAus(Me, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Rewrites LinetypeScale on every object of the last selection between ZurückAnfang and
    ''' ZurückEnde, and stores the factor so the next selection starts with it; position 750, for
    ''' example, gives a factor of 0.75.
    ''' </summary>
    Private Sub LinienFaktorEinzel_Scroll(sender As Object, e As EventArgs) Handles LinienFaktorEinzel.Scroll
        Dim i As Short
        If CAD.ObjektSuchen(True) = 2 Then
            CAD.ZurückAnfang()
            Dim Lt As Double = (sender.value / 1000)
            For i = 0 To LinienObjekteAuSa.Count - 1
                LinienObjekteAuSa.Item(i).LinetypeScale = Lt
            Next i
            Reg.Schreiben(Key, "LinienFaktorEinzel", Lt)
            LinienFackorObjektWert.Text = Lt
            CAD.ZurückEnde()
        End If
    End Sub

    ''' <summary>
    ''' MlÜs lives under the shared O_EI key; LinieErstellen reads the same value as the centre-line
    ''' overshoot before multiplying it by SC.
    ''' </summary>
    Private Sub Eingabe_0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_0.ValueChanged
        If aktuall Then Call Reg.Schreiben("O_EI", "MlÜs", Eingabe_0.Value)
    End Sub

    ''' <summary>
    ''' Abstand is read by LinieErstellen as L7B, the amount a light edge in mode 3 is shortened at
    ''' each end.
    ''' </summary>
    Private Sub Eingabe_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_1.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "Abstand", Eingabe_1.Value)
    End Sub

    ''' <summary>
    ''' AbstandB is the gap width of a break and the spacing of the wavy stroke points in modes 4
    ''' and 5.
    ''' </summary>
    Private Sub Eingabe_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_2.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AbstandB", Eingabe_2.Value)
    End Sub

    ''' <summary>
    ''' Sch1 and Sch2 are the letters placed at the start and end arrows of a section line in mode
    ''' 6.
    ''' </summary>
    Private Sub Sch1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sch1.TextChanged
        If aktuall Then Call Reg.Schreiben(Key, "Sch1", Sch1.Text)
    End Sub

    Private Sub Sch2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sch2.TextChanged
        If aktuall Then Call Reg.Schreiben(Key, "Sch2", Sch2.Text)
    End Sub

    ''' <summary>
    ''' The text height is stored here, but LinieErstellen takes Sch3.Value directly from the
    ''' control.
    ''' </summary>
    Private Sub Sch3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sch3.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "Sch3", Sch3.Value)
    End Sub

    ''' <summary>
    ''' The snap boxes only store their state here; OsmodeBerechnen turns them into an OSMODE value
    ''' once per drawing run.
    ''' </summary>
    Private Sub Op_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndP.CheckedChanged
        If aktuall Then Call Reg.Schreiben(Key, "EndP", EndP.Checked)
    End Sub

    Private Sub Op_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitP.CheckedChanged
        If aktuall Then Call Reg.Schreiben(Key, "MitP", MitP.Checked)
    End Sub

    Private Sub Op_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaP.CheckedChanged
        If aktuall Then Call Reg.Schreiben(Key, "QuaP", QuaP.Checked)
    End Sub

    Private Sub Op_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LotP.CheckedChanged
        If aktuall Then Call Reg.Schreiben(Key, "LotP", LotP.Checked)
    End Sub

    Private Sub Op_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NäcP.CheckedChanged
        If aktuall Then Call Reg.Schreiben(Key, "NäcP", NäcP.Checked)
    End Sub

    ''' <summary>
    ''' The three arrays run in parallel: entry n of the titles, the descriptions and the embed
    ''' frames belong to the same video.
    ''' </summary>
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Call Video.Anzeigen(Me.Text, New String() {"Mittel-, Bruch-, Schnittverlaufslinen und Lichtkanten.", "PM mechanical 2D und BricsCAD Lite."},
                            New String() {"Hier wird gezeigt, wie Mittel-, Bruch-, Schnittverlaufslinen und Lichtkanten mit BricsCAD und PM automatisch erstellt werden.", "Es wird eine einfache Zeichnung im Modellbereich mit PM mechanical 2D und BricsCAD Lite erstellt."},
                            New String() {"<iframe width=" + Chr(34) + "1280" + Chr(34) + " height=" + Chr(34) + "720" + Chr(34) + " src=" + Chr(34) + "https://www.youtube.com/embed/TTh58TykzHY" + Chr(34) + " title=" + Chr(34) + "Mittel-, Bruch-, Schnittverlaufslinen und Lichtkanten." + Chr(34) + " frameborder=" + Chr(34) + "0" + Chr(34) + " allow=" + Chr(34) + "accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share" + Chr(34) + " allowfullscreen></iframe>",
                                            "<iframe width=" + Chr(34) + "1280" + Chr(34) + " height=" + Chr(34) + "646" + Chr(34) + " src=" + Chr(34) + "https://www.youtube.com/embed/CtWC3bL0bRw" + Chr(34) + " title=" + Chr(34) + "PM mechanical 2D und BricsCAD Lite" + Chr(34) + " frameborder=" + Chr(34) + "0" + Chr(34) + " allow=" + Chr(34) + "accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share" + Chr(34) + " allowfullscreen></iframe>"})
    End Sub

    ''' <summary>
    ''' Draws once and returns.
    ''' </summary>
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Call LinieErstellen(False)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        ' Repeats the selected mode until the user cancels a prompt.
        Call LinieErstellen(True)
    End Sub

    Private Sub mnuTMassStab_Click(sender As Object, e As EventArgs) Handles mnuTMassStab.Click
        ' Opens the scale window registered as O_MA with this form's Key; its result is picked up
        ' through Fu.MassStab at the next drawing run.
        Fenster.Starten("O_MA", Key)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Stores the option and re-applies the window layout for it.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Pinning is stored and applied at once; while it is set, ESC_Click leaves the form open.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared so the Move raised by minimising is not passed on to
        ' Fenster.Schieben.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Call Fu.HilfeDateiStart("mittellinie.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the selected mode: a single pass when wiederholen is False, otherwise passes until a
    ''' cancelled prompt sets LISP_ABBRUCH. Points are kept as rows of L holding x, y and z, and the
    ''' CAD helpers take the array together with row numbers.
    ''' </summary>
    Private Sub LinieErstellen(ByVal wiederholen As Boolean)
        Dim Abstand, AbstandB As Double
        ' Rows are reused per mode; in modes 4 and 5 rows 0 to 3 are the first line split at its
        ' gap, rows 4 to 7 the second line, and rows 8 and 9 the two picked points.
        Dim L(10, 3) As Double
        Dim Y(2) As Double
        Dim L1B, L7B, volle As Double
        Dim Wahl, Dl, i, Texthöhe, Startindex, Zielindex As Short
        Dim Kante As Boolean
        Dim q, q2, x, Ti(5, 3) As Double
        Dim winkel, ww As Double
        Dim IP, IP2, RB As String
        Dim TP, NP, MP, SPkt, EPkt, Linie, Auswahlsatz, dp1, dp2 As Object
        Dim Mitte As Object
        Dim Kante1 As Boolean
        Dim Schnitt2 As New List(Of Object)
        Dim obj(6) As AcadEntity
        Dim SchnittGruppe As AcadGroup

        ' Read again so a scale changed in the O_MA window since loading takes effect.
        SC = Fu.MassStab(mnuTMassStab)

        Try
            If CAD.Start(True, True, Nothing) Then

                ' Only the centre-line overshoot is multiplied by SC; the light-edge gap L7B, the
                ' break gap AbstandB and the section text height are used as entered.
                Abstand = CDbl(Reg.Lesen("O_EI", "MlÜs")) * SC 'AbstandMittLinie
                L7B = Reg.Lesen(Key, "Abstand")               'AbstandLichtKante
                AbstandB = Reg.Lesen(Key, "AbstandB")          'AbstandSprünge und Knick
                ' The mode is the one last stored by WahlAktive.
                Wahl = Reg.Lesen(Key, "Wahl") '(1 bis 6)

                ' Each setup step here has a counterpart at Ende and in the Catch handler: the
                ' form is hidden, the UCS saved and set to world, system variables saved and
                ' ZurückAnfang called.
                CAD.StatusAnzeige(Sp.Lin(0), False, True)
                Call Fenster.EinAus(Me, False, True)
                Call CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                CAD.ZurückAnfang()
                ' Modes 2, 3 and 6 pick their points with the bits set here; modes 1, 4 and 5 set
                ' OSMODE themselves before asking for input.
                OsmodeBerechnen() '-------------------------------------------------- 04-05-2024
                While Not Definitionen.LISP_ABBRUCH
                    Select Case Wahl
                        Case 1
                            CAD.ParameterSet("UCSICON", 0)
                            CAD.ParameterSet("OSMODE", 0)
                            ' Mitte(0) is the picked circle or arc; adding its normal to the
                            ' centre gives a second point on the axis through the centre.
                            Mitte = CAD.GetSubEntity(Sp.Lin(10) + " - " + Sp.A(32), "AcDbCircle,AcDbArc")
                            Layer.NummerSeiteErstellenSetzen(5, "NZ", False, True, True)
                            If Mitte Is Nothing Then
                                Definitionen.LISP_ABBRUCH = True
                                Call CAD.BefehlAbbruch(False)
                            Else
                                L1B = Mitte(0).Radius
                                MP = Mitte(0).Center
                                NP = Mitte(0).normal
                                NP(0) = NP(0) + MP(0)
                                NP(1) = NP(1) + MP(1)
                                NP(2) = NP(2) + MP(2)
                                'Verlauf
                                CAD.BksWeltSetzen()
                                IP = Fu.ObjektInList(MP, -1)
                                IP2 = Fu.ObjektInList(NP, -1)
                                ' UCS with the ZA option: origin at the centre and Z along the
                                ' normal, so the arms drawn below lie in the plane of the circle.
                                RB = "(Command" + Chr(34) + "_UCS" + Chr(34) + Chr(34) + "_ZA" + Chr(34) + IP + IP2 + ")"
                                CAD.CommandSend(RB, True, False)
                                ' The arms reach past the radius by the overshoot; radius 10 with
                                ' MlÜs 2 and SC 1 gives volle 12, so each arm is 12 long and each
                                ' full line of the cross 24.
                                volle = L1B + Abstand
                                Y(0) = 0
                                Y(1) = 0
                                Y(2) = 0
                                ' Points are built around the new UCS origin and converted from
                                ' the UCS to world coordinates before drawing.
                                Y = CAD.Trans(Y, 1, 0, False)
                                L(0, 0) = Y(0)
                                L(0, 1) = Y(1)
                                L(0, 2) = Y(2)
                                Y(0) = -volle
                                Y(1) = 0
                                Y(2) = 0
                                Y = CAD.Trans(Y, 1, 0, False)
                                L(1, 0) = Y(0)
                                L(1, 1) = Y(1)
                                L(1, 2) = Y(2)
                                Y(0) = volle
                                Y(1) = 0
                                Y(2) = 0
                                Y = CAD.Trans(Y, 1, 0, False)
                                L(2, 0) = Y(0)
                                L(2, 1) = Y(1)
                                L(2, 2) = Y(2)
                                Y(0) = 0
                                Y(1) = -volle
                                Y(2) = 0
                                Y = CAD.Trans(Y, 1, 0, False)
                                L(3, 0) = Y(0)
                                L(3, 1) = Y(1)
                                L(3, 2) = Y(2)
                                Y(0) = 0
                                Y(1) = volle
                                Y(2) = 0
                                Y = CAD.Trans(Y, 1, 0, False)
                                L(4, 0) = Y(0)
                                L(4, 1) = Y(1)
                                L(4, 2) = Y(2)
                                ' Four lines from the centre in row 0 to rows 1 to 4 form the
                                ' cross.
                                CAD.AddLine(L, 0, 1, 0, 0)
                                CAD.AddLine(L, 0, 2, 0, 0)
                                CAD.AddLine(L, 0, 3, 0, 0)
                                CAD.AddLine(L, 0, 4, 0, 0)
                            End If
                        Case 2, 3
                            ' Both modes draw the picked segment first, then turn the UCS so its Z
                            ' axis runs along that line and move the ends along Z.
                            CAD.BksWeltSetzen()
                            CAD.ParameterSet("UCSICON", 0)
                            TP = CAD.GetPoint(Nothing, "Ersten Punkt wählen - " + Sp.A(32))
                            If TP Is Nothing Then
                                Definitionen.LISP_ABBRUCH = True
                                Call CAD.BefehlAbbruch(False)
                            Else
                                NP = CAD.GetPoint(TP, "Zweiten Punkt wählen - " + Sp.A(32))
                                If NP Is Nothing Then
                                    Definitionen.LISP_ABBRUCH = True
                                    Call CAD.BefehlAbbruch(False)
                                Else
                                    L(0, 0) = TP(0)
                                    L(0, 1) = TP(1)
                                    L(0, 2) = TP(2)

                                    L(1, 0) = NP(0)
                                    L(1, 1) = NP(1)
                                    L(1, 2) = NP(2)


                                    Select Case Wahl
                                        Case 2
                                            ' Centre lines go to layer 5, light edges to layer 2,
                                            ' through the same layer helper.
                                            Layer.NummerSeiteErstellenSetzen(5, "NZ", False, True, True)
                                        Case 3
                                            Layer.NummerSeiteErstellenSetzen(2, "NZ", False, True, True)
                                    End Select
                                    CAD.AddLine(L, 0, 1, 0, 0)
                                    'verlauf
                                    CAD.ParameterSet("OSMODE", 0)
                                    ' The line just added is fetched back from the drawing space
                                    ' by index so its end points can be rewritten.
                                    Linie = CAD.Bereich.item(CAD.LetztesElementIndex() - 1)
                                    TP = Linie.startpoint()
                                    TP = CAD.Trans(TP, 0, 1, True)
                                    NP = Linie.endpoint()
                                    NP = CAD.Trans(NP, 0, 1, True)
                                    IP = Fu.ObjektInList(TP, -1)
                                    IP2 = Fu.ObjektInList(NP, -1)
                                    ' UCS with the ZA option through the line's start and end, so
                                    ' the line now lies on the Z axis from 0 to its length.
                                    RB = "(Command" + Chr(34) + "_UCS" + Chr(34) + Chr(34) + "_ZA" + Chr(34) + IP + IP2 + ")"
                                    CAD.CommandSend(RB, True, False)

                                    Select Case Wahl
                                        Case 2
                                            TP(0) = 0
                                            TP(1) = 0
                                            ' Lengthened at both ends by the overshoot: a 50 unit
                                            ' line with Abstand 4 runs from Z −4 to 54, 58 long.
                                            TP(2) = -Abstand
                                            NP(0) = 0
                                            NP(1) = 0
                                            NP(2) = Linie.length + Abstand
                                        Case 3
                                            TP(0) = 0
                                            TP(1) = 0
                                            ' Shortened at both ends by L7B: a 50 unit line with
                                            ' L7B 4 runs from Z 4 to 46, 42 long; a line shorter
                                            ' than 2·L7B ends with its start beyond its end.
                                            TP(2) = L7B
                                            NP(0) = 0
                                            NP(1) = 0
                                            NP(2) = Linie.length - L7B
                                    End Select
                                    ' verlauf
                                    TP = CAD.Trans(TP, 1, 0, False)
                                    Linie.startpoint = TP
                                    NP = CAD.Trans(NP, 1, 0, False)
                                    Linie.endpoint = NP

                                End If
                                ' Saved parameters and UCS are restored after every pass in these
                                ' modes, also when a pick was cancelled.
                                Call CAD.AltParameterSetzen()
                                Call CAD.BksSetzen()
                            End If
                        Case 4, 5
                            ' OSMODE 512, the bit NäcP carries, holds both picks on an object so
                            ' the selection at each point finds it.
                            CAD.ParameterSet("OSMODE", 512)

                            SPkt = CAD.GetPoint(Nothing, Sp.A(69) + " - " + Sp.A(32))
                            If SPkt Is Nothing Then
                                Definitionen.LISP_ABBRUCH = True
                                Call CAD.BefehlAbbruch(False)
                            Else
                                EPkt = CAD.GetPoint(SPkt, Sp.A(70) + " - " + Sp.A(32))
                                If EPkt Is Nothing Then
                                    Definitionen.LISP_ABBRUCH = True
                                    Call CAD.BefehlAbbruch(False)
                                Else
                                    L(8, 0) = SPkt(0)
                                    L(8, 1) = SPkt(1)
                                    L(8, 2) = SPkt(2)
                                    L(9, 0) = EPkt(0)
                                    L(9, 1) = EPkt(1)
                                    L(9, 2) = EPkt(2)

                                    ' The object under the first pick must be a line; it is
                                    ' replaced by two pieces that leave a gap of AbstandB centred
                                    ' on the pick.
                                    Auswahlsatz = CAD.AuswahlsatzPunkt(SPkt)
                                    dp1 = Auswahlsatz.item(0)
                                    If dp1.ObjectName <> "AcDbLine" Then
                                        Call Fenster.EinAus(Me, True, True)
                                        ' Not a line: the form is shown again, a message given and
                                        ' the run left through Ende, which restores the saved
                                        ' state.
                                        MsgBox(Sp.Lin(22), vbOKOnly + vbSystemModal + vbMsgBoxSetForeground + 128, Text)
                                        GoTo Ende
                                    Else
                                        L(0, 0) = dp1.StartPoint(0)
                                        L(0, 1) = dp1.StartPoint(1)
                                        L(0, 2) = dp1.StartPoint(2)
                                        L(3, 0) = dp1.EndPoint(0)
                                        L(3, 1) = dp1.EndPoint(1)
                                        L(3, 2) = dp1.EndPoint(2)
                                        q = CAD.Distance(L, 0, 8)
                                        q2 = CAD.Distance(L, 3, 8)
                                        ' Example: a line from x 0 to 100 picked at 40 with
                                        ' AbstandB 6 gives q 40 and q2 60, so row 1 lies at 37 and
                                        ' row 2 at 100 − 57 = 43, a gap of 6.
                                        Mitte = CAD.Polar(L, 0, CAD.Angle(L, 0, 3), q - AbstandB / 2)
                                        L(1, 0) = Mitte(0)
                                        L(1, 1) = Mitte(1)
                                        L(1, 2) = Mitte(2)
                                        Mitte = CAD.Polar(L, 3, CAD.Angle(L, 3, 0), q2 - AbstandB / 2)
                                        L(2, 0) = Mitte(0)
                                        L(2, 1) = Mitte(1)
                                        L(2, 2) = Mitte(2)
                                        ' The original is deleted only once both gap points are
                                        ' known; the two pieces are drawn on layer 1.
                                        Auswahlsatz.item(0).delete()
                                        Layer.NummerSeiteErstellenSetzen(1, "NZ", False, True, True)
                                        CAD.AddLine(L, 0, 1, 0, 0)
                                        CAD.AddLine(L, 2, 3, 0, 0)
                                    End If
                                    dp1 = Nothing

                                    ' The second line is split the same way; if it is not a line,
                                    ' the first line has already been split and stays so.
                                    Auswahlsatz = CAD.AuswahlsatzPunkt(EPkt)
                                    dp2 = Auswahlsatz.item(0)
                                    If dp2.ObjectName <> "AcDbLine" Then
                                        Call Fenster.EinAus(Me, True, True)
                                        MsgBox(Sp.Lin(23), vbOKOnly + vbSystemModal + vbMsgBoxSetForeground + 128, Text)
                                        GoTo Ende
                                    Else
                                        L(4, 0) = dp2.StartPoint(0)
                                        L(4, 1) = dp2.StartPoint(1)
                                        L(4, 2) = dp2.StartPoint(2)
                                        L(7, 0) = dp2.EndPoint(0)
                                        L(7, 1) = dp2.EndPoint(1)
                                        L(7, 2) = dp2.EndPoint(2)
                                        q = CAD.Distance(L, 4, 9)
                                        q2 = CAD.Distance(L, 7, 9)
                                        Mitte = CAD.Polar(L, 4, CAD.Angle(L, 4, 7), q - AbstandB / 2)
                                        L(5, 0) = Mitte(0)
                                        L(5, 1) = Mitte(1)
                                        L(5, 2) = Mitte(2)
                                        Mitte = CAD.Polar(L, 7, CAD.Angle(L, 7, 4), q2 - AbstandB / 2)
                                        L(6, 0) = Mitte(0)
                                        L(6, 1) = Mitte(1)
                                        L(6, 2) = Mitte(2)
                                        Auswahlsatz.item(0).delete()

                                        CAD.AddLine(L, 4, 5, 0, 0)
                                        CAD.AddLine(L, 6, 7, 0, 0)

                                    End If
                                    dp2 = Nothing


                                    ' Directions from each gap end of the first line to the gap
                                    ' end of the second with the same row role; compared below to
                                    ' choose the pairing.
                                    winkel = CAD.Angle(L, 1, 5)
                                    ww = CAD.Angle(L, 2, 6)

                                    ' The connecting lines must join gap ends on matching sides.
                                    ' When the picked lines run in opposite directions, the angles
                                    ' 1→5 and 2→6 differ by 0.001 rad or more, taken over a full
                                    ' turn so that 0 and nearly 2π count as equal. Kante then pairs
                                    ' 1 with 6 and 2 with 5.
                                    If Math.Abs(Math.IEEERemainder(winkel - ww, 2 * Math.PI)) < 1 / 1000 Then
                                        Kante = False
                                    Else
                                        Kante = True
                                    End If
                                    ' q is the length of the first connecting stroke, taken
                                    ' between the paired gap ends.
                                    If Kante Then
                                        q = CAD.Distance(L, 1, 6)
                                    Else
                                        q = CAD.Distance(L, 1, 5)
                                    End If
                                    '---------------------------------------------------Lichtkante am Anfang erstrecken schräg
                                    If Wahl = 4 Then
                                        Layer.NummerSeiteErstellenSetzen(6, "NZ", False, True, True)
                                        ' Dl counts points including both ends; q 20 with AbstandB
                                        ' 6 gives Fix(3.33) + 2 = 5 points, inner points at 6, 12
                                        ' and 18 and the end at 20. With q below AbstandB only the
                                        ' two ends remain and the stroke is straight.
                                        Dl = Fix(q / AbstandB) + 2
                                        Dim old(Dl - 1, 3) As Double
                                        old(0, 0) = L(1, 0) : old(0, 1) = L(1, 1) : old(0, 2) = L(1, 2)
                                        If Kante Then
                                            old(Dl - 1, 0) = L(6, 0) : old(Dl - 1, 1) = L(6, 1) : old(Dl - 1, 2) = L(6, 2)
                                        Else
                                            old(Dl - 1, 0) = L(5, 0) : old(Dl - 1, 1) = L(5, 1) : old(Dl - 1, 2) = L(5, 2)
                                        End If
                                        ' x is the stroke direction; inner points are first laid
                                        ' along it, each AbstandB from the previous one.
                                        x = CAD.Angle(old, 0, Dl - 1)
                                        For i = 1 To Dl - 2
                                            Mitte = CAD.Polar(old, i - 1, x, AbstandB)
                                            old(i, 0) = Mitte(0)
                                            old(i, 1) = Mitte(1)
                                            old(i, 2) = Mitte(2)
                                        Next i
                                        For i = 1 To Dl - 2
                                            Randomize()
                                            Mitte = CAD.Polar(old, i, x - Math.PI / 2, Rnd())
                                            old(i, 0) = Mitte(0)
                                            old(i, 1) = Mitte(1)
                                            old(i, 2) = Mitte(2)
                                        Next i
                                        CAD.AddLwPolyline(old, 0, Dl - 1, False)

                                        ' The second stroke joins row 2 to the other matching gap
                                        ' end, using the same pairing rule.
                                        If Kante Then
                                            q2 = CAD.Distance(L, 2, 5)
                                        Else
                                            q2 = CAD.Distance(L, 2, 6)
                                        End If
                                        Dl = Fix(q2 / AbstandB) + 2
                                        old = New Double(Dl - 1, 3) {}
                                        old(0, 0) = L(2, 0) : old(0, 1) = L(2, 1) : old(0, 2) = L(2, 2)
                                        If Kante Then
                                            old(Dl - 1, 0) = L(5, 0) : old(Dl - 1, 1) = L(5, 1) : old(Dl - 1, 2) = L(5, 2)
                                        Else
                                            old(Dl - 1, 0) = L(6, 0) : old(Dl - 1, 1) = L(6, 1) : old(Dl - 1, 2) = L(6, 2)
                                        End If
                                        x = CAD.Angle(old, 0, Dl - 1)
                                        For i = 1 To Dl - 2
                                            Mitte = CAD.Polar(old, i - 1, x, AbstandB)
                                            old(i, 0) = Mitte(0)
                                            old(i, 1) = Mitte(1)
                                            old(i, 2) = Mitte(2)
                                        Next i
                                        For i = 1 To Dl - 2
                                            Randomize()
                                            Mitte = CAD.Polar(old, i, x - Math.PI / 2, -Rnd())
                                            old(i, 0) = Mitte(0)
                                            old(i, 1) = Mitte(1)
                                            old(i, 2) = Mitte(2)
                                        Next i
                                        CAD.AddLwPolyline(old, 0, Dl - 1, False)
                                    End If
                                    '---------------------------------------------------Lichtkante am Anfang erstrecken
                                    If Wahl = 5 Then
                                        Layer.NummerSeiteErstellenSetzen(5, "NZ", False, True, True)
                                        ' With Kante the pairs are 1 to 6 and 2 to 5, so
                                        ' directions are worked out again per pair; otherwise
                                        ' winkel and ww already hold the 1→5 and 2→6 directions.
                                        If Kante Then
                                            x = CAD.Angle(L, 6, 1)
                                            Mitte = CAD.Polar(L, 1, x, AbstandB * 2)
                                            L(1, 0) = Mitte(0)
                                            L(1, 1) = Mitte(1)
                                            L(1, 2) = Mitte(2)
                                            x = CAD.Angle(L, 1, 6)
                                            Mitte = CAD.Polar(L, 6, x, AbstandB * 2)
                                            L(6, 0) = Mitte(0)
                                            L(6, 1) = Mitte(1)
                                            L(6, 2) = Mitte(2)
                                            x = CAD.Angle(L, 5, 2)
                                            Mitte = CAD.Polar(L, 2, x, AbstandB * 2)
                                            L(2, 0) = Mitte(0)
                                            L(2, 1) = Mitte(1)
                                            L(2, 2) = Mitte(2)
                                            x = CAD.Angle(L, 2, 5)
                                            Mitte = CAD.Polar(L, 5, x, AbstandB * 2)
                                            L(5, 0) = Mitte(0)
                                            L(5, 1) = Mitte(1)
                                            L(5, 2) = Mitte(2)

                                            CAD.AddLine(L, 1, 6, 0, 0)
                                            CAD.AddLine(L, 2, 5, 0, 0)
                                        Else
                                            Mitte = CAD.Polar(L, 1, winkel + Math.PI, AbstandB * 2)
                                            L(1, 0) = Mitte(0)
                                            L(1, 1) = Mitte(1)
                                            L(1, 2) = Mitte(2)
                                            Mitte = CAD.Polar(L, 5, winkel, AbstandB * 2)
                                            L(5, 0) = Mitte(0)
                                            L(5, 1) = Mitte(1)
                                            L(5, 2) = Mitte(2)
                                            Mitte = CAD.Polar(L, 2, ww + Math.PI, AbstandB * 2)
                                            L(2, 0) = Mitte(0)
                                            L(2, 1) = Mitte(1)
                                            L(2, 2) = Mitte(2)
                                            Mitte = CAD.Polar(L, 6, ww, AbstandB * 2)
                                            L(6, 0) = Mitte(0)
                                            L(6, 1) = Mitte(1)
                                            L(6, 2) = Mitte(2)

                                            CAD.AddLine(L, 1, 5, 0, 0)
                                            CAD.AddLine(L, 2, 6, 0, 0)
                                        End If
                                    End If
                                    ' The two picks become a fence for the trim command with all
                                    ' objects as cutting edges; OSMODE 0 keeps the fence points as
                                    ' given, and layer 5 is turned off while the command runs and
                                    ' on again afterwards.
                                    IP = Fu.ObjektInList(SPkt, -1)
                                    IP2 = Fu.ObjektInList(EPkt, -1)
                                    CAD.ParameterSet("OSMODE", 0)
                                    Layer.NummerSeiteEin(False, 5, "NZ")
                                    RB = "(command" + Chr(34) + "_trim" + Chr(34) + Chr(34) + "_all" + Chr(34) + Chr(34) + Chr(34) + Chr(34) + "_f" + Chr(34) + IP + IP2 + Chr(34) + Chr(34) + Chr(34) + Chr(34) + ")"
                                    CAD.CommandSend(RB, True, False)
                                    Layer.NummerSeiteEin(True, 5, "NZ")
                                    CAD.AltParameterSetzen()
                                    CAD.BksSetzen()
                                End If
                            End If
                        Case 6
                            ' Collects points until Enter, drawing temporary segments as feedback;
                            ' these are erased afterwards and replaced by one polyline with arrows
                            ' and letters at both ends.
                            Texthöhe = Sch3.Value
                            Layer.NummerSeiteErstellenSetzen(4, "NZ", False, True, True)
                            ' Index of the last entity before input; together with Zielindex it
                            ' bounds the temporary segments to delete.
                            Startindex = CAD.LetztesElementIndex()
                            TP = Nothing
                            Schnitt2.Clear()
                            TP = CAD.GetPoint(Nothing, Sp.Lin(16) + " - " + Sp.A(32))  'Neue Linie oder ende ENTER
                            If TP Is Nothing Then
                                Definitionen.LISP_ABBRUCH = True
                                Call CAD.BefehlAbbruch(False)
                            Else
                                Kante1 = True
                                Schnitt2.Add(TP)
                                ' Each new point adds a segment from the previous one and is kept
                                ' in Schnitt2; Enter or cancel ends the input.
                                While Kante1
                                    L(0, 0) = TP(0)
                                    L(0, 1) = TP(1)
                                    TP = CAD.GetPoint(TP, Sp.Lin(19) + " - " + Sp.A(32))
                                    If TP Is Nothing Then
                                        Kante1 = False
                                    Else
                                        L(1, 0) = TP(0)
                                        L(1, 1) = TP(1)
                                        CAD.AddLine(L, 0, 1, 0, 0)
                                        Schnitt2.Add(TP)
                                    End If
                                End While
                            End If
                            ' A single point draws nothing more. Rows 1 to n receive the n points,
                            ' while rows 0 and n + 1 are kept for the end extensions.
                            If Schnitt2.Count > 1 Then
                                ReDim L(Schnitt2.Count + 1, 4)
                                Zielindex = CAD.LetztesElementIndex()
                                CAD.AuswahlsatzLöschen(Startindex, Zielindex)

                                For i = 0 To Schnitt2.Count - 1
                                    L(i + 1, 0) = Schnitt2(i)(0)
                                    L(i + 1, 1) = Schnitt2(i)(1)
                                    L(i + 1, 2) = Schnitt2(i)(2)
                                Next i

                                ' Ende Linie
                                winkel = CAD.Angle(L, 2, 1)
                                TP = CAD.Polar(L, 1, winkel, Texthöhe * 3)
                                L(0, 0) = TP(0)
                                L(0, 1) = TP(1)
                                L(0, 2) = TP(2)
                                ww = CAD.Angle(L, i - 1, i)
                                TP = CAD.Polar(L, i, ww, Texthöhe * 3)
                                L(i + 1, 0) = TP(0)
                                L(i + 1, 1) = TP(1)
                                L(i + 1, 2) = TP(2)
                                Startindex = CAD.LetztesElementIndex()
                                obj(0) = CAD.AddLwPolyline(L, 0, i + 1, False)

                                ' Start arrow: Ti row 0 lies one Texthöhe back from row 0,
                                ' 2·Texthöhe beyond the first pick; rows 1 and 2 lie one Texthöhe
                                ' away at ±7.5° about the perpendicular, row 3 ends the stem at
                                ' 2·Texthöhe and row 4 places the letter at 3·Texthöhe.
                                TP = CAD.Polar(L, 0, winkel, -Texthöhe)
                                Ti(0, 0) = TP(0)
                                Ti(0, 1) = TP(1)
                                Ti(0, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, winkel + Math.PI / 2 - Fu.GradInBogenmass(7.5), Texthöhe)
                                Ti(1, 0) = TP(0)
                                Ti(1, 1) = TP(1)
                                Ti(1, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, winkel + Math.PI / 2 + Fu.GradInBogenmass(7.5), Texthöhe)
                                Ti(2, 0) = TP(0)
                                Ti(2, 1) = TP(1)
                                Ti(2, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, winkel + Math.PI / 2, Texthöhe * 2)
                                Ti(3, 0) = TP(0)
                                Ti(3, 1) = TP(1)
                                Ti(3, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, winkel + Math.PI / 2, Texthöhe * 3)
                                Ti(4, 0) = TP(0)
                                Ti(4, 1) = TP(1)
                                Ti(4, 2) = TP(2)

                                ' Ti row 2 is given twice, so the solid is the thin triangle of
                                ' the arrow head.
                                obj(1) = CAD.AddSolid(Ti, 0, 1, 2, 2)
                                obj(2) = CAD.AddLine(Ti, 0, 3, 0, 0)
                                obj(3) = CAD.AddText(Ti, 4, Sch1.Text, Texthöhe, "ZM")

                                ' End arrow, again 2·Texthöhe beyond the last pick. On a straight
                                ' section line ww − π/2 is the same direction as winkel + π/2, so
                                ' both arrows and letters sit on the same side of the line.
                                TP = CAD.Polar(L, i, ww, Texthöhe * 2)
                                Ti(0, 0) = TP(0)
                                Ti(0, 1) = TP(1)
                                Ti(0, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, ww - Math.PI / 2 + Fu.GradInBogenmass(7.5), Texthöhe)
                                Ti(1, 0) = TP(0)
                                Ti(1, 1) = TP(1)
                                Ti(1, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, ww - Math.PI / 2 - Fu.GradInBogenmass(7.5), Texthöhe)
                                Ti(2, 0) = TP(0)
                                Ti(2, 1) = TP(1)
                                Ti(2, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, ww - Math.PI / 2, Texthöhe * 2)
                                Ti(3, 0) = TP(0)
                                Ti(3, 1) = TP(1)
                                Ti(3, 2) = TP(2)
                                TP = CAD.Polar(Ti, 0, ww - Math.PI / 2, Texthöhe * 3)
                                Ti(4, 0) = TP(0)
                                Ti(4, 1) = TP(1)
                                Ti(4, 2) = TP(2)

                                obj(4) = CAD.AddSolid(Ti, 0, 1, 2, 2)
                                obj(5) = CAD.AddLine(Ti, 0, 3, 0, 0)
                                obj(6) = CAD.AddText(Ti, 4, Sch2.Text, Texthöhe, "ZM")

                                ' The seven entities are grouped under a name made unique by the
                                ' current tick count, so they can be picked as one unit.
                                SchnittGruppe = Definitionen.BCadObj.ActiveDocument.Groups.Add("Schnittlinie_" + DateTime.Now.Ticks.ToString)
                                SchnittGruppe.AppendItems(obj)
                                'Schnittlinien

                                Try
                                    ' Asks where the title goes; if no point is given, indexing TP
                                    ' fails and the handler ends the loop. The %%u prefix
                                    ' underlines the title text.
                                    TP = CAD.GetPoint(Nothing, Sp.Lin(25) + " (" + Sp.Lin(15) + "  " + Sch1.Text + " - " + Sch2.Text + ")")
                                    Ti(0, 0) = TP(0)
                                    Ti(0, 1) = TP(1)
                                    Ti(0, 2) = TP(2)
                                    CAD.AddText(Ti, 0, "%%u" + Sp.Lin(15) + "  " + Sch1.Text + " - " + Sch2.Text, Texthöhe, "L")
                                Catch ex As Exception
                                    Definitionen.LISP_ABBRUCH = True
                                    Call CAD.BefehlAbbruch(False)
                                End Try

                            End If
                    End Select
                    ' With wiederholen False one pass is enough; otherwise only a cancelled prompt
                    ' inside a mode ends the loop.
                    If Not wiederholen Then Definitionen.LISP_ABBRUCH = True
                End While
' Reached normally or by GoTo from modes 4 and 5; undoes the setup and shows the form again.
Ende:           CAD.Prompt("", True, False)
                CAD.ZurückEnde() '----------------------------------------------------------------28-02-2024
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                Call Fenster.EinAus(Me, True, True)
                Call CAD.BefehlAbbruch(False)

            End If

        Catch ex As Exception
            ' Any error restores the same state as Ende, in a different order, and shows the form
            ' again.
            CAD.StatusAnzeige("", False, True)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.BefehlAbbruch(False)
            CAD.ZurückEnde()
            Call Fenster.EinAus(Me, True, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the Tag bits of the checkboxes the current mode allows and sets OSMODE to it; mode 2
    ''' with EndP, MitP and LotP checked gives 1 + 2 + 128 = 131. Mode 1 gives 0, and modes 4 and 5
    ''' always give NäcP's 512, whether it is checked or not.
    ''' </summary>
    Private Function OsmodeBerechnen() As Short 'OSMODE
        Dim lWert1, lWert2 As Short
        lWert1 = 0
        lWert2 = 0
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
            Case 2
                If EndP.Checked Then lWert2 = lWert2 + CInt(EndP.Tag)
                If MitP.Checked Then lWert2 = lWert2 + CInt(MitP.Tag)
                If QuaP.Checked Then lWert2 = lWert2 + CInt(QuaP.Tag)
                If LotP.Checked Then lWert2 = lWert2 + CInt(LotP.Tag)
                If NäcP.Checked Then lWert2 = lWert2 + CInt(NäcP.Tag)
            Case 3
                If EndP.Checked Then lWert2 = lWert2 + CInt(EndP.Tag)
                If MitP.Checked Then lWert2 = lWert2 + CInt(MitP.Tag)
                If LotP.Checked Then lWert2 = lWert2 + CInt(LotP.Tag)
            Case 4, 5
                lWert2 = lWert2 + CInt(NäcP.Tag)
            Case 6
                If EndP.Checked Then lWert2 = lWert2 + CInt(EndP.Tag)
                If MitP.Checked Then lWert2 = lWert2 + CInt(MitP.Tag)
                If QuaP.Checked Then lWert2 = lWert2 + CInt(QuaP.Tag)
                If LotP.Checked Then lWert2 = lWert2 + CInt(LotP.Tag)
        End Select
        CAD.ParameterSet("OSMODE", lWert2)
        Return (lWert1)
    End Function

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove, Wahl3.MouseMove, Wahl4.MouseMove, Wahl5.MouseMove, Wahl6.MouseMove,
             mnuTS.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove,
         mnuTsOK1.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTMassStab.MouseMove, mnuStVideo.MouseMove
        ' Moving the mouse over the form or its menu entries asks Fenster to bring it forward,
        ' passing whether the form holds the focus.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

End Class
End Namespace
