' Stand-in for BricsCAD: what the 3D machining features and the tools use beyond plain drawing.
' Commands: EXTRUDE (height or _P path) and SWEEP (the profile is deleted, the path stays); UNION;
' -LAYER/LAYER (_S, _M, _ON, _OFF); TEXT; TXTEXP (the outlines of the glyphs of the style's font
' become closed polylines); REGION (closed curves, 3D faces and closed loops of open curves become
' regions); OFFSET (of polylines); 3DFACE; DMSTITCH (regions joined into one);
' WBLOCK and DXFOUT (files that
' Documents.Open reads back); PURGE (as PurgeAll); BMFORM (the selection becomes a component, with
' _E also written to a drawing file); PNGOUT (a top view of the model as PNG); UCS _F (the box face
' of a solid nearest to the picked point). Members: Acad3DSolid.SliceSolid and
' AcadDocument.PurgeAll.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports BricscadDb

Namespace BricscadStandIn

    Friend Module Befehle3D

        ''' <summary>Carries out command n when it is one of those above; False for any other command.</summary>
        Friend Function Ausführen(d As Dokument, n As String, q As Eingaben) As Boolean
            Select Case n
                Case "EXTRUDE" : Extrudieren(q, False)
                Case "SWEEP" : Extrudieren(q, True)
                Case "UNION" : Vereinigen(q)
                Case "-LAYER", "LAYER" : Ebenen(d, q)
                Case "TEXT" : TextSetzen(d, q)
                Case "TXTEXP" : TextAuflösen(q)
                Case "REGION" : Regionen(q)
                Case "OFFSET" : Versetzen(q)
                Case "3DFACE" : Fläche3DZeichnen(d, q)
                Case "DMSTITCH" : Nähen(q)
                Case "BMFORM" : Formen(d, q)
                Case "PNGOUT" : Bildausgabe(d, q.Text("File name"))
                Case "WBLOCK", "-WBLOCK" : Schreiben(d, q)
                Case "DXFOUT" : DxfAusgabe(d, q.Text("File name"))
                Case "PURGE", "-PURGE"
                    q.RestVerwerfen()
                    d.PurgeAll()
                Case Else : Return False
            End Select
            Return True
        End Function

        ''' <summary>EXTRUDE regions "" (_P path | height); SWEEP regions "" path.</summary>
        Private Sub Extrudieren(q As Eingaben, Pfad As Boolean)
            Dim profile = q.Auswahl().OfType(Of Region)().ToList()
            Dim weg As Element = Nothing
            Dim höhe As Double = 0
            If Not Pfad AndAlso q.KommtStichwort() Then
                If CStr(q.Nächstes()).TrimStart("_"c).ToUpperInvariant() = "P" Then weg = q.Objekt("Select extrusion path")
            ElseIf Pfad Then
                weg = q.Objekt("Select sweep path")
            Else
                höhe = q.Zahl("Height of extrusion")
            End If
            For Each r In profile
                Dim k As Körper
                If weg Is Nothing Then
                    k = r.Raum.AddExtrudedSolid(r, höhe, 0)
                Else
                    k = r.Raum.AddExtrudedSolidAlongPath(r, weg)
                    If TypeOf weg Is Helix Then k.mVolumen = r.mFläche * Wendellänge(CType(weg, Helix))
                End If
                k.mLayer = r.mLayer
                r.Delete()
            Next
        End Sub

        Private Function Wendellänge(h As Helix) As Double
            Dim höhe = Abstand(h.mBasis, h.mAchsEnde)
            Dim umfang = Math.PI * (h.mRadiusUnten + h.mRadiusOben)
            Return Math.Sqrt((umfang * h.mWindungen) ^ 2 + höhe ^ 2)
        End Function

        ''' <summary>UNION solids "": every other solid is joined to the first.</summary>
        Private Sub Vereinigen(q As Eingaben)
            Dim körper = q.Auswahl().OfType(Of Körper)().ToList()
            For Each k In körper.Skip(1)
                körper(0).Boolean(AcBooleanType.acUnion, k)
            Next
        End Sub

        ''' <summary>-LAYER: _S name (current), _M name (made and current), _ON/_OFF names [_Y|_N]; "" ends.</summary>
        Private Sub Ebenen(d As Dokument, q As Eingaben)
            Do While q.Übrig
                Dim opt = q.Text("Layer option").Trim().TrimStart("_"c).ToUpperInvariant()
                If opt = "" Then Exit Do
                Select Case opt
                    Case "S", "M"
                        Dim name = q.Text("Layer name")
                        Dim l = d.mEbenen.Suchen(name)
                        If l Is Nothing AndAlso opt = "M" Then l = d.mEbenen.Hinzu(New Ebene(name))
                        If l IsNot Nothing Then d.mAktiveEbene = l
                    Case "ON", "OFF"
                        For Each name In q.Text("Layer names").Split(","c)
                            Dim l = d.mEbenen.Suchen(name.Trim())
                            If l IsNot Nothing Then l.LayerOn = (opt = "ON")
                        Next
                        If q.KommtStichwort() Then q.Nächstes()
                End Select
            Loop
        End Sub

        ''' <summary>TEXT point [height, when the style has none] rotation text, in the current style.</summary>
        Private Sub TextSetzen(d As Dokument, q As Eingaben)
            Dim p = q.Punkt("Start point of text")
            Dim höhe = d.mAktiverTextstil.Height
            If höhe <= 0 Then höhe = q.Zahl("Height of text")
            Dim drehung = q.Zahl("Rotation angle of text", p)
            Dim t = d.AktuellerRaum.Anhängen(New Text With {.mText = q.Text("Text"), .mEinfüge = p, .mAusrichtPunkt = Kopie(p), .mHöhe = höhe})
            t.mDrehung = drehung * Math.PI / 180
            t.mNormale = d.KS.Z
        End Sub

        ''' <summary>
        ''' TXTEXP texts "": each closed outline of each glyph (font of the current text style, its
        ''' width factor and slant; the cap height is the text height, on its baseline) becomes a closed
        ''' polyline on the text's layer; the text is deleted.
        ''' </summary>
        Private Sub TextAuflösen(q As Eingaben)
            Dim stil = Sitzung.Dokument.mAktiverTextstil
            For Each t In q.Auswahl().OfType(Of Text)().ToList()
                Dim familie As FontFamily
                Try
                    familie = New FontFamily(If(stil.Schrift = "", "Arial", stil.Schrift))
                Catch ex As ArgumentException
                    familie = FontFamily.GenericSansSerif
                End Try
                ' The outlines are taken at a large size, where the font is not snapped to pixels,
                ' and scaled down; cap height and baseline come from the glyph "H".
                Const Em As Single = 1000
                Dim h As RectangleF
                Using pfad As New GraphicsPath
                    pfad.AddString("H", familie, FontStyle.Regular, Em, New PointF(0, 0), StringFormat.GenericTypographic)
                    h = pfad.GetBounds()
                End Using
                Dim f = t.mHöhe / h.Height
                Dim lage = t.Lage(1, 1, 1)
                Using g As New GraphicsPath
                    g.AddString(t.mText, familie, FontStyle.Regular, Em, New PointF(0, 0), StringFormat.GenericTypographic)
                    g.Flatten(Nothing, Em / 500)
                    If g.PointCount = 0 Then Continue For
                    Dim pts = g.PathPoints, typen = g.PathTypes
                    Dim zug As New List(Of Double())
                    For i = 0 To pts.Length - 1
                        If (typen(i) And 7) = 0 AndAlso zug.Count > 0 Then Umriss(t, zug)
                        Dim y = (h.Bottom - pts(i).Y) * f
                        zug.Add(lage.Punkt({pts(i).X * f * stil.Width + y * Math.Tan(stil.ObliqueAngle), y, 0}))
                    Next
                    Umriss(t, zug)
                End Using
                t.Delete()
            Next
        End Sub

        Private Sub Umriss(t As Text, zug As List(Of Double()))
            If zug.Count > 2 Then
                Dim p = t.Raum.Anhängen(New Polylinie3D With {.mGeschlossen = True, .mPunkte = New List(Of Double())(zug)})
                p.mLayer = t.mLayer
            End If
            zug.Clear()
        End Sub

        ''' <summary>
        ''' OFFSET distance, then polyline and side point pairs up to "": a copy of each polyline at
        ''' the distance on the side of the point (vertices on the bisectors of their segments, bulges
        ''' kept), appended after the last entity.
        ''' </summary>
        Private Sub Versetzen(q As Eingaben)
            Dim abst = q.Zahl("Offset distance")
            Do While q.Übrig
                Dim w = q.Nächstes()
                Dim p = TryCast(w, LwPolylinie)
                If p Is Nothing Then Exit Do
                Dim seite = WeltNachOcs(q.Punkt("Specify point on side to offset"), p.mNormale)
                Dim n = p.mPunkte.Count, offen = Not p.mGeschlossen
                ' Direction of each segment at its start and its end (an arc turns by its angle).
                Dim anf As New List(Of Double()), ende As New List(Of Double()), nah = 0, best = Double.MaxValue
                For i = 0 To If(offen, n - 2, n - 1)
                    Dim a = p.mPunkte(i), b = p.mPunkte((i + 1) Mod n)
                    Dim sehne = Winkel(b(0) - a(0), b(1) - a(1)), halb = 2 * Math.Atan(p.mBulges(i))
                    anf.Add({Math.Cos(sehne - halb), Math.Sin(sehne - halb)})
                    ende.Add({Math.Cos(sehne + halb), Math.Sin(sehne + halb)})
                    Dim l2 = (b(0) - a(0)) ^ 2 + (b(1) - a(1)) ^ 2
                    Dim t = If(l2 < Eps, 0, Math.Max(0, Math.Min(1, ((seite(0) - a(0)) * (b(0) - a(0)) + (seite(1) - a(1)) * (b(1) - a(1))) / l2)))
                    Dim dd = (seite(0) - a(0) - t * (b(0) - a(0))) ^ 2 + (seite(1) - a(1) - t * (b(1) - a(1))) ^ 2
                    If dd < best Then best = dd : nah = i
                Next
                Dim c = p.mPunkte(nah), e = p.mPunkte((nah + 1) Mod n)
                Dim f = If((e(0) - c(0)) * (seite(1) - c(1)) - (e(1) - c(1)) * (seite(0) - c(0)) >= 0, abst, -abst)
                Dim neu = CType(p.Duplikat(), LwPolylinie)
                For i = 0 To n - 1
                    Dim t1 = If(i > 0 OrElse Not offen, ende((i + anf.Count - 1) Mod anf.Count), Nothing)
                    Dim t2 = If(i < anf.Count, anf(i), Nothing)
                    If t1 Is Nothing Then t1 = t2
                    If t2 Is Nothing Then t2 = t1
                    Dim n1 = {-t1(1), t1(0)}, n2 = {-t2(1), t2(0)}
                    Dim k = f / (1 + n1(0) * n2(0) + n1(1) * n2(1))
                    neu.mPunkte(i) = {p.mPunkte(i)(0) + k * (n1(0) + n2(0)), p.mPunkte(i)(1) + k * (n1(1) + n2(1))}
                Next
                p.Raum.Anhängen(neu)
            Loop
        End Sub

        ''' <summary>3DFACE corner points up to "" (three or four): a 3D face.</summary>
        Private Sub Fläche3DZeichnen(d As Dokument, q As Eingaben)
            Dim f As New Fläche3D
            Do While q.Übrig AndAlso f.mPunkte.Count < 4
                If TypeOf q.Anschauen() Is String AndAlso CStr(q.Anschauen()) = "" Then Exit Do
                f.mPunkte.Add(q.Punkt("Specify corner"))
            Loop
            q.RestVerwerfen()
            d.AktuellerRaum.Anhängen(f)
        End Sub

        ''' <summary>DMSTITCH regions "": the regions become one (the first takes the edges of the others).</summary>
        Private Sub Nähen(q As Eingaben)
            Dim regionen = q.Auswahl().OfType(Of Region)().ToList()
            For Each r In regionen.Skip(1)
                regionen(0).Boolean(AcBooleanType.acUnion, r)
            Next
        End Sub

        ''' <summary>
        ''' REGION objects "": every closed curve or 3D face becomes a region on its layer and is
        ''' deleted; open curves (lines, arcs, splines, open polylines) joined end to end into a closed
        ''' loop become one region; curves of no closed loop stay.
        ''' </summary>
        Private Sub Regionen(q As Eingaben)
            Dim offen As New List(Of Element)
            For Each e In q.Auswahl()
                Dim zu = (TypeOf e Is Kreis AndAlso Not CType(e, Kreis).IstBogen) OrElse
                         (TypeOf e Is LwPolylinie AndAlso CType(e, LwPolylinie).mGeschlossen) OrElse
                         (TypeOf e Is Polylinie3D AndAlso CType(e, Polylinie3D).mGeschlossen) OrElse TypeOf e Is Fläche3D
                If zu Then
                    Dim r = e.Raum.Anhängen(New Region({e}))
                    r.mLayer = e.mLayer
                    e.Delete()
                ElseIf TypeOf e Is Linie OrElse TypeOf e Is Kreis OrElse TypeOf e Is Spline OrElse TypeOf e Is LwPolylinie Then
                    offen.Add(e)
                End If
            Next
            Dim enden = offen.ToDictionary(Function(e) e, Function(e)
                                                               Dim s = Region.Abtasten(e)
                                                               Return {s(0), s(s.Count - 1)}
                                                           End Function)
            Do While offen.Count > 0
                Dim schleife As New List(Of Element) From {offen(0)}
                Dim anfang = enden(offen(0))(0), ende = enden(offen(0))(1)
                offen.RemoveAt(0)
                Do While Abstand(anfang, ende) > 0.0001
                    ' A copy lying on the last curve (same two ends) is no next edge.
                    Dim letzte = enden(schleife(schleife.Count - 1))
                    Dim i = offen.FindIndex(Function(x) (Abstand(enden(x)(0), ende) <= 0.0001 OrElse Abstand(enden(x)(1), ende) <= 0.0001) AndAlso
                                                Abstand(enden(x)(0), letzte(0)) + Abstand(enden(x)(1), letzte(1)) > 0.0001 AndAlso Abstand(enden(x)(0), letzte(1)) + Abstand(enden(x)(1), letzte(0)) > 0.0001)
                    If i < 0 Then Exit Do
                    ende = If(Abstand(enden(offen(i))(0), ende) <= 0.0001, enden(offen(i))(1), enden(offen(i))(0))
                    schleife.Add(offen(i))
                    offen.RemoveAt(i)
                Loop
                If Abstand(anfang, ende) > 0.0001 OrElse schleife.Count < 2 Then Continue Do
                Dim r As New Region(schleife)
                If r.mFläche < Eps Then Continue Do
                schleife(0).Raum.Anhängen(r).mLayer = schleife(0).mLayer
                For Each e In schleife
                    e.Delete()
                Next
            Loop
        End Sub

        ''' <summary>
        ''' BMFORM objects "" [_E] base point name: the objects become the block "name" (short name of a
        ''' path) with the base point as origin, inserted there; with _E the component is also written to
        ''' the drawing file "name.dwg".
        ''' </summary>
        Private Sub Formen(d As Dokument, q As Eingaben)
            Dim auswahl = q.Auswahl()
            Dim extern = False
            If q.KommtStichwort() Then extern = CStr(q.Nächstes()).TrimStart("_"c).ToUpperInvariant() = "E"
            Dim basis = q.Punkt("Base point")
            Dim name = q.Text("Component name")
            Dim kurz = IO.Path.GetFileNameWithoutExtension(name)
            Dim zurück = Abbildung.Verschiebung(Mal(basis, -1))
            Dim inhalt = auswahl.Select(Function(e)
                                            Dim k = e.Duplikat()
                                            k.Abbilden(zurück)
                                            Return k
                                        End Function).ToList()
            If extern Then Sitzung.WblockSpeichern(If(name.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase), name, name & ".dwg"), inhalt)
            Dim block = d.mBlöcke.Suchen(kurz)
            If block Is Nothing Then block = d.mBlöcke.Hinzu(New Raum(kurz))
            For Each e In inhalt
                block.Anhängen(e.Duplikat())
            Next
            For Each e In auswahl
                If Not e.mGelöscht Then e.Delete()
            Next
            d.AktuellerRaum.Anhängen(New Blockreferenz With {.mBlock = kurz, .mEinfüge = basis, .mNormale = {0, 0, 1}})
        End Sub

        ''' <summary>
        ''' WBLOCK file "" base point objects "": the objects are written to the drawing file, which
        ''' Documents.Open then reads. They stay in the drawing (the command erases them, and the
        ''' program brings them back with OOPS at once).
        ''' </summary>
        Private Sub Schreiben(d As Dokument, q As Eingaben)
            Dim datei = q.Text("File name")
            Dim block = q.Text("Block name")
            Dim basis = q.Punkt("Base point")
            Dim auswahl = q.Auswahl()
            Dim zurück = Abbildung.Verschiebung(Mal(basis, -1))
            Sitzung.WblockSpeichern(datei, auswahl.Select(Function(e)
                                                              Dim k = e.Duplikat()
                                                              k.Abbilden(zurück)
                                                              Return k
                                                          End Function).ToList())
        End Sub

        ''' <summary>
        ''' DXFOUT file precision: the model as a DXF file (ENTITIES with type, handle and layer of each
        ''' entity); Documents.Open reads it back with its entities.
        ''' </summary>
        Private Sub DxfAusgabe(d As Dokument, Datei As String)
            Dim elemente = d.mModell.Liste.Select(Function(e) e.Duplikat()).ToList()
            Sitzung.WblockSpeichern(Datei, elemente)
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("  0").AppendLine("SECTION").AppendLine("  2").AppendLine("ENTITIES")
            For Each e In d.mModell.Liste
                sb.AppendLine("  0").AppendLine(e.DxfName).AppendLine("  5").AppendLine(CStr(e.Handle)).AppendLine("  8").AppendLine(e.mLayer)
            Next
            sb.AppendLine("  0").AppendLine("ENDSEC").AppendLine("  0").AppendLine("EOF")
            IO.File.WriteAllText(Datei, sb.ToString())
        End Sub

        ''' <summary>PNGOUT file: the model seen from above (outlines of every entity) as a PNG image.</summary>
        Friend Sub Bildausgabe(d As Dokument, Datei As String)
            Dim elemente = d.mModell.Liste.ToList()
            Using bild As New Bitmap(400, 300)
                Using g = Graphics.FromImage(bild)
                    g.Clear(Color.White)
                    Dim alle = elemente.SelectMany(Function(e) e.Hüllpunkte()).ToList()
                    If alle.Count > 0 Then
                        Dim x0 = alle.Min(Function(p) p(0)), y0 = alle.Min(Function(p) p(1))
                        Dim spanne = Math.Max(Math.Max(alle.Max(Function(p) p(0)) - x0, alle.Max(Function(p) p(1)) - y0), 0.000001)
                        Dim f = 280 / spanne
                        Dim Lage = Function(w As Double()) New PointF(CSng(10 + (w(0) - x0) * f), CSng(290 - (w(1) - y0) * f))
                        For Each e In elemente
                            Dim pts = e.Hüllpunkte()
                            Dim lo = Lage({pts.Min(Function(w) w(0)), pts.Max(Function(w) w(1))})
                            Dim hi = Lage({pts.Max(Function(w) w(0)), pts.Min(Function(w) w(1))})
                            g.DrawRectangle(Pens.Black, lo.X, lo.Y, Math.Max(hi.X - lo.X, 1), Math.Max(hi.Y - lo.Y, 1))
                        Next
                    End If
                End Using
                bild.Save(Datei, Imaging.ImageFormat.Png)
            End Using
        End Sub

        ''' <summary>UCS _F: the picked solid's box face nearest to the picked point; origin there, Z pointing out.</summary>
        Friend Sub Fläche(d As Dokument, q As Eingaben)
            Dim w = q.Anschauen()
            Dim p As Double() = Nothing
            Dim e As Element
            If Eingaben.IstPause(w) Then
                q.Nächstes()
                e = Sitzung.ElementAntwort(d, "Select face of solid", p)
                If e Is Nothing Then Throw New AbbruchAusnahme()
            Else
                e = q.Objekt("Select face of solid")
                p = e.Hüllpunkte()(0)
            End If
            Dim lo As Double() = Nothing, hi As Double() = Nothing
            e.Hülle(lo, hi)
            Dim best = 0, abst = Double.MaxValue
            For i = 0 To 5
                Dim a = Math.Abs(p(i Mod 3) - If(i < 3, lo, hi)(i Mod 3))
                If a < abst Then abst = a : best = i
            Next
            Dim n As Double() = {0, 0, 0}
            n(best Mod 3) = If(best < 3, -1, 1)
            Dim o = Kopie(p)
            o(best Mod 3) = If(best < 3, lo, hi)(best Mod 3)
            Dim ax As Double() = Nothing, ay As Double() = Nothing
            OcsAchsen(n, ax, ay)
            d.KS.Setzen(o, ax, ay)
            q.RestVerwerfen()
        End Sub

    End Module

    Partial Public Class Körper

        ''' <summary>
        ''' Cuts the solid at the plane through the three points. The part on the side of the normal
        ''' (P2-P1)×(P3-P1) stays this solid; with Negative the other part is returned as a new solid,
        ''' else it is dropped. The volume is shared out as the box of the solid is; Nothing when the
        ''' plane misses the solid.
        ''' </summary>
        Public Function SliceSolid(Point1 As Object, Point2 As Object, point3 As Object, Negative As Boolean) As Körper
            Prüfen()
            Dim a = Pkt(Point1)
            Dim n = Kreuz(Minus(Pkt(Point2), a), Minus(Pkt(point3), a))
            If Länge(n) < Eps Then Throw Fehler.Ungültig("plane points")
            n = Einheit(n)
            Dim lo As Double() = Nothing, hi As Double() = Nothing
            Hülle(lo, hi)
            Dim ecken = Quader(lo, hi)
            Dim seite = ecken.Select(Function(c) Skalar(Minus(c, a), n)).ToList()
            If seite.All(Function(s) s > -Eps) OrElse seite.All(Function(s) s < Eps) Then Return Nothing
            Dim oben As New List(Of Double()), unten As New List(Of Double())
            For i = 0 To ecken.Count - 1
                If seite(i) > -Eps Then oben.Add(ecken(i))
                If seite(i) < Eps Then unten.Add(ecken(i))
            Next
            For i = 0 To ecken.Count - 1
                For j = i + 1 To ecken.Count - 1
                    Dim si = Skalar(Minus(ecken(i), a), n), sj = Skalar(Minus(ecken(j), a), n)
                    Dim gleich = Enumerable.Range(0, 3).Count(Function(k) ecken(i)(k) = ecken(j)(k)) = 2
                    If gleich AndAlso si * sj < 0 Then
                        Dim s = Plus(ecken(i), Mal(Minus(ecken(j), ecken(i)), si / (si - sj)))
                        oben.Add(s) : unten.Add(s)
                    End If
                Next
            Next
            ' The share of the box on the side of the normal, counted on a grid.
            Const Teile = 20
            Dim innen = 0
            For ix = 0 To Teile - 1
                For iy = 0 To Teile - 1
                    For iz = 0 To Teile - 1
                        Dim g = {lo(0) + (hi(0) - lo(0)) * (ix + 0.5) / Teile, lo(1) + (hi(1) - lo(1)) * (iy + 0.5) / Teile, lo(2) + (hi(2) - lo(2)) * (iz + 0.5) / Teile}
                        If Skalar(Minus(g, a), n) >= 0 Then innen += 1
                    Next
                Next
            Next
            Dim anteil = innen / Teile ^ 3
            Dim rest As New Körper(mArt & "/slice", mVolumen * (1 - anteil), unten)
            rest.mLayer = mLayer
            mVolumen *= anteil
            mArt &= "/slice"
            mPunkte = oben
            If Not Negative Then Return Nothing
            Return Raum.Anhängen(rest)
        End Function

    End Class

    Partial Public Class Dokument

        ''' <summary>
        ''' Deletes block definitions no block reference names and layers no entity is on (not 0,
        ''' Defpoints or the current layer). One pass, as the command: a block that is only used inside
        ''' a purged block goes with the next pass.
        ''' </summary>
        Public Sub PurgeAll()
            Dim räume = mBlöcke.Liste.ToList()
            Dim benutzt = räume.SelectMany(Function(r) r.Liste).OfType(Of Blockreferenz)().Select(Function(b) b.mBlock).ToList()
            For Each r In räume
                If r IsNot mModell AndAlso r IsNot mPapier AndAlso Not benutzt.Contains(r.mName, StringComparer.OrdinalIgnoreCase) Then
                    mBlöcke.Liste.Remove(r)
                    Sitzung.Notieren("  purged block " & r.mName)
                End If
            Next
            Dim ebenen = mBlöcke.Liste.SelectMany(Function(r) r.Liste).Select(Function(e) e.mLayer).ToList()
            For Each l In mEbenen.Liste.ToList()
                If l.mName <> "0" AndAlso Not String.Equals(l.mName, "Defpoints", StringComparison.OrdinalIgnoreCase) AndAlso
                   l IsNot mAktiveEbene AndAlso Not ebenen.Contains(l.mName, StringComparer.OrdinalIgnoreCase) Then
                    mEbenen.Liste.Remove(l)
                    Sitzung.Notieren("  purged layer " & l.mName)
                End If
            Next
        End Sub

    End Class

End Namespace
