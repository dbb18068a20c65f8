' Stand-in for BricsCAD: the command line. Every string sent is logged; LISP in it is evaluated;
' the commands whose results the program reads back are carried out plainly (UCS, -INSERT/INSERT,
' BMINSERT, ROTATE, MOVE, ERASE, EXPLODE, HELIX, MLEADER, MLEADEREDITEXT, TABLE, the dimension commands of
' Bemaszen.vb, a system variable as command, a command defined in LISP as C:name), every other
' command is only logged. BeginCommand/EndCommand are raised around each
' command, EndLisp after each LISP expression. An input PAUSE with no queued answer cancels like
' ESC: the rest is dropped and ERRNO becomes -3. UNDO (_M, _B) is carried out in Zurueck.vb.
Imports BricscadDb

Namespace BricscadStandIn

    ''' <summary>The inputs of one command line or (command ...) call, read one after the other.</summary>
    Friend Class Eingaben
        Private ReadOnly Doc As Dokument
        Private ReadOnly Roh As List(Of Object)
        Private i As Integer

        Friend Sub New(d As Dokument, Werte As List(Of Object))
            Doc = d : Roh = Werte
        End Sub

        Friend ReadOnly Property Übrig As Boolean
            Get
                Return i < Roh.Count
            End Get
        End Property

        Friend ReadOnly Property KommtCode As Boolean
            Get
                Return Übrig AndAlso TypeOf Roh(i) Is LispCode
            End Get
        End Property

        Friend Function Nächstes() As Object
            If Not Übrig Then Return Nothing
            Dim w = Roh(i)
            i += 1
            If TypeOf w Is LispCode Then w = Lisp.Auswerten(Doc, CType(w, LispCode).Ausdruck)
            Return Lisp.AlsWert(w)
        End Function

        Friend Function Anschauen() As Object
            If Not Übrig Then Return Nothing
            Return If(TypeOf Roh(i) Is LispCode, Nothing, Lisp.AlsWert(Roh(i)))
        End Function

        ''' <summary>The next input; when the line has run out, the command asks its user (PAUSE).</summary>
        Private Function Holen() As Object
            If Not Übrig Then Return PauseMarke.Instanz
            Return Nächstes()
        End Function

        Friend Sub RestVerwerfen()
            Do While Übrig
                Nächstes()
            Loop
        End Sub

        Private Shared ReadOnly Fänge As String() = {"NON", "NONE", "END", "ENDP", "MID", "CEN", "INT", "NEA", "PER", "QUA", "TAN", "NOD", "INS", "APP"}

        Friend Shared Function IstPause(w As Object) As Boolean
            Return TypeOf w Is PauseMarke OrElse (TypeOf w Is String AndAlso CStr(w) = "\")
        End Function

        ''' <summary>A point in world coordinates (given in the current UCS); PAUSE takes it from the answer queue.</summary>
        Friend Function Punkt(Aufforderung As String) As Double()
            Do
                Dim w = Holen()
                ' An object snap override such as _END or _MID is dropped here, and the point that
                ' follows is used exactly as given, whereas BricsCAD snaps that point to the named
                ' geometry of the object under it.
                If TypeOf w Is String AndAlso Fänge.Contains(CStr(w).Trim().TrimStart("_"c).ToUpperInvariant()) Then Continue Do
                Dim p As Double()
                If IstPause(w) Then
                    Dim a = Sitzung.Nehmen(Aufforderung)
                    If a Is Nothing OrElse a.Art <> AntwortArt.Punkt Then Throw New AbbruchAusnahme()
                    p = a.Punkt
                ElseIf TypeOf w Is Double() Then
                    p = CType(w, Double())
                ElseIf TypeOf w Is String AndAlso TextAlsPunkt(CStr(w)) IsNot Nothing Then
                    p = TextAlsPunkt(CStr(w))
                Else
                    Throw New LispFehler(Aufforderung & ": point expected")
                End If
                Doc.Variablen.LetzterPunkt(p)
                Return Doc.KS.NachWelt(p)
            Loop
        End Function

        ''' <summary>A number; PAUSE takes it from the queue, where a point counts as the angle (degrees) from Basis.</summary>
        Friend Function Zahl(Aufforderung As String, Optional Basis As Double() = Nothing) As Double
            Dim w = Holen()
            If IstPause(w) Then
                Dim a = Sitzung.Nehmen(Aufforderung)
                If a Is Nothing Then Throw New AbbruchAusnahme()
                If a.Art = AntwortArt.Zahl Then Return a.Zahl
                If a.Art = AntwortArt.Punkt AndAlso Basis IsNot Nothing Then
                    Dim b = Doc.KS.VonWelt(Basis)
                    Return Winkel(a.Punkt(0) - b(0), a.Punkt(1) - b(1)) * 180 / Math.PI
                End If
                Throw New AbbruchAusnahme()
            End If
            Dim z As Double
            If TypeOf w Is Integer OrElse TypeOf w Is Double OrElse TypeOf w Is Short Then Return CDbl(w)
            If TypeOf w Is String AndAlso TextAlsZahl(CStr(w), z) Then Return z
            Throw New LispFehler(Aufforderung & ": number expected")
        End Function

        Friend Function Text(Aufforderung As String) As String
            Dim w = Holen()
            If IstPause(w) Then
                Dim a = Sitzung.Nehmen(Aufforderung)
                If a Is Nothing Then Throw New AbbruchAusnahme()
                Return a.Text
            End If
            If w Is Nothing Then Return ""
            Return Convert.ToString(w, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Objects up to "" (or the end): entity names, selection sets, "_L", "_ALL", PAUSE (queue).</summary>
        Friend Function Auswahl() As List(Of Element)
            Dim r As New List(Of Element)
            Do While Übrig
                Dim w = Nächstes()
                If TypeOf w Is Element Then
                    r.Add(CType(w, Element))
                ElseIf TypeOf w Is LispAuswahl Then
                    r.AddRange(CType(w, LispAuswahl).Elemente)
                ElseIf IstPause(w) Then
                    r.AddRange(Sitzung.AuswahlAntwort(New Filter))
                ElseIf TypeOf w Is String Then
                    Dim t = CStr(w).Trim().TrimStart("_"c).ToUpperInvariant()
                    If t = "" Then Exit Do
                    If t = "L" OrElse t = "LAST" Then r.Add(Doc.AktuellerRaum.Liste.LastOrDefault())
                    If t = "ALL" Then r.AddRange(Doc.AktuellerRaum.Liste)
                ElseIf w Is Nothing Then
                    Exit Do
                End If
            Loop
            Return r.Where(Function(e) e IsNot Nothing).Distinct().ToList()
        End Function

        Friend Function Objekt(Aufforderung As String) As Element
            Dim w = Holen()
            If TypeOf w Is Element Then Return CType(w, Element)
            If TypeOf w Is LispAuswahl AndAlso CType(w, LispAuswahl).Elemente.Count > 0 Then Return CType(w, LispAuswahl).Elemente(0)
            Dim amPunkt = If(TypeOf w Is Double(), Am(Doc.KS.NachWelt(CType(w, Double()))), Nothing)
            If amPunkt IsNot Nothing Then Return amPunkt
            If IstPause(w) Then
                Dim p As Double() = Nothing
                Dim e = Sitzung.ElementAntwort(Doc, Aufforderung, p)
                If e Is Nothing Then Throw New AbbruchAusnahme()
                Return e
            End If
            Throw New LispFehler(Aufforderung & ": object expected")
        End Function

        ''' <summary>A point given where an object is asked picks the line, circle or arc of the current space through it (world).</summary>
        Private Function Am(p As Double()) As Element
            For Each e In Doc.AktuellerRaum.Liste
                Dim l = TryCast(e, Linie), k = TryCast(e, Kreis)
                Dim abst = Double.MaxValue
                If l IsNot Nothing Then
                    Dim r = Minus(l.mEnde, l.mStart)
                    abst = Abstand(p, Plus(l.mStart, Mal(r, Math.Max(0, Math.Min(1, Skalar(Minus(p, l.mStart), r) / Math.Max(Skalar(r, r), Eps))))))
                ElseIf k IsNot Nothing Then
                    Dim v = Minus(p, k.mMitte), h = Skalar(v, k.mNormale)
                    abst = Math.Sqrt(h * h + (Länge(Minus(v, Mal(k.mNormale, h))) - k.mRadius) ^ 2)
                End If
                ' An object counts as picked only when the point lies within 0.000001 of it, and
                ' only lines, circles and arcs are tried, whereas BricsCAD takes any selectable
                ' entity inside the pickbox aperture.
                If abst < 0.000001 Then Return e
            Next
            Return Nothing
        End Function

        ''' <summary>True when the next input is a keyword (a text starting with "_" that is no point).</summary>
        Friend Function KommtStichwort() As Boolean
            Dim w = Anschauen()
            Return TypeOf w Is String AndAlso CStr(w).StartsWith("_") AndAlso Not Fänge.Contains(CStr(w).TrimStart("_"c).ToUpperInvariant())
        End Function
    End Class

    Friend Module Befehle

        ''' <summary>SendCommand: the text as typed on the command line (newlines end inputs, a space too outside strings).</summary>
        Friend Sub Senden(d As Dokument, Text As String)
            Sitzung.Notieren("SendCommand: " & Text)
            Dim rein = Text.Replace(ChrW(27), "")
            If rein.Trim() = "" Then Return
            Try
                Abarbeiten(d, New Eingaben(d, Zerlegen(rein)), True)
            Catch ex As AbbruchAusnahme
                d.Variablen.Schreiben("ERRNO", -3)
                Sitzung.Notieren("  *Cancel*")
            Catch ex As LispFehler
                Sitzung.Notieren("  error: " & ex.Message)
            End Try
        End Sub

        ''' <summary>(command ...) and (vl-cmdf ...): the evaluated arguments as inputs.</summary>
        Friend Sub AusLisp(d As Dokument, Werte As List(Of Object))
            Abarbeiten(d, New Eingaben(d, Werte), False)
        End Sub

        Private Sub Abarbeiten(d As Dokument, q As Eingaben, Befehlszeile As Boolean)
            Do While q.Übrig
                If Befehlszeile AndAlso q.KommtCode Then
                    q.Nächstes()
                    Sitzung.LispEndet()
                    Continue Do
                End If
                Dim w = q.Nächstes()
                If TypeOf w Is String AndAlso CStr(w).Trim() <> "" Then Ausführen(d, CStr(w).Trim(), q)
            Loop
        End Sub

        Private Function Zerlegen(Text As String) As List(Of Object)
            Dim r As New List(Of Object)
            If Text.Contains(vbLf) Then
                For Each zeile In Text.Replace(vbCr, "").Split(CChar(vbLf))
                    Dim z = zeile.Trim()
                    If z.StartsWith("(") Then
                        r.AddRange(Zerlegen(z))
                    ElseIf z.Length >= 2 AndAlso z.StartsWith("""") AndAlso z.EndsWith("""") Then
                        r.Add(z.Substring(1, z.Length - 2))
                    ElseIf z <> "" Then
                        r.Add(z)
                    End If
                Next
                Return r
            End If
            Dim pos = 0
            Do While pos < Text.Length
                Dim c = Text(pos)
                If Char.IsWhiteSpace(c) Then
                    pos += 1
                ElseIf c = "("c Then
                    Dim leser As New LispLeser(Text, pos)
                    r.Add(New LispCode With {.Ausdruck = leser.Lesen()})
                    pos = leser.Pos
                ElseIf c = """"c Then
                    Dim leser As New LispLeser(Text, pos)
                    r.Add(leser.Zeichenkette())
                    pos = leser.Pos
                Else
                    Dim start = pos
                    Do While pos < Text.Length AndAlso Not Char.IsWhiteSpace(Text(pos))
                        pos += 1
                    Loop
                    r.Add(Text.Substring(start, pos - start))
                End If
            Loop
            Return r
        End Function

        Private Sub Ausführen(d As Dokument, Befehl As String, q As Eingaben)
            Dim n = Befehl.TrimStart("_"c, "."c).ToUpperInvariant()
            Sitzung.Notieren("Command " & n)
            Sitzung.BefehlBeginnt(n)
            Dim c As Object = Nothing
            If Sitzung.Lisp.TryGetValue("C:" & n, c) AndAlso TypeOf c Is LispFunktion Then
                ' A command defined in LISP: its function runs; EndLisp follows EndCommand.
                Lisp.Auswerten(d, New List(Of Object) From {New LispSymbol("C:" & n)})
                Sitzung.BefehlEndet(n)
                Sitzung.LispEndet()
                Return
            End If
            Select Case n
                Case "UCS" : Bks(d, q)
                Case "UNDO" : d.Zurück(q.Text("UNDO option"))
                Case "-INSERT", "INSERT" : Einfügen(d, q, False)
                Case "BMINSERT" : Einfügen(d, q, True)
                Case "ROTATE" : Drehen(d, q)
                Case "MOVE" : Schieben(d, q)
                Case "ERASE" : For Each e In q.Auswahl() : If Not e.mGelöscht Then e.Delete()
                    Next
                Case "EXPLODE" : Auflösen(d, q)
                Case "HELIX" : Wendel(d, q)
                Case "MLEADER" : Führung(d, q)
                Case "TABLE", "-TABLE" : d.AktuellerRaum.Anhängen(New TabellenElement(CInt(q.Zahl("columns")), CInt(q.Zahl("rows"))) With {.mEinfüge = q.Punkt("insertion point")})
                Case "DIMLINEAR", "DIMALIGNED", "DIMRADIUS", "DIMDIAMETER", "DIMANGULAR", "DIMARC", "DIMBASELINE", "DIMCONTINUE"
                    Bemaßen.Befehl(d, n, q)
                Case "MLEADEREDITEXT"
                    Do While q.KommtStichwort() : q.Nächstes() : Loop
                    Do While q.Übrig : q.Punkt("Specify point") : Loop
                Case Else
                    If Befehle3D.Ausführen(d, n, q) OrElse BefehleProjekt.Ausführen(d, n, q) OrElse BefehleAnsicht.Ausführen(d, n, q) Then
                    ElseIf IstVariable(d, n) AndAlso q.Übrig Then
                        d.Variablen.Schreiben(n, q.Nächstes())
                    Else
                        q.RestVerwerfen()
                        Sitzung.Notieren("  (only logged)")
                    End If
            End Select
            Sitzung.BefehlEndet(n)
        End Sub

        Private Function IstVariable(d As Dokument, n As String) As Boolean
            Try
                d.Variablen.Lesen(n)
                Return True
            Catch ex As Runtime.InteropServices.COMException
                Return False
            End Try
        End Function

        ''' <summary>UCS: origin [X axis point [XY plane point]], _W world, _ZA origin and Z axis point, _M new origin, _E aligned to an entity, _V/_P taken as world.</summary>
        Private Sub Bks(d As Dokument, q As Eingaben)
            Dim ks = d.KS
            Dim w = q.Anschauen()
            If TypeOf w Is Double() Then
                Dim o = q.Punkt("origin")
                Dim x = If(TypeOf q.Anschauen() Is Double(), Minus(q.Punkt("point on X axis"), o), ks.X)
                ks.Setzen(o, x, If(TypeOf q.Anschauen() Is Double(), Minus(q.Punkt("point on XY plane"), o), ks.Y))
                Return
            End If
            Dim opt = q.Text("UCS option").Trim().TrimStart("_"c).ToUpperInvariant()
            Select Case opt
                ' Enter giving the world UCS matches BricsCAD, but View and Previous do not:
                ' BricsCAD aligns the UCS with the current view or restores the UCS in use before
                ' the last change, while here both reset to world.
                Case "W", "", "V", "P"
                    ks.Welt()
                Case "ZA"
                    Dim o = q.Punkt("origin"), z = q.Punkt("Z axis point")
                    Dim ax As Double() = Nothing, ay As Double() = Nothing
                    OcsAchsen(Minus(z, o), ax, ay)
                    ks.Setzen(o, ax, ay)
                Case "M", "O"
                    ks.Ursprung = q.Punkt("origin")
                Case "E", "OB"
                    Dim e = q.Objekt("Select object to align UCS")
                    Dim pe = TryCast(e, PlatzElement)
                    If pe IsNot Nothing Then
                        Dim x = pe.Richtung()
                        ks.Setzen(pe.mEinfüge, x, Kreuz(pe.mNormale, x))
                    ElseIf TypeOf e Is Linie Then
                        Dim l = CType(e, Linie)
                        ks.Setzen(l.mStart, Minus(l.mEnde, l.mStart), Kreuz({0, 0, 1}, Minus(l.mEnde, l.mStart)))
                    ElseIf TypeOf e Is LwPolylinie Then
                        ' Origin at the first vertex, X toward the second, Z along the normal.
                        Dim pl = CType(e, LwPolylinie)
                        Dim a = OcsNachWelt({pl.mPunkte(0)(0), pl.mPunkte(0)(1), pl.mErhebung}, pl.mNormale)
                        Dim x = Minus(OcsNachWelt({pl.mPunkte(1)(0), pl.mPunkte(1)(1), pl.mErhebung}, pl.mNormale), a)
                        ks.Setzen(a, x, Kreuz(pl.mNormale, x))
                    ElseIf TypeOf e Is Kreis Then
                        Dim k = CType(e, Kreis)
                        Dim ax As Double() = Nothing, ay As Double() = Nothing
                        OcsAchsen(k.mNormale, ax, ay)
                        ks.Setzen(k.mMitte, ax, ay)
                    Else
                        ks.Setzen(e.Hüllpunkte()(0), ks.X, ks.Y)
                    End If
                Case "F", "FA" : Befehle3D.Fläche(d, q)
                Case "3"
                    Dim o = q.Punkt("origin"), x = q.Punkt("X axis point"), y = q.Punkt("Y axis point")
                    ks.Setzen(o, Minus(x, o), Minus(y, o))
                Case Else
                    Sitzung.Notieren("  UCS option " & opt & " only logged")
                    q.RestVerwerfen()
            End Select
        End Sub

        ''' <summary>-INSERT name [keywords] point xscale yscale rotation; BMINSERT "path" [_N name] [_R degrees] point.</summary>
        Private Sub Einfügen(d As Dokument, q As Eingaben, Mechanik As Boolean)
            Dim name = q.Text("block name")
            Dim drehung As Double = 0, komponente = ""
            Do While q.KommtStichwort()
                ' Every keyword is consumed, but only N and R of BMINSERT have an effect; a
                ' -INSERT option such as Scale or Rotate changes nothing here, unlike BricsCAD,
                ' where it sets that property from the value that follows it.
                Dim opt = CStr(q.Nächstes()).TrimStart("_"c).ToUpperInvariant()
                If Mechanik AndAlso opt = "N" Then
                    komponente = q.Text("name")
                    Sitzung.Notieren("  component name " & komponente)
                ElseIf Mechanik AndAlso opt = "R" Then
                    drehung = q.Zahl("rotation")
                End If
            Loop
            Dim def = d.BlockBeschaffen(name)
            Dim p = q.Punkt("Insertion point")
            Dim sx As Double = 1, sy As Double = 1
            If Not Mechanik Then
                If q.Übrig Then sx = q.Zahl("X scale")
                sy = sx
                If q.Übrig Then sy = q.Zahl("Y scale", p)
                If q.Übrig Then drehung = q.Zahl("rotation", p)
            End If
            Dim xo = WeltNachOcs(d.KS.X, d.KS.Z)
            Dim b As New Blockreferenz With {.mBlock = def.mName, .mEinfüge = p, .mNormale = d.KS.Z, .mSx = sx, .mSy = sy, .mSz = sx,
                                              .mDrehung = Winkel(xo(0), xo(1)) + drehung * Math.PI / 180, .mKomponente = komponente}
            d.AktuellerRaum.Anhängen(b)
        End Sub

        ''' <summary>ROTATE objects "" base angle, or base _R reference new (new angle may be a point).</summary>
        Private Sub Drehen(d As Dokument, q As Eingaben)
            Dim sel = q.Auswahl()
            Dim basis = q.Punkt("Base point")
            Dim winkel As Double
            If q.KommtStichwort() AndAlso CStr(q.Anschauen()).TrimStart("_"c).ToUpperInvariant() = "R" Then
                q.Nächstes()
                Dim bezug = q.Zahl("Reference angle")
                winkel = q.Zahl("New angle", basis) - bezug
            Else
                winkel = q.Zahl("Rotation angle", basis)
            End If
            Dim m = Abbildung.Drehung(basis, d.KS.Z, winkel * Math.PI / 180)
            For Each e In sel
                e.Abbilden(m)
            Next
        End Sub

        Private Sub Schieben(d As Dokument, q As Eingaben)
            Dim sel = q.Auswahl()
            Dim a = q.Punkt("Base point")
            Dim b = If(q.Übrig, q.Punkt("Second point"), Nothing)
            Dim v = If(b Is Nothing, Minus(a, d.KS.Ursprung), Minus(b, a))
            Dim m = Abbildung.Verschiebung(v)
            For Each e In sel
                e.Abbilden(m)
            Next
        End Sub

        Private Sub Auflösen(d As Dokument, q As Eingaben)
            For Each e In q.Auswahl()
                ' Only block references and lightweight polylines are broken up, and any other
                ' selected entity stays as it is, whereas BricsCAD's EXPLODE also breaks up
                ' objects such as dimensions, hatches, regions and multileaders.
                If TypeOf e Is Blockreferenz Then
                    CType(e, Blockreferenz).Explode() : e.Delete()
                ElseIf TypeOf e Is LwPolylinie Then
                    CType(e, LwPolylinie).Explode() : e.Delete()
                End If
            Next
        End Sub

        ''' <summary>HELIX centre base-radius top-radius [_T turns] [_A axis end point | height].</summary>
        Private Sub Wendel(d As Dokument, q As Eingaben)
            Dim c = q.Punkt("Center point of base")
            Dim ru = q.Zahl("Base radius")
            Dim ro = If(q.Übrig, q.Zahl("Top radius"), ru)
            Dim h As New Helix With {.mBasis = c, .mAchsEnde = Plus(c, Mal(d.KS.Z, 1)), .mRadiusUnten = ru, .mRadiusOben = ro}
            Do While q.Übrig
                Dim w = q.Anschauen()
                If q.KommtStichwort() Then
                    Dim opt = CStr(q.Nächstes()).TrimStart("_"c).ToUpperInvariant()
                    If opt = "T" Then h.mWindungen = q.Zahl("Number of turns")
                    If opt = "A" Then h.mAchsEnde = q.Punkt("Axis endpoint")
                    If opt = "H" Then h.mAchsEnde = Plus(c, Mal(d.KS.Z, q.Zahl("Turn height")))
                ElseIf TypeOf w Is Integer OrElse TypeOf w Is Double Then
                    h.mAchsEnde = Plus(c, Mal(d.KS.Z, q.Zahl("Helix height")))
                Else
                    q.Nächstes()
                End If
            Loop
            d.AktuellerRaum.Anhängen(h)
        End Sub

        ''' <summary>MLEADER [keywords] arrowhead point, landing point, then "" (no text).</summary>
        Private Sub Führung(d As Dokument, q As Eingaben)
            Do While q.KommtStichwort() : q.Nächstes() : Loop
            Dim a = q.Punkt("Specify leader arrowhead location")
            Dim b = q.Punkt("Specify leader landing location")
            q.RestVerwerfen()
            Dim m As New MFührung
            m.mPunkte.Add(a) : m.mPunkte.Add(b)
            d.AktuellerRaum.Anhängen(m)
        End Sub

    End Module

End Namespace
