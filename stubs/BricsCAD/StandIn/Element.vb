' Stand-in for BricsCAD: base of every drawing entity (layer, colour, edit operations, bounding box,
' intersections). The kinds live in Elemente.vb.
Imports BricscadDb

Namespace BricscadStandIn

    ''' <summary>A straight or circular edge in the XY plane, used for intersections.</summary>
    Friend Class Kante
        Friend IstBogen As Boolean
        Friend P1 As Double(), P2 As Double()
        Friend M As Double(), R As Double, A0 As Double, A1 As Double, Voll As Boolean

        Friend Shared Function Strecke(a As Double(), b As Double()) As Kante
            Return New Kante With {.P1 = a, .P2 = b}
        End Function

        Friend Shared Function Kreis(m As Double(), r As Double, Optional a0 As Double = 0, Optional a1 As Double = 0, Optional voll As Boolean = True) As Kante
            Return New Kante With {.IstBogen = True, .M = m, .R = r, .A0 = Normiert(a0), .A1 = Normiert(a1), .Voll = voll}
        End Function

        ''' <summary>The segment from a to b with a polyline bulge (tan of a quarter of the included angle).</summary>
        Friend Shared Function AusBulge(a As Double(), b As Double(), bulge As Double) As Kante
            If Math.Abs(bulge) < Eps Then Return Strecke(a, b)
            Dim s = Abstand(a, b) / 2
            Dim theta = 4 * Math.Atan(bulge)
            Dim r = s / Math.Sin(Math.Abs(theta) / 2)
            Dim mitte = Mal(Plus(a, b), 0.5)
            Dim d = Einheit({b(0) - a(0), b(1) - a(1), 0})
            Dim links = {-d(1), d(0), 0.0}
            ' The centre lies to the left of the chord for a positive bulge below a half circle.
            Dim h = s / Math.Tan(theta / 2)
            Dim m = Plus(mitte, Mal(links, h))
            Dim wa = Winkel(a(0) - m(0), a(1) - m(1)), wb = Winkel(b(0) - m(0), b(1) - m(1))
            If bulge > 0 Then Return Kreis(m, Math.Abs(r), wa, wb, False)
            Return Kreis(m, Math.Abs(r), wb, wa, False)
        End Function

        Friend Function AufBogen(w As Double) As Boolean
            If Voll Then Return True
            w = Normiert(w)
            Dim spanne = Normiert(A1 - A0)
            Return Normiert(w - A0) <= spanne + 0.000000001
        End Function
    End Class

    Public MustInherit Class Element
        Inherits Objekt
        Implements AcadEntity

        Friend Raum As Raum
        Friend mGelöscht As Boolean
        Friend mLayer As String
        Friend mFarbe As AcColor = AcColor.acByLayer
        Friend mLinientyp As String = "ByLayer"
        Friend mLtFaktor As Double = 1
        Friend mSichtbar As Boolean = True

        Friend Sub New()
            mLayer = Sitzung.AktuelleEbene()
        End Sub

        Friend MustOverride ReadOnly Property DxfName As String
        Friend MustOverride Sub Abbilden(m As Abbildung)
        Friend MustOverride Function Geometrie() As String
        Friend MustOverride Function Hüllpunkte() As List(Of Double())

        ''' <summary>Edges for IntersectWith; Nothing for kinds that do not intersect.</summary>
        Friend Overridable Function Kanten() As List(Of Kante)
            Return Nothing
        End Function

        ''' <summary>Copies the arrays of a kind after MemberwiseClone.</summary>
        Protected Overridable Sub Tiefenkopie()
        End Sub

        Friend Function Duplikat() As Element
            Dim e = CType(MemberwiseClone(), Element)
            e.Nr = Sitzung.NeueNummer()
            e.Raum = Nothing : e.Besitzer = Nothing : e.mGelöscht = False
            e.XDaten = New List(Of XEintrag)
            e.XDatenÜbernehmen(Me)
            e.Tiefenkopie()
            Return e
        End Function

        Friend Sub Prüfen()
            If mGelöscht Then Throw Fehler.Gelöscht()
        End Sub

        Public ReadOnly Property EntityName As String Implements AcadEntity.EntityName
            Get
                Return ObjectName
            End Get
        End Property

        ''' <summary>The layer must exist in the drawing.</summary>
        Public Property Layer As String Implements AcadEntity.Layer
            Get
                Return mLayer
            End Get
            Set(value As String)
                Dim l = Sitzung.Dokument.mEbenen.Suchen(value)
                If l Is Nothing Then Throw Fehler.NichtGefunden(value)
                mLayer = l.mName
            End Set
        End Property

        Public Property color As AcColor Implements AcadEntity.color
            Get
                Return mFarbe
            End Get
            Set(value As AcColor)
                mFarbe = value
            End Set
        End Property

        Public Property Linetype As String
            Get
                Return mLinientyp
            End Get
            Set(value As String)
                mLinientyp = value
            End Set
        End Property

        Public Property LinetypeScale As Double Implements AcadEntity.LinetypeScale
            Get
                Return mLtFaktor
            End Get
            Set(value As Double)
                mLtFaktor = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mSichtbar
            End Get
            Set(value As Boolean)
                mSichtbar = value
            End Set
        End Property

        Public Overrides Sub Delete()
            Prüfen()
            If Besitzer IsNot Nothing Then Besitzer.Remove(Me)
            mGelöscht = True
            Raum = Nothing
        End Sub

        ''' <summary>The copy is appended at the end of the same space.</summary>
        Public Function Copy() As Object Implements AcadEntity.Copy
            Prüfen()
            If Raum Is Nothing Then Throw Fehler.Ungültig("entity is not in a space")
            Return Raum.Anhängen(Duplikat())
        End Function

        Public Sub Move(FromPoint As Object, ToPoint As Object) Implements AcadEntity.Move
            Prüfen()
            Abbilden(Abbildung.Verschiebung(Minus(Pkt(ToPoint), Pkt(FromPoint))))
        End Sub

        Public Sub Rotate(BasePoint As Object, RotationAngle As Double) Implements AcadEntity.Rotate
            Prüfen()
            Abbilden(Abbildung.Drehung(Pkt(BasePoint), {0, 0, 1}, RotationAngle))
        End Sub

        Public Sub Rotate3D(Point1 As Object, Point2 As Object, RotationAngle As Double)
            Prüfen()
            Dim a = Pkt(Point1)
            Abbilden(Abbildung.Drehung(a, Minus(Pkt(Point2), a), RotationAngle))
        End Sub

        ''' <summary>Returns a mirrored copy, appended at the end; the original stays.</summary>
        Public Function Mirror(Point1 As Object, Point2 As Object) As Object Implements AcadEntity.Mirror
            Prüfen()
            If Raum Is Nothing Then Throw Fehler.Ungültig("entity is not in a space")
            Dim e = Duplikat()
            e.Abbilden(Abbildung.Spiegelung(Pkt(Point1), Pkt(Point2)))
            Return Raum.Anhängen(e)
        End Function

        Public Sub ScaleEntity(BasePoint As Object, ScaleFactor As Double) Implements AcadEntity.ScaleEntity
            Prüfen()
            If ScaleFactor <= 0 Then Throw Fehler.Ungültig("scale factor")
            Abbilden(Abbildung.Skalierung(Pkt(BasePoint), ScaleFactor))
        End Sub

        ''' <summary>NumberOfObjects counts the original; the copies are appended and returned.</summary>
        Public Function ArrayPolar(NumberOfObjects As Integer, AngleToFill As Double, CenterPoint As Object) As Object
            Prüfen()
            If NumberOfObjects < 2 OrElse Raum Is Nothing Then Throw Fehler.Ungültig("ArrayPolar")
            Dim schritt = If(Math.Abs(AngleToFill) >= 2 * Math.PI - 0.000001, AngleToFill / NumberOfObjects, AngleToFill / (NumberOfObjects - 1))
            Dim c = Pkt(CenterPoint)
            Dim r(NumberOfObjects - 2) As Object
            For k = 1 To NumberOfObjects - 1
                Dim e = Duplikat()
                e.Abbilden(Abbildung.Drehung(c, {0, 0, 1}, k * schritt))
                r(k - 1) = Raum.Anhängen(e)
            Next
            Return r
        End Function

        ''' <summary>
        ''' Update and Highlight have empty bodies in this stub. BricsCAD redraws or highlights the
        ''' entity.
        ''' </summary>
        Public Sub Update() Implements AcadEntity.Update
        End Sub

        Public Sub Highlight(HighlightFlag As Boolean) Implements AcadEntity.Highlight
        End Sub

        Public Sub GetBoundingBox(ByRef MinPoint As Object, ByRef MaxPoint As Object)
            Dim lo As Double() = Nothing, hi As Double() = Nothing
            Hülle(lo, hi)
            MinPoint = lo : MaxPoint = hi
        End Sub

        Friend Sub Hülle(ByRef lo As Double(), ByRef hi As Double())
            Dim pts = Hüllpunkte()
            If pts.Count = 0 Then Throw Fehler.Ungültig("empty entity")
            lo = Kopie(pts(0)) : hi = Kopie(pts(0))
            For Each p In pts
                For i = 0 To 2
                    lo(i) = Math.Min(lo(i), p(i)) : hi(i) = Math.Max(hi(i), p(i))
                Next
            Next
        End Sub

        ''' <summary>Intersections in the XY plane as a flat Double() (x, y, z per point); empty when none.</summary>
        Public Function IntersectWith(IntersectObject As Object, [option] As AcExtendOption) As Object Implements AcadEntity.IntersectWith
            ' This stub works only with edges in the XY plane, and Z comes from the edges' own
            ' points, whereas BricsCAD intersects in 3D. Kinds that give no edges raise an error
            ' here instead of being intersected.
            Dim anderes = TryCast(IntersectObject, Element)
            If anderes Is Nothing Then Throw Fehler.Ungültig("entity expected")
            Dim ka = Kanten(), kb = anderes.Kanten()
            If ka Is Nothing OrElse kb Is Nothing Then Throw Fehler.Fehlt("IntersectWith")
            Dim langA = ([option] = AcExtendOption.acExtendThisEntity OrElse [option] = AcExtendOption.acExtendBoth) AndAlso ka.Count = 1
            Dim langB = ([option] = AcExtendOption.acExtendOtherEntity OrElse [option] = AcExtendOption.acExtendBoth) AndAlso kb.Count = 1
            Dim r As New List(Of Double)
            For Each a In ka
                For Each b In kb
                    For Each p In Schnitt(a, b, langA, langB)
                        Dim neu = True
                        For i = 0 To r.Count - 1 Step 3
                            If Math.Abs(r(i) - p(0)) < 0.000001 AndAlso Math.Abs(r(i + 1) - p(1)) < 0.000001 Then neu = False
                        Next
                        If neu Then r.AddRange(p)
                    Next
                Next
            Next
            Return r.ToArray()
        End Function

        Friend Shared Function Schnitt(a As Kante, b As Kante, langA As Boolean, langB As Boolean) As List(Of Double())
            Dim r As New List(Of Double())
            If Not a.IstBogen AndAlso Not b.IstBogen Then
                Dim d1 = Minus(a.P2, a.P1), d2 = Minus(b.P2, b.P1)
                Dim nenner = d1(0) * d2(1) - d1(1) * d2(0)
                If Math.Abs(nenner) < Eps Then Return r
                Dim w = Minus(b.P1, a.P1)
                Dim t = (w(0) * d2(1) - w(1) * d2(0)) / nenner
                Dim u = (w(0) * d1(1) - w(1) * d1(0)) / nenner
                If (langA OrElse (t >= -0.000000001 AndAlso t <= 1.000000001)) AndAlso (langB OrElse (u >= -0.000000001 AndAlso u <= 1.000000001)) Then
                    r.Add(Plus(a.P1, Mal(d1, t)))
                End If
            ElseIf Not a.IstBogen Then
                For Each p In StreckeBogen(a, b, langA, langB)
                    r.Add(p)
                Next
            ElseIf Not b.IstBogen Then
                For Each p In StreckeBogen(b, a, langB, langA)
                    r.Add(p)
                Next
            Else
                Dim dx = b.M(0) - a.M(0), dy = b.M(1) - a.M(1)
                Dim d = Math.Sqrt(dx * dx + dy * dy)
                If d < Eps OrElse d > a.R + b.R + 0.000000001 OrElse d < Math.Abs(a.R - b.R) - 0.000000001 Then Return r
                Dim l = (a.R * a.R - b.R * b.R + d * d) / (2 * d)
                Dim h = Math.Sqrt(Math.Max(0, a.R * a.R - l * l))
                Dim mx = a.M(0) + l * dx / d, my = a.M(1) + l * dy / d
                For Each s In {1, -1}
                    Dim p = {mx - s * h * dy / d, my + s * h * dx / d, a.M(2)}
                    If (langA OrElse a.AufBogen(Winkel(p(0) - a.M(0), p(1) - a.M(1)))) AndAlso (langB OrElse b.AufBogen(Winkel(p(0) - b.M(0), p(1) - b.M(1)))) Then r.Add(p)
                    If h < Eps Then Exit For
                Next
            End If
            Return r
        End Function

        Private Shared Function StreckeBogen(s As Kante, k As Kante, langS As Boolean, langK As Boolean) As List(Of Double())
            Dim r As New List(Of Double())
            Dim d = Minus(s.P2, s.P1)
            Dim f = {s.P1(0) - k.M(0), s.P1(1) - k.M(1)}
            Dim a = d(0) * d(0) + d(1) * d(1)
            If a < Eps Then Return r
            Dim b = 2 * (f(0) * d(0) + f(1) * d(1))
            Dim c = f(0) * f(0) + f(1) * f(1) - k.R * k.R
            Dim disk = b * b - 4 * a * c
            If disk < -0.000000001 Then Return r
            disk = Math.Sqrt(Math.Max(0, disk))
            For Each t In If(disk < Eps, {-b / (2 * a)}, {(-b - disk) / (2 * a), (-b + disk) / (2 * a)})
                Dim p = Plus(s.P1, Mal(d, t))
                If (langS OrElse (t >= -0.000000001 AndAlso t <= 1.000000001)) AndAlso (langK OrElse k.AufBogen(Winkel(p(0) - k.M(0), p(1) - k.M(1)))) Then r.Add(p)
            Next
            Return r
        End Function

        ' Members the program calls on AcadEntity that only some kinds have: answered by the kind's
        ' public member of that name, a COM error otherwise.
        Private Property AE_InsertionPoint As Object Implements AcadEntity.InsertionPoint
            Get
                Return Spät(Me, "InsertionPoint")
            End Get
            Set(value As Object)
                SpätSetzen(Me, "InsertionPoint", value)
            End Set
        End Property

        Private Property AE_Normal As Object Implements AcadEntity.Normal
            Get
                Return Spät(Me, "Normal")
            End Get
            Set(value As Object)
                SpätSetzen(Me, "Normal", value)
            End Set
        End Property

        Private Property AE_Rotation As Double Implements AcadEntity.Rotation
            Get
                Return CDbl(Spät(Me, "Rotation"))
            End Get
            Set(value As Double)
                SpätSetzen(Me, "Rotation", value)
            End Set
        End Property

        Private Property AE_TextOverride As String Implements AcadEntity.TextOverride
            Get
                Return CStr(Spät(Me, "TextOverride"))
            End Get
            Set(value As String)
                SpätSetzen(Me, "TextOverride", value)
            End Set
        End Property

        Private Property AE_TextString As String Implements AcadEntity.TextString
            Get
                Return CStr(Spät(Me, "TextString"))
            End Get
            Set(value As String)
                SpätSetzen(Me, "TextString", value)
            End Set
        End Property

        Private ReadOnly Property AE_Measurement As Double Implements AcadEntity.Measurement
            Get
                Return CDbl(Spät(Me, "Measurement"))
            End Get
        End Property

        Private Function AE_Explode() As Object Implements AcadEntity.Explode
            Return Spät(Me, "Explode")
        End Function

        Friend Function Kopf() As String
            Return ObjectName & vbTab & mLayer
        End Function

    End Class

End Namespace
