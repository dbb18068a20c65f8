Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Online-Bibliothek, Fehlerbericht und Update-Prüfung gegen den lokalen SFTP-Server
''' (stubs/sftp/start.sh, von tests/run.sh gestartet; Einstellungen Strato\* mit ihren Vorgaben).
''' Läuft der Server nicht, schlagen die Tests fehl.
''' </summary>
Public Class OnlineTests

    Public Sub New()
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
    End Sub

    <Fact>
    Public Sub Bibliothek_ListetServerUndLädtGewählteBohrbilder()
        Dim Ziel As String = NeuerOrdner()
        Reg.Schreiben("OB", "Programm", "BB")
        Reg.Schreiben("Pfad", "BohrBild", Ziel)
        Dim Meldungen As New List(Of String)
        Using F = Öffnen(Meldungen)
            Assert.Empty(Meldungen)
            ' Ordner der Wurzel und ihre Zeichnungen, ohne "." und ".." aus der Liste des Servers.
            Assert.Equal({"Flansche", "Platten"}, Texte(F.L.Nodes))
            Dim Platten As TreeNode = F.L.Nodes("/Download/PM-Daten-Bohrloch/Platten/")
            Assert.Equal({"Platten-4xM8_0001", "Platten-6xM10_0001"}, Texte(Platten.Nodes))
            Assert.Equal("/Download/PM-Daten-Bohrloch/Platten/Platten-4xM8_0001", Platten.Nodes.Cast(Of TreeNode).Single(Function(k) k.Text = "Platten-4xM8_0001").Tag)

            ' Häkchen am Ordner wählt seine Zeichnungen, OK lädt sie mit den Beschreibungen.
            Platten.Checked = True
            F.mnuTsOK0.PerformClick()
        End Using

        Assert.Equal({"Platten-4xM8.txt", "Platten-4xM8_0001.dwg", "Platten-4xM8_0001.wmf",
                      "Platten-6xM10.txt", "Platten-6xM10_0001.dwg", "Platten-6xM10_0001.wmf"},
                     Directory.GetFiles(Ziel).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d, StringComparer.Ordinal).ToArray)
        Assert.StartsWith("Platzhalter-Zeichnung Platten-4xM8", File.ReadAllText(Ziel & "Platten-4xM8_0001.dwg"))
        ' Das Protokoll des Downloads liegt auf dem Server.
        Assert.Contains(Strato.VerzeichnisLesen("/Upload/"), Function(d) d.Name.StartsWith("DWG-BB_"))
    End Sub

    <Fact>
    Public Sub Bibliothek_OhneServer_MeldetDasOhneZuHängen()
        Reg.Schreiben("OB", "Programm", "BB")
        Dim Meldungen As New List(Of String)
        Dim Uhr = Stopwatch.StartNew
        OhneServer(Sub()
                       Using F = Öffnen(Meldungen)
                           Uhr.Stop()
                           Assert.Equal(0, F.L.Nodes.Count)
                       End Using
                   End Sub)
        Assert.Equal({Sp.OB(20) & vbCrLf & vbCrLf & Sp.OB(21)}, Meldungen)
        Assert.True(Uhr.Elapsed.TotalSeconds < 10, Uhr.Elapsed.ToString)
    End Sub

    <Fact>
    Public Sub Fehlerbericht_NurWahrWennErAufDemServerSteht()
        Dim Marke As String = "Testfehler " & Guid.NewGuid.ToString
        Assert.True(Strato.ErrorFileSchreiben(Marke))
        Assert.Single(Strato.VerzeichnisLesen("/Upload/"), Function(d) d.Name.StartsWith("Error_") AndAlso Inhalt(d.FullName).Contains(Marke))

        OhneServer(Sub() Assert.False(Strato.ErrorFileSchreiben(Marke)))
    End Sub

    <Fact>
    Public Sub UpdatePrüfung_SchreibtVerfügbareUndInstallierteVersion()
        Reg.Schreiben("O_EI", "UpdateVV", "")
        Updaten.Prüfen()
        Warten(Function() CStr(Reg.Lesen("O_EI", "UpdateVV")) <> "")
        ' stubs/sftp/Update/Version.txt
        Assert.Equal("25.0.0.0", Reg.Lesen("O_EI", "UpdateVV"))
        Assert.Equal(GetType(OnlineBibliothek).Assembly.GetName.Version.ToString, Reg.Lesen("O_EI", "UpdateIV"))
    End Sub

    <Fact>
    Public Sub InternetZeit_OhneZeitserver_GibtDemAblaufdatumKeinDatum()
        ' Auf 127.0.0.1:123 läuft hier kein Zeitserver: ohne Antwort keine Zeit, so bleibt eine
        ' befristete Lizenz bei ##10 (Si.VersionsArtPrüfen).
        Reg.Schreiben("Strato", "Zeitserver", "127.0.0.1")
        Dim Vorher As Date = Definitionen.Programm.AkInternetDatum
        Assert.False(Fu.InternetZeit())
        Assert.Equal(Vorher, Definitionen.Programm.AkInternetDatum)
    End Sub

    ''' <summary>
    ''' Führt Teil aus, während Strato\Port auf einen Port zeigt, an dem nichts lauscht.
    ''' </summary>
    Private Shared Sub OhneServer(Teil As Action)
        Dim Port = Reg.Lesen("Strato", "Port")
        Dim Frei As New TcpListener(IPAddress.Loopback, 0)
        Frei.Start()
        Reg.Schreiben("Strato", "Port", CType(Frei.LocalEndpoint, IPEndPoint).Port)
        Frei.Stop()
        Strato.Schliesen()
        Try
            Teil()
        Finally
            Reg.Schreiben("Strato", "Port", Port)
            Strato.Schliesen()
        End Try
    End Sub

    ''' <summary>
    ''' Öffnet die Online-Bibliothek, bis ihr Shown fertig ist; ihre Meldungen werden gesammelt und
    ''' geschlossen, damit kein modales Fenster den Test anhält.
    ''' </summary>
    Private Shared Function Öffnen(Meldungen As List(Of String)) As OnlineBibliothek
        Dim F As New OnlineBibliothek
        Dim Schließer As New Timer With {.Interval = 100}
        AddHandler Schließer.Tick, Sub()
                                       For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
                                       Next
                                   End Sub
        Schließer.Start()
        Try
            F.Show()
            Warten(Function() F.aktuall)
        Finally
            Schließer.Dispose()
        End Try
        Return F
    End Function

    Private Shared Function Inhalt(Datei As String) As String
        Dim Lokal As String = Path.GetTempFileName
        Assert.True(Strato.DownloadFile(Datei, Lokal))
        Return File.ReadAllText(Lokal)
    End Function

    Private Shared Function Texte(Knoten As TreeNodeCollection) As String()
        Return Knoten.Cast(Of TreeNode).Select(Function(k) k.Text).OrderBy(Function(t) t, StringComparer.Ordinal).ToArray
    End Function

    Private Shared Function NeuerOrdner() As String
        Dim Ordner As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Ordner)
        Return Ordner
    End Function
End Class
