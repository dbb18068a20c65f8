' Drives a dialog that picks a thread type, a thread size and two lengths, and then builds a
' threaded 3D pin solid through the CAD helper. Every setting is written under Key with
' Reg.Schreiben and read back with Reg.Lesen, so the handlers and the builder share data through
' that store rather than through fields. The aktuall flag gates the change handlers. It stays
' False during loading and is cleared around programmatic changes, so setting a control neither
' writes back nor re-runs its handler. Erstellen places GewindezafenErstellen between
' Fu3D.ErstellenStart and Fu3D.erstellenEnde, and the builder returns a data string describing the
' created part.
Imports System.ComponentModel

Namespace ZendeRo_Win_25
Public Class GewindeZapfen3D
    Public Const Key As String = "3_GZ"
    ''' <summary>
    ''' Public so other code can check readiness; every change handler below tests it before writing
    ''' a setting.
    ''' </summary>
    Public aktuall As Boolean  'Wenn True dann ist die Form fertig geladen und Option könne geladen und abgefragt werden

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Each key is given its Vorgabe before any Reg.Lesen call further down reads it.
    ''' </summary>
    Private Sub GewindeZapfen3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)

        ' Unlike the other entries, the size limits are written on every load. Hmin equals Hmax,
        ' so only the width has a range, from 280 to 550.
        Reg.Schreiben(Key, "Wmin", 280)
        Reg.Schreiben(Key, "Wmax", 550)
        Reg.Schreiben(Key, "Hmin", 350)
        Reg.Schreiben(Key, "Hmax", 350)

        Reg.Vorgabe(Key, "W", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Reg.Vorgabe(Key, "G_1_M", 13)
        Reg.Vorgabe(Key, "G_2_M", 6)
        Reg.Vorgabe(Key, "G_3_M", 0)
        Reg.Vorgabe(Key, "G_4_M", 0)

        Reg.Vorgabe(Key, "L1", 10.0)
        Reg.Vorgabe(Key, "L2", 15.0)

        Reg.Vorgabe(Key, "GW", 1)       'Papameter aus der Registry laden


        Me.Text = Sp.GZ3(0) & Definitionen.Programm.Überschrift
        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        DezAnzeigeT.Text = Sp.AL3(4)


        Visible = False
        ' Tooltips and the control box are switched on only when the shared option mTT is true;
        ' otherwise both stay off.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True

            Wahl1.ToolTipText = Sp.GZ3(1)
            Wahl2.ToolTipText = Sp.GZ3(2)

            TT.SetToolTip(GW1, Sp.A(16))
            TT.SetToolTip(GW2, Sp.A(17))
            TT.SetToolTip(GW3, Sp.A(18))
            TT.SetToolTip(GW4, Sp.A(19))

            TT.SetToolTip(InfoBild, Sp.A(67))

            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)

            mnuTsOK0.ToolTipText = "Fügt den gewählten 3D² Gewindezapfen in den Festkörper ein."
            mnuTsOK1.ToolTipText = "Fügt den gewählten 3D² Gewindezapfen in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch den gewählten 3D² Gewindezapfen."

            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        ' Called explicitly because aktuall is still False, so checking a GW radio button below
        ' does not trigger its own reload.
        GewindeListeLaden()             'G und L1 und L2
        L1.Value = CDec(Reg.Lesen(Key, "L1"))
        L2.Value = CDec(Reg.Lesen(Key, "L2"))
        ' A stored value outside 1 to 4 leaves all four radio buttons unchecked.
        Select Case CInt(Reg.Lesen(Key, "GW"))
            Case 1
                GW1.Checked = True
            Case 2
                GW2.Checked = True
            Case 3
                GW3.Checked = True
            Case 4
                GW4.Checked = True
        End Select

        ' Runs while aktuall is False, so the picture update inside stays silent.
        WahlAktive(CShort(Reg.Lesen(Key, "W")))
        Wahl.Cursor = Cursors.Hand

        Ha.Checked = CBool(Reg.Lesen("O_EI", "Ha3D"))
        Ma.Checked = CBool(Reg.Lesen("O_EI", "Ma3D"))
        De.Value = CDec(Reg.Lesen("O_EI", "De3D"))
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)
        DezimalstellenAnzeigeEinstellen()


        Fenster.Anpassen(Me, Key, 1)

        ' Set last, so every control assignment above ran with the handlers silenced.
        aktuall = True
    End Sub
    Private Sub GewindeZapfen3D_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_gewindezapfen.html")
    End Sub
    Private Sub Übersicht_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(eventSender As Object, eventArgs As EventArgs) Handles ESC.Click
        ' While the fixed option is checked, Escape does not close the dialog.
        If mnuTsFix.Checked Then Exit Sub
        Me.Close()
    End Sub


    Private Sub GewindeZapfen3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Skipped during loading and while mnuTsMin minimizes the form, so those moves are not
        ' passed to Fenster.Schieben.
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    ''' <summary>
    ''' All four GW handlers follow one pattern: only the button that became checked stores its
    ''' number and rebuilds the size list, and the rebuilt list then selects the size remembered for
    ''' that type.
    ''' </summary>
    Private Sub GW1_CheckedChanged(sender As Object, e As EventArgs) Handles GW1.CheckedChanged
        If aktuall And GW1.Checked Then
            Reg.Schreiben(Key, "GW", 1)
            GewindeListeLaden()
        End If
    End Sub
    Private Sub GW2_CheckedChanged(sender As Object, e As EventArgs) Handles GW2.CheckedChanged
        If aktuall And GW2.Checked Then
            Reg.Schreiben(Key, "GW", 2)
            GewindeListeLaden()
        End If
    End Sub
    Private Sub GW3_CheckedChanged(sender As Object, e As EventArgs) Handles GW3.CheckedChanged
        If aktuall And GW3.Checked Then
            Reg.Schreiben(Key, "GW", 3)
            GewindeListeLaden()
        End If
    End Sub
    Private Sub GW4_CheckedChanged(sender As Object, e As EventArgs) Handles GW4.CheckedChanged
        If aktuall And GW4.Checked Then
            Reg.Schreiben(Key, "GW", 4)
            GewindeListeLaden()
        End If
    End Sub

    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
        Fu3D.HilfslinieEinAus(Ha)
    End Sub
    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
        Fu3D.MittellinieEinAus(Ma)
    End Sub
    ''' <summary>
    ''' The value is written before DezimalstellenAnzeigeEinstellen runs, because that method reads
    ''' the decimal count from the store, not from the control.
    ''' </summary>
    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "De3D", De.Value)
        DezimalstellenAnzeigeEinstellen()
    End Sub


    Private Sub W_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.DoubleClick
        Erstellen(0)
    End Sub
    ''' <summary>
    ''' The clicked item's Tag must hold 1 or 2 for a variant to be chosen.
    ''' </summary>
    Private Sub W_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(CShort(e.ClickedItem.Tag))
    End Sub
    ''' <summary>
    ''' Shows the picture for variant W and checks the matching menu item. A W other than 1 or 2
    ''' checks neither item and shows no new picture, but it is still stored.
    ''' </summary>
    Private Sub WahlAktive(W As Short)
        Dim AktuallZwischen As Boolean
        Dim A As Array = New Boolean(1) {}
        AktuallZwischen = aktuall
        ' Silenced while Fu.BildAnzeigen updates InfoBild, then restored to its earlier value
        ' rather than forced to True, so calls made during loading stay silent.
        aktuall = False

        Select Case W
            Case 1
                A(0) = True
                Fu.BildAnzeigen("3D_GewindeZapfen_01.wmf", InfoBild, True, False)
            Case 2
                A(1) = True
                Fu.BildAnzeigen("3D_GewindeZapfen_02.wmf", InfoBild, True, False)
        End Select
        aktuall = AktuallZwischen

        Wahl1.Checked = CBool(A(0))
        Wahl2.Checked = CBool(A(1))

        Reg.Schreiben(Key, "W", W)
    End Sub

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
        If aktuall = False Then Exit Sub

        Reg.Schreiben(Key, "TsErw", CBool(mnuTsErw.Checked))
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this handler runs even before aktuall is set.
        Reg.Schreiben(Key, "TsFix", CBool(mnuTsFix.Checked))
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Cleared so that the Move event raised by minimizing is not forwarded to
        ' Fenster.Schieben.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_gewindezapfen.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    Private Sub G1_W_SelectedIndexChanged(sender As Object, e As EventArgs) Handles G.SelectedIndexChanged
        If aktuall Then
            ' Each thread type keeps its own remembered index, e.g. key G_3_M for type 3. The type
            ' is read from the store at the moment of the change.
            Reg.Schreiben(Key, "G_" + Reg.Lesen(Key, "GW").ToString() + "_M", G.SelectedIndex)
        End If
    End Sub
    Private Sub G2_L1_ValueChanged(sender As Object, e As EventArgs) Handles L1.ValueChanged
        If aktuall = False Then Exit Sub
        EingabePrüpfen("L1")
    End Sub
    Private Sub G2_L2_ValueChanged(sender As Object, e As EventArgs) Handles L2.ValueChanged
        If aktuall = False Then Exit Sub
        EingabePrüpfen("L2")
    End Sub
    Private Sub G2_M1_Click(sender As Object, e As EventArgs) Handles G2_M1.Click
        If aktuall = False Then Exit Sub
        CAD.Eingabe_Messen(Me, L1)
    End Sub
    Private Sub G2_M2_Click(sender As Object, e As EventArgs) Handles G2_M2.Click
        If aktuall = False Then Exit Sub
        CAD.Eingabe_Messen(Me, L2)
    End Sub

    ''' <summary>
    ''' Keeps L1 at least one unit below L2 by adjusting the field the user did not edit. Raising L1
    ''' to 20 while L2 is 15 makes L2 21; lowering L2 to 15 while L1 is 20 makes L1 14.
    ''' </summary>
    Private Sub EingabePrüpfen(von As String)
        aktuall = False

        Dim L1d, L2D As Double

        L1d = CType(L1.Value, Double) : L2D = CType(L2.Value, Double)

        Select Case von
            Case "L1"
                If L2D <= L1d Then L2D = L1d + 1.0#
            Case "L2"
                If L1d >= L2D Then L1d = L2D - 1.0#
        End Select

        ' Assigning a value outside the control's allowed range throws. The field is then shown
        ' red and its stored value is left unchanged.
        Try
            L1.Value = CDec(L1d)
            L1.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "L1", L1d)
        Catch ex As Exception
            L1.ForeColor = Color.Red
        End Try

        Try
            L2.Value = CDec(L2D)
            L2.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "L2", L2D)
        Catch ex As Exception
            L2.ForeColor = Color.Red
        End Try

        aktuall = True
    End Sub
    ''' <summary>
    ''' Types 1 and 2 are both listed with an M prefix, type 3 with G and type 4 with Pg.
    ''' </summary>
    Public Sub GewindeListeLaden()
        G.Items.Clear()

        Dim S1 As String
        Dim I As Short
        Dim GewindeArt As Short
        Dim Gewinde As Definitionen.LiGe

        GewindeArt = CShort(Reg.Lesen(Key, "GW"))

        Gewinde = Listen.GewindeListen(GewindeArt)
        S1 = ""
        For I = 0 To Gewinde.Anzahl - 1
            Select Case GewindeArt
                Case 1
                    S1 = "M " + Gewinde.LG(I).nd
                Case 2
                    S1 = "M " + Gewinde.LG(I).nd
                Case 3
                    S1 = "G " + Gewinde.LG(I).nd
                Case 4
                    S1 = "Pg " + Gewinde.LG(I).nd
            End Select
            G.Items.Add(S1)
        Next
        ' The remembered index must lie within the list just built. When aktuall is True, this
        ' assignment raises the selection handler, which writes the same index back.
        G.SelectedIndex = CInt(Reg.Lesen(Key, "G_" + CStr(GewindeArt) + "_M"))
    End Sub

    ''' <summary>
    ''' WieErstellen is 0 for a single insert (also used by double-click), 1 for repeated inserts
    ''' and 2 for replacing a block, matching the three menu entries.
    ''' </summary>
    Private Sub Erstellen(WieErstellen As Short)
        Dim Schlitz As Short
        Dim S1, Art As String
        Dim B As Integer
        Dim MUb As Double

        Schlitz = CShort(Reg.Lesen(Key, "W"))
        S1 = ""

        B = Fu3D.ErstellenStart(Me, mnuTsFix)
        ' A result of -1 from ErstellenStart stops before anything is built; otherwise B is handed
        ' on to erstellenEnde.
        If B = -1 Then Exit Sub

        ' MlÜs sets how far the axis and cross lines reach past the part.
        MUb = CDbl(Reg.Lesen("O_EI", "MlÜs"))

        ' A stored variant other than 1 or 2 builds nothing and passes an empty string to
        ' erstellenEnde.
        Select Case Schlitz
            Case 1
                Art = "Z1"
                S1 = GewindezafenErstellen(MUb, Art)
            Case 2
                Art = "Z2"
                S1 = GewindezafenErstellen(MUb, Art)
        End Select

        Fu3D.erstellenEnde(Me, WieErstellen, S1, B)
    End Sub

    Public Sub DezimalstellenAnzeigeEinstellen()
        ' This local De hides the form's De control, so the value comes from the store.
        Dim De As Decimal = CType(Reg.Lesen("O_EI", "De3D"), Decimal)
        L1.DecimalPlaces = CInt(De)
        L2.DecimalPlaces = CInt(De)
    End Sub

    'Neu 02.11.2015
    Private Function GewindezafenErstellen(MUb As Double, Art As String) As String
        ' Li becomes half the flank angle in radians. Sr holds 18 points as rows of X, Y, Z plus a
        ' fourth column that carries a radius value.
        Dim Li As Double
        Dim Sr(17, 3) As Double

        Dim X, Y, DZ, D, DK, P, KD, NL, HG, GG, l1d, l2d As Double
        Dim Gn As String
        Dim Z As String = ""

        Dim Gewinde As Definitionen.LiGe
        Dim G As Definitionen.GwSatz
        Dim GrSt, GewindeArt As Short
        Dim vRegion, vKörper, vTmpKörper As Object

        CAD.StatusAnzeige(Sp.GZ3(3), False, True)

        GewindeArt = CShort(Reg.Lesen(Key, "GW"))
        GrSt = CShort(Reg.Lesen(Key, "G_" + GewindeArt.ToString + "_M"))
        Gewinde = Listen.GewindeListen(GewindeArt)
        Li = Fu.GradInBogenmass(Gewinde.LG(GrSt).Flankenwinkel / 2.0)


        G = Gewinde.LG(GrSt)
        ' X and Y are half of the selected size's MutterAußen and BolzenAußen; they serve as the
        ' outer and inner radius of the profile.
        DZ = G.MutterAußen : X = DZ / 2.0
        D = G.BolzenAußen : Y = D / 2.0
        P = G.P

        ' Commas and slashes become underscores. The prefix added below has no space, unlike the
        ' list text.
        Gn = G.nd.Replace(",", "_").Replace("/", "_")

        l1d = CType(L1.Value, Double) : l2d = CType(L2.Value, Double)

        Select Case GewindeArt
            Case 1, 2 'MA MF
                Gn = "M" + Gn
            Case 3 'ZOLL
                Gn = "G" + Gn
            Case 4 'PG
                Gn = "Pg" + Gn
        End Select

        ' KD is the radial thread depth and DK the axial length one flank covers over that depth.
        ' With DZ 10, D 8.16 and a 60° flank, KD is 0.92 and DK about 0.53.
        KD = (DZ - D) / 2.0
        DK = System.Math.Tan(Li) * KD


        ' NL splits the rest of a pitch into two flat lengths, so that DK + NL + DK + NL equals P.
        ' With P 1.5 and DK 0.53 this gives NL about 0.22.
        NL = ((P - DK) - DK) / 2.0
        HG = l2d - l1d
        ' GG is how many pitches fit into L1, e.g. 10 / 1.5 = 6.67.
        GG = l1d / P

        'Start Werte mit 0 in die Matrix eintragen.
        Sr(0, 0) = 0.0 : Sr(0, 1) = 0.0 : Sr(0, 2) = l2d : Sr(0, 3) = X
        ' Rows 0 to 4 walk down one pitch from the top at z = L2 in the order flank, flat, flank,
        ' flat, with the radius stepping from X to Y at row 4.
        Sr(1, 0) = Sr(0, 0) : Sr(1, 1) = Sr(0, 1) : Sr(1, 2) = Sr(0, 2) - DK : Sr(1, 3) = X
        Sr(2, 0) = Sr(1, 0) : Sr(2, 1) = Sr(1, 1) : Sr(2, 2) = Sr(1, 2) : Sr(2, 3) = X
        Sr(3, 0) = Sr(2, 0) : Sr(3, 1) = Sr(2, 1) : Sr(3, 2) = Sr(2, 2) - NL : Sr(3, 3) = X
        Sr(4, 0) = Sr(3, 0) : Sr(4, 1) = Sr(3, 1) : Sr(4, 2) = Sr(3, 2) - DK : Sr(4, 3) = Y

        ' Row 5 lies at z = 0 and row 6 at z = L2 − L1, the two ends of the plain shank. Their
        ' radii are set per variant below.
        Sr(5, 0) = Sr(0, 0) : Sr(5, 1) = Sr(0, 1) : Sr(5, 2) = Sr(0, 2) - l2d
        Sr(6, 0) = Sr(0, 0) : Sr(6, 1) = Sr(0, 1) : Sr(6, 2) = Sr(0, 2) - l1d

        ' Rows 8 to 13 are the end points of the axis and cross lines, extended by MUb beyond the
        ' radius and beyond the top.
        Sr(8, 0) = Sr(0, 0) : Sr(8, 1) = Sr(0, 1) : Sr(8, 2) = Sr(0, 2) + MUb
        Sr(9, 0) = Sr(0, 0) : Sr(9, 1) = Sr(0, 1) : Sr(9, 2) = Sr(0, 2) - MUb - l2d
        Sr(10, 0) = Sr(0, 0) - X - MUb : Sr(10, 1) = Sr(0, 1) : Sr(10, 2) = Sr(0, 0)
        Sr(11, 0) = Sr(0, 0) + X + MUb : Sr(11, 1) = Sr(0, 1) : Sr(11, 2) = Sr(0, 0)
        Sr(12, 0) = Sr(0, 0) : Sr(12, 1) = Sr(0, 1) - X - MUb : Sr(12, 2) = Sr(0, 0)
        Sr(13, 0) = Sr(0, 0) : Sr(13, 1) = Sr(0, 1) + X + MUb : Sr(13, 2) = Sr(0, 0)

        Layer.NummerSeiteErstellenSetzen(1, "3E", True, True, True)


        'Körper Erstellen
        vRegion = CAD.AddRegion(Sr, 1, 1)
        ' The flank segments get π/2 minus the half flank angle as the third argument, and the
        ' flat segments get 0. For a 60° flank this is π/3.
        vKörper = CAD.AddExtruded(vRegion, DK, (2.0 * Math.PI) / 4 - Li)

        vRegion = CAD.AddRegion(Sr, 2, 2)
        vTmpKörper = CAD.AddExtruded(vRegion, -NL, 0)
        vKörper = CAD.Union3D(vKörper, vTmpKörper)

        vRegion = CAD.AddRegion(Sr, 3, 3)
        vTmpKörper = CAD.AddExtruded(vRegion, -DK, (2.0 * Math.PI) / 4 - Li)
        vKörper = CAD.Union3D(vKörper, vTmpKörper)

        vRegion = CAD.AddRegion(Sr, 4, 4)
        vTmpKörper = CAD.AddExtruded(vRegion, -NL, 0)
        ' One pitch of profile is kept in vKörper2 as the template for the copies below.
        Dim vKörper2 As Object = CAD.Union3D(vKörper, vTmpKörper)
        vKörper = vKörper2.Copy

        Dim US As Short
        ' CShort rounds to the nearest value, so GG 6.67 gives an upper bound of 6 and seven
        ' copies are added.
        For US = 0 To CShort(GG - 1.0)
            ' Row 2 sinks one more pitch on each pass, so when MoveObjekt receives rows 1 and 2,
            ' the n-th copy is n pitches away from the template.
            Sr(2, 2) -= P
            vTmpKörper = vKörper2.Copy
            CAD.MoveObjekt(vTmpKörper, Sr, 1, 2)
            vKörper = CAD.Union3D(vKörper, vTmpKörper)
        Next
        ' The template is deleted once all copies have been united.
        vKörper2.Delete()


        Select Case Art
            Case "Z1"
                ' Variant Z1 adds a shank of full radius X over L2 − L1 and a piece three pitches
                ' long with a 13.5° taper.
                Sr(5, 3) = X : Sr(6, 3) = X

                vRegion = CAD.AddRegion(Sr, 5, 5)
                vTmpKörper = CAD.AddExtruded(vRegion, l2d - l1d, 0)
                vKörper = CAD.Union3D(vKörper, vTmpKörper)

                vRegion = CAD.AddRegion(Sr, 6, 6)
                vTmpKörper = CAD.AddExtruded(vRegion, P * 3.0, Fu.GradInBogenmass(13.5))
                vKörper = CAD.Union3D(vKörper, vTmpKörper)

            Case "Z2"
                ' Variant Z2 unites a shank at radius Y, then builds a cutting body from an
                ' X-radius cylinder one pitch longer, minus a Y-radius cylinder and minus a
                ' tapered piece. That body is then subtracted from the part.
                Sr(5, 3) = Y : Sr(6, 3) = X

                vRegion = CAD.AddRegion(Sr, 5, 5)
                vTmpKörper = CAD.AddExtruded(vRegion, l2d - l1d, 0)
                vKörper = CAD.Union3D(vKörper, vTmpKörper)

                vRegion = CAD.AddRegion(Sr, 5, 5)
                vTmpKörper = CAD.AddExtruded(vRegion, l2d - l1d, 0)

                Sr(5, 3) = X
                vRegion = CAD.AddRegion(Sr, 5, 5)
                vKörper2 = CAD.AddExtruded(vRegion, (l2d - l1d) + P, 0)
                CAD.Subtraction3D(vKörper2, vTmpKörper)

                Sr(6, 3) = Y
                vRegion = CAD.AddRegion(Sr, 6, 6)
                vTmpKörper = CAD.AddExtruded(vRegion, P, -(Li * 2.0))
                CAD.Subtraction3D(vKörper2, vTmpKörper)

                CAD.Subtraction3D(vKörper, vKörper2)
        End Select


        Layer.NummerSeiteErstellenSetzen(5, "3E", True, True, True)
        CAD.AddLine(Sr, 8, 9, 0.0, 0.0)
        CAD.AddLine(Sr, 10, 11, 0.0, 0.0)
        CAD.AddLine(Sr, 12, 13, 0.0, 0.0)
        CAD.AddLine(Sr, 14, 15, 0.0, 0.0)
        CAD.AddLine(Sr, 16, 17, 0.0, 0.0)

        ' The cross lines are drawn a second time, moved up to z = L2.
        Sr(10, 2) = l2d
        Sr(11, 2) = l2d
        Sr(12, 2) = l2d
        Sr(13, 2) = l2d

        CAD.AddLine(Sr, 10, 11, 0.0, 0.0)
        CAD.AddLine(Sr, 12, 13, 0.0, 0.0)
        CAD.AddLine(Sr, 14, 15, 0.0, 0.0)
        CAD.AddLine(Sr, 16, 17, 0.0, 0.0)


        Layer.NummerSeiteErstellenSetzen(7, "3E", True, True, True)
        ' Draws circles at row 0 (radius X at the top) and at row 5, whose radius ends as X in
        ' both variants.
        CAD.AddCircle(Sr, 0)
        CAD.AddCircle(Sr, 5)


        Select Case Art
            Case "Z1"
                Z = Sp.GZ3(1)
            Case "Z2"
                Z = Sp.GZ3(2)
        End Select

        ' Fields follow as name and value pairs, and unused slots get an empty name and -1.0. The
        ' label turns underscores back into commas and appends L2 as formatted by Fu3D.NKSt.
        Return Fu3D.StrXdata(Art, Z, Gn.Replace("_", ",") + "x" + Fu3D.NKSt(l2d.ToString), Gn, "d", DZ, "d3", D, "L1", l1d, "L2", l2d, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0, "", -1.0)

    End Function

    ''' <summary>
    ''' Moving the mouse over the form, the toolbar or its items passes ContainsFocus to
    ''' Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove, Wahl.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove, mnuTsAus.MouseMove, mnuTsMin.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuTsHilf.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
