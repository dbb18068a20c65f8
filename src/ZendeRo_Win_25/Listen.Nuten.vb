' Returns a fixed dimension table for one of three norm keys as delimited text. NutenListen picks
' the table by the exact norm string and fills one Definitionen.LiNuten object with four parts:
' the data rows, a list of lengths, a column header and a description. Any parsing of these
' strings is left to the caller.
Namespace ZendeRo_Win_25
Partial Module Listen

    ''' <summary>
    ''' Builds a new LiNuten on every call, so callers never share an instance. A norm string that
    ''' matches none of the three cases returns that new object with none of its four properties
    ''' assigned.
    ''' </summary>
    Public Function NutenListen(Norm As String) As Definitionen.LiNuten
        Dim NutenListe As New Definitionen.LiNuten

        ' Matching uses the whole norm string, such as "DIN6885-1". Nothing is trimmed or
        ' normalised first.
        Select Case Norm
            Case "DIN6885-1"

                ' Rows end in "♪" and fields are split by "|". The last row has no trailing "♪",
                ' so splitting on it leaves no empty entry. For example, " 12 - 17|  5| 5| 3,0|
                ' 2,3| 12| 56" splits into seven fields: the range " 12 - 17", then 5, 5, 3,0,
                ' 2,3, 12 and 56. Fields carry padding spaces and decimal commas, so a parser has
                ' to trim them and handle the comma.
                NutenListe.Daten = _
                    "  6 -  8|  2| 2| 1,2| 1,0|  6| 20♪" & _
                    "  8 - 10|  3| 3| 1,8| 1,4|  8| 36♪" & _
                    " 10 - 12|  4| 4| 2,5| 1,8| 10| 45♪" & _
                    " 12 - 17|  5| 5| 3,0| 2,3| 12| 56♪" & _
                    " 17 - 22|  6| 6| 3,5| 2,8| 16| 70♪" & _
                    " 22 - 30|  8| 7| 4,0| 3,3| 20| 90♪" & _
                    " 30 - 38| 10| 8| 5,0| 3,3| 25|110♪" & _
                    " 38 - 44| 12| 8| 5,0| 3,3| 25|160♪" & _
                    " 44 - 50| 14| 9| 5,5| 3,8| 40|180♪" & _
                    " 50 - 58| 16|10| 6,0| 4,3| 45|200♪" & _
                    " 58 - 65| 18|11| 7,0| 4,4| 50|220♪" & _
                    " 65 - 75| 20|12| 7,5| 4,9| 56|250♪" & _
                    " 75 - 85| 22|14| 9,0| 5,4| 63|280♪" & _
                    " 85 - 95| 25|14| 9,0| 5,4| 70|315♪" & _
                    " 95 -110| 28|16|10,0| 6,4| 80|355♪" & _
                    "110 -130| 32|18|11,0| 7,4| 90|400♪" & _
                    "130 -150| 36|20|12,0| 8,4|100|450♪" & _
                    "150 -170| 40|22|13,0| 9,4|110|450♪" & _
                    "170 -200| 45|25|15,0|10,4|140|450♪" & _
                    "200 -230| 50|28|17,0|11,4|160|450♪" & _
                    "230 -260| 56|32|20,0|12,4|180|450♪" & _
                    "260 -290| 63|32|20,0|12,4|200|450♪" & _
                    "290 -330| 70|36|22,0|14,4|220|450♪" & _
                    "330 -380| 80|40|25,0|15,4|250|450♪" & _
                    "380 -440| 90|45|28,0|17,4|280|450♪" & _
                    "440 -500|100|50|31,0|19,5|315|500"
                ' These are the allowed lengths, in ascending order and "|"-separated, with no row
                ' breaks.
                NutenListe.Länge = _
                    "6|8|10|12|14|16|18|20|22|25|28|32|36|40|45|50|56|63|70|80|90|100|110|125|140|160|180|200|220|250|280|315|355|400|450|500"
                ' The header has seven names, one for each field of a data row. The first name
                ' labels the range field.
                NutenListe.Überschrift = "ø ü-b|B|T|t1|t2|lmin|lmax"
                NutenListe.Beschreibung = "Paßfeder Nuten hohe Form 6885/1"

            Case "DIN6885-2"

                ' This table uses the same seven-field layout but starts at the 10 - 12 range and
                ' stops at 150 - 170.
                NutenListe.Daten = _
                   " 10 - 12|  4| 4| 3,0| 1,1| 10| 45♪" & _
                   " 12 - 17|  5| 5| 3,8| 1,3| 12| 56♪" & _
                   " 17 - 22|  6| 6| 4,4| 1,7| 16| 70♪" & _
                   " 22 - 30|  8| 7| 5,4| 1,7| 18| 90♪" & _
                   " 30 - 38| 10| 8| 6,0| 2,1| 25|110♪" & _
                   " 38 - 44| 12| 8| 6,0| 2,1| 32|140♪" & _
                   " 44 - 50| 14| 9| 6,5| 2,6| 40|160♪" & _
                   " 50 - 58| 16|10| 7,5| 2,6| 45|180♪" & _
                   " 58 - 65| 18|11| 8,0| 3,1| 50|200♪" & _
                   " 65 - 75| 20|12| 8,0| 4,1| 56|220♪" & _
                   " 75 - 85| 22|14|10,0| 4,1| 63|250♪" & _
                   " 85 - 95| 25|14|10,0| 4,1| 70|250♪" & _
                   " 95 -110| 28|16|11,0| 5,1| 80|250♪" & _
                   "110 -130| 32|18|13,0| 5,2| 90|250♪" & _
                   "130 -150| 36|20|13,7| 6,5|100|250♪" & _
                   "150 -170| 40|22|14,0| 8,2|110|250"
                ' Here the length list starts at 10 and ends at 250, the same bounds as this
                ' table's lmin and lmax columns.
                NutenListe.Länge = _
                    "10|12|14|16|18|20|22|25|28|32|36|40|45|50|56|63|70|80|90|100|110|125|140|160|180|200|220|250"
                NutenListe.Überschrift = "ø ü-b|B|T|t1|t2|lmin|lmax"
                NutenListe.Beschreibung = "Paßfeder Nuten hohe Form 6885/2 für Werkzeugmaschinen"

            Case "DIN6885-3"

                ' This table's rows have less padding than the other two, so parsing has to trim
                ' each field rather than rely on fixed widths.
                NutenListe.Daten = _
                     " 12 - 17|  5| 3|1,9|1,2| 12| 56♪" & _
                     " 17 - 22|  6| 4|2,5|1,6| 16| 70♪" & _
                     " 22 - 30|  8| 5|3,1|2,0| 20| 90♪" & _
                     " 30 - 38| 10| 6|3,7|2,4| 25|110♪" & _
                     " 38 - 44| 12| 6|3,9|2,2| 25|160♪" & _
                     " 44 - 50| 14| 6|4,0|2,1| 40|180♪" & _
                     " 50 - 58| 16| 7|4,7|2,4| 45|200♪" & _
                     " 58 - 65| 18| 7|4,8|2,3| 50|220♪" & _
                     " 65 - 75| 20| 8|5,4|2,7| 56|250♪" & _
                     " 75 - 85| 22| 9|6,0|3,1| 63|280♪" & _
                     " 85 - 95| 25| 9|6,2|2,9| 70|315♪" & _
                     " 95 -110| 28|10|6,9|3,2| 80|355♪" & _
                     "110 -130| 32|11|7,6|3,5| 90|400♪" & _
                     "130 -150| 36|12|8,3|3,8|100|450"
                ' This list is "|"-separated like the others, running from 12 to 450.
                NutenListe.Länge = _
                    "12|14|16|18|20|22|25|28|32|36|40|45|50|56|63|70|80|90|100|110|125|140|160|180|200|220|250|280|315|355|400|450"
                NutenListe.Überschrift = "ø ü-b|B|T|t1|t2|lmin|lmax"
                NutenListe.Beschreibung = "Paßfeder Nuten niedrige Form 6885/3"
        End Select

        ' The object is returned whether or not a case matched.
        Return NutenListe

    End Function

End Module
End Namespace
