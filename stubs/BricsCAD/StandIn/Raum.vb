' Stand-in for BricsCAD: model space, paper space and block definitions. Each is an ordered list:
' every Add* appends at the end, Delete shifts the later items.
Imports System.Reflection
Imports BricscadDb

Namespace BricscadStandIn

    <DefaultMember("Item")>
    Partial Public Class Raum
        Inherits TabellenEintrag
        Implements AcadModelSpace, AcadPaperSpace, AcadBlock

        Friend ReadOnly Liste As New List(Of Element)

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbBlockTableRecord"
            End Get
        End Property

        Private ReadOnly Property IB_Name As String Implements IAcadBlock.Name
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements IAcadBlock.Count, IAcadPaperSpace.Count
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Item(Index As Object) As AcadEntity Implements IAcadBlock.Item, IAcadPaperSpace.Item
            Dim i = CInt(Index)
            If i < 0 OrElse i >= Liste.Count Then Throw Fehler.Ungültig("index " & i)
            Return Liste(i)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function

        Friend Function Anhängen(Of T As Element)(e As T) As T
            e.Raum = Me
            e.Besitzer = Liste
            Liste.Add(e)
            Return e
        End Function

        Public Function AddLine(StartPoint As Object, EndPoint As Object) As Linie
            Return Anhängen(New Linie(Pkt(StartPoint), Pkt(EndPoint)))
        End Function

        Public Function AddCircle(Center As Object, Radius As Double) As Kreis
            If Radius <= 0 Then Throw Fehler.Ungültig("radius")
            Return Anhängen(New Kreis(Pkt(Center), Radius))
        End Function

        Public Function AddArc(Center As Object, Radius As Double, StartAngle As Double, EndAngle As Double) As Kreis
            If Radius <= 0 Then Throw Fehler.Ungültig("radius")
            Return Anhängen(New Kreis(Pkt(Center), Radius) With {.IstBogen = True, .mStartW = Normiert(StartAngle), .mEndW = Normiert(EndAngle)})
        End Function

        Public Function AddLightWeightPolyline(VerticesList As Object) As LwPolylinie
            Dim z = Zahlen(VerticesList)
            If z.Length < 4 OrElse z.Length Mod 2 <> 0 Then Throw Fehler.Ungültig("vertices")
            Return Anhängen(New LwPolylinie(z))
        End Function

        Public Function Add3DPoly(PointsArray As Object) As Polylinie3D
            Dim z = Zahlen(PointsArray)
            If z.Length < 6 OrElse z.Length Mod 3 <> 0 Then Throw Fehler.Ungültig("points")
            Dim p As New Polylinie3D
            p.mPunkte = PunktElement.Liste(z, 3)
            Return Anhängen(p)
        End Function

        Public Function AddSolid(Point1 As Object, Point2 As Object, point3 As Object, Point4 As Object) As Solid2D
            Dim s As New Solid2D
            s.mPunkte.AddRange({Pkt(Point1), Pkt(Point2), Pkt(point3), Pkt(Point4)})
            Return Anhängen(s)
        End Function

        Public Function AddPoint(Point As Object) As Punkt
            Dim p As New Punkt
            p.mPunkte.Add(Pkt(Point))
            Return Anhängen(p)
        End Function

        Public Function AddSpline(PointsArray As Object, StartTangent As Object, EndTangent As Object) As Spline
            Dim z = Zahlen(PointsArray)
            If z.Length < 6 OrElse z.Length Mod 3 <> 0 Then Throw Fehler.Ungültig("fit points")
            Dim s As New Spline With {.mTangenteA = Pkt(StartTangent), .mTangenteE = Pkt(EndTangent)}
            s.mPunkte = PunktElement.Liste(z, 3)
            Return Anhängen(s)
        End Function

        Public Function AddText(TextString As String, InsertionPoint As Object, Height As Double) As Text
            Dim p = Pkt(InsertionPoint)
            Return Anhängen(New Text With {.mText = TextString, .mEinfüge = p, .mAusrichtPunkt = Kopie(p), .mHöhe = Height})
        End Function

        Public Function AddMText(InsertionPoint As Object, Width As Double, Text As String) As MText
            Return Anhängen(New MText With {.mEinfüge = Pkt(InsertionPoint), .mBreite = Width, .mText = Text, .mStil = Sitzung.Dokument.mAktiverTextstil.mName})
        End Function

        Public Function AddMLeader(PointsArray As Object, leaderLineIndex As Object) As MFührung
            Dim m As New MFührung
            m.SetLeaderLineVertices(0, PointsArray)
            Return Anhängen(m)
        End Function

        Public Function AddHatch(PatternType As Integer, PatternName As String, Associativity As Boolean) As Schraffur
            ' Associativity is ignored in this stub, whereas BricsCAD uses it to make the new
            ' hatch associative or not.
            Return Anhängen(New Schraffur With {.mMusterTyp = CType(PatternType, AcPatternType), .mMuster = PatternName})
        End Function

        ''' <summary>One region from curves that form one closed loop; the curves stay.</summary>
        Public Function AddRegion(ObjectList As Object) As Object Implements IAcadBlock.AddRegion
            Dim rand As New List(Of Element)
            For Each o In CType(ObjectList, IEnumerable)
                If o IsNot Nothing Then rand.Add(CType(o, Element))
            Next
            If rand.Count = 0 Then Throw Fehler.Ungültig("no curves for a region")
            Return New Object() {Anhängen(New Region(rand))}
        End Function

        Public Function AddExtrudedSolid(Profile As Object, Height As Double, TaperAngle As Double) As Körper
            Dim r = RegionVon(Profile)
            If Math.Abs(Height) < Eps Then Throw Fehler.Ungültig("height")
            Dim pts = r.Umriss()
            Dim v = Mal(r.mNormale, Height)
            Dim alle = pts.Concat(pts.Select(Function(p) Plus(p, v))).ToList()
            ' TaperAngle is ignored in this stub, so the extrusion always has straight sides,
            ' whereas BricsCAD tapers them by that angle.
            Return Anhängen(New Körper("extrusion", r.mFläche * Math.Abs(Height), Körper.Quader(Kleinste(alle), Größte(alle))))
        End Function

        Public Function AddExtrudedSolidAlongPath(Profile As Object, Path As Object) As Körper
            Dim r = RegionVon(Profile)
            Dim pfad = CType(Path, Element)
            Dim länge As Double = 0
            Dim kanten = pfad.Kanten()
            If kanten IsNot Nothing Then
                For Each k In kanten
                    länge += If(k.IstBogen, k.R * If(k.Voll, 2 * Math.PI, Normiert(k.A1 - k.A0)), Abstand(k.P1, k.P2))
                Next
            End If
            Dim alle = r.Umriss().Concat(pfad.Hüllpunkte()).ToList()
            Return Anhängen(New Körper("sweep", r.mFläche * länge, Körper.Quader(Kleinste(alle), Größte(alle))))
        End Function

        ''' <summary>Volume by Pappus: area × path of the centroid about the axis through AxisPoint along AxisDir.</summary>
        Public Function AddRevolvedSolid(Profile As Object, AxisPoint As Object, AxisDir As Object, Angle As Double) As Körper
            Dim r = RegionVon(Profile)
            Dim a = Pkt(AxisPoint), d = Einheit(Pkt(AxisDir))
            Dim c = r.Schwerpunkt()
            Dim cv = Minus(c, a)
            Dim abst = Länge(Minus(cv, Mal(d, Skalar(cv, d))))
            Dim alle As New List(Of Double())
            Dim pts = r.Umriss()
            Dim schritte = 24
            For i = 0 To schritte
                Dim m = Abbildung.Drehung(a, d, Angle * i / schritte)
                alle.AddRange(pts.Select(Function(p) m.Punkt(p)))
            Next
            Return Anhängen(New Körper("revolution", r.mFläche * abst * Math.Abs(Angle), Körper.Quader(Kleinste(alle), Größte(alle))))
        End Function

        Public Function AddSphere(Center As Object, Radius As Double) As Körper
            Dim c = Pkt(Center)
            Return Anhängen(New Körper("sphere", 4 / 3 * Math.PI * Radius ^ 3, Körper.Quader(Minus(c, {Radius, Radius, Radius}), Plus(c, {Radius, Radius, Radius}))))
        End Function

        Public Function AddTorus(Center As Object, TorusRadius As Double, TubeRadius As Double) As Körper
            Dim c = Pkt(Center), a = TorusRadius + TubeRadius
            Return Anhängen(New Körper("torus", 2 * Math.PI ^ 2 * TorusRadius * TubeRadius ^ 2, Körper.Quader(Minus(c, {a, a, TubeRadius}), Plus(c, {a, a, TubeRadius}))))
        End Function

        Public Function AddWedge(Center As Object, Length As Double, Width As Double, Height As Double) As Körper
            Dim c = Pkt(Center), h = {Length / 2, Width / 2, Height / 2}
            Return Anhängen(New Körper("wedge", Length * Width * Height / 2, Körper.Quader(Minus(c, h), Plus(c, h))))
        End Function

        Public Function AddDimRotated(ExtLine1Point As Object, ExtLine2Point As Object, DimLineLocation As Object, RotationAngle As Double) As AcadDimension Implements IAcadBlock.AddDimRotated
            Dim b As New Bemaßung With {.mArt = "AcDbRotatedDimension", .mWinkel = RotationAngle}
            b.mPunkte.AddRange({Pkt(ExtLine1Point), Pkt(ExtLine2Point), Pkt(DimLineLocation)})
            Return Anhängen(b)
        End Function

        Public Function AddDimAngular(AngleVertex As Object, FirstEndPoint As Object, SecondEndPoint As Object, TextPoint As Object) As Bemaßung
            Dim b As New Bemaßung With {.mArt = "AcDb3PointAngularDimension"}
            b.mPunkte.AddRange({Pkt(AngleVertex), Pkt(FirstEndPoint), Pkt(SecondEndPoint), Pkt(TextPoint)})
            Return Anhängen(b)
        End Function

        Public Function AddDimArc(ArcCenter As Object, FirstEndPoint As Object, SecondEndPoint As Object, ArcPoint As Object) As Bemaßung
            Dim b As New Bemaßung With {.mArt = "AcDbArcDimension"}
            b.mPunkte.AddRange({Pkt(ArcCenter), Pkt(FirstEndPoint), Pkt(SecondEndPoint), Pkt(ArcPoint)})
            Return Anhängen(b)
        End Function

        ''' <summary>Name is a block of the drawing or the path of a drawing file (one written by Wblock, with or without ".dwg").</summary>
        Public Function InsertBlock(InsertionPoint As Object, Name As String, Xscale As Double, Yscale As Double, Zscale As Double, Rotation As Double, <Runtime.InteropServices.Optional> Password As Object) As AcadBlockReference Implements IAcadPaperSpace.InsertBlock
            Dim d = Sitzung.Dokument.BlockBeschaffen(Name)
            ' Password is ignored in this stub, whereas BricsCAD uses it to open a
            ' password-protected drawing file.
            Return Anhängen(New Blockreferenz With {.mBlock = d.mName, .mEinfüge = Pkt(InsertionPoint), .mDrehung = Rotation, .mSx = Xscale, .mSy = Yscale, .mSz = Zscale})
        End Function

        Private Shared Function RegionVon(o As Object) As Region
            Dim r = TryCast(o, Region)
            If r Is Nothing Then Throw Fehler.Ungültig("region expected")
            r.Prüfen()
            Return r
        End Function

        Private Shared Function Kleinste(pts As List(Of Double())) As Double()
            Return {pts.Min(Function(p) p(0)), pts.Min(Function(p) p(1)), pts.Min(Function(p) p(2))}
        End Function

        Private Shared Function Größte(pts As List(Of Double())) As Double()
            Return {pts.Max(Function(p) p(0)), pts.Max(Function(p) p(1)), pts.Max(Function(p) p(2))}
        End Function

    End Class

End Namespace
