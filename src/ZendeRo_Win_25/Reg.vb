Imports Microsoft.Win32
Imports BCAD = BricscadApp

Namespace ZendeRo_Win_25
''' <summary>
''' Registry access for the add-on. Settings live under HKEY_CURRENT_USER\Software\ASK_PowerMenu\25
''' plus keyName. The Ask methods use the separate ASK_ELDABEX branch.
''' </summary>
Friend Class Reg

    ''' <summary>
    ''' Liest einen Eintrag im Windows-Register
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    ''' <returns>Integer, String, Decimal</returns>
    Public Shared Function Lesen(keyName As String, valueName As String) As Object
        ' Returns Nothing when the key or the value is absent, so callers must handle Nothing as
        ' well as the stored types.
        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\ASK_PowerMenu\25\" & keyName, GespeicherterName(keyName, valueName), Nothing)
    End Function

    ''' <summary>
    ''' Gives the spelling under which the value is stored, so that names match regardless of case
    ''' as on Windows (Mono's file registry tells LicKey and LICKEY apart).
    ''' </summary>
    Private Shared Function GespeicherterName(keyName As String, valueName As String) As String
        Using Schlüssel = My.Computer.Registry.CurrentUser.OpenSubKey("Software\ASK_PowerMenu\25\" & keyName)
            If Schlüssel IsNot Nothing Then Return If(Schlüssel.GetValueNames.FirstOrDefault(Function(n) String.Equals(n, valueName, StringComparison.OrdinalIgnoreCase)), valueName)
        End Using
        Return valueName
    End Function

    ''' <summary>
    ''' Schreibt einen Eintrag ins Register. 
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    ''' <param name="value">Wert, Inhalt des Eintrags</param>
    ''' <returns>Boolean</returns>
    Public Shared Function Schreiben(keyName As String, valueName As String, value As Object) As Boolean
        Try
            ' SetValue creates missing keys along the path. Any failure is reported only as False.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ASK_PowerMenu\25\" & keyName, GespeicherterName(keyName, valueName), value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ein Wert wird nur geschrieben wenn er noch nicht vorhanden ist.
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    ''' <param name="value">Wert, Inhalt des Eintrags</param>
    ''' <returns>Boolean. Wahr definierte den Wert schon oder schreibt neu.</returns>
    Public Shared Function Vorgabe(keyName As String, valueName As String, value As Object) As Boolean
        Try
            ' Only an absent value counts as missing. An existing empty string or zero is kept.
            If Lesen(keyName, valueName) Is Nothing Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ASK_PowerMenu\25\" & keyName, valueName, value)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Es werden alle Programm-Settings gelöscht
    ''' AK bleibt erhalten
    ''' </summary>
    Public Shared Sub RegLösAll()
        ' AkCode and AkName are read before the tree is deleted so they can be written back
        ' afterwards.
        Dim strAkCode, strAkName, key As String
        key = "O_EI"
        strAkCode = Lesen(key, "AkCode")
        strAkName = Lesen(key, "AkName")

        If Meldung.FehlerAnzeige(Sp.Sich(57), "FJN", "", Nothing, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.Yes Then
            Try
                ' Deletes the whole version branch, including O_EI. False means no exception if
                ' the branch is already gone.
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\ASK_PowerMenu\25\", False)
                ' An absent value reads as Nothing, which VB compares equal to "", so the second
                ' question is skipped when neither value existed.
                If strAkCode <> "" Or strAkName <> "" Then
                    ' Only a No answer writes the licence values back. Otherwise they stay
                    ' deleted.
                    If Meldung.FehlerAnzeige(Sp.Sich(58), "FJN", "", Nothing, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.No Then
                        Schreiben(key, "AkCode", strAkCode)
                        Schreiben(key, "AkName", strAkName)
                    End If
                End If
            Catch ex As Exception
            End Try
            ' Asked even when deletion failed, because the catch above is empty.
            If Meldung.FehlerAnzeige("Soll das Programm neu gestartet werden?", "FJN", "", Nothing, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.Yes Then Application.Restart()
        End If

    End Sub

    ''' <summary>
    ''' Liest einen Eintrag im Windows Register Hive "HKEY_CURRENT_USER" Siehe SXAklesen
    ''' Unterschlüssel des Schlüssels ("SOFTWARE\ASK_ELDABEX\")
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    Public Shared Function AskLesen(keyName As String, valueName As String) As Object
        Dim Ergebnis As Object = Nothing
        Ergebnis = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\" & keyName, valueName, Nothing)
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Rückschreiben eines Eintrags im Windows Register Hive "HKEY_CURRENT_USER"
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    ''' <param name="value">Wert, Inhalt des Eintrags</param>
    Public Shared Function AskSchreiben(keyName As String, valueName As String, value As Object) As Boolean
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\" & keyName, valueName, value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Schreiben eines Eintrags unter "HKEY_CURRENT_USER" aber nur wenn gelöscht
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    ''' <param name="value">Wert, Inhalt des Eintrags</param>
    Public Shared Function AskVorgabe(keyName As String, valueName As String, value As Object) As Boolean
        Try
            Dim Lese As Object = AskLesen(keyName, valueName)
            ' Only an absent value counts as missing. An existing empty string or zero is kept.
            If Lese Is Nothing Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\" & keyName, valueName, value)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Diese Funktion liefert einen Wert aus der BricsCad-Registrierung bzw. leeren String wenn fehler
    ''' </summary>
    ''' <param name="keyName">Schlüsselname, Pfad der Einträge</param>
    ''' <param name="valueName">Unterschlüsselname, Name des Eintrags</param>
    ''' <returns>Value-Wert</returns>
    Public Shared Function BcadProfilesLesen(keyName As String, valueName As String) As String
        Dim Ergebnis, key, bcadversion, bcadprofile As String
        key = "HKEY_CURRENT_USER\Software\Bricsys\BricsCAD\V25x64\"
        ' CURVER names the sub-key of the current BricsCAD build below V25x64.
        bcadversion = My.Computer.Registry.GetValue(key, "CURVER", "")
        bcadprofile = My.Computer.Registry.GetValue(key & "\" & bcadversion & "\Profiles\", "CurProfile", "")
        ' An empty or missing CurProfile falls back to the profile named Default.
        If bcadprofile = "" Then bcadprofile = "Default"
        Try
            ' Gives "" when only the value is missing, and Nothing when the key path does not
            ' exist.
            Ergebnis = My.Computer.Registry.GetValue(key & "\" & bcadversion & "\Profiles\" & bcadprofile & "\" & keyName & "\", valueName, "")
        Catch ex As Exception
            MsgBox("###Fehler###500### in der BricsCAD-Registrierung")
            Return ""
        End Try
        Return Ergebnis
    End Function

End Class
End Namespace
