''' <summary>
''' Normteile: Filter und Lagerspiel der Wälzlager (M_KU), Fase der Kerbstifte mit Fase, Kernlochspitze und Fase der Zylinderstifte (M_BZ).
''' </summary>
Partial Public Class EventTests

    <Fact>
    Public Sub Wälzlager_FilterMitSuchtext_NurGanzeSpalte_OKZeichnetGefundenesLager()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_KU", "Wahl", "0♪ISO15|1|0♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        ' Filter off and whole-field matching off are the start state that the asserts below
        ' expect.
        Reg.Schreiben("M_KU", "FilterEin", False)
        Reg.Schreiben("M_KU", "NGZ", 0)
        Try
            Dim Wälzlager As Wälzlager = Öffnen("M_KU")
            ' The row count before filtering is kept, to show later that switching the filter off
            ' brings every row back.
            Dim Alle As Integer = Wälzlager.L2.Rows.Count
            Assert.False(Wälzlager.SuchEingabe.Enabled)

            Wälzlager.FilterEin.Checked = True
            Assert.True(Wälzlager.SuchEingabe.Enabled)
            Wälzlager.SuchEingabe.Text = "6203"
            ' The count label updates after the text has changed, so the test waits for 2. Both
            ' "6203" and "6203 ETN9" contain the search text.
            Warten(Function() Wälzlager.AnzahlKugellager.Text = "2")
            Assert.Equal({"6203", "6203 ETN9"}, Wälzlager.L1.Items.Cast(Of String).ToArray)

            ' Nur ganze Felder: "6203 ETN9" fällt heraus.
            Wälzlager.NurGanzeSpalte.Checked = True
            ' The whole-field option is saved as soon as it is checked.
            Assert.Equal("1", CStr(Reg.Lesen("M_KU", "NGZ")))
            Assert.Equal({"6203"}, Wälzlager.L1.Items.Cast(Of String).ToArray)
            BricscadStandIn.Sitzung.Antwort("0,0")
            Wälzlager.mnuTsOK0.PerformClick()
            ' The drawn bearing carries its designation with bore, outside diameter and width.
            Assert.Contains("6203 (17x40x12)", BricscadStandIn.Sitzung.DumpText())

            Wälzlager.FilterEin.Checked = False
            ' Switching the filter off restores every row and saves the off state.
            Assert.Equal(Alle, Wälzlager.L2.Rows.Count)
            Assert.False(CBool(Reg.Lesen("M_KU", "FilterEin")))
        Finally
            Reg.Schreiben("M_KU", "FilterEin", False)
            Reg.Schreiben("M_KU", "NGZ", 0)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Wälzlager_SuchtextMitLeerzeichen_FindetDieBezeichnung()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_KU", "Wahl", "0♪ISO15|1|0♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Reg.Schreiben("M_KU", "FilterEin", True)
        ' Filter and whole-field matching are on from the start, so the text has to match a
        ' complete field.
        Reg.Schreiben("M_KU", "NGZ", 1)
        Try
            Dim Wälzlager As Wälzlager = Öffnen("M_KU")
            ' So wie die Liste sie zeigt, mit dem Leerzeichen in der Bezeichnung.
            Wälzlager.SuchEingabe.Text = "6203 ETN9"
            Warten(Function() Wälzlager.AnzahlKugellager.Text = "1")
            Assert.Equal({"6203 ETN9"}, Wälzlager.L1.Items.Cast(Of String).ToArray)
        Finally
            Reg.Schreiben("M_KU", "FilterEin", False)
            Reg.Schreiben("M_KU", "NGZ", 0)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Wälzlager_MitLagerspiel_ZeichnetKugelnUmDasSpielKleiner()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_KU", "Wahl", "0♪ISO15|5|0♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Dim Wälzlager As Wälzlager = Öffnen("M_KU")
        ' The play input stays disabled until the play option is checked.
        Assert.False(Wälzlager.LS.Enabled)

        Wälzlager.mLS.Checked = True
        Assert.True(Wälzlager.LS.Enabled)
        ' Play 0.1 takes half, 0.05, off each ball radius. Six balls at r 1 instead of 1.05 lose 6
        ' · 4/3 · π · (1.05³ − 1) ≈ 3.96, and 193.98 − 3.96 = 190.02.
        Wälzlager.LS.Value = 0.1D
        BricscadStandIn.Sitzung.Antwort("0,0")
        Wälzlager.mnuTsOK0.PerformClick()

        ' 623 (3x10x4): Ringe und sechs Kugeln mit Radius 1,05 − 0,05 statt 1,05 (193,98 ohne Spiel).
        Assert.Contains("kind=sphere+sphere+sphere+sphere+sphere+sphere+revolution+revolution volume=190.02", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Wälzlager_Kegelrollenlager3D_WirdAls3DTeilEingefügt()
        ZeichnenVorbereiten()
        ' The leading 2 selects the third entry, ISO335, and its row value 6 is the node asserted
        ' next: ISO335_6.
        Reg.Schreiben("M_KU", "Wahl", "2♪ISO15|1|0♪ISO104|2|0♪ISO335|6|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Dim Wälzlager As Wälzlager = Öffnen("M_KU")
        Assert.Equal("ISO335_6", Wälzlager.L.SelectedNode.Name)
        BricscadStandIn.Sitzung.Antwort("0,0")
        Wälzlager.mnuTsOK0.PerformClick()

        ' Der Volumenkörper geht wie bei den anderen Lagern als 3D-Teil in die Zeichnung.
        Assert.Contains("Command BMINSERT", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Bolzen_KerbstiftFase45_ZeigtL2_ZeichnetFase01()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_BZ", "Wahl", "9♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|1|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        ' With ME_F 0 the form opens with the 30° chamfer checked, and the shown L2 depends on
        ' that choice.
        Reg.Schreiben("M_BZ", "ME_F", 0)
        Try
            Dim Bolzen As Bolzen = Öffnen("M_BZ")
            Assert.True(Bolzen.ME_F30.Checked)
            Assert.Equal("L2 = 12,6", Bolzen.ME_L1.Text)

            Bolzen.ME_F45.Checked = True
            ' Checking 45° saves "1" right away and recalculates L2.
            Assert.Equal("1", CStr(Reg.Lesen("M_BZ", "ME_F")))
            Assert.Equal("L2 = 16,4", Bolzen.ME_L1.Text)
            BricscadStandIn.Sitzung.Antwort("0,0")
            Bolzen.mnuTsOK0.PerformClick()

            ' Stift d 10, Länge 20: Fase 0,1 x 0,1 statt der Tabellenfase 2 unter 15°.
            Assert.Contains("vertices=(0,0) (4.9,0) (5,-0.1) ", BricscadStandIn.Sitzung.DumpText())
        Finally
            Reg.Schreiben("M_BZ", "ME_F", 0)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Bolzen_ZylinderstiftMitInnengewinde_KernlochspitzeUnter30Grad_InSeitenansichtUnd3D()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_BZ", "Wahl", "8♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|1|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        Dim Bolzen As Bolzen = Öffnen("M_BZ")
        BricscadStandIn.Sitzung.Antwort("0,0")
        Bolzen.mnuTsOK0.PerformClick()
        ' d 12, Kernloch 4,917 bis 16 tief: die Spitze liegt tan 30° · 4,917 / 2 darunter.
        Assert.Contains("(-2.4585,-16) (0,-17.419416) (2.4585,-16)", BricscadStandIn.Sitzung.DumpText())

        ' Dieselbe Spitze im Kernloch des Volumenkörpers (neue Zeichnung, der Blockname bleibt gleich).
        ZeichnenVorbereiten()
        ' Find searches all tree levels for the 3D node, and Single fails unless exactly one node
        ' has that name.
        Bolzen.L.SelectedNode = Bolzen.L.Nodes.Find("ISO8735_4", True).Single
        BricscadStandIn.Sitzung.Antwort("0,0")
        Bolzen.mnuTsOK0.PerformClick()
        ' This volume is reached only if the solid has the same drilled core hole with its 30°
        ' tip.
        Assert.Contains("volume=2895.039635 ", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Bolzen_GehärteterZylinderstift3D_FasenbreiteAusFasenlänge()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_BZ", "Wahl", "7♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|4|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        Dim Bolzen As Bolzen = Öffnen("M_BZ")
        BricscadStandIn.Sitzung.Antwort("0,0")
        Bolzen.mnuTsOK0.PerformClick()
        ' d 3, Länge 18, Fase 0,8 unter 15° wie in der Seitenansicht (nicht die Kuppenhöhe 0,45).
        Assert.Contains("volume=123.528376 ", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

End Class
