' Wraps the BricsCAD COM selection-set, zoom, prompt/status-line and display calls used by the
' rest of the program, swallowing or reporting errors so callers get Nothing or simply continue.
' Every set-building function first deletes any set with the same fixed name and then adds it
' again. Reusing one name this way keeps the document's SelectionSets collection from growing, but
' a later call invalidates a set an earlier call returned under that name. Some operations build
' LISP code and run it through LispCodeStart, then read results back through system variables.
Namespace ZendeRo_Win_25
Partial Friend Class CAD


    ''' <summary>
    ''' Copies the entities of Bereich from index SelectAnfang up to but excluding SelectEnde into
    ''' one set, e.g. 3 and 6 give a three-element array filled from items 3, 4 and 5. An end below
    ''' the start makes the array size negative, which throws and yields Nothing.
    ''' </summary>
    Public Shared Function AuswahlSatzErstellen(SelectAnfang As Int32, SelectEnde As Int32) As BricscadApp.AcadSelectionSet
        Dim i As Integer
        Dim SelectionsNamen As String = "ZENDERO_E_"
        Try
            Dim Gruppe As BricscadDb.AcadEntity() = New BricscadDb.AcadEntity(SelectEnde - SelectAnfang - 1) {}
            ' Adding a set under a name that already exists fails, so the old set of that name is
            ' removed first.
            AuswahlsatzVorhandenLöschen(SelectionsNamen)
            For i = SelectAnfang To SelectEnde - 1

                Gruppe(i - SelectAnfang) = Bereich.Item(i)

            Next
            AuswahlSatzErstellen = BCadObj.ActiveDocument.SelectionSets.Add(SelectionsNamen)
            AuswahlSatzErstellen.AddItems(Gruppe)
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AuswahlSatzErstellen")
            AuswahlSatzErstellen = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lets the user pick on screen, restricted by a DXF group-0 (entity type) filter. The suffix
    ''' lets callers hold several such sets at once under different names.
    ''' </summary>
    Public Shared Function AuswahlsatzWählen(FilterNamen As Object, Optional SelectionsNamenZusatz As String = "") As BricscadApp.AcadSelectionSet
        Try
            Dim SelectionsNamen As String
            SelectionsNamen = "ZENDERO_W_" & SelectionsNamenZusatz
            Dim GroupType(0) As Short
            Dim GroupValue(0) As Object
            GroupType(0) = 0
            GroupValue(0) = FilterNamen
            AuswahlsatzVorhandenLöschen(SelectionsNamen)
            AuswahlsatzWählen = BCadObj.ActiveDocument.SelectionSets.Add(SelectionsNamen)
            VorderGrund()
            AuswahlsatzWählen.SelectOnScreen(GroupType, GroupValue)
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AuswahlsatzWählen")
            AuswahlsatzWählen = Nothing
        End Try
    End Function

    ''' <summary>
    ''' With no filter every entity is selected, otherwise only entities whose group-0 type matches
    ''' Filter. The set name is shared with AuswahlsatzFensterAK, so calling either one deletes a
    ''' set returned by the other.
    ''' </summary>
    Public Shared Function AuswahlsatzAlles(Optional Filter As String = "") As BricscadApp.AcadSelectionSet
        Dim FilterType(0) As Short
        Dim FilterWerte(0) As Object
        Try
            AuswahlsatzVorhandenLöschen("ZENDERO_A_")
            AuswahlsatzAlles = BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_A_")
            If Filter = "" Then
                AuswahlsatzAlles.Select(BricscadDb.AcSelect.acSelectionSetAll)
            Else
                FilterType(0) = 0
                FilterWerte(0) = Filter
                AuswahlsatzAlles.Select(BricscadDb.AcSelect.acSelectionSetAll, , , FilterType, FilterWerte)
                Return AuswahlsatzAlles
            End If
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AuswahlsatzAlles")
            AuswahlsatzAlles = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Switches to the world UCS, and in model space also to plan view, so the crossing-window
    ''' corners are world XY coordinates. The window is a square of half-width ten times VIEWSIZE
    ''' around VIEWCTR: centre (100,50) and VIEWSIZE 20 give Faktor 200 and corners (-100,-150) to
    ''' (300,250).
    ''' </summary>
    Public Shared Function AuswahlsatzFensterAK(Optional Filter As String = "") As BricscadApp.AcadSelectionSet
        Dim FilterType(0) As Short
        Dim FilterWerte(0) As Object

        Try
            CommandSend("_UCS _w ", True, False)
            If ParameterGet("CTAB") = "Model" Then CommandSend("_plan _W ", True, False)
            Dim P_Ecke As Double()
            Dim P_Gegen As Double()

            Dim Mitte As Double() = ParameterGet("VIEWCTR")
            Dim Faktor As Double = ParameterGet("VIEWSIZE") * 10
            P_Ecke = {Mitte(0) - Faktor, Mitte(1) - Faktor, Mitte(2)}
            P_Gegen = {Mitte(0) + Faktor, Mitte(1) + Faktor, Mitte(2)}

            AuswahlsatzVorhandenLöschen("ZENDERO_A_")
            AuswahlsatzFensterAK = BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_A_")
            If Filter = "" Then
                AuswahlsatzFensterAK.Select(BricscadDb.AcSelect.acSelectionSetCrossing, P_Ecke, P_Gegen)
            Else
                FilterType(0) = 0
                FilterWerte(0) = Filter
                AuswahlsatzFensterAK.Select(BricscadDb.AcSelect.acSelectionSetCrossing, P_Ecke, P_Gegen, FilterType, FilterWerte)
            End If
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AuswahlsatzAlles")
            AuswahlsatzFensterAK = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The on-screen pick is followed by BefehlAbbruch(True) before the set is returned.
    ''' </summary>
    Public Shared Function AuswahlsatzFenster(Optional Filter As String = "") As BricscadApp.AcadSelectionSet
        Dim FilterType(0) As Short
        Dim FilterWerte(0) As Object
        Try
            AuswahlsatzVorhandenLöschen("ZENDERO_F_")
            AuswahlsatzFenster = BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_F_")
            VorderGrund()
            If Filter = "" Then
                AuswahlsatzFenster.SelectOnScreen()
            Else
                FilterType(0) = 0
                FilterWerte(0) = Filter
                AuswahlsatzFenster.SelectOnScreen(FilterType, FilterWerte)
            End If
            BefehlAbbruch(True)
            Return AuswahlsatzFenster
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AuswahlsatzFenster")
            AuswahlsatzFenster = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Finds entities near a point with a small crossing box whose half-width is a hundredth of
    ''' VIEWSIZE. For example, VIEWSIZE 50 gives a tolerance of 0.5, so a 1 × 1 box centred on
    ''' Punkt's X and Y, with Punkt's Z kept.
    ''' </summary>
    Public Shared Function AuswahlsatzPunkt(Punkt As Object) As Object
        Dim P_Ecke As Double()
        Dim P_Gegen As Double()
        Dim Toleranz As Double
        Dim Selec As BricscadApp.AcadSelectionSet
        Dim SeNa As String
        SeNa = "ZENDERO_P_"
        Try
            AuswahlsatzVorhandenLöschen(SeNa)
            Toleranz = ParameterGet("VIEWSIZE") / 100
            P_Ecke = {Punkt(0) - Toleranz, Punkt(1) - Toleranz, Punkt(2)}
            P_Gegen = {Punkt(0) + Toleranz, Punkt(1) + Toleranz, Punkt(2)}
            Selec = BCadObj.ActiveDocument.SelectionSets.Add(SeNa)
            Selec.Select(BricscadDb.AcSelect.acSelectionSetCrossing, P_Ecke, P_Gegen)
            AuswahlsatzPunkt = Selec
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AuswahlsatzPunkt")
            AuswahlsatzPunkt = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Deletes at most one set, the first whose name equals SeNa. The loop stops right after Delete
    ''' because removal shifts the indices and lowers Count. An unknown name leaves the collection
    ''' unchanged.
    ''' </summary>
    Public Shared Sub AuswahlsatzVorhandenLöschen(SeNa As Object)
        Dim i As Integer
        With BCadObj.ActiveDocument.SelectionSets
            If .Count > 0 Then
                For i = 0 To .Count - 1
                    If .Item(i).Name = SeNa Then
                        .Item(i).Delete()
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows or hides every entity in the set and calls Update so the change is drawn. Any error
    ''' ends the loop silently, leaving the entities already processed changed.
    ''' </summary>
    Public Shared Sub AuswahlsatzEinSchalten(Auswahlsatz As Object, Ein As Boolean)
        Dim i As Integer
        Try
            For i = 0 To Auswahlsatz.Count - 1
                Auswahlsatz.Item(i).Visible = Ein
                Auswahlsatz.Item(i).Update()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Produces an empty named set, which callers can then fill one entity at a time through
    ''' AuswahlEinElemetHinzu.
    ''' </summary>
    Public Shared Function AuswahlSatzLeerErstellen(AuswahlsatzNamen As String) As BricscadApp.AcadSelectionSet
        Try
            AuswahlsatzVorhandenLöschen(AuswahlsatzNamen)
            Dim SeSet As BricscadApp.AcadSelectionSet = BCadObj.ActiveDocument.SelectionSets.Add(AuswahlsatzNamen)
            AuswahlSatzLeerErstellen = SeSet
        Catch ex As Exception
            AuswahlSatzLeerErstellen = Nothing
        End Try
    End Function
    ''' <summary>
    ''' AddItems takes an array, so the single entity is wrapped in a one-element array. The same
    ''' set is returned on success, Nothing on failure.
    ''' </summary>
    Public Shared Function AuswahlEinElemetHinzu(Auswahlsatz As BricscadApp.AcadSelectionSet, Element As BricscadDb.AcadEntity) As BricscadApp.AcadSelectionSet
        Dim Gruppe As BricscadDb.AcadEntity() = New BricscadDb.AcadEntity(0) {}
        Try
            Gruppe(0) = Element
            Auswahlsatz.AddItems(Gruppe)
            AuswahlEinElemetHinzu = Auswahlsatz
        Catch ex As Exception
            AuswahlEinElemetHinzu = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Regenerates all viewports and ignores any error.
    ''' </summary>
    Public Shared Sub Regen()
        Try
            BCadObj.ActiveDocument.Regen(BricscadDb.AcRegenType.acAllViewports)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' SanftZoomen sends ZOOM Extents through the command line, otherwise the application's direct
    ''' ZoomExtents call is used.
    ''' </summary>
    Public Shared Sub ZoomGrenzen(SanftZoomen As Boolean)
        If SanftZoomen Then
            CommandSend("ZOOM ""_E"" ", True, False)
        Else
            BCadObj.Application.ZoomExtents()
        End If
    End Sub
    ''' <summary>
    ''' In command form only the X and Y of min and max are written, each turned into text by
    ''' FU.DoubleInString. The direct ZoomWindow call passes the points unchanged.
    ''' </summary>
    Public Shared Sub ZoomFenster(min As Object, max As Object, SanftZoomen As Boolean)
        If SanftZoomen Then
            CommandSend("ZOOM ""_W"" " & FU.DoubleInString(min(0)) & "," & FU.DoubleInString(min(1)) & " " & FU.DoubleInString(max(0)) & "," & FU.DoubleInString(max(1)) & " ", True, False)
        Else
            BCadObj.Application.ZoomWindow(min, max)
        End If
    End Sub

    Public Shared Sub ZoomMitte(Mittelpunkt As Object, AnsichtsHöhe As Double)
        Try
            BCadObj.Application.ZoomCenter(Mittelpunkt, AnsichtsHöhe)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Unlike ZoomMitte, this call has no error handling, so a failure reaches the caller.
    ''' </summary>
    Public Shared Sub ZoomVorher()
        BCadObj.Application.ZoomPrevious()
    End Sub
    ''' <summary>
    ''' Optionally puts a line break before and/or after msg before writing it to the command line.
    ''' Errors are ignored.
    ''' </summary>
    Public Shared Sub Prompt(Optional msg As String = "", Optional CRamAnfang As Boolean = False, Optional CRamEnde As Boolean = False)
        Dim s As String = ""
        Try 'Fehler möglich, Programm soll weiter laufen
            If CRamAnfang Then s = s & vbCrLf
            s = s & msg
            If CRamEnde Then s = s & vbCrLf
            BCadObj.ActiveDocument.Utility.Prompt(s)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes to MODEMACRO, the status-line text. An empty msg clears it, hinzu appends msg after
    ''' five spaces to the current text, and otherwise msg is shown alone or after
    ''' Programm.Überschrift and "  -  ".
    ''' </summary>
    Public Shared Sub StatusAnzeige(msg As String, Optional hinzu As Boolean = False, Optional mitPM As Boolean = True)
        Try 'Fehler möglich, Programm soll weiter laufen
            If msg = "" Then
                BCadObj.ActiveDocument.SetVariable("MODEMACRO", "")
            Else
                If hinzu Then
                    BCadObj.ActiveDocument.SetVariable("MODEMACRO", BCadObj.ActiveDocument.GetVariable("MODEMACRO").ToString & "     " & msg)
                Else
                    If mitPM Then
                        BCadObj.ActiveDocument.SetVariable("MODEMACRO", Programm.Überschrift & "  -  " & msg)
                    Else
                        BCadObj.ActiveDocument.SetVariable("MODEMACRO", msg)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets grid colours, background colour, gradient background, a zoom-previous and a visual
    ''' style in one generated LISP function. Pa holds the grid colour, the background value, the
    ''' gradient flag and the visual-style option in that order. Art 2 and 3 produce the same
    ''' values, and only Art 4 turns the gradient on and uses the caller's style.
    ''' </summary>
    Public Shared Sub Hintergrund(Art As Short, Optional VisuellerStilWennWählbar As String = "_G")
        Dim ok As Boolean
        Dim Pa As Object()
        ' ok records whether model space was already active, so paper space can be restored after
        ' the LISP has run.
        If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acModelSpace Then
            ok = True
        Else
            'ActiveSpace vor Aufruf einer Funktion, vor Befehlsaufruf: muss Modell, vor diversen Code-Start muss Papier
            BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acModelSpace
            ok = False
        End If
        Select Case Art
            Case 1
                Pa = {252, "256", False, "_W"}
            Case 2
                Pa = {254, "7", False, "_W"}
            Case 3
                Pa = {254, "7", False, "_W"}
            Case 4
                Pa = {254, "7", True, VisuellerStilWennWählbar}
        End Select
        Dim c As String
        ' Grid colours are inserted as numbers, while the doubled quotes make the background value
        ' a quoted LISP string.
        c = "(defun Pm_Hintergrund()" _
            & "(setvar""GRIDAXISCOLOR""" & Pa(0) & ")" _
            & "(setvar""GRIDMAJORCOLOR""" & Pa(0) & ")" _
            & "(setvar""GRIDMINORCOLOR""" & Pa(0) & ")" _
            & "(setvar""BKGCOLOR""""" & Pa(1) & """)" _
            & "(setvar""BKGCOLORPS""""" & Pa(1) & """)"
        If Pa(2) Then
            c = c & "(command""_GRADIENTBKGON"")"
        Else
            c = c & "(command""_GRADIENTBKGOFF"")"
        End If
        c = c & "(command""_Zoom""""_P"")(command""_-VISUALSTYLES""""_c"" """ & Pa(3) & """)" _
            & "(print))"
        LispCodeStart(c, "(Pm_Hintergrund)", False, False, True, False)
        If Not ok Then
            BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace
        End If
    End Sub
    ''' <summary>
    ''' LISP reads DXF group 281 of the active VPORT table record and stores it in USERI1, which is
    ''' then read back here. Whatever USERI1 held before is overwritten, and -1 is returned on any
    ''' exception.
    ''' </summary>
    Public Shared Function AktuellerVisualStil(VisuellerStilInBricscadPromtAnzeigen As Boolean) As Short
        Try
            Dim c As String = "(defun PmAkVisuellerStil( / )" _
                      & "(setq rw (cdr(assoc 281 (entget (tblobjname ""VPORT"" ""*ACTIVE"")))))" _
                      & "(setvar""useri1""rw)" _
                      & "(princ))"
            LispCodeStart(c, "(PmAkVisuellerStil)", False, False, False, False)
            AktuellerVisualStil = ParameterGet("useri1")

        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' P is a two-dimensional point array, and aP and eP select the rows used as the two
    ''' extension-line origins. The text point is the start point shifted by abstText in both X and
    ''' Y.
    ''' </summary>
    Public Shared Function AddDimLinear(P As Array, aP As Short, eP As Short, abstText As Single, ausRicht As String, Optional Text As String = "") As Object
        Dim p1() As Double
        Dim p2() As Double
        Dim Pkt() As Double
        Dim Winkel As Double

        Try
            p1 = {P(aP, 0), P(aP, 1), P(aP, 2)}
            p2 = {P(eP, 0), P(eP, 1), P(eP, 2)}
            Pkt = {P(aP, 0) + abstText, P(aP, 1) + abstText, P(aP, 2)}
            ' "H" gives π, "V" gives π/2, and any other value is read as degrees, e.g. "30"
            ' becomes 30·π/180 ≈ 0.5236 radians. A non-numeric value makes CDbl throw, so Nothing
            ' is returned.
            Select Case ausRicht
                Case "H"
                    Winkel = Math.PI
                Case "V"
                    Winkel = Math.PI / 2
                Case Else
                    Winkel = CDbl(ausRicht) * Math.PI / 180
            End Select
            AddDimLinear = Bereich.AddDimRotated(p1, p2, Pkt, Winkel)
            ' The measured text is replaced only when a non-empty Text is given.
            If Text <> "" Then
                AddDimLinear.TextOverride = Text
            End If
            Return AddDimLinear
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddDimLinear")
            AddDimLinear = Nothing
        End Try
    End Function
End Class
End Namespace
