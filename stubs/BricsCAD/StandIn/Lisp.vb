' Stand-in for BricsCAD: a small LISP reader and evaluator for the expressions the program sends
' (defun, lambda, setq, if, while, progn, command/vl-cmdf, getvar/setvar, getpoint, ssget and
' friends, entlast, entget, entmod, strcat, list, point math, trans, vl-sort, vla-sendcommand;
' setpropertyvalue is only logged).
Imports System.Globalization
Imports System.Text

Namespace BricscadStandIn

    Friend Class LispSymbol
        Friend ReadOnly Name As String
        Friend Sub New(n As String)
            Name = n.ToUpperInvariant()
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Friend Class LispPaar
        Friend A As Object, B As Object
    End Class

    ''' <summary>LISP code typed on the command line, evaluated when it is reached.</summary>
    Friend Class LispCode
        Friend Ausdruck As Object
    End Class

    Friend Class LispFunktion
        Friend Parameter As New List(Of String)
        Friend Lokale As New List(Of String)
        Friend Rumpf As New List(Of Object)
    End Class

    Friend Class LispAuswahl
        Friend ReadOnly Elemente As New List(Of Element)
    End Class

    ''' <summary>The value of the symbol PAUSE: the command takes this input from the user (the answer queue).</summary>
    Friend Class PauseMarke
        Friend Shared ReadOnly Instanz As New PauseMarke
    End Class

    Friend Class LispFehler
        Inherits Exception
        Friend Sub New(t As String)
            MyBase.New(t)
        End Sub
    End Class

    Friend Class LispLeser
        Private ReadOnly T As String
        Friend Pos As Integer

        Friend Sub New(Text As String, Optional Start As Integer = 0)
            T = Text : Pos = Start
        End Sub

        ''' <summary>
        ''' Only line comments starting with ; are skipped, up to the line feed. A block comment ;|
        ''' ... |; is not recognised as one: it is treated as a line comment, so the reader goes on
        ''' after its line even if |; closes it earlier.
        ''' </summary>
        Private Sub Leerraum()
            Do While Pos < T.Length
                If Char.IsWhiteSpace(T(Pos)) Then
                    Pos += 1
                ElseIf T(Pos) = ";"c Then
                    Do While Pos < T.Length AndAlso T(Pos) <> vbLf : Pos += 1 : Loop
                Else
                    Exit Do
                End If
            Loop
        End Sub

        Friend ReadOnly Property AmEnde As Boolean
            Get
                Leerraum()
                Return Pos >= T.Length
            End Get
        End Property

        Friend Function Lesen() As Object
            Leerraum()
            If Pos >= T.Length Then Throw New LispFehler("unexpected end of expression")
            Dim c = T(Pos)
            If c = "("c Then
                Pos += 1
                Dim l As New List(Of Object)
                Do
                    Leerraum()
                    If Pos >= T.Length Then Throw New LispFehler("missing )")
                    If T(Pos) = ")"c Then Pos += 1 : Exit Do
                    Dim x = Lesen()
                    If TypeOf x Is LispSymbol AndAlso CType(x, LispSymbol).Name = "." AndAlso l.Count = 1 Then
                        ' (a . b) is a dotted pair.
                        Dim b = Lesen()
                        Leerraum()
                        If Pos >= T.Length OrElse T(Pos) <> ")"c Then Throw New LispFehler("bad dotted pair")
                        Pos += 1
                        Return New LispPaar With {.A = l(0), .B = b}
                    Else
                        l.Add(x)
                    End If
                Loop
                Return l
            ElseIf c = ")"c Then
                Pos += 1
                Throw New LispFehler("extra )")
            ElseIf c = "'"c Then
                Pos += 1
                Return New List(Of Object) From {New LispSymbol("QUOTE"), Lesen()}
            ElseIf c = """"c Then
                Return Zeichenkette()
            End If
            Dim start = Pos
            Do While Pos < T.Length AndAlso Not Char.IsWhiteSpace(T(Pos)) AndAlso "()'"";".IndexOf(T(Pos)) < 0
                Pos += 1
            Loop
            Return Atom(T.Substring(start, Pos - start))
        End Function

        ''' <summary>
        ''' Only \n, \t, \r and \e are decoded; any other character after a backslash is kept as it
        ''' is. AutoLISP also reads \nnn as an octal character code, but here a backslash before
        ''' digits just keeps the digits.
        ''' </summary>
        Friend Function Zeichenkette() As String
            Pos += 1
            Dim sb As New StringBuilder
            Do While Pos < T.Length AndAlso T(Pos) <> """"c
                If T(Pos) = "\"c AndAlso Pos + 1 < T.Length Then
                    Pos += 1
                    Select Case T(Pos)
                        Case "n"c : sb.Append(vbLf)
                        Case "t"c : sb.Append(vbTab)
                        Case "r"c : sb.Append(vbCr)
                        Case "e"c : sb.Append(ChrW(27))
                        Case Else : sb.Append(T(Pos))
                    End Select
                Else
                    sb.Append(T(Pos))
                End If
                Pos += 1
            Loop
            Pos += 1
            Return sb.ToString()
        End Function

        Friend Shared Function Atom(s As String) As Object
            Dim i As Integer, d As Double
            If Integer.TryParse(s, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, i) Then Return i
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            Return New LispSymbol(s)
        End Function
    End Class

    Friend Module Lisp

        Friend Function Auswerten(d As Dokument, x As Object, Optional Rahmen As Dictionary(Of String, Object) = Nothing) As Object
            If x Is Nothing Then Return Nothing
            Dim sym = TryCast(x, LispSymbol)
            If sym IsNot Nothing Then
                Select Case sym.Name
                    Case "T" : Return True
                    Case "NIL" : Return Nothing
                    Case "PAUSE" : Return PauseMarke.Instanz
                    Case "PI" : Return Math.PI
                End Select
                Dim w As Object = Nothing
                If Rahmen IsNot Nothing AndAlso Rahmen.TryGetValue(sym.Name, w) Then Return w
                If Sitzung.Lisp.TryGetValue(sym.Name, w) Then Return w
                Return Nothing
            End If
            Dim liste = TryCast(x, List(Of Object))
            If liste Is Nothing Then Return x
            If liste.Count = 0 Then Return Nothing
            Dim kopf = TryCast(liste(0), LispSymbol)
            If kopf Is Nothing Then Throw New LispFehler("bad function")
            Select Case kopf.Name
                Case "QUOTE" : Return liste(1)
                Case "FUNCTION" : Return Auswerten(d, liste(1), Rahmen)
                Case "LAMBDA"
                    Dim f As New LispFunktion
                    For Each p In CType(If(liste(1), New List(Of Object)), List(Of Object))
                        f.Parameter.Add(CType(p, LispSymbol).Name)
                    Next
                    f.Rumpf.AddRange(liste.Skip(2))
                    Return f
                Case "DEFUN"
                    Dim f As New LispFunktion
                    Dim lokal = False
                    For Each p In CType(If(liste(2), New List(Of Object)), List(Of Object))
                        Dim n = CType(p, LispSymbol).Name
                        If n = "/" Then
                            lokal = True
                        ElseIf lokal Then
                            f.Lokale.Add(n)
                        Else
                            f.Parameter.Add(n)
                        End If
                    Next
                    f.Rumpf.AddRange(liste.Skip(3))
                    Sitzung.Lisp(CType(liste(1), LispSymbol).Name) = f
                    Return liste(1)
                Case "SETQ"
                    Dim w As Object = Nothing
                    For i = 1 To liste.Count - 2 Step 2
                        w = Auswerten(d, liste(i + 1), Rahmen)
                        Dim n = CType(liste(i), LispSymbol).Name
                        If Rahmen IsNot Nothing AndAlso Rahmen.ContainsKey(n) Then Rahmen(n) = w Else Sitzung.Lisp(n) = w
                    Next
                    Return w
                Case "IF"
                    If Wahr(Auswerten(d, liste(1), Rahmen)) Then Return Auswerten(d, liste(2), Rahmen)
                    If liste.Count > 3 Then Return Auswerten(d, liste(3), Rahmen)
                    Return Nothing
                Case "PROGN"
                    Return Folge(d, liste.Skip(1), Rahmen)
                Case "WHILE"
                    Dim w As Object = Nothing
                    Dim runden = 0
                    Do While Wahr(Auswerten(d, liste(1), Rahmen))
                        w = Folge(d, liste.Skip(2), Rahmen)
                        runden += 1
                        ' AutoLISP sets no limit on WHILE rounds. This stub raises a LispFehler
                        ' once a loop passes 100000 rounds.
                        If runden > 100000 Then Throw New LispFehler("endless while")
                    Loop
                    Return w
                Case "AND"
                    For Each a In liste.Skip(1)
                        If Not Wahr(Auswerten(d, a, Rahmen)) Then Return Nothing
                    Next
                    Return True
                Case "OR"
                    For Each a In liste.Skip(1)
                        If Wahr(Auswerten(d, a, Rahmen)) Then Return True
                    Next
                    Return Nothing
            End Select
            Dim args = liste.Skip(1).Select(Function(a) Auswerten(d, a, Rahmen)).ToList()
            Dim uf As Object = Nothing
            If Sitzung.Lisp.TryGetValue(kopf.Name, uf) AndAlso TypeOf uf Is LispFunktion Then Return Aufrufen(d, CType(uf, LispFunktion), args)
            Return Eingebaut(d, kopf.Name, args)
        End Function

        ''' <summary>
        ''' The new frame holds only this function's parameters and locals. Unlike AutoLISP's
        ''' dynamic scope, a called function cannot see its caller's locals: it reads them from, and
        ''' SETQs them into, the global Sitzung.Lisp table.
        ''' </summary>
        Private Function Aufrufen(d As Dokument, f As LispFunktion, args As List(Of Object)) As Object
            Dim neu As New Dictionary(Of String, Object)
            For i = 0 To f.Parameter.Count - 1
                neu(f.Parameter(i)) = If(i < args.Count, args(i), Nothing)
            Next
            For Each n In f.Lokale
                neu(n) = Nothing
            Next
            Return Folge(d, f.Rumpf, neu)
        End Function

        Private Function Folge(d As Dokument, Ausdrücke As IEnumerable(Of Object), Rahmen As Dictionary(Of String, Object)) As Object
            Dim w As Object = Nothing
            For Each a In Ausdrücke.ToList()
                w = Auswerten(d, a, Rahmen)
            Next
            Return w
        End Function

        Friend Function Wahr(w As Object) As Boolean
            If w Is Nothing Then Return False
            If TypeOf w Is Boolean Then Return CBool(w)
            If TypeOf w Is List(Of Object) Then Return CType(w, List(Of Object)).Count > 0
            Return True
        End Function

        Private Function Zahl(o As Object) As Double
            If TypeOf o Is Integer OrElse TypeOf o Is Double OrElse TypeOf o Is Short Then Return CDbl(o)
            Throw New LispFehler("bad argument type: numberp")
        End Function

        Private Function Rechnen(args As List(Of Object), f As Func(Of Double, Double, Double)) As Object
            Dim alleGanz = args.All(Function(a) TypeOf a Is Integer)
            Dim r = Zahl(args(0))
            For Each a In args.Skip(1)
                r = f(r, Zahl(a))
            Next
            If alleGanz Then Return CInt(Math.Truncate(r))
            Return r
        End Function

        ''' <summary>A LISP point list (x y [z]) as Double(2); other values unchanged.</summary>
        Friend Function AlsWert(o As Object) As Object
            Dim l = TryCast(o, List(Of Object))
            If l IsNot Nothing AndAlso (l.Count = 2 OrElse l.Count = 3) AndAlso l.All(Function(x) TypeOf x Is Integer OrElse TypeOf x Is Double) Then
                Return New Double() {CDbl(l(0)), CDbl(l(1)), If(l.Count = 3, CDbl(l(2)), 0)}
            End If
            Return o
        End Function

        Friend Function AlsListe(p As Double()) As List(Of Object)
            Return p.Select(Function(x) CObj(x)).ToList()
        End Function

        ''' <summary>A point group of entget: (code x y z).</summary>
        Friend Function Gruppe(Code As Integer, p As Double()) As List(Of Object)
            Return New List(Of Object) From {Code}.Concat(AlsListe(p)).ToList()
        End Function

        Private Function Gleich(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If (TypeOf a Is Integer OrElse TypeOf a Is Double) AndAlso (TypeOf b Is Integer OrElse TypeOf b Is Double) Then Return Math.Abs(CDbl(a) - CDbl(b)) < 0.000000001
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) = CStr(b)
            Dim la = TryCast(a, List(Of Object)), lb = TryCast(b, List(Of Object))
            If la IsNot Nothing AndAlso lb IsNot Nothing Then
                If la.Count <> lb.Count Then Return False
                For i = 0 To la.Count - 1
                    If Not Gleich(la(i), lb(i)) Then Return False
                Next
                Return True
            End If
            Dim pa = TryCast(a, LispPaar), pb = TryCast(b, LispPaar)
            If pa IsNot Nothing AndAlso pb IsNot Nothing Then Return Gleich(pa.A, pb.A) AndAlso Gleich(pa.B, pb.B)
            Return a Is b OrElse a.Equals(b)
        End Function

        Private Function Eingebaut(d As Dokument, Name As String, a As List(Of Object)) As Object
            Select Case Name
                Case "COMMAND", "VL-CMDF"
                    Befehle.AusLisp(d, a)
                    Return If(Name = "COMMAND", Nothing, CObj(True))
                Case "PRINC", "PRIN1", "PRINT", "PROMPT"
                    If a.Count = 0 Then Return ""
                    Sitzung.Notieren("LISP " & Name.ToLowerInvariant() & ": " & Convert.ToString(a(0), CultureInfo.InvariantCulture))
                    Return a(0)
                Case "TERPRI" : Return Nothing
                Case "LIST" : Return a.ToList()
                Case "CONS"
                    Dim l = TryCast(a(1), List(Of Object))
                    If l IsNot Nothing Then Return New List(Of Object) From {a(0)}.Concat(l).ToList()
                    Return New LispPaar With {.A = a(0), .B = a(1)}
                Case "CAR"
                    ' For an atom that is neither a list nor a pair, CAR and CDR give nil here,
                    ' where AutoLISP raises a bad argument type error.
                    If TypeOf a(0) Is LispPaar Then Return CType(a(0), LispPaar).A
                    Dim l = TryCast(a(0), List(Of Object))
                    Return If(l Is Nothing OrElse l.Count = 0, Nothing, l(0))
                Case "CDR"
                    If TypeOf a(0) Is LispPaar Then Return CType(a(0), LispPaar).B
                    Dim l = TryCast(a(0), List(Of Object))
                    If l Is Nothing OrElse l.Count < 2 Then Return Nothing
                    Return l.Skip(1).ToList()
                Case "CADR", "CADDR", "NTH"
                    Dim l = TryCast(If(Name = "NTH", a(1), a(0)), List(Of Object))
                    Dim i = If(Name = "CADR", 1, If(Name = "CADDR", 2, CInt(a(0))))
                    Return If(l Is Nothing OrElse l.Count <= i, Nothing, l(i))
                Case "LENGTH"
                    Dim l = TryCast(a(0), List(Of Object))
                    Return If(l Is Nothing, 0, l.Count)
                Case "ASSOC"
                    Dim l = TryCast(a(1), List(Of Object))
                    If l Is Nothing Then Return Nothing
                    For Each e In l
                        If TypeOf e Is LispPaar AndAlso Gleich(CType(e, LispPaar).A, a(0)) Then Return e
                        If TypeOf e Is List(Of Object) AndAlso CType(e, List(Of Object)).Count > 0 AndAlso Gleich(CType(e, List(Of Object))(0), a(0)) Then Return e
                    Next
                    Return Nothing
                Case "SUBST"
                    Dim l = TryCast(a(2), List(Of Object))
                    If l Is Nothing Then Return Nothing
                    Return l.Select(Function(e) If(Gleich(e, a(1)), a(0), e)).ToList()
                ' All three compare by structure through Gleich, and numbers within 1e-9 count as
                ' equal. EQ therefore treats two distinct but equal lists as equal, unlike
                ' AutoLISP's identity test. EQUAL's optional fuzz argument and any arguments after
                ' the second are ignored.
                Case "EQUAL", "=", "EQ"
                    Return If(Gleich(a(0), a(1)), CObj(True), Nothing)
                ' Only the first two arguments are compared, unlike AutoLISP's /=, which takes
                ' more.
                Case "/="
                    Return If(Gleich(a(0), a(1)), Nothing, CObj(True))
                Case "<", ">", "<=", ">="
                    For i = 0 To a.Count - 2
                        Dim x = Zahl(a(i)), y = Zahl(a(i + 1))
                        Dim ok = If(Name = "<", x < y, If(Name = ">", x > y, If(Name = "<=", x <= y, x >= y)))
                        If Not ok Then Return Nothing
                    Next
                    Return True
                Case "+" : Return If(a.Count = 0, CObj(0), Rechnen(a, Function(x, y) x + y))
                Case "-" : Return If(a.Count = 1, Rechnen(New List(Of Object) From {0, a(0)}, Function(x, y) x - y), Rechnen(a, Function(x, y) x - y))
                Case "*" : Return Rechnen(a, Function(x, y) x * y)
                Case "/" : Return Rechnen(a, Function(x, y) x / y)
                Case "1+" : Return Rechnen(New List(Of Object) From {a(0), 1}, Function(x, y) x + y)
                Case "1-" : Return Rechnen(New List(Of Object) From {a(0), 1}, Function(x, y) x - y)
                Case "NOT", "NULL" : Return If(Wahr(a(0)), Nothing, CObj(True))
                Case "STRCAT" : Return String.Concat(a.Select(Function(x) CStr(x)))
                Case "CHR" : Return ChrW(CInt(a(0))).ToString()
                Case "GETVAR"
                    Dim w = d.Variablen.Lesen(CStr(a(0)))
                    If TypeOf w Is Double() Then Return AlsListe(CType(w, Double()))
                    If TypeOf w Is Short Then Return CInt(w)
                    Return w
                Case "SETVAR"
                    Dim w = AlsWert(a(1))
                    If w Is Nothing Then Throw New LispFehler("bad argument to setvar " & CStr(a(0)))
                    d.Variablen.Schreiben(CStr(a(0)), w)
                    Return a(1)
                Case "GETPOINT"
                    Dim p = Sitzung.Nehmen(String.Join(" ", a.Where(Function(x) TypeOf x Is String)))
                    If p IsNot Nothing AndAlso p.Art = AntwortArt.Text AndAlso p.Text = "" Then Return Nothing
                    If p Is Nothing OrElse p.Art <> AntwortArt.Punkt Then Throw New AbbruchAusnahme()
                    d.Variablen.LetzterPunkt(p.Punkt)
                    Return AlsListe(p.Punkt)
                Case "SSGET" : Return Auswahl(d, a)
                Case "SSADD"
                    Dim s = If(a.Count > 1, TryCast(a(1), LispAuswahl), New LispAuswahl)
                    If a.Count > 0 AndAlso TypeOf a(0) Is Element AndAlso Not s.Elemente.Contains(CType(a(0), Element)) Then s.Elemente.Add(CType(a(0), Element))
                    Return s
                Case "SSLENGTH"
                    Dim s = TryCast(a(0), LispAuswahl)
                    If s Is Nothing Then Throw New LispFehler("bad argument type: lselsetp nil")
                    Return s.Elemente.Count
                Case "SSNAME"
                    Dim s = TryCast(a(0), LispAuswahl), i = CInt(a(1))
                    Return If(s Is Nothing OrElse i < 0 OrElse i >= s.Elemente.Count, Nothing, s.Elemente(i))
                ' Looks only at the current space's list. BricsCAD's entlast gives the last main
                ' entity of the whole drawing.
                Case "ENTLAST"
                    Dim l = d.AktuellerRaum.Liste
                    Return If(l.Count = 0, Nothing, l(l.Count - 1))
                ' Only groups -1, 0 and 8 and a few kind-specific groups are built here, far fewer
                ' than the full definition list BricsCAD returns.
                Case "ENTGET"
                    Dim e = TryCast(a(0), Element)
                    If e Is Nothing Then Return Nothing
                    Dim r As New List(Of Object) From {
                        New LispPaar With {.A = -1, .B = e},
                        New LispPaar With {.A = 0, .B = e.DxfName},
                        New LispPaar With {.A = 8, .B = e.mLayer}}
                    If TypeOf e Is Blockreferenz Then r.Add(New LispPaar With {.A = 2, .B = CType(e, Blockreferenz).mBlock})
                    If TypeOf e Is Kreis Then r.Add(Gruppe(10, CType(e, Kreis).mMitte))
                    If TypeOf e Is Bemaßung Then r.AddRange(CType(e, Bemaßung).Gruppen())
                    ' A balloon: the leader context (302 "LEADER{"), then its block's attribute text (302).
                    If TypeOf e Is MFührung AndAlso CType(e, MFührung).ContentType = BricscadDb.AcMLeaderContentType.acBlockContent Then r.Add(New LispPaar With {.A = 302, .B = "LEADER{"}) : r.Add(New LispPaar With {.A = 302, .B = CType(e, MFührung).TextString})
                    Return r
                ' Of all entities and groups, only a dimension's group 10 is applied. Anything
                ' else returns nil and changes nothing, where BricsCAD's entmod updates any group.
                Case "ENTMOD"
                    ' Of a dimension, group 10 (a point of the dimension line) moves the line.
                    Dim l = TryCast(a(0), List(Of Object))
                    Dim e = TryCast(l?.OfType(Of LispPaar).FirstOrDefault(Function(g) Gleich(g.A, -1))?.B, Bemaßung)
                    Dim g10 = l?.OfType(Of List(Of Object)).FirstOrDefault(Function(g) g.Count = 4 AndAlso Gleich(g(0), 10))
                    If e Is Nothing OrElse g10 Is Nothing Then Return Nothing
                    e.mPunkte(2) = CType(AlsWert(g10.Skip(1).ToList()), Double())
                    Return a(0)
                Case "REVERSE"
                    Dim l = If(TryCast(a(0), List(Of Object)), New List(Of Object)).ToList()
                    l.Reverse()
                    Return l
                Case "APPEND" : Return a.SelectMany(Function(x) If(TryCast(x, List(Of Object)), New List(Of Object))).ToList()
                Case "DISTANCE" : Return Abstand(CType(AlsWert(a(0)), Double()), CType(AlsWert(a(1)), Double()))
                Case "ANGLE"
                    Dim p = CType(AlsWert(a(0)), Double()), q = CType(AlsWert(a(1)), Double())
                    Return Winkel(q(0) - p(0), q(1) - p(1))
                Case "POLAR"
                    Dim p = CType(AlsWert(a(0)), Double()), w = Zahl(a(1)), l = Zahl(a(2))
                    Return AlsListe({p(0) + l * Math.Cos(w), p(1) + l * Math.Sin(w), p(2)})
                ' Only codes 0 and 1 are handled. Any other code, such as 2 for the display system
                ' or an entity name, is treated as the world and leaves the point unchanged.
                Case "TRANS"
                    ' (trans pt from to [disp]): 0 is the world, 1 the current UCS.
                    Dim p = CType(AlsWert(a(0)), Double()), nurRichtung = a.Count > 3 AndAlso Wahr(a(3))
                    If Zahl(a(1)) = 1 Then p = d.KS.NachWelt(p, nurRichtung)
                    If Zahl(a(2)) = 1 Then p = d.KS.VonWelt(p, nurRichtung)
                    Return AlsListe(p)
                Case "INTERS"
                    ' The lines through p1 p2 and p3 p4 (in XY); with onseg nil they are extended.
                    Dim p = a.Take(4).Select(Function(x) CType(AlsWert(x), Double())).ToList()
                    Dim r = Minus(p(1), p(0)), s = Minus(p(3), p(2))
                    Dim n = r(0) * s(1) - r(1) * s(0)
                    If Math.Abs(n) < Eps Then Return Nothing
                    Dim t = ((p(2)(0) - p(0)(0)) * s(1) - (p(2)(1) - p(0)(1)) * s(0)) / n
                    Dim u = ((p(2)(0) - p(0)(0)) * r(1) - (p(2)(1) - p(0)(1)) * r(0)) / n
                    If (a.Count < 5 OrElse Wahr(a(4))) AndAlso (t < 0 OrElse t > 1 OrElse u < 0 OrElse u > 1) Then Return Nothing
                    Return AlsListe(Plus(p(0), Mal(r, t)))
                Case "VL-SORT"
                    ' Each element goes before the first one the function does not put in front of it.
                    Dim f = CType(a(1), LispFunktion), r As New List(Of Object)
                    For Each x In If(TryCast(a(0), List(Of Object)), New List(Of Object))
                        Dim i = r.FindIndex(Function(y) Not Wahr(Aufrufen(d, f, New List(Of Object) From {y, x})))
                        r.Insert(If(i < 0, r.Count, i), x)
                    Next
                    Return r
                ' Only logged; no dialog is shown and nothing waits for the user.
                Case "ALERT"
                    Sitzung.Notieren("LISP alert: " & CStr(a(0)))
                    Return Nothing
                ' Always nil, even for a table entry that exists, where BricsCAD returns its
                ' entity name.
                Case "TBLOBJNAME" : Return Nothing
                ' Returns a symbol instead of an application VLA object. VLA-GET-ACTIVEDOCUMENT
                ' below ignores its argument and always returns the current document.
                Case "VLAX-GET-ACAD-OBJECT" : Return New LispSymbol("ACAD")
                Case "VLA-GET-ACTIVEDOCUMENT" : Return d
                Case "VLA-SENDCOMMAND"
                    Befehle.Senden(If(TryCast(a(0), Dokument), d), CStr(a(1)))
                    Return Nothing
                Case "SETPROPERTYVALUE"
                    Sitzung.Notieren("setpropertyvalue " & String.Join(" ", a.Skip(1).Select(Function(x) Convert.ToString(x, CultureInfo.InvariantCulture))) & " (only logged)")
                    Return Nothing
                ' No application is started; the call is only logged and always reports 1.
                Case "STARTAPP"
                    Sitzung.Notieren("startapp " & String.Join(" ", a.Select(Function(x) CStr(x))))
                    Return 1
            End Select
            Throw New LispFehler("no function definition: " & Name)
        End Function

        ''' <summary>(ssget "X" filter) over model and paper space, newest first, (ssget "_C"|"_W" p1 p2 filter) a crossing or window; otherwise the user picks (answer queue).</summary>
        Private Function Auswahl(d As Dokument, a As List(Of Object)) As Object
            Dim f As New Filter
            Dim filterListe = TryCast(a.LastOrDefault(), List(Of Object))
            If filterListe IsNot Nothing Then
                For Each e In filterListe
                    Dim p = TryCast(e, LispPaar)
                    If p IsNot Nothing Then f.Codes.Add(CInt(p.A)) : f.Werte.Add(p.B)
                Next
            End If
            Dim s As New LispAuswahl
            Dim modus = If(a.Count > 0 AndAlso TypeOf a(0) Is String, CStr(a(0)).Trim().TrimStart("_"c).ToUpperInvariant(), "")
            If modus = "X" Then
                s.Elemente.AddRange(d.mModell.Liste.Concat(d.mPapier.Liste).Where(Function(e) f.Passt(e)).OrderByDescending(Function(e) e.Nr))
            ElseIf (modus = "C" OrElse modus = "W") AndAlso a.Count >= 3 Then
                ' A crossing or window between the two points: no pick of the user.
                Dim fenster As New Auswahlsatz("", Nothing)
                fenster.Select(If(modus = "C", BricscadDb.AcSelect.acSelectionSetCrossing, BricscadDb.AcSelect.acSelectionSetWindow), AlsWert(a(1)), AlsWert(a(2)), Nothing, Nothing)
                s.Elemente.AddRange(fenster.Elemente.Where(Function(e) f.Passt(e)))
            Else
                s.Elemente.AddRange(Sitzung.AuswahlAntwort(f))
            End If
            Return If(s.Elemente.Count = 0, Nothing, s)
        End Function

    End Module

End Namespace
