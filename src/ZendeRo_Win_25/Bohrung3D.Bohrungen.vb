' Runs a dialog for picking one of four 3D hole types, keeps its input fields in step with stored
' settings, and builds the chosen hole as CAD geometry. Load seeds defaults, fills the fields and
' selects the stored type through WahlAktive. After that, the value and measure handlers write
' each change back to storage, and B2_EingabePrüpfen recomputes the length that depends on the
' changed input. The shared aktuall flag gates those handlers, so updates made by code during Load
' or a recompute do not cascade. Durchgangsbohrung and Sacklochbohrung read the current field
' values, fill a point table, extrude and unite solids, draw marker lines and circles, and return
' an XData string.
Imports System.Math

Namespace ZendeRo_Win_25
Partial Public Class Bohrung3D
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: defaults are seeded first, then texts and tooltips, then stored values
    ''' are copied into the fields. Only after all that is aktuall set, so the handlers guarded by
    ''' it do not write back while the fields are being filled.
    ''' </summary>
    Private Sub Bohrung3D_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reg.Vorgabe is used for the values the user can edit, while the four window limits below
        ' are written with Reg.Schreiben on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 378)
        Reg.Schreiben(Key, "Wmax", 700)
        Reg.Schreiben(Key, "Hmin", 360)
        Reg.Schreiben(Key, "Hmax", 360)
        Reg.Vorgabe(Key, "W", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "B1_D1", 20.0)
        Reg.Vorgabe(Key, "B1_L1", 20.0)
        Reg.Vorgabe(Key, "B1_F1", 0.5)
        Reg.Vorgabe(Key, "B1_F2", 0.5)
        Reg.Vorgabe(Key, "B2_D1", 20.0)
        Reg.Vorgabe(Key, "B2_L1", 12.0)
        Reg.Vorgabe(Key, "B2_L2", 18.00861)
        Reg.Vorgabe(Key, "B2_W1", 0)
        Reg.Vorgabe(Key, "B2_F1", 0.5)
        Reg.Vorgabe(Key, "B3_D1", 20.0)
        Reg.Vorgabe(Key, "B3_L1", 8.0)
        Reg.Vorgabe(Key, "B3_L2", 15.00861)
        Reg.Vorgabe(Key, "B3_W1", 0)
        Reg.Vorgabe(Key, "B3_F1", 0.5)
        Reg.Vorgabe(Key, "B3_D2", 10.0)
        Reg.Vorgabe(Key, "B3_L3", 20.0)
        Reg.Vorgabe(Key, "B3_F2", 0.5)
        Reg.Vorgabe(Key, "B4_D1", 10.0)
        Reg.Vorgabe(Key, "B4_L1", 10.0)
        Reg.Vorgabe(Key, "B4_L2", 13.0043)
        Reg.Vorgabe(Key, "B4_W1", 0)
        Reg.Vorgabe(Key, "B4_F1", 0.5)
        Reg.Vorgabe(Key, "B4_D2", 5.0)
        Reg.Vorgabe(Key, "B4_L3", 20.0)
        Reg.Vorgabe(Key, "B4_L4", 21.50215)
        Reg.Vorgabe(Key, "B4_W2", 0)
        Text = Sp.BO3(0) & Definitionen.Programm.Überschrift
        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        DezAnzeigeT.Text = Sp.AL3(4)
        Visible = False
        ' With the tooltip option on, the control box, the tooltips and the video menu entry are
        ' enabled; with it off, all three are turned off.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.BO3(1)
            Wahl2.ToolTipText = Sp.BO3(2)
            Wahl3.ToolTipText = Sp.BO3(3)
            Wahl4.ToolTipText = Sp.BO3(4)
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsOK0.ToolTipText = "Fügt die gewählte 3D²-Bohrung in den Festkörper ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte 3D²-Bohrung in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte 3D²-Bohrung."
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuStVideo.Visible = True
        Else
            ControlBox = False
            TT.Active = False
            mnuStVideo.Visible = False
        End If
        ' Numeric fields receive the stored values; any ValueChanged events this raises are
        ' skipped by their handlers because aktuall is not yet set.
        B1_D1.Value = Reg.Lesen(Key, "B1_D1")
        B1_L1.Value = Reg.Lesen(Key, "B1_L1")
        B1_F1.Value = Reg.Lesen(Key, "B1_F1")
        B1_F2.Value = Reg.Lesen(Key, "B1_F2")
        B2_D1.Value = Reg.Lesen(Key, "B2_D1")
        B2_L1.Value = Reg.Lesen(Key, "B2_L1")
        B2_L2.Value = Reg.Lesen(Key, "B2_L2")
        B2_F1.Value = Reg.Lesen(Key, "B2_F1")
        B3_D1.Value = Reg.Lesen(Key, "B3_D1")
        B3_L1.Value = Reg.Lesen(Key, "B3_L1")
        B3_L2.Value = Reg.Lesen(Key, "B3_L2")
        B3_F1.Value = Reg.Lesen(Key, "B3_F1")
        B3_D2.Value = Reg.Lesen(Key, "B3_D2")
        B3_L3.Value = Reg.Lesen(Key, "B3_L3")
        B3_F2.Value = Reg.Lesen(Key, "B3_F2")
        B4_D1.Value = Reg.Lesen(Key, "B4_D1")
        B4_L1.Value = Reg.Lesen(Key, "B4_L1")
        B4_L2.Value = Reg.Lesen(Key, "B4_L2")
        B4_F1.Value = Reg.Lesen(Key, "B4_F1")
        B4_D2.Value = Reg.Lesen(Key, "B4_D2")
        B4_L3.Value = Reg.Lesen(Key, "B4_L3")
        B4_L4.Value = Reg.Lesen(Key, "B4_L4")
        ' Each angle list is filled before its SelectedIndex is assigned, because setting an index
        ' on an empty ComboBox is out of range and throws.
        Listen.SpitzenwinkleListe(B2_W1)
        B2_W1.SelectedIndex = Reg.Lesen(Key, "B2_W1")
        Listen.SpitzenwinkleListe(B3_W1)
        B3_W1.SelectedIndex = Reg.Lesen(Key, "B3_W1")
        Listen.SpitzenwinkleListe(B4_W1)
        B4_W1.SelectedIndex = Reg.Lesen(Key, "B4_W1")
        Listen.SpitzenwinkleListe(B4_W2)
        B4_W2.SelectedIndex = Reg.Lesen(Key, "B4_W2")
        PanelBohrung1.Height = 110
        PanelBohrung2.Height = 130
        PanelBohrung3.Height = 130
        PanelBohrung4.Height = 130
        ' Shows the panel and picture for the stored hole type W, which defaults to 1.
        WahlAktive(Reg.Lesen(Key, "W"))
        ' Am Schluss notwendig wegen Vollanzeige des Grafikfeldes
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
        ' The window is fitted before aktuall is set, so Form_Move ignores any moves raised up to
        ' this point.
        Fenster.Anpassen(Me, Key, 1)
        aktuall = True
    End Sub

    Private Sub Bohrung3D_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_bohrung.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While the fix option is checked, ESC leaves the dialog open.
        If mnuTsFix.Checked = False Then
            Me.Close()
        End If
    End Sub

    Private Sub Bohrung3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves are forwarded only after Load has finished.
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    ''' <summary>
    ''' Line options are stored under the "O_EI" section rather than under Key, so they are shared
    ''' across forms rather than kept per form.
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
    ''' A new decimal count is stored first and then applied to the display.
    ''' </summary>
    Private Sub DezAnzeige_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "De3D", De.Value)
            DezimalstellenAnzeigeEinstellen()
        End If
    End Sub

    Private Sub W_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.DoubleClick
        ' Bohrung Einfügen
        Erstellen(0)
    End Sub

    ''' <summary>
    ''' The clicked item's Tag carries the hole type number 1 to 4 that WahlAktive expects.
    ''' </summary>
    Private Sub W_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Marks exactly one of the four type entries, shows its panel and picture, and stores the
    ''' choice. A W outside 1 to 4 leaves all four flags False, so every panel is hidden, yet W is
    ''' still written to storage.
    ''' </summary>
    Private Sub WahlAktive(W As Int16)
        Dim a As Boolean
        ' Aktive Checkboxen rücksetzen
        Dim B As Array = New Boolean(3) {}
        ' Aktiven Eintrag suchen
        a = aktuall
        aktuall = False
        Select Case W
            Case 1
                B(0) = True
                Fu.BildAnzeigen("3D_Bohrung_01.wmf", InfoBild, True, False)
            Case 2
                B(1) = True
                Fu.BildAnzeigen("3D_Bohrung_02.wmf", InfoBild, True, False)
            Case 3
                B(2) = True
                Fu.BildAnzeigen("3D_Bohrung_03.wmf", InfoBild, True, False)
            Case 4
                B(3) = True
                Fu.BildAnzeigen("3D_Bohrung_04.wmf", InfoBild, True, False)
        End Select
        aktuall = a
        ' Check marks and panel visibility follow the same flag, so only the selected type's
        ' inputs are visible.
        Wahl1.Checked = B(0)
        PanelBohrung1.Visible = B(0)
        Wahl2.Checked = B(1)
        PanelBohrung2.Visible = B(1)
        Wahl3.Checked = B(2)
        PanelBohrung3.Visible = B(2)
        Wahl4.Checked = B(3)
        PanelBohrung4.Visible = B(3)
        Reg.Schreiben(Key, "W", W)
    End Sub

    Private Sub B1_D1_ValueChanged(sender As Object, e As EventArgs) Handles B1_D1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B1_D1", B1_D1.Value)
        End If
    End Sub

    Private Sub B1_L1_ValueChanged(sender As Object, e As EventArgs) Handles B1_L1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B1_L1", B1_L1.Value)
        End If
    End Sub

    ''' <summary>
    ''' Measure buttons let the user take the value from the drawing into the given field; they are
    ''' ignored until Load has finished.
    ''' </summary>
    Private Sub B1_M1_Click(sender As Object, e As EventArgs) Handles B1_M1.Click
        If aktuall Then
            CAD.Eingabe_Messen(Me, B1_D1)
        End If
    End Sub

    Private Sub B1_M2_Click(sender As Object, e As EventArgs) Handles B1_M2.Click
        If aktuall Then
            CAD.Eingabe_Messen(Me, B1_L1)
        End If
    End Sub

    ''' <summary>
    ''' Chamfer sizes do not affect any other field, so they are stored directly.
    ''' </summary>
    Private Sub B1_F1_ValueChanged(sender As Object, e As EventArgs) Handles B1_F1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B1_F1", B1_F1.Value)
        End If
    End Sub

    Private Sub B1_F2_ValueChanged(sender As Object, e As EventArgs) Handles B1_F2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B1_F2", B1_F2.Value)
        End If
    End Sub

    ''' <summary>
    ''' Builds a through hole of diameter D1 that runs from z=0 down to z=-L1, with optional 45°
    ''' chamfers F1 at the top and F2 at the bottom. MUb extends the marker lines beyond the hole.
    ''' It returns the XData with the values D1, L1, F1 and F2 filled in and the remaining slots set
    ''' to "" and -1, for fifteen slots in all.
    ''' </summary>
    Private Function Durchgangsbohrung(MUb As Double, Art As String) As String
        ' Durchgangsbohrung
        ' Rückgabe: XData
        Dim PktK(13, 3) As Double
        Dim D1, D2, L1, F1, F2, A1 As Double
        ' Status setzen und Daten zuweisen
        CAD.StatusAnzeige(Sp.BO3(1), False, True)
        D1 = B1_D1.Value
        D2 = D1 / 2
        L1 = B1_L1.Value
        F1 = B1_F1.Value
        F2 = B1_F2.Value
        ' A1 is the fixed 45° chamfer taper in radians, used with a negative sign for both chamfer
        ' extrusions.
        A1 = Fu.GradInBogenmass(45)
        ' Koordinaten aufbereiten
        PktK(0, 0) = 0.0
        PktK(0, 1) = 0.0
        PktK(0, 2) = 0.0
        ' Column 3 holds a radius and is filled only for points 0, 11, 12 and 13, which are
        ' exactly the points later passed to AddRegion or AddCircle.
        PktK(0, 3) = D2
        PktK(1, 0) = PktK(0, 0)
        PktK(1, 1) = PktK(0, 1)
        ' Points 1 and 2 form the axis line, which overshoots both ends by MUb; with MUb=2 and
        ' L1=20 it runs from z=2 to z=-22.
        PktK(1, 2) = PktK(0, 2) + MUb
        PktK(2, 0) = PktK(0, 0)
        PktK(2, 1) = PktK(0, 1)
        PktK(2, 2) = PktK(0, 2) - MUb - L1
        ' Points 3 to 6 form the top cross at z=0, reaching past the chamfer edge by MUb. With
        ' D1=20, F1=0.5 and MUb=2, the line runs from x=-12.5 to x=12.5.
        PktK(3, 0) = PktK(0, 0) - D2 - MUb - F1
        PktK(3, 1) = PktK(0, 1)
        PktK(3, 2) = PktK(0, 0)
        PktK(4, 0) = PktK(0, 0) + D2 + MUb + F1
        PktK(4, 1) = PktK(0, 1)
        PktK(4, 2) = PktK(0, 0)
        PktK(5, 0) = PktK(0, 0)
        PktK(5, 1) = PktK(0, 1) - D2 - MUb - F1
        PktK(5, 2) = PktK(0, 0)
        PktK(6, 0) = PktK(0, 0)
        PktK(6, 1) = PktK(0, 1) + D2 + MUb + F1
        PktK(6, 2) = PktK(0, 0)
        ' Points 7 to 10 form the same cross at the bottom face z=-L1, widened by F2 instead of
        ' F1.
        PktK(7, 0) = PktK(0, 0) - D2 - MUb - F2
        PktK(7, 1) = PktK(0, 1)
        PktK(7, 2) = PktK(0, 0) - L1
        PktK(8, 0) = PktK(0, 0) + D2 + MUb + F2
        PktK(8, 1) = PktK(0, 1)
        PktK(8, 2) = PktK(0, 0) - L1
        PktK(9, 0) = PktK(0, 0)
        PktK(9, 1) = PktK(0, 1) - D2 - MUb - F2
        PktK(9, 2) = PktK(0, 0) - L1
        PktK(10, 0) = PktK(0, 0)
        PktK(10, 1) = PktK(0, 1) + D2 + MUb + F2
        PktK(10, 2) = PktK(0, 0) - L1
        PktK(11, 0) = PktK(0, 0)
        PktK(11, 1) = PktK(0, 1)
        PktK(11, 2) = PktK(0, 0) - L1
        PktK(11, 3) = PktK(0, 3)
        PktK(12, 0) = PktK(0, 0)
        PktK(12, 1) = PktK(0, 1)
        ' The top chamfer circle sits F1 below the top face; with F1=0.5 it is at z=-0.5 and is
        ' extruded back up to z=0.
        PktK(12, 2) = PktK(0, 2) - F1
        PktK(12, 3) = PktK(0, 3)
        PktK(13, 0) = PktK(11, 0)
        PktK(13, 1) = PktK(11, 1)
        ' The bottom chamfer circle sits F2 above the bottom face; with L1=20 and F2=0.5 it is at
        ' z=-19.5 and is extruded down to z=-20.
        PktK(13, 2) = PktK(11, 2) + F2
        PktK(13, 3) = PktK(0, 3)
        ' Festkörper erstellen und subtrahieren
        Dim Körper As Object
        ' The main cylinder is the radius-D2 region at point 0, extruded by -L1 without taper.
        Körper = CAD.AddExtruded(CAD.AddRegion(PktK, 0, 0), -L1, 0)
        ' A chamfer of 0 adds no solid, so a zero-height extrusion is never attempted.
        If F1 <> 0 Then
            Dim Körper1 As Object
            Körper1 = CAD.AddExtruded(CAD.AddRegion(PktK, 12, 12), F1, -A1)
            Körper = CAD.Union3D(Körper, Körper1)
        End If
        If F2 <> 0 Then
            Dim Körper2 As Object
            Körper2 = CAD.AddExtruded(CAD.AddRegion(PktK, 13, 13), -F2, -A1)
            Körper = CAD.Union3D(Körper, Körper2)
        End If
        ' The combined solid is placed on layer BIM_SUBTRACT, while the marker lines and circles
        ' below are created after switching to layers 5 and 7.
        Körper.Layer = "BIM_SUBTRACT"
        ' Durchmesserlinien erstellen
        Layer.NummerSeiteErstellenSetzen(5, "3E", True, True, True)
        CAD.AddLine(PktK, 1, 2, 0, 0)
        CAD.AddLine(PktK, 3, 4, 0, 0)
        CAD.AddLine(PktK, 5, 6, 0, 0)
        CAD.AddLine(PktK, 7, 8, 0, 0)
        CAD.AddLine(PktK, 9, 10, 0, 0)
        ' Kreis D1 einfügen
        Layer.NummerSeiteErstellenSetzen(7, "3E", True, True, True)
        CAD.AddCircle(PktK, 0)
        CAD.AddCircle(PktK, 11)
        ' XData erstellen
        Return Fu3D.StrXdata(Art, Sp.BO3(1),
                            "ø" & D1.ToString & "x" & Fu3D.NKSt(L1.ToString),
                            "", "D1", D1, "L1", L1, "F1", F1, "F2", F2,
                            "", -1, "", -1, "", -1, "", -1, "", -1, "", -1,
                            "", -1, "", -1, "", -1, "", -1, "", -1)
    End Function

    ''' <summary>
    ''' D1, L1 and L2 are linked through the tip angle, so their changes go through
    ''' B2_EingabePrüpfen rather than being stored directly.
    ''' </summary>
    Private Sub B2_D1_ValueChanged(sender As Object, e As EventArgs) Handles B2_D1.ValueChanged
        If aktuall Then
            B2_EingabePrüpfen("D1")
        End If
    End Sub

    Private Sub B2_L1_ValueChanged(sender As Object, e As EventArgs) Handles B2_L1.ValueChanged
        If aktuall Then
            B2_EingabePrüpfen("L1")
        End If
    End Sub

    Private Sub B2_L2_ValueChanged(sender As Object, e As EventArgs) Handles B2_L2.ValueChanged
        If aktuall Then
            B2_EingabePrüpfen("L2")
        End If
    End Sub

    Private Sub B2_M1_Click(sender As Object, e As EventArgs) Handles B2_M1.Click
        If aktuall Then
            CAD.Eingabe_Messen(Me, B2_D1)
        End If
    End Sub

    Private Sub B2_M2_Click(sender As Object, e As EventArgs) Handles B2_M2.Click
        If aktuall Then
            CAD.Eingabe_Messen(Me, B2_L1)
        End If
    End Sub

    Private Sub B2_M3_Click(sender As Object, e As EventArgs) Handles B2_M3.Click
        If aktuall Then
            CAD.Eingabe_Messen(Me, B2_L2)
        End If
    End Sub

    Private Sub B2_W1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles B2_W1.SelectedIndexChanged
        If aktuall Then
            ' Stores the angle and the recomputed L2, as B3 and B4 do; a value the control rejects
            ' turns the field red instead of throwing.
            B2_EingabePrüpfen("W1")
        End If
    End Sub

    ''' <summary>
    ''' F1 does not enter the length calculation, so it is stored directly.
    ''' </summary>
    Private Sub B2_F1_ValueChanged(sender As Object, e As EventArgs) Handles B2_F1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B2_F1", B2_F1.Value)
        End If
    End Sub

    ''' <summary>
    ''' Re-derives the dependent length of the blind hole after the field named by von has changed,
    ''' then writes the values back to the fields and to storage.
    ''' </summary>
    Private Sub B2_EingabePrüpfen(von As String)
        ' aktuall is cleared so that assigning the Value properties below does not re-enter this
        ' method through the ValueChanged handlers.
        aktuall = False
        Dim D1, L1, L2, W1 As Double
        D1 = B2_D1.Value
        L1 = B2_L1.Value
        L2 = B2_L2.Value
        W1 = Fu3D.WertAusListeLesen(B2_W1)
        ' A change to D1, L1 or W1 recomputes L2 (mode 2); a change to L2 recomputes L1 (mode 1).
        ' Any other von value recomputes nothing but still writes all values back.
        Select Case von
            Case "D1"
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, W1)
            Case "L1"
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, W1)
            Case "L2"
                L1 = Fu3D.LängeBerechnen(1, D1, L1, L2, W1)
            Case "W1"
                ' The angle index is stored only when the angle itself changed.
                Reg.Schreiben(Key, "B2_W1", B2_W1.SelectedIndex)
                L2 = Fu3D.LängeBerechnen(2, D1, L1, L2, W1)
        End Select
        ' D1 is stored and written back unconditionally, while L1 and L2 are stored only when the
        ' field accepts them, so storage keeps the last value that was accepted.
        Reg.Schreiben(Key, "B2_D1", D1)
        B2_D1.Value = D1
        Try
            B2_L1.Value = L1
            B2_L1.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B2_L1", L1)
        Catch ex As Exception
            B2_L1.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            B2_L2.Value = L2
            B2_L2.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "B2_L2", L2)
        Catch ex As Exception
            B2_L2.ForeColor = System.Drawing.Color.Red
        End Try
        aktuall = True
    End Sub

    ''' <summary>
    ''' Builds a blind hole: a cylinder of diameter D1 and depth L1, an optional cone tip that
    ''' reaches down to L2, and an optional top chamfer F1. The label in the returned XData uses L2
    ''' as the depth, for example "ø20x" followed by NKSt's form of L2.
    ''' </summary>
    Private Function Sacklochbohrung(MUb As Double, Art As String) As String
        ' Sacklochbohrung
        ' Rückgabe: XData
        Dim PktK(13, 3) As Double
        Dim D1, D2, L1, L2, W1, F1, A0, A1 As Double
        ' Status setzen und Daten zuweisen
        CAD.StatusAnzeige(Sp.BO3(2), False, True)
        D1 = B2_D1.Value
        D2 = D1 / 2
        L1 = B2_L1.Value
        L2 = B2_L2.Value
        W1 = Fu3D.WertAusListeLesen(B2_W1)
        ' A0 is half the tip angle in radians; for example, W1=120 gives A0=π/3.
        A0 = Fu.GradInBogenmass(W1) / 2
        F1 = B2_F1.Value
        A1 = Fu.GradInBogenmass(45)
        ' Koordinaten aufbereiten
        PktK(0, 0) = 0.0
        PktK(0, 1) = 0.0
        PktK(0, 2) = 0.0
        PktK(0, 3) = D2
        PktK(1, 0) = PktK(0, 0)
        PktK(1, 1) = PktK(0, 1)
        ' Point 1 is the centre of the cylinder's bottom face at z=-L1, where the cone tip begins;
        ' point 4 is the apex at z=-L2.
        PktK(1, 2) = PktK(0, 0) - L1
        PktK(1, 3) = PktK(0, 3)
        PktK(2, 0) = PktK(0, 0)
        PktK(2, 1) = PktK(0, 1)
        PktK(2, 2) = PktK(0, 0) + MUb
        PktK(3, 0) = PktK(0, 0)
        PktK(3, 1) = PktK(0, 1)
        PktK(3, 2) = PktK(0, 0) - MUb - L2
        PktK(4, 0) = PktK(0, 0)
        PktK(4, 1) = PktK(1, 1)
        PktK(4, 2) = PktK(0, 0) - L2
        ' Points 5 to 8 lie on the bottom rim of the cylinder and, together with the apex at point
        ' 4, form the four cone outline lines.
        PktK(5, 0) = PktK(0, 0) - D2
        PktK(5, 1) = PktK(0, 1)
        PktK(5, 2) = PktK(0, 2) - L1
        PktK(6, 0) = PktK(0, 0) + D2
        PktK(6, 1) = PktK(0, 1)
        PktK(6, 2) = PktK(5, 2)
        PktK(7, 0) = PktK(0, 0)
        PktK(7, 1) = PktK(0, 1) - D2
        PktK(7, 2) = PktK(5, 2)
        PktK(8, 0) = PktK(0, 0)
        PktK(8, 1) = PktK(0, 1) + D2
        PktK(8, 2) = PktK(5, 2)
        PktK(9, 0) = PktK(0, 0)
        PktK(9, 1) = PktK(0, 1)
        PktK(9, 2) = PktK(0, 2) - F1
        PktK(9, 3) = PktK(0, 3)
        PktK(10, 0) = PktK(0, 0) - D2 - MUb - F1
        PktK(10, 1) = PktK(0, 1)
        PktK(10, 2) = PktK(0, 0)
        PktK(11, 0) = PktK(0, 0) + D2 + MUb + F1
        PktK(11, 1) = PktK(0, 1)
        PktK(11, 2) = PktK(0, 0)
        PktK(12, 0) = PktK(0, 0)
        PktK(12, 1) = PktK(12, 1) - D2 - MUb - F1
        PktK(12, 2) = PktK(0, 0)
        PktK(13, 0) = PktK(0, 0)
        PktK(13, 1) = PktK(13, 1) + D2 + MUb + F1
        PktK(13, 2) = PktK(0, 0)
        ' Festkörper erstellen und Subtrahieren
        Dim Körper As Object
        Körper = CAD.AddExtruded(CAD.AddRegion(PktK, 0, 0), -L1, 0)
        ' A tip angle of 180° or more gives A0≥π/2, so no cone is added and the hole ends flat at
        ' L1.
        If A0 < (Pi / 2) Then
            Dim Körper1 As Object
            ' The cone height is L2-L1, extruded downward; with L1=12 and L2=18 that is -6.
            Körper1 = CAD.AddExtruded(CAD.AddRegion(PktK, 1, 1), -L2 + L1, A0)
            Körper = CAD.Union3D(Körper, Körper1)
        End If
        If F1 <> 0 Then
            Dim Körper2 As Object
            Körper2 = CAD.AddExtruded(CAD.AddRegion(PktK, 9, 9), F1, -A1)
            Körper = CAD.Union3D(Körper, Körper2)
        End If
        Körper.Layer = "BIM_SUBTRACT"
        ' Durchmesserlinien erstellen
        Layer.NummerSeiteErstellenSetzen(5, "3E", True, True, True)
        ' The axis line runs from z=MUb down to z=-MUb-L2, so it passes the tip apex by MUb.
        CAD.AddLine(PktK, 2, 3, 0, 0)
        CAD.AddLine(PktK, 10, 11, 0, 0)
        CAD.AddLine(PktK, 12, 13, 0, 0)
        ' Kreis D1 und SW1 einfügen
        Layer.NummerSeiteErstellenSetzen(7, "3E", True, True, True)
        CAD.AddCircle(PktK, 0)
        CAD.AddCircle(PktK, 1)
        ' These four lines run from the apex to the rim points and outline the cone tip, even when
        ' A0 is too large for a cone solid.
        CAD.AddLine(PktK, 4, 5, 0, 0)
        CAD.AddLine(PktK, 4, 6, 0, 0)
        CAD.AddLine(PktK, 4, 7, 0, 0)
        CAD.AddLine(PktK, 4, 8, 0, 0)
        ' XData erstellen mit L2 als Tiefe der Bohrung
        Return Fu3D.StrXdata(Art, Sp.BO3(2),
                            "ø" & D1.ToString & "x" & Fu3D.NKSt(L2.ToString),
                            "", "D1", D1, "L1", L1, "L2", L2, "SW1", W1, "F1", F1,
                            "", -1, "", -1, "", -1, "", -1, "", -1,
                            "", -1, "", -1, "", -1, "", -1, "", -1)
    End Function

    ''' <summary>
    ''' D1, L1, L2, W1, D2 and L3 each go through B3_EingabePrüpfen with their own tag, while the
    ''' two chamfers F1 and F2 are stored directly.
    ''' </summary>
    Private Sub B3_D1_ValueChanged(sender As Object, e As EventArgs) Handles B3_D1.ValueChanged
        If aktuall Then
            B3_EingabePrüpfen("D1")
        End If
    End Sub

    Private Sub B3_L1_ValueChanged(sender As Object, e As EventArgs) Handles B3_L1.ValueChanged
        If aktuall Then
            B3_EingabePrüpfen("L1")
        End If
    End Sub

    Private Sub B3_L2_ValueChanged(sender As Object, e As EventArgs) Handles B3_L2.ValueChanged
        If aktuall Then
            B3_EingabePrüpfen("L2")
        End If
    End Sub

    Private Sub B3_W1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles B3_W1.SelectedIndexChanged
        If aktuall Then
            B3_EingabePrüpfen("W1")
        End If
    End Sub

    Private Sub B3_F1_ValueChanged(sender As Object, e As EventArgs) Handles B3_F1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B3_F1", B3_F1.Value)
        End If
    End Sub

    Private Sub B3_D2_ValueChanged(sender As Object, e As EventArgs) Handles B3_D2.ValueChanged
        If aktuall Then
            B3_EingabePrüpfen("D2")
        End If
    End Sub

    Private Sub B3_L3_ValueChanged(sender As Object, e As EventArgs) Handles B3_L3.ValueChanged
        If aktuall Then
            B3_EingabePrüpfen("L3")
        End If
    End Sub

    Private Sub B3_F2_ValueChanged(sender As Object, e As EventArgs) Handles B3_F2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "B3_F2", B3_F2.Value)
        End If
    End Sub

End Class
End Namespace
