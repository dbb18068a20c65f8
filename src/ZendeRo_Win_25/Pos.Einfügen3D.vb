' Places balloons on parts shown in layout viewports and fills the position data from a parts list
' that the CAD exports as CSV. PosEinfügen3D balloons one picked part at a time and can repeat,
' while PosEinfügen3Dalle clears and re-balloons a whole viewport. Both run only on a layout tab,
' hide the form while the user picks, and restore the saved CAD settings and the form afterwards.
' Both rely on StkPosAK, which exports the parts list once and caches its lines in
' Definitionen.StkDaten until an error resets it to Nothing. Position numbers are passed from Lisp
' back to VB through the USERS2 system variable.
Namespace ZendeRo_Win_25
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Balloons one picked part and copies the matching parts-list row into the form and into PNS.
    ''' With wiederholen True it keeps asking for new parts until a pick is cancelled.
    ''' </summary>
    Private Sub PosEinfügen3D(ByVal wiederholen As Boolean)
        Try
            If CAD.Start(True, True, Nothing) Then
                CAD.ZurückAnfang()
                CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                ' In model space (CTAB = "MODEL") only a message is shown and nothing is created,
                ' because the balloons are placed through layout viewports.
                If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
                    Meldung.FehlerAnzeige(Sp.CAD(4), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
                Else
                    CAD.ZurückAnfang()
                    Fenster.EinAus(Me, False, True)
                    StkPosAK()
                    Dim abbruch As Boolean
                    Dim zuletztDatum As Short
                    Dim lpt1, lpt2, cmds As String
                    ' An empty unit string from Einheiten leaves the current text or PNS value
                    ' unchanged.
                    Dim einheit As Array = Einheiten()
                    If einheit(0) <> "" Then E_VolumenEinheit.Text = einheit(0)
                    If einheit(1) <> "" Then PNS.DichteEinheit = einheit(1)
                    If einheit(2) <> "" Then E_GewichtsEinheit.Text = einheit(2)
                    If einheit(3) <> "" Then E_LängenEinheit.Text = einheit(3)
                    Layer.NummerSeiteErstellenSetzen(6, "PN", False, True, True)
                    abbruch = True
                    ' abbruch is True on entry and cleared at once, so the body runs at least once
                    ' even when wiederholen is False. Only a cancelled pick sets wiederholen to
                    ' False, so with False the loop runs once and with True it runs until the user
                    ' cancels.
                    While wiederholen = True Or abbruch = True
                        abbruch = False
                        PNS.Objekt = Nothing
                        ' The first pick runs with snap and object snap off and 3D object snap set
                        ' to 64.
                        cmds = "(setvar""SNAPMODE""0)(setvar""OSMODE""0)(setvar""3DOSMODE""64)"
                        CAD.CommandSend(cmds, True, False)
                        Dim wp As Object = CAD.GetPoint(Nothing, Sp.EG(2))
                        If wp IsNot Nothing Then
                            EingabeLöschen()
                            ' DYNMODE is saved before it is switched off below. It is restored
                            ' inside the Lisp routine right after the balloon command.
                            zuletztDatum = CShort(CAD.ParameterGet("DYNMODE"))
                            cmds = "(setvar""OSMODE""0)(setvar""SNAPTYPE""0)(setvar""3DOSMODE""0)(setvar""SNAPMODE""1)(setvar""DYNMODE""0)"
                            CAD.CommandSend(cmds, True, False)
                            Dim wp1 As Object = CAD.GetPoint(wp, Sp.EG(3))
                            If wp1 IsNot Nothing Then
                                'Positionsnummer generieren
                                lpt1 = Fu.LispListErstellen(wp(0), wp(1), 0, False)
                                ' The leader end is the second pick shifted left along X by a
                                ' fixed offset. The first pick is the part point with Z forced to
                                ' 0.
                                lpt2 = Fu.LispListErstellen(wp1(0) - 4.68571429, wp1(1), 0, False)
                                cmds = "(defun PM_PL(/ def s)(command""_bmBALLOON"" " & lpt1 & " " & lpt2 & """"") (setvar""DYNMODE""" & zuletztDatum & ")" &
                                "(setq def(entget(entlast)))(setq def(subst(cons -302 ""X"")(assoc 302 def)def))(setq s(cdr(assoc 302 def)))(print s)(setvar""users2""s)(princ))"
                                CAD.LispCodeStart(cmds, "(PM_PL)", False, False, False, False)
                                E_Positionsnummer.Text = CAD.ParameterGet("users2")
                                ' Takes the entity at index LetztesElementIndex() - 1 of the
                                ' current space as the new balloon. It is deleted on failure and
                                ' renumbered on success.
                                Dim dio As Object = CAD.Bereich().item(CAD.LetztesElementIndex() - 1)
                                ' A "?" number or a missing parts list means the part has no list
                                ' entry. The balloon is removed and the cache is cleared so the
                                ' next StkPosAK call exports the list again.
                                If Definitionen.StkDaten Is Nothing Or E_Positionsnummer.Text = "?" Then
                                    dio.delete()
                                    Meldung.FehlerAnzeige("Keine 3D-Daten am gewählten Teil gefunden", "I", "", Nothing, 410, 170, ContentAlignment.MiddleCenter)
                                    Definitionen.StkDaten = Nothing
                                Else
                                    aktuall = False
                                    'Positionstext übertragen
                                    Dim werte() As String
                                    ' Rows 0 and 1 are skipped because row 1 holds the unit
                                    ' headers read by Einheiten. Columns are 0 number, 1 names
                                    ' split by "¦", 2 quantity, 3 volume, 5 weight and 8 remark.
                                    For i As Short = 2 To Definitionen.StkDaten.Length - 1
                                        werte = Definitionen.StkDaten(i).Split(CType(";"c, Char))
                                        ' The number is compared without its CSV quotes, and the
                                        ' first matching row wins.
                                        If E_Positionsnummer.Text = werte(0).Trim(""""c) Then
                                            E_Positionsnummer.Text = werte(0).ToString.Trim(""""c)
                                            Dim x() As String = werte(1).Split(CType("¦"c, Char))
                                            E_Bezeichnung1.Text = x(0).ToString.Trim(""""c)
                                            ' A row with fewer fields stops filling at the first
                                            ' missing one. The boxes filled before it keep their
                                            ' new values, and later boxes are not touched.
                                            Try
                                                E_ZeichnungNr.Text = x(1).ToString.Trim(""""c)
                                                E_Bezeichnung2.Text = x(2).ToString.Trim(""""c)
                                                E_Stückzahl.Text = werte(2).ToString.Trim(""""c)
                                                E_Volumen.Text = werte(3).ToString.Trim(""""c)
                                                E_Gewicht.Text = werte(5).ToString.Trim(""""c)
                                                E_Bemerkung.Text = werte(8).ToString.Trim(""""c)
                                            Catch ex As Exception
                                            End Try
                                            With PNS
                                                .Positionsnummer = E_Positionsnummer.Text
                                                .PosArt = 1
                                                Fu.Position3DinDwgÄndern(dio, .Positionsnummer)
                                                VonAnzeigeInPNSschreiben()
                                                CAD.ASK_PosNrSchreiben(dio, PNS)
                                                ' The regen redraws the balloon after its number and
                                                ' data have been written.
                                                CAD.CommandSend("_Regen", True, False)
                                            End With
                                            Exit For
                                        End If
                                    Next
                                    aktuall = True
                                End If
                            Else
                                wiederholen = False
                                EingabeLöschen()
                            End If
                        Else
                            wiederholen = False
                            EingabeLöschen()
                        End If
                    End While
                End If
            Else
                wiederholen = False
                EingabeLöschen()
            End If
        Catch ex As Exception
            Meldung.FehlerAnzeige("Fehler beim Erstellen der 3D-Posnummer." & vbCrLf & vbCrLf &
                                  "1. Befinden Sie sich im Layoutbereich?" & vbCrLf &
                                  "2. Haben Sie eine Bauteil im Ansichtsfenster das von PM Ansichtsfenste erstellt wurde angewählt?", "I", "", Nothing, 410, 170, ContentAlignment.MiddleCenter)
            Definitionen.StkDaten = Nothing
        End Try
        ' This cleanup runs on every path, including errors and a failed CAD.Start. It restores
        ' the settings saved by AltParameterSichern and shows the form that was hidden during
        ' picking.
        CAD.Prompt("", False, True)
        CAD.AltParameterSetzen()
        CAD.StatusAnzeige("", False, True)
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
        Aktuallisieren(False)
        E_Positionsnummer.Focus()
    End Sub
    ''' <summary>
    ''' Balloons every part in one chosen viewport and writes the parts-list data into each balloon.
    ''' The balloon command is given the viewport's centre and a surrounding rectangle.
    ''' </summary>
    Private Sub PosEinfügen3Dalle() 'Verwendet NICHT Pos_3D()
        Try
            If CAD.Start(True, True, Nothing) Then
                CAD.ZurückAnfang()
                CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
                    Meldung.FehlerAnzeige(Sp.CAD(4), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
                Else
                    CAD.ZurückAnfang()
                    Fenster.EinAus(Me, False, True)
                    CAD.CommandSend("(setvar""SNAPMODE""0)(setvar""OSMODE""0)(setvar""3DOSMODE""0)", True, False)
                    Layer.Spezial("Drafting Viewports", True, False, False, False)
                    ' Element 0 of the result is the viewport. Only viewports on the layer
                    ' "Drafting Viewports" are accepted.
                    Dim teil As Object = CAD.GetSubEntity("Wählen Sie ein Ansichsfenster", "AcDbViewport")
                    If teil Is Nothing Then
                        Meldung.FehlerAnzeige("Es wurde kein Ansichsfenster gewählt.", "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
                    Else
                        If teil(0).Layer <> "Drafting Viewports" Then
                            Meldung.FehlerAnzeige("Für dieses Ansichsfenster kann keine 3D-Positionen erstellt werden.", "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
                        Else
                            'Positionsnummer generieren
                            Dim abstand As Double = 10
                            Dim pt1 As String
                            Dim pt2 As String
                            CAD.Prompt("Vorhandene 3D-Positionen werden gelöscht...", False, False)
                            ' This erases the multileaders on the balloon layer (layer 6 of the PN page,
                            ' where the balloons are made) that point into this viewport (a crossing window
                            ' over its frame), so the balloons of the other viewports stay.
                            Dim cmds As String = "(setq as(ssadd))(setq as(ssget""_C"" " & Fu.LispListErstellen(teil(0).center(0) - (teil(0).width / 2), teil(0).center(1) - (teil(0).Height / 2), 0, False) & " " & Fu.LispListErstellen(teil(0).center(0) + (teil(0).width / 2), teil(0).center(1) + (teil(0).Height / 2), 0, False) & " '((-4 . ""<and"")(0 . ""MULTILEADER"")(8 . """ & Layer.RegLesen(6, Layer.SeitenNamenVorgabeSuchen("PN")).AKNamen & """)(-4 . ""AND>""))))" &
                                                "(if( < 0 (sslength as))(command""_ERASE""as""""))"
                            CAD.CommandSend(cmds, True, False)
                            CAD.CommandSend("(setvar""OSMODE""0)(setvar""SNAPTYPE""0)(setvar""3DOSMODE""0)(setvar""SNAPMODE""1)(setvar""DYNMODE""0)", True, False)
                            With teil(0)
                                ' pt1 is the viewport centre. pt2 joins the four corners of the
                                ' frame, each widened by abstand on every side, in the order
                                ' bottom-left, top-left, top-right, bottom-right. For example,
                                ' centre (100,50), width 80, height 40 gives (50,20), (50,80),
                                ' (150,80), (150,20).
                                pt1 = Fu.LispListErstellen(.center(0), .center(1), 0, False)
                                pt2 = Fu.LispListErstellen(.center(0) - (.width / 2) - abstand, .center(1) - (.Height / 2) - abstand, 0, False)
                                pt2 = pt2 & Fu.LispListErstellen(.center(0) - (.width / 2) - abstand, .center(1) + (.Height / 2) + abstand, 0, False)
                                pt2 = pt2 & Fu.LispListErstellen(.center(0) + (.width / 2) + abstand, .center(1) + (.Height / 2) + abstand, 0, False)
                                pt2 = pt2 & Fu.LispListErstellen(.center(0) + (.width / 2) + abstand, .center(1) - (.Height / 2) - abstand, 0, False)
                            End With
                            StkPosAK()
                            ' The balloon layer is made current before the balloon command, so the
                            ' new balloons land on the layer that both the erase and the number
                            ' query filter on.
                            Layer.NummerSeiteErstellenSetzen(6, "PN", False, True, True)
                            CAD.Prompt("Erzeuge Positionen...", False, False)
                            CAD.CommandSend("(command""_bmBALLOON""""_A"" " & pt1 & " " & pt2 & """"")", True, False)
                            'Positionsnummer generieren
                            cmds = "(defun PM_POS_NR_LISTE ( / L AS Z EN DEF)(setq L """")(setq as(ssadd))(setq as(ssget""X""'((-4 . ""<and"")(0 . ""MULTILEADER"")(8 . """ & Layer.RegLesen(6, Layer.SeitenNamenVorgabeSuchen("PN")).AKNamen & """)(-4 . ""AND>""))))(setq Z 0)" &
                                "(while (/= (sslength as) z)" &
                                    " (setq en (ssname as z))" &
                                    " (setq def(entget en))" &
                                    " (print def)" &
                                    " (setq def(subst(cons -302 ""X"")(assoc 302 def)def))" &
                                    " (if(= nil (cdr(assoc 302 def))) " &
                                    " (setq L (strcat L ""|nil"")) " &
                                    " (setq L (strcat L ""|"" (cdr(assoc 302 def)))) " &
                                    ")" &
                                    " (setq z (+ z 1)))(setvar""users2""L))"
                            CAD.LispCodeStart(cmds, "(PM_POS_NR_LISTE)", False, False, True, False)
                            Dim nr() As String = CAD.ParameterGet("users2").trim("|").split("|")
                            Dim ele As BricscadApp.AcadSelectionSet = CAD.AuswahlsatzAlles("MULTILEADER")
                            Dim e As Short
                            Dim werte() As String
                            Dim pos As BricscadDb.AcadEntity
                            With PNS
                                For i As Short = 0 To nr.Length - 1
                                    ' Balloons without a number or with "?" get no data written.
                                    Select Case nr(i)
                                        Case "nil"
                                            Continue For
                                        Case "?"
                                            Continue For
                                    End Select
                                    CAD.Prompt("  ...bearbeite Position" & nr(i).ToString, True, False)
                                    werte = Nothing
                                    ' The row search starts at 2 for the same reason as in the
                                    ' single-part routine. A number with no row is skipped.
                                    For e = 2 To Definitionen.StkDaten.Length - 1
                                        If nr(i) = Definitionen.StkDaten(e).Split(CType(";"c, Char))(0).Trim(""""c) Then
                                            werte = Definitionen.StkDaten(e).Split(CType(";"c, Char))
                                            Exit For
                                        End If
                                    Next
                                    If werte Is Nothing Then Continue For
                                    ' The i-th number is paired with the selection-set item
                                    ' counted from the end, and that balloon is highlighted while
                                    ' it is processed.
                                    pos = ele.Item(ele.Count - 1 - i)
                                    pos.Highlight(True)
                                    Dim x() As String = werte(1).Split(CType("¦"c, Char))
                                    Try
                                        .Positionsnummer = werte(0).ToString.Trim(""""c)
                                        .Bezeichnung1 = x(0).ToString.Trim(""""c)
                                        .ZeichnungNr = x(1).ToString.Trim(""""c)
                                        .Bezeichnung2 = x(2).ToString.Trim(""""c)
                                        ' A non-numeric quantity or one above 32767 is set to 1.
                                        ' If a field is missing, fields assigned before it keep the
                                        ' new values. Later fields keep whatever PNS held from the
                                        ' previous item.
                                        Try
                                            .Stückzahl = CShort(CInt(werte(2).ToString.Trim(""""c)))
                                        Catch exS As Exception
                                            .Stückzahl = 1
                                        End Try
                                        .Volumen = Fu.StringInDouble(werte(3).ToString.Trim(""""c))
                                        .Gewicht = Fu.StringInDouble(werte(5).ToString.Trim(""""c))
                                        .Bemerkung = werte(8).ToString.Trim(""""c)
                                    Catch ex As Exception
                                        .Stückzahl = 1
                                    End Try
                                    ' Units are read again for each balloon. An empty unit keeps
                                    ' the value PNS already holds.
                                    Dim einheit As Array = Einheiten()
                                    If einheit(0) <> "" Then .VolumenEinheit = einheit(0)
                                    If einheit(1) <> "" Then .DichteEinheit = einheit(1)
                                    If einheit(2) <> "" Then .GewichtsEinheit = einheit(2)
                                    If einheit(3) <> "" Then .LängenEinheit = einheit(3)
                                    .PosArt = 1
                                    CAD.ASK_PosNrSchreiben(pos, PNS)
                                    Fu.Position3DinDwgÄndern(pos, .Positionsnummer)
                                Next
                            End With
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Meldung.FehlerAnzeige("Fehler beim Erstellen der 3D-Posnummer." & vbCrLf & vbCrLf &
                                  "1. Befinden Sie sich im Layoutbereich?" & vbCrLf &
                                  "2. Haben Sie eine Bauteil im Ansichtsfenster das von PM Ansichtsfenste erstellt wurde angewählt?", "I", "", Nothing, 410, 170, ContentAlignment.MiddleCenter)
            Definitionen.StkDaten = Nothing
        End Try
        ' One regen after all balloons redraws them. It also runs after an error.
        CAD.CommandSend("_Regen", True, False)
        CAD.Prompt("Fertig", False, True)
        CAD.AltParameterSetzen()
        CAD.StatusAnzeige("", False, True)
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
        Aktuallisieren(False)
        E_Positionsnummer.Focus()
    End Sub
    ''' <summary>
    ''' Exports the parts list only when no cached copy exists. The CAD builds a table on the
    ''' hidden-list layer in paper space, exports it to STKDATEN.CSV in the temp folder, and the
    ''' lines are cached in Definitionen.StkDaten.
    ''' </summary>
    Public Sub StkPosAK()
        Dim StkCadDat As String = Reg.Lesen("Pfad", "Temp") & "STKDATEN.CSV"
        Try
            If Definitionen.StkDaten Is Nothing Then
                CAD.Prompt("3D-Stückliste wird generiert...", True, False)
                Layer.Spezial("StücklisteVerdeckt", False, False, False, True)
                ' The old file is deleted first, so a failed export leaves no file. ReadAllLines
                ' then throws, and the empty Catch leaves StkDaten as Nothing, which callers
                ' check.
                If IO.File.Exists(StkCadDat) Then IO.File.Delete(StkCadDat)
                ' Earlier tables on the StücklisteVerdeckt layer are erased before the new one is
                ' placed at (0,0). Backslashes in the path are turned into forward slashes for the
                ' Lisp string.
                Dim cmdstr As String = "(defun PM_SEA( / ln s As def)" &
                            "(setq S """")" &
                            "(setq I 50)" &
                            "(setq ln ""StücklisteVerdeckt"")" &
                            "(command ""._PSPACE"")" &
                            "(setq As (ssget ""X"" '((0 . ""ACAD_TABLE"") (8 . ""StücklisteVerdeckt""))))" &
                            "(if (/= as nil)(command ""_erase"" as""""))" &
                            "(command ""_bmBOM"" ""_T"" ""_C"" ""_P"" ""_V"" ""_E"" ""_M"" ""_A"" ""_T"" ""_S"" ""_D"" ""_B"" (list 0 0))" &
                            "(Command""_TABLEEXPORT""(entlast)""" & StkCadDat.Replace("\", "/") & """))"
                CAD.LispCodeStart(cmdstr, "(PM_SEA)", False, False, True, False)
                Definitionen.StkDaten = IO.File.ReadAllLines(StkCadDat)
                Layer.Spezial("StücklisteVerdeckt", False, True, True, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns four unit strings: volume, density and weight from the header row StkDaten(1), and
    ''' length from INSUNITS. Any field that is missing or fails becomes "", which callers read as
    ''' "keep the current unit".
    ''' </summary>
    Public Function Einheiten() As Object
        Dim ainheit(3) As String
        Dim einh() As String
        Try
            ' If StkDaten is Nothing or has no row 1, einh stays Nothing. Each lookup below then
            ' throws and gives "".
            einh = Definitionen.StkDaten(1).Split(CType(";"c, Char))
        Catch ex As Exception
        End Try
        Try
            ' Takes the text after the first comma, strips quotes and then spaces. For example,
            ' the field "Volumen, cm³" in quotes splits into "Volumen and cm³ with a leading space
            ' and a trailing quote, which ends up as cm³.
            ainheit(0) = einh(3).Split(CType(","c, Char))(1)
            ainheit(0) = ainheit(0).Trim(""""c).Trim(" "c)
        Catch ex As Exception
            ainheit(0) = ""
        End Try
        Try
            ainheit(1) = einh(4).Split(CType(","c, Char))(1)
            ainheit(1) = ainheit(1).Trim(""""c).Trim(" "c)
        Catch ex As Exception
            ainheit(1) = ""
        End Try
        Try
            ainheit(2) = einh(5).Split(CType(","c, Char))(1)
            ainheit(2) = ainheit(2).Trim(""""c).Trim(" "c)
        Catch ex As Exception
            ainheit(2) = ""
        End Try
        Try
            ' Only the INSUNITS codes 4, 5 and 6 map to mm, cm and m. Every other code leaves the
            ' length unit empty.
            Select Case CAD.ParameterGet("INSUNITS")
                Case 4
                    ainheit(3) = "mm"
                Case 5
                    ainheit(3) = "cm"
                Case 6
                    ainheit(3) = "m"
                Case Else
                    ainheit(3) = ""
            End Select
        Catch ex As Exception
            ainheit(3) = ""
        End Try
        Return ainheit
    End Function
End Class
End Namespace
