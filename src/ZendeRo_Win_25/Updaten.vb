Imports System.Threading

Namespace ZendeRo_Win_25
''' <summary>
''' Update-Prüfung gegen den Download-Server (Strato): /Update/Version.txt nennt in Zeile 1 die
''' verfügbare Version, danach ihre Beschreibung. Das Ergebnis steht unter O_EI in UpdateVV
''' (verfügbar), UpdateIV (installiert) und UpdateBeschreibung für die Seite Update der
''' Einstellungen.
''' </summary>
Module Updaten
    Const Key As String = "O_EI"
    Const VersionsDatei As String = "/Update/Version.txt"

    ''' <summary>
    ''' Prüft im Hintergrund, damit ein fehlender Server den Start nicht aufhält. Eine neuere
    ''' Version wird danach im Thread des Aufrufers gemeldet.
    ''' </summary>
    Public Sub Prüfen()
        Dim Anzeige = SynchronizationContext.Current
        Dim Prüfung As New Thread(Sub()
                                      If VersionLesen() AndAlso Anzeige IsNot Nothing Then Anzeige.Post(AddressOf Melden, Nothing)
                                  End Sub)
        Prüfung.IsBackground = True
        Prüfung.Start()
    End Sub

    ''' <returns>Wahr, wenn der Server eine neuere Version nennt</returns>
    Private Function VersionLesen() As Boolean
        Dim Installiert = Reflection.Assembly.GetExecutingAssembly.GetName.Version
        Reg.Schreiben(Key, "UpdateIV", Installiert.ToString)
        Try
            If Not Fu.InternetOk() Then Return False
            Using Client = Strato.ServerClient()
                Client.Connect()
                Dim Zeilen = Client.ReadAllLines(VersionsDatei)
                Dim Verfügbar As New Version(Zeilen(0).Trim)
                Reg.Schreiben(Key, "UpdateVV", Verfügbar.ToString)
                Reg.Schreiben(Key, "UpdateBeschreibung", String.Join(vbCrLf, Zeilen.Skip(1)))
                Return Verfügbar > Installiert
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Melden(Zustand As Object)
        Meldung.FehlerAnzeige("Eine neue Version ist verfügbar: " & Reg.Lesen(Key, "UpdateVV") & vbCrLf &
                              "Installiert ist " & Reg.Lesen(Key, "UpdateIV") & vbCrLf & vbCrLf &
                              Reg.Lesen(Key, "UpdateBeschreibung"), "I")
    End Sub

End Module
End Namespace
