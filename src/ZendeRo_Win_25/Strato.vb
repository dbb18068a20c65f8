Imports System.IO
Imports System.Text
Imports Renci.SshNet
Imports Renci.SshNet.Sftp

Namespace ZendeRo_Win_25
''' <summary>
''' Verbindung zum Download-Server über SFTP (SSH.NET): Online-Bibliothek, Fehler- und
''' Info-Dateien. Server und Anmeldung stehen im Register unter Strato (Host, Port, Benutzer,
''' Passwort); die Vorgaben zeigen auf diesen Rechner.
''' </summary>
Module Strato
    ''' <summary> Schlüsselbegriff der Online-Einstellungen; Strato </summary>
    Const Key As String = "Strato"
    ''' <summary> Ordner auf dem Server für Fehler- und Info-Dateien </summary>
    Const UploadPfad As String = "/Upload/"

    ''' <summary> Verbindung der Online-Bibliothek; Nothing, solange keine besteht </summary>
    Private Client As SftpClient

    ''' <summary>
    ''' Schreibt die Vorgaben der Online-Einstellungen, wenn sie fehlen.
    ''' </summary>
    Friend Sub ServerVorgaben()
        Reg.Vorgabe(Key, "Host", "127.0.0.1")
        Reg.Vorgabe(Key, "Port", 2222)
        Reg.Vorgabe(Key, "Benutzer", "pmsftp")
        Reg.Vorgabe(Key, "Passwort", "pmsftp")
    End Sub

    ''' <summary>
    ''' Neuer, noch nicht verbundener Client mit den Einstellungen aus dem Register.
    ''' </summary>
    Friend Function ServerClient() As SftpClient
        ServerVorgaben()
        Dim Neu As New SftpClient(Reg.Lesen(Key, "Host").ToString, CInt(Reg.Lesen(Key, "Port")), Reg.Lesen(Key, "Benutzer").ToString, Reg.Lesen(Key, "Passwort").ToString)
        Neu.ConnectionInfo.Timeout = TimeSpan.FromSeconds(5)
        Return Neu
    End Function

    ''' <summary>
    ''' Verbindet mit dem Server, wenn noch keine Verbindung besteht.
    ''' </summary>
    ''' <returns>Wahr, wenn verbunden</returns>
    Public Function Verbinden() As Boolean
        If Verbunden() Then Return True
        Try
            Client = ServerClient()
            Client.Connect()
        Catch ex As Exception
            Schliesen()
        End Try
        Return Verbunden()
    End Function

    Public Function Verbunden() As Boolean
        Return Client IsNot Nothing AndAlso Client.IsConnected
    End Function

    ''' <summary>
    ''' Trennt die Verbindung.
    ''' </summary>
    ''' <returns>Wahr, wenn getrennt</returns>
    Public Function Schliesen() As Boolean
        Try
            If Client IsNot Nothing Then Client.Dispose()
            Client = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inhalt eines Server-Verzeichnisses mit "." und ".." an Stelle 0 und 1, denn die Aufrufer
    ''' überspringen die ersten beiden Einträge. OpenSSH liefert die Reihenfolge des
    ''' Dateisystems, in der die beiden auch mitten in der Liste stehen können. Danach folgen die
    ''' Unterordner, dann die Dateien, je nach Namen: die Aufrufer gehen die Liste rückwärts durch
    ''' und speichern eine Zeichnung im zuletzt bearbeiteten Ordner.
    ''' </summary>
    ''' <param name="Pfad">Verzeichnis auf dem Server, z.B. "/Download/PM-Daten-BuS/"</param>
    Public Function VerzeichnisLesen(Pfad As String) As List(Of ISftpFile)
        Verbinden()
        Dim Liste = Client.ListDirectory(Pfad).ToList
        Dim Punkte = Liste.Where(Function(d) d.Name = "." OrElse d.Name = "..").OrderBy(Function(d) d.Name.Length).ToList
        Return Punkte.Concat(Liste.Where(Function(d) Not Punkte.Contains(d)).OrderBy(Function(d) If(d.IsDirectory, 0, 1)).ThenBy(Function(d) d.Name, StringComparer.Ordinal)).ToList
    End Function

    ''' <summary>
    ''' Lädt eine Datei vom Server.
    ''' </summary>
    ''' <param name="Quelle">Datei auf dem Server</param>
    ''' <param name="Ziel">lokale Datei</param>
    ''' <returns>Wahr, wenn geladen; Falsch z.B. wenn die Datei auf dem Server fehlt oder ein Ordner
    ''' ist (dann entsteht keine lokale Datei)</returns>
    Public Function DownloadFile(Quelle As String, Ziel As String) As Boolean
        Try
            If Not Verbinden() Then Return False
            File.WriteAllBytes(Ziel, Client.ReadAllBytes(Quelle))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Legt eine Info-Datei (z.B. das Protokoll eines Downloads) im Upload-Ordner des Servers ab.
    ''' </summary>
    ''' <param name="Art">Art der Info, Anfang des Dateinamens, z.B. "DWG-BB"</param>
    ''' <param name="Inhalt">Text der Datei</param>
    Public Function InfoFileSchreiben(Art As String, Inhalt As String) As Boolean
        Return DateiHochladen(Art, Inhalt)
    End Function

    ''' <summary>
    ''' Legt den Fehlerbericht im Upload-Ordner des Servers ab.
    ''' </summary>
    ''' <returns>Wahr, wenn der Bericht auf dem Server steht</returns>
    Public Function ErrorFileSchreiben(Inhalt As String) As Boolean
        Return DateiHochladen("Error", Inhalt)
    End Function

    ''' <summary>
    ''' Dateiname: Art_Rechner_Datum-Zeit(UTC).txt; vor dem Text stehen Version und Lizenznehmer.
    ''' </summary>
    Private Function DateiHochladen(Art As String, Inhalt As String) As Boolean
        Try
            If Not Verbinden() Then Return False
            Dim Name = UploadPfad & Art & "_" & Environment.MachineName & "_" & DateTime.UtcNow.ToString("yyyyMMdd_HHmmss_fff") & ".txt"
            Dim Kopf As String = "Version................: " & Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString & vbCrLf &
                       "Lizenznehmer...........: " & Reg.Lesen("O_EI", "AkName") & vbCrLf
            Using Daten As New MemoryStream(Encoding.UTF8.GetBytes(Kopf & Inhalt))
                Client.UploadFile(Daten, Name)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
End Namespace
