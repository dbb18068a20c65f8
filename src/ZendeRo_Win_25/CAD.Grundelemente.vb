' Shared helpers that turn rows of a point array into CAD entities added to Bereich: a solid, arc,
' circle, 2D and 3D polylines, a spline and a region. Each row holds x, y and z in columns 0 to 2.
' Column 3 carries a bulge stored on a segment's end row or, for a circle, the radius. AddRegion
' builds its boundary from AddLine, AddArc and AddCircle, merges the pieces through the model
' space region call and then deletes them by index range. Every method returns Nothing on an
' exception and reports it through FehlerMeldung only when Expert is set.
Namespace ZendeRo_Win_25
Partial Class CAD

    '''''''''''''''''''''''''''''''''''''''''
    'AUTOCAD-Objekte
    '''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' Erzeugt einen Region/Flächengebilde
    ''' </summary>
    ''' <param name="P">Punkte Array</param>
    ''' <param name="Pindex1"></param>
    ''' <param name="Pindex2"></param>
    ''' <param name="Pindex3"></param>
    ''' <param name="Pindex4"></param>
    ''' <returns></returns>
    ''' <remarks>Es ist auf die korrekte Reihenfolge der Punkten zu achten, es gibt ggf. kein Fehler wenn es falsch sein sollte !</remarks>
    Public Shared Function AddSolid(ByVal P As System.Array, ByVal Pindex1 As Short, ByVal Pindex2 As Short, ByVal Pindex3 As Short, ByVal Pindex4 As Short)
        ' The four rows are copied in the order the indices are given, and an index outside P
        ' throws and yields Nothing.
        Try
            AddSolid = Nothing
            Dim p0(0 To 2) As Double
            Dim p1(0 To 2) As Double
            Dim p2(0 To 2) As Double
            Dim p3(0 To 2) As Double
            p0(0) = CDbl(P(Pindex1, 0))
            p0(1) = CDbl(P(Pindex1, 1))
            p0(2) = CDbl(P(Pindex1, 2))
            p1(0) = CDbl(P(Pindex2, 0))
            p1(1) = CDbl(P(Pindex2, 1))
            p1(2) = CDbl(P(Pindex2, 2))
            p2(0) = CDbl(P(Pindex3, 0))
            p2(1) = CDbl(P(Pindex3, 1))
            p2(2) = CDbl(P(Pindex3, 2))
            p3(0) = CDbl(P(Pindex4, 0))
            p3(1) = CDbl(P(Pindex4, 1))
            p3(2) = CDbl(P(Pindex4, 2))
            AddSolid = Bereich.AddSolid(p0, p1, p2, p3)
        Catch OooF As Exception
            If Expert Then FehlerMeldung("CAD.AddSolid")
            AddSolid = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Bogenfunktion
    ''' </summary>
    ''' <param name="P">Punkte Array</param>
    ''' <param name="aPindex">Index Anfangspunkt</param>
    ''' <param name="ePindex">Index Endpunkt</param>
    ''' <returns></returns>
    ''' <remarks>Der Bogen erzeugt von A nach E!</remarks>
    Public Shared Function AddArc(ByVal P As System.Array, ByVal aPindex As Short, ByVal ePindex As Short)
        Try
            AddArc = Nothing
            Dim Start(0 To 2) As Double
            Dim Ende(0 To 2) As Double
            Dim sMitte(0 To 2) As Double
            Dim Bogen As Object = Nothing
            Dim a, eWinkel, r, Radius, Stn As Double

            ' The bulge is read from the end row. A negative bulge swaps the two points, because
            ' the arc call draws counterclockwise from its start angle to its end angle.
            Stn = P(ePindex, 3)
            ' A magnitude above 1 means more than a semicircle, so the centre lies on the other
            ' side of the chord. The perpendicular offset r therefore flips: after ordering,
            ' magnitudes below 1 use +π/2 and magnitudes above 1 use -π/2.
            Select Case Stn
                Case Is < -1
                    Start(0) = P(ePindex, 0) : Start(1) = P(ePindex, 1) : Start(2) = P(ePindex, 2)
                    Ende(0) = P(aPindex, 0) : Ende(1) = P(aPindex, 1) : Ende(2) = P(aPindex, 2)
                    r = -Math.PI / 2
                Case Is < 0
                    Start(0) = P(ePindex, 0) : Start(1) = P(ePindex, 1) : Start(2) = P(ePindex, 2)
                    Ende(0) = P(aPindex, 0) : Ende(1) = P(aPindex, 1) : Ende(2) = P(aPindex, 2)
                    r = Math.PI / 2
                Case Is < 1
                    Start(0) = P(aPindex, 0) : Start(1) = P(aPindex, 1) : Start(2) = P(aPindex, 2)
                    Ende(0) = P(ePindex, 0) : Ende(1) = P(ePindex, 1) : Ende(2) = P(ePindex, 2)
                    r = Math.PI / 2
                Case Else
                    Start(0) = P(aPindex, 0) : Start(1) = P(aPindex, 1) : Start(2) = P(aPindex, 2)
                    Ende(0) = P(ePindex, 0) : Ende(1) = P(ePindex, 1) : Ende(2) = P(ePindex, 2)
                    r = -Math.PI / 2
            End Select
            ' The bulge is the tangent of a quarter of the included angle, so 2·atan(Stn) is half
            ' that angle, and the radius is half the chord divided by its sine. Example: Stn 1 and
            ' chord 10 give atan π/4, doubled to π/2, sine 1 and radius 5, which is a semicircle.
            ' A zero bulge divides by zero here, which is why AddRegion sends such segments to
            ' AddLine.
            Radius = Math.Abs(Distance(P, aPindex, ePindex) / 2 / Math.Sin(Math.Atan(Stn) * 2))
            Dim halb As Double = Distance(P, aPindex, ePindex) / 2
            ' Distance from the chord midpoint to the centre. It is zero for a semicircle, so the
            ' centre then falls on the midpoint.
            Dim Hoehe As Double = Math.Sqrt(Radius * Radius - halb * halb)
            sMitte(0) = Start(0) + (Ende(0) - Start(0)) / 2
            sMitte(1) = Start(1) + (Ende(1) - Start(1)) / 2
            sMitte(2) = Start(2) + (Ende(2) - Start(2)) / 2
            ' The centre is the chord midpoint moved by Hoehe perpendicular to the start–end
            ' direction, on the side chosen by r.
            Bogen = BCadObj.ActiveDocument.Utility.PolarPoint(sMitte, BCadObj.ActiveDocument.Utility.AngleFromXAxis(Start, Ende) + r, Hoehe)
            ' The start and end angles are measured from the centre to the reordered points.
            a = BCadObj.ActiveDocument.Utility.AngleFromXAxis(Bogen, Start)
            eWinkel = BCadObj.ActiveDocument.Utility.AngleFromXAxis(Bogen, Ende)
            AddArc = Bereich.AddArc(Bogen, Radius, a, eWinkel)
        Catch OooF As Exception
            If Expert Then FehlerMeldung("CAD.AddArc")
            AddArc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Kreisfunktion
    ''' </summary>
    ''' <param name="P">Punkte Array</param>
    ''' <param name="Pindex">Index Mittelpunkt</param>
    ''' <returns></returns>
    Public Shared Function AddCircle(ByVal P As System.Array, ByVal Pindex As Short)
        Try
            Dim Pmitte(0 To 2) As Double
            Pmitte(0) = CDbl(P(Pindex, 0))
            Pmitte(1) = CDbl(P(Pindex, 1))
            Pmitte(2) = CDbl(P(Pindex, 2))
            ' Column 3 of the centre row is used as the radius.
            AddCircle = Bereich.AddCircle(Pmitte, P(Pindex, 3))
        Catch OooF As Exception
            If Expert Then FehlerMeldung("CAD.AddCircle")
            AddCircle = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Leicht-Polylinie 2D
    ''' </summary>
    ''' <param name="P">Punkte Array</param>
    ''' <param name="aPindex">Index Anfangspunkt</param>
    ''' <param name="ePindex">Index Endpunkt</param>
    ''' <param name="schliesen">Polylinie schlißen</param>
    ''' <returns></returns>
    ''' <remarks>BEACHTE die Bögen arbeitet in diesem Kontext negativ</remarks>
    Public Shared Function AddLwPolyline(ByVal P As System.Array, ByVal aPindex As Short, ByVal ePindex As Short, Optional ByVal schliesen As Boolean = False)
        '29.11.2015
        Try
            AddLwPolyline = Nothing
            ' anzP is the number of segments, so there is one more vertex. Each vertex takes two
            ' entries, x and y, and z is dropped. Example: aPindex 5 and ePindex 8 give 4 vertices
            ' and 8 doubles.
            Dim anzP As Short = ePindex - aPindex
            '******************************************************************
            Dim Punkte(0 To (anzP + 1) * 2 - 1) As Double
            Dim i, n As Short
            n = 0
            For i = aPindex To ePindex
                Punkte(n) = CDbl(P(i, 0))
                Punkte(n + 1) = CDbl(P(i, 1))
                n = n + 2
            Next i
            '******************************************************************
            AddLwPolyline = Bereich.AddLightWeightPolyline(Punkte)
            ' A segment's bulge is read from its end row but set on its start vertex, hence i - 1
            ' - aPindex. In the example, row 6 sets segment 0. Zero bulges are skipped and leave
            ' straight segments.
            For i = aPindex + 1 To ePindex
                If P(i, 3) <> 0 Then AddLwPolyline.SetBulge(i - 1 - aPindex, P(i, 3))
            Next i
            ' Closing is applied after the bulges. The closing segment's bulge is never set here,
            ' so it stays straight.
            AddLwPolyline.Closed = schliesen
        Catch OooF As Exception
            If Expert Then FehlerMeldung("CAD.AddLwPolyline")
            AddLwPolyline = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Polylinie 3D
    ''' </summary>
    ''' <param name="P">Punkte Array</param>
    ''' <param name="aPindex">Index Anfangspunkt</param>
    ''' <param name="ePindex">Index Endpunkt</param>
    ''' <param name="schliesen">Polylinie schlißen</param>
    ''' <returns></returns>
    ''' <remarks>Punkte müssen ohne Bögen sein !!!</remarks>
    Public Shared Function Add3DPolyline(ByVal P As System.Array, ByVal aPindex As Short, ByVal ePindex As Short, ByVal schliesen As Boolean)
        Try
            Add3DPolyline = Nothing
            Dim anzP As Short = ePindex - aPindex
            ' Each vertex takes three doubles. Column 3 is not read, so any bulge is ignored.
            Dim Punkte(0 To (anzP + 1) * 3 - 1) As Double
            Dim i, n As Short
            n = 0
            For i = aPindex To ePindex
                Punkte(n) = CDbl(P(i, 0))
                Punkte(n + 1) = CDbl(P(i, 1))
                Punkte(n + 2) = CDbl(P(i, 2))
                n = n + 3
            Next i
            Add3DPolyline = Bereich.Add3DPoly(Punkte)
            Add3DPolyline.Closed = schliesen
        Catch OooF As Exception
            If Expert Then FehlerMeldung("CAD.Add3DPolyline")
            Add3DPolyline = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Spline Funktion ( Beachte Richtung der Punkte)
    ''' </summary>
    ''' <param name="Liste">Array (0,0)=x (0,1)=y (0,2)=z</param>
    ''' <returns></returns>
    ''' <remarks>Bei EUKLID ist es anders rum als BricsCAD</remarks>
    Public Shared Function AddSpline(ByVal Liste As Array) As BricscadDb.AcadSpline
        Try
            Dim i, n As Short
            Dim Pa(0 To 2) As Double
            Dim Pe(0 To 2) As Double
            ' Liste is treated as having four columns, so its element count divided by 4 is the
            ' row count, and Arr becomes the last row index. Example: 6 rows give 24 elements and
            ' Arr 5.
            Dim Arr As Short = Liste.Length / 4 - 1
            ' Only rows 1 through Arr - 1 become fit points, which in the example is rows 1 to 4,
            ' or 12 doubles. The first and last rows only shape the end tangents.
            Dim Sliste(0 To (Arr - 1) * 3 - 1) As Double
            '******************************************************************
            Pa = Polar(Liste, 1, Angle(Liste, 0, 1), 10) : Pa(0) -= Liste(0, 0) : Pa(1) -= Liste(0, 1) : Pa(2) -= Liste(0, 2)
            Pe = Polar(Liste, Arr, Angle(Liste, Arr - 1, Arr), 10) : Pe(0) -= Liste(Arr - 1, 0) : Pe(1) -= Liste(Arr - 1, 1) : Pe(2) -= Liste(Arr - 1, 2)
            '******************************************************************
            n = 0
            For i = 1 To Arr - 1
                Sliste(n) = CDbl(Liste(i, 0))
                Sliste(n + 1) = CDbl(Liste(i, 1))
                Sliste(n + 2) = CDbl(Liste(i, 2))
                n = n + 3
            Next i
            '******************************************************************
            AddSpline = Bereich.AddSpline(Sliste, Pa, Pe)
        Catch OooF As Exception
            If Expert Then FehlerMeldung("CAD.AddSpline")
            AddSpline = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Region Funktion
    ''' </summary>
    ''' <param name="P">Punkte Array</param>
    ''' <param name="aPindex">Index Anfangspunkt</param>
    ''' <param name="ePindex">Index Endpunkt</param>
    ''' <returns></returns>
    ''' <remarks>Nur Kreise und Bögen!  Mit "Erase ucmd" gelöschte Größe, da Region aus einzelne Objekten generiert wird und durch Region-Funktion in einem Objekt zusammengefügt wird</remarks>
    Public Shared Function AddRegion(ByVal P As System.Array, ByVal aPindex As Short, ByVal ePindex As Short)
        '29.11.2015
        Dim ii, i As Integer
        Dim anzP As Short
        Dim QBereich As Object
        Dim vertexes(0 To 0) As BricscadDb.AcadObject
        Dim Fehler As Exception
        Try
            '******************************************************************
            If aPindex = ePindex Then ' Kreis
                vertexes(0) = AddCircle(P, ePindex)
            Else
                ' anzP is the last slot index, so the array holds ePindex - aPindex boundary
                ' pieces, one for each pair of consecutive rows.
                anzP = ePindex - aPindex - 1
                ReDim vertexes(0 To anzP)
                For ii = 0 To anzP
                    ' The bulge on the piece's end row chooses a line for zero and an arc
                    ' otherwise, which keeps AddArc away from its zero-bulge division.
                    If P(aPindex + ii + 1, 3) = 0 Then ' Linie
                        vertexes(ii) = AddLine(P, aPindex + ii, aPindex + ii + 1, 0, 0)
                    Else
                        vertexes(ii) = AddArc(P, aPindex + ii, aPindex + ii + 1)
                    End If
                Next ii
            End If
            '******************************************************************
            QBereich = BCadObj.ActiveDocument.ModelSpace.AddRegion(vertexes)
            AddRegion = QBereich(0)
            ' The deletion range spans anzP + 2 positions ending at the last index of Bereich. It
            ' relies on the boundary pieces and the new region being the most recent entries
            ' there.
            i = Bereich.Count
            AuswahlsatzLöschen(i - 2 - anzP, i - 1)

        Catch Fehler
            If Expert Then FehlerMeldung("CAD.AddRegion")
            AddRegion = Nothing
        End Try
    End Function

End Class
End Namespace
