' Wraps CAD access for the ZendeRo program. It stores and reads extended entity data under four
' registered application names, saves and restores a fixed set of system variables around program
' work, creates text and table styles, and sends LISP code or commands to the command line. Each
' Schreiben method builds paired group-code and value arrays for SetXData, and each Lesen method
' reads them back by the same name, checking that slot 0 holds that name. AltParameterSichern has
' to run before AltParameterSetzen, because the restore writes back whatever DatenAltParameter
' holds. LispCodeStart hooks BcadEventsLisp and polls LISP_ENDE and LISP_ABBRUCH, which the event
' handlers at the end set.
Namespace ZendeRo_Win_25
Partial Friend Class CAD

    ''' <summary>
    ''' Reads the scale value stored under ZENDERO_MASS by ASK_MaßstabSchreiben and returns it in a
    ''' one-element array, so callers index the result with (0). When the entity has no such data,
    ''' XDaten stays empty and indexing it throws, which ends in Nothing.
    ''' </summary>
    Public Shared Function ASK_MaßstabLesen(ByVal Elemet As BricscadDb.AcadEntity) As Object
        Dim XDatTyp, XDaten
        Try
            XDatTyp = Nothing : XDaten = Nothing
            Elemet.GetXData("ZENDERO_MASS", XDatTyp, XDaten)
            Dim XDat As Array = XDaten
            ' GetXData returns the application name as the first value (group 1001), followed by
            ' the data, so slot 0 is compared to the name and slot 1 holds the stored real.
            If XDaten(0) = "ZENDERO_MASS" Then
                Return {XDaten(1)}
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Schrieb bei der Schraffur den ursprünglichen Skaalierungswert.
    ''' </summary>
    ''' <param name="Elemet">Objekt</param>
    ''' <param name="OriginaleSchraffurScalierung">Hier wird der Wert gespeichert.</param>
    ''' <returns>Im Erfolgsfall wird True zurück gegeben</returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_MaßstabSchreiben(ByVal Elemet As BricscadDb.AcadEntity, _
    Optional ByVal OriginaleSchraffurScalierung As Double = 0.0R) As Boolean
        Try
            ' Group code 1001 marks the registered application name and 1040 a real number,
            ' matching the layout ASK_MaßstabLesen expects: slot 0 is the name and slot 1 the
            ' value. When the optional argument is omitted, 0.0 is stored.
            Dim XObjTyps(1) As Integer, XObjDaten(1) As Object
            XObjTyps(0) = CInt(1001) : XObjDaten(0) = "ZENDERO_MASS"
            XObjTyps(1) = CInt(1040) : XObjDaten(1) = OriginaleSchraffurScalierung
            ' Any exception raised while writing is turned into a False return instead of reaching
            ' the caller.
            Elemet.SetXData(XObjTyps, XObjDaten)
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Liest ZENDERO_ZAHNRAD_-Daten aus
    ''' </summary>
    ''' <param name="Elemet">Objekt</param>
    ''' <returns>Gibt eine Listenstruktur mit Daten zurück. Bei Fehler We
    ''' </returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_ZahnradInfoLesen(ByVal Elemet As BricscadDb.AcadEntity) As Definitionen.ZahnradInfo
        ' The result starts as an empty ZahnradInfo. If slot 0 does not hold the name, the fields
        ' keep their defaults, but Obj is still set and Fehler is still False.
        Dim LeerInfo As New Definitionen.ZahnradInfo
        Dim XDatTyp, XDaten
        XDatTyp = Nothing : XDaten = Nothing
        ' This call sits outside the Try, so an exception from GetXData itself reaches the caller
        ' instead of setting Fehler.
        Elemet.GetXData("ZENDERO_ZAHNRAD", XDatTyp, XDaten)
        Dim XDat As Array = XDaten
        With LeerInfo
            Try
                If XDaten(0) = "ZENDERO_ZAHNRAD" Then
                    ' Slot positions match ASK_ZahnradInfoSchreiben: slot 1 is the identifier
                    ' string written from ZahnData(0), and slots 2 to 12 are the reals. A missing
                    ' slot throws, which sets Fehler True and keeps the fields filled so far.
                    .Kennung = XDaten(1)
                    .z = XDaten(2)
                    .m = XDaten(3)
                    .DBH = XDaten(4)
                    .c = XDaten(5)
                    .Pvf = XDaten(6)
                    .KKK = XDaten(7)
                    .BoAdLg = XDaten(8)
                    .ND1 = XDaten(9)
                    .NL1 = XDaten(10)
                    .ND2 = XDaten(11)
                    .NL2 = XDaten(12)
                End If
                .Obj = Elemet
                .Fehler = False : Return LeerInfo
            Catch ex As Exception
                ' Obj stays unset on this path.
                .Fehler = True
                Return LeerInfo
            End Try
        End With
    End Function

    ''' <summary>
    '''  Schreibt einen der Wert vom ASK_ZahnradInfoIn Block Korrekt
    ''' </summary>
    ''' <param name="Elemet">Block Element.</param>
    ''' <param name="ZahnData">Daten aus der der Datenbank.</param>
    ''' <returns>Im Erfolgsfall True</returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_ZahnradInfoSchreiben(ByVal Elemet As BricscadDb.AcadEntity, _
    ByVal ZahnData() As String)
        Try
            ' There are thirteen slots: the 1001 name, one 1000 string for the identifier, then
            ' eleven 1040 reals. ZahnData needs at least twelve entries (indices 0 to 11). A
            ' shorter array throws before SetXData, so nothing is written and False is returned.
            Dim XObjTyps(12) As Integer, XObjDaten(12) As Object
            XObjTyps(0) = CInt(1001) : XObjDaten(0) = "ZENDERO_ZAHNRAD"
            XObjTyps(1) = CInt(1000) : XObjDaten(1) = ZahnData(0)
            XObjTyps(2) = CInt(1040) : XObjDaten(2) = Fu.StringInDouble(ZahnData(1)) 'z             '   1
            XObjTyps(3) = CInt(1040) : XObjDaten(3) = Fu.StringInDouble(ZahnData(2)) 'm              '   2
            ' The stored order differs from the input order. Slot 4, which is read back as DBH,
            ' takes ZahnData(6), and slots 5 to 7 take ZahnData(3) to ZahnData(5). For example,
            ' ZahnData = {id, z, m, c, Pvf, KKF, DBH, ...} lands in slots 2 to 7 as z, m, DBH, c,
            ' Pvf, KKF.
            XObjTyps(4) = CInt(1040) : XObjDaten(4) = Fu.StringInDouble(ZahnData(6)) 'DBH            '   3
            XObjTyps(5) = CInt(1040) : XObjDaten(5) = Fu.StringInDouble(ZahnData(3)) 'c-Spiel        '   4
            XObjTyps(6) = CInt(1040) : XObjDaten(6) = Fu.StringInDouble(ZahnData(4)) 'Pvf            '   5
            XObjTyps(7) = CInt(1040) : XObjDaten(7) = Fu.StringInDouble(ZahnData(5)) 'KKF            '   6
            XObjTyps(8) = CInt(1040) : XObjDaten(8) = Fu.StringInDouble(ZahnData(7)) 'BoAdLg         '   7
            XObjTyps(9) = CInt(1040) : XObjDaten(9) = Fu.StringInDouble(ZahnData(8)) 'ND1            '   8
            XObjTyps(10) = CInt(1040) : XObjDaten(10) = Fu.StringInDouble(ZahnData(9)) 'NL1            '   9
            XObjTyps(11) = CInt(1040) : XObjDaten(11) = Fu.StringInDouble(ZahnData(10)) 'ND2           '   10
            XObjTyps(12) = CInt(1040) : XObjDaten(12) = Fu.StringInDouble(ZahnData(11)) 'NL2           '   11
            Elemet.SetXData(XObjTyps, XObjDaten)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Liest ASK_ZahnradInfoListen Daten aus
    ''' </summary>
    ''' <param name="Elemet">Objekt</param>
    ''' <returns>Zahlen Listen wert.</returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_ZahnradInfoListeLesen(ByVal Elemet As BricscadDb.AcadEntity) As String
        ' Returns the single string stored by ASK_ZahnradListeSchreiben. It returns "-" when the
        ' entity has no ZENDERO_ZAHNRAD_LDATEN data or reading fails, so callers test for "-"
        ' rather than Nothing.
        Dim XDatTyp, XDaten
        Try
            XDatTyp = Nothing : XDaten = Nothing
            Elemet.GetXData("ZENDERO_ZAHNRAD_LDATEN", XDatTyp, XDaten)
            Dim XDat As Array = XDaten
            If XDaten(0) = "ZENDERO_ZAHNRAD_LDATEN" Then
                Return (XDaten(1))
            Else
                Return "-"
            End If

        Catch ex As Exception
            Return "-"
        End Try
    End Function
    ''' <summary>
    '''  Schreibt eine Xdaten für die DB Ansicht in Block Korrekt.
    ''' </summary>
    ''' <param name="Elemet">Block Element.</param>
    ''' <param name="Wert">Daten aus der der Datenbank.</param>
    ''' <returns>Im Erfolgsfall True</returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_ZahnradListeSchreiben(ByVal Elemet As BricscadDb.AcadEntity, _
    ByVal Wert As String) As Boolean
        Try
            ' Uses the same two-slot layout as the scale data, but slot 1 carries group 1000, a
            ' string.
            Dim XObjTyps(1) As Integer, XObjDaten(1) As Object
            XObjTyps(0) = CInt(1001) : XObjDaten(0) = "ZENDERO_ZAHNRAD_LDATEN"
            XObjTyps(1) = CInt(1000) : XObjDaten(1) = Wert
            Elemet.SetXData(XObjTyps, XObjDaten)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Liest ZENDERO_ANSICHT-Daten aus
    ''' </summary>
    ''' <param name="Elemet">Objekt</param>
    ''' <returns>DB Spalten Namen</returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_AnsichtLesen(ByVal Elemet As BricscadDb.AcadEntity) As String
        ' Follows the same pattern as ASK_ZahnradInfoListeLesen under ZENDERO_ANSICHT, with "-"
        ' signalling that there is no value.
        Dim XDatTyp, XDaten
        Try
            XDatTyp = Nothing : XDaten = Nothing
            Elemet.GetXData("ZENDERO_ANSICHT", XDatTyp, XDaten)
            Dim XDat As Array = XDaten
            If XDaten(0) = "ZENDERO_ANSICHT" Then
                Return (XDaten(1))
            Else
                Return "-"
            End If

        Catch ex As Exception
            Return "-"
        End Try
    End Function


    ''' <summary>
    '''  Schreibt eine Xdaten für die DB Ansicht in Block Korrekt.
    ''' </summary>
    ''' <param name="Elemet">Block Element.</param>
    ''' <param name="Wert">Daten aus der der Datenbank.</param>
    ''' <returns>Im Erfolgsfall True</returns>
    ''' <remarks></remarks>
    Public Shared Function ASK_AnsichtSchreiben(ByVal Elemet As BricscadDb.AcadEntity, _
    ByVal Wert As String) As Boolean
        Try
            ' Writes one string under ZENDERO_ANSICHT, into the slot that ASK_AnsichtLesen
            ' returns.
            Dim XObjTyps(1) As Integer, XObjDaten(1) As Object
            XObjTyps(0) = CInt(1001) : XObjDaten(0) = "ZENDERO_ANSICHT"
            XObjTyps(1) = CInt(1000) : XObjDaten(1) = Wert
            Elemet.SetXData(XObjTyps, XObjDaten)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sichert die ParameterWerte von Cad
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub AltParameterSichern()
        ' Copies the listed system variables into the shared DatenAltParameter before program work
        ' changes them. AltParameterSetzen later writes the same fields back, so a variable added
        ' here needs a matching SetVariable there.
        Try
            With BCadObj.ActiveDocument
                DatenAltParameter.CLAYER = .GetVariable("CLAYER")
                DatenAltParameter.OSMODE = .GetVariable("OSMODE")
                DatenAltParameter.OSMODE3D = .GetVariable("3DOSMODE")
                DatenAltParameter.SNAPMODE = .GetVariable("SNAPMODE")
                DatenAltParameter.SNAPUNIT = .GetVariable("SNAPUNIT")
                DatenAltParameter.SNAPTYPE = .GetVariable("SNAPTYPE")
                DatenAltParameter.ATTREQ = .GetVariable("ATTREQ")
                'Lese die Dialog Option!!
                DatenAltParameter.ATTDIA = .GetVariable("ATTDIA")
                DatenAltParameter.UCSICON = .GetVariable("UCSICON")
                DatenAltParameter.TEXTSTYLE = .GetVariable("TEXTSTYLE")
                DatenAltParameter.CMLEADERSTYLE = .GetVariable("CMLEADERSTYLE")
                DatenAltParameter.QUADDISPLAY = .GetVariable("QUADDISPLAY")
                DatenAltParameter.DYNMODE = .GetVariable("DYNMODE")
                DatenAltParameter.ROLLOVERTIPS = .GetVariable("ROLLOVERTIPS")
                DatenAltParameter.ORTHOMODE = .GetVariable("ORTHOMODE")
                DatenAltParameter.AUTOSNAP = .GetVariable("AUTOSNAP")
                DatenAltParameter.SELECTIONMODES = .GetVariable("SELECTIONMODES")

                ' Fehler is cleared only after every GetVariable above has succeeded. A failure
                ' part way leaves the earlier fields updated and the later ones holding older
                ' values, with Fehler True.
                DatenAltParameter.Fehler = False
            End With
            ' Both flags are reset so that the wait loop in LispCodeStart does not see a stale end
            ' or abort from an earlier run.
            LISP_ENDE = False
            LISP_ABBRUCH = False
            ' QUADDISPLAY is changed only after its old value was saved above, so
            ' AltParameterSetzen can restore it.
            ParameterSet("QUADDISPLAY", -1)
            'Layer NULL schalten!
            If BCadObj.ActiveDocument.ActiveLayer.ToString.StartsWith("ZendeRoTemp") Then
                Layer.NullSetzen()
            End If
            'Lisp Abbruch? (Punktfangmenü?)
            BefehlAbbruch(False)

        Catch ex As Exception
            DatenAltParameter.Fehler = True
        End Try
    End Sub
    ''' <summary>
    ''' Stellt die Parameter von ZENDERO_ zurück
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub AltParameterSetzen()
        Try
            With BCadObj.ActiveDocument
                ' CLAYER is restored first. If that fails, the remaining variables are still
                ' restored and the error flag is set.
                Try
                    .SetVariable("CLAYER", DatenAltParameter.CLAYER)
                Catch exLayer As Exception
                    DatenAltParameter.Fehler = True
                End Try
                ' The remaining SetVariable calls are unguarded. The first one that throws skips
                ' the rest, including the layer check below, and sets Fehler through the outer
                ' Catch.
                .SetVariable("OSMODE", DatenAltParameter.OSMODE)
                .SetVariable("3DOSMODE", DatenAltParameter.OSMODE3D)
                .SetVariable("SNAPMODE", DatenAltParameter.SNAPMODE)
                .SetVariable("SNAPUNIT", DatenAltParameter.SNAPUNIT)
                .SetVariable("SNAPTYPE", DatenAltParameter.SNAPTYPE)
                .SetVariable("ATTREQ", DatenAltParameter.ATTREQ)
                .SetVariable("ATTDIA", DatenAltParameter.ATTDIA)
                .SetVariable("UCSICON", DatenAltParameter.UCSICON)
                .SetVariable("TEXTSTYLE", DatenAltParameter.TEXTSTYLE)
                .SetVariable("CMLEADERSTYLE", DatenAltParameter.CMLEADERSTYLE)
                .SetVariable("QUADDISPLAY", DatenAltParameter.QUADDISPLAY)
                .SetVariable("DYNMODE", DatenAltParameter.DYNMODE)
                .SetVariable("ROLLOVERTIPS", DatenAltParameter.ROLLOVERTIPS)
                .SetVariable("ORTHOMODE", DatenAltParameter.ORTHOMODE)
                .SetVariable("AUTOSNAP", DatenAltParameter.AUTOSNAP)
                'WINDOWSOUND spielt Programm absturz.
                .SetVariable("SELECTIONMODES", DatenAltParameter.SELECTIONMODES)
                'Sicherheits Zurücksetzung
                If ParameterGet("CLAYER").ToString.StartsWith("ZendeRoTemp") Then
                    Layer.NullSetzen()
                End If
            End With
        Catch ex As Exception
            DatenAltParameter.Fehler = True
        End Try
    End Sub
    ''' <summary>
    ''' Schreibt eine Variabel in die CAD
    ''' </summary>
    ''' <param name="VariableNamen">Namen der Variabel</param>
    ''' <param name="Wert">Inhal der Variabel</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ParameterSet(ByVal VariableNamen As String, ByVal Wert As Object) As Boolean
        ' A failure is reported with a message box naming the variable and returns False. The
        ' exception is not passed on, so callers that wrap this call in Try see no exception from
        ' SetVariable.
        Try
            BCadObj.ActiveDocument.SetVariable(VariableNamen, Wert)
            Return True
        Catch ex As Exception
            MsgBox("Fehler beim Schreiben der Variabel: " & VariableNamen)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lesen eine Variabel aus der CAD
    ''' </summary>
    ''' <param name="VariableNamen">Namen der Variabel</param>
    ''' <returns>Gibt den Wert der Variabel zurück.</returns>
    ''' <remarks></remarks>
    Public Shared Function ParameterGet(ByVal VariableNamen As String) As Object
        Try
            ' Returns Nothing instead of throwing, so callers have to handle a missing value
            ' themselves.
            Return BCadObj.ActiveDocument.GetVariable(VariableNamen)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    '''  Setzt PM-3D-ASK Text stil
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function TextStyle_PM() As Boolean
        ' Adds the "PM mechanical" text style, takes its font file and height from Reg.Lesen under
        ' "O_EI", then makes it active and sets TEXTSTYLE to it. There is no Try, so a failure
        ' reaches the caller, including addTableStyle, and True is returned only after every step
        ' has succeeded.
        With BCadObj.ActiveDocument
            Dim TextStyle1 As BricscadDb.AcadTextStyle = .TextStyles.Add("PM mechanical")
            TextStyle1.fontFile = CType( _
            Reg.Lesen("O_EI", "FileFont"), String)
            TextStyle1.Height = Fu.StringInDouble( _
            CStr(Reg.Lesen("O_EI", "FontHeight")))
            ' LastHeight is fixed at 3.5, whatever height comes from the registry.
            TextStyle1.LastHeight = 3.5
            TextStyle1.Width = 1
            TextStyle1.ObliqueAngle = 0
            .ActiveTextStyle = TextStyle1
            ParameterSet("TEXTSTYLE", "PM mechanical")

        End With
        Return True
    End Function
    ''' <summary>
    ''' Erstellt ASK Font Stile
    ''' </summary>
    ''' <param name="FontNamen">Font Type</param>
    ''' <param name="Höhe">Höhe der Schrift</param>
    ''' <param name="Bold">Dicke Schrift</param>
    ''' <param name="Italic">Kullierte Schrift</param>
    ''' <param name="Neigung">Neigungswinkel</param>
    ''' <param name="Breitenfaktor">Breite Faktor</param>
    ''' <remarks></remarks>
    Public Shared Sub TextStyleErstellen(ByVal FontNamen As String, _
    Optional ByVal Höhe As Double = 0, Optional ByVal Bold As Boolean = False, _
    Optional ByVal Italic As Boolean = False, Optional ByVal Neigung As Double = 0, _
    Optional ByVal Breitenfaktor As Double = 1)
        ' The style name is fixed, so every call targets "PM-3D-ASK Eldabex" and FontNamen only
        ' changes its font. SetFont gets the bold and italic flags, with 0 for charset and
        ' pitch-and-family.
        With BCadObj.ActiveDocument
            Dim TextStyle1 As BricscadDb.AcadTextStyle = .TextStyles.Add("PM-3D-ASK Eldabex")
            TextStyle1.SetFont(FontNamen, Bold, Italic, 0, 0)
            ' Neigung passes through Fu.GradInBogenmass before it becomes ObliqueAngle. When Höhe
            ' is omitted, it is 0.
            TextStyle1.Height = Höhe : TextStyle1.ObliqueAngle = Fu.GradInBogenmass(Neigung)
            TextStyle1.Width = Breitenfaktor : .ActiveTextStyle = TextStyle1
        End With
    End Sub

    ''' <summary>
    ''' Erstellt ASK Tabellen Stile
    ''' </summary>
    ''' <param name="TabellenStilNamen">Name der Tabelle</param>
    ''' <param name="SchriftHöhe">Höhe es Textes</param>
    ''' <remarks></remarks>
    Public Shared Sub addTableStyle(ByVal TabellenStilNamen As String, _
    Optional ByVal SchriftHöhe As Double = 3.5, Optional ByVal immerÜberschreiben As Boolean = False)
        ' Looks the style name up in ACAD_TABLESTYLE without regard to case, creates the style
        ' only when TableOk is True, and makes the name current through CTABLESTYLE in both cases.
        With BCadObj.Application.ActiveDocument
            Dim TableDict As BricscadDb.AcadDictionary = .Dictionaries("ACAD_TABLESTYLE")
            Dim newTableStyle As BricscadDb.AcadTableStyle
            Dim TableOk As Boolean
            Dim IndexM As Short
            ' With immerÜberschreiben, an existing style of that name is removed before AddObject.
            If immerÜberschreiben = True Then
                TableOk = True
                For IndexM = 0 To TableDict.Count - 1
                    If TabellenStilNamen.ToUpper = TableDict.Item(CObj(IndexM)).Name.ToString.ToUpper Then
                        ' Exit For stops right after the removal, so the loop never goes on
                        ' indexing a dictionary that has just shrunk.
                        TableDict.Remove(TableDict.Item(CObj(IndexM)).Name.ToString) : Exit For
                    End If
                Next
            Else
                TableOk = True
                For IndexM = 0 To TableDict.Count - 1
                    If TabellenStilNamen.ToUpper = _
                    TableDict.Item(CObj(IndexM)).Name.ToString.ToUpper Then
                        TableOk = False : Exit For
                    End If

                Next
            End If
            If TableOk Then
                newTableStyle = TableDict.AddObject(TabellenStilNamen, _
                ("AcDbTableStyle"))
                newTableStyle.Description = "PM mechanical - ASK Eldabex"

                ' TextStyle_PM runs first so that the "PM mechanical" style named in the
                ' SetTextStyle calls exists in the drawing.
                TextStyle_PM()
                With newTableStyle
                    ' Row types 2, 4 and 1 all get the same text style, the height from
                    ' SchriftHöhe (3.5 by default) and middle-left alignment.
                    .VertCellMargin = 1 : .HorzCellMargin = 1
                    'Kopfzeile
                    .SetTextStyle(2, "PM mechanical") : .SetTextHeight(2, SchriftHöhe)
                    .SetAlignment(2, BricscadDb.AcCellAlignment.acMiddleLeft)
                    'Datenblock
                    .SetTextStyle(4, "PM mechanical") : .SetTextHeight(4, SchriftHöhe)
                    .SetAlignment(4, BricscadDb.AcCellAlignment.acMiddleLeft)
                    'Titelkopfzeile
                    .SetTextStyle(1, "PM mechanical") : .SetTextHeight(1, SchriftHöhe)
                    .SetAlignment(1, BricscadDb.AcCellAlignment.acMiddleLeft)
                End With
            End If
            Try
                ParameterSet("CTABLESTYLE", TabellenStilNamen)
            Catch ex As Exception
                If Expert = True Then MsgBox("Stile nicht vorhanden" & vbCrLf & TabellenStilNamen)
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Lisp startet in CAD ein Befehl
    ''' </summary>
    ''' <param name="Code">Lisp Code</param>
    ''' <param name="Befehl">Befehl Code</param>
    ''' <param name="WartenAufLispEnde">Warte auf Ende</param>
    ''' <param name="mitAbbruchsAnzeige">Zeige Abbruch Anmerkung</param>
    ''' <param name="mitAbbruchAmEnde">Komplett Abbruch. Einfach Enter.</param>
    ''' <param name="AnzeigeKomplettAus">Anzeige aus nach ende</param>
    ''' <returns>Gibt True für erfolg zurück.</returns>
    ''' <remarks></remarks>
    Public Shared Function LispCodeStart(Optional ByVal Code As String = "", _
    Optional ByVal Befehl As String = "", Optional ByVal WartenAufLispEnde As Boolean = False, _
    Optional ByVal mitAbbruchsAnzeige As Boolean = True, _
    Optional ByVal AnzeigeKomplettAus As Boolean = False, _
    Optional ByVal mitAbbruchAmEnde As Boolean = False) As Boolean
        ' Decides what to send from which strings are non-empty. Code alone sends only the LISP
        ' code, Code together with Befehl sends the code and then the command, and two empty
        ' strings send nothing. FILEDIA is 0 for the whole run and is set back to 1 at the end,
        ' and also in the Catch.
        Try
            Dim Index As Short
            Dim LispCodeSenden As Boolean
            Dim BefehlAusführen As Boolean
            Dim Status As String
            'Lisp Code senden
            If (Code = "" And Befehl = "") = True Then
                LispCodeSenden = False
                BefehlAusführen = False
                'Lisp Code senden
            ElseIf (Code <> "" And Befehl <> "") = True Then
                LispCodeSenden = True
                BefehlAusführen = True
            ElseIf (Code <> "" And Befehl = "") = True Then
                LispCodeSenden = True
                BefehlAusführen = False
            ElseIf (Code = "" And Befehl <> "") = True Then
                LispCodeSenden = False
                BefehlAusführen = False
            End If
            'Filedia immer auf 0 setzen wegen plot Dates
            ParameterSet("FILEDIA", 0)
            If LispCodeSenden = True Then
                ' NOMUTT 1 suppresses command-line messages while the code is sent. The statement
                ' after this block then sets NOMUTT according to AnzeigeKomplettAus.
                ParameterSet("nomutt", 1)
                ' Spaces are trimmed from both ends and exactly one is appended, which ends the
                ' input on the command line like Enter.
                Code = Code.Trim(CChar(" "))
                BCadObj.ActiveDocument.SendCommand(Code & " ")
            End If

            If AnzeigeKomplettAus = True Then ParameterSet("nomutt", 1) _
            Else ParameterSet("nomutt", 0)
            'Anzeige ausgeben!
            'MODEMACRO
            If BefehlAusführen = True Then
                'Abbruch vor Lisp erklären
                If mitAbbruchsAnzeige = True Then
                    ' MODEMACRO is saved in Status so the status display can be put back after the
                    ' command. Status is read only under the same mitAbbruchsAnzeige condition.
                    Status = CStr(ParameterGet("MODEMACRO"))
                    StatusAnzeige(Sp.A(32), True, True)
                    Prompt("   (" & Sp.A(32) & ")   ", False, False)
                End If
                If WartenAufLispEnde = True Then
                    ' ERRNO is cleared so that a value left by an earlier error is not mistaken
                    ' for an abort in the loop.
                    ParameterSet("ERRNO", 0)
                    ' Assigning BCadObj to BcadEventsLisp hooks the Handles methods below, which
                    ' set LISP_ENDE. It is set back to Nothing after the loop to unhook them.
                    BcadEventsLisp = BCadObj
                    Befehl = Befehl.Trim(CChar(" "))
                    BCadObj.ActiveDocument.SendCommand(Befehl & " ")
                    VorderGrund()
                    ' Polls up to 301 times, with Fu.Anhalten(0.1) before each check. It leaves at
                    ' ERRNO -3, which is recorded as LISP_ABBRUCH, or when LISP_ENDE or
                    ' LISP_ABBRUCH is True. If none of these occurs, the loop runs out and the
                    ' method continues as if the command had ended.
                    For Index = 0 To 300
                        Fu.Anhalten(0.1)
                        ' A failed read gives Nothing, and CShort(Nothing) is 0, so it counts as
                        ' no abort.
                        Dim ERRNO As Short = CShort(ParameterGet("ERRNO"))
                        If ERRNO = -3 Then
                            LISP_ABBRUCH = True : Exit For
                        End If
                        If LISP_ENDE = True Then Exit For
                        If LISP_ABBRUCH = True Then Exit For
                    Next
                    'Warte auf Lisp ende
                    BcadEventsLisp = Nothing
                Else
                    Befehl = Befehl.Trim(CChar(" "))
                    BCadObj.ActiveDocument.SendCommand(Befehl & " ")
                    ' Without waiting, LISP_ENDE is set at once, because no event handler is
                    ' hooked to set it.
                    LISP_ENDE = True : VorderGrund()
                End If
                If mitAbbruchsAnzeige = True Then StatusAnzeige(Status, False, False)
            End If
            'Filedia wieder freigeben
            ParameterSet("FILEDIA", 1)

            ' NOMUTT is reset through the command line here, in addition to the SetVariable call
            ' made before the command.
            If AnzeigeKomplettAus = True Then _
            BCadObj.ActiveDocument.SendCommand("_NOMUTT 0 ")
            ' BefehlAbbruch(True) runs only after the command has been sent and FILEDIA restored.
            If mitAbbruchAmEnde = True Then BefehlAbbruch(True)
            Return True
        Catch ex As Exception
            ' FILEDIA and the event hook are restored even when sending fails. NOMUTT is not.
            ParameterSet("FILEDIA", 1)
            BcadEventsLisp = Nothing : Return False
        End Try
    End Function

    ''' <summary>
    ''' Raised through BcadEventsLisp while LispCodeStart has it hooked. Setting LISP_ENDE here
    ''' stops the wait loop at its next pass.
    ''' </summary>
    Private Shared Sub E_EndLisp() Handles BcadEventsLisp.EndLisp
        LISP_ENDE = True
    End Sub
    Public Shared Sub BcadEventsLisp_EndCommand(ByVal CommandName As String) Handles BcadEventsLisp.EndCommand
        ' Names are compared exactly, so only uppercase BMINSERT and BIMINSERT are handled, and
        ' other commands leave the flags untouched.
        Select Case CommandName
            Case "BMINSERT"
                Try
                    ' Takes the ObjectID of the element at LetztesElementIndex - 1 in Bereich, the
                    ' same expression that was read at BeginCommand. If the lookup fails, ENDE
                    ' copies ANFANG, so equal values mean no new element was found.
                    LISP_BMINSERT_ENDE = Bereich.item(LetztesElementIndex - 1).ObjectID
                Catch ex As Exception
                    LISP_BMINSERT_ENDE = LISP_BMINSERT_ANFANG
                End Try
                LISP_ENDE = True
            Case "BIMINSERT"
                LISP_ENDE = True
        End Select
    End Sub

    Public Shared Sub BcadEventsLisp_BeginCommand(ByVal CommandName As String) Handles BcadEventsLisp.BeginCommand
        ' BeginCommand clears LISP_ENDE so the wait loop keeps waiting until the matching
        ' EndCommand. For BMINSERT it also records the starting ObjectID, or 0 when the lookup
        ' fails.
        Select Case CommandName
            Case "BMINSERT"
                Try
                    LISP_BMINSERT_ANFANG = Bereich.item(LetztesElementIndex - 1).ObjectID
                    LISP_ENDE = False
                Catch ex As Exception
                    LISP_BMINSERT_ANFANG = 0 : LISP_ENDE = False
                End Try
            Case "BIMINSERT"
                LISP_ENDE = False
        End Select
    End Sub
End Class
End Namespace
