''' <summary>
''' Positionsnummern (V_PO): die Wahl 2D, 3D oder alle 3D-Positionen führt OK zur passenden Routine.
''' </summary>
Partial Public Class EventTests

    <Fact>
    Public Sub Pos_Wahl2D_OKSetztPositionsnummerMitTeiledaten()
        ZeichnenVorbereiten()
        ' The setting starts at 2, so reading 1 afterwards shows that the Wahl1 button writes it.
        Reg.Schreiben("V_PO", "Wahl", 2)
        Reg.Schreiben("V_PO", "PosAuto", True)
        ' With automatic numbering the counter 7 becomes this position's number and is then raised
        ' by one.
        Reg.Schreiben("V_PO", "PosAk", 7)
        Dim Teil As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        ' The part number links the line to the parts list entry that supplies drawing number and
        ' description.
        CAD.ASK_TeileNrSchreiben(Teil, "ASK|002338A", "", 0, 0, 0)
        Dim Pos As Pos = Öffnen("V_PO")

        Pos.Wahl1.PerformClick()
        Assert.Equal("1", CStr(Reg.Lesen("V_PO", "Wahl")))
        BricscadStandIn.Sitzung.Antwort("E:0@20,0", "40,30")
        Pos.mnuTsOK0.PerformClick()

        ' Teil ASK|002338A der Teileliste: Zeichnungsnummer ISO 2338 A; Zähler 7 wird die Nummer, dann 8.
        Dim Auszug As String = BricscadStandIn.Sitzung.DumpText()
        Assert.Contains("AcDbMLeader", Auszug)
        Assert.Contains("ZENDERO_POS_NR[1000=7;1000=ISO 2338 A;1000=Zylinderstift", Auszug)
        Assert.Equal("8", CStr(Reg.Lesen("V_PO", "PosAk")))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Pos_Wahl2D_TeilNurMitZeichnungsnummer_BekommtPosition()
        ZeichnenVorbereiten()
        Reg.Schreiben("V_PO", "Wahl", 1)
        Reg.Schreiben("V_PO", "PosAuto", True)
        Reg.Schreiben("V_PO", "PosAk", 7)
        Dim Teil As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        ' The line has no part number, only drawing data, whose first two fields become number and
        ' description.
        CAD.ASK_ZeichNrSchreiben(Teil, {"Z-100", "Welle", "", "", "", "1:1", "C45", "2kg"})
        Dim Pos As Pos = Öffnen("V_PO")

        BricscadStandIn.Sitzung.Antwort("E:0@20,0", "40,30")
        Pos.mnuTsOK0.PerformClick()

        ' Ohne Teilenummer gilt die nächste Quelle, die Zeichnungsnummer.
        Assert.Contains("ZENDERO_POS_NR[1000=7;1000=Z-100;1000=Welle", BricscadStandIn.Sitzung.DumpText())
        Assert.Equal("8", CStr(Reg.Lesen("V_PO", "PosAk")))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Pos_Wahl3D_OKImModellbereich_MeldetLayoutUndSetztNichts()
        ZeichnenVorbereiten()
        Dim Pos As Pos = Öffnen("V_PO")
        Dim Meldungen As New List(Of String)
        ' A Meldung is modal and would block OK, so the timer records each message text and closes
        ' it.
        Dim Schließer As New Timer With {.Interval = 200}
        AddHandler Schließer.Tick, Sub()
                                       For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
                                       Next
                                   End Sub
        Schließer.Start()

        Pos.Wahl2.PerformClick()
        Pos.mnuTsOK0.PerformClick()
        ' The timer is stopped at once, so that it does not close messages from later steps.
        Schließer.Stop()

        ' Exactly one message comes up, and no leader is drawn, because 3D positions are refused
        ' in model space.
        Assert.Equal({Sp.CAD(4)}, Meldungen)
        Assert.DoesNotContain("AcDbMLeader", BricscadStandIn.Sitzung.DumpText())
        ' The form stays open after the refusal, so the user can choose again.
        Assert.True(Pos.Visible)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Pos_StückzahlUndKnopf1x_SchreibenInDieGesetztePosition()
        ZeichnenVorbereiten()
        Reg.Schreiben("V_PO", "Wahl", 1)
        Dim Teil As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        CAD.ASK_TeileNrSchreiben(Teil, "ASK|002338A", "", 0, 0, 0)
        Dim Pos As Pos = Öffnen("V_PO")
        ' Die Eingaben sind erst mit einer gesetzten Position frei.
        BricscadStandIn.Sitzung.Antwort("E:0@20,0", "40,30")
        Pos.mnuTsOK0.PerformClick()
        ' Die Stückzahl steht im Positionssatz nach der englischen Bezeichnung.
        Pos.E_Stückzahl.Value = 3
        Assert.Contains("1000=Parallel pin;1070=3;", BricscadStandIn.Sitzung.DumpText())

        ' The 1x button sets the quantity back to 1 in that same position.
        Pos.B_5.PerformClick()

        Assert.Contains("1000=Parallel pin;1070=1;", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

End Class
