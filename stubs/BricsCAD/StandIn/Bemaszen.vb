' Stand-in for BricsCAD: the dimension commands the program sends (DIMLINEAR, DIMALIGNED, DIMRADIUS,
' DIMDIAMETER, DIMANGULAR, DIMARC, DIMBASELINE, DIMCONTINUE). Each reads its inputs like the CAD
' host, a PAUSE or a run-out line from the answer queue, and adds the dimension to the current
' space, in the plane of the current UCS. An empty input (Enter) where a point or object is asked ends
' the command without one.
Namespace BricscadStandIn

    Friend Module Bemaßen

        Friend Sub Befehl(d As Dokument, Name As String, q As Eingaben)
            Select Case Name
                Case "DIMLINEAR", "DIMALIGNED"
                    If Leer(q) Then Return
                    Dim a = q.Punkt("Specify first extension line origin")
                    Dim b = q.Punkt("Specify second extension line origin")
                    Dim ort = q.Punkt("Specify dimension line location")
                    ' Horizontal and vertical are those of the UCS; the angle is kept in the OCS of its Z axis.
                    Dim ua = d.KS.VonWelt(a), ub = d.KS.VonWelt(b)
                    Dim w = Winkel(ub(0) - ua(0), ub(1) - ua(1))
                    If Name = "DIMLINEAR" Then w = If(Waagerecht(ua, ub, d.KS.VonWelt(ort)), 0, Math.PI / 2)
                    Dim r = WeltNachOcs(d.KS.NachWelt({Math.Cos(w), Math.Sin(w), 0}, True), d.KS.Z)
                    Neu(d, If(Name = "DIMLINEAR", "AcDbRotatedDimension", "AcDbAlignedDimension"), Winkel(r(0), r(1)), a, b, ort)
                Case "DIMRADIUS", "DIMDIAMETER"
                    If Leer(q) Then Return
                    Dim k = TryCast(q.Objekt("Select arc or circle"), Kreis)
                    If k Is Nothing Then q.RestVerwerfen() : Return
                    Dim ort = q.Punkt("Specify dimension line location")
                    Dim r = Mal(Einheit(Minus(ort, k.mMitte)), k.mRadius)
                    If Name = "DIMRADIUS" Then
                        Neu(d, "AcDbRadialDimension", 0, k.mMitte, Plus(k.mMitte, r), ort)
                    Else
                        Neu(d, "AcDbDiametricDimension", 0, Minus(k.mMitte, r), Plus(k.mMitte, r), ort)
                    End If
                Case "DIMANGULAR"
                    If TypeOf q.Anschauen() Is String AndAlso CStr(q.Anschauen()) = "" Then
                        q.Nächstes()
                        Dim s = q.Punkt("Specify angle vertex")
                        Dim a = q.Punkt("Specify first angle endpoint")
                        Dim b = q.Punkt("Specify second angle endpoint")
                        Neu(d, "AcDb3PointAngularDimension", 0, s, a, b, q.Punkt("Specify dimension arc line location"))
                        Return
                    End If
                    If Leer(q) Then Return
                    Dim e = q.Objekt("Select arc, circle, line")
                    If TypeOf e Is Kreis AndAlso CType(e, Kreis).IstBogen Then
                        Dim k = CType(e, Kreis)
                        Neu(d, "AcDb3PointAngularDimension", 0, k.mMitte, k.Hüllpunkte()(0), k.Hüllpunkte()(1), q.Punkt("Specify dimension arc line location"))
                    ElseIf TypeOf e Is Linie Then
                        Dim l2 = TryCast(q.Objekt("Select second line"), Linie)
                        If l2 Is Nothing Then q.RestVerwerfen() : Return
                        Dim l1 = CType(e, Linie)
                        Dim s = Schnitt(l1, l2)
                        If s Is Nothing Then q.RestVerwerfen() : Return
                        Neu(d, "AcDb2LineAngularDimension", 0, s, Fern(l1, s), Fern(l2, s), q.Punkt("Specify dimension arc line location"))
                    Else
                        q.RestVerwerfen()
                    End If
                Case "DIMARC"
                    If Leer(q) Then Return
                    Dim k = TryCast(q.Objekt("Select arc"), Kreis)
                    If k Is Nothing OrElse Not k.IstBogen Then q.RestVerwerfen() : Return
                    Neu(d, "AcDbArcDimension", 0, k.mMitte, k.Hüllpunkte()(0), k.Hüllpunkte()(1), q.Punkt("Specify arc length dimension location"))
                Case "DIMBASELINE", "DIMCONTINUE"
                    ' The base is the last dimension made, or the one picked after _S; each point
                    ' adds one, until Enter.
                    Dim basis = TryCast(d.AktuellerRaum.Liste.LastOrDefault(Function(x) TypeOf x Is Bemaßung AndAlso Not x.mGelöscht), Bemaßung)
                    Do
                        If q.KommtStichwort() AndAlso CStr(q.Anschauen()).TrimStart("_"c).ToUpperInvariant() = "S" Then
                            q.Nächstes()
                            If Leer(q) Then Return
                            basis = TryCast(q.Objekt("Select base dimension"), Bemaßung)
                            Continue Do
                        End If
                        If Leer(q) OrElse basis Is Nothing Then Return
                        Dim p = q.Punkt("Specify second extension line origin")
                        Dim a = If(Name = "DIMBASELINE", basis.mPunkte(0), basis.mPunkte(1))
                        Dim n = {-Math.Sin(basis.mWinkel), Math.Cos(basis.mWinkel), 0}
                        Dim ort = basis.mPunkte(2)
                        If Name = "DIMBASELINE" Then
                            Dim seite = Math.Sign(Skalar(Minus(ort, basis.mPunkte(0)), n))
                            ort = Plus(ort, Mal(n, If(seite = 0, 1, seite) * Linienabstand(d)))
                        End If
                        basis = Neu(d, "AcDbRotatedDimension", basis.mWinkel, a, p, ort)
                    Loop
            End Select
        End Sub

        ''' <summary>True, and the input taken, when the next input is Enter: an empty text in the line or an empty answer to a PAUSE.</summary>
        Private Function Leer(q As Eingaben) As Boolean
            If q.KommtCode Then Return False
            Dim w = q.Anschauen()
            If q.Übrig AndAlso Not Eingaben.IstPause(w) Then
                If TypeOf w Is String AndAlso CStr(w).Trim() = "" Then q.Nächstes() : Return True
                Return False
            End If
            Dim a = Sitzung.Vorschau()
            If a Is Nothing OrElse a.Trim() <> "" Then Return False
            If q.Übrig Then q.Nächstes()
            Sitzung.Nehmen("Enter")
            Return True
        End Function

        Private Function Neu(d As Dokument, Art As String, w As Double, ParamArray Punkte As Double()()) As Bemaßung
            Dim b As New Bemaßung With {.mArt = Art, .mWinkel = w, .mNormale = d.KS.Z}
            b.mPunkte.AddRange(Punkte.Select(Function(p) Kopie(p)))
            Return d.AktuellerRaum.Anhängen(b)
        End Function

        ''' <summary>Horizontal unless the location lies beside the two points rather than above or below them.</summary>
        Private Function Waagerecht(a As Double(), b As Double(), ort As Double()) As Boolean
            Dim neben = ort(0) < Math.Min(a(0), b(0)) OrElse ort(0) > Math.Max(a(0), b(0))
            Dim über = ort(1) < Math.Min(a(1), b(1)) OrElse ort(1) > Math.Max(a(1), b(1))
            If neben <> über Then Return über
            Return Math.Abs(b(0) - a(0)) >= Math.Abs(b(1) - a(1))
        End Function

        Private Function Linienabstand(d As Dokument) As Double
            Try
                Return CDbl(d.Variablen.Lesen("DIMDLI")) * CDbl(d.Variablen.Lesen("DIMSCALE"))
            Catch ex As Runtime.InteropServices.COMException
                Return 3.75
            End Try
        End Function

        ''' <summary>Where the two lines of one plane, extended, meet; Nothing for parallel lines.</summary>
        Private Function Schnitt(l1 As Linie, l2 As Linie) As Double()
            Dim r = Minus(l1.mEnde, l1.mStart), s = Minus(l2.mEnde, l2.mStart)
            Dim n = Kreuz(r, s)
            If Länge(n) < Eps Then Return Nothing
            Dim t = Skalar(Kreuz(Minus(l2.mStart, l1.mStart), s), n) / Skalar(n, n)
            Return Plus(l1.mStart, Mal(r, t))
        End Function

        Private Function Fern(l As Linie, p As Double()) As Double()
            Return If(Abstand(l.mStart, p) > Abstand(l.mEnde, p), l.mStart, l.mEnde)
        End Function

    End Module

End Namespace
