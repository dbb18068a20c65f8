Imports System.Globalization
Imports System.Threading

''' <summary>
''' Jobs, die auf Ergebnisse des BricsCAD-Ersatzes angewiesen sind: Profil
''' mit Gehrung und entlang eines Pfades (M_PR), 3D-Zahnrad (M_ZA), 3D-Positionsnummern einzeln und
''' für ein ganzes Ansichtsfenster (V_PO) und der Maßstab eines neuen Schnitts (V_AN). Die Fenster
''' werden wie aus der Übersicht geöffnet; die Picks kommen aus der Antwortliste, geprüft wird der
''' Auszug der Zeichnung.
''' </summary>
Public Class ProfilZahnradPositionTests
    Implements IDisposable

    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture
    ' Meldungen werden gesammelt und geschlossen; die Dialoge der Profile bestätigt der Benutzer.
    Private ReadOnly Meldungen As New List(Of String)
    Private ReadOnly Schließer As New System.Windows.Forms.Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Schließer.Tick, Sub()
                                       For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
                                       Next
                                       For Each G In Application.OpenForms.OfType(Of Profil_Gehrung).ToList
                                           G.mnuTsOK0.PerformClick()
                                       Next
                                       For Each P In Application.OpenForms.OfType(Of Profil_Pos).ToList
                                           P.mnuTsOK0.PerformClick()
                                       Next
                                   End Sub
        Schließer.Start()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        Definitionen.StkDaten = Nothing
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Schließer.Dispose()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            Try : CObj(F).aktuall = False : Catch : End Try
            F.Dispose()
        Next
        Definitionen.StkDaten = Nothing
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub M_PR_Gehrung_kappt_das_gekippte_Flachprofil_an_der_XY_Ebene()
        Reg.Schreiben("M_PG", "WIUn", 45)
        Reg.Schreiben("M_PG", "WiRi", 1)
        Dim F = Profil()
        BricscadStandIn.Sitzung.Antwort("0,0,0", "0")
        F.mnuTsOK3.PerformClick()

        ' 40 x 20 x 100 um die Kante bei x = 0 um 45° gekippt: unter z = 0 liegt ein Keil, der wegfällt.
        Dim Körper = Blockzeilen().Single(Function(z) z.Contains("AcDb3dSolid"))
        Assert.Contains("kind=extrusion/slice ", Körper)
        Assert.Contains("extents=(-98.994949,0,0)-(0,20,70.710678)", Körper)
        Assert.Contains("1000=40x20x100 Gehrung 45°;", Modellbereich().Single())
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub M_PR_Profil_entlang_der_Polylinie_mit_Gehrung_an_der_Ecke()
        Dim F = Profil()
        CAD.Start(True, True, Nothing)
        CAD.Bereich.AddLightWeightPolyline(New Double() {0, 0, 200, 0, 200, 150})
        BricscadStandIn.Sitzung.Antwort("E:0@100,0,0")
        F.mnuTsOK4.PerformClick()

        ' Der Querschnitt 40 x 20 läuft 350 lang; Block, Versatzlinien und Schnittflächen sind wieder weg.
        Dim Modell = Modellbereich()
        Assert.Contains(Modell, Function(z) z.Contains("AcDb3dSolid") AndAlso z.Contains("kind=sweep volume=280000 "))
        Assert.Single(Modell, Function(z) z.Contains("AcDbPolyline"))
        Assert.DoesNotContain(Modell, Function(z) z.Contains("AcDbBlockReference") OrElse z.Contains("AcDbRegion") OrElse z.Contains("AcDbFace"))
        ' Die Versätze um G + 20 = 60 zu beiden Seiten geben die Gehrungswand an der Ecke (200,0).
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("(list 140 60 0)(list 260 -60 0)(list 260 -60 20)(list 140 60 20)"))
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub M_ZA_3D_Zahnrad_wird_Körper_aus_der_Zahnkontur_ohne_Bohrung()
        Reg.Schreiben("M_ZA", "Wahl", "0♪ZA780|5♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Schreiben("M_ZA", "VR", 1)
        Reg.Schreiben("M_ZA", "m1", "2")
        Dim F = Starten(Of Zahnrad)("M_ZA")
        Assert.Equal("ZA780_5", F.L.SelectedNode.Name)
        F.Z_E.Value = 20
        BricscadStandIn.Sitzung.Antwort("0,0,0", "0")
        F.mnuTsOK0.PerformClick()

        ' Die Region aus Evolventen und Kopf-/Fußbögen (Kopfkreis 44) ist 20 hoch extrudiert, die Bohrung abgezogen.
        Dim Körper = Blockzeilen().Single(Function(z) z.Contains("AcDb3dSolid"))
        Assert.Contains("kind=extrusion-extrusion ", Körper)
        Assert.Contains("extents=(-22,-22,0)-(22,22,20)", Körper)
        Assert.Contains("ZENDERO_ZAHNRAD[1000=ZA780_5;1040=20;1040=2", Modellbereich().Single())
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub V_PO_3D_Positionsnummer_trägt_die_Stücklistendaten_des_Teils()
        MutternImLayout(1)
        Reg.Schreiben("V_PO", "Wahl", 2)
        Dim P = Starten(Of Pos)("V_PO")
        ' Pick auf die Mutter in der Mitte des Ansichtsfensters, dann die Lage der Nummer.
        BricscadStandIn.Sitzung.Antwort("150,100", "180,130")
        P.mnuTsOK0.PerformClick()

        Dim Ballon = Papierbereich().Single(Function(z) z.Contains("AcDbMLeader"))
        Assert.Contains("text=""1""", Ballon)
        Assert.Contains("ZENDERO_POS_NR[1000=1;1000= DIN 934 M10 ;1000=Sechskantmutter ;", Ballon)
        Assert.Equal("1", P.E_Positionsnummer.Text)
        Assert.Equal(1288.66D, P.E_Volumen.Value)
        Assert.Contains("""1"";""Sechskantmutter ¦ DIN 934 M10 ¦  ¦"";""1"";", IO.File.ReadAllText(Reg.Lesen("Pfad", "Temp") & "STKDATEN.CSV"))
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub V_PO_alle_3D_Positionen_eines_Ansichtsfensters()
        MutternImLayout(2)
        Reg.Schreiben("V_PO", "Wahl", 3)
        Dim P = Starten(Of Pos)("V_PO")
        BricscadStandIn.Sitzung.Antwort("E:0@150,100")
        P.mnuTsOK0.PerformClick()

        ' Beide Muttern sind eine Stücklistenzeile mit Anzahl 2; jede bekommt ihre Nummer samt Daten.
        Dim Ballone = Papierbereich().Where(Function(z) z.Contains("AcDbMLeader")).ToList()
        Assert.Equal(2, Ballone.Count)
        Assert.All(Ballone, Sub(z) Assert.Contains("text=""1""", z))
        Assert.All(Ballone, Sub(z) Assert.Contains("ZENDERO_POS_NR[1000=1;1000= DIN 934 M10 ;1000=Sechskantmutter ;1000=  ;1070=2;", z))
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub V_PO_alle_3D_Positionen_lassen_die_des_anderen_Ansichtsfensters_stehen()
        MutternImLayout(1)
        CObj(BCadObj.ActiveDocument.PaperSpace).AddPViewport(New Double() {300, 100, 0}, 100, 80).Layer = "Drafting Viewports"
        Reg.Schreiben("V_PO", "Wahl", 3)
        Dim P = Starten(Of Pos)("V_PO")
        BricscadStandIn.Sitzung.Antwort("E:0@150,100")
        P.mnuTsOK0.PerformClick()
        BricscadStandIn.Sitzung.Antwort("E:1@300,100")
        P.mnuTsOK0.PerformClick()

        ' Jedes Ansichtsfenster behält seine Nummer.
        Assert.Equal(2, Papierbereich().Count(Function(z) z.Contains("AcDbMLeader")))
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub V_AN_Schnitt_bekommt_ein_Ansichtsfenster_im_gewählten_Maßstab()
        MutternImLayout(1)
        Reg.Schreiben("V_AN", "SchnittWahl", 1)
        Reg.Schreiben("V_AN", "SchnittMaPos", 10)
        Dim A = Starten(Of Ansicht)("V_AN")
        Assert.StartsWith("1:2 ", A.SchnittMasstab.Text)
        A.Tab.SelectedTab = A.TabSchnitt
        ' Schnittlinie quer durch das Ansichtsfenster, die neue Ansicht rechts daneben.
        BricscadStandIn.Sitzung.Antwort("120,100", "180,100", "280,100")
        A.mnuTsOK0.PerformClick()

        Dim Fenster = Papierbereich().Where(Function(z) z.Contains("AcDbViewport")).ToList()
        Assert.Equal(2, Fenster.Count)
        Assert.Contains("Drafting Viewports" & vbTab & "center=(280,100,0) width=100 height=80 view=(0,0,0) scale=0.5", Fenster(1))
        Assert.Contains(Papierbereich(), Function(z) z.Contains("AcDbMText") AndAlso z.Contains(Sp.An(66) & " A-A"))
        Assert.Empty(Meldungen)
    End Sub

    ' M_PR mit Flachstahl FL04 40 x 20, 100 lang (3D).
    Private Function Profil() As Profile
        Dim F = Starten(Of Profile)("M_PR")
        F.L.SelectedNode = F.L.Nodes.Find("FL04", True).Single()
        Application.DoEvents()
        F.Eingabe_0.Value = 40 : F.Eingabe_1.Value = 20 : F.Eingabe_2.Value = 100
        Return F
    End Function

    ' Muttern M10 nebeneinander (BMINSERT), dann im Layout ein Ansichtsfenster der Ansichten, wie
    ' es der Benutzer vor den 3D-Positionen anlegt: Mitte (150,100), 100 x 80, Maßstab 1.
    Private Sub MutternImLayout(Anzahl As Integer)
        Dim F = Starten(Of Muttern)("M_MU")
        F.L.SelectedNode = F.L.Nodes.Find("DIN934_4", True).Single()
        Application.DoEvents()
        F.L1.SelectedIndex = F.L1.Items.Cast(Of Object).Select(Function(x) CStr(x).Trim()).ToList().IndexOf("M 10")
        For I = 0 To Anzahl - 1
            BricscadStandIn.Sitzung.Antwort((I * 40).ToString() & ",0,0", "0")
            F.mnuTsOK0.PerformClick()
        Next
        F.Close()
        BCadObj.ActiveDocument.ActiveSpace = 0
        BCadObj.ActiveDocument.Layers.Add("Drafting Viewports")
        CObj(BCadObj.ActiveDocument.PaperSpace).AddPViewport(New Double() {150, 100, 0}, 100, 80).Layer = "Drafting Viewports"
    End Sub

    Private Shared Function Zeilen(Anfang As String) As String()
        Return BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(z) z.StartsWith(Anfang)).ToArray()
    End Function

    Private Shared Function Modellbereich() As String()
        Return Zeilen("Model" & vbTab)
    End Function

    Private Shared Function Papierbereich() As String()
        Return Zeilen("Paper" & vbTab)
    End Function

    Private Shared Function Blockzeilen() As String()
        Return Zeilen("Block:")
    End Function
End Class
