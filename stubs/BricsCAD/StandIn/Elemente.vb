' Stand-in for BricsCAD: the entity kinds the program draws, each with the geometry it reads back.
Imports BricscadDb

Namespace BricscadStandIn

    Public Class Linie
        Inherits Element
        Implements AcadLine

        Friend mStart As Double(), mEnde As Double()

        Friend Sub New(a As Double(), b As Double())
            mStart = a : mEnde = b
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLine"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "LINE"
            End Get
        End Property

        Public Property StartPoint As Object
            Get
                Return Kopie(mStart)
            End Get
            Set(value As Object)
                mStart = Pkt(value)
            End Set
        End Property

        Public Property EndPoint As Object
            Get
                Return Kopie(mEnde)
            End Get
            Set(value As Object)
                mEnde = Pkt(value)
            End Set
        End Property

        Public ReadOnly Property Length As Double
            Get
                Return Abstand(mStart, mEnde)
            End Get
        End Property

        ''' <summary>
        ''' Gives {0, 0, 1} even after the line has been moved or rotated through Abbilden. The real
        ''' AcadLine keeps its Normal as a stored property that can also be set.
        ''' </summary>
        Public ReadOnly Property Normal As Object
            Get
                Return New Double() {0, 0, 1}
            End Get
        End Property

        Friend Overrides Sub Abbilden(m As Abbildung)
            mStart = m.Punkt(mStart) : mEnde = m.Punkt(mEnde)
        End Sub

        Friend Overrides Function Geometrie() As String
            Return "start=" & PktText(mStart) & " end=" & PktText(mEnde)
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return New List(Of Double()) From {mStart, mEnde}
        End Function

        Friend Overrides Function Kanten() As List(Of Kante)
            Return New List(Of Kante) From {Kante.Strecke(mStart, mEnde)}
        End Function

        Protected Overrides Sub Tiefenkopie()
            mStart = Kopie(mStart) : mEnde = Kopie(mEnde)
        End Sub
    End Class

    ''' <summary>Circle, or arc when IstBogen (angles counterclockwise in the plane of the normal).</summary>
    Public Class Kreis
        Inherits Element
        Implements AcadCircle, AcadArc

        Friend mMitte As Double(), mRadius As Double, mNormale As Double() = {0, 0, 1}
        Friend IstBogen As Boolean, mStartW As Double, mEndW As Double

        Friend Sub New(m As Double(), r As Double)
            mMitte = m : mRadius = r
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return If(IstBogen, "AcDbArc", "AcDbCircle")
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return If(IstBogen, "ARC", "CIRCLE")
            End Get
        End Property

        Public Property Center As Object
            Get
                Return Kopie(mMitte)
            End Get
            Set(value As Object)
                mMitte = Pkt(value)
            End Set
        End Property

        ''' <summary>
        ''' Any value is accepted here, zero and negative included. The real API rejects a radius
        ''' that is not positive.
        ''' </summary>
        Public Property Radius As Double
            Get
                Return mRadius
            End Get
            Set(value As Double)
                mRadius = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only here, and set only through Abbilden or an arc built from a polyline. The real
        ''' AcadCircle and AcadArc let Normal be set.
        ''' </summary>
        Public ReadOnly Property Normal As Object
            Get
                Return Kopie(mNormale)
            End Get
        End Property

        Private Function PunktBei(w As Double) As Double()
            Dim ax As Double() = Nothing, ay As Double() = Nothing
            OcsAchsen(mNormale, ax, ay)
            Return Plus(mMitte, Plus(Mal(ax, mRadius * Math.Cos(w)), Mal(ay, mRadius * Math.Sin(w))))
        End Function

        Private Function WinkelVon(p As Double()) As Double
            Dim ax As Double() = Nothing, ay As Double() = Nothing
            OcsAchsen(mNormale, ax, ay)
            Dim v = Minus(p, mMitte)
            Return Winkel(Skalar(v, ax), Skalar(v, ay))
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            Dim a = PunktBei(mStartW), b = PunktBei(mEndW)
            mMitte = m.Punkt(mMitte)
            mNormale = Einheit(m.Linear(mNormale))
            mRadius *= m.Maßstab
            If IstBogen Then
                Dim wa = WinkelVon(m.Punkt(a)), wb = WinkelVon(m.Punkt(b))
                If m.Determinante < 0 Then
                    mStartW = wb : mEndW = wa
                Else
                    mStartW = wa : mEndW = wb
                End If
            End If
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim t = "center=" & PktText(mMitte) & " radius=" & Zahl(mRadius)
            If IstBogen Then t &= " start=" & Zahl(mStartW) & " end=" & Zahl(mEndW)
            If Abstand(mNormale, {0, 0, 1}) > 0.000001 Then t &= " normal=" & PktText(mNormale)
            Return t
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim r As New List(Of Double())
            If IstBogen Then
                r.Add(PunktBei(mStartW)) : r.Add(PunktBei(mEndW))
            End If
            Dim k = Kante.Kreis(mMitte, mRadius, mStartW, mEndW, Not IstBogen)
            For i = 0 To 3
                If k.AufBogen(i * Math.PI / 2) Then r.Add(PunktBei(i * Math.PI / 2))
            Next
            Return r
        End Function

        Friend Overrides Function Kanten() As List(Of Kante)
            Return New List(Of Kante) From {Kante.Kreis(mMitte, mRadius, mStartW, mEndW, Not IstBogen)}
        End Function

        Protected Overrides Sub Tiefenkopie()
            mMitte = Kopie(mMitte) : mNormale = Kopie(mNormale)
        End Sub
    End Class

    ''' <summary>Lightweight polyline: 2D vertices with bulges in the plane of its normal at its elevation.</summary>
    Public Class LwPolylinie
        Inherits Element
        Implements AcadLWPolyline

        Friend mPunkte As New List(Of Double())
        Friend mBulges As New List(Of Double)
        Friend mGeschlossen As Boolean
        Friend mErhebung As Double
        Friend mNormale As Double() = {0, 0, 1}

        Friend Sub New(Koordinaten As Double())
            For i = 0 To Koordinaten.Length - 2 Step 2
                mPunkte.Add({Koordinaten(i), Koordinaten(i + 1)})
                mBulges.Add(0)
            Next
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbPolyline"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "LWPOLYLINE"
            End Get
        End Property

        Public Property Coordinates As Object
            Get
                Dim r As New List(Of Double)
                For Each p In mPunkte
                    r.Add(p(0)) : r.Add(p(1))
                Next
                Return r.ToArray()
            End Get
            Set(value As Object)
                Dim z = Zahlen(value)
                mPunkte.Clear()
                For i = 0 To z.Length - 2 Step 2
                    mPunkte.Add({z(i), z(i + 1)})
                Next
                Do While mBulges.Count < mPunkte.Count : mBulges.Add(0) : Loop
                If mBulges.Count > mPunkte.Count Then mBulges.RemoveRange(mPunkte.Count, mBulges.Count - mPunkte.Count)
            End Set
        End Property

        Public Sub SetBulge(Index As Integer, bulge As Double)
            If Index < 0 OrElse Index >= mBulges.Count Then Throw Fehler.Ungültig("vertex index")
            mBulges(Index) = bulge
        End Sub

        Public Property Closed As Boolean
            Get
                Return mGeschlossen
            End Get
            Set(value As Boolean)
                mGeschlossen = value
            End Set
        End Property

        Public Property Elevation As Double
            Get
                Return mErhebung
            End Get
            Set(value As Double)
                mErhebung = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only here, and changed only by Abbilden. The real AcadLWPolyline lets Normal be
        ''' set.
        ''' </summary>
        Public ReadOnly Property Normal As Object
            Get
                Return Kopie(mNormale)
            End Get
        End Property

        Private Function Welt(i As Integer) As Double()
            Return OcsNachWelt({mPunkte(i)(0), mPunkte(i)(1), mErhebung}, mNormale)
        End Function

        ''' <summary>The segments as lines and arcs, appended to the space; the polyline stays.</summary>
        Public Function Explode() As Object
            Prüfen()
            If Raum Is Nothing Then Throw Fehler.Ungültig("entity is not in a space")
            Dim r As New List(Of Object)
            For Each e In Segmente()
                e.mLayer = mLayer : e.mFarbe = mFarbe
                r.Add(Raum.Anhängen(e))
            Next
            Return r.ToArray()
        End Function

        Friend Function Segmente() As List(Of Element)
            Dim r As New List(Of Element)
            Dim n = If(mGeschlossen, mPunkte.Count, mPunkte.Count - 1)
            For i = 0 To n - 1
                Dim a = Welt(i), b = Welt((i + 1) Mod mPunkte.Count)
                If Math.Abs(mBulges(i)) < Eps Then
                    r.Add(New Linie(a, b))
                Else
                    Dim k = Kante.AusBulge({mPunkte(i)(0), mPunkte(i)(1), mErhebung}, {mPunkte((i + 1) Mod mPunkte.Count)(0), mPunkte((i + 1) Mod mPunkte.Count)(1), mErhebung}, mBulges(i))
                    Dim bogen As New Kreis(OcsNachWelt(k.M, mNormale), k.R) With {.IstBogen = True, .mStartW = k.A0, .mEndW = k.A1, .mNormale = Kopie(mNormale)}
                    r.Add(bogen)
                End If
            Next
            Return r
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            Dim welt As New List(Of Double())
            For i = 0 To mPunkte.Count - 1
                welt.Add(m.Punkt(Me.Welt(i)))
            Next
            mNormale = Einheit(m.Linear(mNormale))
            For i = 0 To mPunkte.Count - 1
                Dim o = WeltNachOcs(welt(i), mNormale)
                mPunkte(i) = {o(0), o(1)}
                If i = 0 Then mErhebung = o(2)
            Next
            If m.Determinante < 0 Then
                For i = 0 To mBulges.Count - 1
                    mBulges(i) = -mBulges(i)
                Next
            End If
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim t As New List(Of String)
            For i = 0 To mPunkte.Count - 1
                Dim s = "(" & Zahl(mPunkte(i)(0)) & "," & Zahl(mPunkte(i)(1)) & ")"
                If Math.Abs(mBulges(i)) > Eps Then s &= "b" & Zahl(mBulges(i))
                t.Add(s)
            Next
            Dim r = "vertices=" & String.Join(" ", t) & " closed=" & mGeschlossen.ToString()
            If Math.Abs(mErhebung) > Eps Then r &= " elevation=" & Zahl(mErhebung)
            If Abstand(mNormale, {0, 0, 1}) > 0.000001 Then r &= " normal=" & PktText(mNormale)
            Return r
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim r As New List(Of Double())
            For Each e In Segmente()
                r.AddRange(e.Hüllpunkte())
            Next
            If r.Count = 0 AndAlso mPunkte.Count > 0 Then r.Add(Welt(0))
            Return r
        End Function

        Friend Overrides Function Kanten() As List(Of Kante)
            Dim r As New List(Of Kante)
            For Each e In Segmente()
                r.AddRange(e.Kanten())
            Next
            Return r
        End Function

        Protected Overrides Sub Tiefenkopie()
            mPunkte = mPunkte.Select(Function(p) Kopie(p)).ToList()
            mBulges = New List(Of Double)(mBulges)
            mNormale = Kopie(mNormale)
        End Sub
    End Class

    ''' <summary>3D polyline, point, 2D solid and spline: entities that are a list of world points.</summary>
    Public MustInherit Class PunktElement
        Inherits Element
        Friend mPunkte As New List(Of Double())

        Friend Overrides Sub Abbilden(m As Abbildung)
            For i = 0 To mPunkte.Count - 1
                mPunkte(i) = m.Punkt(mPunkte(i))
            Next
        End Sub

        Friend Overrides Function Geometrie() As String
            Return "points=" & String.Join(" ", mPunkte.Select(Function(p) PktText(p)))
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return mPunkte.ToList()
        End Function

        Protected Overrides Sub Tiefenkopie()
            mPunkte = mPunkte.Select(Function(p) Kopie(p)).ToList()
        End Sub

        Friend Shared Function Liste(z As Double(), dim3 As Integer) As List(Of Double())
            Dim r As New List(Of Double())
            For i = 0 To z.Length - dim3 Step dim3
                r.Add({z(i), z(i + 1), If(dim3 = 3, z(i + 2), 0)})
            Next
            Return r
        End Function
    End Class

    Public Class Polylinie3D
        Inherits PunktElement
        Implements Acad3DPolyline

        Friend mGeschlossen As Boolean

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDb3dPolyline"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "POLYLINE"
            End Get
        End Property

        Public Property Closed As Boolean
            Get
                Return mGeschlossen
            End Get
            Set(value As Boolean)
                mGeschlossen = value
            End Set
        End Property

        Friend Overrides Function Geometrie() As String
            Return MyBase.Geometrie() & " closed=" & mGeschlossen.ToString()
        End Function

        Friend Overrides Function Kanten() As List(Of Kante)
            Dim r As New List(Of Kante)
            For i = 0 To mPunkte.Count - 2
                r.Add(Kante.Strecke(mPunkte(i), mPunkte(i + 1)))
            Next
            If mGeschlossen AndAlso mPunkte.Count > 2 Then r.Add(Kante.Strecke(mPunkte(mPunkte.Count - 1), mPunkte(0)))
            Return r
        End Function
    End Class

    Public Class Punkt
        Inherits PunktElement
        Implements AcadPoint

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbPoint"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "POINT"
            End Get
        End Property
    End Class

    Public Class Solid2D
        Inherits PunktElement
        Implements AcadSolid

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTrace"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "SOLID"
            End Get
        End Property
    End Class

    ''' <summary>3D face: three or four corner points.</summary>
    Public Class Fläche3D
        Inherits PunktElement

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbFace"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "3DFACE"
            End Get
        End Property
    End Class

    Public Class Spline
        Inherits PunktElement
        Implements AcadSpline

        Friend mTangenteA As Double(), mTangenteE As Double()

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbSpline"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "SPLINE"
            End Get
        End Property

        ''' <summary>
        ''' Read-only here. The real AcadSpline lets FitPoints be set.
        ''' </summary>
        Public ReadOnly Property FitPoints As Object
            Get
                Dim r As New List(Of Double)
                For Each p In mPunkte
                    r.AddRange(p)
                Next
                Return r.ToArray()
            End Get
        End Property

        Public Function GetFitPoint(Index As Integer) As Object
            If Index < 0 OrElse Index >= mPunkte.Count Then Throw Fehler.Ungültig("fit point index")
            Return Kopie(mPunkte(Index))
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            MyBase.Abbilden(m)
            mTangenteA = m.Linear(mTangenteA) : mTangenteE = m.Linear(mTangenteE)
        End Sub

        ''' <summary>The spline is taken as the polyline through its fit points.</summary>
        Friend Overrides Function Kanten() As List(Of Kante)
            Dim r As New List(Of Kante)
            For i = 0 To mPunkte.Count - 2
                r.Add(Kante.Strecke(mPunkte(i), mPunkte(i + 1)))
            Next
            Return r
        End Function

        Protected Overrides Sub Tiefenkopie()
            MyBase.Tiefenkopie()
            mTangenteA = Kopie(mTangenteA) : mTangenteE = Kopie(mTangenteE)
        End Sub
    End Class

    ''' <summary>Common part of text, multiline text and block references: insertion point, rotation, normal.</summary>
    Public MustInherit Class PlatzElement
        Inherits Element
        Friend mEinfüge As Double() = {0, 0, 0}
        Friend mDrehung As Double
        Friend mNormale As Double() = {0, 0, 1}

        Public Property InsertionPoint As Object
            Get
                Return Kopie(mEinfüge)
            End Get
            Set(value As Object)
                mEinfüge = Pkt(value)
            End Set
        End Property

        Public Property Rotation As Double
            Get
                Return mDrehung
            End Get
            Set(value As Double)
                mDrehung = value
            End Set
        End Property

        Public Property Normal As Object
            Get
                Return Kopie(mNormale)
            End Get
            Set(value As Object)
                mNormale = Einheit(Pkt(value))
            End Set
        End Property

        ''' <summary>Direction of the local X axis in world coordinates.</summary>
        Friend Function Richtung() As Double()
            Return OcsNachWelt({Math.Cos(mDrehung), Math.Sin(mDrehung), 0}, mNormale)
        End Function

        ''' <summary>Local (block/text) coordinates to world: insertion point, rotation, normal and the given scales.</summary>
        Friend Function Lage(sx As Double, sy As Double, sz As Double) As Abbildung
            Dim x = Richtung()
            Dim z = mNormale
            Dim y = Einheit(Kreuz(z, x))
            Return Abbildung.Achsen(mEinfüge, Mal(x, sx), Mal(y, sy), Mal(z, sz))
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            Dim x = m.Linear(Richtung())
            mEinfüge = m.Punkt(mEinfüge)
            mNormale = Einheit(m.Linear(mNormale))
            Dim o = WeltNachOcs(x, mNormale)
            mDrehung = Winkel(o(0), o(1))
        End Sub

        Protected Overrides Sub Tiefenkopie()
            mEinfüge = Kopie(mEinfüge) : mNormale = Kopie(mNormale)
        End Sub

        Protected Function LageText() As String
            Dim t = "insert=" & PktText(mEinfüge) & " rotation=" & Zahl(mDrehung)
            If Abstand(mNormale, {0, 0, 1}) > 0.000001 Then t &= " normal=" & PktText(mNormale)
            Return t
        End Function
    End Class

    Public Class Text
        Inherits PlatzElement
        Implements AcadText

        Friend mText As String, mHöhe As Double
        Friend mAusrichtung As AcAlignment = AcAlignment.acAlignmentLeft
        Friend mAusrichtPunkt As Double() = {0, 0, 0}

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbText"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "TEXT"
            End Get
        End Property

        Public Property TextString As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
            End Set
        End Property

        Public Property Height As Double
            Get
                Return mHöhe
            End Get
            Set(value As Double)
                mHöhe = value
            End Set
        End Property

        Public Property Alignment As AcAlignment
            Get
                Return mAusrichtung
            End Get
            Set(value As AcAlignment)
                mAusrichtung = value
            End Set
        End Property

        Public Property TextAlignmentPoint As Object
            Get
                Return Kopie(mAusrichtPunkt)
            End Get
            Set(value As Object)
                mAusrichtPunkt = Pkt(value)
            End Set
        End Property

        Friend Overrides Sub Abbilden(m As Abbildung)
            mAusrichtPunkt = m.Punkt(mAusrichtPunkt)
            mHöhe *= m.Maßstab
            MyBase.Abbilden(m)
        End Sub

        Friend Overrides Function Geometrie() As String
            Return LageText() & " height=" & Zahl(mHöhe) & " alignment=" & CInt(mAusrichtung) & " text=""" & mText & """"
        End Function

        ''' <summary>Width taken as 0.6 × height per character; the anchor follows the alignment.</summary>
        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim w = 0.6 * mHöhe * If(mText, "").Length, h = mHöhe
            Dim dx As Double = 0, dy As Double = 0
            Dim a = CInt(mAusrichtung)
            Select Case a
                Case 1, 4, 7, 10, 13 : dx = -w / 2
                Case 2, 8, 11, 14 : dx = -w
            End Select
            Select Case a
                Case 6, 7, 8 : dy = -h
                Case 4, 9, 10, 11 : dy = -h / 2
            End Select
            Dim anker = If(a = 0, mEinfüge, mAusrichtPunkt)
            Dim x = Richtung(), y = Einheit(Kreuz(mNormale, x))
            Dim r As New List(Of Double())
            For Each ecke In {({dx, dy}), ({dx + w, dy}), ({dx, dy + h}), ({dx + w, dy + h})}
                r.Add(Plus(anker, Plus(Mal(x, ecke(0)), Mal(y, ecke(1)))))
            Next
            Return r
        End Function

        Protected Overrides Sub Tiefenkopie()
            MyBase.Tiefenkopie()
            mAusrichtPunkt = Kopie(mAusrichtPunkt)
        End Sub
    End Class

    Public Class MText
        Inherits PlatzElement
        Implements AcadMText

        Friend mText As String, mHöhe As Double = 2.5, mBreite As Double
        Friend mAnhang As AcAttachmentPoint = AcAttachmentPoint.acAttachmentPointTopLeft
        Friend mStil As String = "Standard"

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbMText"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "MTEXT"
            End Get
        End Property

        Public Property TextString As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
            End Set
        End Property

        Public Property Height As Double
            Get
                Return mHöhe
            End Get
            Set(value As Double)
                mHöhe = value
            End Set
        End Property

        Public Property AttachmentPoint As AcAttachmentPoint
            Get
                Return mAnhang
            End Get
            Set(value As AcAttachmentPoint)
                mAnhang = value
            End Set
        End Property

        Public Property StyleName As String
            Get
                Return mStil
            End Get
            Set(value As String)
                If Sitzung.Dokument.mTextstile.Suchen(value) Is Nothing Then Throw Fehler.NichtGefunden(value)
                mStil = value
            End Set
        End Property

        Friend Overrides Sub Abbilden(m As Abbildung)
            mHöhe *= m.Maßstab : mBreite *= m.Maßstab
            MyBase.Abbilden(m)
        End Sub

        Friend Overrides Function Geometrie() As String
            Return LageText() & " height=" & Zahl(mHöhe) & " width=" & Zahl(mBreite) & " attachment=" & CInt(mAnhang) & " text=""" & mText & """"
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim w = If(mBreite > 0, mBreite, 0.6 * mHöhe * If(mText, "").Length)
            Dim x = Richtung(), y = Einheit(Kreuz(mNormale, x))
            Dim spalte = (CInt(mAnhang) - 1) Mod 3, zeile = (CInt(mAnhang) - 1) \ 3
            Dim dx = -w * spalte / 2, dy = mHöhe * zeile / 2 - mHöhe
            Dim r As New List(Of Double())
            For Each ecke In {({dx, dy}), ({dx + w, dy}), ({dx, dy + mHöhe}), ({dx + w, dy + mHöhe})}
                r.Add(Plus(mEinfüge, Plus(Mal(x, ecke(0)), Mal(y, ecke(1)))))
            Next
            Return r
        End Function
    End Class

    Public Class Blockreferenz
        Inherits PlatzElement
        Implements AcadBlockReference

        Friend mBlock As String
        Friend mSx As Double = 1, mSy As Double = 1, mSz As Double = 1

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbBlockReference"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "INSERT"
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return mBlock
            End Get
        End Property

        Friend Function Definition() As Raum
            Return Sitzung.Dokument.mBlöcke.Suchen(mBlock)
        End Function

        ''' <summary>The blocks written here carry no attribute definitions, so the list is empty.</summary>
        Public Function GetAttributes() As Object
            Return New Object() {}
        End Function

        ''' <summary>Copies of the definition's entities placed like the reference, appended; the reference stays.</summary>
        Public Function Explode() As Object
            Prüfen()
            If Raum Is Nothing Then Throw Fehler.Ungültig("entity is not in a space")
            Dim d = Definition()
            If d Is Nothing Then Throw Fehler.NichtGefunden(mBlock)
            Dim m = Lage(mSx, mSy, mSz)
            Dim r As New List(Of Object)
            For Each e In d.Liste.ToList()
                Dim k = e.Duplikat()
                k.Abbilden(m)
                If k.mLayer = "0" Then k.mLayer = mLayer
                r.Add(Raum.Anhängen(k))
            Next
            Return r.ToArray()
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            Dim f = m.Maßstab
            mSx *= f : mSy *= f : mSz *= f
            If m.Determinante < 0 Then mSx = -mSx
            MyBase.Abbilden(m)
        End Sub

        Friend Overrides Function Geometrie() As String
            Return "name=""" & mBlock & """ " & LageText() & " scale=(" & Zahl(mSx) & "," & Zahl(mSy) & "," & Zahl(mSz) & ")"
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim r As New List(Of Double())
            Dim d = Definition()
            If d IsNot Nothing Then
                Dim m = Lage(mSx, mSy, mSz)
                For Each e In d.Liste
                    r.AddRange(e.Hüllpunkte().Select(Function(p) m.Punkt(p)))
                Next
            End If
            If r.Count = 0 Then r.Add(Kopie(mEinfüge))
            Return r
        End Function
    End Class

    Public Class Bemaßung
        Inherits Element
        Implements AcadDimension

        ''' <summary>"AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbRadialDimension", "AcDbDiametricDimension",
        ''' "AcDb3PointAngularDimension", "AcDb2LineAngularDimension" or "AcDbArcDimension".</summary>
        Friend mArt As String
        Friend mPunkte As New List(Of Double())
        Friend mWinkel As Double
        ''' <summary>The Z axis of the UCS it was made in; mWinkel is measured in its OCS.</summary>
        Friend mNormale As Double() = {0, 0, 1}
        Friend mText As String = ""

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return mArt
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return If(mArt = "AcDbArcDimension", "ARC_DIMENSION", "DIMENSION")
            End Get
        End Property

        Public Property TextOverride As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
            End Set
        End Property

        ''' <summary>Rotated: the distance along the dimension direction; angular: the angle in radians; arc: the arc length.</summary>
        Public ReadOnly Property Measurement As Double
            Get
                Select Case mArt
                    Case "AcDbRotatedDimension"
                        Dim d = WeltNachOcs(Minus(mPunkte(1), mPunkte(0)), mNormale)
                        Return Math.Abs(d(0) * Math.Cos(mWinkel) + d(1) * Math.Sin(mWinkel)) * LinearScaleFactor
                    Case "AcDb3PointAngularDimension", "AcDb2LineAngularDimension"
                        Return WinkelZwischen()
                    Case "AcDbAlignedDimension", "AcDbRadialDimension", "AcDbDiametricDimension"
                        Return Länge(Minus(mPunkte(1), mPunkte(0))) * LinearScaleFactor
                    Case Else
                        Dim a = Minus(mPunkte(1), mPunkte(0)), b = Minus(mPunkte(2), mPunkte(0))
                        Return Länge(a) * Normiert(Winkel(b(0), b(1)) - Winkel(a(0), a(1))) * LinearScaleFactor
                End Select
            End Get
        End Property

        Private Function WinkelZwischen() As Double
            Dim a = Minus(mPunkte(1), mPunkte(0)), b = Minus(mPunkte(2), mPunkte(0))
            Dim c = Skalar(a, b) / Math.Max(Länge(a) * Länge(b), Eps)
            Return Math.Acos(Math.Max(-1, Math.Min(1, c)))
        End Function

        Public Property TextGap As Double = 0.625
        Public Property SuppressLeadingZeros As Boolean
        Public Property SuppressTrailingZeros As Boolean
        Public Property TextPrecision As Integer = 0
        Public Property AngleFormat As Integer = 0
        Public Property PrimaryUnitsPrecision As Integer = 2
        Public Property ExtLine1Suppress As Boolean Implements AcadDimension.ExtLine1Suppress
        Public Property DimLine1Suppress As Boolean Implements AcadDimension.DimLine1Suppress
        Public Property HorizontalTextPosition As AcDimHorizontalJustification Implements AcadDimension.HorizontalTextPosition
        Public Property LinearScaleFactor As Double = 1 Implements AcadDimension.LinearScaleFactor

        Friend Overrides Sub Abbilden(m As Abbildung)
            Dim r = m.Linear({Math.Cos(mWinkel), Math.Sin(mWinkel), 0})
            mWinkel = Winkel(r(0), r(1))
            For i = 0 To mPunkte.Count - 1
                mPunkte(i) = m.Punkt(mPunkte(i))
            Next
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim t = "points=" & String.Join(" ", mPunkte.Select(Function(p) PktText(p))) & " measurement=" & Zahl(Measurement)
            If mArt = "AcDbRotatedDimension" Then t &= " angle=" & Zahl(mWinkel)
            If Abstand(mNormale, {0, 0, 1}) > 0.000001 Then t &= " normal=" & PktText(mNormale)
            If mText <> "" Then t &= " text=""" & mText & """"
            Return t
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return mPunkte.ToList()
        End Function

        ''' <summary>The groups entget gives after 0 and 8, in DXF order; for a rotated or aligned dimension
        ''' 10 is where the dimension line meets the second extension line, 13 and 14 the origins.</summary>
        Friend Function Gruppen() As List(Of Object)
            Dim r As New List(Of Object) From {New LispPaar With {.A = 100, .B = "AcDbEntity"}, New LispPaar With {.A = 100, .B = "AcDbDimension"}}
            If mArt <> "AcDbRotatedDimension" AndAlso mArt <> "AcDbAlignedDimension" Then
                r.Add(New LispPaar With {.A = 100, .B = mArt})
                Return r
            End If
            Dim x = If(mArt = "AcDbRotatedDimension", {Math.Cos(mWinkel), Math.Sin(mWinkel), 0}, Einheit(Minus(mPunkte(1), mPunkte(0))))
            Dim n = {-x(1), x(0), 0.0}
            r.Add(Lisp.Gruppe(10, Plus(mPunkte(1), Mal(n, Skalar(Minus(mPunkte(2), mPunkte(1)), n)))))
            r.Add(Lisp.Gruppe(210, {0, 0, 1}))
            r.Add(New LispPaar With {.A = 100, .B = "AcDbAlignedDimension"})
            r.Add(Lisp.Gruppe(13, mPunkte(0)))
            r.Add(Lisp.Gruppe(14, mPunkte(1)))
            If mArt = "AcDbRotatedDimension" Then
                r.Add(New LispPaar With {.A = 50, .B = mWinkel})
                r.Add(New LispPaar With {.A = 100, .B = "AcDbRotatedDimension"})
            End If
            Return r
        End Function

        Protected Overrides Sub Tiefenkopie()
            mPunkte = mPunkte.Select(Function(p) Kopie(p)).ToList()
        End Sub
    End Class

    Public Class MFührung
        Inherits Element
        Implements AcadMLeader

        Friend mPunkte As New List(Of Double())

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbMLeader"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "MULTILEADER"
            End Get
        End Property

        Public Property ArrowheadSize As Double = 2.5 Implements AcadMLeader.ArrowheadSize
        Public Property ArrowheadType As AcDimArrowheadType Implements AcadMLeader.ArrowheadType
        Public Property BlockConnectionType As AcBlockConnectionType Implements AcadMLeader.BlockConnectionType
        Public Property ContentType As AcMLeaderContentType = AcMLeaderContentType.acMTextContent Implements AcadMLeader.ContentType
        Public Property DogLegged As Boolean = True Implements AcadMLeader.DogLegged
        Public Property DoglegLength As Double = 8 Implements AcadMLeader.DoglegLength
        Public Property LandingGap As Double = 2 Implements AcadMLeader.LandingGap
        Public Property ScaleFactor As Double = 1 Implements AcadMLeader.ScaleFactor
        Public Property TextAttachmentDirection As AcTextAttachmentDirection Implements AcadMLeader.TextAttachmentDirection
        Public Property TextBottomAttachmentType As AcVerticalTextAttachmentType Implements AcadMLeader.TextBottomAttachmentType
        Public Property TextFrameDisplay As Boolean Implements AcadMLeader.TextFrameDisplay
        Public Property TextHeight As Double = 4 Implements AcadMLeader.TextHeight
        Public Property TextLeftAttachmentType As AcTextAttachmentType Implements AcadMLeader.TextLeftAttachmentType
        Public Property TextRightAttachmentType As AcTextAttachmentType Implements AcadMLeader.TextRightAttachmentType
        Public Property TextString As String = "" Implements AcadMLeader.TextString
        Public Property TextTopAttachmentType As AcVerticalTextAttachmentType Implements AcadMLeader.TextTopAttachmentType

        Private mTextStil As String = "Standard"
        Public Property TextStyleName As String Implements AcadMLeader.TextStyleName
            Get
                Return mTextStil
            End Get
            Set(value As String)
                If Sitzung.Dokument.mTextstile.Suchen(value) Is Nothing Then Throw Fehler.NichtGefunden(value)
                mTextStil = value
            End Set
        End Property

        Private mBlockName As String = ""
        Public Property ContentBlockName As String Implements AcadMLeader.ContentBlockName
            Get
                Return mBlockName
            End Get
            Set(value As String)
                If Sitzung.Dokument.mBlöcke.Suchen(value) Is Nothing Then Throw Fehler.NichtGefunden(value)
                mBlockName = value
            End Set
        End Property

        ''' <summary>
        ''' Only one leader line, with index 0, exists here. The real MLeader can hold several
        ''' leader lines, each with its own index.
        ''' </summary>
        Public Function GetLeaderLineVertices(leaderLineIndex As Integer) As Object Implements AcadMLeader.GetLeaderLineVertices
            If leaderLineIndex <> 0 Then Throw Fehler.Ungültig("leader line index")
            Dim r As New List(Of Double)
            For Each p In mPunkte
                r.AddRange(p)
            Next
            Return r.ToArray()
        End Function

        Public Sub SetLeaderLineVertices(leaderLineIndex As Integer, pointArray As Object) Implements AcadMLeader.SetLeaderLineVertices
            If leaderLineIndex <> 0 Then Throw Fehler.Ungültig("leader line index")
            mPunkte = PunktElement.Liste(Zahlen(pointArray), 3)
        End Sub

        Friend Overrides Sub Abbilden(m As Abbildung)
            For i = 0 To mPunkte.Count - 1
                mPunkte(i) = m.Punkt(mPunkte(i))
            Next
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim t = "vertices=" & String.Join(" ", mPunkte.Select(Function(p) PktText(p)))
            If ContentType = AcMLeaderContentType.acBlockContent Then t &= " block=""" & mBlockName & """"
            t &= " text=""" & TextString & """"
            Return t
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return mPunkte.ToList()
        End Function

        Protected Overrides Sub Tiefenkopie()
            mPunkte = mPunkte.Select(Function(p) Kopie(p)).ToList()
        End Sub
    End Class

    Public Class Schraffur
        Inherits Element
        Implements AcadHatch

        Friend mMuster As String, mMusterTyp As AcPatternType
        Friend mSchleifen As Integer
        Friend mRand As New List(Of Double())

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbHatch"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "HATCH"
            End Get
        End Property

        Public Property PatternAngle As Double Implements AcadHatch.PatternAngle
        Public Property PatternDouble As Boolean Implements AcadHatch.PatternDouble
        Public Property PatternScale As Double = 1 Implements AcadHatch.PatternScale
        Public Property PatternSpace As Double = 1 Implements AcadHatch.PatternSpace

        Public Sub AppendOuterLoop(ObjectArray As Object) Implements AcadHatch.AppendOuterLoop
            Schleife(ObjectArray)
        End Sub

        Public Sub AppendInnerLoop(ObjectArray As Object) Implements AcadHatch.AppendInnerLoop
            Schleife(ObjectArray)
        End Sub

        ''' <summary>
        ''' Outer and inner loops are stored alike, as the hull points of the given entities added
        ''' to one list. The stub does not check the order of the loops or that the entities close a
        ''' boundary, as the real AcadHatch does.
        ''' </summary>
        Private Sub Schleife(ObjectArray As Object)
            For Each o In CType(ObjectArray, IEnumerable)
                mRand.AddRange(CType(o, Element).Hüllpunkte().Select(Function(p) Kopie(p)))
            Next
            mSchleifen += 1
        End Sub

        ''' <summary>
        ''' Does nothing here. In the real API, Evaluate computes the hatch from its loops; here the
        ''' extents come straight from the points that Schleife collected.
        ''' </summary>
        Public Sub Evaluate() Implements AcadHatch.Evaluate
        End Sub

        Friend Overrides Sub Abbilden(m As Abbildung)
            For i = 0 To mRand.Count - 1
                mRand(i) = m.Punkt(mRand(i))
            Next
        End Sub

        Friend Overrides Function Geometrie() As String
            Dim t = "pattern=""" & mMuster & """ loops=" & mSchleifen & " angle=" & Zahl(PatternAngle) & " scale=" & Zahl(PatternScale)
            If mRand.Count > 0 Then
                Dim lo As Double() = Nothing, hi As Double() = Nothing
                Hülle(lo, hi)
                t &= " extents=" & PktText(lo) & "-" & PktText(hi)
            End If
            Return t
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return mRand.ToList()
        End Function

        Protected Overrides Sub Tiefenkopie()
            mRand = mRand.Select(Function(p) Kopie(p)).ToList()
        End Sub
    End Class

    Public Class Helix
        Inherits Element
        Implements AcadHelix

        Friend mBasis As Double(), mAchsEnde As Double()
        Friend mRadiusUnten As Double, mRadiusOben As Double, mWindungen As Double = 3

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbHelix"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "HELIX"
            End Get
        End Property

        Public Property Twist As AcHelixTwistType = AcHelixTwistType.acCCW Implements AcadHelix.Twist

        Friend Overrides Sub Abbilden(m As Abbildung)
            mBasis = m.Punkt(mBasis) : mAchsEnde = m.Punkt(mAchsEnde)
            mRadiusUnten *= m.Maßstab : mRadiusOben *= m.Maßstab
        End Sub

        Friend Overrides Function Geometrie() As String
            Return "base=" & PktText(mBasis) & " axisend=" & PktText(mAchsEnde) & " radius=" & Zahl(mRadiusUnten) & "/" & Zahl(mRadiusOben) & " turns=" & Zahl(mWindungen) & " twist=" & CInt(Twist)
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim r = Math.Max(mRadiusUnten, mRadiusOben)
            Return New List(Of Double()) From {Minus(mBasis, {r, r, 0}), Plus(mBasis, {r, r, 0}), Minus(mAchsEnde, {r, r, 0}), Plus(mAchsEnde, {r, r, 0})}
        End Function

        Protected Overrides Sub Tiefenkopie()
            mBasis = Kopie(mBasis) : mAchsEnde = Kopie(mAchsEnde)
        End Sub
    End Class

End Namespace
