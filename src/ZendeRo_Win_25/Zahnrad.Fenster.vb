Namespace ZendeRo_Win_25
Partial Public Class Zahnrad

    ''' <summary>
    ''' Moduln nach DIN 780, Reihe 1 (VR1) und Reihe 2 (VR2); VR3 nimmt den freien Modul aus
    ''' Modul_L_W.
    ''' </summary>
    Private ReadOnly ModulReihe1() As Double = {0.05, 0.06, 0.08, 0.1, 0.12, 0.16, 0.2, 0.25, 0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 0.9, 1, 1.25, 1.5, 2, 2.5, 3, 4, 5, 6, 8, 10, 12, 16, 20, 25, 32, 40, 50, 60}
    ''' <summary>
    ''' Both series hold 34 values. The defaults for "m1" (2) and "m2" (2.25) are the 19th entry of
    ''' each.
    ''' </summary>
    Private ReadOnly ModulReihe2() As Double = {0.055, 0.07, 0.09, 0.11, 0.14, 0.18, 0.22, 0.28, 0.35, 0.45, 0.55, 0.65, 0.75, 0.85, 0.95, 1.125, 1.375, 1.75, 2.25, 2.75, 3.5, 4.5, 5.5, 7, 9, 11, 14, 18, 22, 28, 36, 45, 55, 70}

    ''' <summary>
    ''' Vorgaben der Werte, die Erstellen mit CDbl aus dem Register liest (als Text der aktuellen
    ''' Kultur, wie EingabePrüfen sie schreibt), und das Fenster daraus füllen. "Wahl" hält den
    ''' gewählten Datensatz und je Zahnradart Normnamen|AnsichsNr, getrennt durch "♪".
    ''' </summary>
    Private Sub Zahnrad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ListeWahlK01, ListeWahlK02 As Array

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 365)
        Reg.Vorgabe(Key, "Wmax", 615)
        Reg.Vorgabe(Key, "Hmin", 680)
        Reg.Vorgabe(Key, "Hmax", 680)
        ' By default dataset 0 is selected and each of the six kinds starts at view 1.
        Reg.Vorgabe(Key, "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Vorgabe(Key, "VR", 1)
        Reg.Vorgabe(Key, "m1", (2.0).ToString)
        Reg.Vorgabe(Key, "m2", (2.25).ToString)
        Reg.Vorgabe(Key, "m3", (2.0).ToString)
        Reg.Vorgabe(Key, "z", (20).ToString)
        Reg.Vorgabe(Key, "c", (0.5).ToString)
        Reg.Vorgabe(Key, "B", (20).ToString)
        Reg.Vorgabe(Key, "BO", (10).ToString)
        Reg.Vorgabe(Key, "ND1", (30).ToString)
        Reg.Vorgabe(Key, "NL1", (10).ToString)
        Reg.Vorgabe(Key, "ND2", (30).ToString)
        Reg.Vorgabe(Key, "NL2", (10).ToString)
        Reg.Vorgabe(Key, "ZI_AD", (60).ToString)
        Reg.Vorgabe(Key, "ZI_B", (20).ToString)
        Reg.Vorgabe(Key, "ZS_BD", (20).ToString)
        Reg.Vorgabe(Key, "ZS_LG", (100).ToString)
        Reg.Vorgabe(Key, "PVF", (0).ToString)
        Reg.Vorgabe(Key, "KKK", (0).ToString)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Example: the default splits on "♪" into seven parts. Part 0, "0", becomes PosDatenSatz.
        ' Daten gets upper bound 7 - 2 = 5, that is six entries, and "ZAN780|1" fills entry 1 with
        ' Normnamen ZAN780 and AnsichsNr 1.
        ListeWahlK01 = Reg.Lesen(Key, "Wahl").ToString.Split(New Char() {"♪"c})
        AkWahl.PosDatenSatz = ListeWahlK01(0)
        ReDim AkWahl.Daten(ListeWahlK01.Length - 2)
        ' Each part after the first must hold a name, a "|" and a view number, because indexes 0
        ' and 1 of its split are both read.
        For i01 As Short = 1 To ListeWahlK01.Length - 1
            ListeWahlK02 = ListeWahlK01(i01).ToString.Split(New Char() {"|"c})
            With AkWahl.Daten(i01 - 1)
                .Normnamen = ListeWahlK02(0)
                .AnsichsNr = ListeWahlK02(1)
            End With
        Next

        ' The gate stays closed from here until Zahnrad_Shown. Every ValueChanged, CheckedChanged
        ' and AfterSelect raised while the controls below are filled returns without writing
        ' anything back.
        aktuall = False
        Text = Sp.ZA(0) & Programm.Überschrift
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mH.Text = Sp.A(4)
        Visible = False

        ' The "mTT" option under "O_EI" decides ControlBox as well as whether the tooltip texts
        ' below are assigned at all. With it off, none of them is set.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            AnimationStart.ToolTipText = Sp.ZAA(0)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' These three check states are read from "O_EI", not from Key. Their CheckedChanged
        ' handlers write them back there.
        mM.Checked = CBool(Reg.Lesen("O_EI", "mM"))
        vZ.Checked = CBool(Reg.Lesen("O_EI", "vZ"))
        mH.Checked = CBool(Reg.Lesen("O_EI", "mH"))

        ' Each field gets its stored value through WertSetzen. With the gate closed, the
        ' ValueChanged this raises does not store the value again.
        WertSetzen(Z_E, "z")
        WertSetzen(c_E, "c")
        WertSetzen(ZA_B_E, "B")
        WertSetzen(ZA_Bo_E, "BO")
        WertSetzen(ZA_ND1_E, "ND1")
        WertSetzen(ZA_NL1_E, "NL1")
        WertSetzen(ZA_ND2_E, "ND2")
        WertSetzen(ZA_NL2_E, "NL2")
        WertSetzen(ZI_AD_E, "ZI_AD")
        WertSetzen(ZI_B_E, "ZI_B")
        WertSetzen(ZS_BD_E, "ZS_BD")
        WertSetzen(ZS_LG_E, "ZS_LG")
        WertSetzen(Pvf, "PVF")
        WertSetzen(KKK, "KKK")
        ' Modul_L_W holds the free module used with VR3, stored under "m3".
        WertSetzen(Modul_L_W, "m3")
        ' Any stored value other than 2 or 3 selects VR1, the same as the default of 1.
        Select Case CInt(Reg.Lesen(Key, "VR"))
            Case 2 : VR2.Checked = True
            Case 3 : VR3.Checked = True
            Case Else : VR1.Checked = True
        End Select
        ' This must run after the VR radio is set, because the list it fills depends on
        ' VR2.Checked and its enabling on VR3.Checked.
        ModulListeFüllen()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub Zahnrad_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' BrowserAnzeige selects the stored node while aktuall is still False, so L_AfterSelect
        ' skips its body. That is why AnzeigeAK is called explicitly next, and the gate opens
        ' last.
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        aktuall = True
    End Sub

    Private Sub Form_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Inhalt As String
        With AkWahl
            ' Builds the format Load parses: the position, then one "Normnamen|AnsichsNr" per
            ' entry, each followed by "♪". TrimEnd removes the final separator, giving for example
            ' "0♪ZA780|1♪ZAN780|1" with further entries in the same pattern.
            Inhalt = .PosDatenSatz.ToString & "♪"
            For i As Short = 0 To .Daten.Length - 1
                Inhalt &= .Daten(i).Normnamen & "|" & .Daten(i).AnsichsNr & "♪"
            Next
            Reg.Schreiben(Key, "Wahl", Inhalt.TrimEnd("♪"c))
        End With
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("zahnrad.htm")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Gated so moves during Load, before Shown, are not passed to Schieben.
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Zahnrad_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The same gate keeps GrößeSichern from saving sizes set during Load or the minimized
        ' state from mnuTsMin.
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub

    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        ' Called with False here and with True in Load. BrowserAnzeige then rebuilds the nodes.
        ' With aktuall True, selecting the stored node raises L_AfterSelect and through it
        ' AnzeigeAK.
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub

    ''' <summary>
    ''' Knoten wie bei den Normteilen: Zahnradart als Schlüssel, Ansichten als Art_AnsichsNr (die
    ''' Fälle von Erstellen). Die Bilder stehen je Art zu fünft in ImagelistFürListe.
    ''' </summary>
    Private Sub BrowserAnzeige()
        ' The order of Arten fixes both the text index Sp.ZA(20 + a) and the image block a * 5, so
        ' the kinds must stay in this order.
        Dim Arten() As String = {"ZA780", "ZAN780", "ZANN780", "ZI780", "ZS780", "ZSR780"}
        Dim Ansichten() As String = {Sp.A(98) & " vereinfacht", Sp.A(97), Sp.A(101), Sp.A(98), Sp.A(102)}
        ' Die Zahnstangen zeichnen in 1 bis 4 Seitenansicht, Umriss, Zahnkontur und Zahnkontur mit Schraffur.
        Dim AnsichtenZS() As String = {Sp.ZA(1), Sp.ZA(2), Sp.ZA(3), Sp.ZA(4), Sp.A(102)}
        Dim TN, Knoten As TreeNode
        Dim Nodes() As TreeNode

        L.Nodes.Clear()
        For a As Integer = 0 To Arten.Length - 1
            ' Example: a = 3 (ZI780) gets root image 15. Its children "ZI780_1" to "ZI780_5" get
            ' images 16, 17, 18, 19 and again 19, because Math.Min caps the offset at 4.
            TN = L.Nodes.Add(Arten(a), Sp.ZA(20 + a), a * 5, a * 5)
            For v As Integer = 1 To 5
                ' Kinds 0 to 3 take their view texts from Ansichten; kinds 4 and 5 (ZS780, ZSR780)
                ' take them from AnsichtenZS.
                Knoten = TN.Nodes.Add(Arten(a) & "_" & v, If(a < 4, Ansichten(v - 1), AnsichtenZS(v - 1)), a * 5 + Math.Min(v, 4), a * 5 + Math.Min(v, 4))
                ' When ProgArtWahl is 0, the fifth view of every kind is greyed and tagged "2D". A
                ' Tag that is not Nothing is what AnzeigeAK and L_DoubleClick test to keep
                ' creation off that node.
                If v = 5 And Programm.ProgArtWahl = 0 Then
                    Knoten.ForeColor = Color.Gray
                    Knoten.Tag = "2D"
                End If
            Next
        Next

        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' The stored view is searched in the whole tree first. If that name is missing, the
            ' top-level node of the kind is used instead. If neither exists, nothing is selected.
            Nodes = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If Nodes.Length = 0 Then Nodes = L.Nodes.Find(.Normnamen, False)
            If Nodes.Length <> 0 Then
                Nodes(0).EnsureVisible()
                L.SelectedNode = Nodes(0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Zeigt die Eingaben der gewählten Zahnradart, gibt die OK-Knöpfe nur für eine Ansicht frei
    ''' und rechnet die Anzeige neu.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim Art As String = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
        ' ZANN780 shows all three outer-gear panels, ZAN780 two of them and ZA780 one. Only ZI780
        ' hides KopfspielEingabe.
        ZahnradAußenEingabe.Visible = (Art = "ZA780" Or Art = "ZAN780" Or Art = "ZANN780")
        ZahnradAußenEingabeN.Visible = (Art = "ZAN780" Or Art = "ZANN780")
        ZahnradAußenEingabeNN.Visible = (Art = "ZANN780")
        ZahnradInnenEingabe.Visible = (Art = "ZI780")
        ZahnstangeEingabe.Visible = (Art = "ZS780" Or Art = "ZSR780")
        KopfspielEingabe.Visible = (Art <> "ZI780")

        ' True only for a view node (Level > 0) without a Tag. Kind nodes and the greyed 2D views
        ' leave all three OK buttons disabled.
        Dim Ansicht As Boolean = L.SelectedNode IsNot Nothing AndAlso L.SelectedNode.Level > 0 AndAlso L.SelectedNode.Tag Is Nothing
        mnuTsOK0.Enabled = Ansicht
        mnuTsOK1.Enabled = Ansicht
        mnuTsOk2.Enabled = Ansicht

        ZahnradAnzeigeBerechnungAK()
    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub
        ' Kind nodes give one part, such as "ZA780", which changes only the dataset. View nodes
        ' such as "ZS780_3" also set AnsichsNr to "3". If no Daten entry has the name,
        ' PosDatenSatz keeps its previous value.
        Dim Teile() As String = e.Node.Name.Split("_"c)
        For i As Short = 0 To AkWahl.Daten.Length - 1
            If AkWahl.Daten(i).Normnamen = Teile(0) Then
                AkWahl.PosDatenSatz = i
                Exit For
            End If
        Next
        If Teile.Length > 1 Then AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Teile(1)
        AnzeigeAK()
    End Sub

    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        ' Uses the same test as AnzeigeAK, so a double click runs Erstellen(0) only where the OK
        ' buttons are enabled.
        If L.SelectedNode IsNot Nothing AndAlso L.SelectedNode.Level > 0 AndAlso L.SelectedNode.Tag Is Nothing Then Erstellen(0)
    End Sub

    ''' <summary>
    ''' Füllt die Modulliste mit der Reihe von VR1 bzw. VR2 und zeigt den gespeicherten Modul; mit
    ''' VR3 gilt das freie Feld Modul_L_W.
    ''' </summary>
    Private Sub ModulListeFüllen()
        ' The gate is closed while the list is rebuilt, so the SelectedIndexChanged raised by
        ' Clear or by setting Text does not write "m1" or "m2". Afterwards the previous value is
        ' restored, not True.
        Dim Alt As Boolean = aktuall
        aktuall = False
        Modul_L.Items.Clear()
        ' VR3 also fills series 1, but the list is disabled below, which leaves Modul_L_W as the
        ' active input.
        For Each m As Double In If(VR2.Checked, ModulReihe2, ModulReihe1)
            Modul_L.Items.Add(m.ToString)
        Next
        ' With VR3 the text comes from "m1", as it does for VR1.
        Modul_L.Text = CStr(Reg.Lesen(Key, If(VR2.Checked, "m2", "m1")))
        Modul_L.Enabled = Not VR3.Checked
        Modul_L_W.Enabled = VR3.Checked
        aktuall = Alt
    End Sub

    Private Sub Modul_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Modul_L.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        ' The text is written under the key of the active series. Because of this, "m1" and "m2"
        ' keep separate selections when switching between VR1 and VR2.
        Reg.Schreiben(Key, If(VR2.Checked, "m2", "m1"), Fu.StringInDouble(Modul_L.Text).ToString)
        ZahnradAnzeigeBerechnungAK()
    End Sub

    Private Sub Modul_L_W_ValueChanged(sender As Object, e As EventArgs) Handles Modul_L_W.ValueChanged
        WertSpeichern(Modul_L_W, "m3")
    End Sub

    Private Sub VR_CheckedChanged(sender As Object, e As EventArgs) Handles VR1.CheckedChanged, VR2.CheckedChanged, VR3.CheckedChanged
        ' Switching from VR1 to VR2 raises this handler twice. The call for VR1 losing its check
        ' exits here, and only VR2's call stores 2.
        If Not aktuall OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        ' The nested If gives 3 for VR3, 2 for VR2 and 1 otherwise.
        Reg.Schreiben(Key, "VR", If(VR3.Checked, 3, If(VR2.Checked, 2, 1)))
        ' The list is refilled for the new series before ZahnradAnzeigeBerechnungAK is called.
        ModulListeFüllen()
        ZahnradAnzeigeBerechnungAK()
    End Sub

    Private Sub Z_E_ValueChanged(sender As Object, e As EventArgs) Handles Z_E.ValueChanged
        WertSpeichern(Z_E, "z")
    End Sub
    Private Sub c_E_ValueChanged(sender As Object, e As EventArgs) Handles c_E.ValueChanged
        WertSpeichern(c_E, "c")
    End Sub
    Private Sub ZA_B_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_B_E.ValueChanged
        WertSpeichern(ZA_B_E, "B")
    End Sub
    Private Sub ZA_Bo_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_Bo_E.ValueChanged
        WertSpeichern(ZA_Bo_E, "BO")
    End Sub
    Private Sub ZA_ND1_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_ND1_E.ValueChanged
        WertSpeichern(ZA_ND1_E, "ND1")
    End Sub
    Private Sub ZA_NL1_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_NL1_E.ValueChanged
        WertSpeichern(ZA_NL1_E, "NL1")
    End Sub
    Private Sub ZA_ND2_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_ND2_E.ValueChanged
        WertSpeichern(ZA_ND2_E, "ND2")
    End Sub
    Private Sub ZA_NL2_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_NL2_E.ValueChanged
        WertSpeichern(ZA_NL2_E, "NL2")
    End Sub
    Private Sub ZI_AD_E_ValueChanged(sender As Object, e As EventArgs) Handles ZI_AD_E.ValueChanged
        WertSpeichern(ZI_AD_E, "ZI_AD")
    End Sub
    Private Sub ZI_B_E_ValueChanged(sender As Object, e As EventArgs) Handles ZI_B_E.ValueChanged
        WertSpeichern(ZI_B_E, "ZI_B")
    End Sub
    Private Sub ZS_BD_E_ValueChanged(sender As Object, e As EventArgs) Handles ZS_BD_E.ValueChanged
        WertSpeichern(ZS_BD_E, "ZS_BD")
    End Sub
    Private Sub ZS_LG_E_ValueChanged(sender As Object, e As EventArgs) Handles ZS_LG_E.ValueChanged
        WertSpeichern(ZS_LG_E, "ZS_LG")
    End Sub
    Private Sub Pvf_ValueChanged(sender As Object, e As EventArgs) Handles Pvf.ValueChanged
        WertSpeichern(Pvf, "PVF")
    End Sub
    Private Sub KKK_ValueChanged(sender As Object, e As EventArgs) Handles KKK.ValueChanged
        WertSpeichern(KKK, "KKK")
    End Sub

    ' Messen: Abstand zweier Punkte in der Zeichnung in das Feld übernehmen.
    Private Sub c_M_Click(sender As Object, e As EventArgs) Handles c_M.Click
        ' Gated, like the other measure buttons, so measuring cannot start before Shown has opened
        ' the gate.
        If aktuall Then CAD.Eingabe_Messen(Me, c_E)
    End Sub
    Private Sub ZA_B_M_Click(sender As Object, e As EventArgs) Handles ZA_B_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZA_B_E)
    End Sub
    Private Sub ZA_Bo_M_Click(sender As Object, e As EventArgs) Handles ZA_Bo_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZA_Bo_E)
    End Sub
    Private Sub ZA_ND1_M_Click(sender As Object, e As EventArgs) Handles ZA_ND1_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZA_ND1_E)
    End Sub
    Private Sub ZA_NL1_M_Click(sender As Object, e As EventArgs) Handles ZA_NL1_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZA_NL1_E)
    End Sub
    Private Sub ZA_ND2_M_Click(sender As Object, e As EventArgs) Handles ZA_ND2_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZA_ND2_E)
    End Sub
    Private Sub ZA_NL2_M_Click(sender As Object, e As EventArgs) Handles ZA_NL2_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZA_NL2_E)
    End Sub
    Private Sub ZI_AD_M_Click(sender As Object, e As EventArgs) Handles ZI_AD_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZI_AD_E)
    End Sub
    Private Sub ZI_B_M_Click(sender As Object, e As EventArgs) Handles ZI_B_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZI_B_E)
    End Sub
    Private Sub ZS_BD_M_Click(sender As Object, e As EventArgs) Handles ZS_BD_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZS_BD_E)
    End Sub
    Private Sub ZS_LG_M_Click(sender As Object, e As EventArgs) Handles ZS_LG_M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, ZS_LG_E)
    End Sub

    ''' <summary>
    ''' Schreibt den Wert als Text der aktuellen Kultur unter Schlüssel (so liest ihn Erstellen mit
    ''' CDbl) und rechnet die Anzeige neu.
    ''' </summary>
    Private Sub WertSpeichern(Feld As NumericUpDown, Schlüssel As String)
        If Not aktuall Then Exit Sub
        ' Example: a field value of 2.5 becomes "2,5" where the current culture uses a decimal
        ' comma, and CDbl reads it back the same way.
        Reg.Schreiben(Key, Schlüssel, CDbl(Feld.Value).ToString)
        ZahnradAnzeigeBerechnungAK()
    End Sub

    ''' <summary>
    ''' Ein gespeicherter Wert außerhalb des Bereichs lässt die Vorgabe aus dem Designer stehen.
    ''' </summary>
    Private Sub WertSetzen(Feld As NumericUpDown, Schlüssel As String)
        Try
            ' A stored text that CDbl cannot convert lands in the same empty Catch. In that case
            ' the field also keeps its designer value.
            Feld.Value = CDec(CDbl(Reg.Lesen(Key, Schlüssel)))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mM_CheckedChanged(sender As Object, e As EventArgs) Handles mM.CheckedChanged
        ' Written under "O_EI", where Load reads it, not under Key.
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub
    Private Sub vZ_CheckedChanged(sender As Object, e As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub
    Private Sub mH_CheckedChanged(sender As Object, e As EventArgs) Handles mH.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mH", mH.Checked)
    End Sub

    ' 0 = Block einfügen, 1 = mehrfach einfügen, 2 = Block ersetzen (wie bei den Normteilen).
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
    ''' Startet die Zahnradanimation (M_ZA_ZRA) über Fenster, wie jedes andere Fenster; ihr Tag
    ''' führt beim Schließen zurück hierher.
    ''' </summary>
    Private Sub AnimationStart_Click(sender As Object, e As EventArgs) Handles AnimationStart.Click
        Fenster.Starten(ZahnradAnimation.Key, Key)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' With TsFix checked, the ESC button leaves the form open.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' The new Checked value is written before Anpassen runs with this form, Key and 4.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' There is no gate here, unlike TsErw, so the value is stored even while aktuall is False.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' The gate is closed around the minimize so Zahnrad_Resize, and Form_Move if raised, skip
        ' saving the minimized state. Afterwards it is set True whatever its earlier value was.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        ' Opens the same page as HelpButton_Clicked.
        Fu.HilfeDateiStart("zahnrad.htm")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

End Class
End Namespace
