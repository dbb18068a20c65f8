' Builds fixed reference tables as text, picked by a standard name: ISO6411 forms R, A, B and C,
' DIN509 forms E, F, G and H, and one DIN650 table. Each function fills the same three fields of
' its result: a description, a header of column names joined by "|", and the data, where rows are
' separated by "♪" and cells by "|" in header order. Numbers are space-padded text with a decimal
' comma, so columns line up when shown. Nothing is kept between calls; every call builds fresh
' strings.
Namespace ZendeRo_Win_25
Partial Module Listen
    ''' <summary>
    ''' Returns the ISO6411 table whose case label equals Wahl exactly as written.
    ''' </summary>
    Public Function ZentrierbohrungsListen(ByVal Wahl As String) As Definitionen.LiZentr
        ' B prefixes the second and later description lines, so each Beschreibung reads as a title
        ' line followed by dash-led sub-lines.
        Dim B As String = "    -   "
        ' The result starts as Nothing, so a Wahl matching no case label comes back in that state,
        ' without description, header or data.
        ZentrierbohrungsListen = Nothing
        Select Case Wahl
            Case "ISO6411R"
                ' A title from Sp.Zen(1) and three sub-entries, each on its own line behind B;
                ' index 8 is shared with form A.
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(1) & vbNewLine & B & Sp.Zen(7) & vbNewLine & B & Sp.Zen(8) & vbNewLine & B & Sp.Zen(15)
                ' Four column names; every row below carries exactly four cells.
                ZentrierbohrungsListen.Überschrift = "d1|d2|t|a"
                ' Fourteen rows from d1 0,5 to 12,5, with no ♪ after the last, so splitting on ♪
                ' yields no empty final row. Example: " 0,5 | 1,06| 1,4|2" splits into " 0,5 ", "
                ' 1,06", " 1,4" and "2", matching d1, d2, t and a.
                ZentrierbohrungsListen.Daten =
                 " 0,5 | 1,06| 1,4" & "|2" & "♪" & " 0,8 | 1,7 | 1,5" & "|2,5" & "♪" &
                 " 1   | 2,12| 1,9" & "|3" & "♪" & " 1,25| 2,65| 2,3" & "|4" & "♪" &
                 " 1,6 | 3,35| 2,9" & "|5" & "♪" & " 2   | 4,25| 3,7" & "|6" & "♪" &
                 " 2,5 | 5,3 | 4,6" & "|7" & "♪" & " 3,15| 6,7 | 5,8" & "|9" & "♪" &
                 " 4   | 8,5 | 7,4" & "|11" & "♪" & " 5   |10,6 | 9,2" & "|14" & "♪" &
                 " 6,3 |13,2 |11,4" & "|18" & "♪" & " 8   |17   |14,7" & "|22" & "♪" &
                 "10   |21,2 |18,3" & "|28" & "♪" & "12,5 |26,5 |23,6" & "|36"
            Case "ISO6411A"
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(2) & vbNewLine & B & Sp.Zen(9) & vbNewLine & B & Sp.Zen(8) & vbNewLine & B & Sp.Zen(16)
                ZentrierbohrungsListen.Überschrift = "d1|d2|t|a"
                ' Same four columns as form R but eighteen rows, up to d1 50; some t values differ
                ' from form R at equal d1, e.g. d1 3,15 has t 5,9 here against 5,8 there.
                ZentrierbohrungsListen.Daten =
                 " 0,5 |  1,06| 1  | 2" & "♪" & " 0,8 |  1,7 | 1,5| 2,5" & "♪" &
                 " 1   |  2,12| 1,9| 3" & "♪" & " 1,25|  2,65| 2,3| 4" & "♪" &
                 " 1,6 |  3,35| 2,9| 5" & "♪" & " 2   |  4,25| 3,7| 6" & "♪" &
                 " 2,5 |  5,3 | 4,6| 7" & "♪" & " 3,15|  6,7 | 5,9| 9" & "♪" &
                 " 4   |  8,5 | 7,4| 11" & "♪" & " 5   | 10,6 | 9,2| 14" & "♪" &
                 " 6,3 | 13,2 |11,5| 18" & "♪" & " 8   | 17   |14,8| 22" & "♪" &
                 "10   | 21,2 |18,4| 28" & "♪" & "12,5 | 26,5 |23,6| 36" & "♪" &
                 "16   | 33,5 |30  | 45" & "♪" & "20   | 42,5 |37,5| 56" & "♪" &
                 "25   | 53   |47,5| 71" & "♪" & "31,5 | 67   |60  | 90" & "♪" &
                 "40   | 85   |75  |112" & "♪" & "50   |106   |95  |140"
            Case "ISO6411B"
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(3) & vbNewLine & B & Sp.Zen(9) & vbNewLine & B & Sp.Zen(10) & vbNewLine & B & Sp.Zen(17)
                ' Six columns: d3 and b join the d1, d2, t, a set, and each row below has six
                ' cells.
                ZentrierbohrungsListen.Überschrift = "d1|d2|d3|t|a|b"
                ZentrierbohrungsListen.Daten =
                " 1   |  2,12|  3,15|  2,2|  3,5|0,3" & "♪" &
                " 1,25|  2,65|  4   |  2,7|  4,5|0,4" & "♪" &
                " 1,6 |  3,35|  5   |  3,4|  5,5|0,5" & "♪" &
                " 2   |  4,25|  6,3 |  4,3|  6,6|0,6" & "♪" &
                " 2,5 |  5,3 |  8   |  5,4|  8,3|0,8" & "♪" &
                " 3,15|  6,7 | 10   |  6,8| 10  |0,9" & "♪" &
                " 4   |  8,5 | 12,5 |  8,6| 12,7|1,2" & "♪" &
                " 5   | 10,6 | 16   | 10,8| 15,6|1,6" & "♪" &
                " 6,3 | 13,2 | 18   | 12,9| 20  |1,4" & "♪" &
                " 8   | 17   | 22,4 | 16,4| 25  |1,6" & "♪" &
                "10   | 21,2 | 28   | 20,4| 31  |2" & "♪" &
                "12,5 | 26,5 | 33,5 | 25,6| 38  |2" & "♪" &
                "16   | 33,5 | 42,5 | 32,6| 48  |2,6" & "♪" &
                "20   | 42,5 | 53   | 40,5| 60  |3" & "♪" &
                "25   | 53   | 63   | 50,4| 75  |2,9" & "♪" &
                "31,5 | 67   | 80   | 63,8| 95  |3,8" & "♪" &
                "40   | 85   |100   | 79,3|118  |4,3" & "♪" &
                "50   |106   |125   |100,5|150  |5,5"
            Case "ISO6411C"
                ' Only two sub-lines follow the title here, one fewer than in the other three
                ' forms.
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(4) & vbNewLine & B & Sp.Zen(9) & vbNewLine & B & Sp.Zen(11)
                ' Seven columns, with d4 and d5 in place of d3.
                ZentrierbohrungsListen.Überschrift = "d1|d2|d4|d5|t|a|b"
                ZentrierbohrungsListen.Daten =
                " 1   |  2,12|  4,5|  5  |  1,9|  3,5| 0,4" & "♪" &
                " 1,25|  2,65|  5,3|  6  |  2,3|  4,5| 0,6" & "♪" &
                " 1,6 |  3,35|  6,3|  7,1|  2,9|  5,5| 0,7" & "♪" &
                " 2   |  4,25|  7,5|  8,5|  3,7|  6,6| 0,9" & "♪" &
                " 2,5 |  5,3 |  9  | 10  |  4,6|  8,3| 0,9" & "♪" &
                " 3,15|  6,7 | 11,2| 12,5|  5,9| 10  | 1,1" & "♪" &
                " 4   |  8,5 | 14  | 16  |  7,4| 12,7| 1,7" & "♪" &
                " 5   | 10,6 | 18  | 20  |  9,2| 15,6| 1,7" & "♪" &
                " 6,3 | 13,2 | 22,7| 25  | 11,5| 20  | 2,3" & "♪" &
                " 8   | 17   | 28  | 31,5| 14,8| 25  | 3  " & "♪" &
                "10   | 21,2 | 35,5| 40  | 18,7| 31  | 3,9" & "♪" &
                "12,5 | 26,5 | 45  | 50  | 23,6| 42,5| 4,3" & "♪" &
                "16   | 33,5 | 56  | 63  | 30  | 53  | 6,1" & "♪" &
                "20   | 42,5 | 71  | 80  | 37,5| 67  | 7,8" & "♪" &
                "25   | 53   | 90  |100  | 47,5| 85  | 8,7" & "♪" &
                "31,5 | 67   |112  |125  | 60  |106  |11,3" & "♪" &
                "40   | 85   |140  |160  | 75  |132  |17,3" & "♪" &
                "50   |106   |180  |200  | 95  |170  |17,3"
        End Select
        ZentrierbohrungsListen = ZentrierbohrungsListen
        Exit Function
    End Function
    ''' <summary>
    ''' Returns the DIN509 table named by Wahl, following the same pattern as
    ''' ZentrierbohrungsListen: the result starts as Nothing, so an unknown name yields an empty
    ''' result.
    ''' </summary>
    Public Function FreistichListen(ByVal Wahl As String) As Definitionen.LiFrei
        FreistichListen = Nothing
        Select Case Wahl
            Case "DIN509E"
                ' Two lines without the B indent: Sp.Fre(0) and a form entry, then a second form
                ' entry.
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(1) & vbNewLine & Sp.Fre(7)
                ' The first two header names come from Sp.Fre(11) and Sp.Fre(12) and head the two
                ' leading columns; the last column, eW, holds no number.
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|f|eW"
                ' Each row ends with "|" plus either nothing or "*", so the eW cell is empty or
                ' "*" and every row still has six cells. Example: "  1|  3|0,2|0,1|1,0|" gives "
                ' 1", "  3", "0,2", "0,1", "1,0" and "". A " - " in the second column is text in
                ' place of a number, so code parsing cells must allow for it.
                FreistichListen.Daten =
                    "  1|  3|0,2|0,1|1,0|♪" &
                    "  3| 18|0,4|0,2|2,0|♪" &
                    " 10| 18|0,6|0,2|2,0|♪" &
                    " 18| 80|0,6|0,3|2,5|♪" &
                    " 18| 80|0,8|0,3|2,5|♪" &
                    " 18| 50|1,0|0,2|2,5|*♪" &
                    " 80| - |1,0|0,4|4,0|♪" &
                    " 18| 50|1,2|0,2|2,5|*♪" &
                    " 80| - |1,2|0,4|4,0|*♪" &
                    " 50| 80|1,6|0,3|4,0|*♪" &
                    " 90|125|2,5|0,4|5,0|*♪" &
                    "125| - |4,0|0,5|7,0|*"
            Case "DIN509F"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(2) & vbNewLine & Sp.Fre(8)
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|t2|f|g|eW"
                ' The same rows as form E in the first three columns, with t2 and g added, giving
                ' eight cells per row including the eW marker.
                FreistichListen.Daten =
                    "  1|  3|0,2|0,1|0,1|1,0|0,9|♪" &
                    "  3| 18|0,4|0,2|0,2|2,0|1,1|♪" &
                    " 10| 18|0,6|0,2|0,1|2,0|1,4|♪" &
                    " 18| 80|0,6|0,3|0,2|2,5|2,1|♪" &
                    " 18| 80|0,8|0,3|0,2|2,5|2,4|♪" &
                    " 18| 50|1,0|0,2|0,1|2,5|1,8|*♪" &
                    " 80| - |1,0|0,4|0,3|4,0|3,2|♪" &
                    " 18| 50|1,2|0,2|0,1|2,5|2,0|*♪" &
                    " 80| - |1,2|0,4|0,3|4,0|3,4|*♪" &
                    " 50| 80|1,6|0,3|0,2|4,0|3,1|*♪" &
                    " 90|125|2,5|0,4|0,3|5,0|4,8|*♪" &
                    "125| - |4,0|0,5|0,3|7,0|6,4|*"
            Case "DIN509G"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(3) & vbNewLine & Sp.Fre(9)
                ' This header has no eW column, and g comes before f, the reverse of form F.
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|t2|g|f"
                ' A single row with no ♪ and no trailing marker; its seven cells match the seven
                ' header names.
                FreistichListen.Daten = "  3|  18|0,4|0,2|0,2|1,2|1,0"
            Case "DIN509H"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(4) & vbNewLine & Sp.Fre(10)
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|t2|g|f|eW"
                ' Two rows of eight cells; the eW marker is empty on the first and "*" on the
                ' second.
                FreistichListen.Daten = " 18|  80|0,8|0,3|0,05|1,1|2,0|♪" &
                                        " 18|  50|1,2|0,3|0,05|1,5|2,5|*"
        End Select
    End Function
    ''' <summary>
    ''' Takes no selector and always returns the same table, with a literal description instead of
    ''' one from Sp; it skips the Nothing reset because every field is assigned.
    ''' </summary>
    Public Function TNutenListen() As Definitionen.LiTnut
        TNutenListen.Beschreibung = "T-Nuten DIN650"
        TNutenListen.Überschrift = "a|b|c|h max|h min|n|r1|r2"
        ' Seventeen rows of eight cells matching the header; the ♪ sits inside each row literal,
        ' with none after the last row.
        TNutenListen.Daten = " 5|  10| 3| 10| 8|1,0|0,6|1,0♪" &
                             " 6|  11| 5| 13|11|1,0|0,6|1,0♪" &
                             " 8|14,5| 7| 18|15|1,0|0,6|1,0♪" &
                             "10|  16| 7| 21|17|1,0|0,6|1,0♪" &
                             "12|  19| 8| 25|20|1,0|0,6|1,0♪" &
                             "14|  23| 9| 28|23|1,6|0,6|1,6♪" &
                             "16|  27|11| 30|27|1,6|0,6|1,6♪" &
                             "18|  30|12| 36|30|1,6|1,0|1,6♪" &
                             "20|  34|14| 38|34|1,6|1,0|2,5♪" &
                             "22|  37|16| 45|38|1,6|1,0|2,5♪" &
                             "24|  42|18| 48|42|1,6|1,0|2,5♪" &
                             "28|  46|20| 56|48|1,6|1,0|2,5♪" &
                             "32|  53|22| 63|55|2,5|1,0|2,5♪" &
                             "36|  56|25| 71|61|2,5|1,0|2,5♪" &
                             "42|  68|32| 85|74|2,5|1,6|4,0♪" &
                             "48|  80|36| 95|84|2,5|2,0|6,0♪" &
                             "54|  90|40|106|94|2,5|2,0|6,0"
    End Function
End Module
End Namespace
