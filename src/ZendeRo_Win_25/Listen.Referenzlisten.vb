' Loads, saves and searches two reference lists of parts. One is the program list,
' TeileNummern.txt under the "APP" path. The other is the customer list,
' KundenListe\KundenNummern.txt under the "ProgrammDaten" path. Data moves between these text
' files and DataGridView controls. Each line is one record: its fields are joined by ChrW(8214),
' and field 0 is always the part number. The reading, writing and search code must agree on field
' positions. The two search functions keep the file lines in the shared RefListeProgrammDaten and
' RefListeKundenDaten arrays and reread a file only when forced or when its array is Nothing.
Imports System.Runtime.InteropServices.Marshal
Imports System.IO
Imports Renci.SshNet
Imports System.Management
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlTextQualifier
Imports System.Runtime.InteropServices
Imports ZendeRo_Win_25

Namespace ZendeRo_Win_25
Partial Module Listen

    ''' <summary>
    ''' Appends one grid row per line of TeileNummern.txt without clearing rows already present.
    ''' Field 1 holds the norm index, shown as its Sp.Ref text in ProNorm0 and kept as a number in
    ''' that cell's Tag. Fields 2 to 6 fill ProNorm1 to ProNorm5, and fields 7 and 8 fill the two
    ''' descriptions.
    ''' </summary>
    Public Sub ProgrammRefListeLesen(ByVal Liste As DataGridView)
        Dim FName As String
        Dim alleZeilen As Array
        Dim einzelZeile As Array
        Dim ZeilenNr As Short

        Try
            FName = Reg.Lesen("Pfad", "APP") & "TeileNummern.txt"
            If File.Exists(FName) Then
                ' Autosizing is off while rows are added and set back to AllCells at the end, so
                ' column widths are worked out once rather than for every added row.
                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                alleZeilen = File.ReadAllLines(FName)    'Lies erst mal alles
                For ZeilenNr = 0 To alleZeilen.Length - 1 'für alle Zeilen

                    ' Lines saved by ProgrammRefListeSchreiben end with a separator, so a full
                    ' line splits into ten parts with the last one empty; a line with fewer than
                    ' nine parts throws and goes to the Catch.
                    einzelZeile = alleZeilen(ZeilenNr).ToString.Split(ChrW(8214))
                    Dim NeueZeilenNr As Short = Liste.Rows.Add 'Neue Zeile

                    Liste.Rows.Item(NeueZeilenNr).Cells("ProTeileNr").Value = einzelZeile(0).ToString
                    Dim Text As String = ""
                    ' Index 0 only shows a message and leaves ProNorm0 empty. Any value outside 0
                    ' to 5 also leaves it empty, and a non-numeric field 1 throws.
                    Select Case CInt(einzelZeile(1))
                        Case 0
                            MsgBox("Fehler beim lesen der " & FName)
                        Case 1
                            Text = Sp.Ref(1)
                        Case 2
                            Text = Sp.Ref(2)
                        Case 3
                            Text = Sp.Ref(3)
                        Case 4
                            Text = Sp.Ref(4)
                        Case 5
                            Text = Sp.Ref(5)
                    End Select

                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm0").Value = Text
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm0").Tag = CInt(einzelZeile(1))
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm1").Value = einzelZeile(2).ToString
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm2").Value = einzelZeile(3).ToString
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm3").Value = einzelZeile(4).ToString
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm4").Value = einzelZeile(5).ToString
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProNorm5").Value = einzelZeile(6).ToString
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProBezeichnung1").Value = einzelZeile(7).ToString
                    Liste.Rows.Item(NeueZeilenNr).Cells("ProBezeichnung2").Value = einzelZeile(8).ToString

                Next
                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Else
                MsgBox("Fehler Datei nicht gefunden." & Chr(13) & Chr(10) & FName)
            End If

        Catch ex As Exception
            ' Rows added before the failing line stay in the grid, and ZeilenNr is the zero-based
            ' index of that line; autosizing stays off because the reset to AllCells is skipped.
            MsgBox("Fehler in der Datei. In Zeile" & ZeilenNr.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites TeileNummern.txt from the grid, one line per row, and on the way normalises the
    ''' ProNorm0 text and Tag in the grid itself.
    ''' </summary>
    Public Sub ProgrammRefListeSchreiben(ByVal Liste As DataGridView)
        Dim FName As String = Reg.Lesen("Pfad", "APP") & "TeileNummern.txt"
        If File.Exists(FName) Then File.Delete(FName)
        ' The bound Rows.Count - 2 leaves out the grid's last row, taken to be the empty new-entry
        ' row; with only that row the array is empty and an empty file is written.
        Dim ListenAusgabe(Liste.Rows.Count - 2) As String 'Wg Füllzeile, alle eintragen.


        For I As Short = 0 To Liste.Rows.Count - 2
            With Liste.Rows(I)
                If .Cells("ProTeileNr").Value Is Nothing Then
                    ' Every field is followed by a separator, and an empty cell gives the
                    ' separator alone. Using S for the separator, part A1 with norm 2 and nothing
                    ' else becomes A1S2SSSSSSSS.
                    ListenAusgabe(I) = ChrW(8214)
                Else
                    ListenAusgabe(I) = .Cells("ProTeileNr").Value.ToString & ChrW(8214)
                End If

                Dim Norm As Short = 0
                Dim Text As String = ""
                ' Comparing the cell value with = Nothing is also true for an empty string, so an
                ' empty cell and an unset cell both get the first norm text and index 1.
                If .Cells("ProNorm0").Value = Nothing Then  'Wenn noch nichts eingetragen, dann mit Normne vom Kunden füllen
                    .Cells("ProNorm0").Value = Sp.Ref(1)
                    .Cells("ProNorm0").Tag = 1
                    Norm = 1
                Else
                    ' The cell text is checked against Sp.Ref(1) to Sp.Ref(5) in that order, and
                    ' the first equal entry gives the index, so if two entries share one text the
                    ' lower index wins.
                    Select Case .Cells("ProNorm0").Value.ToString
                        Case Sp.Ref(1)
                            Norm = 1
                            Text = Sp.Ref(1)
                        Case Sp.Ref(2)
                            Norm = 2
                            Text = Sp.Ref(2)
                        Case Sp.Ref(3)
                            Norm = 3
                            Text = Sp.Ref(3)
                        Case Sp.Ref(4)
                            Norm = 4
                            Text = Sp.Ref(4)
                        Case Sp.Ref(5)
                            Norm = 5
                            Text = Sp.Ref(5)
                        ' An unknown text is shown as Sp.Ref(1) but saved with index 0.
                        ' ProgrammRefListeLesen reports that index as a read error on the next
                        ' load, and RefListeProgrammSuchen then takes field 1, the index itself,
                        ' as the drawing number.
                        Case Else
                            MsgBox("Wert gibt es nicht, auf Vorgabe gesetzt")
                            Norm = "0"
                            Text = Sp.Ref(1)
                    End Select
                    .Cells("ProNorm0").Value = Text
                    .Cells("ProNorm0").Tag = Norm
                End If

                ListenAusgabe(I) &= Norm.ToString & ChrW(8214)

                If .Cells("ProNorm1").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else

                    ListenAusgabe(I) &= .Cells("ProNorm1").Value.ToString & ChrW(8214)
                End If
                If .Cells("ProNorm2").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("ProNorm2").Value.ToString & ChrW(8214)
                End If
                If .Cells("ProNorm3").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("ProNorm3").Value.ToString & ChrW(8214)
                End If
                If .Cells("ProNorm4").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("ProNorm4").Value.ToString & ChrW(8214)
                End If
                If .Cells("ProNorm5").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("ProNorm5").Value.ToString & ChrW(8214)
                End If

                If .Cells("ProBezeichnung1").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else

                    ListenAusgabe(I) &= .Cells("ProBezeichnung1").Value.ToString & ChrW(8214)
                End If

                If .Cells("ProBezeichnung2").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else

                    ListenAusgabe(I) &= .Cells("ProBezeichnung2").Value.ToString & ChrW(8214)
                End If
            End With
        Next I


        ' RefListeProgrammDaten is not reset here, so searches keep the old contents until
        ' RefListeProgrammSuchen is called with InJedemFallLaden True.
        File.WriteAllLines(FName, ListenAusgabe)
    End Sub


    ''' <summary>
    ''' Replaces the grid content with the customer list. A missing file leaves the grid as it was,
    ''' and any exception is swallowed without a message, which can leave the grid partly filled
    ''' with autosizing off.
    ''' </summary>
    Public Sub KundenRefListeLesen(ByVal Liste As DataGridView)
        Try
            Dim FName As String = Reg.Lesen("Pfad", "ProgrammDaten") & "KundenListe\KundenNummern.txt"
            If File.Exists(FName) Then
                Dim KundenRef As Array
                KundenRef = File.ReadAllLines(FName)

                Dim einzelZeile As Array
                Dim NeueZeilenNr As Short
                Dim dGVC As DataGridViewComboBoxCell

                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

                ' Counts down and removes every row except the last one, the new-entry row; going
                ' from the end keeps the indices of the rows still to be removed valid.
                For ZeilenNr As Short = Liste.Rows.Count - 2 To 0 Step -1
                    Liste.Rows.Remove(Liste.Rows(ZeilenNr))
                Next
                For ZeilenNr As Short = 0 To KundenRef.Length - 1 'für alle Zeilen

                    ' Fields 2, 15 and 16 are not shown in the grid, but positions are kept, so
                    ' each line needs at least 18 parts.
                    einzelZeile = KundenRef(ZeilenNr).ToString.Split(ChrW(8214))

                    NeueZeilenNr = Liste.Rows.Add() 'Neue Zeile
                    With Liste.Rows(NeueZeilenNr)
                        .Cells("KuTeileNr").Value = einzelZeile(0).ToString
                        .Cells("KuTeileMaß").Value = einzelZeile(1).ToString
                        .Cells("KuZeichnungsNr").Value = einzelZeile(3).ToString
                        .Cells("KuBezeichnung1").Value = einzelZeile(4).ToString
                        .Cells("KuBezeichnung2").Value = einzelZeile(5).ToString
                        .Cells("KuStückzahl").Value = einzelZeile(6).ToString
                        .Cells("KuLänge").Value = einzelZeile(7).ToString
                        .Cells("KuBreite").Value = einzelZeile(8).ToString
                        .Cells("KuHöhe").Value = einzelZeile(9).ToString
                        dGVC = .Cells("KuLängenEinheit")
                        .Cells("KuLängenEinheit").Value = einzelZeile(10).ToString
                        .Cells("KuGewicht").Value = einzelZeile(11).ToString
                        dGVC = .Cells("KuGewichtsEinheit")
                        .Cells("KuGewichtsEinheit").Value = einzelZeile(12).ToString
                        .Cells("KuPreis").Value = einzelZeile(13).ToString
                        dGVC = .Cells("KuPreisEinheit")
                        .Cells("KuPreisEinheit").Value = einzelZeile(14).ToString
                        .Cells("KuBemerkung").Value = einzelZeile(17).ToString
                    End With
                Next
                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the customer list with 18 separator-ended fields per line, 19 parts after a split.
    ''' Positions 2, 15 and 16 are always written empty so that the other fields keep the indices
    ''' used by KundenRefListeLesen and RefListeKundenSuchen.
    ''' </summary>
    Public Sub KundenRefListeSchreiben(ByVal Liste As DataGridView)
        Dim FName As String = Reg.Lesen("Pfad", "ProgrammDaten") & "KundenListe\KundenNummern.txt"
        If File.Exists(FName) Then File.Delete(FName)
        Dim ListenAusgabe(Liste.Rows.Count - 2) As String 'Wg Füllzeile, alle eintragen.

        For I As Short = 0 To Liste.Rows.Count - 2
            With Liste.Rows(I)
                If .Cells("KuTeileNr").Value Is Nothing Then
                    ListenAusgabe(I) = ChrW(8214)
                Else
                    ' The array element starts as Nothing, which & treats as an empty string, so
                    ' &= here works the same as a plain assignment.
                    ListenAusgabe(I) &= .Cells("KuTeileNr").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuTeileMaß").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuTeileMaß").Value.ToString & ChrW(8214)
                End If

                ' Empty field 2, which the grid has no column for.
                ListenAusgabe(I) &= ChrW(8214)
                If .Cells("KuZeichnungsNr").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuZeichnungsNr").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuBezeichnung1").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuBezeichnung1").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuBezeichnung2").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuBezeichnung2").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuStückzahl").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuStückzahl").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuLänge").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuLänge").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuBreite").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuBreite").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuHöhe").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuHöhe").Value.ToString & ChrW(8214)
                End If


                If .Cells("KuLängenEinheit").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuLängenEinheit").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuGewicht").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuGewicht").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuGewichtsEinheit").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuGewichtsEinheit").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuPreis").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuPreis").Value.ToString & ChrW(8214)
                End If
                If .Cells("KuPreisEinheit").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuPreisEinheit").Value.ToString & ChrW(8214)
                End If
                ' Empty fields 15 and 16, placed before the remark in field 17.
                ListenAusgabe(I) &= ChrW(8214) & ChrW(8214)

                If .Cells("KuBemerkung").Value Is Nothing Then
                    ListenAusgabe(I) &= ChrW(8214)
                Else
                    ListenAusgabe(I) &= .Cells("KuBemerkung").Value.ToString & ChrW(8214)
                End If
            End With
        Next I


        File.WriteAllLines(FName, ListenAusgabe)
        ' Clearing the cached lines makes the next RefListeKundenSuchen reread the file just
        ' written.
        RefListeKundenDaten = Nothing
    End Sub

    ''' <summary>
    ''' Searches the cached program list for TeileNr and returns a PosNrSatz with Fehler False on a
    ''' match, or True when nothing matches or no data could be loaded.
    ''' </summary>
    Public Function RefListeProgrammSuchen(ByVal TeileNr As String, ByVal InJedemFallLaden As Boolean) As PosNrSatz
        Dim Ergebnis As New PosNrSatz
        Dim FName As String
        Dim I As Short
        Dim einzelZeile As Array

        ' With no cached data a load is forced, whatever the caller passed.
        If RefListeProgrammDaten Is Nothing Then InJedemFallLaden = True
        If InJedemFallLaden Then
            FName = Reg.Lesen("Pfad", "App") & "TeileNummern.txt"
            If File.Exists(FName) Then
                RefListeProgrammDaten = File.ReadAllLines(FName)
            Else
                ' If the file is missing but an earlier load exists, the search goes on over the
                ' old contents after the message.
                MsgBox("Nicht vorhanden. " & FName)
                If RefListeProgrammDaten Is Nothing Then
                    Ergebnis.Fehler = True
                    Return Ergebnis
                End If
            End If
        End If

        For I = 0 To RefListeProgrammDaten.Length - 1
            einzelZeile = RefListeProgrammDaten(I).ToString.Split(ChrW(8214))
            ' The first line whose field 0 equals TeileNr wins; later lines with the same part
            ' number are never reached.
            If einzelZeile(0) = TeileNr Then

                Ergebnis.Bezeichnung1 = einzelZeile(7)
                Ergebnis.Bezeichnung2 = einzelZeile(8)
                ' Field 1 is the norm index, so the drawing number is read from field index + 1,
                ' one of the ProNorm1 to ProNorm5 columns. For example, index 3 reads field 4, the
                ' ProNorm3 column.
                Ergebnis.ZeichnungNr = einzelZeile(CInt(einzelZeile(1)) + 1)
                ' Length, width and height come from fields 2 to 4, the same fields that
                ' ProgrammRefListeLesen shows as ProNorm1 to ProNorm3.
                Ergebnis.Länge = StringInDouble(einzelZeile(2))
                Ergebnis.Breite = StringInDouble(einzelZeile(3))
                Ergebnis.Höhe = StringInDouble(einzelZeile(4))
                Ergebnis.TeileNr = einzelZeile(0).ToString
                ' TeileMaß receives the norm index as text, not a measurement.
                Ergebnis.TeileMaß = einzelZeile(1).ToString
                Ergebnis.Fehler = False
                Return Ergebnis
            End If
        Next I
        Ergebnis.Fehler = True
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Searches the cached customer list for TeileNr and fills a PosNrSatz from the matching line,
    ''' with Fehler True when no line matches.
    ''' </summary>
    Public Function RefListeKundenSuchen(ByVal TeileNr As String, ByVal InJedemFallLaden As Boolean) As PosNrSatz
        Dim Ergebnis As New PosNrSatz
        Dim FName As String
        Dim I As Short
        Dim einzelZeile As Array

        If RefListeKundenDaten Is Nothing Then InJedemFallLaden = True
        If InJedemFallLaden Then
            FName = Reg.Lesen("Pfad", "ProgrammDaten") & "KundenListe\KundenNummern.txt"
            If File.Exists(FName) Then
                RefListeKundenDaten = File.ReadAllLines(FName)
            Else
                ' A missing file is created empty, so the cache becomes an empty array and the
                ' search returns Fehler True; the file then exists for later loads and saves.
                File.WriteAllText(FName, "")
                RefListeKundenDaten = File.ReadAllLines(FName)
            End If
        End If

        For I = 0 To RefListeKundenDaten.Length - 1
            einzelZeile = RefListeKundenDaten(I).ToString.Split(ChrW(8214))
            ' As in the program search, only the first line with this part number is used.
            If einzelZeile(0) = TeileNr Then
                Ergebnis.TeileNr = einzelZeile(0)
                Ergebnis.TeileMaß = einzelZeile(1)
                ' The whole unsplit line is kept as well, next to the parsed fields.
                Ergebnis.KundenRefDaten = RefListeKundenDaten(I)

                Ergebnis.ZeichnungNr = einzelZeile(3)
                Ergebnis.Bezeichnung1 = einzelZeile(4)
                Ergebnis.Bezeichnung2 = einzelZeile(5)
                Ergebnis.Stückzahl = StringInDouble(einzelZeile(6))
                Ergebnis.Länge = StringInDouble(einzelZeile(7))
                Ergebnis.Breite = StringInDouble(einzelZeile(8))
                Ergebnis.Höhe = StringInDouble(einzelZeile(9))
                Ergebnis.LängenEinheit = einzelZeile(10)
                Ergebnis.Gewicht = StringInDouble(einzelZeile(11))
                Ergebnis.GewichtsEinheit = einzelZeile(12)
                Ergebnis.Preis = StringInDouble(einzelZeile(13))
                Ergebnis.PreisEinheit = einzelZeile(14)
                ' Fields 15, 16 and 18 all go to NichtBelegt, so only field 18 is left. A line
                ' with fewer than 19 parts throws here, and with no Try in this function the
                ' exception reaches the caller.
                Ergebnis.NichtBelegt = einzelZeile(15)
                Ergebnis.NichtBelegt = einzelZeile(16)
                Ergebnis.Bemerkung = einzelZeile(17)
                Ergebnis.NichtBelegt = einzelZeile(18)


                Ergebnis.Fehler = False
                Return Ergebnis
            End If
        Next I
        Ergebnis.Fehler = True
        Return Ergebnis
    End Function

End Module
End Namespace
