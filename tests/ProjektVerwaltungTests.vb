Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Projektdaten der Online-Bibliothek in V_OE (lokaler SFTP-Server
''' stubs/sftp/start.sh) und Rückfragen beim Löschen in V_OE.
''' </summary>
<Collection("Fenster")>
Public Class ProjektVerwaltungTests
    Implements IDisposable

    ''' <summary>
    ''' Collects exceptions from the UI thread through Melden; OhneFehler checks this list at the
    ''' end of each test.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))
    ''' <summary>
    ''' Read before the constructor sets de-DE, so Dispose can put the original culture back.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        AddHandler Application.ThreadException, Melden
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    ''' <summary>
    ''' Snapshots the open forms before disposing them, then pumps messages while Melden is still
    ''' attached.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_Download_LädtDieZeichnungenUndFülltDieListe()
        ' The folder ends with a directory separator, so file and folder names can simply be
        ' appended to it.
        Dim Stamm As String = NeuerOrdner()
        Reg.Schreiben("Pfad", "PmDownload", Stamm)
        ' Download target and project root are the same fresh folder, so downloaded drawings show
        ' up in the project tree.
        Reg.Schreiben("V_OE", "ProjektPfadAK", Stamm)
        Dim PV As ProjektVerwaltung = Starten(Of ProjektVerwaltung)("V_OE")

        ' Die Bibliothek kommt modal; Häkchen am Ordner "Vorrichtungen" wählt ihn mit seinem
        ' Unterordner und beiden Zeichnungen, OK lädt sie, dann schließt der Benutzer sie.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        ' The click opens the library modally, so this timer acts from inside its message loop; it
        ' waits until the library form exists, is visible and reports aktuall.
        AddHandler Uhr.Tick, Sub()
                                 Dim OB = Application.OpenForms.OfType(Of OnlineBibliothek).FirstOrDefault
                                 If OB Is Nothing OrElse Not OB.Visible OrElse Not OB.aktuall Then Exit Sub
                                 ' Stopping first keeps a later tick from checking and confirming
                                 ' a second time while PerformClick is still running.
                                 Uhr.Stop()
                                 OB.L.Nodes("/Download/PM-Daten-Konstruktion/Vorrichtungen/").Checked = True
                                 OB.mnuTsOK0.PerformClick()
                                 OB.Close()
                             End Sub
        Uhr.Start()
        Try
            ' Returns only after the modal library has been closed by the timer handler.
            PV.L0_Ts_Download.PerformClick()
        Finally
            ' Disposed in Finally so a failing click leaves no timer running into the next test.
            Uhr.Dispose()
        End Try

        ' Jede Zeichnung liegt in ihrem eigenen Ordner, wie auf dem Server.
        Dim Zeichnungen = Directory.GetFiles(Stamm, "*_0001.*", SearchOption.AllDirectories).Select(Function(d) d.Substring(Stamm.Length).Replace(Path.DirectorySeparatorChar, "/"c)).OrderBy(Function(d) d, StringComparer.Ordinal).ToArray
        Assert.Equal({"Vorrichtungen/Einzelteile/Anschlag_0001.dwg", "Vorrichtungen/Einzelteile/Anschlag_0001.wmf",
                      "Vorrichtungen/Spannbacke_0001.dwg", "Vorrichtungen/Spannbacke_0001.wmf"}, Zeichnungen)
        ' Gewählt ist der zuletzt geladene Ordner, die Liste zeigt seine Zeichnung.
        Assert.Equal(Stamm & Path.Combine("Vorrichtungen", "Einzelteile") & Path.DirectorySeparatorChar, PV.L0_GewähltesProjektVerzeichnis())
        Assert.Contains("Anschlag_0001", PV.L1.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells("L1_DateiNamen").Value)))
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_Löschen_FragtObGelöschtWerdenSoll()
        Dim Stamm As String = NeuerOrdner()
        ' A project folder holding one empty drawing is the target of both delete buttons.
        Dim Projekt As String = Stamm & "Getriebe" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Projekt)
        File.WriteAllText(Projekt & "Welle.dwg", "")
        Reg.Schreiben("V_OE", "ProjektPfadAK", Stamm)
        Reg.Schreiben("V_OE", "ProjektVerzeichnisAK", Projekt)
        Dim PV As ProjektVerwaltung = Starten(Of ProjektVerwaltung)("V_OE")
        ' The row must be selected, otherwise the file delete has nothing to ask about.
        PV.L1.Rows.Cast(Of DataGridViewRow).Single(Function(z) CStr(z.Cells("L1_DateiNamen").Value) = "Welle").Selected = True

        ' Der Benutzer liest die Rückfrage und antwortet Nein.
        Dim Fragen As New List(Of String)
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' Only visible message boxes are handled; their text is read
                                 ' through reflection from a non-public field, and setting
                                 ' DialogResult to No closes each box with that answer.
                                 For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType.Name = "MessageBoxForm").ToList
                                     Fragen.Add(CStr(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                     Box.DialogResult = DialogResult.No
                                 Next
                             End Sub
        Uhr.Start()
        Try
            ' File delete runs before folder delete, which fixes the order of the expected
            ' questions.
            PV.L1_Ts_Löschen.PerformClick()
            PV.L0_Ts_Löschen.PerformClick()
        Finally
            Uhr.Dispose()
        End Try

        ' Both questions are answered No, so the drawing must still exist afterwards.
        Assert.Equal({Sp.ZPv(29) & vbNewLine & vbNewLine & Projekt & "Welle.dwg",
                      Sp.ZPv(28) & vbNewLine & vbNewLine & Projekt}, Fragen)
        Assert.EndsWith("?", Sp.ZPv(28))
        Assert.EndsWith("?", Sp.ZPv(29))
        Assert.True(File.Exists(Projekt & "Welle.dwg"))
        OhneFehler()
    End Sub

    Private Sub OhneFehler()
        ' On failure the message lists the traces of all collected exceptions, one per line.
        Assert.True(Fehler.Count = 0, String.Join(vbLf, Fehler.Select(Function(f) f.ToString)))
    End Sub

    Private Shared Function NeuerOrdner() As String
        ' A random name under the temp folder gives each test its own empty directory.
        Dim Ordner As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Ordner)
        Return Ordner
    End Function
End Class
