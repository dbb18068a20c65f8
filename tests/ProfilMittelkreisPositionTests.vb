Imports System.Globalization
Imports System.Threading

''' <summary>
''' Profil entlang eines Pfades mit Mittelkreis
''' (M_PR, OK4), 3D-Positionen "alle" für zwei verschiedene Teile und die Beschriftungen
''' Bezeichnung 1 und 2 (V_PO). Die Fenster werden wie aus der Übersicht geöffnet; die Picks kommen
''' aus der Antwortliste, geprüft wird der Auszug der Zeichnung oder das Fenster.
''' </summary>
<Collection("Fenster")>
Public Class ProfilMittelkreisPositionTests
    Implements IDisposable

    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture
    ' Meldungen werden gesammelt und geschlossen; den Dialog der Profillage bestätigt der Benutzer.
    Private ReadOnly Meldungen As New List(Of String)
    Private ReadOnly Schließer As New System.Windows.Forms.Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Schließer.Tick, Sub()
                                       For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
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
        Application.DoEvents()
        Definitionen.StkDaten = Nothing
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub M_PR_Profil_entlang_des_Pfades_mit_Mittelkreis_wird_ein_Körper()
        ' U-Stahl und L-Stahl zeichnen mit Mittelkreis vor der Region einen Umriss ohne Rundungen.
        Dim F = Starten(Of Profile)("M_PR")
        For Each Knoten In {"US0105", "LS0104"}
            BricscadStandIn.Sitzung.Neu()
            F.L.SelectedNode = F.L.Nodes.Find(Knoten, True).Single()
            Application.DoEvents()
            F.L1.SelectedIndex = 0
            F.mH.Checked = True
            CAD.Start(True, True, Nothing)
            CAD.Bereich.AddLightWeightPolyline(New Double() {0, 0, 200, 0, 200, 150})
            BricscadStandIn.Sitzung.Antwort("E:0@100,0,0")
            F.mnuTsOK4.PerformClick()

            ' Übrig bleiben der Pfad und der Körper; Umriss, Region und Block sind weg.
            Dim Modell = Zeilen("Model" & vbTab)
            Assert.Contains(Modell, Function(z) z.Contains("AcDb3dSolid") AndAlso z.Contains("kind=sweep "))
            Assert.Single(Modell, Function(z) z.Contains("AcDbPolyline"))
            Assert.DoesNotContain(Modell, Function(z) z.Contains("AcDbRegion") OrElse z.Contains("AcDbBlockReference"))
        Next
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub V_PO_alle_Nummer_und_Daten_stehen_über_dem_eigenen_Teil()
        ' Mutter M10 bei x = 0, Mutter M12 bei x = 40; das Ansichtsfenster zeigt beide.
        Dim F = Starten(Of Muttern)("M_MU")
        F.L.SelectedNode = F.L.Nodes.Find("DIN934_4", True).Single()
        Application.DoEvents()
        For Each Größe In {"M 10", "M 12"}
            F.L1.SelectedIndex = F.L1.Items.Cast(Of Object).Select(Function(x) CStr(x).Trim()).ToList().IndexOf(Größe)
            BricscadStandIn.Sitzung.Antwort(If(Größe = "M 10", "0,0,0", "40,0,0"), "0")
            F.mnuTsOK0.PerformClick()
        Next
        F.Close()
        BCadObj.ActiveDocument.ActiveSpace = 0
        BCadObj.ActiveDocument.Layers.Add("Drafting Viewports")
        CObj(BCadObj.ActiveDocument.PaperSpace).AddPViewport(New Double() {150, 100, 0}, 100, 80).Layer = "Drafting Viewports"
        Reg.Schreiben("V_PO", "Wahl", 3)
        Dim P = Starten(Of Pos)("V_PO")
        BricscadStandIn.Sitzung.Antwort("E:0@150,100")
        P.mnuTsOK0.PerformClick()

        ' Der Pfeil jedes Ballons sitzt auf der Mitte seines Teils, links M10 (Position 1), rechts M12.
        Dim Ballone = Zeilen("Paper" & vbTab).Where(Function(z) z.Contains("AcDbMLeader")).ToList()
        Assert.Equal(2, Ballone.Count)
        Ballone = Ballone.OrderBy(Function(z) Double.Parse(Split(Split(z, "vertices=(")(1), ",")(0), CultureInfo.InvariantCulture)).ToList()
        Assert.Contains("text=""1""" & vbTab & "ZENDERO_POS_NR[1000=1;1000= DIN 934 M10 ;", Ballone(0))
        Assert.Contains("text=""2""" & vbTab & "ZENDERO_POS_NR[1000=2;1000= DIN 934 M12 ;", Ballone(1))
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub V_PO_Bezeichnung_1_und_2_stehen_ganz_da()
        Dim P = Starten(Of Pos)("V_PO")
        For Each Beschriftung In {P.ET_Bezeichnung1, P.ET_Bezeichnung2}
            Assert.True(Beschriftung.GetPreferredSize(Size.Empty).Width <= Beschriftung.Width, Beschriftung.Text & " " & Beschriftung.GetPreferredSize(Size.Empty).ToString & " in " & Beschriftung.Size.ToString)
        Next
        Assert.NotEqual(P.ET_Bezeichnung1.Text, P.ET_Bezeichnung2.Text)
    End Sub

End Class
