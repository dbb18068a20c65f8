Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Slips found in use, each job run from its window as the overview opens it, on
''' the BricsCAD stand-in and the local SFTP server (stubs/sftp/start.sh).
''' </summary>
<Collection("Fenster")>
Public Class FensterBedienungTests
    Implements IDisposable

    ''' <summary>
    ''' This collects exceptions from the UI thread's message handling. OhneFehler checks it at the
    ''' end of each test.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    ''' <summary>
    ''' The handler is kept in a field so that RemoveHandler in Dispose removes the very same
    ''' delegate.
    ''' </summary>
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        AddHandler Application.ThreadException, Melden
        ' Unlike EventTests, every test here starts licensed, in a new session with no queued
        ' answers.
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose statt Close: geschlossen öffnete P_BS die Übersicht wieder, aus der es kam.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        ' This lets the messages from disposing the forms run while errors are still collected.
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        ' The licence flag and the culture are reset, so other test classes start from the
        ' defaults.
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub Bolzen_2D_OKKnöpfe_ZeichnenDenGrauen3DKnotenNicht()
        ' ProgArtWahl is set before opening, so Load already sees 0. In that state the selected
        ' node carries Tag 2D.
        Definitionen.Programm.ProgArtWahl = 0
        Reg.Schreiben("M_BZ", "Wahl", "0♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|1|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        Dim Bolzen As Bolzen = Öffnen("M_BZ")
        ' Single fails if the node key is missing or found more than once.
        Bolzen.L.SelectedNode = Bolzen.L.Nodes.Find("ISO2338A_4", True).Single
        Assert.Equal("2D", Bolzen.L.SelectedNode.Tag)

        ' One point is queued for each of the three OK buttons, so no prompt is left without an
        ' answer. None of the three may draw a solid or insert a block.
        BricscadStandIn.Sitzung.Antwort("0,0", "0,0", "0,0")
        Bolzen.mnuTsOK0.PerformClick()
        Bolzen.mnuTsOK1.PerformClick()
        Bolzen.mnuTsOk2.PerformClick()

        Dim Auszug As String = BricscadStandIn.Sitzung.DumpText()
        Assert.DoesNotContain("AcDb3dSolid", Auszug)
        Assert.DoesNotContain("AcDbBlockReference", Auszug)
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Zahnrad_JederKnotenZeichnetDieAnsichtSeinesNamens()
        Reg.Schreiben("M_ZA", "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Dim Zahnrad As Zahnrad = Öffnen("M_ZA")
        ' The child nodes are taken from the root node with key ZA780.
        Dim Knoten As TreeNodeCollection = Zahnrad.L.Nodes("ZA780").Nodes

        ' Die vereinfachte Vorderansicht ist ein Satz Kreise, die Vorderansicht der Zahnumriss.
        Zahnrad.L.SelectedNode = Knoten.Cast(Of TreeNode).Single(Function(k) k.Text = Sp.A(98) & " vereinfacht")
        BricscadStandIn.Sitzung.Antwort("0,0")
        Zahnrad.mnuTsOK0.PerformClick()
        Assert.DoesNotContain("AcDbSpline", BricscadStandIn.Sitzung.DumpText())
        Assert.Contains("AcDbCircle", BricscadStandIn.Sitzung.DumpText())

        ' A new session between the two runs means the second dump holds only the second drawing.
        BricscadStandIn.Sitzung.Neu()
        Zahnrad.L.SelectedNode = Knoten.Cast(Of TreeNode).Single(Function(k) k.Text = Sp.A(98))
        BricscadStandIn.Sitzung.Antwort("0,0")
        Zahnrad.mnuTsOK0.PerformClick()
        ' Die Zähne werden zu einer Region; der erste Zahn liegt nicht doppelt lose daneben.
        Assert.Contains("AcDbRegion", BricscadStandIn.Sitzung.DumpText())
        Assert.DoesNotContain("AcDbSpline", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProfilGehrung_ZeigtJedeRichtung_OKSpeichertDieGewählte()
        Dim Gehrung As Profil_Gehrung = Öffnen("M_PG")
        ' Jede Richtung liegt ganz im Fenster, und ihren Knopf verdeckt keine andere.
        For Each Richtung As RadioButton In {Gehrung.WiRi0, Gehrung.WiRi1, Gehrung.WiRi2, Gehrung.WiRi3, Gehrung.WiRi4}
            ' Both rectangles are in the panel's client coordinates, so each radio button must lie
            ' wholly inside Panel1.
            Assert.True(Gehrung.SC1.Panel1.ClientRectangle.Contains(Richtung.Bounds), Richtung.Name & " " & Richtung.Bounds.ToString)
            ' The probe point lies half the button height right of and below the top-left corner;
            ' a height of 20 gives an offset of 10,10. The child found there must be this button,
            ' so no sibling overlaps it.
            Assert.Same(Richtung, Gehrung.SC1.Panel1.GetChildAtPoint(Richtung.Location + New Size(Richtung.Height \ 2, Richtung.Height \ 2)))
        Next

        Gehrung.WiRi3.PerformClick()
        Gehrung.mnuTsOK0.PerformClick()
        ' The index of the chosen button is saved under WiRi when OK is clicked.
        Assert.Equal(3, CInt(Reg.Lesen("M_PG", "WiRi")))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub BuS_SerieHinzufügen_ZeigtIhreSeiten_OhnePfadKeineSeite()
        ' NeuerOrdner ends with a separator, so "Normteile" can be appended directly.
        Dim Serie As String = NeuerOrdner() & "Normteile"
        Directory.CreateDirectory(Path.Combine(Serie, "Scheiben"))
        Directory.CreateDirectory(Path.Combine(Serie, "Schrauben"))
        ' An empty SVL means no series is listed, which the first check confirms.
        Reg.Schreiben("P_BS", "SVL", "")
        Reg.Schreiben("Pfad", "Block", Serie)
        Dim B As BuS = BuSÖffnen()
        Assert.Empty(B.mnuTsSVL.Items)

        ' Der Ordnerdialog beginnt bei Pfad\Block; OK fügt ihn als erste Serie an.
        Dim Dialog As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Dialog.Tick, Sub()
                                    Dim F As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Modal AndAlso o.AcceptButton IsNot Nothing)
                                    If F Is Nothing Then Exit Sub
                                    Dialog.Stop()
                                    F.AcceptButton.PerformClick()
                                End Sub
        Dialog.Start()
        B.mSVL_Hinzu.PerformClick()
        Dialog.Dispose()
        ' OhneFehler runs before the checks, so an error inside the dialog fails with its own
        ' exception.
        OhneFehler()
        Assert.Equal({"Normteile"}, B.mnuTsSVL.Items.Cast(Of String))
        Assert.Equal({"Scheiben", "Schrauben"}, B.mnuTsSNL.Items.Cast(Of String))
        ' The series is stored as name, pipe, path, pipe.
        Assert.Equal("Normteile|" & Serie & "|", Reg.Lesen("P_BS", "SVL"))

        ' Eine Serie ohne Pfad zeigt keine Seite, nicht die des Wurzelordners.
        B.Dispose()
        ' The series Leer has an empty path. It must list no pages, not those of the root folder.
        Reg.Schreiben("P_BS", "SVL", "Leer||")
        B = BuSÖffnen()
        Assert.Equal("Leer", B.mnuTsSVL.Text)
        Assert.Empty(B.mnuTsSNL.Items)
        OhneFehler()
    End Sub

    Private Function BuSÖffnen() As BuS
        ' SVLpos is reset to 0 before each opening, so the first stored series is the one shown.
        Reg.Schreiben("P_BS", "SVLpos", 0)
        ' The window is started with UE as the window it came from, which is why Dispose here
        ' avoids Close.
        Fenster.Starten("P_BS", "UE")
        Dim B = CType(Fenster.ObjektSuchen("P_BS"), BuS)
        ' There is no OhneFehler here. The callers check for errors after their own steps.
        Warten(Function() B.aktuall OrElse Fehler.Count > 0)
        Return B
    End Function

    <Fact>
    Public Sub ProjektVerwaltung_ÖffnenEinerOffenenZeichnung_AktiviertSie()
        Dim Stamm As String = NeuerOrdner()
        Dim Projekt As String = Stamm & "Getriebe" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Projekt)
        File.WriteAllText(Projekt & "Welle.dwg", "")
        File.WriteAllText(Projekt & "Lager.dwg", "")
        Reg.Schreiben("V_OE", "ProjektPfadAK", Stamm)
        Reg.Schreiben("V_OE", "ProjektVerzeichnisAK", Projekt)
        Dim PV As ProjektVerwaltung = Öffnen("V_OE")
        Dim App As Object = CreateObject(BcadSchlüsselNamen)
        Dim Offen As Integer = CInt(App.Documents.Count)

        Zeile(PV, "Welle").Selected = True
        PV.L1_Ts_Öffnen.PerformClick()
        Zeile(PV, "Lager").Selected = True
        PV.L1_Ts_Öffnen.PerformClick()
        Zeile(PV, "Welle").Selected = True
        PV.L1_Ts_Öffnen.PerformClick()

        ' Opening Welle, Lager and Welle again adds two documents, not three. The third click
        ' activates the drawing that is already open.
        Assert.Equal(Offen + 2, CInt(App.Documents.Count))
        ' Backslashes are turned into slashes on both sides, so the paths match whatever separator
        ' the document reports.
        Assert.Equal((Projekt & "Welle.dwg").Replace("\", "/"), CStr(App.ActiveDocument.FullName).Replace("\", "/"))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub OnlineBibliothek_Serie_LädtUnterordnerAlsOrdner()
        Dim Block As String = NeuerOrdner()
        Reg.Schreiben("OB", "Programm", "BS")
        Reg.Schreiben("Pfad", "Block", Block)
        ' This window is created and shown directly, not through Fenster.Starten.
        Dim F As New OnlineBibliothek
        F.Show()
        Warten(Function() F.aktuall)
        ' The node key is the remote folder path. Checking it selects the series for OK.
        F.L.Nodes("/Download/PM-Daten-BuS/Normteile/").Checked = True
        F.mnuTsOK0.PerformClick()
        F.Dispose()

        Dim Normteile As String = Path.Combine(Block, "Normteile")
        ' The series' subfolders must arrive as folders, with their files inside them and no loose
        ' files at the top of the series.
        Assert.Equal({"Scheiben", "Schrauben"}, Directory.GetDirectories(Normteile).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d).ToArray)
        Assert.Empty(Directory.GetFiles(Normteile))
        Assert.True(File.Exists(Path.Combine(Normteile, "Scheiben", "Scheibe-M6_0001.dwg")))
        Assert.True(File.Exists(Path.Combine(Normteile, "Schrauben", "Zylinderschraube-M6.txt")))
    End Sub

    <Fact>
    Public Sub Einstellungen_LayerSeiteWählbar_WirdGespeichert()
        ' The stored page is read first and written back in Finally.
        Dim Seite As Object = Reg.Lesen("O_LS", "ME")
        Try
            Dim Einstellungen As Einstellungen = Öffnen("O_EI")
            Assert.Equal(CStr(Seite), Einstellungen.CAD_LSN_ME_L.Text)
            For Each Liste As ComboBox In {Einstellungen.CAD_LSN_NZ_L, Einstellungen.CAD_LSN_ZE_L, Einstellungen.CAD_LSN_ME_L,
                    Einstellungen.CAD_LSN_RS_L, Einstellungen.CAD_LSN_PN_L, Einstellungen.CAD_LSN_SY_L, Einstellungen.CAD_LSN_3E_L}
                ' Each of the layer-page lists must offer page 09.
                Assert.Contains("09", Liste.Items.Cast(Of String))
            Next

            Einstellungen.CAD_LSN_ME_L.SelectedItem = "09"
            ' Choosing a page stores it at once, and Layer.SeitenNamenVorgabeSuchen already
            ' returns the new value.
            Assert.Equal("09", Reg.Lesen("O_LS", "ME"))
            Assert.Equal("09", Layer.SeitenNamenVorgabeSuchen("ME"))
        Finally
            Reg.Schreiben("O_LS", "ME", Seite)
        End Try
        OhneFehler()
    End Sub

    <Fact>
    Public Sub TaEmEditor_NeuesMenü_LiegtBeiDenMenüsUndWirdGesichert()
        Dim Vorlagen As String = NeuerOrdner()
        Reg.Schreiben("Pfad", "Vorlagen", Vorlagen)
        ' The menu file is written with Text.Encoding.Default.
        File.WriteAllText(Vorlagen & "Eins.MNU", "Menü Eins", Text.Encoding.Default)
        Reg.Schreiben("TaEm", "MENUNamen", "Eins")
        Dim T As TaEm = Öffnen("P_TE")
        T.mnuTsEditor.PerformClick()
        ' Single fails unless exactly one menu editor is open.
        Dim E = Application.OpenForms.OfType(Of mnuEditor).Single

        E.MnuDateinamen.Text = "Neu1"
        E.MnuNeu.PerformClick()
        Assert.True(File.Exists(Vorlagen & "Neu1.MNU"))
        ' MnuNeu creates the file in the template folder and makes it the active menu of T.
        Assert.Equal("Neu1", T.Menü.Datei(T.Menü.aktiv).Namen)
        E.EditText.Text = "Menü Neu1"
        E.mnuSichern.PerformClick()

        Assert.Contains("Menü Neu1", File.ReadAllText(Vorlagen & "Neu1.MNU"))
        ' Saving writes only the new menu. Eins.MNU keeps its text.
        Assert.Equal("Menü Eins", File.ReadAllText(Vorlagen & "Eins.MNU"))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub Übersicht_Video_OhneBrowser_NenntDieSeite()
        Dim Übersicht As Übersicht = Öffnen("UE")
        Dim Seite As String = CStr(Reg.Lesen("Pfad", "Temp")) & "Video.html"
        Dim Meldungen As New List(Of String)
        ' The video menu item blocks while a Meldung is shown. This timer records the text of each
        ' visible message and then closes it.
        Dim Schließer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Schließer.Tick, Sub()
                                       For Each M In Application.OpenForms.OfType(Of Meldung).Where(Function(o) o.Visible).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
                                       Next
                                   End Sub
        Schließer.Start()
        Try
            Übersicht.mnuStVideo.PerformClick()
        Finally
            ' Disposing in Finally stops the timer even if the click throws.
            Schließer.Dispose()
        End Try

        ' Assert.Single requires exactly one message, and that message must name the page path.
        Assert.Contains(Seite, Assert.Single(Meldungen))
        Assert.Contains("Applikation trifft BricsCAD", File.ReadAllText(Seite))
        OhneFehler()
    End Sub

    Private Shared Function Zeile(PV As ProjektVerwaltung, Namen As String) As DataGridViewRow
        ' Clearing the selection first means that only the row the caller marks Selected is
        ' selected when the button acts.
        PV.L1.ClearSelection()
        Return PV.L1.Rows.Cast(Of DataGridViewRow).Single(Function(z) CStr(z.Cells("L1_DateiNamen").Value) = Namen)
    End Function

    ''' <summary>
    ''' The window opens as from the overview, with no predecessor. Waiting ends on aktuall or on
    ''' the first collected error, and OhneFehler then reports that error.
    ''' </summary>
    Private Function Öffnen(Key As String) As Object
        Fenster.Starten(Key, "")
        Dim F As Object = Fenster.ObjektSuchen(Key)
        Warten(Function() F.aktuall OrElse Fehler.Count > 0)
        OhneFehler()
        Return F
    End Function

    Private Shared Function NeuerOrdner() As String
        ' A random name under the temp path gives every test its own folder. The trailing
        ' separator allows plain concatenation.
        Dim Ordner As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Ordner)
        Return Ordner
    End Function

    Private Sub OhneFehler()
        ' Queued messages are run first, so their exceptions are in Fehler before it is checked.
        Application.DoEvents()
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub
End Class
