' Builds fixed selection lists for the program: a flat string array of colour entries, a scale
' list and a hole table encoded as text, and the items of a ComboBox. The two text lists share one
' layout, with rows joined by "♪" and columns by "|", and no separator after the last row, so a
' reader splits on "♪" and then on "|". Only the scale list depends on outside state: it reads a
' unit setting through Reg.Lesen and converts every ratio into that unit. No member keeps state
' between calls, so they can be called in any order, and each call builds a new result.
Namespace ZendeRo_Win_25
Partial Module Listen

    ''' <summary>
    ''' Returns a new flat array in which every three consecutive elements form one entry: the code
    ''' text, the Sp.RAL value for that entry, and a string of three comma-separated numbers. A
    ''' consumer must step through it in threes, so adding or removing a single element shifts every
    ''' later entry. The Sp.RAL index is not the entry's position. RAL 1011 is the ninth entry yet
    ''' uses index 11, and RAL 2000 uses index 43, so the indices skip where codes are absent and
    ''' each new entry needs its own matching index.
    ''' </summary>
    Function RalListen() As String()
        ' Array für Auswahllisten
        Return New String() {
            "RAL 1000", Sp.RAL(0), "214,199,148",
            "RAL 1001", Sp.RAL(1), "217,186,140",
            "RAL 1002", Sp.RAL(2), "214,176,117",
            "RAL 1003", Sp.RAL(3), "252,176,117",
            "RAL 1004", Sp.RAL(4), "252,163,41",
            "RAL 1005", Sp.RAL(5), "201,135,33",
            "RAL 1006", Sp.RAL(6), "224,130,31",
            "RAL 1007", Sp.RAL(7), "227,122,79",
            "RAL 1011", Sp.RAL(11), "173,122,79",
            "RAL 1012", Sp.RAL(12), "227,184,56",
            "RAL 1013", Sp.RAL(13), "255,245,227",
            "RAL 1014", Sp.RAL(14), "240,214,171",
            "RAL 1015", Sp.RAL(15), "252,235,204",
            "RAL 1016", Sp.RAL(16), "255,245,66",
            "RAL 1017", Sp.RAL(17), "255,171,89",
            "RAL 1018", Sp.RAL(18), "255,214,77",
            "RAL 1019", Sp.RAL(19), "163,140,122",
            "RAL 1020", Sp.RAL(20), "156,143,97",
            "RAL 1021", Sp.RAL(21), "252,189,31",
            "RAL 1023", Sp.RAL(23), "252,184,33",
            "RAL 1024", Sp.RAL(24), "181,140,79",
            "RAL 1026", Sp.RAL(26), "255,255,10",
            "RAL 1027", Sp.RAL(27), "153,117,33",
            "RAL 1028", Sp.RAL(28), "255,140,26",
            "RAL 1032", Sp.RAL(32), "227,163,41",
            "RAL 1033", Sp.RAL(33), "255,148,54",
            "RAL 1034", Sp.RAL(34), "247,153,92",
            "RAL 1035", Sp.RAL(35), "162,153,133",
            "RAL 1036", Sp.RAL(36), "146,117,73",
            "RAL 1037", Sp.RAL(37), "238,162,5",
            "RAL 2000", Sp.RAL(43), "224,94,31",
            "RAL 2001", Sp.RAL(44), "186,46,33",
            "RAL 2002", Sp.RAL(45), "204,36,28",
            "RAL 2003", Sp.RAL(46), "255,99,54",
            "RAL 2004", Sp.RAL(47), "242,59,28",
            "RAL 2005", Sp.RAL(48), "252,28,20",
            "RAL 2007", Sp.RAL(50), "255,117,33",
            "RAL 2008", Sp.RAL(51), "250,79,41",
            "RAL 2009", Sp.RAL(52), "235,59,28",
            "RAL 2010", Sp.RAL(53), "212,69,41",
            "RAL 2011", Sp.RAL(54), "237,92,41",
            "RAL 2012", Sp.RAL(55), "222,82,71",
            "RAL 2013", Sp.RAL(56), "149,69,39",
            "RAL 3000", Sp.RAL(62), "171,31,28",
            "RAL 3001", Sp.RAL(63), "163,23,26",
            "RAL 3002", Sp.RAL(64), "163,26,26",
            "RAL 3003", Sp.RAL(65), "138,18,20",
            "RAL 3004", Sp.RAL(66), "105,15,20",
            "RAL 3005", Sp.RAL(67), "79,18,26",
            "RAL 3007", Sp.RAL(69), "46,18,26",
            "RAL 3009", Sp.RAL(70), "94,33,33",
            "RAL 3011", Sp.RAL(71), "120,20,23",
            "RAL 3012", Sp.RAL(72), "204,130,115",
            "RAL 3013", Sp.RAL(73), "150,31,28",
            "RAL 3014", Sp.RAL(74), "217,102,117",
            "RAL 3015", Sp.RAL(75), "232,156,181",
            "RAL 3016", Sp.RAL(76), "166,36,38",
            "RAL 3017", Sp.RAL(77), "209,54,84",
            "RAL 3018", Sp.RAL(78), "207,41,66",
            "RAL 3020", Sp.RAL(80), "99,23,18",
            "RAL 3022", Sp.RAL(82), "217,89,79",
            "RAL 3024", Sp.RAL(84), "252,10,28",
            "RAL 3026", Sp.RAL(86), "252,20,20",
            "RAL 3027", Sp.RAL(87), "181,18,51",
            "RAL 3028", Sp.RAL(88), "231,37,18",
            "RAL 3031", Sp.RAL(91), "166,28,46",
            "RAL 3032", Sp.RAL(92), "112,21,33",
            "RAL 3033", Sp.RAL(93), "178,76,67",
            "RAL 4001", Sp.RAL(100), "130,64,128",
            "RAL 4002", Sp.RAL(101), "143,38,64",
            "RAL 4003", Sp.RAL(102), "201,56,140",
            "RAL 4004", Sp.RAL(103), "92,8,43",
            "RAL 4005", Sp.RAL(104), "99,61,156",
            "RAL 4006", Sp.RAL(105), "145,15,102",
            "RAL 4007", Sp.RAL(106), "56,10,46",
            "RAL 4008", Sp.RAL(107), "125,31,122",
            "RAL 4009", Sp.RAL(108), "158,115,148",
            "RAL 4010", Sp.RAL(109), "191,23,115",
            "RAL 4011", Sp.RAL(110), "135,114,161",
            "RAL 4012", Sp.RAL(111), "107,104,128",
            "RAL 5000", Sp.RAL(117), "23,51,107",
            "RAL 5001", Sp.RAL(118), "10,51,84",
            "RAL 5002", Sp.RAL(119), "0,15,117",
            "RAL 5003", Sp.RAL(120), "0,23,69",
            "RAL 5004", Sp.RAL(121), "3,13,31",
            "RAL 5005", Sp.RAL(122), "0,46,122",
            "RAL 5007", Sp.RAL(124), "38,79,135",
            "RAL 5008", Sp.RAL(125), "26,41,56",
            "RAL 5009", Sp.RAL(126), "23,69,122",
            "RAL 5010", Sp.RAL(127), "0,43,112",
            "RAL 5011", Sp.RAL(128), "3,20,46",
            "RAL 5012", Sp.RAL(129), "41,115,184",
            "RAL 5013", Sp.RAL(130), "0,18,69",
            "RAL 5014", Sp.RAL(131), "77,105,153",
            "RAL 5015", Sp.RAL(132), "23,97,171",
            "RAL 5017", Sp.RAL(134), "0,59,128",
            "RAL 5018", Sp.RAL(135), "56,148,130",
            "RAL 5019", Sp.RAL(136), "10,66,120",
            "RAL 5020", Sp.RAL(137), "5,51,51",
            "RAL 5021", Sp.RAL(138), "26,122,99",
            "RAL 5022", Sp.RAL(139), "0,8,79",
            "RAL 5023", Sp.RAL(140), "46,82,143",
            "RAL 5024", Sp.RAL(141), "87,140,181",
            "RAL 5025", Sp.RAL(142), "41,100,120",
            "RAL 5026", Sp.RAL(143), "16,44,84",
            "RAL 6000", Sp.RAL(149), "51,120,84",
            "RAL 6001", Sp.RAL(150), "38,102,84",
            "RAL 6002", Sp.RAL(151), "38,87,33",
            "RAL 6003", Sp.RAL(152), "61,69,46",
            "RAL 6004", Sp.RAL(153), "13,59,46",
            "RAL 6005", Sp.RAL(154), "10,56,31",
            "RAL 6006", Sp.RAL(155), "41,43,36",
            "RAL 6007", Sp.RAL(156), "28,38,23",
            "RAL 6008", Sp.RAL(157), "33,33,26",
            "RAL 6009", Sp.RAL(158), "32,41,28",
            "RAL 6010", Sp.RAL(159), "54,105,38",
            "RAL 6011", Sp.RAL(160), "94,125,79",
            "RAL 6012", Sp.RAL(161), "31,46,43",
            "RAL 6013", Sp.RAL(162), "117,115,79",
            "RAL 6014", Sp.RAL(163), "51,48,38",
            "RAL 6015", Sp.RAL(164), "41,43,38",
            "RAL 6016", Sp.RAL(165), "15,112,51",
            "RAL 6017", Sp.RAL(166), "64,130,54",
            "RAL 6018", Sp.RAL(167), "79,168,51",
            "RAL 6019", Sp.RAL(168), "191,227,186",
            "RAL 6020", Sp.RAL(169), "38,56,41",
            "RAL 6021", Sp.RAL(170), "133,166,122",
            "RAL 6022", Sp.RAL(171), "43,38,28",
            "RAL 6024", Sp.RAL(173), "36,145,64",
            "RAL 6025", Sp.RAL(174), "74,110,51",
            "RAL 6026", Sp.RAL(175), "10,92,51",
            "RAL 6027", Sp.RAL(176), "125,204,189",
            "RAL 6028", Sp.RAL(177), "38,74,51",
            "RAL 6029", Sp.RAL(178), "18,120,38",
            "RAL 6032", Sp.RAL(181), "41,138,64",
            "RAL 6033", Sp.RAL(182), "66,140,120",
            "RAL 6034", Sp.RAL(183), "125,189,181",
            "RAL 6035", Sp.RAL(184), "27,84,44",
            "RAL 6036", Sp.RAL(185), "0,93,76",
            "RAL 6037", Sp.RAL(186), "37,231,17",
            "RAL 6038", Sp.RAL(187), "0,247,0",
            "RAL 7000", Sp.RAL(193), "115,133,145",
            "RAL 7001", Sp.RAL(194), "135,148,166",
            "RAL 7002", Sp.RAL(195), "122,117,97",
            "RAL 7003", Sp.RAL(196), "112,112,97",
            "RAL 7004", Sp.RAL(197), "156,156,166",
            "RAL 7005", Sp.RAL(198), "97,105,105",
            "RAL 7006", Sp.RAL(199), "107,97,87",
            "RAL 7008", Sp.RAL(201), "105,84,56",
            "RAL 7009", Sp.RAL(202), "77,82,74",
            "RAL 7010", Sp.RAL(203), "74,79,74",
            "RAL 7011", Sp.RAL(204), "64,74,84",
            "RAL 7012", Sp.RAL(205), "74,84,89",
            "RAL 7013", Sp.RAL(206), "71,66,56",
            "RAL 7015", Sp.RAL(208), "61,66,82",
            "RAL 7016", Sp.RAL(209), "38,46,56",
            "RAL 7021", Sp.RAL(214), "26,33,41",
            "RAL 7022", Sp.RAL(215), "61,61,59",
            "RAL 7023", Sp.RAL(216), "122,125,117",
            "RAL 7024", Sp.RAL(217), "48,56,69",
            "RAL 7026", Sp.RAL(219), "38,51,56",
            "RAL 7030", Sp.RAL(223), "145,143,135",
            "RAL 7031", Sp.RAL(224), "77,92,107",
            "RAL 7032", Sp.RAL(225), "189,186,171",
            "RAL 7033", Sp.RAL(226), "122,130,117",
            "RAL 7034", Sp.RAL(227), "143,135,112",
            "RAL 7035", Sp.RAL(228), "212,217,219",
            "RAL 7036", Sp.RAL(229), "158,150,156",
            "RAL 7037", Sp.RAL(230), "122,125,128",
            "RAL 7038", Sp.RAL(231), "186,189,186",
            "RAL 7039", Sp.RAL(232), "97,94,89",
            "RAL 7040", Sp.RAL(233), "158,163,176",
            "RAL 7042", Sp.RAL(235), "143,150,153",
            "RAL 7043", Sp.RAL(236), "64,69,69",
            "RAL 7044", Sp.RAL(237), "194,191,184",
            "RAL 7045", Sp.RAL(238), "143,148,158",
            "RAL 7046", Sp.RAL(239), "120,130,140",
            "RAL 7047", Sp.RAL(240), "217,214,219",
            "RAL 7048", Sp.RAL(241), "136,129,117",
            "RAL 8000", Sp.RAL(247), "125,92,56",
            "RAL 8001", Sp.RAL(248), "145,82,56",
            "RAL 8002", Sp.RAL(249), "110,59,48",
            "RAL 8003", Sp.RAL(250), "115,59,36",
            "RAL 8004", Sp.RAL(251), "133,56,43",
            "RAL 8007", Sp.RAL(254), "94,51,31",
            "RAL 8008", Sp.RAL(255), "99,61,36",
            "RAL 8011", Sp.RAL(258), "71,38,28",
            "RAL 8012", Sp.RAL(259), "84,31,31",
            "RAL 8014", Sp.RAL(261), "56,38,28",
            "RAL 8015", Sp.RAL(262), "77,31,28",
            "RAL 8016", Sp.RAL(263), "61,31,28",
            "RAL 8017", Sp.RAL(264), "46,28,28",
            "RAL 8019", Sp.RAL(266), "43,38,41",
            "RAL 8022", Sp.RAL(269), "13,8,13",
            "RAL 8023", Sp.RAL(270), "156,69,41",
            "RAL 8024", Sp.RAL(271), "110,64,48",
            "RAL 8025", Sp.RAL(272), "102,74,61",
            "RAL 8028", Sp.RAL(275), "64,46,33",
            "RAL 8029", Sp.RAL(276), "119,60,39",
            "RAL 9001", Sp.RAL(277), "255,252,240",
            "RAL 9002", Sp.RAL(278), "240,237,230",
            "RAL 9003", Sp.RAL(279), "255,255,255",
            "RAL 9004", Sp.RAL(280), "28,28,33",
            "RAL 9005", Sp.RAL(281), "3,5,10",
            "RAL 9006", Sp.RAL(282), "166,171,181",
            "RAL 9007", Sp.RAL(283), "125,122,120",
            "RAL 9010", Sp.RAL(286), "250,255,255",
            "RAL 9011", Sp.RAL(287), "13,18,26",
            "RAL 9016", Sp.RAL(292), "252,255,255",
            "RAL 9017", Sp.RAL(293), "20,23,28",
            "RAL 9018", Sp.RAL(294), "219,227,222",
            "RAL 9022", Sp.RAL(298), "156,156,156",
            "RAL 9023", Sp.RAL(299), "125,129,130"
        }
    End Function

    ''' <summary>
    ''' Returns every ratio in Liste as one row "ratio|value|extra", with rows joined by "♪". Für
    ''' picks the formula and the unit comes from the O_MA/Einheit setting. Only "M" or "L" for Für,
    ''' combined with "M", "cm" or "mm" for the unit, produce a value column; any other combination
    ''' leaves Ma2 empty.
    ''' </summary>
    Function Maßstab(Optional Für As String = "M") As String
        ' Liste mit verschiedenen Maßstäben
        Dim Ma1 As String = Reg.Lesen("O_MA", "Einheit")
        ' Ratios run from the largest enlargement to the largest reduction; for each, the part
        ' before ":" becomes Para(0) and the part after it Para(1). "1:2,5" goes through CDbl,
        ' which parses with the current culture, so it reads as 2.5 only where the comma is the
        ' decimal separator.
        Dim Liste() As String = {"1000:1", "500:1", "200:1", "100:1", "50:1", "20:1", "10:1", "5:1", "2:1", "1:1",
                                 "1:2", "1:2,5", "1:5", "1:10", "1:20", "1:50", "1:100", "1:200", "1:500", "1:1000", "1:2000", "1:5000", "1:10000", "1:20000", "1:50000", "1:100000", "1:200000"}
        Dim Liste2 As String = ""
        Dim A1 As Int16

        For A1 = 0 To Liste.Length - 1
            Dim Text As String = Liste(A1) & "|"
            Dim Para() As String = Liste(A1).Split(":"c)
            Dim Ma2 As String
            Dim Zusatz As String

            Select Case Für
                Case "M"
                    Select Case Ma1
                        ' Für "M" yields 1000·a/b for unit M, b/a/10 for cm and b/a for mm, where
                        ' a:b is the ratio. For 1:100 these are 10, 10 and 100. For 2:1 they are
                        ' 2000, 0.05 and 0.5, before DoubleInString formats them.
                        Case "M" : Ma2 = DoubleInString(1 / (CDbl(Para(1)) / CDbl(Para(0)) / 1000)) & "|"
                        Case "cm" : Ma2 = DoubleInString(CDbl(Para(1)) / CDbl(Para(0)) / 10) & "|"
                        Case "mm" : Ma2 = DoubleInString(CDbl(Para(1)) / CDbl(Para(0))) & "|"
                    End Select
                Case "L"
                    Select Case Ma1
                        ' Für "L" scales b/a by 0.001 for M and by 0.1 for cm, so 1:100 gives 0.1,
                        ' 10 and 100. The cm and mm results equal the "M" branch, while for unit M
                        ' this is the inverse of it (0.1 against 10).
                        Case "M" : Ma2 = DoubleInString(CDbl(Para(1)) / CDbl(Para(0)) * 0.001) & "|"
                        Case "cm" : Ma2 = DoubleInString(CDbl(Para(1)) / CDbl(Para(0)) * 0.1) & "|"
                        Case "mm" : Ma2 = DoubleInString(CDbl(Para(1)) / CDbl(Para(0))) & "|"
                    End Select
            End Select

            ' Only 2:1, 1:1 and 1:2 get a third-column text from Sp.Mass. The match is on the
            ' exact list string, so changing a ratio's spelling in Liste drops its extra text.
            Select Case Liste(A1)
                Case "2:1" : Zusatz = Sp.Mass(2)
                Case "1:1" : Zusatz = Sp.Mass(3)
                Case "1:2" : Zusatz = Sp.Mass(4)
                Case Else : Zusatz = ""
            End Select
            ' Ma2 already ends in "|", so each row keeps three "|"-separated fields even when
            ' Zusatz is empty. For example, 1:100 with unit mm becomes "1:100|100|" before
            ' DoubleInString formatting is taken into account.
            Liste2 = Liste2 & Text & Ma2 & Zusatz & "♪"
        Next
        ' Removes the "♪" appended after the last row, so the string ends with its final row and
        ' splitting it yields no empty trailing entry.
        Liste2 = Liste2.TrimEnd("♪"c)
        Return Liste2
    End Function

    ''' <summary>
    ''' Refills the ComboBox, first with fixed entries and then with plain angles. Each fixed entry
    ''' is an angle, three spaces and an Sp.Sw text, with indices 2 to 13. The fixed entries occupy
    ''' item indices 0 to 11 and the plain angles start at 12, so code that maps SelectedIndex to an
    ''' angle must allow for that offset. Several angles appear in more than one fixed entry with
    ''' different texts, so the angle alone does not identify a fixed entry.
    ''' </summary>
    Sub SpitzenwinkleListe(Obj As ComboBox)
        With Obj
            ' Clearing first keeps repeated calls on the same ComboBox from appending a second
            ' copy of the list.
            Obj.Items.Clear()
            Obj.Items.Add("118°   " & Sp.Sw(2))
            Obj.Items.Add("130°   " & Sp.Sw(3))
            Obj.Items.Add("140°   " & Sp.Sw(4))
            Obj.Items.Add("130°   " & Sp.Sw(5))
            Obj.Items.Add("140°   " & Sp.Sw(6))
            Obj.Items.Add("140°   " & Sp.Sw(7))
            Obj.Items.Add("118°   " & Sp.Sw(8))
            Obj.Items.Add("118°   " & Sp.Sw(9))
            ' The leading space pads 80 to three characters, so its degree sign and text line up
            ' with the three-digit angles.
            Obj.Items.Add(" 80°   " & Sp.Sw(10))
            Obj.Items.Add("140°   " & Sp.Sw(11))
            Obj.Items.Add("118°   " & Sp.Sw(12))
            Obj.Items.Add("180°   " & Sp.Sw(13))

            ' Adds 121 items, 60° to 180° in steps of one. PadLeft to width 3 turns 60 to 99 into
            ' " 60°" and so on, aligning them with the fixed entries above.
            For i16 As Int16 = 60 To 180
                Obj.Items.Add(i16.ToString.PadLeft(3, " "c) & "°")
            Next

        End With
    End Sub

    ''' <summary>
    ''' Returns a new LiBohr holding a text table and its header. Each row has four "|" columns, and
    ''' "-" marks a cell without a value. The first column is padded to three characters and the
    ''' others to four, and numbers use a comma as decimal mark. A reader that parses them must
    ''' therefore trim the spaces and use a culture that treats the comma as decimal separator.
    ''' </summary>
    Function BohrungsListen() As Definitionen.LiBohr
        Dim Data As String = ""
        Dim Überschrift As String = ""


        ' Example: "  1| 1,1| 1,2| 1,3" splits into "  1", " 1,1", " 1,2" and " 1,3", one value
        ' for each of the four header columns.
        Data &= "  1| 1,1| 1,2| 1,3♪"
        Data &= "1,2| 1,3| 1,4| 1,5♪"
        ' A row with "-" in its second and fourth columns still keeps all four fields, so column
        ' positions stay fixed for every row.
        Data &= "1,4|   -| 1,6|   -♪"
        Data &= "1,6| 1,7| 1,8| 2,0♪"
        Data &= "1,8|   -| 2,1|   -♪"

        Data &= "  2| 2,2| 2,4| 2,6♪"
        Data &= "2,5| 2,7| 2,9| 3,1♪"

        Data &= "  3| 3,2| 3,4| 3,6♪"
        Data &= "3,5|   -| 3,9|   -♪"

        Data &= "  4| 4,3| 4,5| 4,8♪"
        Data &= "  5| 5,3| 5,5| 5,8♪"
        Data &= "  6| 6,4| 6,6| 7,0♪"
        Data &= "  8| 8,4| 9,0|10,0♪"
        Data &= " 10|10,5|11,0|12,0♪"
        Data &= " 12|13,0|13,5|14,5♪"
        Data &= " 14|   -|15,5|   -♪"
        Data &= " 16|17,0|17,5|18,8♪"
        Data &= " 18|   -|20,0|   -♪"
        Data &= " 20|21,0|22,0|24,0♪"
        Data &= " 24|25,0|26,0|29,0♪"
        Data &= " 30|31,0|33,0|35,0♪"
        Data &= " 36|37,0|39,0|42,0♪"
        Data &= " 42|43,0|45,0|48,0♪"
        Data &= " 48|50,0|52,0|56,0♪"
        Data &= " 56|58,0|62,0|66,0♪"
        ' The last row has no trailing "♪", so splitting Data on it yields exactly one element per
        ' row and no empty final row.
        Data &= " 64|66,0|70,0|74,0"

        Überschrift = "für:|f|m|g"


        ' Data and header are handed over as plain strings, and the receiver of LiBohr does all
        ' splitting and parsing.
        Return New Definitionen.LiBohr With {.Daten = Data, .Überschrift = Überschrift}
    End Function

End Module
End Namespace
