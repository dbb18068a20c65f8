Imports System.IO

''' <summary>
''' Toleranzen (B_TO): OK schreibt die gewählte Toleranz in die gewählten Maße, die Liste der
''' Toleranzen einer Zeichnung geht als Tabelle in die Zeichnung.
''' </summary>
Partial Public Class EventTests

    <Fact>
    Public Sub Toleranzen_OK_SchreibtToleranzInsGewählteMaß()
        ZeichnenVorbereiten()
        ' The dimension runs from 0 to 20 and exists before the window opens. This lets the
        ' selection after OK find it.
        Dim Maß = CreateObject("BricscadApp.AcadApplication.25.0").ActiveDocument.ModelSpace.AddDimRotated(New Double() {0, 0, 0}, New Double() {20, 0, 0}, New Double() {10, 10, 0}, 0)
        Dim Toleranzen As Toleranzen = Öffnen("B_TO")
        Toleranzen.Wahl1.PerformClick()
        Toleranzen.WahlC3.PerformClick()
        Toleranzen.Eingabe_0.Text = "H7"
        Toleranzen.Eingabe_2.Text = "g6"

        ' This is the answer to the selection prompt that follows OK. The dimension is written in
        ' place, so no point is needed.
        BricscadStandIn.Sitzung.Antwort("S:*")
        Toleranzen.mnuTsOK0.PerformClick()

        ' The whole override string is compared exactly. Any change in how the choices or inputs
        ' are formatted breaks this assertion.
        Assert.Equal("<>\A1;{\H0.3x;\H2.367x;\C3;\SH7^g6;}", CStr(Maß.TextOverride))
        ' Die Liste der Zeichnung liest die geschriebene Passung wieder.
        Toleranzen.Wahl7.PerformClick()
        ' Column 1 of L3 holds the fit codes read back from the override that OK has just written.
        Assert.Equal({"H7", "g6"}, Toleranzen.L3.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells(1).Value)))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Toleranzen_Liste_ListetPassungenDerZeichnung_OKSchreibtTabelle()
        ZeichnenVorbereiten()
        Dim Maß = CreateObject("BricscadApp.AcadApplication.25.0").ActiveDocument.ModelSpace.AddDimRotated(New Double() {0, 0, 0}, New Double() {20, 0, 0}, New Double() {10, 10, 0}, 0)
        ' Here the override is written directly, so the listing is tested without going through
        ' OK.
        Maß.TextOverride = "<>\A1;{\H0.3x;\H2.367x;\C1;\SH7^g6;}"
        ' LW is stored before opening because Load reads it. The load test shows that the value 1
        ' opens the window with LW2 checked.
        Reg.Schreiben("B_TO", "LW", 0)
        Dim Toleranzen As Toleranzen = Öffnen("B_TO")
        Toleranzen.Wahl7.PerformClick()
        Assert.Equal({"H7", "g6"}, Toleranzen.L3.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells(1).Value)))

        ' Die Tabelle kommt als Block an den Basispunkt.
        BricscadStandIn.Sitzung.Antwort("50,50")
        ' After the list is filled, OK asks only for the base point of the table block.
        Toleranzen.mnuTsOK0.PerformClick()

        Assert.Contains(vbTab & "AcDbBlockReference" & vbTab, BricscadStandIn.Sitzung.DumpText())
        ' Single fails unless exactly one table line is in the dump.
        Dim Tabelle = BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.None).Single(Function(z) z.Contains("AcDbTable"))
        ' Abmaße nach ISO 286 für 20 mm: H7 +0,021/0, g6 -0,007/-0,020.
        Assert.Contains("20;H7;0,021;0 | 20;g6;-0,007;-0,02", Tabelle)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Toleranzen_Liste_OhneNachkommastellen_BehältDieNullenDesNennmaßes()
        ZeichnenVorbereiten()
        Dim Maß = CreateObject("BricscadApp.AcadApplication.25.0").ActiveDocument.ModelSpace.AddDimRotated(New Double() {0, 0, 0}, New Double() {100, 0, 0}, New Double() {50, 10, 0}, 0)
        Maß.TextOverride = "<>\A1;{\H0.3x;\H2.367x;\C1;\SH7^g6;}"
        Reg.Schreiben("B_TO", "LW", 0)
        ' LNK is stored as the text "0" before opening. The nominal size 100 must stay "100" in
        ' column 0 and must not lose its zeros. If it became 1, the limits for 1 mm would be
        ' looked up instead.
        Reg.Schreiben("B_TO", "LNK", "0")
        Dim Toleranzen As Toleranzen = Öffnen("B_TO")
        Toleranzen.Wahl7.PerformClick()
        Assert.Equal({"100", "100"}, Toleranzen.L3.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells(0).Value)))

        ' Abmaße nach ISO 286 für 100 mm, nicht für 1 mm: H7 +0,035/0, g6 -0,012/-0,034.
        BricscadStandIn.Sitzung.Antwort("50,50")
        Toleranzen.mnuTsOK0.PerformClick()
        Dim Tabelle = BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.None).Single(Function(z) z.Contains("AcDbTable"))
        Assert.Contains("100;H7;0,035;0 | 100;g6;-0,012;-0,034", Tabelle)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Toleranzen_MaßstabUndVideo_AusDerWerkzeugleiste()
        ' There is no ZeichnenVorbereiten here: the test opens windows and a page but draws
        ' nothing.
        Dim Toleranzen As Toleranzen = Öffnen("B_TO")
        Toleranzen.mnuTMassStab.PerformClick()
        Dim Maßstab As Form = Fenster.ObjektSuchen("O_MA")
        Assert.True(Fenster.IstOffen(Maßstab))
        ' The scale window keeps the key of the window that opened it in Tag.
        Assert.Equal("B_TO", Maßstab.Tag)

        ' Die Videos der Übersicht: die Seite entsteht aus der Vorlage im Temp-Ordner.
        Dim Datei As String = Reg.Lesen("Pfad", "Temp") & "Video.html"
        Dim Seite As String = Nothing
        ' The menu click blocks while a Meldung is shown. The timer keeps reading the page, if it
        ' exists, and closes any visible message, so the click can return.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 If File.Exists(Datei) Then Seite = File.ReadAllText(Datei)
                                 ' Hier öffnet kein Browser die Seite; die Meldung, die sie nennt, wird geschlossen.
                                 For Each M In Application.OpenForms.OfType(Of Meldung).Where(Function(o) o.Visible).ToList : M.Close() : Next
                             End Sub
        Uhr.Start()
        Toleranzen.mnuStVideo.PerformClick()
        ' The timer is disposed once the click returns. Seite holds the last content read by the
        ' timer, or Nothing if the file never appeared.
        Uhr.Dispose()
        Assert.Contains("Applikation trifft BricsCAD", Seite)
        OhneFehler()
    End Sub

End Class
