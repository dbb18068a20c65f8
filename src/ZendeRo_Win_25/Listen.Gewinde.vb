' Builds a thread table for one of ten thread kinds chosen by the Art code. Each kind is held as
' one literal string, with rows separated by the ♪ character and fields by the vertical bar. The
' first Select Case picks that string and a column header, and for kind 7 an extra table. The
' string is then split into rows, the result array LG is sized to the row count, and a second
' Select Case copies each row's fields into the LG entries in the column order that kind's rows
' are written in.
Imports Renci.SshNet.Messages
Imports System.Security.Util
Imports System.Runtime.InteropServices.ComTypes
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceProcess
Imports System.Runtime.Remoting.Channels

Namespace ZendeRo_Win_25
Partial Module Listen
    ''' <summary>
    ''' Art selects the table: values 1 to 10 are handled, and any other value ends in an error
    ''' message. The result is built in the implicit return variable that carries the function's
    ''' name, so each GewindeListen.xxx assignment writes to the returned value. Überschrift is set
    ''' for every handled kind, Anzahl and LG for every input, and Zusatzliste only for kind 7.
    ''' </summary>
    Public Function GewindeListen(Art As Int16) As Definitionen.LiGe
        ' Holds the extra table text for kind 7; kinds 8, 9 and 10 clear it again, and only the
        ' kind 7 branch further down copies it into the result.
        Dim Zusatzliste$ = ""
        Dim LZeile$

        ' Starting from an empty string matters for an Art outside 1 to 10: no case assigns
        ' LZeile, so the split below yields one empty row, Anzahl becomes 1 and LG gets a single
        ' entry.
        LZeile = ""
        ' Each case writes the header as bar-separated column labels and joins its rows into
        ' LZeile. The last row of every table ends without ♪, so the split produces no empty
        ' trailing row. Column order differs between kinds, and the second Select Case below must
        ' read the columns in the same order they are written here.
        Select Case Art
            Case 1 'ISO-M'
                ' The header is stored as text only; nothing in this function splits it or checks
                ' it against the row fields.
                GewindeListen.Überschrift = ("G|d|D1|d3||P|W")
                ' Each row has six fields: a name, then four size values and the flank angle. The
                ' kinds 1 to 4 loop turns " 4  | 4,0| 3,141| 3,242|0,70|60" into nd "4",
                ' MutterAußen " 4,0", BolzenAußen " 3,141", MutterKern " 3,242", P "0,70" and
                ' Flankenwinkel "60". Only the name column is trimmed, so the other fields keep
                ' their padding.
                LZeile = " 1  | 1,0| 0,693| 0,729|0,25|60♪" &
                         " 1,1| 1,1| 0,793| 0,829|0,25|60♪" &
                         " 1,2| 1,2| 0,893| 0,929|0,25|60♪" &
                         " 1,4| 1,4| 1,032| 1,075|0,30|60♪" &
                         " 1,6| 1,6| 1,171| 1,221|0,35|60♪" &
                         " 1,8| 1,8| 1,371| 1,421|0,35|60♪" &
                         " 2  | 2,0| 1,509| 1,567|0,40|60♪" &
                         " 2,2| 2,2| 1,648| 1,713|0,45|60♪" &
                         " 2,5| 2,5| 1,948| 2,013|0,45|60♪" &
                         " 3  | 3,0| 2,387| 2,459|0,50|60♪" &
                         " 3,5| 3,5| 2,764| 2,850|0,60|60♪" &
                         " 4  | 4,0| 3,141| 3,242|0,70|60♪" &
                         " 5  | 5,0| 4,019| 4,134|0,80|60♪" &
                         " 6  | 6,0| 4,773| 4,917|1,00|60♪" &
                         " 8  | 8,0| 6,466| 6,647|1,25|60♪" &
                         "10  |10,0| 8,160| 8,376|1,50|60♪" &
                         "12  |12,0| 9,853|10,106|1,75|60♪" &
                         "14  |14,0|11,546|11,835|2,00|60♪" &
                         "16  |16,0|13,546|13,835|2,00|60♪" &
                         "18  |18,0|14,933|15,294|2,50|60♪" &
                         "20  |20,0|16,933|17,294|2,50|60♪" &
                         "22  |22,0|18,933|19,294|2,50|60♪" &
                         "24  |24,0|20,319|20,752|3,00|60♪" &
                         "27  |27,0|23,319|23,752|3,00|60♪" &
                         "30  |30,0|25,706|26,211|3,50|60♪" &
                         "33  |33,0|28,706|29,211|3,50|60♪" &
                         "36  |36,0|31,093|31,670|4,00|60♪" &
                         "39  |39,0|34,093|34,670|4,00|60♪" &
                         "42  |42,0|36,479|37,129|4,50|60♪" &
                         "45  |45,0|39,479|40,129|4,50|60♪" &
                         "48  |48,0|41,866|42,587|5,00|60♪" &
                         "52  |52,0|45,866|46,587|5,00|60♪" &
                         "56  |56,0|49,252|50,046|5,50|60♪" &
                         "60  |60,0|53,252|54,046|5,50|60♪" &
                         "64  |64,0|56,639|57,505|6,00|60♪" &
                         "62  |62,0|60,103|60,773|1,00|60"
            Case 2 'ISO-M6'
                GewindeListen.Überschrift = ("G|d|D1|d3||P")
                ' Uses the same six-field layout as kind 1, but the name carries the pitch after
                ' an x. One diameter can therefore appear on several rows, such as 10x0,75, 10x1
                ' and 10x1,25, and each becomes a separate LG entry.
                LZeile = "  2x0,2 |  2,0|  1,755|  1,783|0,20|60♪" &
                        "2,5x0,25|  2,5|  2,193|  2,229|0,25|60♪" &
                        "  3x0,35|  3,0|  2,571|  2,621|0,35|60♪" &
                        "  4x0,5 |  4,0|  3,387|  3,459|0,50|60♪" &
                        "  5x0,5 |  5,0|  4,387|  4,459|0,50|60♪" &
                        "  6x0,75|  6,0|  5,080|  5,188|0,75|60♪" &
                        "  8x0,75|  8,0|  7,080|  7,188|0,75|60♪" &
                        "  8x1   |  8,0|  6,773|  6,917|1,00|60♪" &
                        " 10x0,75| 10,0|  9,080|  9,188|0,75|60♪" &
                        " 10x1   | 10,0|  8,773|  8,917|1,00|60♪" &
                        " 10x1,25| 10,0|  8,466|  8,647|1,25|60♪" &
                        " 12x1   | 12,0| 10,773| 10,917|1,00|60♪" &
                        " 12x1,25| 12,0| 10,466| 10,647|1,25|60♪" &
                        " 12x1,5 | 12,0| 10,160| 10,376|1,50|60♪" &
                        " 14x1,5 | 14,0| 12,160| 12,376|1,50|60♪" &
                        " 16x1   | 16,0| 14,773| 14,917|1,00|60♪" &
                        " 16x1,5 | 16,0| 14,160| 14,376|1,50|60♪" &
                        " 18x1,5 | 18,0| 16,160| 16,376|1,50|60♪" &
                        " 18x2   | 18,0| 15,546| 15,835|2,00|60♪" &
                        " 20x1   | 20,0| 18,773| 18,917|1,00|60♪" &
                        " 20x1,5 | 20,0| 18,160| 18,376|1,50|60♪" &
                        " 20x2   | 20,0| 17,546| 17,835|2,00|60♪" &
                        " 22x1,5 | 22,0| 20,160| 20,376|1,50|60♪" &
                        " 22x2   | 22,0| 19,546| 19,835|2,00|60♪" &
                        " 24x1,5 | 24,0| 22,160| 22,376|1,50|60♪" &
                        " 24x2   | 24,0| 21,546| 21,835|2,00|60♪" &
                        " 27x1,5 | 27,0| 25,160| 25,376|1,50|60♪" &
                        " 27x2   | 27,0| 24,546| 24,835|2,00|60♪" &
                        " 30x1,5 | 30,0| 28,160| 28,376|1,50|60♪" &
                        " 30x2   | 30,0| 27,546| 27,835|2,00|60♪" &
                        " 36x1,5 | 36,0| 34,160| 34,376|1,50|60♪" &
                        " 36x2   | 36,0| 33,546| 33,835|2,00|60♪" &
                        " 36x3   | 36,0| 32,319| 32,752|3,00|60♪" &
                        " 42x1,5 | 42,0| 40,160| 40,376|1,50|60♪" &
                        " 42x2   | 42,0| 39,546| 39,835|2,00|60♪" &
                        " 42x3   | 42,0| 38,319| 38,752|3,00|60♪" &
                        " 48x1,5 | 48,0| 46,160| 46,376|1,50|60♪" &
                        " 48x2   | 48,0| 45,546| 45,835|2,00|60♪" &
                        " 48x3   | 48,0| 44,319| 44,752|3,00|60♪" &
                        " 56x1,5 | 56,0| 54,160| 54,376|1,50|60♪" &
                        " 56x2   | 56,0| 53,546| 53,835|2,00|60♪" &
                        " 56x4   | 56,0| 51,093| 51,670|4,00|60♪" &
                        " 64x2   | 64,0| 61,546| 61,835|2,00|60♪" &
                        " 64x4   | 64,0| 59,093| 59,670|4,00|60♪" &
                        " 72x3   | 72,0| 68,319| 68,752|3,00|60♪" &
                        " 80x3   | 80,0| 76,319| 76,752|3,00|60♪" &
                        " 90x4   | 90,0| 85,093| 85,670|4,00|60♪" &
                        "100x4   |100,0| 95,093| 95,670|4,00|60♪" &
                        "125x4   |125,0|120,093|120,670|4,00|60♪" &
                        "140x5   |140,0|132,639|133,505|5,00|60♪" &
                        "160x6   |160,0|152,639|153,505|6,00|60"
            Case 3 'Zoll-Grob'
                GewindeListen.Überschrift = ("G|d|D1|d3||P|W")
                ' Whole-number sizes such as 1 and 2 are padded with ChrW(&HA0), a non-breaking
                ' space. String.Trim removes Unicode white space, including that character, so nd
                ' for that row becomes plain "1". Rows have six fields and go through the same
                ' loop as kinds 1, 2 and 4, which does not set BolzenKern for this kind.
                LZeile = "1/16  |  7,723|  6,561|  6,561|0,90714|55♪" &
                         "1/8   |  9,728|  8,566|  8,566|0,90714|55♪" &
                         "1/4   | 13,157| 11,445| 11,445|1,33684|55♪" &
                         "3/8   | 16,662| 14,950| 14,950|1,33684|55♪" &
                         "1/2   | 20,955| 18,631| 18,631|1,81429|55♪" &
                         "5/8   | 22,911| 20,587| 20,587|1,81429|55♪" &
                         "3/4   | 26,441| 24,171| 24,171|1,81429|55♪" &
                         "1" & ChrW(&HA0) & "    | 33,249| 30,291| 30,291|2,30909|55♪" &
                         "1 1/8 | 37,897| 34,939| 34,939|2,30909|55♪" &
                         "1 1/4 | 41,910| 38,952| 38,952|2,30909|55♪" &
                         "1 1/2 | 47,803| 44,845| 44,845|2,30909|55♪" &
                         "1 3/4 | 53,746| 50,788| 50,788|2,30909|55♪" &
                         "2" & ChrW(&HA0) & "    | 59,614| 56,656| 56,656|2,30909|55♪" &
                         "2 1/4 | 65,710| 62,752| 62,752|2,30909|55♪" &
                         "2 1/2 | 75,184| 72,226| 72,226|2,30909|55♪" &
                         "2 3/4 | 81,534| 78,576| 78,576|2,30909|55♪" &
                         "3" & ChrW(&HA0) & "    | 87,884| 84,926| 84,926|2,30909|55♪" &
                         "3 1/2 |100,330| 97,373| 97,373|2,30909|55♪" &
                         "4" & ChrW(&HA0) & "    |113,030|110,072|110,072|2,30909|55♪" &
                         "4 1/2 |125,730|122,772|122,772|2,30909|55♪" &
                         "5" & ChrW(&HA0) & "    |138,430|135,472|135,472|2,30909|55♪" &
                         "5 1/2 |151,130|148,172|148,172|2,30909|55♪" &
                         "6" & ChrW(&HA0) & "    |163,830|160,872|160,872|2,30909|55"
            Case 4 'Trapez-METRIC'
                GewindeListen.Überschrift = ("G|d|D1|d3||P")
                ' This table has ten rows, so Anzahl is 10 and LG runs from 0 to 9. The row "16
                ' |22,50|21,16|21,16|1,41|80" gives nd "16", MutterAußen "22,50", BolzenAußen
                ' "21,16", MutterKern "21,16", P "1,41" and Flankenwinkel "80".
                LZeile = "7   |12,50|11,28|11,28|1,27|80♪" &
                         "9   |15,20|13,86|13,86|1,41|80♪" &
                         "11  |18,60|17,26|17,26|1,41|80♪" &
                         "13,5|20,40|19,06|19,06|1,41|80♪" &
                         "16  |22,50|21,16|21,16|1,41|80♪" &
                         "21  |28,30|26,78|26,78|1,59|80♪" &
                         "29  |37,00|35,48|35,48|1,59|80♪" &
                         "36  |47,00|45,48|45,48|1,59|80♪" &
                         "42  |54,00|52,48|52,48|1,59|80♪" &
                         "48  |59,30|57,78|57,78|1,59|80"
            Case 5 'Sägengewinde-M'
                GewindeListen.Überschrift = ("G|d|D4|d3|D1|P|W")
                ' Each row has seven fields, which the kind 5 loop reads as name, MutterAußen,
                ' MutterKern, BolzenAußen, BolzenKern, P and Flankenwinkel. This order differs
                ' from kinds 1 to 4, so these rows and that loop must be edited together.
                LZeile = "  8x1,5|  8,3|  6,5|  8|  6,2| 1,5|30♪" &
                         "  9x1,5|  9,3|  7,5|  9|  7,2| 1,5|30♪" &
                         "  9x2  |  9,5|  7,0|  9|  6,5| 2,0|30♪" &
                         " 10x1,5| 10,3|  8,5| 10|  8,2| 1,5|30♪" &
                         " 10x2  | 10,5|  8,0| 10|  7,5| 2,0|30♪" &
                         " 11x2  | 11,5|  9,0| 11|  8,5| 2,0|30♪" &
                         " 11x3  | 11,5|  8,0| 11|  7,5| 3,0|30♪" &
                         " 12x2  | 12,5| 10,0| 12|  9,5| 2,0|30♪" &
                         " 12x3  | 12,5|  9,0| 12|  8,5| 3,0|30♪" &
                         " 14x2  | 14,5| 12,0| 14| 11,5| 2,0|30♪" &
                         " 14x3  | 14,5| 11,0| 14| 10,5| 3,0|30♪" &
                         " 16x2  | 16,5| 14,0| 16| 13,5| 2,0|30♪" &
                         " 16x4  | 16,5| 12,0| 16| 11,5| 4,0|30♪" &
                         " 18x2  | 18,5| 16,0| 18| 15,5| 2,0|30♪" &
                         " 18x4  | 18,5| 14,0| 18| 13,5| 4,0|30♪" &
                         " 20x2  | 20,5| 18,0| 20| 17,5| 2,0|30♪" &
                         " 20x4  | 20,5| 16,0| 20| 15,5| 4,0|30♪" &
                         " 22x3  | 22,5| 19,0| 22| 18,5| 3,0|30♪" &
                         " 22x5  | 22,5| 17,0| 22| 16,5| 5,0|30♪" &
                         " 24x3  | 24,5| 21,0| 24| 20,5| 3,0|30♪" &
                         " 24x5  | 24,5| 19,0| 24| 18,5| 5,0|30♪" &
                         " 26x3  | 26,5| 23,0| 26| 22,5| 3,0|30♪" &
                         " 26x5  | 26,5| 21,0| 26| 20,5| 5,0|30♪" &
                         " 28x3  | 28,5| 25,0| 28| 24,5| 3,0|30♪" &
                         " 28x5  | 28,5| 23,0| 28| 22,5| 5,0|30♪" &
                         " 30x3  | 30,5| 27,0| 30| 26,5| 3,0|30♪" &
                         " 30x6  | 31,0| 24,0| 30| 23,0| 6,0|30♪" &
                         " 32x3  | 32,5| 29,0| 32| 28,5| 3,0|30♪" &
                         " 32x6  | 33,0| 26,0| 32| 25,0| 6,0|30♪" &
                         " 34x3  | 34,5| 31,0| 34| 30,5| 3,0|30♪" &
                         " 34x6  | 35,0| 28,0| 34| 27,0| 6,0|30♪" &
                         " 36x3  | 36,5| 33,0| 36| 32,5| 3,0|30♪" &
                         " 36x6  | 37,0| 30,0| 36| 29,0| 6,0|30♪" &
                         " 38x3  | 38,5| 35,0| 38| 34,5| 3,0|30♪" &
                         " 38x7  | 39,0| 31,0| 38| 30,0| 7,0|30♪" &
                         " 40x3  | 40,5| 37,0| 40| 36,5| 3,0|30♪" &
                         " 40x7  | 41,0| 33,0| 40| 32,0| 7,0|30♪" &
                         " 42x3  | 42,5| 39,0| 42| 38,5| 3,0|30♪" &
                         " 42x7  | 43,0| 35,0| 42| 34,0| 7,0|30♪" &
                         " 44x3  | 44,5| 41,0| 44| 40,5| 3,0|30♪" &
                         " 44x7  | 45,0| 37,0| 44| 36,0| 7,0|30♪" &
                         " 46x3  | 46,5| 43,0| 46| 42,5| 3,0|30♪" &
                         " 46x8  | 47,0| 38,0| 46| 37,0| 8,0|30♪" &
                         " 48x3  | 48,5| 45,0| 48| 44,5| 3,0|30♪" &
                         " 48x8  | 49,0| 40,0| 48| 39,0| 8,0|30♪" &
                         " 50x3  | 50,5| 47,0| 50| 46,5| 3,0|30♪" &
                         " 50x8  | 51,0| 42,0| 50| 41,0| 8,0|30♪" &
                         " 52x3  | 52,5| 49,0| 52| 48,5| 3,0|30♪" &
                         " 52x8  | 53,0| 44,0| 52| 43,0| 8,0|30♪" &
                         " 55x3  | 55,5| 52,0| 55| 51,5| 3,0|30♪" &
                         " 55x9  | 56,0| 46,0| 55| 45,0| 9,0|30♪" &
                         " 60x3  | 60,5| 57,0| 60| 56,5| 3,0|30♪" &
                         " 60x9  | 61,0| 51,0| 60| 50,0| 9,0|30♪" &
                         " 65x10 | 66,0| 55,0| 65| 54,0|10,0|30♪" &
                         " 70x10 | 71,0| 60,0| 70| 59,0|10,0|30♪" &
                         " 75x10 | 76,0| 65,0| 75| 64,0|10,0|30♪" &
                         " 80x10 | 81,0| 70,0| 80| 69,0|10,0|30♪" &
                         " 90x12 | 91,0| 78,0| 90| 77,0|12,0|30♪" &
                         "100x12 |101,0| 88,0|100| 87,0|12,0|30♪" &
                         "120x14 |122,0|106,0|120|104,0|14,0|30"
            Case 6 'BSW'
                GewindeListen.Überschrift = ("G|d|D1|d3||P|W")
                ' Each row has six fields. The kind 6 loop reads columns 0, 1, 2, 4 and 5, so the
                ' fourth column (index 3) is not copied into any field.
                LZeile = "    1/16|  7,895|  6,000| 27,00|0,941|60♪" &
                         "    1/8 | 10,242|  8,250| 27,00|0,941|60♪" &
                         "    1/4 | 13,616| 10,700| 18,00|1,411|60♪" &
                         "    3/8 | 17,055| 14,100| 18,00|1,411|60♪" &
                         "    1/2 | 21,223| 17,400| 14,00|1,814|60♪" &
                         "    3/4 | 26,568| 22,600| 14,00|1,814|60♪" &
                         "  1     | 33,228| 28,500| 11,50|2,209|60♪" &
                         "  1 1/4 | 41,985| 37,000| 11,50|2,209|60♪" &
                         "  1 1/2 | 48,054| 43,500| 11,50|2,209|60♪" &
                         "  2     | 60,092| 55,000| 11,50|2,209|60♪" &
                         "  2 1/2 | 72,699| 65,500|  8,00|3,175|60♪" &
                         "  3     | 88,608| 81,500|  8,00|3,175|60♪" &
                         "  3 1/2 |101,316| 94,300|  8,00|3,175|60♪" &
                         "  4     |113,973|107,000|  8,00|3,175|60♪" &
                         "  5     |141,300|134,384|  8,00|3,175|60♪" &
                         "  6     |168,275|161,191|  8,00|3,175|60♪" &
                         "  8     |219,075|211,673|  8,00|3,175|60♪" &
                         "  10    |273,050|265,311|  8,00|3,175|60♪" &
                         "  12    |323,850|315,793|  8,00|3,175|60"
            Case 7 'S-Wehnk 14'
                GewindeListen.Überschrift = ("G|d|D1|d3|D4|P|W")
                ' Four rows of nine bar-separated values, kept as one string. The function neither
                ' splits nor checks it, and it reaches the result only through the assignment
                ' after the kind 7 loop.
                Zusatzliste = " 8|12|10|2,540|1,270|0,212|0,606|0,650|0,561♪" &
                              " 8|12| 8|3,175|1,588|0,265|0,757|0,813|0,702♪" &
                              " 8|12| 6|4,233|2,117|0,353|1,010|1,084|0,936♪" &
                              " 8|12| 4|6,350|3,175|0,530|1,515|1,625|1,404"
                ' Each row has seven fields, read as name, MutterAußen, BolzenAußen, BolzenKern
                ' (index 3), MutterKern (index 4), P and Flankenwinkel. For " 14x1/8 | 14| 10,825|
                ' 14,318| 11,142|3,175|30" that gives MutterAußen " 14", BolzenAußen " 10,825",
                ' BolzenKern " 14,318", MutterKern " 11,142" and P "3,175".
                LZeile = "  8x1/10|  8|  5,460|  8,254|  5,714|2,540|30♪" &
                         "  9x1/10|  9|  6,460|  9,254|  6,714|2,540|30♪" &
                         " 10x1/10| 10|  7,460| 10,254|  7,714|2,540|30♪" &
                         " 11x1/10| 11|  8,460| 11,254|  8,714|2,540|30♪" &
                         " 12x1/10| 12|  9,460| 12,254|  9,714|2,540|30♪" &
                         " 14x1/8 | 14| 10,825| 14,318| 11,142|3,175|30♪" &
                         " 16x1/8 | 16| 12,825| 16,318| 13,142|3,175|30♪" &
                         " 18x1/8 | 18| 14,825| 18,318| 15,142|3,175|30♪" &
                         " 20x1/8 | 20| 16,825| 20,318| 17,142|3,175|30♪" &
                         " 22x1/8 | 22| 18,825| 22,318| 19,142|3,175|30♪" &
                         " 24x1/8 | 24| 20,825| 24,318| 21,142|3,175|30♪" &
                         " 26x1/8 | 26| 22,825| 26,318| 23,142|3,175|30♪" &
                         " 28x1/8 | 28| 24,825| 28,318| 25,142|3,175|30♪" &
                         " 30x1/8 | 30| 26,825| 30,318| 27,142|3,175|30♪" &
                         " 32x1/8 | 32| 28,825| 32,318| 29,142|3,175|30♪" &
                         " 34x1/8 | 34| 30,825| 34,318| 31,142|3,175|30♪" &
                         " 36x1/8 | 36| 32,825| 36,318| 33,142|3,175|30♪" &
                         " 38x1/8 | 38| 34,825| 38,318| 35,142|3,175|30♪" &
                         " 40x1/6 | 40| 35,767| 40,423| 36,190|4,233|30♪" &
                         " 42x1/6 | 42| 37,767| 42,423| 38,190|4,233|30♪" &
                         " 44x1/6 | 44| 39,767| 44,423| 40,190|4,233|30♪" &
                         " 46x1/6 | 46| 41,767| 46,423| 42,190|4,233|30♪" &
                         " 48x1/6 | 48| 43,767| 48,423| 44,190|4,233|30♪" &
                         " 50x1/6 | 50| 45,767| 50,423| 46,190|4,233|30♪" &
                         " 52x1/6 | 52| 47,767| 52,423| 48,190|4,233|30♪" &
                         " 55x1/6 | 55| 50,767| 55,423| 51,190|4,233|30♪" &
                         " 58x1/6 | 58| 53,767| 58,423| 54,190|4,233|30♪" &
                         " 60x1/6 | 60| 55,767| 60,423| 56,190|4,233|30♪" &
                         " 62x1/6 | 62| 57,767| 62,423| 58,190|4,233|30♪" &
                         " 65x1/6 | 65| 60,767| 65,423| 61,190|4,233|30♪" &
                         " 68x1/6 | 68| 63,767| 68,423| 64,190|4,233|30♪" &
                         " 70x1/6 | 70| 65,767| 70,423| 66,190|4,233|30♪" &
                         " 72x1/6 | 72| 67,767| 72,423| 68,190|4,233|30♪" &
                         " 75x1/6 | 75| 70,767| 75,423| 71,190|4,233|30♪" &
                         " 78x1/6 | 78| 73,767| 78,423| 74,190|4,233|30♪" &
                         " 80x1/6 | 80| 75,767| 80,423| 76,190|4,233|30♪" &
                         " 82x1/6 | 82| 77,767| 82,423| 78,190|4,233|30♪" &
                         " 85x1/6 | 85| 80,767| 85,423| 81,190|4,233|30♪" &
                         " 88x1/6 | 88| 83,767| 88,423| 84,190|4,233|30♪" &
                         " 90x1/6 | 90| 85,767| 90,423| 86,190|4,233|30♪" &
                         " 92x1/6 | 92| 87,767| 92,423| 88,190|4,233|30♪" &
                         " 95x1/6 | 95| 90,767| 95,423| 91,190|4,233|30♪" &
                         " 98x1/6 | 98| 93,767| 98,423| 94,190|4,233|30♪" &
                         "100x1/6 |100| 95,767|100,423| 96,190|4,233|30♪" &
                         "105x1/4 |105| 98,650|105,635| 99,285|6,350|30♪" &
                         "110x1/4 |110|103,650|110,635|104,285|6,350|30♪" &
                         "115x1/4 |115|108,650|115,635|109,285|6,350|30♪" &
                         "120x1/4 |120|113,650|120,635|114,285|6,350|30"
            Case 8 'S-Wehnk 14 siebenT'
                GewindeListen.Überschrift = ("G|d|D1|d3|D4|P")
                Zusatzliste = ""
                ' Each row has six fields, with the pitch in the third column. The kind 8 loop
                ' maps them to name, MutterAußen, P, BolzenAußen, MutterKern and Flankenwinkel.
                ' For " 16x4 | 16| 4| 9,058|10,0|30" this yields MutterAußen " 16", P " 4",
                ' BolzenAußen " 9,058" and MutterKern "10,0".
                LZeile = " 10x2 | 10| 2| 6,528| 7,0|30♪" &
                        " 12x3 | 12| 3| 6,794| 7,5|30♪" &
                        " 12x2 | 12| 2| 8,528| 9,0|30♪" &
                        " 14x2 | 14| 2|10,528|11,0|30♪" &
                        " 14x3 | 14| 3| 8,794| 9,5|30♪" &
                        " 16x2 | 16| 2|12,528|13,0|30♪" &
                        " 16x4 | 16| 4| 9,058|10,0|30♪" &
                        " 18x2 | 18| 2|14,528|15,0|30♪" &
                        " 18x4 | 18| 4|11,058|12,0|30♪" &
                        " 20x2 | 20| 2|16,530|17,0|30♪" &
                        " 20x4 | 20| 4|13,058|14,0|30♪" &
                        " 22x3 | 22| 3|16,794|17,5|30♪" &
                        " 22x5 | 22| 5|13,322|14,5|30♪" &
                        " 24x3 | 24| 3|18,794|19,5|30♪" &
                        " 24x5 | 24| 5|15,322|16,5|30♪" &
                        " 26x3 | 26| 3|20,794|21,5|30♪" &
                        " 26x5 | 26| 5|17,322|18,5|30♪" &
                        " 28x3 | 28| 3|22,794|23,5|30♪" &
                        " 28x5 | 28| 5|19,322|20,5|30♪" &
                        " 30x3 | 30| 3|24,794|25,5|30♪" &
                        " 30x6 | 30| 6|19,586|21,0|30♪" &
                        " 32x3 | 32| 3|26,794|27,5|30♪" &
                        " 32x6 | 32| 6|21,586|23,0|30♪" &
                        " 34x3 | 34| 3|28,794|29,5|30♪" &
                        " 34x6 | 34| 6|23,586|25,0|30♪" &
                        " 36x3 | 36| 3|30,794|31,5|30♪" &
                        " 36x6 | 36| 6|25,586|27,0|30♪" &
                        " 38x3 | 38| 3|32,794|33,5|30♪" &
                        " 38x7 | 38| 7|25,825|27,5|30♪" &
                        " 40x3 | 40| 3|34,794|35,5|30♪" &
                        " 40x7 | 40| 7|27,825|29,5|30♪" &
                        " 42x3 | 42| 3|36,794|37,5|30♪" &
                        " 42x7 | 42| 7|29,825|31,5|30♪" &
                        " 44x3 | 44| 3|38,794|39,5|30♪" &
                        " 44x7 | 44| 7|31,825|33,5|30♪" &
                        " 46x3 | 46| 3|40,794|41,5|30♪" &
                        " 46x8 | 46| 8|32,116|34,0|30♪" &
                        " 48x3 | 48| 3|42,794|43,5|30♪" &
                        " 48x8 | 48| 8|34,116|36,0|30♪" &
                        " 50x3 | 50| 3|44,794|45,5|30♪" &
                        " 50x8 | 50| 8|36,116|38,0|30♪" &
                        " 52x3 | 52| 3|46,794|47,5|30♪" &
                        " 52x8 | 52| 8|38,116|40,0|30♪" &
                        " 55x3 | 55| 3|49,794|50,5|30♪" &
                        " 55x9 | 55| 9|39,380|41,5|30♪" &
                        " 60x3 | 60| 3|54,794|55,5|30♪" &
                        " 60x9 | 60| 9|44,380|46,5|30♪" &
                        " 65x4 | 65| 4|58,058|59,0|30♪" &
                        " 65x10| 65|10|47,644|50,0|30♪" &
                        " 70x4 | 70| 4|63,058|64,0|30♪" &
                        " 70x10| 70|10|52,644|55,0|30♪" &
                        " 75x4 | 75| 4|68,058|69,0|30♪" &
                        " 75x10| 75|10|57,644|60,0|30♪" &
                        " 80x4 | 80| 4|73,058|74,0|30♪" &
                        " 80x10| 80|10|62,644|65,0|30♪" &
                        " 85x4 | 85| 4|78,058|79,0|30♪" &
                        " 85x12| 85|12|64,174|67,0|30♪" &
                        " 90x4 | 90| 4|83,058|84,0|30♪" &
                        " 90x12| 90|12|69,174|72,0|30♪" &
                        " 95x4 | 95| 4|88,058|89,0|30♪" &
                        " 95x12| 95|12|74,174|77,0|30♪" &
                        "100x4 |100| 4|93,058|94,0|30♪" &
                        "100x12|100|12|79,174|82,0|30"
            Case 9 'Kolben-Spindel CYVIDOR'  'I-2
                GewindeListen.Überschrift = ("G|d|D4|d3|D1|P|W")
                Zusatzliste = ""
                ' The first column is a bare size number, and the kind 9/10 loop uses it twice, as
                ' nd and as BolzenAußen. For "14|11,5|14,1|11,6|2,5|20" the result is BolzenAußen
                ' "14", BolzenKern "11,5", MutterAußen "14,1", MutterKern "11,6", P "2,5" and
                ' Flankenwinkel "20".
                LZeile = "10| 8,0|10,1| 8,1|2,0|20♪" &
                         "12|10,0|12,1|10,1|2,0|20♪" &
                         "14|11,5|14,1|11,6|2,5|20♪" &
                         "16|13,5|16,1|13,6|2,5|20♪" &
                         "18|15,0|18,1|15,1|3,0|20♪" &
                         "20|17,0|20,1|17,1|3,0|20♪" &
                         "22|19,0|22,1|19,1|3,0|20♪" &
                         "24|21,0|24,1|21,1|3,0|20♪" &
                         "25|22,0|25,1|22,1|3,0|20♪" &
                         "26|23,0|26,1|23,1|3,0|20♪" &
                         "28|25,0|28,1|25,1|3,0|20♪" &
                         "30|27,0|30,1|27,1|3,0|20♪" &
                         "32|29,0|32,1|29,1|3,0|20♪" &
                         "36|33,0|36,1|33,1|3,0|20♪" &
                         "40|37,0|40,1|37,1|3,0|20♪" &
                         "45|41,0|45,1|41,1|4,0|20♪" &
                         "50|46,0|50,1|46,1|4,0|20♪" &
                         "60|54,0|60,3|54,3|6,0|20"
            Case 10  'Kolben-Spindel CYVIDOR'  'I-3
                GewindeListen.Überschrift = ("G|d|D1|d3|D4|P|W")
                Zusatzliste = ""
                ' The sizes match kind 9, and only the last column differs. It is 40 for sizes up
                ' to 22 and 30 from 24 upward, while kind 9 uses 20 on every row.
                LZeile = "10| 8,0|10,1| 8,1|2,0|40♪" &
                         "12|10,0|12,1|10,1|2,0|40♪" &
                         "14|11,5|14,1|11,6|2,5|40♪" &
                         "16|13,5|16,1|13,6|2,5|40♪" &
                         "18|15,0|18,1|15,1|3,0|40♪" &
                         "20|17,0|20,1|17,1|3,0|40♪" &
                         "22|19,0|22,1|19,1|3,0|40♪" &
                         "24|21,0|24,1|21,1|3,0|30♪" &
                         "25|22,0|25,1|22,1|3,0|30♪" &
                         "26|23,0|26,1|23,1|3,0|30♪" &
                         "28|25,0|28,1|25,1|3,0|30♪" &
                         "30|27,0|30,1|27,1|3,0|30♪" &
                         "32|29,0|32,1|29,1|3,0|30♪" &
                         "36|33,0|36,1|33,1|3,0|30♪" &
                         "40|37,0|40,1|37,1|3,0|30♪" &
                         "45|41,0|45,1|41,1|4,0|30♪" &
                         "50|46,0|50,1|46,1|4,0|30♪" &
                         "60|54,0|60,3|54,3|6,0|30"
        End Select

        ' Zeile is typed as the general Array, so Zeile(i) and the Split call on it are resolved
        ' at run time through late binding.
        Dim Zeile As Array
        ' Splits the whole table on ♪ into one string per row. Because the last row has no
        ' trailing ♪, the row count equals the number of rows written above, for example 19 for
        ' kind 6.
        Zeile = LZeile.Split(New Char() {"♪"c})
        ' Anzahl is never 0, because splitting even an empty string yields one element.
        GewindeListen.Anzahl = Zeile.Length
        ' ReDim takes the highest index, so Anzahl - 1 gives exactly one entry per row. Any field
        ' that a kind's loop does not assign is left as ReDim created it.
        ReDim GewindeListen.LG(GewindeListen.Anzahl - 1)

        ' Holds the fields of the current row. Like Zeile it is typed as Array, so indexing it and
        ' assigning its elements to LG fields happen through late binding.
        Dim Liste As Array
        ' i starts at 0, and its largest value is one less than the row count of the longest
        ' table, far below the Int16 limit.
        Dim i As Int16
        ' Runs before any loop, while i is still 0, so it sets BolzenKern only on LG(0). The loops
        ' below overwrite it for kinds 1, 2, 5, 7, 9 and 10, and for the other kinds it stays 0 on
        ' that entry.
        GewindeListen.LG(i).BolzenKern = 0
        ' Chooses how each row's columns map onto LG fields. The mapping must match the column
        ' order written in the first Select Case for the same Art.
        Select Case Art
            Case 1, 2, 3, 4
                For i = 0 To GewindeListen.Anzahl - 1
                    ' Splitting on the vertical bar gives the row's fields with their padding
                    ' spaces still in place. A row with fewer fields than the highest index read
                    ' below would raise an index error at that assignment.
                    Liste = Zeile(i).Split("|")
                    ' Trim strips the alignment spaces and the non-breaking spaces used in kind 3,
                    ' but inner spaces stay, so nd holds labels such as "2,5" or "1 1/4".
                    GewindeListen.LG(i).nd = Liste(0).ToString.Trim
                    ' Field values are strings with comma decimals, such as " 1,0". Where a target
                    ' field is numeric, Visual Basic converts the string using the current
                    ' culture's number format, so the comma is read as a decimal separator only
                    ' under a culture that uses it.
                    GewindeListen.LG(i).MutterAußen = Liste(1)
                    GewindeListen.LG(i).BolzenAußen = Liste(2)
                    GewindeListen.LG(i).MutterKern = Liste(3)
                    GewindeListen.LG(i).P = Liste(4)
                    GewindeListen.LG(i).Flankenwinkel = Liste(5)
                    ' Only kinds 1 and 2 set BolzenKern here, both from column 1. Kinds 3 and 4
                    ' leave it as ReDim created it, except on LG(0), which holds the 0 set above.
                    Select Case Art
                        Case 1
                            GewindeListen.LG(i).BolzenKern = Liste(1)
                        Case 2
                            GewindeListen.LG(i).BolzenKern = Liste(1) 'UNRICHTIG d3
                        Case 3
                        Case 4
                    End Select
                Next

            ' Kind 5 rows have seven fields. For " 8x1,5|  8,3|  6,5|  8|  6,2| 1,5|30" this loop
            ' sets BolzenAußen "  8", BolzenKern "  6,2", MutterKern "  6,5", MutterAußen "  8,3",
            ' P " 1,5" and Flankenwinkel "30", with padding kept.
            Case 5
                For i = 0 To GewindeListen.Anzahl - 1
                    Liste = Zeile(i).Split("|")
                    GewindeListen.LG(i).nd = Liste(0).ToString.Trim
                    GewindeListen.LG(i).BolzenAußen = Liste(3)
                    GewindeListen.LG(i).BolzenKern = Liste(4)
                    GewindeListen.LG(i).MutterKern = Liste(2)
                    GewindeListen.LG(i).MutterAußen = Liste(1)
                    GewindeListen.LG(i).P = Liste(5)
                    GewindeListen.LG(i).Flankenwinkel = Liste(6)
                Next

            ' For kind 6, columns 1, 2, 4 and 5 fill MutterAußen, BolzenAußen, P and
            ' Flankenwinkel. Column 3 is not read, and BolzenKern stays unset except for the 0 on
            ' LG(0).
            Case 6
                For i = 0 To GewindeListen.Anzahl - 1
                    Liste = Zeile(i).Split("|")
                    GewindeListen.LG(i).nd = Liste(0).ToString.Trim
                    GewindeListen.LG(i).MutterAußen = Liste(1)
                    GewindeListen.LG(i).BolzenAußen = Liste(2)
                    GewindeListen.LG(i).MutterKern = Liste(2)
                    GewindeListen.LG(i).P = Liste(4)
                    GewindeListen.LG(i).Flankenwinkel = Liste(5)
                Next

            ' Columns 3 and 4 are read in crossed order, BolzenKern from index 3 and MutterKern
            ' from index 4, matching how the kind 7 rows are written.
            Case 7
                For i = 0 To GewindeListen.Anzahl - 1
                    Liste = Zeile(i).Split("|")
                    GewindeListen.LG(i).nd = Liste(0).ToString.Trim
                    GewindeListen.LG(i).MutterAußen = Liste(1)
                    GewindeListen.LG(i).BolzenAußen = Liste(2)
                    GewindeListen.LG(i).MutterKern = Liste(4)
                    GewindeListen.LG(i).BolzenKern = Liste(3)
                    GewindeListen.LG(i).P = Liste(5)
                    GewindeListen.LG(i).Flankenwinkel = Liste(6)
                Next
                ' Copies the four-row extra table only for kind 7; for every other Art this
                ' function leaves the result's Zusatzliste unassigned.
                GewindeListen.Zusatzliste = Zusatzliste
            ' Kind 8 reads P from column 2 and never sets BolzenKern, so every entry except LG(0)
            ' keeps its ReDim value there.
            Case 8
                For i = 0 To GewindeListen.Anzahl - 1
                    Liste = Zeile(i).Split("|")
                    GewindeListen.LG(i).nd = Liste(0).ToString.Trim
                    GewindeListen.LG(i).MutterAußen = Liste(1)
                    GewindeListen.LG(i).BolzenAußen = Liste(3)
                    GewindeListen.LG(i).MutterKern = Liste(4)
                    GewindeListen.LG(i).P = Liste(2)
                    GewindeListen.LG(i).Flankenwinkel = Liste(5)
                Next

            ' Kinds 9 and 10 share one mapping because their rows have the same layout and differ
            ' only in the angle values. BolzenAußen is taken from column 0 without trimming, while
            ' nd gets the trimmed copy of the same column.
            Case 9, 10
                For i = 0 To GewindeListen.Anzahl - 1
                    Liste = Zeile(i).Split("|")
                    GewindeListen.LG(i).nd = Liste(0).ToString.Trim
                    GewindeListen.LG(i).MutterAußen = Liste(2)
                    GewindeListen.LG(i).BolzenAußen = Liste(0)
                    GewindeListen.LG(i).MutterKern = Liste(3)
                    GewindeListen.LG(i).BolzenKern = Liste(1)
                    GewindeListen.LG(i).P = Liste(4)
                    GewindeListen.LG(i).Flankenwinkel = Liste(5)
                Next

            Case Else
                ' Reached for any Art outside 1 to 10. After the message box closes, the function
                ' still returns with Überschrift unassigned, Anzahl 1, and one LG entry whose only
                ' assigned value is BolzenKern 0.
                MsgBox("Fehler in der LISTEFUNKTION! Liste nicht vorhanden!)")
        End Select
    End Function
End Module
End Namespace
