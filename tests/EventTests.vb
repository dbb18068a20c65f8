Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Fenster, deren Arbeit erst über die verbundenen Ereignisse läuft: geöffnet über ihren Key wie aus
''' der Übersicht (Fenster.Starten), Load füllt sie, OK erreicht die Zeichenroutine, Schließen
''' speichert.
''' </summary>
<Collection("Fenster")>
Public Class EventTests
    Implements IDisposable

    ''' <summary>
    ''' This list collects the exceptions raised while the UI thread handles messages. OhneFehler
    ''' asserts that it is empty. xUnit builds a new instance for each test, so each test has its
    ''' own list.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    ''' <summary>
    ''' The handler is kept in a field so that Dispose can remove the same delegate instance. A new
    ''' lambda in RemoveHandler would not match it.
    ''' </summary>
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))
    ''' <summary>
    ''' The culture is captured during construction, before the constructor switches it. Dispose
    ''' restores it.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Wie beim Programmstart; die Normtabellen verlangen die deutsche Landeseinstellung.
    ''' </summary>
    Public Sub New()
        ' The expected texts depend on this culture, for example "64,0000" and "0,021" with a
        ' decimal comma.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        ' The handler is registered last, after the set-up calls, so only errors from the tests
        ' themselves are collected.
        AddHandler Application.ThreadException, Melden
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because closing forms changes Application.OpenForms while the
        ' loop runs.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        ' This lets the messages queued by closing the forms run while the error handler is still
        ' attached.
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        ' The licence flag is reset, so tests that skip ZeichnenVorbereiten run unlicensed.
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    ''' <summary>
    ''' Hinter der Lizenzprüfung in einer leeren Zeichnung des BricsCAD-Ersatzes.
    ''' </summary>
    Private Shared Sub ZeichnenVorbereiten()
        Definitionen.Programm.Lizenziert = True
        ' Most drawing tests here use 1. The 2D Bolzen test in FensterBedienungTests sets 0
        ' instead.
        Definitionen.Programm.ProgArtWahl = 1
        ' A new session and an empty answer queue keep drawings and unused answers of one test
        ' from reaching the next.
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    <Fact>
    Public Sub Bolzen_OK_ZeichnetGewähltenStiftAlsBlock()
        ZeichnenVorbereiten()
        ' The stored choice is written before opening, because Load reads it. With this value, the
        ' tree opens on ISO2338A_1 and L3 shows 18.
        Reg.Schreiben("M_BZ", "Wahl", "0♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|1|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        Dim Bolzen As Bolzen = Öffnen("M_BZ")
        Assert.Equal("ISO2338A_1", Bolzen.L.SelectedNode.Name)
        Assert.Equal("18", Bolzen.L3.Text)

        ' Only one answer is queued: the insertion point of the pin.
        BricscadStandIn.Sitzung.Antwort("0,0")
        Bolzen.mnuTsOK0.PerformClick()

        ' d 2 aus Zeile 5 der Tabelle, Länge 18: Umriss mit Fasen und Mittellinie im Block.
        Assert.Contains("ISO 2338 A 2x18", BricscadStandIn.Sitzung.DumpText())
        ' BlockTypen yields the entity type of each element inside a block definition. A polyline
        ' there is the outline.
        Assert.Contains(BlockTypen(), Function(Typ) Typ = "AcDbPolyline")
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Zahnrad_EingabeWirdGespeichert_OKZeichnetZahnrad()
        ZeichnenVorbereiten()
        Reg.Schreiben("M_ZA", "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        ' VR and m1 are stored before opening, because Load reads them.
        Reg.Schreiben("M_ZA", "VR", 1)
        Reg.Schreiben("M_ZA", "m1", "2")
        Dim Zahnrad As Zahnrad = Öffnen("M_ZA")
        Assert.True(Zahnrad.ZahnradAußenEingabe.Visible)
        Assert.False(Zahnrad.ZahnstangeEingabe.Visible)

        ' Changing Z_E stores z and updates the info text at once, before any OK. With m 2, 30
        ' teeth give the 64 checked in the info text.
        Zahnrad.Z_E.Value = 30
        Assert.Equal("30", Reg.Lesen("M_ZA", "z"))
        Assert.Contains("64,0000", Zahnrad.InfoText.Text)

        BricscadStandIn.Sitzung.Antwort("0,0")
        Zahnrad.mnuTsOK0.PerformClick()

        ' Kopfkreis d + 2m = 64 bei m 2 und 30 Zähnen.
        Dim Auszug As String = BricscadStandIn.Sitzung.DumpText()
        Assert.Contains("ZENDERO_ZAHNRAD[1000=ZA780_1;1040=30;1040=2", Auszug)
        ' This is the tip circle 64 from the info text, halved.
        Assert.Contains("radius=32", Auszug)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ZahnradAnimation_StartetAusZahnrad_UndFührtZurück()
        ' Shown schaltet die Linien der Zeichnung, dafür braucht es BricsCAD.
        ZeichnenVorbereiten()
        Dim Zahnrad As Zahnrad = Öffnen("M_ZA")
        Zahnrad.AnimationStart.PerformClick()
        ' The animation window is found through its own Key constant, not through a literal.
        Dim Animation As ZahnradAnimation = Fenster.ObjektSuchen(ZahnradAnimation.Key)
        ' The test waits for aktuall, so that Shown has finished before the checks run.
        Warten(Function() Animation.aktuall)
        Assert.True(Fenster.IstOffen(Animation))
        Assert.Equal("M_ZA", Animation.Tag)

        Animation.Close()
        ' Closing the animation leaves the window that opened it, whose key is in Tag, still open.
        Assert.True(Fenster.IstOffen(Fenster.ObjektSuchen("M_ZA")))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Schweisszeichen_OK_ZeichnetSchweisszeichenMitBezugslinie()
        ZeichnenVorbereiten()
        Reg.Schreiben("S_SC", "Wahl", 0)
        Dim Schweisszeichen As Schweisszeichen = Öffnen("S_SC")

        ' Two points are queued, one for each point prompt of the weld symbol with its leader.
        BricscadStandIn.Sitzung.Antwort("0,0", "0,0")
        Schweisszeichen.mnuTsOK0.PerformClick()

        Dim Auszug As String = BricscadStandIn.Sitzung.DumpText()
        Assert.Contains("AcDbMLeader", Auszug)
        Assert.Contains("ASK|SYM", Auszug)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Toleranzen_LoadFülltListenart_VerschiebenSpeichertLage()
        ' LW 1 is stored before opening, so Load must check LW2.
        Reg.Schreiben("B_TO", "LW", 1)
        Dim Toleranzen As Toleranzen = Öffnen("B_TO")

        Assert.StartsWith(Sp.Tol(0), Toleranzen.Text)
        Assert.True(Toleranzen.LW2.Checked)
        Assert.Equal(Sp.Tol(14), Toleranzen.SP3.HeaderText)
        Assert.True(Toleranzen.Liste_NK_3.Checked)

        ' Moving the window stores Left under L at once, not only when the window closes.
        Toleranzen.Left += 17
        Assert.Equal(Toleranzen.Left, CInt(Reg.Lesen("B_TO", "L")))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Pos_LoadZeigtNurSichtbareZeilen_UndSetztHöhe()
        ' Z05 with "|0" hides row P5. The Finally block writes "" back, so later tests see the row
        ' again.
        Reg.Schreiben("O_PE", "Z05", "|0")
        Try
            Dim Pos As Pos = Öffnen("V_PO")

            Assert.False(Pos.P5.Visible)
            Assert.True(Pos.P1.Visible)
            ' Load stores the height it sets under Hmin.
            Assert.Equal(Pos.Height, CInt(Reg.Lesen("V_PO", "Hmin")))
            Assert.StartsWith(Sp.PosER(0), Pos.Text)
        Finally
            Reg.Schreiben("O_PE", "Z05", "")
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Einstellungen_LoadZeigtGespeicherteWerte()
        ' The old value is read first so that Finally can write it back.
        Dim MlÜs As Object = Reg.Lesen("O_EI", "MlÜs")
        Reg.Schreiben("O_EI", "MlÜs", 5)
        Reg.Schreiben("O_EI", "FensterMagnet", True)
        Try
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")

            ' 5D is Decimal, because NumericUpDown.Value is Decimal.
            Assert.Equal(5D, Einstellungen.VaMlÜs.Value)
            Assert.True(Einstellungen.FensterMagnet.Checked)
            Assert.True(Einstellungen.FensterVorgabe_0.Checked)
            Assert.True(Einstellungen.FensterP_0.Checked)
        Finally
            Reg.Schreiben("O_EI", "MlÜs", MlÜs)
            ' FensterMagnet is written back as False, not as its earlier value.
            Reg.Schreiben("O_EI", "FensterMagnet", False)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Wälzlager_NormImBaumWählen_LädtTabelle_SchließenSpeichertWahl()
        ' The stored choice starts with the field 0. With this value, the tree opens on ISO15_1.
        Reg.Schreiben("M_KU", "Wahl", "0♪ISO15|1|3♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Dim Wälzlager As Wälzlager = Öffnen("M_KU")
        Assert.Equal("ISO15_1", Wälzlager.L.SelectedNode.Name)
        Assert.Equal("623", Wälzlager.L1.Items(0).ToString)
        Assert.True(Wälzlager.mnuTsOK0.Enabled)

        ' Selecting another node loads its table into L1 and L2 at once. AnzahlKugellager shows
        ' the row count of L2.
        Wälzlager.L.SelectedNode = Wälzlager.L.Nodes.Find("ISO104_2", True)(0)
        Assert.Equal("BA 3", Wälzlager.L1.Items(0).ToString)
        Assert.Equal(Wälzlager.L2.Rows.Count.ToString, Wälzlager.AnzahlKugellager.Text)

        Wälzlager.Close()
        ' Close writes the choice back. Compared with what was stored, only the leading field
        ' changed, from 0 to 1.
        Assert.Equal("1♪ISO15|1|3♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0", Reg.Lesen("M_KU", "Wahl"))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_ProjektWählen_ListetZeichnungenMitIhrenDaten()
        Dim Stamm As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Stamm & "Getriebe")
        File.WriteAllText(Stamm & "Getriebe" & Path.DirectorySeparatorChar & "Welle.dwg", "")
        File.WriteAllText(Stamm & "Getriebe" & Path.DirectorySeparatorChar & "Deckel.dwg", "")
        ' PV.dbf has three lines: two header lines and a pipe-separated record for Welle. The
        ' third field of that record, Antriebswelle, appears in L1_CadBezeichnung1.
        File.WriteAllLines(Stamm & "Getriebe" & Path.DirectorySeparatorChar & "PV.dbf", {"Do not change it!", "Beispielfirma Musterbau", "Welle||Antriebswelle||||||||||||||||||||"})
        Reg.Schreiben("V_OE", "ProjektPfadAK", Stamm)
        ' An empty ProjektVerzeichnisAK means no project is chosen, so the grid must be empty
        ' after Load.
        Reg.Schreiben("V_OE", "ProjektVerzeichnisAK", "")
        Dim ProjektVerwaltung As ProjektVerwaltung = Öffnen("V_OE")
        Assert.Empty(ProjektVerwaltung.L1.Rows)

        ' Nodes(0).Nodes(0) is the first child of the first root node, which here is the only
        ' project, Getriebe.
        ProjektVerwaltung.L0.SelectedNode = ProjektVerwaltung.L0.Nodes(0).Nodes(0)
        ' Row 1 is Welle because the rows come sorted: Deckel, then Welle.
        Assert.Equal({"Deckel", "Welle"}, ProjektVerwaltung.L1.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells("L1_DateiNamen").Value)).ToArray)
        Assert.Equal("Antriebswelle", ProjektVerwaltung.L1.Rows(1).Cells("L1_CadBezeichnung1").Value)
        ' Selecting a project stores the Name of its node back under ProjektVerzeichnisAK.
        Assert.Equal(ProjektVerwaltung.L0.SelectedNode.Name, Reg.Lesen("V_OE", "ProjektVerzeichnisAK"))
        OhneFehler()
    End Sub

    ''' <summary>
    ''' Öffnet das Fenster zu Key wie die Übersicht (ohne Vorgänger) und wartet, bis es nach Shown
    ''' bereit ist (aktuall).
    ''' </summary>
    Private Function Öffnen(Key As String) As Object
        Fenster.Starten(Key, "")
        Dim F As Object = Fenster.ObjektSuchen(Key)
        ' The aktuall check is late-bound. Waiting also ends as soon as an error is collected, so
        ' a failing Load surfaces through OhneFehler with its exception rather than with a
        ' timeout.
        Warten(Function() F.aktuall OrElse Fehler.Count > 0)
        OhneFehler()
        Return F
    End Function

    ' Typ jedes Elements der Blockdefinitionen im Auszug des BricsCAD-Ersatzes.
    Private Shared Function BlockTypen() As String()
        ' Each dump line is split at its first tab character. Element 1 is the type, so
        ' "Block:Antrieb" + tab + "AcDbLine" yields AcDbLine.
        Return BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries) _
            .Where(Function(z) z.StartsWith("Block:")).Select(Function(z) z.Split(vbTab(0))(1)).ToArray()
    End Function

    Private Sub OhneFehler()
        ' DoEvents runs first, so that exceptions from queued messages land in Fehler before the
        ' assertion.
        Application.DoEvents()
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

End Class
