' Stand-in for BricsCAD: viewports of a layout and the commands that work on them. A viewport shows
' the model point mSicht at its centre, at CustomScale paper units per model unit, seen from above.
' Members: PaperSpace.AddPViewport. Commands: VIEWSECTION and VIEWDETAIL (a viewport of the parent view
' at the given location, with the section line or detail boundary and a label); BMBOM (a parts list
' table of the mechanical components of the model: number, component name, quantity, volume of one
' in the number format of the user's settings; the columns the model holds no data for stay empty);
' TABLEEXPORT (the cells of a table as CSV, ";" between quoted cells); BMBALLOON (a balloon: a
' multileader whose block content holds the parts list number of the component under the picked
' point, "?" when none; _A: one for each component seen in the picked viewport, set out along the
' given polyline).
Imports BricscadDb

Namespace BricscadStandIn

    Public Class Ansichtsfenster
        Inherits Element
        Implements AcadViewport

        Friend mMitte As Double() = {0, 0, 0}, mBreite As Double, mHöhe As Double
        Friend mSicht As Double() = {0, 0, 0}, mMaßstab As Double = 1

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbViewport"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "VIEWPORT"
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

        Public Property Width As Double
            Get
                Return mBreite
            End Get
            Set(value As Double)
                mBreite = value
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

        Public Property CustomScale As Double
            Get
                Return mMaßstab
            End Get
            Set(value As Double)
                If value <= 0 Then Throw Fehler.Ungültig("scale")
                mMaßstab = value
            End Set
        End Property

        Friend Function NachModell(p As Double()) As Double()
            Return {mSicht(0) + (p(0) - mMitte(0)) / mMaßstab, mSicht(1) + (p(1) - mMitte(1)) / mMaßstab, 0}
        End Function

        Friend Function NachPapier(m As Double()) As Double()
            Return {mMitte(0) + (m(0) - mSicht(0)) * mMaßstab, mMitte(1) + (m(1) - mSicht(1)) * mMaßstab, 0}
        End Function

        Friend Function Enthält(p As Double()) As Boolean
            Return Math.Abs(p(0) - mMitte(0)) <= mBreite / 2 AndAlso Math.Abs(p(1) - mMitte(1)) <= mHöhe / 2
        End Function

        Friend Overrides Sub Abbilden(m As Abbildung)
            mMitte = m.Punkt(mMitte)
            mBreite *= m.Maßstab : mHöhe *= m.Maßstab
        End Sub

        Friend Overrides Function Geometrie() As String
            Return "center=" & PktText(mMitte) & " width=" & Zahl(mBreite) & " height=" & Zahl(mHöhe) & " view=" & PktText(mSicht) & " scale=" & Zahl(mMaßstab)
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim lo As Double() = {mMitte(0) - mBreite / 2, mMitte(1) - mHöhe / 2, mMitte(2)}, hi As Double() = {mMitte(0) + mBreite / 2, mMitte(1) + mHöhe / 2, mMitte(2)}
            Return New List(Of Double()) From {lo, hi}
        End Function

        Protected Overrides Sub Tiefenkopie()
            mMitte = Kopie(mMitte) : mSicht = Kopie(mSicht)
        End Sub
    End Class

    ''' <summary>The section line of a section view (its points on the paper).</summary>
    Public Class Schnittsymbol
        Inherits PunktElement

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbSectionSymbol"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "ACDBSECTIONSYMBOL"
            End Get
        End Property
    End Class

    Partial Public Class Raum

        ''' <summary>A viewport of the paper space showing the middle of the model at scale 1.</summary>
        Public Function AddPViewport(Center As Object, Width As Double, Height As Double) As Ansichtsfenster
            Dim v As New Ansichtsfenster With {.mMitte = Pkt(Center), .mBreite = Width, .mHöhe = Height}
            Dim alle = Sitzung.Dokument.mModell.Liste.SelectMany(Function(e) e.Hüllpunkte()).ToList()
            If alle.Count > 0 Then v.mSicht = Mal(Plus(Kleinste(alle), Größte(alle)), 0.5)
            Return Anhängen(v)
        End Function

    End Class

    Partial Public Class Blockreferenz
        ''' <summary>The component name given to BMINSERT (_N); empty for a plain block.</summary>
        Friend mKomponente As String = ""
    End Class

    Friend Module BefehleAnsicht

        ''' <summary>Carries out command n when it is one of those above; False for any other command.</summary>
        Friend Function Ausführen(d As Dokument, n As String, q As Eingaben) As Boolean
            Select Case n
                Case "VIEWSECTION" : Schnitt(d, q)
                Case "VIEWDETAIL" : Detail(d, q)
                Case "BMBOM" : Stückliste(d, q)
                Case "TABLEEXPORT"
                    Dim t = CType(q.Objekt("Select table"), TabellenElement)
                    IO.File.WriteAllLines(q.Text("File name"), t.mZellen.Select(Function(z) String.Join(";", z.Select(Function(c) """" & c & """"))))
                Case "BMBALLOON" : Ballon(d, q)
                Case Else : Return False
            End Select
            Return True
        End Function

        Private Function Fenster(d As Dokument, p As Double()) As Ansichtsfenster
            Return d.mPapier.Liste.OfType(Of Ansichtsfenster)().LastOrDefault(Function(v) v.Enthält(p))
        End Function

        ''' <summary>A new viewport of the parent at Ort: same size, scale and view; with its label below it.</summary>
        Private Sub NeueAnsicht(d As Dokument, Eltern As Ansichtsfenster, Ort As Double(), Sicht As Double(), Name As String)
            Dim v = CType(Eltern.Duplikat(), Ansichtsfenster)
            v.mMitte = Ort : v.mSicht = Sicht
            d.mPapier.Anhängen(v)
            d.mPapier.Anhängen(New MText With {.mText = Name, .mEinfüge = {Ort(0), Ort(1) - v.mHöhe / 2 - 5, 0}, .mAnhang = AcAttachmentPoint.acAttachmentPointTopCenter})
        End Sub

        ''' <summary>The next free letter of the section and detail labels.</summary>
        Private Function Buchstabe(d As Dokument) As String
            Return ChrW(AscW("A"c) + d.mPapier.Liste.OfType(Of Ansichtsfenster)().Count() - 1).ToString()
        End Function

        ''' <summary>VIEWSECTION point-of-parent [type] section points "" [location] "": the last point is the location when no point follows "".</summary>
        Private Sub Schnitt(d As Dokument, q As Eingaben)
            Dim eltern = Fenster(d, q.Punkt("Select parent view"))
            If eltern Is Nothing Then Throw New LispFehler("VIEWSECTION: no view at the point")
            If q.KommtStichwort() Then q.Nächstes()
            Dim punkte As New List(Of Double())
            Do While q.Übrig AndAlso TypeOf q.Anschauen() Is Double()
                punkte.Add(q.Punkt("Specify point"))
            Loop
            If q.Übrig Then q.Nächstes()
            Dim ort = If(q.Übrig AndAlso TypeOf q.Anschauen() Is Double(), q.Punkt("Specify location"), Nothing)
            If ort Is Nothing Then ort = punkte.Last() : punkte.RemoveAt(punkte.Count - 1)
            q.RestVerwerfen()
            Dim name = Buchstabe(d)
            d.mPapier.Anhängen(New Schnittsymbol With {.mPunkte = punkte})
            NeueAnsicht(d, eltern, ort, eltern.NachModell(Mal(Plus(punkte.First(), punkte.Last()), 0.5)), name & "-" & name)
        End Sub

        ''' <summary>VIEWDETAIL _B (_C centre radius | _R corner corner) location "".</summary>
        Private Sub Detail(d As Dokument, q As Eingaben)
            Dim mitte As Double(), größe As Double()
            Do While q.KommtStichwort() AndAlso CStr(q.Anschauen()).TrimStart("_"c).ToUpperInvariant() = "B"
                q.Nächstes()
            Loop
            If CStr(q.Nächstes()).TrimStart("_"c).ToUpperInvariant() = "R" Then
                Dim a = q.Punkt("First corner"), b = q.Punkt("Opposite corner")
                mitte = Mal(Plus(a, b), 0.5) : größe = {Math.Abs(b(0) - a(0)), Math.Abs(b(1) - a(1))}
                d.mPapier.Anhängen(New LwPolylinie({a(0), a(1), b(0), a(1), b(0), b(1), a(0), b(1)}) With {.mGeschlossen = True})
            Else
                mitte = q.Punkt("Center")
                Dim r = q.Zahl("Radius")
                größe = {2 * r, 2 * r}
                d.mPapier.Anhängen(New Kreis(mitte, r))
            End If
            Dim ort = q.Punkt("Specify location")
            q.RestVerwerfen()
            Dim eltern = Fenster(d, mitte)
            If eltern Is Nothing Then Throw New LispFehler("VIEWDETAIL: no view at the point")
            Dim name = Buchstabe(d)
            Dim v = CType(eltern.Duplikat(), Ansichtsfenster)
            v.mBreite = größe(0) : v.mHöhe = größe(1)
            NeueAnsicht(d, v, ort, eltern.NachModell(mitte), name)
        End Sub

        ''' <summary>The mechanical components of the model by name, in the order of their first insertion.</summary>
        Private Function Komponenten(d As Dokument) As List(Of IGrouping(Of String, Blockreferenz))
            Return d.mModell.Liste.OfType(Of Blockreferenz)().Where(Function(b) b.mKomponente <> "").GroupBy(Function(b) b.mKomponente).ToList()
        End Function

        ''' <summary>BMBOM keywords insertion point: the parts list table in the current space.</summary>
        Private Sub Stückliste(d As Dokument, q As Eingaben)
            Do While q.KommtStichwort() : q.Nächstes() : Loop
            Dim p = q.Punkt("Specify insertion point")
            Dim teile = Komponenten(d)
            Dim t As New TabellenElement(9, teile.Count + 2) With {.mEinfüge = p}
            t.mZellen(0)(0) = "Stückliste"
            t.mZellen(1) = {"Nr.", "Name", "Anzahl", "Volumen, mm3", "Dichte", "Masse", "Material", "Norm", "Bemerkung"}
            For i = 0 To teile.Count - 1
                Dim block = teile(i).First().Definition()
                Dim volumen = If(block Is Nothing, 0, block.Liste.OfType(Of Körper)().Sum(Function(k) k.mVolumen))
                t.mZellen(i + 2)(0) = CStr(i + 1)
                t.mZellen(i + 2)(1) = teile(i).Key
                t.mZellen(i + 2)(2) = CStr(teile(i).Count())
                t.mZellen(i + 2)(3) = Math.Round(volumen, 2).ToString(Globalization.CultureInfo.CurrentCulture)
            Next
            d.AktuellerRaum.Anhängen(t)
        End Sub

        ''' <summary>The parts list number of the component whose extents hold the model point; "?" when none.</summary>
        Private Function Nummer(d As Dokument, m As Double()) As String
            Dim teile = Komponenten(d)
            For i = 0 To teile.Count - 1
                For Each b In teile(i)
                    Dim lo As Double() = Nothing, hi As Double() = Nothing
                    b.Hülle(lo, hi)
                    If m(0) >= lo(0) AndAlso m(0) <= hi(0) AndAlso m(1) >= lo(1) AndAlso m(1) <= hi(1) Then Return CStr(i + 1)
                Next
            Next
            Return "?"
        End Function

        Private Sub BallonSetzen(d As Dokument, Pfeil As Double(), Ablage As Double(), Text As String)
            Dim m As New MFührung With {.TextString = Text, .ContentType = AcMLeaderContentType.acBlockContent}
            m.mPunkte.Add(Pfeil) : m.mPunkte.Add(Ablage)
            d.AktuellerRaum.Anhängen(m)
        End Sub

        ''' <summary>BMBALLOON point-on-part balloon-point ""; or _A point-in-viewport polyline-points "".</summary>
        Private Sub Ballon(d As Dokument, q As Eingaben)
            If Not q.KommtStichwort() Then
                Dim p = q.Punkt("Select component"), b = q.Punkt("Specify balloon location")
                q.RestVerwerfen()
                Dim v = Fenster(d, p)
                BallonSetzen(d, p, b, If(v Is Nothing, "?", Nummer(d, v.NachModell(p))))
                Return
            End If
            q.Nächstes()
            Dim ansicht = Fenster(d, q.Punkt("Select viewport"))
            Dim weg As New List(Of Double())
            Do While q.Übrig AndAlso TypeOf q.Anschauen() Is Double()
                weg.Add(q.Punkt("Specify point"))
            Loop
            q.RestVerwerfen()
            If ansicht Is Nothing OrElse weg.Count = 0 Then Return
            ' Each component seen in the viewport, at the middle of its extents.
            Dim gesehen As New List(Of Tuple(Of Double(), String))
            Dim teile = Komponenten(d)
            For i = 0 To teile.Count - 1
                For Each b In teile(i)
                    Dim lo As Double() = Nothing, hi As Double() = Nothing
                    b.Hülle(lo, hi)
                    Dim p = ansicht.NachPapier(Mal(Plus(lo, hi), 0.5))
                    If ansicht.Enthält(p) Then gesehen.Add(Tuple.Create(p, CStr(i + 1)))
                Next
            Next
            ' The balloons share the length of the polyline evenly.
            Dim längen = Enumerable.Range(0, weg.Count - 1).Select(Function(i) Abstand(weg(i), weg(i + 1))).ToList()
            Dim gesamt = längen.Sum()
            For k = 0 To gesehen.Count - 1
                Dim s = gesamt * (k + 0.5) / gesehen.Count, j = 0
                Do While j < längen.Count - 1 AndAlso s > längen(j)
                    s -= längen(j) : j += 1
                Loop
                Dim ablage = If(längen.Count = 0, weg(0), Plus(weg(j), Mal(Minus(weg(j + 1), weg(j)), If(längen(j) < Eps, 0, s / längen(j)))))
                BallonSetzen(d, gesehen(k).Item1, ablage, gesehen(k).Item2)
            Next
        End Sub

    End Module

End Namespace
