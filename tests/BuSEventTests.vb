Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' P_BS (Block- und Symbolverwaltung), geöffnet wie aus der Übersicht: Load liest die Serienliste,
''' ein Klick auf ein Bild wählt den Block, ein Doppelklick fügt ihn in den BricsCAD-Ersatz ein.
''' </summary>
<Collection("Fenster")>
Public Class BuSEventTests
    Implements IDisposable

    ''' <summary>
    ''' Collects every exception that reaches the UI thread during a test, so a failure inside an
    ''' event handler shows up in the final assert instead of being swallowed.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    ''' <summary>
    ''' The handler is kept in a field so that Dispose can remove exactly the delegate the
    ''' constructor added.
    ''' </summary>
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        AddHandler Application.ThreadException, Melden
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose statt Close: geschlossen öffnete P_BS die Übersicht wieder, aus der es kam.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        RemoveHandler Application.ThreadException, Melden
        ' The license flag is set inside the tests, and it is reset here so that later test
        ' classes do not inherit it.
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub P_BS_Load_listet_Serie_Doppelklick_fügt_gewählten_Block_ein()
        ' Eine Serie wie aus der Online-Bibliothek: Zeichnung mit Platznummer, Text ohne.
        Dim Serie As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName, "Scheiben")
        ' A random temporary folder keeps each run's series apart from earlier runs and from real
        ' library folders.
        Directory.CreateDirectory(Serie)
        File.WriteAllText(Path.Combine(Serie, "Scheibe-M6_0003.dwg"), "")
        ' The text file carries no place number in its name, so it belongs to the drawing
        ' Scheibe-M6_0003 through the shared name before the underscore.
        File.WriteAllLines(Path.Combine(Serie, "Scheibe-M6.txt"), {"Scheibe-M6", "Scheibe M6", "Beispiel", "", "", "", "2"})
        ' SVL holds the series as name and folder between bars. SVLpos 0 makes that first series
        ' the one Load opens.
        Reg.Schreiben("P_BS", "SVL", "Scheiben|" & Serie & "|")
        Reg.Schreiben("P_BS", "SVLpos", 0)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 0
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()

        Fenster.Starten("P_BS", "UE")
        Dim B = CType(Fenster.ObjektSuchen("P_BS"), BuS)
        ' The wait also ends as soon as an exception is recorded, so a failing Load stops the test
        ' at once instead of after the 30-second limit.
        Warten(Function() B.aktuall OrElse Fehler.Count > 0)

        Assert.Equal("Scheiben", B.mnuTsSVL.Text)
        Assert.Equal("Scheiben", B.mnuTsSNL.Text)
        ' Platz 3 aus dem Namen, weißer Hintergrund aus Zeile 7 des Textes.
        Assert.Equal(Color.White.ToArgb, B.PB3.BackColor.ToArgb)
        ' Single click on picture box 3 selects the block and fills drawing number and description
        ' from the text file.
        Auslösen(B.PB3, "OnClick")
        Assert.Equal("Scheibe-M6", B.E_ZeichnungNr.Text)
        Assert.Equal("Scheibe M6", B.E_Bezeichnung1.Text)

        BricscadStandIn.Sitzung.Antwort("100,50")
        Auslösen(B.PB3, "OnDoubleClick")

        ' The dump is split on both CRLF and LF, and Single requires exactly one block reference
        ' in the drawing after the double click.
        Dim Einfügung = BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.None) _
            .Single(Function(z) z.Contains("AcDbBlockReference"))
        Assert.Contains("Scheibe-M6_0003", Einfügung)
        Assert.Contains("100", Einfügung)
        Assert.Contains("ZENDERO_TEILE_NR", Einfügung)
        ' The search starts at the xdata name because the block name Scheibe-M6_0003 also contains
        ' "Scheibe-M6". This way only the part number attached to the insert satisfies the check.
        Assert.Contains("Scheibe-M6", Einfügung.Substring(Einfügung.IndexOf("ZENDERO_TEILE_NR")))
        ' Handlers posted during the insert run now, so that their exceptions are in Fehler before
        ' the check.
        Application.DoEvents()
        ' The exceptions are turned into text so that a failure shows their messages and stack
        ' traces.
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

    <Fact>
    Public Sub P_BS_Seite_neu_umbenennen_löschen_ändert_die_Seitenordner()
        Dim Serie As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName, "Normteile")
        ' The series has one page, the subfolder Scheiben. Each page of the series is a folder.
        Directory.CreateDirectory(Path.Combine(Serie, "Scheiben"))
        File.WriteAllText(Path.Combine(Serie, "Scheiben", "Scheibe-M6_0001.dwg"), "")
        Dim B = SerieÖffnen(Serie)
        Assert.Equal({"Scheiben"}, B.mnuTsSNL.Items.Cast(Of String))

        ' Neue Seite: Ordner "Neu", gleich zum Umbenennen offen; "?" kann kein Ordnername tragen.
        B.mSNL_NeueSeite.PerformClick()
        Assert.Equal("Neu", B.mnuTsSNL.Text)
        Assert.True(B.SNL.IsCurrentCellInEditMode)
        ' "?" is not allowed in a folder name. The expected page name below shows that it is
        ' dropped, so "Schrauben?" becomes the folder Schrauben.
        B.SNL.EditingControl.Text = "Schrauben?"
        B.SNL.EndEdit()
        Warten(Function() B.mnuTsSNL.Text = "Schrauben")
        Assert.Equal({"Scheiben", "Schrauben"}, B.mnuTsSNL.Items.Cast(Of String))
        Assert.True(Directory.Exists(Path.Combine(Serie, "Schrauben")))
        Assert.False(Directory.Exists(Path.Combine(Serie, "Neu")))
        ' The stored series entry ends with the page now shown, so reopening P_BS returns to it.
        Assert.EndsWith("|Schrauben", CStr(Reg.Lesen("P_BS", "SVL")))

        ' Löschen nach Rückfrage: der Ordner geht, die Serie zeigt ihre erste Seite.
        Dim Ja As New Windows.Forms.Timer With {.Interval = 200}
        ' The delete confirmation is modal and PerformClick blocks until it closes, so the timer
        ' answers Ja on every Meldung it finds.
        AddHandler Ja.Tick, Sub()
                                For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                    M.Ja.PerformClick()
                                Next
                            End Sub
        Ja.Start()
        B.mSNL_Löschen.PerformClick()
        ' The timer is disposed right after the click so that it cannot answer questions in later
        ' tests.
        Ja.Dispose()
        Assert.False(Directory.Exists(Path.Combine(Serie, "Schrauben")))
        Assert.Equal({"Scheiben"}, B.mnuTsSNL.Items.Cast(Of String))
        Assert.Equal("Scheiben", B.mnuTsSNL.Text)
        Application.DoEvents()
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

    <Fact>
    Public Sub P_BS_Listenoptionen_zeigen_die_Seitenspalten_und_bleiben_gespeichert()
        Dim Serie As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName, "Normteile")
        Directory.CreateDirectory(Path.Combine(Serie, "Scheiben"))
        ' Options start switched off, so the extra page column must be hidden on load.
        Reg.Schreiben("P_BS", "SNLopt", False)
        Dim B = SerieÖffnen(Serie)
        Assert.False(B.SNL_SP4.Visible)

        B.mSNL_Auf.PerformClick()
        Assert.True(B.SNL_SP4.Visible)
        ' The toggle is written to the registry immediately, without closing the window.
        Assert.True(CBool(Reg.Lesen("P_BS", "SNLopt")))
    End Sub

    ''' <summary>
    ''' Opens P_BS on a series called Normteile in the given folder, the way the overview does, and
    ''' waits until loading has finished or an error has been recorded.
    ''' </summary>
    Private Function SerieÖffnen(Serie As String) As BuS
        Reg.Schreiben("P_BS", "SVL", "Normteile|" & Serie & "|")
        Reg.Schreiben("P_BS", "SVLpos", 0)
        Fenster.Starten("P_BS", "UE")
        Dim B = CType(Fenster.ObjektSuchen("P_BS"), BuS)
        Warten(Function() B.aktuall OrElse Fehler.Count > 0)
        Return B
    End Function

    ' Löst das Mausereignis aus, wie es die Bildbox bei einem Klick selbst tut.
    Private Shared Sub Auslösen(Bild As Control, Methode As String)
        ' OnClick and OnDoubleClick are protected members of Control, so reflection calls them
        ' with empty event arguments. This raises the same events a real mouse click would.
        GetType(Control).GetMethod(Methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Bild, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Polls the condition every 20 ms while pumping messages, and gives up after 30 seconds
    ''' without failing. The asserts that follow decide whether the state was reached.
    ''' </summary>
    Private Shared Sub Warten(Bedingung As Func(Of Boolean))
        Dim Uhr = Stopwatch.StartNew
        Do Until Bedingung() OrElse Uhr.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

End Class
