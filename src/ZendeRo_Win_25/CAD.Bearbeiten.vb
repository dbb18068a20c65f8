' Edits BricsCAD drawing entities through COM automation: solid booleans, recoloring, moving,
' rotating, scaling, mirroring and deleting. Several routines address entities by a half-open
' index range from Anfang up to Ende minus one in the collection returned by Bereich().
' LetztesElementIndex returns that collection's count, which is where such ranges end. Points come
' either as rows of a two-dimensional point table P selected by a point number, or as arrays, and
' are copied into three-element Double arrays for the COM calls. Errors are caught inside each
' routine and reported through Fu.FehlerMeldung, which then returns Nothing, False or -1.
Imports Microsoft.Office.Interop
Imports Bricscad.Interop
Namespace ZendeRo_Win_25
Partial Friend Class CAD
    Public Shared Function Subtraction3D(obj1 As Object, obj2 As Object) As Object
        Try
            ' obj1 is changed in place by the boolean, so the returned value is the same reference
            ' the caller passed in.
            obj1.Boolean(BricscadDb.AcBooleanType.acSubtraction, obj2)
            Return obj1
        Catch ex As Exception
            Fu.FehlerMeldung("CAD.Subtraction3D")
            Return Nothing
        End Try
    End Function
    Public Shared Function Intersection3D(obj1 As BricscadDb.Acad3DSolid, obj2 As BricscadDb.Acad3DSolid) As BricscadDb.Acad3DSolid
        Try
            obj1.Boolean(BricscadDb.AcBooleanType.acIntersection, obj2)
            Return obj1
        Catch ex As Exception
            Fu.FehlerMeldung("CAD.Intersection3D")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Only the first source given is used: a selection set, then a single object, then an index
    ''' range, and the range only when Ende is above zero. With none of these, nothing changes. The
    ''' default 256 is the ByLayer value in the ActiveX color numbering.
    ''' </summary>
    Public Shared Sub FarbeÄndern(Optional Auswahlsatz As Object = Nothing, Optional Objekt As Object = Nothing, Optional Farbe As Short = 256, Optional Anfang As Integer = 0, Optional Ende As Integer = 0)
        Dim I As Integer
        If Auswahlsatz IsNot Nothing Then
            For I = 0 To Auswahlsatz.Count - 1
                Auswahlsatz.Item(I).color = Farbe
            Next
        ElseIf Objekt IsNot Nothing Then
            Objekt.color = Farbe
        ElseIf Ende > 0 Then
            ' The set is built from the range Anfang to Ende and then recolored like a passed set.
            Auswahlsatz = AuswahlSatzErstellen(Anfang, Ende)
            For I = 0 To Auswahlsatz.Count - 1
                Auswahlsatz.Item(I).color = Farbe
            Next
        End If
    End Sub
    ''' <summary>
    ''' aP and eP are row numbers in the point table P. Moving from row 3 at (0,0,0) to row 5 at
    ''' (10,5,0) shifts the object by 10 in X and 5 in Y.
    ''' </summary>
    Public Shared Function MoveObjekt(Obj As Object, P As Object, aP As Object, eP As Object) As Object
        Try
            Dim ap1(0 To 2) As Double    'Startpunkt
            Dim ep1(0 To 2) As Double    'Endpunkt
            ap1(0) = P(aP, 0)
            ap1(1) = P(aP, 1)
            ap1(2) = P(aP, 2)
            ep1(0) = P(eP, 0)
            ep1(1) = P(eP, 1)
            ep1(2) = P(eP, 2)
            Obj.Move(ap1, ep1)
            Return Obj
        Catch ex As Exception
            Fu.FehlerMeldung("CAD.MoveObjekt")
            Return Nothing
        End Try
    End Function
    Public Shared Function RotateObjekt(Objekt As Object, P As Object, dIndex As Object, Achse As Object, Drehung As Object) As Object
        Try : RotateObjekt = Nothing
            Dim sP(0 To 2) As Double
            Dim bP(0 To 2) As Double
            Dim aP(0 To 2) As Double
            Dim eP(0 To 2) As Double
            ' The rotation axis runs from point dIndex to a copy of it shifted 100 units along the
            ' chosen axis. For X at (2,3,0) it runs to (102,3,0).
            aP(0) = P(dIndex, 0) : aP(1) = P(dIndex, 1) : aP(2) = P(dIndex, 2)
            eP(0) = P(dIndex, 0) : eP(1) = P(dIndex, 1) : eP(2) = P(dIndex, 2)
            Select Case Achse
                Case "X" : eP(0) = P(dIndex, 0) + 100
                Case "Y" : eP(1) = P(dIndex, 1) + 100
                Case "Z" : eP(2) = P(dIndex, 2) + 100
            End Select
            Dim Obj As BricscadDb.AcadObject = Objekt
            ' Rotate3D expects the angle in Drehung in radians.
            Obj.Rotate3D(aP, eP, Drehung)
            Return Obj
        Catch ex As Exception
            RotateObjekt = Nothing
            Fu.FehlerMeldung("CAD.RotateObjekt")
        End Try
    End Function
    Public Shared Function Rotate(Anfang As Integer, Ende As Integer, eP As Array, Achse As Char, Drehung As Double) As Boolean
        Try
            Dim I As Integer
            Dim aP() As Double
            Dim eP1() As Double
            Dim o As BricscadDb.AcadEntity
            ' eP may be a two-dimensional array, whose first row is used, or a plain array. When
            ' two-dimensional indexing fails, the catch reads it as one-dimensional.
            Try
                aP = {eP(0, 0), eP(0, 1), eP(0, 2)}
            Catch ex As Exception
                aP = {eP(0), eP(1), eP(2)}
            End Try
            Try
                eP1 = {eP(0, 0), eP(0, 1), eP(0, 2)}
            Catch ex As Exception
                eP1 = {eP(0), eP(1), eP(2)}
            End Try
            Select Case Achse
                Case "X" : eP1(0) = aP(0) + 100 'Drehung um X
                Case "Y" : eP1(1) = aP(1) + 100 'Drehung um Y
                Case "Z" : eP1(2) = aP(2) + 100 'Drehung um Z
            End Select
            ' Each entity is fetched by index and updated after rotating so the change is redrawn.
            ' One failure stops the loop and leaves the earlier entities rotated.
            For I = Anfang To Ende - 1
                o = Bereich().Item(I)
                o.Rotate3D(aP, eP1, Drehung)
                o.Update()
            Next
            Return True
        Catch ex As Exception
            Rotate = False
            Fu.FehlerMeldung("CAD.Rotate")
        End Try
    End Function
    Public Shared Function Scale(Auswahlsatz As Object, BasePoint As Object, ScaleFactor As Double) As Boolean
        Try
            Dim I As Integer
            ' BasePoint must be two-dimensional. Only its first row is used, with no
            ' one-dimensional fallback as in Rotate.
            Dim bP() As Double = {BasePoint(0, 0), BasePoint(0, 1), BasePoint(0, 2)}
            Dim o As BricscadDb.AcadEntity = Nothing
            For I = 0 To Auswahlsatz.Count - 1
                o = Auswahlsatz.Item(I)
                o.ScaleEntity(bP, ScaleFactor)
                o.Update()
            Next
            Return True
        Catch ex As Exception
            Scale = False
            Fu.FehlerMeldung("CAD.Scale")
        End Try
    End Function
    Public Shared Function Move(Auswahlsatz As Object, aP As Object, eP As Object) As Boolean
        Try
            Dim I As Integer
            For I = 0 To Auswahlsatz.Count - 1
                Auswahlsatz.Item(I).Move(aP, eP)
            Next
            Return True
        Catch ex As Exception
            Move = False
            Fu.FehlerMeldung("CAD.Move")
        End Try
    End Function
    Public Shared Function MoveDistance(Anfang As Short, Ende As Short, Anfangspunkt As Object, Optional AbstandX As Double = 0, Optional AbstandY As Double = 0, Optional AbstandZ As Double = 0) As Boolean
        Dim aP(0 To 2) As Double
        Dim eP(0 To 2) As Double
        Dim o As BricscadDb.AcadEntity
        Dim I As Short
        Try
            aP(0) = Anfangspunkt(0, 0) : aP(1) = Anfangspunkt(0, 1) : aP(2) = Anfangspunkt(0, 2)
        Catch ex As Exception
            aP(0) = Anfangspunkt(0) : aP(1) = Anfangspunkt(1) : aP(2) = Anfangspunkt(2)
        End Try
        ' The target point is the start plus the offsets. Start (10,0,0) with AbstandX 5 gives
        ' (15,0,0), so each entity in the range moves 5 units in X.
        eP(0) = aP(0) + AbstandX : eP(1) = aP(1) + AbstandY : eP(2) = aP(2) + AbstandZ
        Try
            For I = Anfang To Ende - 1
                o = Bereich().Item(I)
                o.Move(aP, eP)
            Next
            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("CAD.MoveDistance")
            Return False
        End Try
    End Function
    Public Shared Function MirrorObjekt(Obj As Object, P As Object, P1 As Object, P2 As Object, WinkelVonP1 As Double, AltesObjektLöschen As Boolean) As Object
        Try
            Dim p1a(0 To 2) As Double    'Startpunkt
            Dim p1e(0 To 2) As Double    'Endpunkt
            p1a(0) = P(P1, 0)
            p1a(1) = P(P1, 1)
            p1a(2) = P(P1, 2)
            ' Without P2, the second point of the mirror line is computed by Polar from row P1,
            ' 100 units away at angle WinkelVonP1.
            If P2 Is Nothing Then        'Winkel nach oben
                p1e = Polar(P, CShort(P1), WinkelVonP1, 100)
            Else                        'Endpunkt angegeben
                p1e(0) = P(P2, 0)
                p1e(1) = P(P2, 1)
                p1e(2) = P(P2, 2)
            End If
            ' Mirror returns a new mirrored copy. The original is deleted only afterwards, and
            ' only when requested.
            Dim Obj1 = Obj.Mirror(p1a, p1e)
            MirrorObjekt = Obj1
            If AltesObjektLöschen Then Obj.Delete
            Return MirrorObjekt
        Catch ex As Exception
            MirrorObjekt = Nothing
            Fu.FehlerMeldung("CAD.MoveObjekt")
        End Try
    End Function
    Public Shared Function LetztesElementIndex() As Integer
        Try
            ' Returns the count, not the last index: the last entity is at count minus one, and
            ' this value serves as an exclusive range end.
            Return Bereich.Count
        Catch ex As Exception
            If Expert Then Fu.FehlerMeldung("CAD.LetztesElementIndex")
            Return -1
        End Try
    End Function
    Public Shared Function LetztesElement() As BricscadDb.AcadEntity
        Try
            ' If the count lookup failed and returned -1, index -2 throws here and Nothing is
            ' returned.
            Return Bereich.item(LetztesElementIndex() - 1)
        Catch ex As Exception
            If Expert Then Fu.FehlerMeldung("CAD.LetztesElementIndex")
            Return Nothing
        End Try
    End Function
    Public Shared Sub AuswahlsatzLöschen(SelectAnfang As Integer, SelectEnde As Integer)
        Try
            Dim I As Integer : Dim Obj
            ' Deleting from the highest index down keeps the lower indices pointing at the
            ' entities still to be deleted. An error stops the loop and leaves the remaining
            ' entities in place.
            For I = SelectEnde - 1 To SelectAnfang Step -1
                Obj = Bereich.Item(I)
                Obj.Delete()
            Next
        Catch ex As Exception
            If Expert Then Fu.FehlerMeldung("CAD.AuswahlsatzLöschen")
        End Try
    End Sub
End Class
End Namespace
