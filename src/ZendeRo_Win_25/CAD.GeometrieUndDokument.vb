' Wraps geometry and document operations of the CAD application's automation interface in shared
' helpers that take point coordinates from a two-dimensional array, one point per row with x, y
' and z in columns 0 to 2. Each helper copies the rows it needs into three-element Double arrays
' and passes them to the active document's utility object, the drawing area held in Bereich, or
' the document collection in BCadObj. Inters builds on AddLine and Polar: it draws two temporary
' lines, intersects them and deletes them again. Most helpers catch every exception and return
' Nothing, 0 or False, and call FehlerMeldung only when Expert is set.
Namespace ZendeRo_Win_25
Partial Class CAD

    Public Shared Function RadiusInAusbuchtung(ByVal P As Array, ByVal aPindex As Double, ByVal ePindex As Double, ByVal Radius As Double) As Double
        'Übergabe: P=Punkte-Array
        'Errechnung des Radius für Ausbuchtung
        Try
            ' Half the chord length divided by the radius is the sine of half the arc's central
            ' angle, e.g. a chord of 1.4142 on radius 1 gives 0.7071.
            Dim SehnenLänge As Double = System.Math.Abs(Distance(P, aPindex, ePindex) / 2 / Radius)
            ' Atan(s / Sqrt(1 - s²)) is the arcsine of s, so 0.7071 becomes π/4, the half central
            ' angle; for s = 1 the division gives infinity and Atan yields π/2. Sqrt of a negative
            ' number returns NaN and does not throw, so s above 1 gives NaN, not 0.
            RadiusInAusbuchtung = Math.Atan(SehnenLänge / System.Math.Sqrt(-SehnenLänge * SehnenLänge + 1))
            RadiusInAusbuchtung = RadiusInAusbuchtung / 2
            ' Tangent of a quarter of the central angle, the usual polyline bulge: a quarter
            ' circle gives tan(π/8) ≈ 0.4142 and a half circle (s = 1) gives 1.
            RadiusInAusbuchtung = Math.Tan(RadiusInAusbuchtung)
        Catch ex As Exception
            RadiusInAusbuchtung = 0
        End Try
    End Function

    Public Shared Function TextLänge(TextObj As Object) As Double
        Dim Obj1 As Object = Nothing
        Dim Obj2 As Object = Nothing

        If TextObj Is Nothing Then Return 0

        Try

            ' Late-bound call that fills Obj1 and Obj2 with the lower-left and upper-right corners
            ' of the box, so the x difference is the text width.
            TextObj.GetBoundingBox(Obj1, Obj2)
            Return (Obj2(0) - Obj1(0))


        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function Polar(ByVal P As Array, ByVal Pindex As Short, ByVal Winkel As Double, ByVal Abstand As Double)
        'Übergabe: P=Punkte-Array, P-index, Winkel=Polarwinkel, Abstand=Polarabstand
        Try
            Dim P1(2) As Double
            P1(0) = P(Pindex, 0)
            P1(1) = P(Pindex, 1)
            P1(2) = P(Pindex, 2)
            ' The angle is passed on unchanged and is expected in radians; AddLine converts
            ' degrees before calling here.
            Return BCadObj.ActiveDocument.Utility.PolarPoint(P1, Winkel, Abstand)
        Catch ex As Exception
            ' On failure the result is Nothing, and callers that index it, such as Inters and
            ' AddLine, throw in turn.
            If Expert Then FehlerMeldung("CAD.Polar")
            Polar = Nothing
        End Try
    End Function

    Public Shared Function Angle(ByVal P As Array, ByVal Pindex1 As Short, ByVal Pindex2 As Short) As Double
        'Übergabe: P=Punkte-Array, Pindex 1 und 2=Punktindizes

        Try
            Dim P1(2) As Double
            P1(0) = P(Pindex1, 0)
            P1(1) = P(Pindex1, 1)
            P1(2) = P(Pindex1, 2)
            Dim P2(2) As Double
            P2(0) = P(Pindex2, 0)
            P2(1) = P(Pindex2, 1)
            P2(2) = P(Pindex2, 2)
            ' Result in radians, measured from the x axis to the direction from the first point to
            ' the second.
            Return BCadObj.ActiveDocument.Utility.AngleFromXAxis(P1, P2)
        Catch ex As Exception
            Angle = 0
            ' Reported whether or not Expert is set, unlike most other helpers here.
            FehlerMeldung("CAD.Angle")
        End Try
    End Function

    Public Shared Function Inters(ByVal P As Object, ByVal L1A As Object, Optional ByVal L1E As Object = Nothing, Optional ByVal W1 As Object = Nothing, Optional ByVal L2A As Object = Nothing, Optional ByVal L2E As Object = Nothing, Optional ByVal W2 As Object = Nothing, Optional ByVal BerechnungsArt As Short = 3)
        'Übergabe: einander geschnittende Linien L1 und L2
        Try
            Dim L1 As Object
            Dim L2 As Object

            ' Scratch array in the same row layout as P: rows 0 and 1 hold the first line's ends,
            ' rows 2 and 3 the second line's ends, so AddLine can read them by index.
            Dim Pl(3, 2) As Object
            Pl(0, 0) = P(L1A, 0) : Pl(0, 1) = P(L1A, 1) : Pl(0, 2) = P(L1A, 2)
            Pl(2, 0) = P(L2A, 0) : Pl(2, 1) = P(L2A, 1) : Pl(2, 2) = P(L2A, 2)

            Dim temp
            If L1E = Nothing Then
                ' Without an end index the end point lies 100 units from the start in direction
                ' W1; any non-zero length works here because only the line's direction matters
                ' once it is extended.
                temp = Polar(P, CType(L1A, Short), W1, 100)
                Pl(1, 0) = temp(0)
                Pl(1, 1) = temp(1)
                Pl(1, 2) = temp(2)
            Else
                Pl(1, 0) = P(L1E, 0) : Pl(1, 1) = P(L1E, 1) : Pl(1, 2) = P(L1E, 2)
            End If

            If L2E = Nothing Then
                temp = Polar(P, CType(L2A, Short), W2, 100)
                Pl(3, 0) = temp(0)
                Pl(3, 1) = temp(1)
                Pl(3, 2) = temp(2)
            Else
                Pl(3, 0) = P(L2E, 0) : Pl(3, 1) = P(L2E, 1) : Pl(3, 2) = P(L2E, 2)
            End If

            L1 = AddLine(Pl, 0, 1, 0, 0)

            L2 = AddLine(Pl, 2, 3, 0, 0)

            ' The default 3 is the library's option for extending both entities, so lines meeting
            ' outside their drawn segments still intersect; the result is the flat coordinate
            ' array returned by the library call.
            Inters = L1.IntersectWith(L2, BerechnungsArt)

            ' The lines exist only for the calculation and are removed so they do not remain in
            ' the drawing.
            L1.Delete()
            L2.Delete()

        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.Inters")
            Return 0
        End Try
    End Function

    Public Shared Function IntersectWith(ByVal Obj1 As BricscadDb.AcadEntity, ByVal Obj2 As BricscadDb.AcadEntity, ByVal BerechnungsArt As BricscadDb.AcExtendOption)
        'Übergabe: einander geschnittende Objekte Obj1 und Obj2

        Try
            Return Obj1.IntersectWith(Obj2, BerechnungsArt)
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.IntersectWith")
            Return Nothing
        End Try

    End Function

    Public Shared Function Trans(ByVal aP As Object, ByVal von As Short, ByVal nach As Short, Optional ByVal Verschiebungsvektor As Boolean = True)
        'Übergabe: aP=3 DimensionsKoordinaten, von=KS, nach=Ks
        Try
            Try
                ' A True flag becomes -1 when converted to Short, False becomes 0.
                Return BCadObj.ActiveDocument.Utility.TranslateCoordinates(aP, von, nach, CType(Verschiebungsvektor, Short))
            Catch ex As Exception
                ' If the conversion fails, the input coordinates come back unchanged, so callers
                ' cannot tell a failed conversion from a successful one.
                Return aP
            End Try

        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.Trans")
            Return Nothing
        End Try
    End Function

    Public Shared Function DocOpen(ByVal Pfadnamen As String) As Boolean
        Try
            BCadObj.Documents.Open(Pfadnamen)
            Return True
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.DocOpen")
            Return False
        End Try
    End Function

    Public Shared Function DocNew(ByVal Pfadnamen As String) As Boolean
        Try
            If Pfadnamen = "" Then
                ' An empty path creates a document without a template.
                BCadObj.Documents.Add()
            Else
                BCadObj.Documents.Add(Pfadnamen)
            End If
            Return True
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.DocNew")
            Return False
        End Try
    End Function

    Public Shared Function DocSaveAs(ByVal Pfadnamen As String) As Boolean

        Try
            ' Always written in the 2018 DWG format, whatever format the document was opened in.
            BCadObj.ActiveDocument.SaveAs(Pfadnamen, BricscadDb.AcSaveAsType.ac2018_dwg)
            Return True
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.DocSaveAs")
            Return False
        End Try
    End Function

    Public Shared Sub DocClose(Optional ByVal Pfadnamen As String = Nothing)
        Try
            If Pfadnamen Is Nothing Then
                BCadObj.ActiveDocument.Close()
            Else
                ' The True argument saves changes under the given path before closing.
                BCadObj.ActiveDocument.Close(True, Pfadnamen)
            End If
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.DocClose")
        End Try
    End Sub

    Public Shared Function DocVersion(ByVal Pfad As String) As String
        MsgBox("Noch nicht getestet")
        Dim Arr As Array = System.IO.File.ReadAllBytes(Pfad)
        ' The first six bytes of the file are read as characters and compared with the version
        ' signatures in the table below; an unlisted signature gives an empty string.
        Dim txt As String = CStr(Chr(Arr(0))) & CStr(Chr(Arr(1))) & CStr(Chr(Arr(2))) & CStr(Chr(Arr(3))) _
            & CStr(Chr(Arr(4))) & CStr(Chr(Arr(5)))
        Select Case txt
            Case "AC1032"
                Return "DWG-R2018"
            Case "AC1027"
                Return "DWG-R2013"
            Case "AC1024"
                Return "DWG-R2010"
            Case "AC1021"
                Return "DWG-R2007"
            Case "AC1018"
                Return "DWG-R2004"
            Case "AC1015"
                Return "DWG-R2000"
            Case "AC1014"
                Return "DWG-R14"
            Case "AC1012"
                Return "DWG-R13"
            Case "AC1009"
                Return "DWG-R12"
            Case Else
                Return ""
        End Select
    End Function

    Public Shared Sub CommandSend(ByVal Befehl As String, Optional ByVal AnzeigeKomplettAus As Boolean = False, Optional ByVal BefehlFunktionAusführen As Boolean = False)

        Try
            If AnzeigeKomplettAus Then
                ' NOMUTT 1 suppresses prompts and messages and CMDECHO 0 stops echoing the
                ' command; only NOMUTT is switched back afterwards.
                ParameterSet("nomutt", 1)
                ParameterSet("cmdecho", 0)
            Else
                ParameterSet("nomutt", 0)
            End If
            ' The trailing space acts like Enter on the command line and completes the command.
            Befehl = Befehl.Trim() & " "
            BCadObj.ActiveDocument.SendCommand(Befehl)
            If BefehlFunktionAusführen Then
            End If
            ' NOMUTT is reset through the command line, so the reset is queued after the command
            ' that was just sent.
            If AnzeigeKomplettAus Then BCadObj.ActiveDocument.SendCommand("_NOMUTT 0 ")

        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.CommandSend")
        End Try

    End Sub

    Public Shared Function AddLine(ByVal P As Array, ByVal aPindex As Short, Optional ByVal ePindex As Short = 0, Optional ByVal Winkel As Double = 0,
                                   Optional ByVal Länge As Double = 0)
        'Übergabe: P=Punkte-Array, aPindex=Anfangspunktindex, ePindex=Endpunktindex

        Dim P1(2) As Double
        Dim P2(2) As Double
        Try
            P1(0) = P(aPindex, 0)
            P1(1) = P(aPindex, 1)
            P1(2) = P(aPindex, 2)
            Dim pp
            ' A length of zero means the end point comes from ePindex; otherwise the end lies
            ' Länge units from the start at Winkel degrees, e.g. 90 and 5 put it 5 units along +y.
            If Länge = 0 Then
                P2(0) = P(ePindex, 0)
                P2(1) = P(ePindex, 1)
                P2(2) = P(ePindex, 2)
            Else
                pp = Polar(P, aPindex, GradInBogenmass(Winkel), Länge)
                P2(0) = pp(0)
                P2(1) = pp(1)
                P2(2) = pp(2)
            End If

            ' The line is added to whatever area Bereich currently refers to and is returned to
            ' the caller, which Inters relies on to delete it later.
            Return Bereich.AddLine(P1, P2)
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddLine")
            AddLine = Nothing
        End Try
    End Function

    Public Shared Function AddPoint(ByVal P As Array, ByVal indexMitte As Short) As BricscadDb.AcadPoint
        Dim PunktArray(2) As Double
        Try
            PunktArray(0) = P(indexMitte, 0)
            PunktArray(1) = P(indexMitte, 1)
            PunktArray(2) = P(indexMitte, 2)
            Return CType(Bereich.Addpoint(PunktArray), BricscadDb.AcadPoint)
        Catch ex As Exception
            If Expert Then FehlerMeldung("CAD.AddLine")
            AddPoint = Nothing
        End Try
    End Function

End Class
End Namespace
