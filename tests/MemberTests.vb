Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Jobs, die ein ergänztes Mitglied abschließt (Tauschen der Scheiben, Wälzlager, Schweißzeichen,
''' Projektverwaltung, Ansicht, Einstellungen, Übersicht), und die Normtabellen, auf denen Senkungen
''' und Toleranzen beruhen. Die Fenster werden wie aus der Übersicht geöffnet; BricsCAD ist der
''' Stand-in, dessen Antworten aus der Warteschlange kommen.
''' </summary>
<Collection("Fenster")>
Public Class MemberTests
    Implements IDisposable

    ''' <summary>
    ''' Receives exceptions that escape UI event handlers through Application.ThreadException;
    ''' OhneFehler fails the test if any arrived.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    ''' <summary>
    ''' Kept in a field so Dispose can remove the same delegate; RemoveHandler with a new lambda
    ''' would not match the one added.
    ''' </summary>
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))

    Public Sub New()
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        ' Ohne Linientypdatei meldet Layer.Aktuallisieren jeden gestrichelten PM-Layer mit MsgBox.
        Dim Lin As String = Path.Combine(CStr(Reg.Lesen("Pfad", "Temp")), "PM.lin")
        ' Writes a linetype file with the single type VERDECKT into the temp path and stores its
        ' path under O_LA, so dashed layers find their linetype.
        File.WriteAllText(Lin, "*VERDECKT,__ __ __" & vbCrLf & "A,2.5,-1.25" & vbCrLf)
        Reg.Schreiben("O_LA", "LinieTypDatei", Lin)
        AddHandler Application.ThreadException, Melden
        ' A fresh session with an empty answer queue per test, so picks from one test never feed
        ' another.
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
        Definitionen.Programm.Lizenziert = True
        ' Default program kind 0; the view test raises it to 1 for its own run.
        Definitionen.Programm.ProgArtWahl = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Closing over a copy of OpenForms; DoEvents then runs the messages the closing queued
            ' while the exception handler is still attached.
            F.Close()
        Next
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        BricscadStandIn.Sitzung.AntwortenLeeren()
        ' Unlike the constructor, the flag is left cleared after each test.
        Definitionen.Programm.Lizenziert = False
    End Sub

#Region "Jobs"

    <Fact>
    Public Sub Scheiben_Tauschen_ErsetztBlockAmAltenOrt()
        ' Öffnen returns Object; assigning it to a Scheiben variable converts it, failing if the
        ' key opened another form type.
        Dim Scheiben As Scheiben = Öffnen("M_SC")
        ' Queues insertion point 30,40 and rotation 0 for the first OK.
        BricscadStandIn.Sitzung.Antwort("30,40", "0")
        Scheiben.mnuTsOK0.PerformClick()
        Dim Modell = BCadObj.ActiveDocument.ModelSpace
        Assert.Equal(1, Modell.Count)
        ' The name of the first block is kept so the swap can be shown to insert a different
        ' block.
        Dim Alt As String = Modell.Item(0).Name

        ' Andere Größe wählen und den Block in der Zeichnung tauschen.
        Scheiben.L1.SelectedIndex = Scheiben.L1.Items.Count - 1
        ' The swap takes its selection from this answer; no point is queued, so the new block can
        ' only reuse the old position.
        BricscadStandIn.Sitzung.Antwort("S:*")
        Scheiben.mnuTsOk2.PerformClick()
        ' Unter Mono leert das Schließen die Auswahl der Tabelle; L2_SelectionChanged liest dann
        ' SelectedRows(0) einer leeren Auswahl.
        Scheiben.aktuall = False

        ' Still one entity: the old reference was replaced rather than a second one added, at the
        ' old point 30,40.
        Assert.Equal(1, Modell.Count)
        Dim Neu = Modell.Item(0)
        Assert.Equal("AcDbBlockReference", Neu.ObjectName)
        Assert.NotEqual(Alt, Neu.Name)
        Assert.Equal(30.0, Neu.InsertionPoint(0), 6)
        Assert.Equal(40.0, Neu.InsertionPoint(1), 6)
        ' Zero open answers shows the swap consumed the selection answer.
        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Wälzlager_RillenkugellagerImSchnitt_WirdAlsBlockEingefügt()
        Reg.Schreiben("M_KU", "Wahl", "0♪ISO15|3|8♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Dim Wälzlager As Wälzlager = Öffnen("M_KU")
        BricscadStandIn.Sitzung.Antwort("0,0", "0")
        Wälzlager.mnuTsOK0.PerformClick()

        ' Zwei Ringe je Seite geschnitten (4 Schraffuren) und zwei Kugeln bilden den Block.
        Dim Modell = BCadObj.ActiveDocument.ModelSpace
        Assert.Equal(1, Modell.Count)
        ' Looks up the block definition by the reference's name and lists its entity types below.
        Dim Block = BCadObj.ActiveDocument.Blocks.Item(Modell.Item(0).Name)
        Dim Arten As New List(Of String)
        For i As Integer = 0 To Block.Count - 1
            Arten.Add(Block.Item(i).ObjectName)
        Next
        Assert.Equal(4, Arten.Where(Function(a) a = "AcDbHatch").Count)
        Assert.Equal(2, Arten.Where(Function(a) a = "AcDbCircle").Count)
        ' The part number must also reach the session dump.
        Assert.Contains("ASK|000015", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Schweisszeichen_Doppelklick_ZeichnetRingsumNahtMitFührung()
        Reg.Schreiben("S_SC", "Wahl", 1)
        Dim Schweisszeichen As Schweisszeichen = Öffnen("S_SC")
        BricscadStandIn.Sitzung.Antwort("0,0", "20,10")
        ' Reflection calls the private handler directly, with W as sender and empty event
        ' arguments, since nothing in the test can double-click.
        Aufrufen(Schweisszeichen, "Wahl_DoubleClick", Schweisszeichen.W, EventArgs.Empty)

        ' Das Ringsum-Zeichen (Kreis auf der Bezugslinie) steckt im Block der Führungslinie.
        Dim Dump As String = BricscadStandIn.Sitzung.DumpText()
        Assert.Contains("Model" & vbTab & "AcDbMLeader", Dump)
        Assert.Contains("AcDbCircle", Dump)
        ' Both queued points were consumed, and the form stays open afterwards.
        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        Assert.True(Schweisszeichen.Visible)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_VerzeichnisUmbenennen_FolgtDerWahlImBaum()
        ' A unique folder under the temp path keeps runs apart; Finally deletes it even when an
        ' assertion fails, before OhneFehler runs.
        Dim Stamm As String = Path.Combine(Path.GetTempPath(), "PV_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(Stamm, "Projekt", "Teile"))
        Try
            Reg.Schreiben("V_OE", "ProjektUnterVerzeichnisAK", "Projekt\")
            Dim PV As ProjektVerwaltung = Fenster.ObjektSuchen("V_OE")
            ' Builds the tree from Stamm; the selected node must be the project folder with
            ' exactly one child, Teile.
            PV.L0_ProjektVerzeichnisAK(True, False, True, Stamm)
            Assert.Equal("Projekt", PV.L0.SelectedNode.Text)
            Assert.Equal(1, PV.L0.SelectedNode.Nodes.Count)

            Reg.Schreiben("V_OE", "UM1", "V1")
            Dim Dialog As New ProjektVerwaltungUmbenennen
            Dialog.Show()
            Dialog.Eingabe.Text = "Neu"
            ' Clicking OK renames the folder selected in the tree, which the assertions below
            ' check through its new name.
            Dialog.OK_Button.PerformClick()

            ' The whole folder moves, with its subfolder Teile, to the new name.
            Assert.True(Directory.Exists(Path.Combine(Stamm, "Neu", "Teile")))
            ' The stored project path now ends with the new name and a backslash.
            Assert.EndsWith("Neu\", CStr(Reg.Lesen("V_OE", "ProjektVerzeichnisAK")))
            ' The watched DWG path follows the project folder now chosen in the tree.
            Assert.Equal(PV.L0_GewähltesProjektVerzeichnis(), PV.FSW_DWG.Path)
        Finally
            Directory.Delete(Stamm, True)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Ansicht_DetailImLayout_StartetViewdetail()
        Definitionen.Programm.ProgArtWahl = 1
        Reg.Schreiben("V_AN", "DetailWahl", 1)
        Dim Ansicht As Ansicht = New Ansicht
        Ansicht.Tab.SelectedTab = Ansicht.TabDetail
        Ansicht.DetailRadius.Value = 12
        ' BCadObj is used on the next line, so the connection is set up first.
        CAD.Starten()
        ' ActiveSpace 0 is paper space in the CAD object model, so the detail is created in the
        ' layout.
        BCadObj.ActiveDocument.ActiveSpace = 0
        BricscadStandIn.Sitzung.Antwort("50,60", "150,60")
        Aufrufen(Ansicht, "DetailWahl_MouseDoubleClick", Nothing, Nothing)

        ' The handler must have sent VIEWDETAIL and used both queued points.
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("VIEWDETAIL"))
        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Einstellungen_VorgabeMonitor1_ZeigtMittePosition()
        Dim Einstellungen As Einstellungen = Öffnen("O_EI")
        ' Default 1 is applied to the open settings form and must check FensterP_3 instead of
        ' FensterP_0.
        Fenster.Vorgabe(1)

        Assert.True(Einstellungen.FensterP_3.Checked)
        Assert.False(Einstellungen.FensterP_0.Checked)
        ' FensterP_8 is enabled only with more than one screen, so the assertion depends on the
        ' machine running the test.
        Assert.Equal(Screen.AllScreens.Length > 1, Einstellungen.FensterP_8.Enabled)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Übersicht_ErsterStart_ZeigtSchaltflächenDerProgrammart()
        Dim Übersicht As Übersicht = Öffnen("UE")

        ' On first start the button setting A_M_11 is stored as True.
        Assert.True(CBool(Reg.Lesen("UE", "A_M_11")))
        Assert.True(Übersicht.mnuM_Kugellager.Visible)
        Assert.False(Übersicht.mnu3_Bohrung.Visible)
        Assert.False(Übersicht.mnuB_Linear3D.Visible)
        Dim Stamm As TreeNode = Übersicht.L.Nodes("A_")
        ' The root node carries seven program groups.
        Assert.Equal(7, Stamm.Nodes.Count)
        Assert.Equal(Sp.Wälz(0), Stamm.Nodes("A_M_").Nodes("A_M_11").Text)
        Assert.True(Stamm.Nodes("A_M_").Checked)

        ' Ein Haken im Baum blendet die Schaltfläche aus und wird gespeichert.
        Stamm.Nodes("A_M_").Nodes("A_M_11").Checked = False
        Assert.False(Übersicht.mnuM_Kugellager.Visible)
        Assert.False(CBool(Reg.Lesen("UE", "A_M_11")))
        ' Restores the default so later tests find the button setting True again.
        Reg.Schreiben("UE", "A_M_11", True)
        OhneFehler()
    End Sub

#End Region

#Region "Normtabellen"

    <Theory>
    <InlineData("10", "H", "7", 15, 0)>
    <InlineData("10", "g", "6", -5, -14)>
    <InlineData("25", "K", "7", 6, -15)>
    <InlineData("25", "js", "7", 10, -10)>
    <InlineData("25", "S", "7", -27, -48)>
    <InlineData("300", "M", "6", -9, -41)>
    <InlineData("20,5", "u", "6", 54, 41)>
    Public Sub Toleranz_IsoPassung(Nennmaß As String, Buchstabe As String, Qualität As String, Oben As Integer, Unten As Integer)
        ' Nennmaß is passed as text with the German decimal comma, e.g. "20,5".
        Dim Tol = Listen.ListenToleranzen(Nennmaß, Buchstabe, Qualität)
        Assert.False(Tol.Fehler)
        ' The deviations are in millimetres; times 1000 and rounding gives micrometres, e.g. 10
        ' H7: 0.015 mm becomes 15.
        Assert.Equal(Oben, CInt(Math.Round(Tol.OberesAbmaß * 1000)))
        Assert.Equal(Unten, CInt(Math.Round(Tol.UnteresAbmaß * 1000)))
        ' Größtmaß is the nominal size plus the upper deviation, e.g. 10 + 15/1000 = 10.015,
        ' compared as Single to four decimals.
        Assert.Equal(CSng(Fu.StringInDouble(Nennmaß) + Oben / 1000), Tol.Größtmaß, 4)
    End Sub

    <Theory>
    <InlineData("10", "t", "6")>
    <InlineData("600", "H", "7")>
    <InlineData("10", "H", "19")>
    <InlineData("10", "j", "9")>
    Public Sub Toleranz_AußerhalbDerNorm_Fehler(Nennmaß As String, Buchstabe As String, Qualität As String)
        ' Combinations outside the tables, such as t6 at 10 mm, H7 at 600 mm, quality 19 or j9,
        ' must report Fehler instead of values.
        Assert.True(Listen.ListenToleranzen(Nennmaß, Buchstabe, Qualität).Fehler)
    End Sub

    <Fact>
    Public Sub Toleranzliste_ZeigtBereicheUndQualitäten()
        Dim Tabelle As New DataGridView With {.AllowUserToAddRows = False}
        Bem.ToleranzListErstellen(New TextBox With {.Text = "f"}, Tabelle)
        ' Spalte 0 plus f3 bis f10, je Nennmaßbereich drei Zeilen.
        Assert.Equal(9, Tabelle.Columns.Count)
        ' Thirteen nominal size ranges with three rows each give 39 rows.
        Assert.Equal(13 * 3, Tabelle.Rows.Count)
        ' Row 3·3 + 1 is the second row of the fourth range; column 4 is the fourth quality
        ' column, f6, after the label column.
        Assert.Equal(-16.0, CDbl(Tabelle.Rows(3 * 3 + 1).Cells(4).Value), 3)
    End Sub

    <Fact>
    Public Sub Senkung_TabelleLiefertNormwerte()
        Dim Liste = Listen.SenkungsListen("DIN74 A m")
        ' Rows are separated by ♪ and cells by |; the row whose first cell is "10" is taken.
        Dim Zeile = Liste.Daten.Split("♪"c).Select(Function(z) z.Split("|"c)).First(Function(z) z(0).Trim = "10")
        Dim Kopf = Liste.Überschrift.Split("|"c)
        ' Columns are found by their header name, so the check does not depend on their order.
        Assert.Equal(11.0, Fu.StringInDouble(Zeile(Array.IndexOf(Kopf, "d1"))))
        Assert.Equal(20.4, Fu.StringInDouble(Zeile(Array.IndexOf(Kopf, "d2"))))
        Assert.Equal(90.0, Liste.SenkWinkel)
        ' Kegelsenkung: t1 ist ungefähr die Kegeltiefe (d2 − d1) / 2 bei 90°.
        For Each Z In Liste.Daten.Split("♪"c).Select(Function(s) s.Split("|"c))
            ' Here cells 1, 2 and 3 are read as d1, d2 and t1; for the row 10: (20.4 − 11) / 2 =
            ' 4.7, and t1 may differ from that by at most 0.11.
            Assert.InRange(Fu.StringInDouble(Z(3)) - (Fu.StringInDouble(Z(2)) - Fu.StringInDouble(Z(1))) / 2, -0.11, 0.11)
        Next
    End Sub

    <Fact>
    Public Sub Senkung_JederKnotenVonSenkung3D_HatVollständigeZeilen()
        For Each Norm In {"DIN974-1 f", "DIN974-1 m", "DIN974-1 g", "DIN974-2 f", "DIN974-2 m", "DIN974-2 g", "ISO7721 m",
                          "DIN74 A f", "DIN74 A m", "DIN74 B f", "DIN74 B m", "DIN74 E m", "DIN74 F m", "DIN74 H f", "DIN74 H m",
                          "DIN74 J f", "DIN74 J m", "DIN74 K f", "DIN74 K m", "DIN74 R f", "DIN74 R m"}
            Dim Liste = Listen.SenkungsListen(Norm)
            Dim Spalten = Liste.Überschrift.Split("|"c)
            Assert.Contains("t1", Spalten)
            ' Every row must have exactly as many cells as the header has names.
            Assert.All(Liste.Daten.Split("♪"c), Sub(Zeile) Assert.Equal(Spalten.Length, Zeile.Split("|"c).Length))
            ' When d2mehrFach is set, each name in it must be a column of the header.
            If Liste.d2mehrFach <> "" Then Assert.Subset(New HashSet(Of String)(Spalten), New HashSet(Of String)(Liste.d2mehrFach.Split("|"c)))
        Next
        ' Die Reihe f/m/g ist das Durchgangsloch nach ISO 273, z. B. M8: 8,4 / 9 / 10.
        Assert.Equal({"8,4", "9", "10"}, {"f", "m", "g"}.Select(Function(r) Listen.SenkungsListen("DIN974-1 " & r).Daten.Split("♪"c)(4).Split("|"c)(1).Trim).ToArray)
    End Sub

#End Region

    Private Shared Function Öffnen(Key As String) As Object
        ' Starts the form as the overview does and fetches the instance registered under the key.
        Fenster.Starten(Key, "")
        Dim F As Object = Fenster.ObjektSuchen(Key)
        ' The form is returned only after Warten has been given the check of its aktuall flag.
        Warten(Function() F.aktuall)
        Return F
    End Function

    ''' <summary>
    ''' Ruft eine private Ereignisbehandlung auf, die keinen eigenen Auslöser hat (Doppelklick).
    ''' </summary>
    Private Shared Sub Aufrufen(Ziel As Object, Namen As String, ParamArray Argumente() As Object)
        ' GetMethod returns Nothing for a wrong name, so the call fails with a
        ' NullReferenceException; an exception thrown inside the handler arrives wrapped in a
        ' TargetInvocationException.
        Ziel.GetType.GetMethod(Namen, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ziel, Argumente)
    End Sub

    Private Sub OhneFehler()
        ' DoEvents first runs queued messages so their exceptions are collected before the check;
        ' ToString puts the stack traces into the failure message.
        Application.DoEvents()
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

End Class
