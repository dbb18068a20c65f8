' Runs startup for a single-instance desktop app. The first launch loads the language, copies user
' files into registry-configured folders when a registry flag asks for it, applies defaults and
' then dispatches on the command-line arguments. Later launches are forwarded to the same
' dispatcher. Unhandled exceptions either get a short message for two known HResult codes or an
' error report that is written to a file before the program restarts.
Imports System.IO

Namespace My

Partial Class MyApplication

    Private Sub MyApplication_Startup(Sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup

        Fu.Init()

        ' Everything after this, including the argument dispatch and the licence check, runs only
        ' when the language read returns True.
        If Sp.AktuelleSpracheEinlesen Then


            ' The flag stays True until a copy succeeds, so a failed copy is retried on the next
            ' start.
            If Reg.Lesen("O_EI", "BeimStartPrüfen1") Then DateUndVerzeichnisseanlegen()

            '*** Initialisierung *******************************************************************
            Layer.Vorgaben(False)
            Si.VersionsArtPrüfen()
            StartFunktionProgramm(e.CommandLine)

            ' For zero arguments an unlicensed user has already passed BegrüßungStart inside
            ' StartFunktionProgramm before this second window opens.
            If Not Programm.Lizenziert Then Fenster.Starten("UE", "")

        End If

    End Sub


    Private Sub MyApplication_StartupNextInstance(Sender As Object, e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

        ' A second launch is ignored while the welcome dialog is visible, so its arguments are
        ' dropped rather than queued.
        If BegrüßungStart.Visible = True Then Exit Sub

        StartFunktionProgramm(e.CommandLine)


    End Sub


    Private Sub StartFunktionProgramm(CommandLine As Object)

        ' More than two arguments match no case, so nothing is started.
        Select Case CommandLine.Count

            '*** kein Argument *************************************************************************************************
            ' PM - Windows 
            Case 0

                If Programm.Lizenziert Then

                    Fenster.FixÖffnen()

                Else

                    ' The dialog is modal, so the fixed window opens only after the user closes
                    ' it.
                    BegrüßungStart.ShowDialog()
                    Fenster.FixÖffnen()

                End If

            '*** 1 Argument ******************************************************************************************
            Case 1

                ' A single argument is passed with an empty second value, so both cases share one
                ' entry point.
                CAD.FunktionStarten(Nothing, CommandLine(0).ToString, "", "BC")

            '*** 2 Argumente *****************************************************************************************
            Case 2
                CAD.FunktionStarten(Nothing, CommandLine(0).ToString, CommandLine(1).ToString, "BC")


        End Select

    End Sub

    Private Sub DateUndVerzeichnisseanlegen()

        Dim App As String, DocPf As String, ProDaten As String, Modul As String

        Modul = "Pfad"
        Try

            App = Reg.Lesen(Modul, "APP")
            ProDaten = Reg.Lesen(Modul, "ProDaten")
            DocPf = Reg.Lesen(Modul, "DocPf")

            ' C:\Users\Öffentlich\Documents\  nach   C:\User ... 

            CopyVonNach(App & "ProgramData\", ProDaten)
            CopyVonNach(App & "Documente\", DocPf)

            ' Clearing the flag here means the copy runs once per successful install.
            Reg.Schreiben("O_EI", "BeimStartPrüfen1", False)

        Catch ex As Exception

            MsgBox("Unbekannter Fehler beim installieren der 'Userdateien'!", , "Install Error")
            ' The flag is set back to True so the next startup tries the copy again.
            Reg.Schreiben("O_EI", "BeimStartPrüfen1", True)

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the whole tree under vonPf into nachPf, overwriting existing files, and rethrows any
    ''' error to the caller.
    ''' </summary>
    Private Sub CopyVonNach(ByVal vonPf As String, ByVal nachPf As String)

        Dim index As Short, nachDirName As String

        ' A program folder without this payload (here ProgramData\) has nothing to copy.
        If Directory.Exists(vonPf) = False Then Exit Sub
        Try
            If Directory.Exists(nachPf) = False Then Directory.CreateDirectory(nachPf)

            ' All folders are created before any file is copied, so each target folder exists when
            ' File.Copy runs.
            Dim liste As Array = Directory.GetDirectories(vonPf, "*.*", SearchOption.AllDirectories)

            For index = 0 To liste.Length - 1

                ' The relative path is found by cutting off the source prefix, so vonPf must end
                ' with a separator: "C:\A\ProgramData\" and "C:\A\ProgramData\x\y.txt" give
                ' "x\y.txt", which is then appended directly to nachPf.
                nachDirName = liste(index).ToString.Substring(vonPf.Length)
                If Directory.Exists(nachPf & nachDirName) = False Then Directory.CreateDirectory(nachPf & nachDirName)

            Next
            ' Neu 4.11.2021
            liste = Directory.GetFiles(vonPf, "*.*", SearchOption.AllDirectories)

            For index = 0 To liste.Length - 1

                nachDirName = liste(index).ToString.Substring(vonPf.Length)
                ' True overwrites files that already exist in the target.
                File.Copy(liste(index).ToString, nachPf & nachDirName, True)

            Next
        Catch ex As Exception
            Throw
        End Try


    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        Dim strErg As String

        ' The HResult is matched as its decimal string, so the cases must be written as signed
        ' decimals.
        Select Case e.Exception.HResult.ToString

            Case "-2147023174"
                Meldung.FehlerAnzeige("Die Verbindung PM - Windows - BricsCAD wurde unterbrochen." & vbCrLf & "Starten Sie BricsCAD und PM neu.", "I")
                ' Clearing the shared object forces a new connection to be made on next use.
                BCadObj = Nothing

            Case "-2147467262"
                Meldung.FehlerAnzeige("Die Verbindung PM - Windows - Excel kann nicht aufgebaut werden." & vbCrLf & e.Exception.StackTrace.TrimStart(" "c).ToString, "I")

            Case Else

                HinweisBox.Starten(Color.Red, "Es ist ein Fehler aufgetreten.", "Der Fehler wird analysiert..." & e.Exception.HResult.ToString, Sp.A(38))
                Fu.Anhalten(2)

                strErg = "Fehler.................: " & e.Exception.Message & vbCrLf
                strErg = strErg & "  Fehlerdatum / -zeit..: " & My.Computer.Clock.GmtTime.ToString & vbCrLf
                strErg = strErg & "  Fehlernummer.........: " & e.Exception.HResult & vbCrLf
                strErg = strErg & "  Fehlerbeschreibung...: " & e.Exception.StackTrace.TrimStart(" "c) & vbCrLf

                ' Restarts only after the report has been stored; otherwise the report text is
                ' shown to the user instead.
                If Strato.ErrorFileSchreiben(strErg) Then

                    Meldung.FehlerAnzeige("Das Programm wird neu gestartet!", "A")

                    Fu.Anhalten(1)
                    HinweisBox.Schliesen()
                    Fu.Anhalten(1)

                    System.Windows.Forms.Application.Restart()

                Else

                    Meldung.FehlerAnzeige("Starten Sie das Programm neu!. Wenn der Fehler nocheinmal auftritt senden Sie uns die Fehlermeldung" & vbCrLf & vbCrLf & strErg, "A", "", Nothing, 850, 350, Drawing.ContentAlignment.TopLeft)

                    Fu.Anhalten(1)
                    HinweisBox.Schliesen()
                    Fu.Anhalten(1)

                End If


        End Select

    End Sub

End Class

End Namespace
