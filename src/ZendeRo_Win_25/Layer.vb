' Manages the layers of the active BricsCAD document according to a numbered layer scheme kept in
' the registry. Each scheme entry "Lnn" under "O_LA" is a pipe-separated record. RegLesen turns it
' into an LI, choosing one of three colors by the "W" setting and one of five line widths by
' "LinieGruppe". The layer name is built as number & base name & page. Creation, property refresh
' and the on/off switches all scan the document's Layers collection by name. Vorgaben assigns
' ListeLayerPM and the registry defaults that RegLesen and Aktuallisieren read, and temporary
' "ZendeRoTemp_nn_pp" layers are mapped back by Tempholen and emptied by TempBereinigen.
Imports System.Math
Imports BricscadApp
Imports BricscadDb

Namespace ZendeRo_Win_25
Public Class Layer

    ''' <summary>
    ''' One scheme record: fields 0 to 12 of the pipe-separated registry string in the order name,
    ''' three colors, line type, five widths (for groups 1.0, 0.7, 0.5, 0.35, 0.25), transparency,
    ''' plot flag and description, followed by values RegLesen derives from them.
    ''' </summary>
    Public Structure LI
        Public Namen As String
        Public Farbe1 As Short
        Public Farbe2 As Short
        Public Farbe3 As Short
        Public LinienType As String
        Public Linebreite10 As Double
        Public Linebreite07 As Double
        Public Linebreite05 As Double
        Public Linebreite35 As Double
        Public Linebreite25 As Double
        Public Tranzparenz As Short
        Public Drucken As Boolean
        Public Beschreibung As String

        ''' <summary>
        ''' Active values chosen in RegLesen: AKNamen is number &amp; base name &amp; page, AKFarbe
        ''' is one of the three colors as text and AKLinenbreite is one of the five widths as text.
        ''' </summary>
        Public AKNamen As String
        Public AKFarbe As String
        Public AKLinenbreite As String

        Public Layernummer As String
        Public Seitennummer As String
    End Structure
    Shared Info As LI

#Region "Layer, LayerSeite ein / aus"
    Public Shared Function NullSetzen() As Boolean
        '  ======================================
        Try
            ' Layer 0 is made current first, so the ActiveLayer read just below is layer 0 and its
            ' flags are the ones that get cleared.
            BCadObj.ActiveDocument.SetVariable("clayer", "0")
            With BCadObj.ActiveDocument.ActiveLayer
                .Lock = False
                .LayerOn = True
                .Freeze = False
            End With
            Return True
        Catch ex As Exception
            ' Any failure is reported through Fu.FehlerMeldung and turned into False instead of
            ' being passed on to the caller.
            Fu.FehlerMeldung("Layer.NullSetzen")
            Return False
        End Try
    End Function

    Public Shared Function Spezial(LayerNamen As String, Ein As Boolean, Frieren As Boolean, Sperren As Boolean, setzen As Boolean) As Boolean
        '  ============================================================================
        Try
            Dim sUp As Object = New Object
            ' Layers.Add yields the layer object whose lock, on and freeze flags are set next from
            ' the arguments.
            sUp = BCadObj.ActiveDocument.Layers.Add(LayerNamen)
            sUp.Lock = Sperren
            sUp.LayerOn = Ein
            sUp.Freeze = Frieren
            ' The layer becomes current only on request, through CAD.ParameterSet rather than
            ' SetVariable.
            If setzen Then CAD.ParameterSet("CLAYER", LayerNamen)
            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.LayerSpezial")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Compares the whole name with each layer in the active document. It returns False when
    ''' BCadObj is Nothing, without touching the document.
    ''' </summary>
    Public Shared Function vorhanden(Layernamen As String) As Boolean
        '  ======================================================
        If BCadObj IsNot Nothing Then

            Dim LS As BricscadDb.AcadLayers
            Dim LY As Short
            LS = BCadObj.ActiveDocument.Layers
            For LY = 0 To LS.Count - 1
                If Layernamen = LS.Item(LY).Name Then
                    Return True
                End If
            Next
        End If
        Return False

    End Function
    ''' <summary>
    ''' Converts a width in millimetres, given as text, into the AcLineWeight value after
    ''' Fu.StringInDouble parses it. "0.35" gives acLnWt035, and "0" gives the default weight. Each
    ''' test is an exact Double comparison, so a value off the list, such as "0.60", shows a message
    ''' and also falls back to the default weight.
    ''' </summary>
    Public Shared Function LinenbreiteUmwandeln(Linenbreite As String) As AcLineWeight
        '  =============================================================
        Dim Result As Double
        Result = Fu.StringInDouble(Linenbreite)
        If Result = 0 Then Return AcLineWeight.acLnWtByLwDefault
        If Result = 0.09 Then Return AcLineWeight.acLnWt009
        If Result = 0.13 Then Return AcLineWeight.acLnWt013
        If Result = 0.18 Then Return AcLineWeight.acLnWt018
        If Result = 0.25 Then Return AcLineWeight.acLnWt025
        If Result = 0.35 Then Return AcLineWeight.acLnWt035
        If Result = 0.5 Then Return AcLineWeight.acLnWt050
        If Result = 0.7 Then Return AcLineWeight.acLnWt070
        If Result = 1 Then Return AcLineWeight.acLnWt100
        If Result = 1.4 Then Return AcLineWeight.acLnWt140
        If Result = 2 Then Return AcLineWeight.acLnWt200
        MsgBox("Linenstärke '" + Linenbreite + "' ist nicht möglich." + vbCrLf + "'acLnWtByLwDefault' wird verwendet", vbCritical, Sp.Fe(0))
        Return AcLineWeight.acLnWtByLwDefault


    End Function


    ''' <summary>
    ''' Turns off and freezes the first layer whose name contains the base name of scheme record
    ''' Index. It locks that layer when UndGesperrt is set and unlocks it otherwise, and it returns
    ''' False when no layer matches.
    ''' </summary>
    Public Shared Function Aus(Index As Short, UndGesperrt As Boolean) As Boolean

        Try
            Dim Nr As String
            Dim AktLayer As String
            Dim LS As Short
            Dim I As Object
            'Ob der zu löschende Layer der aktuelle Layer ist,
            ' wenn ja, dann wird Layer 0 als aktiver Laylertyp festgetzt

            Nr = RegLesen(Index).Namen
            AktLayer = BCadObj.ActiveDocument.ActiveLayer.Name
            ' The current layer cannot be frozen, so layer 0 is made current first whenever the
            ' current layer's name contains the base name.
            If InStr(AktLayer, Nr) <> 0 Then Call NullSetzen()

            LS = BCadObj.ActiveDocument.Layers.Count
            ' Only the first layer that matches is changed, because the loop returns right after
            ' it. Matching is by substring, so the base name also matches page variants such as
            ' "03-VERDECKTE_KANTE_05".
            For I = 0 To LS - 1
                If InStr(BCadObj.ActiveDocument.Layers.Item(I).Name, Nr) <> 0 Then

                    BCadObj.ActiveDocument.Layers.Item(I).Lock = UndGesperrt
                    BCadObj.ActiveDocument.Layers.Item(I).LayerOn = False
                    BCadObj.ActiveDocument.Layers.Item(I).Freeze = True
                    BCadObj.ActiveDocument.Regen(AcRegenType.acActiveViewport)
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.Aus")
            Return False
        End Try
    End Function
#End Region


    Public Shared Function LinenTypLaden(LinienNamen As Object) As Boolean
        '  ========================================================
        Try
            Dim s, I As Object
            Dim LineTypDatei As String
            ' CONTINUOUS needs no line type file and is accepted at once.
            If LinienNamen.ToString.ToUpper = "CONTINUOUS" Then Return True
            LineTypDatei = Reg.Lesen("O_LA", "LinieTypDatei")
            ' Without the file named under "O_LA"/"LinieTypDatei", the function returns False even
            ' if the line type is already in the drawing.
            If IO.File.Exists(LineTypDatei) Then

                s = BCadObj.ActiveDocument.Linetypes.Count
                For I = 0 To s - 1
                    If LinienNamen = BCadObj.ActiveDocument.Linetypes.Item(I).Name Then
                        ' The function name itself serves as the found flag; it starts False and
                        ' is set here when the drawing already holds the line type.
                        LinenTypLaden = True
                        Exit For
                    End If
                Next
                If Not LinenTypLaden Then

                    ' A line type that is not found is loaded from the file. If loading throws,
                    ' for example because the name is not in the file, the Catch returns False.
                    BCadObj.ActiveDocument.Linetypes.Load(LinienNamen, LineTypDatei)
                End If
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Reads record "Lnn" for LayerNr, so 3 gives "03" and key "L03". With the default record for
    ''' L03, W = 3 and LinieGruppe = 2, it yields Namen "-VERDECKTE_KANTE_", AKFarbe "251" and
    ''' AKLinenbreite from Linebreite05 = 0.35. On page "05" the name becomes
    ''' "03-VERDECKTE_KANTE_05".
    ''' </summary>
    Public Shared Function RegLesen(LayerNr As Short, Optional SeitenNr As String = "") As LI
        '  ======================================================================
        Dim LN As LI
        LN = New LI

        LN.Layernummer = LayerNr.ToString.PadLeft(2, "0")
        ' An empty page argument takes the page stored under "O_LS"/"NZ".
        If SeitenNr = "" Then
            LN.Seitennummer = Reg.Lesen("O_LS", "NZ")
        Else
            LN.Seitennummer = SeitenNr
        End If
        ' Fields 0 to 12 are read by index, so the record needs at least thirteen pipe-separated
        ' fields.
        Dim Lin As Array = Reg.Lesen("O_LA", "L" & LN.Layernummer).ToString.Split("|")
        LN.Namen = Lin(0).ToString.Trim
        ' The Short and Boolean fields take the trimmed text through implicit conversion, so they
        ' need numeric text, or "True"/"False" for the plot flag.
        LN.Farbe1 = Lin(1).ToString.Trim
        LN.Farbe2 = Lin(2).ToString.Trim
        LN.Farbe3 = Lin(3).ToString.Trim
        LN.LinienType = Lin(4).ToString.Trim
        LN.Linebreite10 = Fu.StringInDouble(Lin(5))
        LN.Linebreite07 = Fu.StringInDouble(Lin(6))
        LN.Linebreite05 = Fu.StringInDouble(Lin(7))
        LN.Linebreite35 = Fu.StringInDouble(Lin(8))
        LN.Linebreite25 = Fu.StringInDouble(Lin(9))
        LN.Tranzparenz = Lin(10).ToString.Trim
        LN.Drucken = Lin(11).ToString.Trim
        LN.Beschreibung = Lin(12).ToString.Trim

        ' The base names in the defaults begin with "-" and end with "_", so the result reads
        ' "03-…_05". Seite filters by the "03-" prefix and Eigenschaften by the "_05" suffix.
        LN.AKNamen = LN.Layernummer & LN.Namen & LN.Seitennummer

        ' W values 2 and 4 share color 2. Any W outside 1 to 4 leaves AKFarbe unset.
        Select Case CInt(Reg.Lesen("O_LA", "W"))
            Case 1
                LN.AKFarbe = LN.Farbe1
            Case 2, 4
                LN.AKFarbe = LN.Farbe2
            Case 3
                LN.AKFarbe = LN.Farbe3
        End Select

        ' LinieGruppe 0 to 4 picks the 1.0, 0.7, 0.5, 0.35 or 0.25 column; any other value leaves
        ' AKLinenbreite unset.
        Select Case CInt(Reg.Lesen("O_LA", "LinieGruppe"))
            Case 0
                LN.AKLinenbreite = LN.Linebreite10
            Case 1
                LN.AKLinenbreite = LN.Linebreite07
            Case 2
                LN.AKLinenbreite = LN.Linebreite05
            Case 3
                LN.AKLinenbreite = LN.Linebreite35
            Case 4
                LN.AKLinenbreite = LN.Linebreite25
        End Select
        Return LN
    End Function
    Public Shared Sub Vorgaben(ByVal überschreiben As Boolean)
        '  ===================================================
        Dim cnt As Short

        ' Rows 0 to 15 are scheme records and rows 16 to 20 are empty. From row 21 on, the rows
        ' use a different layout for existing named layers: name, then a color or an "Lnn"
        ' reference, then on, freeze, lock, plot and description, where a blank field means no
        ' change.
        ListeLayerPM = New String() _
                    {"-SONDERLAYER_____|253|253|253|  CONTINUOUS|0.00|0.00|0.00|0.00|0.00| 0| True|" & Sp.La(44),
                     "-SICHTBARE_KANTE_|  2|  5|250|  CONTINUOUS|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(45),
                     "-GEWINDE_LINIE___|  1|  1|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(46),
                     "-VERDECKTE_KANTE_|  3|  3|251|    VERDECKT|0.70|0.50|0.35|0.25|0.18| 0| True|" & Sp.La(47),
                     "-SCHNITT_KANTE___|  2|  5|250|STRICHPUNKT2|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(48),
                     "-MITTELLINIE_____|  1|  1|252| STRICHPUNKT|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(49),
                     "-SYMBOLE_________|  1|  1|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(50),
                     "-HILFSLINIE______|  6|  6|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0|False|" & Sp.La(51),
                     "-SCHRAFFUR_______|  7|  7|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(52),
                     "-BEMASSUNG_______|  7|  7|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(53),
                     "-TEXT_-2_5_______|  4|  4|251|  CONTINUOUS|0.35|0.25|0.18|0.13|0.09| 0| True|" & Sp.La(54),
                     "-TEXT_2_5________|  6|  6|251|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(55),
                     "-TEXT_3_5________|  1|  1|251|  CONTINUOUS|0.70|0.50|0.35|0.25|0.18| 0| True|" & Sp.La(56),
                     "-TEXT_5_0________|  3|  3|251|  CONTINUOUS|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(57),
                     "-TEXT_7_0________|  2|  5|251|  CONTINUOUS|1.40|1.00|0.70|0.50|0.35| 0| True|" & Sp.La(58),
                     "-TEXT_10_0_______|  5|  2|251|  CONTINUOUS|2.00|1.40|1.00|0.70|0.50| 0| True|" & Sp.La(59),
                     "||||||||||||",
                     "||||||||||||",
                     "||||||||||||",
                     "||||||||||||",
                     "||||||||||||",
                     "BIM_SUBTRACT      |  1|0|0|0|0|" & Sp.La(60),
                     "BM_Hatching       |L08| | | | |" & Sp.La(60),
                     "BM_Hidden         |L03| | | | |" & Sp.La(60),
                     "BM_Tangent_Hidden |L03| | | | |" & Sp.La(60),
                     "BM_Tangent_Visible|L01| | | | |" & Sp.La(60),
                     "BM_Visible        |L01| | | | |" & Sp.La(60),
                     "Drafting Viewports|  6| | | |0|" & Sp.La(60),
                     "BM_Thread_Hidden  |L03| | | | |" & Sp.La(60),
                     "BM_Thread_Visible |L02| | | | |" & Sp.La(60)}

        ' With überschreiben set, every default is written through Reg.Schreiben; otherwise each
        ' one goes through Reg.Vorgabe. The loop runs from 0 to LayerNrAnzahl inclusive, so that
        ' count must not exceed the last index of ListeLayerPM.
        If überschreiben Then
            For cnt = 0 To LayerNrAnzahl
                Reg.Schreiben("O_LA", "L" & cnt.ToString.PadLeft(2, "0"), ListeLayerPM(cnt))
            Next
        Else
            For cnt = 0 To LayerNrAnzahl
                Reg.Vorgabe("O_LA", "L" & cnt.ToString.PadLeft(2, "0"), ListeLayerPM(cnt))
            Next
        End If


    End Sub

    ''' <summary>
    ''' Reapplies the registry settings to the layers already in the drawing and creates none. It
    ''' runs only when CAD.ObjektSuchen(True) returns 2; otherwise it returns False and nothing
    ''' changes.
    ''' </summary>
    Public Shared Function Aktuallisieren(Optional NurPmLayer As Boolean = False, Optional HintergrundSetzen As Boolean = True, Optional VisuellerStilWennWählbar As String = "_2D") As Boolean
        '  ===============================================================================================================================================================
        Dim ls As Short
        Dim lsInhalt As Short
        Dim z As String
        Dim rr, ls2 As Array
        Dim Ti As Object

        If CAD.ObjektSuchen(True) = 2 Then

            Dim Docm As BricscadDb.AcadLayers
            Dim SN As LayerSeitenNamenPrüfung

            If HintergrundSetzen Then
                ' The current W setting and the visual style are passed to CAD.Hintergrund before
                ' any layer is touched.
                CAD.Hintergrund(CInt(Reg.Lesen("O_LA", "W")), VisuellerStilWennWählbar)
            End If


            Docm = BCadObj.ActiveDocument.Layers
            Dim RgLr As LI
            For ls = 0 To Docm.Count - 1
                ' Layers "0" and "Defpoints" are never changed by the scheme.
                Select Case Docm.Item(ls).Name
                    Case "0"
                        Continue For
                    Case "Defpoints"
                        Continue For
                End Select
                ' LSV.SeitenNamenPrüfen decides whether a layer belongs to the scheme and supplies
                ' its record number SN.LN. The page plays no part here, so RegLesen is called
                ' without one.
                SN = LSV.SeitenNamenPrüfen(Docm.Item(ls).Name)
                If SN.LayerInPmLayerSystem Then
                    RgLr = RegLesen(SN.LN)

                    ' When the line type cannot be ensured, the refresh goes on with CONTINUOUS
                    ' instead of stopping.
                    If LinenTypLaden(RgLr.LinienType) = False Then
                        MsgBox("LinienTyp ist nicht geladen" + vbCr + vbTab + RgLr.LinienType + vbCr +
                               "CONTINUOUS wird verwendet", vbInformation + vbOKOnly, Programm.Überschrift + Sp.Fe(2))
                        RgLr.LinienType = "CONTINUOUS"
                    End If


                    ' AKFarbe is text compared with numbers. A value outside 1 to 255 falls back
                    ' to color 1 after a message.
                    If RgLr.AKFarbe < 1 Or RgLr.AKFarbe > 255 Then
                        MsgBox("Layerfarbe ist falsch" + vbCr + vbTab + RgLr.AKFarbe + vbCr +
                               "ROT wird verwendet", vbInformation + vbOKOnly, Programm.Überschrift + Sp.Fe(2))
                        RgLr.AKFarbe = "1"
                    End If

                    Docm.Item(ls).color = RgLr.AKFarbe
                    Docm.Item(ls).Linetype = RgLr.LinienType
                    Docm.Item(ls).Lineweight = LinenbreiteUmwandeln(RgLr.AKLinenbreite)
                    ' The description is always prefixed with "ZENDERO - ".
                    Docm.Item(ls).Description = "ZENDERO - " + RgLr.Beschreibung
                    Docm.Item(ls).Plottable = RgLr.Drucken

                End If
            Next
            If Not NurPmLayer Then

                ' Handles the named extra layers from row 21 of ListeLayerPM onward. Each row is
                ' compared with every document layer by exact trimmed name, and rows with an empty
                ' name, or with no matching layer, change nothing.
                For ls = 21 To ListeLayerPM.Length - 1
                    ls2 = ListeLayerPM(ls).Split("|")
                    For lsInhalt = 0 To Docm.Count - 1
                        Ti = Docm.Item(lsInhalt)
                        If Ti.Name = ls2(0).Trim Then
                            z = ls2(1).trim
                            ' A second field like "L03" links the layer to a scheme record. For
                            ' "BM_Hidden|L03" the layer takes the color, line type, width and plot
                            ' flag of record L03.
                            If z.StartsWith("L") Then
                                rr = Reg.Lesen("O_LA", z).ToString.Split("|")
                                ' The same W mapping as in RegLesen applies, with 4 using color 2.
                                Select Case CInt(Reg.Lesen("O_LA", "W"))
                                    Case 1
                                        z = rr(1).trim
                                    Case 2
                                        z = rr(2).trim
                                    Case 3
                                        z = rr(3).trim
                                    Case 4
                                        z = rr(2).trim
                                End Select
                                Ti.color = CInt(z)

                                If LinenTypLaden(rr(4).trim) Then
                                    Ti.Linetype = rr(4).trim
                                End If
                                ' The width index is 5 plus the group, so LinieGruppe 1 reads
                                ' field 6, the 0.7 column.
                                Ti.Lineweight = LinenbreiteUmwandeln(rr(5 + CInt(Reg.Lesen("O_LA", "LinieGruppe"))))

                                Ti.Plottable = CBool(rr(11).trim)
                                ' The row's own description wins over the record's; the record's
                                ' field 12 is used only when the row leaves it blank.
                                If ls2(6).trim <> "" Then
                                    Ti.Description = "ZENDERO - " & ls2(6)
                                Else
                                    Ti.Description = "ZENDERO - " & rr(12)
                                End If

                            Else
                                ' A numeric second field is a direct color. Blank flag fields are
                                ' skipped, so "Drafting Viewports|6| | | |0|" changes only the
                                ' color and the plot flag, while "BIM_SUBTRACT|1|0|0|0|0|" also
                                ' turns the layer off.
                                Ti.color = CInt(ls2(1).trim)
                                If ls2(2).trim <> "" Then Ti.LayerOn = CBool(ls2(2))
                                If ls2(3).trim <> "" Then Ti.Freeze = CBool(ls2(3))
                                If ls2(4).trim <> "" Then Ti.Lock = CBool(ls2(4))
                                If ls2(5).trim <> "" Then Ti.Plottable = CBool(ls2(5))
                                If ls2(6).trim <> "" Then Ti.Description = "ZENDERO - " & ls2(6)

                            End If

                        End If
                    Next
                Next
            End If

            CAD.Regen()
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Recolors the layer of the given object to match a text height, using the AKFarbe of scheme
    ''' records 11 to 15. Only the first layer with that name is changed, because every case leaves
    ''' the loop.
    ''' </summary>
    Public Shared Sub PassendeFarbeZurTextHöhe(Texthöhe As Double, NachWelchenObjekt As AcadEntity)
        '  =============================================================================
        Dim LS As BricscadDb.AcadLayers
        Dim LsInt As Short

        LS = BCadObj.ActiveDocument.Layers
        For LsInt = 0 To LS.Count - 1
            If LS.Item(LsInt).Name = NachWelchenObjekt.Layer Then
                ' Heights are compared exactly: 2.5 uses record 11, 3.5 uses 12, 5 uses 13 and 7
                ' uses 14. Any other height, such as 10 or 1.8, uses record 15, so record 10 is
                ' never used here.
                Select Case Texthöhe
                    Case 2.5
                        LS.Item(LsInt).color = RegLesen(11).AKFarbe
                        Exit For
                    Case 3.5
                        LS.Item(LsInt).color = RegLesen(12).AKFarbe
                        Exit For
                    Case 5.0
                        LS.Item(LsInt).color = RegLesen(13).AKFarbe
                        Exit For
                    Case 7.0
                        LS.Item(LsInt).color = RegLesen(14).AKFarbe
                        Exit For
                    Case Else
                        LS.Item(LsInt).color = RegLesen(15).AKFarbe
                        Exit For
                End Select
            End If
        Next

    End Sub

    ''' <summary>
    ''' Applies the on, freeze and lock flags to every layer whose name ends with "_" &amp; page.
    ''' Scheme layers such as "03-VERDECKTE_KANTE_05" and temporary layers such as
    ''' "ZendeRoTemp_03_05" both match page "05". No regeneration follows.
    ''' </summary>
    Public Shared Sub Eigenschaften(SeitenNr As String, Ein As Boolean, Frieren As Boolean, Sperren As Boolean)
        '  ======================================================================

        Dim LSS As BricscadDb.AcadLayers
        Dim LYS As Short
        LSS = BCadObj.ActiveDocument.Layers
        With LSS
            For LYS = 0 To LSS.Count - 1
                If .Item(LYS).Name.EndsWith("_" & SeitenNr) Then

                    .Item(LYS).LayerOn = Ein
                    .Item(LYS).Freeze = Frieren
                    .Item(LYS).Lock = Sperren

                End If

            Next
        End With
        LSS = Nothing

    End Sub

    ''' <summary>
    ''' Creates or reopens scheme layers 0 to 15 for one page. It passes its own defaults, no
    ''' refresh and no current layer, which differ from the defaults of NummerSeiteErstellenSetzen.
    ''' </summary>
    Public Shared Sub SeiteAlleLayerErstellen(LayerSeitenNr As String, Optional AlsTempLayerSetzen As Boolean = False,
                                              Optional LayerEigenschaftenAktuallisieren As Boolean = False,
                                              Optional LayerSetzen As Boolean = False)
        '  =================================================================================================
        If CAD.ObjektSuchen(True) = 2 Then
            For I As Short = 0 To 15
                ' With LayerSetzen or AlsTempLayerSetzen set, each call makes its own layer
                ' current, so the layer from the last pass, record 15, ends up current.
                NummerSeiteErstellenSetzen(I, LayerSeitenNr, AlsTempLayerSetzen, LayerEigenschaftenAktuallisieren, LayerSetzen)
            Next
        End If
    End Sub

    Public Shared Sub SeiteAlleLayerEin(SeitenNummer As String)
        '  =================================================
        SeiteAlleLayerAusEin(SeitenNummer, True)

    End Sub

    Public Shared Sub SeiteAlleLayerAus(SeitenNummer As String)
        '  =================================================
        SeiteAlleLayerAusEin(SeitenNummer, False)

    End Sub
    ''' <summary>
    ''' Uses the page number parsed by LSV.SeitenNamenPrüfen and compares it as exact text.
    ''' Switching on unlocks, shows and thaws the layer; switching off locks, hides and freezes it.
    ''' </summary>
    Public Shared Sub SeiteAlleLayerAusEin(SeitenNummer As String, Ein As Boolean)
        '  ===========================================================
        Dim LS As BricscadDb.AcadLayers
        Dim IntLS As Short
        Dim SN As LayerSeitenNamenPrüfung

        LS = BCadObj.ActiveDocument.Layers
        For IntLS = 0 To LS.Count - 1
            SN = LSV.SeitenNamenPrüfen(LS.Item(IntLS).Name)
            If SN.LayerSeitenNummer = SeitenNummer Then
                If Ein Then
                    LS.Item(IntLS).Lock = False
                    LS.Item(IntLS).LayerOn = True
                    LS.Item(IntLS).Freeze = False
                Else
                    LS.Item(IntLS).Lock = True
                    LS.Item(IntLS).LayerOn = False
                    LS.Item(IntLS).Freeze = True
                End If
            End If
        Next
        ' A single regeneration after the loop makes every change visible at once.
        CAD.Regen()
    End Sub

    Public Shared Sub NummerSeiteErstellenSetzen(LayerNamenNr As Short, LayerSeitenNr As String, Optional AlsTempLayerSetzen As Boolean = False,
                                                 Optional LayerEigenschaftenAktuallisieren As Boolean = True, Optional LayerSetzen As Boolean = True)
        '  ===============================================================================================================================
        Dim LayerName As String
        Dim s As LI
        Dim LS1 As BricscadDb.AcadLayer

        ' A page abbreviation such as "NZ" becomes the page stored in the registry before the name
        ' is built. AKNamen therefore already carries the resolved page.
        LayerSeitenNr = SeitenNamenVorgabeSuchen(LayerSeitenNr)
        s = RegLesen(LayerNamenNr, LayerSeitenNr)
        s.Seitennummer = SeitenNamenVorgabeSuchen(LayerSeitenNr)

        ' The scheme layer is created under its full name and then unlocked, shown and thawed so
        ' it can take objects.
        LS1 = BCadObj.ActiveDocument.Layers.Add(s.AKNamen)
        With LS1
            .Lock = False
            .LayerOn = True
            .Freeze = False
        End With

        ' Refreshes only scheme layers, with no background change, so a new layer gets its color,
        ' line type and width right away.
        If LayerEigenschaftenAktuallisieren Then Layer.Aktuallisieren(True, False)

        If LayerSetzen Then CAD.ParameterSet("CLAYER", s.AKNamen)

        ' The temporary layer is "ZendeRoTemp_" & number & "_" & page, e.g. layer 3 on page "05"
        ' gives "ZendeRoTemp_03_05". Tempholen parses this shape back and TempBereinigen erases
        ' objects on it.
        If AlsTempLayerSetzen Then
            LayerName = "ZendeRoTemp_" & LayerNamenNr.ToString.PadLeft(2, "0") + "_" & s.Seitennummer
            LS1 = BCadObj.ActiveDocument.Layers.Add(LayerName)
            ' The temporary layer is made current through SetVariable whether or not LayerSetzen
            ' is set, replacing any scheme layer made current just before.
            BCadObj.ActiveDocument.SetVariable("clayer", LayerName)
            With LS1
                .Lock = False
                ' The temporary layer stays current but is turned off, so objects drawn on it
                ' remain hidden until Tempholen moves them.
                .LayerOn = False
                .Freeze = False
            End With

            If LayerSetzen Then CAD.ParameterSet("CLAYER", LayerName)
        End If

    End Sub


    ''' <summary>
    ''' The page abbreviation is resolved and stored in a Short, so the resolved page must be
    ''' numeric. "5" becomes "05", then 5, then "05" again when the name is built. Only a layer with
    ''' exactly that name is switched.
    ''' </summary>
    Public Shared Sub NummerSeiteEin(Ein As Boolean, LayerNamenNr As Short, LayerSeitenNamenVorgabe As String)
        '  =================================================================================
        Dim LN As LI
        Dim LSI As Short
        Dim LayerName As String
        Dim LSS As BricscadDb.AcadLayers
        Dim LYS As Short

        LSI = SeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe)

        LN = RegLesen(LayerNamenNr)
        LayerName = LN.Layernummer & LN.Namen & LSI.ToString.PadLeft(2, "0")

        LSS = BCadObj.ActiveDocument.Layers
        With LSS
            For LYS = 0 To LSS.Count - 1
                ' Switching on unlocks, shows and thaws the layer; switching off locks, hides and
                ' freezes it, followed by a regeneration.
                If LayerName = .Item(LYS).Name Then
                    If Ein Then
                        .Item(LYS).Lock = False
                        .Item(LYS).LayerOn = True
                        .Item(LYS).Freeze = False
                    Else
                        .Item(LYS).Lock = True
                        .Item(LYS).LayerOn = False
                        .Item(LYS).Freeze = True
                    End If
                End If
            Next
        End With
        LSS = Nothing
        CAD.Regen()
    End Sub

    ''' <summary>
    ''' Builds the same name as NummerSeiteEin and reports True when that layer is on and thawed.
    ''' Its lock state is ignored, and False is returned when it is hidden, frozen or absent.
    ''' </summary>
    Public Shared Function NummerSeiteIstEin(LayerNamenNr As Short, LayerSeitenNamenVorgabe As String) As Boolean
        '  ========================================================================================
        Dim LN As LI
        Dim LSI As Short
        Dim LayerName As String
        Dim LSS As BricscadDb.AcadLayers
        Dim LYS As Short

        LSI = SeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe)

        LN = RegLesen(LayerNamenNr)
        LayerName = LN.Layernummer & LN.Namen & LSI.ToString.PadLeft(2, "0")

        LSS = BCadObj.ActiveDocument.Layers
        With LSS
            For LYS = 0 To LSS.Count - 1
                If LayerName = .Item(LYS).Name And .Item(LYS).LayerOn = True And .Item(LYS).Freeze = False Then
                    Return True
                End If
            Next
        End With
        LSS = Nothing

        Return False


    End Function

    ''' <summary>
    ''' Eight abbreviations map to pages stored under "O_LS". Any other value is returned
    ''' left-padded with zeros to two characters: "5" gives "05".
    ''' </summary>
    Public Shared Function SeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe As String) As String
        '  =======================================================================
        Select Case LayerSeitenNamenVorgabe
            Case "NZ"
                Return Reg.Lesen("O_LS", "NZ")
            Case "SY"
                Return Reg.Lesen("O_LS", "SY")
            Case "ZE"
                Return Reg.Lesen("O_LS", "ZE")
            Case "ME"
                Return Reg.Lesen("O_LS", "ME")
            Case "3E"
                Return Reg.Lesen("O_LS", "3E")
            Case "CN"
                Return Reg.Lesen("O_LS", "CN")
            Case "PN"
                Return Reg.Lesen("O_LS", "PN")
            Case "RS"
                Return Reg.Lesen("O_LS", "RS")
            ' PadLeft never shortens, so "12" and "123" come back unchanged and "" becomes "00".
            Case Else
                Return LayerSeitenNamenVorgabe.PadLeft(2, "0")
        End Select

    End Function


    ''' <summary>
    ''' Switches layers by number prefix and page suffix, where -1 means any. LayerNamenNr 3 with
    ''' LayerSeitenNr 5 gives "03-" and "_05" and matches "03-VERDECKTE_KANTE_05". With both at -1,
    ''' every layer in the drawing is switched, layer 0 and the current layer included.
    ''' </summary>
    Public Shared Function Seite(Ein As Boolean, Optional LayerNamenNr As Short = -1, Optional LayerSeitenNr As Short = -1) As Boolean
        '  ===============================================================================================================
        Try
            Dim LSS As BricscadDb.AcadLayers
            Dim LY As Short
            Dim lV1, lV2 As String
            Dim V1 As Boolean

            lV1 = LayerNamenNr.ToString.PadLeft(2, "0") + "-"
            lV2 = "_" & LayerSeitenNr.ToString.PadLeft(2, "0")

            LSS = BCadObj.ActiveDocument.Layers
            For LY = 0 To LSS.Count - 1
                ' V1 is reset after each layer, so every layer is judged only by its own test.
                If LayerNamenNr = -1 And LayerSeitenNr = -1 Then
                    V1 = True
                ElseIf LayerNamenNr = -1 And LayerSeitenNr >= 0 Then
                    If LSS.Item(LY).Name.EndsWith(lV2) Then
                        V1 = True
                    End If
                ElseIf LayerNamenNr >= 0 And LayerSeitenNr = -1 Then
                    If LSS.Item(LY).Name.StartsWith(lV1) Then
                        V1 = True
                    End If
                ElseIf LayerNamenNr >= 0 And LayerSeitenNr >= 0 Then
                    If LSS.Item(LY).Name.StartsWith(lV1) And LSS.Item(LY).Name.EndsWith(lV2) Then
                        V1 = True
                    End If

                Else
                    ' Another negative value, such as -2, reaches this branch. A message is then
                    ' shown for each layer and that layer is left unchanged.
                    MsgBox("Fehler: CAD.LayerSeite, angegebenr Filter nicht vorhanden")

                End If
                If V1 Then
                    If Ein Then
                        LSS.Item(LY).Lock = False
                        LSS.Item(LY).LayerOn = True
                        LSS.Item(LY).Freeze = False
                    Else
                        LSS.Item(LY).Lock = True
                        LSS.Item(LY).LayerOn = False
                        LSS.Item(LY).Freeze = True
                    End If
                    V1 = False
                End If
            Next
            CAD.Regen()
            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.Seite")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Moves objects from temporary layers to their scheme layer. "ZendeRoTemp_03_05" splits into
    ''' "ZendeRoTemp", "03", "05" and becomes "03" &amp; base name of L03 &amp; "05". Page code "BS"
    ''' sends the object to BIM_SUBTRACT instead.
    ''' </summary>
    Public Shared Sub Tempholen(Optional Auswahlsatz As Object = Nothing, Optional Anfang As Short = 0, Optional Ende As Short = 0)
        '  ===============================================================================================================
        If Auswahlsatz Is Nothing Then
            ' Without a given selection set, one is built from CAD.AuswahlSatzErstellen with the
            ' Anfang and Ende arguments.
            Auswahlsatz = CAD.AuswahlSatzErstellen(Anfang, Ende)
        End If
        Dim SC As Short
        Dim TM As Array
        Dim LSN As LI
        Dim NLN As String

        For SC = 0 To Auswahlsatz.count - 1
            ' Each object is handled on its own. One whose layer name has fewer than three "_"
            ' parts, such as "0", or whose second part is not a number throws here and stays on
            ' its layer. The first part is not checked; only the second and third parts are used.
            Try
                TM = Auswahlsatz.item(SC).Layer.split("_")

                Select Case TM(2).ToString
                    Case "BS"
                        Auswahlsatz.item(SC).Layer = "BIM_SUBTRACT"
                        Continue For
                End Select


                ' Only Namen is taken from the record, so the default page read by RegLesen has no
                ' effect.
                LSN = RegLesen(CInt(TM(1)), "")

                ' The number text is kept as it is, so "03" stays two digits. The page goes
                ' through SeitenNamenVorgabeSuchen, so "5" becomes "05" and an abbreviation
                ' becomes its stored page.
                NLN = TM(1).ToString & LSN.Namen & SeitenNamenVorgabeSuchen(TM(2).ToString)
                Auswahlsatz.item(SC).Layer = NLN
            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Erases every object on layers starting "ZendeRoTemp_" through a LISP command; the layers
    ''' themselves remain. Nothing runs when no such layer exists.
    ''' </summary>
    Public Shared Sub TempBereinigen()
        '  ===============================================
        Dim LS As BricscadDb.AcadLayers
        Dim LyN As Short
        Dim NameLayer, Cmd As String
        Dim M As Boolean = False
        LS = BCadObj.ActiveDocument.Layers
        ' The LISP function is built as text, with one select-and-erase pair for each temporary
        ' layer.
        Cmd = "(defun C:PM_LATEMLO()"

        For LyN = 0 To LS.Count - 1

            NameLayer = LS.Item(LyN).Name
            If NameLayer.StartsWith("ZendeRoTemp_") Then
                ' ssget "X" with the DXF group 8 filter selects every object on that layer name,
                ' and "_erase" deletes that selection.
                Cmd = Cmd + "(setq as(ssget""X""'((8 . """ + NameLayer + """))))(command""_erase"" as """")"
                M = True
            End If
        Next
        If M Then
            ' "(print)" ends the function quietly and the last ")" closes the defun, e.g. "(defun
            ' C:PM_LATEMLO()(setq as(ssget"X"'((8 . "ZendeRoTemp_03_05"))))(command"_erase" as
            ' "")(print))".
            Cmd = Cmd + "(print))"

            ' The assembled code is passed to CAD.LispCodeStart together with the command name
            ' "PM_LATEMLO".
            CAD.LispCodeStart(Cmd, "PM_LATEMLO", False, False, False, False)
        End If
    End Sub



End Class
End Namespace
