' Checks the stored license code and holder name and fills the shared Definitionen.Programm state
' with the licensed flag, product variant, name text, expiry date and display heading.
' VersionsArtPrüfen reads AkCode and AkName through Reg, checks the code's format, derives an
' expected character sequence from a machine-bound string, compares a checksum and extracts an
' expiry from alternating positions. The machine-bound string comes from AnCodeErstellen (disk
' serial) or from the BricsCAD license key set by CAD.BricscadStartErmittelnLickey. Every failure
' jumps to one label, where an error marker is turned into a language text through Sp.Sich.
Imports System.Management
Imports System.Net.Mail

Imports BCAD = BricscadApp

Namespace ZendeRo_Win_25
Friend Class Si
    Public Key As String = "O_EI"
    ''' <summary>
    ''' Resets every Programm flag first, so a failed check never keeps a result from an earlier
    ''' call. The label section at the end runs on every path, including after a caught exception.
    ''' </summary>
    Public Shared Sub VersionsArtPrüfen()
        Dim AkCode As String = Reg.Lesen("O_EI", "AkCode")
        Dim Code, Trenn, Dreh As String
        Dim Fehler() As Short
        Dim Primis() As Short
        Dim AkInhaber As String = Reg.Lesen("O_EI", "AkName")
        Dim SumAK, UmrechnungsVal As Integer
        Dim ZeichenCode, Versatz, Max, Fehlleserverhinderung As Short
        Dim [cChar] As String
        Dim Bytes, Bytes2, VierüberSumme As Short

        ' Dashes are removed before any check, so the 35 to 45 length limits and all substring
        ' positions refer to the code without separators.
        AkCode = AkCode.Replace("-", "")
        Trenn = "   -   "
        Dreh = " "
        Trenn = ""
        Code = ""
        Definitionen.Programm.FestplattenAbhänig = False
        Definitionen.Programm.Lizenziert = False
        Definitionen.Programm.FehlerMeldung = ""
        ' A ProgArtWahl of -1 means no variant was recognised; the heading section below handles
        ' that case separately.
        Definitionen.Programm.ProgArtWahl = -1
        Definitionen.Programm.Namen = ""
        Definitionen.Programm.unbegrenzt = False
        Definitionen.Programm.HändlerVersion = False
        Definitionen.Programm.TestVersion = False

        ' Offset tables indexed by character position plus Bytes2. Primis serves characters from
        ' code 65 up, Fehler serves lower characters and also gives the start position of the
        ' expiry characters.
        Primis = {3,
                  4, 3, 4, 5, 6, 7, 0, 5, 6, 5, 6,
                  7, 8, 8, 10, 11, 12, 0, 1, 2, 0,
                  8, 8, 10, 11, 12, 8, 10, 11, 12, 0, 1,
                  2, 3, 4, 5, 8, 10, 11, 12, 6, 5, 6,
                  7, 8, 8, 10, 11, 12, 0, 1, 2, 0, 1,
                  5, 6, 7, 8, 7, 2, 0, 1, 2, 3, 4, 5, 6, 7, 8,
                  7, 8, 8, 10, 11, 12, 8, 10, 11, 12, 0}
        Fehler = {1, 2, 3, 5, 4, 5, 4, 1, 2, 3, 4,
                  2, 1, 2, 3, 1, 2, 3, 2, 1, 3, 2,
                  3, 4, 1, 5, 4, 3, 2, 3, 4, 5, 3,
                  4, 5, 2, 4, 3, 2, 1, 2, 3, 4, 1,
                  5, 4, 3, 2, 3, 4, 5, 1, 4, 3, 2,
                  1, 4, 2, 5, 1, 4, 3, 2, 1, 5, 2,
                  3, 4, 5, 1, 4, 3, 2, 1, 3, 2, 3,
                  4, 5, 3, 4, 3, 2, 3, 1, 2, 3, 4,
                  5, 4, 5, 4, 3, 2, 1, 3}
        Try
            ' An empty holder name fails early because the name is part of the checksum below.
            If AkInhaber = "" Then ' Abfrage und Key erstellung ob jemand ohne eingegebenen Namen MAP Ausführt
                Definitionen.Programm.FehlerMeldung = "##15"
                GoTo ErstelleDspVersText
            End If
            If AkCode.Length < 35 Then
                Definitionen.Programm.FehlerMeldung = "##1"
                GoTo ErstelleDspVersText
            End If
            If AkCode.Length > 45 Then
                Definitionen.Programm.FehlerMeldung = "##2"
                GoTo ErstelleDspVersText
            End If
            ' The code must start with "AK"; a code starting with "AN" gets its own message
            ' instead of the general prefix error.
            If AkCode.Substring(0, 2) = "AN" Then
                Definitionen.Programm.FehlerMeldung = "##4"
                GoTo ErstelleDspVersText
            End If
            If AkCode.Substring(0, 2) <> "AK" Then
                Definitionen.Programm.FehlerMeldung = "##5"
                GoTo ErstelleDspVersText
            End If
            ' Characters 2 and 3 must equal the assembly's major version, so major 25 requires
            ' "AK25". The same value becomes VierüberSumme and shifts the table index further
            ' down.
            If AkCode.Substring(2, 2) <> My.Application.Info.Version.Major.ToString() Then
                Definitionen.Programm.FehlerMeldung = "##3"
                GoTo ErstelleDspVersText
            End If
            VierüberSumme = CInt(AkCode.Substring(2, 2))


            ' Characters 5 to 8 choose the variant, which sets the start offset Bytes2,
            ' ProgArtWahl and, for two cases, a flag and a name prefix.
            Select Case AkCode.Substring(5, 4)
                Case "DEXX"
                    Bytes2 = 4
                    Definitionen.Programm.ProgArtWahl = 2
                    Definitionen.Programm.TestVersion = True
                    Definitionen.Programm.Namen = Sp.Sich(11) & " / "
                Case "PM2D"
                    Bytes2 = 7
                    Definitionen.Programm.ProgArtWahl = 0
                Case "PM3D"
                    Bytes2 = 14
                    Definitionen.Programm.ProgArtWahl = 1
                Case "PM3Q"
                    Bytes2 = 19
                    Definitionen.Programm.ProgArtWahl = 2
                Case "PMXX"
                    Bytes2 = 25
                    Definitionen.Programm.ProgArtWahl = 2
                    Definitionen.Programm.HändlerVersion = True
                    Definitionen.Programm.Namen = Sp.Sich(21) & " / "
                Case Else
                    Definitionen.Programm.FehlerMeldung = "##6"
                    GoTo ErstelleDspVersText
            End Select
            ' Character 9 chooses the binding: F binds to the disk, B and N use the BricsCAD key.
            ' Each lowers Bytes2 by a different amount.
            Select Case AkCode.Substring(9, 1)
                Case "F"
                    Bytes2 -= 1
                    Definitionen.Programm.FestplattenAbhänig = True
                    Definitionen.Programm.Namen &= Sp.Sich(55) & " / " & Sp.Sich(76) & " / " & Sp.Sich(31)
                Case "B"
                    Bytes2 -= 3
                    Definitionen.Programm.Namen &= Sp.Sich(55) & " / " & Sp.Sich(76) & " / " & Sp.Sich(32)
                Case "N"
                    Bytes2 -= 2
                    Definitionen.Programm.Namen &= Sp.Sich(55) & " / " & Sp.Sich(75) & " / " & Sp.Sich(32)
                Case Else
                    Definitionen.Programm.FehlerMeldung = "##7"
                    GoTo ErstelleDspVersText
            End Select
            ' Key generator von BricsCAD Ansicht für BricsCad und Deutsch-MAP
            Dim HgwCode = ""
            ' Disk-bound codes use AnCodeErstellen without its first seven characters ("ANAL", two
            ' version digits and the dash), reversed. Other codes use the BricsCAD license key,
            ' reversed, and an empty key fails with ##14.
            If Definitionen.Programm.FestplattenAbhänig Then
                HgwCode = AnCodeErstellen()
                HgwCode = StrReverse(HgwCode.Substring(7))
            Else
                CAD.BricscadStartErmittelnLickey()
                If Definitionen.Programm.LicKey = "" Then
                    Definitionen.Programm.FehlerMeldung = "##14"
                    GoTo ErstelleDspVersText
                End If
                HgwCode = Definitionen.Programm.LicKey
                HgwCode = StrReverse(HgwCode)
            End If

            ' After the dashes are removed, the first two characters are appended, so the sequence
            ' is two characters longer than its source.
            HgwCode = HgwCode.Replace("-", "")
            HgwCode &= HgwCode.Substring(0, 2)

            ' The offset moves by the version minus 19. Version 25 adds 6.
            Bytes2 += (VierüberSumme - 19)
            ' Each character is shifted by a table value. If adding the value would pass '9' (57)
            ' or 'Z' (90), the value is subtracted instead. The index Max + Bytes2 must stay
            ' inside the table; an index past its end throws and ends as ##12.
            For Max = 0 To HgwCode.Length - 1
                [cChar] = HgwCode.Substring(Max, 1)
                ZeichenCode = Asc([cChar])
                If ZeichenCode < 65 Then
                    Versatz = Fehler(Max + Bytes2)
                    If ZeichenCode + Versatz > 57 Then
                        Code &= Chr(ZeichenCode - Versatz)
                    Else
                        If ZeichenCode - Versatz < 48 Then
                            Code &= Chr(ZeichenCode + Versatz)
                        Else
                            Code &= Chr(ZeichenCode + Versatz)
                        End If
                    End If
                Else
                    Versatz = Primis(Max + Bytes2)
                    If ZeichenCode + Versatz > 90 Then
                        Code &= Chr(ZeichenCode - Versatz)
                    Else
                        If ZeichenCode - Versatz > 65 Then
                            Code &= Chr(ZeichenCode + Versatz)
                        Else
                            Code &= Chr(ZeichenCode + Versatz)
                        End If
                    End If
                End If
            Next
            ' Key dekodierung
            HgwCode = AkCode.Substring(AkCode.Length - 5)
            ' The last five characters, reversed, are read as hex into Sum1.
            HgwCode = StrReverse(HgwCode)
            Dim Sum1 As Integer = Convert.ToInt32(HgwCode, 16)
            ' SumAK adds the character codes of the rest of the code, then each holder-name
            ' character weighted by its position, with the first weighted 0. Any mismatch gives
            ' ##8.
            SumAK = 0
            HgwCode = AkCode.Substring(0, AkCode.Length - 5)
            For UmrechnungsVal = 0 To HgwCode.Length - 1
                SumAK += Asc(HgwCode.Substring(UmrechnungsVal, 1))
            Next
            Fehlleserverhinderung = 0
            For UmrechnungsVal = 0 To AkInhaber.Length - 1
                SumAK += Asc(AkInhaber.Substring(UmrechnungsVal, 1)) * Fehlleserverhinderung
                Fehlleserverhinderung += 1
            Next
            If Sum1 <> SumAK Then
                Definitionen.Programm.FehlerMeldung = "##8"
                GoTo ErstelleDspVersText
            End If
            ' Bytes is the start position inside the middle part of the code. Six characters at
            ' every second position from there form the expiry, and all other characters collect
            ' in Trenn for the comparison with Code.
            Bytes = Fehler(Bytes2)
            Fehlleserverhinderung = 0
            HgwCode = ""
            Fehlleserverhinderung = 0
            If Definitionen.Programm.FestplattenAbhänig Then
                ' The middle part starts at position 10 and has 20 characters for disk-bound codes
                ' and 30 otherwise.
                AkCode = AkCode.Substring(10, 20)
            Else
                AkCode = AkCode.Substring(10, 30)
            End If

            For Max = 0 To AkCode.Length - 1
                If Max = Bytes Then
                    If Fehlleserverhinderung < 6 Then
                        HgwCode &= AkCode.Substring(Max, 1)
                        Bytes += 2
                        Fehlleserverhinderung += 1
                    Else
                        Trenn &= AkCode.Substring(Max, 1)
                    End If
                Else
                    Trenn &= AkCode.Substring(Max, 1)
                End If
            Next
            ' One fixed six-character value marks an unlimited license. That case skips the
            ' expiry, the internet check and the Trenn/Code comparison.
            If HgwCode = "471BE5" Then
                Definitionen.Programm.unbegrenzt = True
            Else
                Definitionen.Programm.unbegrenzt = False
                HgwCode = StrReverse(HgwCode)
                ' Otherwise the six characters are reversed, read as hex and placed into a decimal
                ' digit string. With the fixed addend, that number gives the DateTime ticks of the
                ' expiry.
                HgwCode = "6" & Convert.ToInt32(HgwCode, 16) & "0000000000"
                Definitionen.Programm.AblaufDatum = New Date(CDbl(HgwCode) + 103990000000)
                ' The expiry is only compared with AkInternetDatum. Without internet access or
                ' time, ##10 fails even a valid code.
                If Fu.InternetOk() And Fu.InternetZeit() Then
                    If Definitionen.Programm.AblaufDatum.Ticks < Definitionen.Programm.AkInternetDatum.Ticks Then
                        Definitionen.Programm.FehlerMeldung = "##9"
                        GoTo ErstelleDspVersText
                    End If
                Else
                    Definitionen.Programm.FehlerMeldung = "##10"
                    GoTo ErstelleDspVersText
                End If
                If Trenn <> Code Then
                    Definitionen.Programm.FehlerMeldung = "##11"
                    GoTo ErstelleDspVersText
                End If
            End If
            Definitionen.Programm.Lizenziert = True
        Catch ex As Exception
            ' Any exception ends as ##12, for example non-hex text passed to Convert.ToInt32 or a
            ' substring past the code's end.
            Definitionen.Programm.FehlerMeldung = "##12"
        End Try
ErstelleDspVersText:
        ' Turns each marker into its language text. On success the message stays empty.
        Select Case Definitionen.Programm.FehlerMeldung
            Case "##1"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(77)
            Case "##2"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(78)
            Case "##3"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(79)
            Case "##4"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(80)
            Case "##5"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(81)
            Case "##6"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(82)
            Case "##7"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(83)
            Case "##8"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(84)
            Case "##9"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(85)
            Case "##10"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(86)
            Case "##11"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(87)
            Case "##12"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(88)
            Case "##13"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(89)
            Case "##14"
                Definitionen.Programm.FehlerMeldung = Sp.Sich(90) & vbNewLine & Sp.Sich(91)
            Case "##15"
                Definitionen.Programm.FehlerMeldung = "Es wurde kein Lizenzierungsnamen eingegeben"
        End Select

        ' A ProgArtWahl of -1 also sets unbegrenzt, so no expiry is appended to the heading of an
        ' unrecognised code.
        Select Case Definitionen.Programm.ProgArtWahl
            Case -1
                Definitionen.Programm.Überschrift = " " & Sp.Sich(23)
                Definitionen.Programm.unbegrenzt = True
            Case 0
                Definitionen.Programm.Überschrift = " " & Sp.Sich(52)
            Case 1
                Definitionen.Programm.Überschrift = " " & Sp.Sich(53)
            Case 2
                Definitionen.Programm.Überschrift = " " & Sp.Sich(54)
        End Select
        ' When the code is not licensed, the collected name text is replaced by the unlicensed
        ' text.
        If Not Definitionen.Programm.Lizenziert Then Definitionen.Programm.Namen = Sp.Sich(23)
        If Definitionen.Programm.HändlerVersion Then Definitionen.Programm.Überschrift &= "   " & Sp.Sich(21)
        If Definitionen.Programm.TestVersion Then Definitionen.Programm.Überschrift &= "   " & Sp.Sich(11)
        ' The expiry date appears only when the license is valid and not unlimited.
        If Not Definitionen.Programm.unbegrenzt And Definitionen.Programm.Lizenziert Then Definitionen.Programm.Überschrift &= " " & Sp.Sich(12) & " " & Definitionen.Programm.AblaufDatum

    End Sub

    ''' <summary>
    ''' Takes the first WMI logical disk with DriveType 3 (local disk) and reads its
    ''' VolumeSerialNumber as hex. The decimal result is padded or trimmed to 12 digits. Digits are
    ''' then read from position 12 back to 1, and each digit d at position p becomes the character
    ''' with code d + 64 + p, so a 0 at position 12 gives 'L'. A dash goes in front of positions 8
    ''' and 4. Returns an empty string when no such disk exists or on any error.
    ''' </summary>
    Public Shared Function AnCodeErstellen() As String
        Dim SearchPattern As String = "SELECT * FROM Win32_LogicalDisk"
        Dim MaxLän As Short
        Dim WmiSearcher As New ManagementObjectSearcher("root\CIMV2", SearchPattern)
        Try
            Dim Sers, Ser As String
            Sers = ""
            Ser = ""
            For Each WmiObject As ManagementObject In WmiSearcher.Get
                If WmiObject.Item("DriveType") = 3 Then
                    Sers = WmiObject.Item("VolumeSerialNumber")
                    ' The volume serial is hex text. It is stored back as its decimal digits so
                    ' each digit can feed the character step below.
                    Sers = (Convert.ToInt64(Sers, 16))
                    Sers = Sers.ToString.PadLeft(12, "0")
                    If Sers.Length > 12 Then Sers = Sers.Substring(Sers.Length - 12, 12)
                    Exit For
                End If
            Next
            If Sers = "" Then Return ""
            For MaxLän = 12 To 1 Step -1
                If MaxLän = 4 Or MaxLän = 8 Then Ser &= "-"
                Ser &= Chr(Mid(Sers, MaxLän, 1) + 64 + MaxLän)
            Next
            Return "ANAL" & My.Application.Info.Version.Major.ToString() & "-" & Ser
        Catch ex As Exception
            Return ""
        End Try

    End Function

End Class
End Namespace
