' Stand-in for BricsCAD: the one drawing state of the process, shared by every application object
' the program creates; the queue of answers to what BricsCAD would ask its user; the command log
' and the text dump of the drawing.
'
' Settings (environment variables):
'   BCAD_ANSWERS  file with queued answers, one a line (read when the first application object is made)
'   BCAD_DUMP     file the dump is written to on Quit, at process exit and on DumpSchreiben()
'   BCAD_LICKEY   what GetVariable("LICKEY") returns (empty when unset)
'   BCAD_ROOT     folder returned as ROAMABLEROOTPREFIX (default: a folder under the temp path)
'
' Answer lines: "x,y" or "x,y,z" a point as typed in the current UCS; "12.5" a number (distance,
' angle in degrees, scale); "E:i" or "E:i@x,y,z" the entity at index i of the current space
' (negative counts from the end) with the picked point; "S:*" every entity of the current space
' that passes the filter, "S:i,j,..." those at the indices, "S:" nothing; "ESC" cancels; anything
' else is text. An empty queue answers like a user's ESC.
Imports System.IO
Imports System.Globalization
Imports BricscadApp
Imports BricscadDb

Namespace BricscadStandIn

    Friend Enum AntwortArt
        Punkt
        Zahl
        Element
        Auswahl
        Text
        Abbruch
    End Enum

    Friend Class Antwort
        Friend Art As AntwortArt
        Friend Punkt As Double()
        Friend Zahl As Double
        Friend Index As Integer
        Friend Indizes As List(Of Integer)
        Friend Text As String

        Friend Shared Function Lesen(t As String) As Antwort
            Dim s = t.Trim()
            Dim a As New Antwort With {.Text = s}
            Dim z As Double
            If String.Equals(s, "ESC", StringComparison.OrdinalIgnoreCase) Then
                a.Art = AntwortArt.Abbruch
            ElseIf s.StartsWith("E:", StringComparison.OrdinalIgnoreCase) Then
                a.Art = AntwortArt.Element
                Dim teile = s.Substring(2).Split("@"c)
                a.Index = Integer.Parse(teile(0).Trim(), CultureInfo.InvariantCulture)
                If teile.Length > 1 Then a.Punkt = TextAlsPunkt(teile(1))
            ElseIf s.StartsWith("S:", StringComparison.OrdinalIgnoreCase) Then
                a.Art = AntwortArt.Auswahl
                Dim rest = s.Substring(2).Trim()
                If rest <> "*" Then
                    a.Indizes = rest.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) Integer.Parse(x.Trim(), CultureInfo.InvariantCulture)).ToList()
                End If
            ElseIf TextAlsPunkt(s) IsNot Nothing Then
                a.Art = AntwortArt.Punkt : a.Punkt = TextAlsPunkt(s)
            ElseIf TextAlsZahl(s, z) Then
                a.Art = AntwortArt.Zahl : a.Zahl = z
            Else
                a.Art = AntwortArt.Text
            End If
            Return a
        End Function
    End Class

    Public Module Sitzung

        Friend Dokumente As Dokumente
        Friend Menügruppen As Menügruppen
        Friend Einstellungen As Einstellungen
        Friend Sichtbar As Boolean
        Friend Fensterzustand As AcWindowState = AcWindowState.acNorm
        Friend Ablage As String
        Friend ReadOnly Wblocks As New Dictionary(Of String, List(Of Element))
        Friend ReadOnly Lisp As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Private ReadOnly Anwendungen As New List(Of WeakReference)
        Private ReadOnly Antworten As New Queue(Of String)
        Private mNummer As Long = &H100
        Private mBereit As Boolean

        ''' <summary>What GetVariable("LICKEY") returns: BCAD_LICKEY, else empty.</summary>
        Public LicKey As String = If(Environment.GetEnvironmentVariable("BCAD_LICKEY"), "")

        ''' <summary>Every SendCommand, command, prompt and answer, in order.</summary>
        Public ReadOnly Befehlsprotokoll As New List(Of String)

        Private Sub Sicherstellen()
            If mBereit Then Return
            mBereit = True
            Ablage = Path.Combine(Path.GetTempPath(), "BricscadStandIn") & Path.DirectorySeparatorChar
            Directory.CreateDirectory(Ablage)
            Dim datei = Environment.GetEnvironmentVariable("BCAD_ANSWERS")
            If Not String.IsNullOrEmpty(datei) AndAlso File.Exists(datei) Then
                For Each z In File.ReadAllLines(datei)
                    If z.Trim() <> "" AndAlso Not z.TrimStart().StartsWith("#") Then Antworten.Enqueue(z.Trim())
                Next
            End If
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(s, e) DumpSchreiben()
            Zurücksetzen()
        End Sub

        Private Sub Zurücksetzen()
            Dokumente = New Dokumente
            Dokumente.Neu()
            Menügruppen = New Menügruppen
            Einstellungen = New Einstellungen
            Wblocks.Clear()
            Lisp.Clear()
        End Sub

        ''' <summary>Starts over with one empty drawing and no menu groups (the answer queue stays).</summary>
        Public Sub Neu()
            Sicherstellen()
            Zurücksetzen()
            Befehlsprotokoll.Clear()
        End Sub

        ''' <summary>Queues answers to the next prompts (format at the top of this file).</summary>
        Public Sub Antwort(ParamArray Texte() As String)
            Sicherstellen()
            For Each t In Texte
                Antworten.Enqueue(t)
            Next
        End Sub

        ''' <summary>The next queued answer without taking it; Nothing when none is queued.</summary>
        Friend Function Vorschau() As String
            Return If(Antworten.Count = 0, Nothing, Antworten.Peek())
        End Function

        Public Sub AntwortenLeeren()
            Antworten.Clear()
        End Sub

        Public ReadOnly Property OffeneAntworten As Integer
            Get
                Return Antworten.Count
            End Get
        End Property

        ''' <summary>The active drawing as text: one line per entity (space, type, layer, geometry, XData).</summary>
        Public Function DumpText() As String
            Sicherstellen()
            Dim sb As New System.Text.StringBuilder
            For Each d In Dokumente.Liste
                sb.Append(DumpText(d, False))
            Next
            For Each z In Befehlsprotokoll
                sb.AppendLine("#log" & vbTab & z.Replace(vbCr, "\r").Replace(vbLf, "\n"))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Writes the dump to Datei, or to BCAD_DUMP when no file is given.</summary>
        Public Sub DumpSchreiben(Optional Datei As String = Nothing)
            If Not mBereit Then Return
            If String.IsNullOrEmpty(Datei) Then Datei = Environment.GetEnvironmentVariable("BCAD_DUMP")
            If String.IsNullOrEmpty(Datei) Then Return
            Try
                File.WriteAllText(Datei, DumpText())
            Catch ex As IOException
            End Try
        End Sub

        Friend Function DumpText(d As Dokument, Optional MitProtokoll As Boolean = True) As String
            Dim sb As New System.Text.StringBuilder
            If d Is Nothing Then Return ""
            sb.AppendLine("# BricsCAD stand-in drawing " & d.mName & ": space, type, layer, geometry, xdata")
            For Each r In d.mBlöcke.Liste
                Dim raumName = If(r Is d.mModell, "Model", If(r Is d.mPapier, "Paper", "Block:" & r.mName))
                For Each e In r.Liste
                    sb.AppendLine(raumName & vbTab & e.Kopf() & vbTab & e.Geometrie() & vbTab & e.XDatenText())
                Next
            Next
            If MitProtokoll Then
                For Each z In Befehlsprotokoll
                    sb.AppendLine("#log" & vbTab & z.Replace(vbCr, "\r").Replace(vbLf, "\n"))
                Next
            End If
            Return sb.ToString()
        End Function

        Friend ReadOnly Property Dokument As Dokument
            Get
                Sicherstellen()
                Return Dokumente.Aktiv
            End Get
        End Property

        Friend Sub Anmelden(App As AcadApplication)
            Sicherstellen()
            Anwendungen.RemoveAll(Function(w) Not w.IsAlive)
            Anwendungen.Add(New WeakReference(App))
        End Sub

        Friend Function NeueNummer() As Long
            mNummer += 1
            Return mNummer
        End Function

        Friend Function AktuelleEbene() As String
            If Dokumente Is Nothing OrElse Dokumente.Liste.Count = 0 Then Return "0"
            Return Dokumente.Aktiv.mAktiveEbene.mName
        End Function

        Friend Function Wurzelordner() As String
            Dim w = Environment.GetEnvironmentVariable("BCAD_ROOT")
            If String.IsNullOrEmpty(w) Then w = Ablage & "Roaming"
            If Not w.EndsWith(Path.DirectorySeparatorChar) Then w &= Path.DirectorySeparatorChar
            Directory.CreateDirectory(w & "Support")
            Directory.CreateDirectory(w & "plotstyles")
            Return w
        End Function

        Friend Sub Notieren(Text As String)
            Befehlsprotokoll.Add(Text)
        End Sub

        Private Function Schlüssel(Pfad As String) As String
            Dim k = Pfad.Trim().Replace("\", "/").ToLowerInvariant()
            If k.EndsWith(".dwg") Then k = k.Substring(0, k.Length - 4)
            Return k
        End Function

        Friend Sub WblockSpeichern(Pfad As String, Elemente As List(Of Element))
            Wblocks(Schlüssel(Pfad)) = Elemente
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("# BricsCAD stand-in drawing file written by Wblock")
            For Each e In Elemente
                sb.AppendLine("Model" & vbTab & e.Kopf() & vbTab & e.Geometrie() & vbTab & e.XDatenText())
            Next
            File.WriteAllText(Pfad, sb.ToString())
        End Sub

        Friend Function WblockLesen(Pfad As String) As List(Of Element)
            Dim l As List(Of Element) = Nothing
            If Wblocks.TryGetValue(Schlüssel(Pfad), l) Then Return l
            Return Nothing
        End Function

        ''' <summary>The next answer, or Nothing when the queue is empty or it says ESC.</summary>
        Friend Function Nehmen(Aufforderung As String) As Antwort
            Sicherstellen()
            Notieren("Prompt: " & Aufforderung)
            If Antworten.Count = 0 Then
                Notieren("  no answer queued: cancelled")
                Return Nothing
            End If
            Dim t = Antworten.Dequeue()
            Notieren("  answer: " & t)
            Dim a = BricscadStandIn.Antwort.Lesen(t)
            If a.Art = AntwortArt.Abbruch Then Return Nothing
            Return a
        End Function

        ''' <summary>A queued point (UCS) in world coordinates; it becomes LASTPOINT. Nothing means cancel.</summary>
        Friend Function PunktAntwort(d As Dokument, Aufforderung As String) As Double()
            Dim a = Nehmen(Aufforderung)
            If a Is Nothing OrElse a.Art <> AntwortArt.Punkt Then Return Nothing
            d.Variablen.LetzterPunkt(a.Punkt)
            Return d.KS.NachWelt(a.Punkt)
        End Function

        ''' <summary>A queued pick "E:i[@x,y,z]" of the current space; Nothing means cancel.</summary>
        Friend Function ElementAntwort(d As Dokument, Aufforderung As String, ByRef Punkt As Double()) As Element
            Dim a = Nehmen(Aufforderung)
            If a Is Nothing OrElse a.Art <> AntwortArt.Element Then Return Nothing
            Dim liste = d.AktuellerRaum.Liste
            Dim i = If(a.Index < 0, liste.Count + a.Index, a.Index)
            If i < 0 OrElse i >= liste.Count Then Return Nothing
            Dim e = liste(i)
            Punkt = If(a.Punkt IsNot Nothing, d.KS.NachWelt(a.Punkt), Kopie(e.Hüllpunkte()(0)))
            Return e
        End Function

        ''' <summary>A queued selection "S:..." of the current space, filtered; empty when none is queued.</summary>
        Friend Function AuswahlAntwort(f As Filter) As List(Of Element)
            Dim r As New List(Of Element)
            Dim a = Nehmen("Select objects")
            If a Is Nothing OrElse a.Art <> AntwortArt.Auswahl Then Return r
            Dim liste = Dokument.AktuellerRaum.Liste
            If a.Indizes Is Nothing Then
                r.AddRange(liste)
            Else
                For Each i In a.Indizes
                    Dim k = If(i < 0, liste.Count + i, i)
                    If k >= 0 AndAlso k < liste.Count Then r.Add(liste(k))
                Next
            End If
            Return r.Where(Function(e) f.Passt(e)).ToList()
        End Function

        Private Function Lebende() As List(Of AcadApplication)
            Return Anwendungen.Select(Function(w) TryCast(w.Target, AcadApplication)).Where(Function(a) a IsNot Nothing).ToList()
        End Function

        ''' <summary>Raises an event on every application object; a handler's error does not reach the caller (as with COM events).</summary>
        Private Sub Melden(Aufruf As Action(Of AcadApplication))
            For Each a In Lebende()
                Try
                    Aufruf(a)
                Catch ex As Exception
                    Notieren("  event handler error: " & ex.Message)
                End Try
            Next
        End Sub

        Friend Sub BefehlBeginnt(Name As String)
            Melden(Sub(a) a.BefehlBeginnt(Name))
        End Sub

        Friend Sub BefehlEndet(Name As String)
            Melden(Sub(a) a.BefehlEndet(Name))
        End Sub

        Friend Sub LispEndet()
            Melden(Sub(a) a.LispEndet())
        End Sub

    End Module

End Namespace
