Imports System.Net
Imports System.Net.Sockets

Namespace ZendeRo_Win_25
Partial Module Fu

    ''' <summary>
    ''' Wahr, wenn der Rechner des Download-Servers (Register Strato\Host) auf ein Ping antwortet.
    ''' </summary>
    Public Function InternetOk() As Boolean
        Strato.ServerVorgaben()
        Try
            Return My.Computer.Network.Ping(Reg.Lesen("Strato", "Host").ToString, 1000)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Holt die Uhrzeit über SNTP vom Zeitserver (Register Strato\Zeitserver, Vorgabe dieser
    ''' Rechner) nach Programm.AkInternetDatum (Ortszeit). Ohne gültige Antwort Falsch, und das
    ''' Datum bleibt, wie es war.
    ''' </summary>
    Public Function InternetZeit() As Boolean
        Reg.Vorgabe("Strato", "Zeitserver", "127.0.0.1")
        Try
            Using Udp As New UdpClient()
                Udp.Client.ReceiveTimeout = 2000
                Udp.Connect(Reg.Lesen("Strato", "Zeitserver").ToString, 123)
                Dim Anfrage(47) As Byte
                ' Version 3, Modus 3 (Client)
                Anfrage(0) = &H1B
                Udp.Send(Anfrage, Anfrage.Length)
                Dim Gegenstelle As IPEndPoint = Nothing
                Dim Antwort = Udp.Receive(Gegenstelle)
                ' Nur eine Server-Antwort (Modus 4) mit Stratum 1 bis 15 zählt.
                If Antwort.Length < 48 OrElse (Antwort(0) And 7) <> 4 OrElse Antwort(1) < 1 OrElse Antwort(1) > 15 Then Return False
                ' Sendezeit des Servers: Sekunden seit 1.1.1900 (UTC) in Byte 40 bis 43, big-endian.
                Dim Sekunden As Long = (CLng(Antwort(40)) << 24) Or (CLng(Antwort(41)) << 16) Or (CLng(Antwort(42)) << 8) Or Antwort(43)
                If Sekunden = 0 Then Return False
                Definitionen.Programm.AkInternetDatum = New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(Sekunden).ToLocalTime
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
End Namespace
