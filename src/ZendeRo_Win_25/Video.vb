' Builds an HTML page listing tutorial videos from the Video.html template in the App folder. It
' fills the title placeholder and adds one section per video with a counter, subtitle, description
' and embed code. The page is written to the Temp folder, opened with the default program and
' deleted after a pause.
Imports System.IO

Namespace ZendeRo_Win_25
Public Class Video
    Shared Sub Anzeigen(Titel As String, Untertitel() As String, Beschreibung() As String, Einbettung() As String)

        Dim Datname As String = "Video.html"
        Dim Pfad As String
        Dim VideoDat As String
        Dim Enumber As Short

        Pfad = Reg.Lesen("Pfad", "App")

        ' Without the template, the page is built from an empty string, so only the message
        ' appears and the written file stays empty.
        If File.Exists(Pfad & Datname) Then
            VideoDat = File.ReadAllText(Pfad & Datname)
        Else
            VideoDat = ""
            MsgBox("Nicht vorhanden. " & Pfad & Datname)
        End If

        VideoDat = VideoDat.Replace("*****TITEL*****", Titel)

        Dim Dsatz As String
        Dim ZW1 As String = "<h1>*****ZÄHLER*****" & ChrW(160) & ChrW(160) & "-" & ChrW(160) & ChrW(160)
        Dim ZW2 As String = "*****UNTERTITEL*****</h1>"
        Dim ZW3 As String = "<h2>*****BESCHREIBUNG*****</h2>"
        Dim ZW4 As String = "<div class=""video-wrapper""> *****EINBETTUNG***** </div>"

        ' The three arrays are read in step, so Beschreibung and Einbettung need at least as many
        ' items as Untertitel.
        For Enumber = 0 To Untertitel.Length - 1

            ' The counter starts at 1, so index 0 shows as "1. Video". The ChrW(160) non-breaking
            ' spaces keep the gap around the dash in HTML.
            Dsatz &= ZW1.Replace("*****ZÄHLER*****", (Enumber + 1).ToString & ". Video") &
                     ZW2.Replace("*****UNTERTITEL*****", Untertitel(Enumber)) & vbNewLine &
                     ZW3.Replace("*****BESCHREIBUNG*****", Beschreibung(Enumber)) & vbNewLine &
                     ZW4.Replace("*****EINBETTUNG*****", Einbettung(Enumber)) & vbNewLine & "<h1>" & ChrW(160) & "</h1>"

        Next

        VideoDat = VideoDat.Replace("*****DATENSATZ*****", Dsatz)
        Pfad = Reg.Lesen("Pfad", "Temp")
        File.WriteAllText(Pfad & Datname, VideoDat)

        Try
            Process.Start("file:///" & Pfad & Datname)
        Catch ex As Exception
            ' Without a program for the page it stays in the Temp folder, named in the message.
            Meldung.FehlerAnzeige("Die Video-Anleitung kann nicht geöffnet werden:" & vbNewLine & Pfad & Datname, "I", "", Nothing, 410, 170)
            Exit Sub
        End Try
        ' The file is deleted only after Anhalten(3) returns, so the opened program can read it
        ' first.
        Anhalten(3)
        If File.Exists(Pfad & Datname) = True Then File.Delete(Pfad & Datname)

    End Sub

End Class
End Namespace
