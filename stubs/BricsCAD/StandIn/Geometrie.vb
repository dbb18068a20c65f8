' Stand-in for BricsCAD: plain 3D geometry (points as Double(2), affine maps, coordinate systems).
Imports System.Globalization

Namespace BricscadStandIn

    Friend Module Geo

        Friend Const Eps As Double = 0.000000001

        ''' <summary>Any point the program passes (Double(), Object(), Single(), length 2..4) as Double(2).</summary>
        Friend Function Pkt(o As Object) As Double()
            If o Is Nothing OrElse TypeOf o Is Reflection.Missing Then Throw Fehler.Ungültig("point expected")
            If TypeOf o Is String Then
                Dim p = TextAlsPunkt(CStr(o))
                If p Is Nothing Then Throw Fehler.Ungültig("point expected")
                Return p
            End If
            Dim a = TryCast(o, Array)
            If a Is Nothing OrElse a.Length < 2 Then Throw Fehler.Ungültig("point expected")
            Dim u = a.GetLowerBound(0)
            Dim z As Double = 0
            If a.Length > 2 Then z = CDbl(a.GetValue(u + 2))
            Return {CDbl(a.GetValue(u)), CDbl(a.GetValue(u + 1)), z}
        End Function

        ''' <summary>A flat array of numbers (coordinates) as Double().</summary>
        Friend Function Zahlen(o As Object) As Double()
            Dim a = TryCast(o, Array)
            If a Is Nothing Then Throw Fehler.Ungültig("array of doubles expected")
            Dim r(a.Length - 1) As Double
            Dim i As Integer = 0
            For Each v In a
                r(i) = CDbl(v) : i += 1
            Next
            Return r
        End Function

        Friend Function TextAlsPunkt(t As String) As Double()
            Dim teile = t.Trim().Split(","c)
            ' Only absolute x,y or x,y,z text parses here; the relative (@) and polar (<) forms
            ' that a BricsCAD prompt accepts give Nothing.
            If teile.Length < 2 OrElse teile.Length > 3 Then Return Nothing
            Dim r(2) As Double
            For i = 0 To teile.Length - 1
                If Not Double.TryParse(teile(i).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, r(i)) Then Return Nothing
            Next
            Return r
        End Function

        Friend Function TextAlsZahl(t As String, ByRef z As Double) As Boolean
            Return Double.TryParse(t.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, z)
        End Function

        Friend Function Neu(x As Double, y As Double, z As Double) As Double()
            Return {x, y, z}
        End Function

        Friend Function Plus(a As Double(), b As Double()) As Double()
            Return {a(0) + b(0), a(1) + b(1), a(2) + b(2)}
        End Function

        Friend Function Minus(a As Double(), b As Double()) As Double()
            Return {a(0) - b(0), a(1) - b(1), a(2) - b(2)}
        End Function

        Friend Function Mal(a As Double(), f As Double) As Double()
            Return {a(0) * f, a(1) * f, a(2) * f}
        End Function

        Friend Function Skalar(a As Double(), b As Double()) As Double
            Return a(0) * b(0) + a(1) * b(1) + a(2) * b(2)
        End Function

        Friend Function Kreuz(a As Double(), b As Double()) As Double()
            Return {a(1) * b(2) - a(2) * b(1), a(2) * b(0) - a(0) * b(2), a(0) * b(1) - a(1) * b(0)}
        End Function

        Friend Function Länge(a As Double()) As Double
            Return Math.Sqrt(Skalar(a, a))
        End Function

        Friend Function Abstand(a As Double(), b As Double()) As Double
            Return Länge(Minus(a, b))
        End Function

        Friend Function Einheit(a As Double()) As Double()
            Dim l = Länge(a)
            If l < Eps Then Return {0, 0, 1}
            Return Mal(a, 1 / l)
        End Function

        Friend Function Kopie(a As Double()) As Double()
            Return CType(a.Clone(), Double())
        End Function

        ''' <summary>Angle of a vector in the XY plane, 0..2π.</summary>
        Friend Function Winkel(dx As Double, dy As Double) As Double
            Dim w = Math.Atan2(dy, dx)
            If w < 0 Then w += 2 * Math.PI
            Return w
        End Function

        Friend Function Normiert(w As Double) As Double
            w = w Mod (2 * Math.PI)
            If w < 0 Then w += 2 * Math.PI
            Return w
        End Function

        ''' <summary>The X and Y axes of the object coordinate system of a normal (arbitrary axis rule).</summary>
        Friend Sub OcsAchsen(n As Double(), ByRef ax As Double(), ByRef ay As Double())
            Dim z = Einheit(n)
            If Math.Abs(z(0)) < 1 / 64 AndAlso Math.Abs(z(1)) < 1 / 64 Then
                ax = Einheit(Kreuz({0, 1, 0}, z))
            Else
                ax = Einheit(Kreuz({0, 0, 1}, z))
            End If
            ay = Einheit(Kreuz(z, ax))
        End Sub

        ''' <summary>Point given in the OCS of a normal to world coordinates.</summary>
        Friend Function OcsNachWelt(p As Double(), n As Double()) As Double()
            Dim ax As Double() = Nothing, ay As Double() = Nothing
            OcsAchsen(n, ax, ay)
            Dim z = Einheit(n)
            Return Plus(Plus(Mal(ax, p(0)), Mal(ay, p(1))), Mal(z, p(2)))
        End Function

        Friend Function WeltNachOcs(p As Double(), n As Double()) As Double()
            Dim ax As Double() = Nothing, ay As Double() = Nothing
            OcsAchsen(n, ax, ay)
            Return {Skalar(p, ax), Skalar(p, ay), Skalar(p, Einheit(n))}
        End Function

        Friend Function Zahl(d As Double) As String
            If Math.Abs(d) < 0.0000005 Then d = 0
            Return d.ToString("0.######", CultureInfo.InvariantCulture)
        End Function

        Friend Function PktText(p As Double()) As String
            Return "(" & Zahl(p(0)) & "," & Zahl(p(1)) & "," & Zahl(p(2)) & ")"
        End Function

    End Module

    ''' <summary>An affine map of space: p' = A·p + t.</summary>
    Friend Class Abbildung
        Friend A(2, 2) As Double
        Friend T(2) As Double

        Friend Shared Function Einheitsabbildung() As Abbildung
            Dim m As New Abbildung
            m.A(0, 0) = 1 : m.A(1, 1) = 1 : m.A(2, 2) = 1
            Return m
        End Function

        Friend Shared Function Verschiebung(v As Double()) As Abbildung
            Dim m = Einheitsabbildung()
            m.T = Kopie(v)
            Return m
        End Function

        ''' <summary>Rotation by w (radians, right-handed) about the axis through p along d.</summary>
        Friend Shared Function Drehung(p As Double(), d As Double(), w As Double) As Abbildung
            Dim k = Einheit(d)
            Dim c = Math.Cos(w), s = Math.Sin(w), v = 1 - c
            Dim m As New Abbildung
            m.A(0, 0) = c + k(0) * k(0) * v : m.A(0, 1) = k(0) * k(1) * v - k(2) * s : m.A(0, 2) = k(0) * k(2) * v + k(1) * s
            m.A(1, 0) = k(1) * k(0) * v + k(2) * s : m.A(1, 1) = c + k(1) * k(1) * v : m.A(1, 2) = k(1) * k(2) * v - k(0) * s
            m.A(2, 0) = k(2) * k(0) * v - k(1) * s : m.A(2, 1) = k(2) * k(1) * v + k(0) * s : m.A(2, 2) = c + k(2) * k(2) * v
            m.T = Minus(p, m.Linear(p))
            Return m
        End Function

        ''' <summary>Mirror at the plane through p1 and p2 that holds the Z direction.</summary>
        Friend Shared Function Spiegelung(p1 As Double(), p2 As Double()) As Abbildung
            Dim n = Einheit(Kreuz(Minus(p2, p1), {0, 0, 1}))
            Dim m As New Abbildung
            For i = 0 To 2
                For j = 0 To 2
                    m.A(i, j) = If(i = j, 1, 0) - 2 * n(i) * n(j)
                Next
            Next
            m.T = Minus(p1, m.Linear(p1))
            Return m
        End Function

        Friend Shared Function Skalierung(p As Double(), f As Double) As Abbildung
            Dim m As New Abbildung
            m.A(0, 0) = f : m.A(1, 1) = f : m.A(2, 2) = f
            m.T = Minus(p, m.Linear(p))
            Return m
        End Function

        ''' <summary>Maps the unit axes onto x, y, z and the origin onto o.</summary>
        Friend Shared Function Achsen(o As Double(), x As Double(), y As Double(), z As Double()) As Abbildung
            Dim m As New Abbildung
            For i = 0 To 2
                m.A(i, 0) = x(i) : m.A(i, 1) = y(i) : m.A(i, 2) = z(i)
            Next
            m.T = Kopie(o)
            Return m
        End Function

        ''' <summary>First b, then this map.</summary>
        Friend Function Nach(b As Abbildung) As Abbildung
            Dim m As New Abbildung
            For i = 0 To 2
                For j = 0 To 2
                    m.A(i, j) = A(i, 0) * b.A(0, j) + A(i, 1) * b.A(1, j) + A(i, 2) * b.A(2, j)
                Next
            Next
            m.T = Plus(Linear(b.T), T)
            Return m
        End Function

        Friend Function Linear(v As Double()) As Double()
            Return {A(0, 0) * v(0) + A(0, 1) * v(1) + A(0, 2) * v(2),
                    A(1, 0) * v(0) + A(1, 1) * v(1) + A(1, 2) * v(2),
                    A(2, 0) * v(0) + A(2, 1) * v(1) + A(2, 2) * v(2)}
        End Function

        Friend Function Punkt(p As Double()) As Double()
            Return Plus(Linear(p), T)
        End Function

        Friend ReadOnly Property Determinante As Double
            Get
                Return A(0, 0) * (A(1, 1) * A(2, 2) - A(1, 2) * A(2, 1)) -
                       A(0, 1) * (A(1, 0) * A(2, 2) - A(1, 2) * A(2, 0)) +
                       A(0, 2) * (A(1, 0) * A(2, 1) - A(1, 1) * A(2, 0))
            End Get
        End Property

        ''' <summary>Length factor of the map (uniform scale assumed).</summary>
        Friend ReadOnly Property Maßstab As Double
            Get
                Return Math.Abs(Determinante) ^ (1 / 3)
            End Get
        End Property
    End Class

    ''' <summary>A user coordinate system: origin and unit axes in world coordinates.</summary>
    Friend Class Koordinatensystem
        Friend Ursprung As Double() = {0, 0, 0}
        Friend X As Double() = {1, 0, 0}
        Friend Y As Double() = {0, 1, 0}

        Friend ReadOnly Property Z As Double()
            Get
                Return Einheit(Kreuz(X, Y))
            End Get
        End Property

        Friend Sub Setzen(o As Double(), xa As Double(), ya As Double())
            Ursprung = Kopie(o)
            X = Einheit(xa)
            ' Y is made square to X in the plane of both.
            Dim zz = Einheit(Kreuz(xa, ya))
            Y = Einheit(Kreuz(zz, X))
        End Sub

        Friend Sub Welt()
            Setzen({0, 0, 0}, {1, 0, 0}, {0, 1, 0})
        End Sub

        Friend Function NachWelt(p As Double(), Optional Verschiebung As Boolean = False) As Double()
            Dim v = Plus(Plus(Mal(X, p(0)), Mal(Y, p(1))), Mal(Z, p(2)))
            If Verschiebung Then Return v
            Return Plus(Ursprung, v)
        End Function

        Friend Function VonWelt(p As Double(), Optional Verschiebung As Boolean = False) As Double()
            Dim v = If(Verschiebung, p, Minus(p, Ursprung))
            Return {Skalar(v, X), Skalar(v, Y), Skalar(v, Z)}
        End Function

        Friend ReadOnly Property IstWelt As Boolean
            Get
                Return Länge(Ursprung) < Eps AndAlso Abstand(X, {1, 0, 0}) < Eps AndAlso Abstand(Y, {0, 1, 0}) < Eps
            End Get
        End Property
    End Class

End Namespace
