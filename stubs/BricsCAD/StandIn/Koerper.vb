' Stand-in for BricsCAD: regions and 3D solids, kept as boundary edges (regions) or as a box of
' corner points with a volume (solids); Boolean erases the other operand.
Imports BricscadDb

Namespace BricscadStandIn

    Public Class Region
        Inherits Element
        Implements AcadRegion

        Friend mKanten As New List(Of Element)
        Friend mNormale As Double() = {0, 0, 1}
        Friend mFläche As Double

        ''' <summary>
        ''' Every given edge goes into this one region with no check that the edges form a closed
        ''' loop, whereas BricsCAD refuses to build a region from an open boundary.
        ''' </summary>
        Friend Sub New(Rand As IEnumerable(Of Element))
            For Each e In Rand
                mKanten.Add(e.Duplikat())
            Next
            Dim s = Umriss()
            If s.Count > 2 Then mNormale = Ebenennormale(s)
            mFläche = Math.Abs(FlächeVon(s))
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbRegion"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "REGION"
            End Get
        End Property

        ''' <summary>Union adds, subtraction takes away, intersection keeps the smaller area; the other region is erased.</summary>
        Public Sub [Boolean](Operation As AcBooleanType, Obj As Object) Implements AcadRegion.Boolean
            Prüfen()
            Dim b = TryCast(Obj, Region)
            If b Is Nothing OrElse b Is Me Then Throw Fehler.Ungültig("region expected")
            b.Prüfen()
            ' Only the stored area changes. Union adds both areas even where the regions overlap,
            ' and intersection keeps the smaller area, whereas BricsCAD computes the new boundary
            ' from the actual shapes. The other region's edges are appended unchanged.
            Select Case Operation
                Case AcBooleanType.acUnion : mFläche += b.mFläche
                Case AcBooleanType.acSubtraction : mFläche = Math.Max(0, mFläche - b.mFläche)
                Case Else : mFläche = Math.Min(mFläche, b.mFläche)
            End Select
            mKanten.AddRange(b.mKanten.Select(Function(e) e.Duplikat()))
            b.Delete()
        End Sub

        ''' <summary>Boundary sampled as one chain of points (edges joined end to end).</summary>
        Friend Function Umriss() As List(Of Double())
            Dim stücke As New List(Of List(Of Double()))
            For Each e In mKanten
                stücke.Add(Abtasten(e))
            Next
            Dim r As New List(Of Double())
            If stücke.Count = 0 Then Return r
            r.AddRange(stücke(0)) : stücke.RemoveAt(0)
            Do While stücke.Count > 0
                Dim ende = r(r.Count - 1)
                Dim i = stücke.FindIndex(Function(x) Abstand(x(0), ende) < 0.00001 OrElse Abstand(x(x.Count - 1), ende) < 0.00001)
                If i < 0 Then i = 0
                Dim s = stücke(i)
                If Abstand(s(0), ende) >= 0.00001 AndAlso Abstand(s(s.Count - 1), ende) < 0.00001 Then s.Reverse()
                r.AddRange(s.Skip(1))
                stücke.RemoveAt(i)
            Loop
            Return r
        End Function

        Friend Shared Function Abtasten(e As Element) As List(Of Double())
            Dim r As New List(Of Double())
            Dim k = TryCast(e, Kreis)
            If k IsNot Nothing Then
                Dim a0 = If(k.IstBogen, k.mStartW, 0), spanne = If(k.IstBogen, Normiert(k.mEndW - k.mStartW), 2 * Math.PI)
                If spanne < Eps Then spanne = 2 * Math.PI
                Dim ax As Double() = Nothing, ay As Double() = Nothing
                OcsAchsen(k.mNormale, ax, ay)
                Dim n = Math.Max(8, CInt(Math.Ceiling(spanne * 360 / (2 * Math.PI))))
                For i = 0 To n
                    Dim w = a0 + spanne * i / n
                    r.Add(Plus(k.mMitte, Plus(Mal(ax, k.mRadius * Math.Cos(w)), Mal(ay, k.mRadius * Math.Sin(w)))))
                Next
                Return r
            End If
            Dim p = TryCast(e, LwPolylinie)
            If p IsNot Nothing Then
                For Each s In p.Segmente()
                    Dim t = Abtasten(s)
                    If r.Count > 0 Then t.RemoveAt(0)
                    r.AddRange(t)
                Next
                Return r
            End If
            Dim l = TryCast(e, Linie)
            If l IsNot Nothing Then Return New List(Of Double()) From {Kopie(l.mStart), Kopie(l.mEnde)}
            Return e.Hüllpunkte()
        End Function

        Friend Shared Function Ebenennormale(s As List(Of Double())) As Double()
            Dim n As Double() = {0, 0, 0}
            For i = 0 To s.Count - 1
                Dim a = s(i), b = s((i + 1) Mod s.Count)
                n = Plus(n, {(a(1) - b(1)) * (a(2) + b(2)), (a(2) - b(2)) * (a(0) + b(0)), (a(0) - b(0)) * (a(1) + b(1))})
            Next
            If Länge(n) < Eps Then Return {0, 0, 1}
            n = Einheit(n)
            ' The normal points to the positive side of the dominant axis.
            Dim gross = If(Math.Abs(n(0)) > Math.Abs(n(1)), If(Math.Abs(n(0)) > Math.Abs(n(2)), 0, 2), If(Math.Abs(n(1)) > Math.Abs(n(2)), 1, 2))
            If n(gross) < 0 Then n = Mal(n, -1)
            Return n
        End Function

        Friend Function FlächeVon(s As List(Of Double())) As Double
            Dim f As Double = 0
            For i = 0 To s.Count - 1
                Dim a = WeltNachOcs(s(i), mNormale), b = WeltNachOcs(s((i + 1) Mod s.Count), mNormale)
                f += a(0) * b(1) - b(0) * a(1)
            Next
            Return f / 2
        End Function

        Friend Function Schwerpunkt() As Double()
            Dim s = Umriss()
            Dim f = FlächeVon(s)
            If Math.Abs(f) < Eps Then
                Dim lo As Double() = Nothing, hi As Double() = Nothing
                Hülle(lo, hi)
                Return Mal(Plus(lo, hi), 0.5)
            End If
            Dim cx As Double = 0, cy As Double = 0, z As Double = 0
            For i = 0 To s.Count - 1
                Dim a = WeltNachOcs(s(i), mNormale), b = WeltNachOcs(s((i + 1) Mod s.Count), mNormale)
                Dim k = a(0) * b(1) - b(0) * a(1)
                cx += (a(0) + b(0)) * k : cy += (a(1) + b(1)) * k
                z = a(2)
            Next
            Return OcsNachWelt({cx / (6 * f), cy / (6 * f), z}, mNormale)
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            For Each e In mKanten
                e.Abbilden(m)
            Next
            mNormale = Einheit(m.Linear(mNormale))
            mFläche *= m.Maßstab ^ 2
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim lo As Double() = Nothing, hi As Double() = Nothing
            Hülle(lo, hi)
            Return "area=" & Zahl(mFläche) & " edges=" & mKanten.Count & " extents=" & PktText(lo) & "-" & PktText(hi)
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim r As New List(Of Double())
            For Each e In mKanten
                r.AddRange(e.Hüllpunkte())
            Next
            Return r
        End Function

        Protected Overrides Sub Tiefenkopie()
            mKanten = mKanten.Select(Function(e) e.Duplikat()).ToList()
            mNormale = Kopie(mNormale)
        End Sub
    End Class

    Public Class Körper
        Inherits Element
        Implements Acad3DSolid

        ''' <summary>How the solid was made (extrusion, revolution, sphere, ...), for the dump.</summary>
        Friend mArt As String
        Friend mVolumen As Double
        Friend mPunkte As New List(Of Double())

        Friend Sub New(Art As String, Volumen As Double, Punkte As IEnumerable(Of Double()))
            mArt = Art : mVolumen = Volumen
            mPunkte.AddRange(Punkte.Select(Function(p) Kopie(p)))
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDb3dSolid"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "3DSOLID"
            End Get
        End Property

        Public ReadOnly Property Volume As Double Implements Acad3DSolid.Volume
            Get
                ' Returns the number given at creation, scaled by later maps, not a volume
                ' computed from the shape as BricsCAD does.
                Return mVolumen
            End Get
        End Property

        ''' <summary>Union adds the volumes and joins the extents; subtraction and intersection reduce the volume; the other solid is erased.</summary>
        Public Sub [Boolean](Operation As AcBooleanType, SolidObject As Object) Implements Acad3DSolid.Boolean
            Prüfen()
            Dim b = TryCast(SolidObject, Körper)
            If b Is Nothing OrElse b Is Me Then Throw Fehler.Ungültig("3D solid expected")
            b.Prüfen()
            ' Only the bookkeeping changes. Union sums the volumes even where the solids overlap
            ' and merges the corner points. Subtraction and intersection change just the volume,
            ' so the extents stay as they were. BricsCAD computes the actual resulting solid and
            ' its volume.
            Select Case Operation
                Case AcBooleanType.acUnion
                    mVolumen += b.mVolumen
                    mPunkte.AddRange(b.mPunkte.Select(Function(p) Kopie(p)))
                    mArt &= "+" & b.mArt
                Case AcBooleanType.acSubtraction
                    mVolumen = Math.Max(0, mVolumen - b.mVolumen)
                    mArt &= "-" & b.mArt
                Case Else
                    mVolumen = Math.Min(mVolumen, b.mVolumen)
                    mArt &= "*" & b.mArt
            End Select
            b.Delete()
        End Sub

        Friend Overrides Sub Abbilden(m As Abbildung)
            For i = 0 To mPunkte.Count - 1
                mPunkte(i) = m.Punkt(mPunkte(i))
            Next
            mVolumen *= Math.Abs(m.Determinante)
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim lo As Double() = Nothing, hi As Double() = Nothing
            Hülle(lo, hi)
            Return "kind=" & mArt & " volume=" & Zahl(mVolumen) & " extents=" & PktText(lo) & "-" & PktText(hi)
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return mPunkte.ToList()
        End Function

        Protected Overrides Sub Tiefenkopie()
            mPunkte = mPunkte.Select(Function(p) Kopie(p)).ToList()
        End Sub

        Friend Shared Function Quader(lo As Double(), hi As Double()) As List(Of Double())
            Dim r As New List(Of Double())
            For Each x In {lo(0), hi(0)}
                For Each y In {lo(1), hi(1)}
                    For Each z In {lo(2), hi(2)}
                        r.Add({x, y, z})
                    Next
                Next
            Next
            Return r
        End Function
    End Class

End Namespace
