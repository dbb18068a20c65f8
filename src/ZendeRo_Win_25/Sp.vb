' Loads the user-interface strings for one language from a text file into module-wide string
' arrays that other code reads directly. AktuelleSpracheEinlesen builds the file name from Nr,
' scans the file for bracketed section headers, and hands each header's position to Einlesen,
' which copies the lines that follow into a new array. Nr must be set before the load is called,
' because it picks the file. Each array keeps whatever it held before until its own section is
' found in a loaded file.
Namespace ZendeRo_Win_25
Module Sp
    ''' <summary>
    ''' Language number placed in the file name, so Nr = 2 selects "SP2.txt" under the application
    ''' path; changing it has no effect until AktuelleSpracheEinlesen runs again.
    ''' </summary>
    Public Nr As Int16
    ''' <summary>
    ''' Each array below is filled from the file section whose header has the same name in brackets.
    ''' An array whose section is absent stays Nothing, or keeps the strings from an earlier load.
    ''' </summary>
    Public FLS() As String
    Public Ues() As String
    Public Bo() As String
    Public Ge() As String
    Public Nu() As String
    Public Se() As String
    Public Eins() As String
    Public Lin() As String
    Public SRA() As String
    Public Rad() As String
    Public Fas() As String
    Public OFZ() As String
    Public Text() As String
    Public FLT() As String
    Public Schw() As String
    Public Ka() As String
    Public Fre() As String
    Public Rae() As String
    Public Zen() As String
    Public Tol() As String
    Public PosER() As String
    Public PosEi() As String
    Public PosListe() As String
    Public PosSt() As String
    Public Sch() As String
    Public SSI() As String
    Public Mu() As String
    Public SI() As String
    Public SA() As String
    Public SS() As String
    Public SiRi() As String
    Public Fed() As String
    Public GS() As String
    Public Pro() As String
    Public Wälz() As String
    Public BZ() As String
    Public ZA() As String
    Public ZAA() As String
    Public ND() As String
    Public ZPv() As String
    Public Ra() As String
    Public An() As String
    Public ER() As String
    Public SV() As String
    Public CNC() As String
    Public La() As String
    Public LS() As String
    Public Sw() As String
    Public A() As String
    Public EiSt() As String
    Public Sprache() As String
    Public EG() As String
    Public Sich() As String
    Public Hilfe() As String
    Public Zoom() As String
    Public Fe() As String
    Public CAD() As String
    Public CADmenu() As String
    Public Mass() As String
    Public BuS() As String
    Public Ref() As String
    Public ATT() As String
    Public Des() As String
    Public DE() As String
    Public Bem() As String
    Public BT() As String
    Public AL3() As String
    Public BO3() As String
    Public GE3() As String
    Public GZ3() As String
    Public NT3() As String
    Public SE3() As String
    Public EI3() As String
    Public TE3() As String
    Public FR3() As String
    Public RA3() As String
    Public ZE3() As String
    Public BB3() As String
    Public GC3() As String
    Public OB() As String
    Public Te() As String
    Public RAL() As String
    Public BKS() As String

    ''' <summary>
    ''' Returns True once the file has been scanned, and False after showing a message box when the
    ''' file is missing or any step throws. The loop visits every line, including the entry lines
    ''' that Einlesen has already copied. If a header appears twice, the later section replaces the
    ''' earlier array.
    ''' </summary>
    Public Function AktuelleSpracheEinlesen() As Boolean
        Try
            ' The value returned by Reg.Lesen is used as a plain prefix, so it must already end
            ' with a path separator for the result to name a file inside that folder.
            Dim Datei As String = Reg.Lesen("Pfad", "App") & "SP" & Nr & ".txt"
            If My.Computer.FileSystem.FileExists(Datei) Then
                Dim Inhalt As String = My.Computer.FileSystem.ReadAllText(Datei)
                ' Splitting on line feed alone leaves a trailing carriage return on each line of a
                ' Windows-style file. The Trim calls here and in Einlesen remove it before headers
                ' are compared or entries stored.
                Dim Zeilen As Array = Inhalt.Split(Chr(10))
                For i = 0 To Zeilen.Length - 1 'Jede Zeile durchgehen
                    ' Only the whole trimmed line is compared, so a header must stand alone on its
                    ' line. Anything else, such as a count line or an entry line, falls through
                    ' without effect.
                    Select Case CStr(Zeilen(i)).Trim
                        Case "[FLS]" : FLS = Einlesen(Zeilen, i)
                        Case "[Ues]" : Ues = Einlesen(Zeilen, i)
                        Case "[Bo]" : Bo = Einlesen(Zeilen, i)
                        Case "[Ge]" : Ge = Einlesen(Zeilen, i)
                        Case "[Nu]" : Nu = Einlesen(Zeilen, i)
                        Case "[Se]" : Se = Einlesen(Zeilen, i)
                        Case "[Eins]" : Eins = Einlesen(Zeilen, i)
                        Case "[Lin]" : Lin = Einlesen(Zeilen, i)
                        Case "[SRA]" : SRA = Einlesen(Zeilen, i)
                        Case "[Rad]" : Rad = Einlesen(Zeilen, i)
                        Case "[Fas]" : Fas = Einlesen(Zeilen, i)
                        Case "[OFZ]" : OFZ = Einlesen(Zeilen, i)
                        Case "[Text]" : Text = Einlesen(Zeilen, i)
                        Case "[FLT]" : FLT = Einlesen(Zeilen, i)
                        Case "[Schw]" : Schw = Einlesen(Zeilen, i)
                        Case "[Ka]" : Ka = Einlesen(Zeilen, i)
                        Case "[Fre]" : Fre = Einlesen(Zeilen, i)
                        Case "[Rae]" : Rae = Einlesen(Zeilen, i)
                        Case "[Zen]" : Zen = Einlesen(Zeilen, i)
                        Case "[Tol]" : Tol = Einlesen(Zeilen, i)
                        ' The header is spelled "[PosEr]" while the field is PosER, so the file
                        ' must use this exact spelling.
                        Case "[PosEr]" : PosER = Einlesen(Zeilen, i)
                        Case "[PosEi]" : PosEi = Einlesen(Zeilen, i)
                        Case "[PosListe]" : PosListe = Einlesen(Zeilen, i)
                        Case "[PosSt]" : PosSt = Einlesen(Zeilen, i)
                        Case "[Sch]" : Sch = Einlesen(Zeilen, i)
                        Case "[SSI]" : SSI = Einlesen(Zeilen, i)
                        Case "[Mu]" : Mu = Einlesen(Zeilen, i)
                        Case "[SI]" : SI = Einlesen(Zeilen, i)
                        Case "[SA]" : SA = Einlesen(Zeilen, i)
                        Case "[SS]" : SS = Einlesen(Zeilen, i)
                        Case "[SiRi]" : SiRi = Einlesen(Zeilen, i)
                        Case "[Fed]" : Fed = Einlesen(Zeilen, i)
                        Case "[GS]" : GS = Einlesen(Zeilen, i)
                        Case "[Pro]" : Pro = Einlesen(Zeilen, i)
                        Case "[Wälz]" : Wälz = Einlesen(Zeilen, i)
                        Case "[BZ]" : BZ = Einlesen(Zeilen, i)
                        Case "[ZA]" : ZA = Einlesen(Zeilen, i)
                        Case "[ZAA]" : ZAA = Einlesen(Zeilen, i)
                        Case "[ND]" : ND = Einlesen(Zeilen, i)
                        Case "[ZPv]" : ZPv = Einlesen(Zeilen, i)
                        Case "[Ra]" : Ra = Einlesen(Zeilen, i)
                        Case "[An]" : An = Einlesen(Zeilen, i)
                        Case "[ER]" : ER = Einlesen(Zeilen, i)
                        Case "[SV]" : SV = Einlesen(Zeilen, i)
                        Case "[CNC]" : CNC = Einlesen(Zeilen, i)
                        Case "[La]" : La = Einlesen(Zeilen, i)
                        Case "[LS]" : LS = Einlesen(Zeilen, i)
                        Case "[Sw]" : Sw = Einlesen(Zeilen, i)
                        Case "[A]" : A = Einlesen(Zeilen, i)
                        Case "[EiSt]" : EiSt = Einlesen(Zeilen, i)
                        Case "[Sprache]" : Sprache = Einlesen(Zeilen, i)
                        Case "[EG]" : EG = Einlesen(Zeilen, i)
                        Case "[Sich]" : Sich = Einlesen(Zeilen, i)
                        Case "[Hilfe]" : Hilfe = Einlesen(Zeilen, i)
                        Case "[Zoom]" : Zoom = Einlesen(Zeilen, i)
                        Case "[Fe]" : Fe = Einlesen(Zeilen, i)
                        Case "[CAD]" : CAD = Einlesen(Zeilen, i)
                        Case "[CADmenu]" : CADmenu = Einlesen(Zeilen, i)
                        Case "[Mass]" : Mass = Einlesen(Zeilen, i)
                        Case "[BuS]" : BuS = Einlesen(Zeilen, i)
                        Case "[Ref]" : Ref = Einlesen(Zeilen, i)
                        Case "[ATT]" : ATT = Einlesen(Zeilen, i)
                        Case "[Des]" : Des = Einlesen(Zeilen, i)
                        Case "[DE]" : DE = Einlesen(Zeilen, i)
                        Case "[Bem]" : Bem = Einlesen(Zeilen, i)
                        Case "[BT]" : BT = Einlesen(Zeilen, i)
                        Case "[AL3]" : AL3 = Einlesen(Zeilen, i)
                        Case "[BO3]" : BO3 = Einlesen(Zeilen, i)
                        Case "[GE3]" : GE3 = Einlesen(Zeilen, i)
                        Case "[GZ3]" : GZ3 = Einlesen(Zeilen, i)
                        Case "[NT3]" : NT3 = Einlesen(Zeilen, i)
                        Case "[SE3]" : SE3 = Einlesen(Zeilen, i)
                        Case "[EI3]" : EI3 = Einlesen(Zeilen, i)
                        Case "[TE3]" : TE3 = Einlesen(Zeilen, i)
                        Case "[FR3]" : FR3 = Einlesen(Zeilen, i)
                        Case "[RA3]" : RA3 = Einlesen(Zeilen, i)
                        Case "[ZE3]" : ZE3 = Einlesen(Zeilen, i)
                        Case "[BB3]" : BB3 = Einlesen(Zeilen, i)
                        Case "[GC3]" : GC3 = Einlesen(Zeilen, i)
                        Case "[OB]" : OB = Einlesen(Zeilen, i)
                        Case "[Te]" : Te = Einlesen(Zeilen, i)
                        Case "[RAL]" : RAL = Einlesen(Zeilen, i)
                        Case "[BKS]" : BKS = Einlesen(Zeilen, i)
                    End Select
                Next i
                ' True only means no exception occurred. A file with no recognised headers still
                ' returns True and leaves every array unchanged.
                AktuelleSpracheEinlesen = True
            Else
                ' The message is given in both German and English because no language has been
                ' loaded yet, and the full path is shown so the missing file can be located.
                MsgBox("Fehler: Beim einlesen der Sprachedatei" & vbNewLine & "Error: When you read the language file" & vbNewLine & vbNewLine & vbNewLine & "<" & Datei & ">", vbSystemModal Or vbMsgBoxSetForeground, Nothing)
                AktuelleSpracheEinlesen = False
            End If
        Catch ex As Exception
            ' Also reached when a count line is not numeric or a section has fewer entry lines
            ' than its count promises, because Einlesen then throws.
            MsgBox("Fataler Fehler: Beim einlesen der Sprachedatei" & vbNewLine & "Fatal error: When you read the language file!", vbSystemModal Or vbMsgBoxSetForeground, Nothing)
            AktuelleSpracheEinlesen = False
        End Try
    End Function

    Private Function Einlesen(S As Array, I As Int16) As String()
        ' Implicit string-to-number conversion. A blank or non-numeric line throws here.
        Dim Anz As Integer = S(I + 1)
        ' VB sizes by upper bound, so Anz = 2 yields three slots, indexes 0 to 2.
        Dim S1(Anz) As String
        For j = 0 To Anz
            S1(j) = S(I + j + 2).trim
        Next j
        Einlesen = S1
    End Function

End Module
End Namespace
