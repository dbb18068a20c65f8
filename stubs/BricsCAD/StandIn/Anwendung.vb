' Stand-in for BricsCAD: selection sets, the Utility object (user input from the answer queue,
' point math), menu groups with toolbars and the preferences.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports BricscadApp
Imports BricscadDb

Namespace BricscadStandIn

    Public Class Auswahlsätze
        Implements AcadSelectionSets

        Friend ReadOnly Liste As New List(Of Auswahlsatz)

        Default Public ReadOnly Property Item(Index As Object) As AcadSelectionSet Implements AcadSelectionSets.Item
            Get
                If TypeOf Index Is String Then
                    Dim s = Liste.FirstOrDefault(Function(x) String.Equals(x.mName, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If s Is Nothing Then Throw Fehler.NichtGefunden(CStr(Index))
                    Return s
                End If
                Dim i = CInt(Index)
                If i < 0 OrElse i >= Liste.Count Then Throw Fehler.Ungültig("index " & i)
                Return Liste(i)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadSelectionSets.Count
            Get
                Return Liste.Count
            End Get
        End Property

        ''' <summary>A name already in use raises an error.</summary>
        Public Function Add(Name As String) As AcadSelectionSet Implements AcadSelectionSets.Add
            If Liste.Any(Function(x) String.Equals(x.mName, Name, StringComparison.OrdinalIgnoreCase)) Then Throw Fehler.Doppelt(Name)
            Dim s As New Auswahlsatz(Name, Me)
            Liste.Add(s)
            Return s
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    <DefaultMember("Item")>
    Public Class Auswahlsatz
        Implements AcadSelectionSet

        Friend mName As String
        Friend ReadOnly Elemente As New List(Of Element)
        Private ReadOnly Besitzer As Auswahlsätze

        Friend Sub New(Name As String, b As Auswahlsätze)
            mName = Name : Besitzer = b
        End Sub

        Public Function Item(Index As Object) As AcadEntity Implements IAcadSelectionSet.Item
            Dim i = CInt(Index)
            If i < 0 OrElse i >= Elemente.Count Then Throw Fehler.Ungültig("index " & i)
            Return Elemente(i)
        End Function

        Public ReadOnly Property Count As Integer Implements IAcadSelectionSet.Count
            Get
                Return Elemente.Count
            End Get
        End Property

        Public ReadOnly Property Name As String Implements IAcadSelectionSet.Name
            Get
                Return mName
            End Get
        End Property

        Public Sub AddItems(pSelSet As Object) Implements IAcadSelectionSet.AddItems
            For Each o In CType(pSelSet, IEnumerable)
                Dim e = TryCast(o, Element)
                If e Is Nothing Then Throw Fehler.Ungültig("entity expected")
                If Not Elemente.Contains(e) Then Elemente.Add(e)
            Next
        End Sub

        ''' <summary>All (model and paper space), Crossing and Window (current space, by extents in XY) and Last.</summary>
        Public Sub [Select](Mode As AcSelect, <[Optional]> Point1 As Object, <[Optional]> Point2 As Object, <[Optional]> FilterType As Object, <[Optional]> FilterData As Object) Implements IAcadSelectionSet.Select
            Dim doc = Sitzung.Dokument
            Dim kandidaten As New List(Of Element)
            ' Fence, previous and polygon modes match no case here and add nothing in this stub,
            ' unlike BricsCAD, which selects by them.
            Select Case Mode
                Case AcSelect.acSelectionSetAll
                    kandidaten.AddRange(doc.mModell.Liste) : kandidaten.AddRange(doc.mPapier.Liste)
                Case AcSelect.acSelectionSetCrossing, AcSelect.acSelectionSetWindow
                    Dim a = Pkt(Point1), b = Pkt(Point2)
                    Dim x0 = Math.Min(a(0), b(0)), x1 = Math.Max(a(0), b(0)), y0 = Math.Min(a(1), b(1)), y1 = Math.Max(a(1), b(1))
                    For Each e In doc.AktuellerRaum.Liste
                        Dim lo As Double() = Nothing, hi As Double() = Nothing
                        e.Hülle(lo, hi)
                        Dim drin = If(Mode = AcSelect.acSelectionSetWindow,
                                      lo(0) >= x0 AndAlso hi(0) <= x1 AndAlso lo(1) >= y0 AndAlso hi(1) <= y1,
                                      Not (hi(0) < x0 OrElse lo(0) > x1 OrElse hi(1) < y0 OrElse lo(1) > y1))
                        If drin AndAlso BerührtKreuzung(e, x0, x1, y0, y1, Mode) Then kandidaten.Add(e)
                    Next
                Case AcSelect.acSelectionSetLast
                    If doc.AktuellerRaum.Liste.Count > 0 Then kandidaten.Add(doc.AktuellerRaum.Liste.Last())
            End Select
            Dim f = Filter.Aus(FilterType, FilterData)
            For Each e In kandidaten
                If f.Passt(e) AndAlso Not Elemente.Contains(e) Then Elemente.Add(e)
            Next
        End Sub

        ''' <summary>For a crossing window, curves must really touch the box, not only their extents.</summary>
        Private Shared Function BerührtKreuzung(e As Element, x0 As Double, x1 As Double, y0 As Double, y1 As Double, Mode As AcSelect) As Boolean
            If Mode <> AcSelect.acSelectionSetCrossing Then Return True
            Dim kanten = e.Kanten()
            If kanten Is Nothing Then Return True
            If e.Hüllpunkte().Any(Function(p) p(0) >= x0 AndAlso p(0) <= x1 AndAlso p(1) >= y0 AndAlso p(1) <= y1) Then Return True
            Dim rand As New List(Of Kante) From {
                Kante.Strecke({x0, y0, 0}, {x1, y0, 0}), Kante.Strecke({x1, y0, 0}, {x1, y1, 0}),
                Kante.Strecke({x1, y1, 0}, {x0, y1, 0}), Kante.Strecke({x0, y1, 0}, {x0, y0, 0})}
            Return kanten.Any(Function(k) rand.Any(Function(r) Element.Schnitt(k, r, False, False).Count > 0))
        End Function

        ''' <summary>What the user picks comes from the answer queue ("S:..."); nothing queued selects nothing.</summary>
        Public Sub SelectOnScreen(<[Optional]> FilterType As Object, <[Optional]> FilterData As Object) Implements IAcadSelectionSet.SelectOnScreen
            Dim f = Filter.Aus(FilterType, FilterData)
            For Each e In Sitzung.AuswahlAntwort(f)
                If Not Elemente.Contains(e) Then Elemente.Add(e)
            Next
        End Sub

        Public Sub Delete() Implements IAcadSelectionSet.Delete
            Besitzer.Liste.Remove(Me)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Elemente.ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>A DXF selection filter: group codes 0 (type), 2 (block name), 8 (layer), 62 (colour), -4 grouping.</summary>
    Friend Class Filter
        Friend Codes As New List(Of Integer)
        Friend Werte As New List(Of Object)

        Friend Shared Function Aus(FilterType As Object, FilterData As Object) As Filter
            Dim f As New Filter
            Dim a = TryCast(FilterType, Array), b = TryCast(FilterData, Array)
            If a IsNot Nothing AndAlso b IsNot Nothing Then
                For i = 0 To Math.Min(a.Length, b.Length) - 1
                    f.Codes.Add(CInt(a.GetValue(a.GetLowerBound(0) + i)))
                    f.Werte.Add(b.GetValue(b.GetLowerBound(0) + i))
                Next
            End If
            Return f
        End Function

        Friend Function Passt(e As Element) As Boolean
            Dim i = 0
            Return Gruppe(e, i, "AND")
        End Function

        Private Function Gruppe(e As Element, ByRef i As Integer, art As String) As Boolean
            Dim ergebnisse As New List(Of Boolean)
            Do While i < Codes.Count
                If Codes(i) = -4 Then
                    Dim op = CStr(Werte(i)).Trim().ToUpperInvariant()
                    i += 1
                    If op.StartsWith("<") Then
                        ergebnisse.Add(Gruppe(e, i, op.Substring(1)))
                    Else
                        Exit Do
                    End If
                Else
                    ergebnisse.Add(Bedingung(e, Codes(i), Werte(i)))
                    i += 1
                End If
            Loop
            Select Case art
                Case "OR" : Return ergebnisse.Any(Function(x) x)
                Case "NOT" : Return Not ergebnisse.All(Function(x) x)
                Case "XOR" : Return ergebnisse.Where(Function(x) x).Count() = 1
                Case Else : Return ergebnisse.All(Function(x) x)
            End Select
        End Function

        Private Shared Function Bedingung(e As Element, Code As Integer, Wert As Object) As Boolean
            Select Case Code
                Case 0 : Return Muster(e.DxfName, CStr(Wert))
                Case 8 : Return Muster(e.mLayer, CStr(Wert))
                Case 2
                    Dim b = TryCast(e, Blockreferenz)
                    Return b IsNot Nothing AndAlso Muster(b.mBlock, CStr(Wert))
                Case 62 : Return CInt(e.mFarbe) = CInt(Wert)
                ' Any other group code lets every entity pass in this stub, unlike BricsCAD, where
                ' codes such as linetype or handle also filter.
                Case Else : Return True
            End Select
        End Function

        Friend Shared Function Muster(Text As String, Vorlage As String) As Boolean
            For Each m In Vorlage.Split(","c)
                ' Visual Basic's Like stands in for the filter wildcards here, so @, ., ~ and `
                ' have no special meaning in this stub, unlike BricsCAD.
                If Text.ToUpperInvariant() Like m.Trim().ToUpperInvariant() Then Return True
            Next
            Return False
        End Function
    End Class

    Public Class Hilfsmittel
        Implements AcadUtility

        Private ReadOnly Doc As Dokument

        Friend Sub New(d As Dokument)
            Doc = d
        End Sub

        Public Function AngleFromXAxis(StartPoint As Object, EndPoint As Object) As Double Implements AcadUtility.AngleFromXAxis
            Dim a = Pkt(StartPoint), b = Pkt(EndPoint)
            Return Winkel(b(0) - a(0), b(1) - a(1))
        End Function

        Public Function PolarPoint(Point As Object, Angle As Double, Distance As Double) As Object Implements AcadUtility.PolarPoint
            Dim p = Pkt(Point)
            Return New Double() {p(0) + Distance * Math.Cos(Angle), p(1) + Distance * Math.Sin(Angle), p(2)}
        End Function

        ''' <summary>World (0) and UCS (1); the display systems are taken as world here. Displacement ≠ 0 moves a vector (no origin).</summary>
        Public Function TranslateCoordinates(Point As Object, FromCoordSystem As AcCoordinateSystem, ToCoordSystem As AcCoordinateSystem, Displacement As Integer, Optional OCSNormal As Object = Nothing) As Object Implements AcadUtility.TranslateCoordinates
            Dim p = Pkt(Point)
            Dim v = Displacement <> 0
            Dim welt = p
            Select Case FromCoordSystem
                Case AcCoordinateSystem.acUCS : welt = Doc.KS.NachWelt(p, v)
                Case AcCoordinateSystem.acOCS : welt = OcsNachWelt(p, If(OCSNormal Is Nothing OrElse TypeOf OCSNormal Is Missing, {0, 0, 1}, Pkt(OCSNormal)))
            End Select
            Select Case ToCoordSystem
                Case AcCoordinateSystem.acUCS : Return Doc.KS.VonWelt(welt, v)
                Case AcCoordinateSystem.acOCS : Return WeltNachOcs(welt, If(OCSNormal Is Nothing OrElse TypeOf OCSNormal Is Missing, {0, 0, 1}, Pkt(OCSNormal)))
                Case Else : Return welt
            End Select
        End Function

        ''' <summary>The next queued answer, a point as typed in the current UCS; returned in world coordinates.</summary>
        Public Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object Implements AcadUtility.GetPoint
            Dim p = Sitzung.PunktAntwort(Doc, Text(Prompt))
            If p Is Nothing Then Throw Fehler.Abbruch("GetPoint")
            Return p
        End Function

        ''' <summary>A queued number, or a queued point whose distance to Point is taken.</summary>
        Public Function GetDistance(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Double Implements AcadUtility.GetDistance
            Dim a = Sitzung.Nehmen(Text(Prompt))
            If a Is Nothing Then Throw Fehler.Abbruch("GetDistance")
            Select Case a.Art
                Case AntwortArt.Zahl : Return a.Zahl
                Case AntwortArt.Punkt
                    ' Without a base point, this stub gives up instead of taking a second queued
                    ' point. BricsCAD instead asks the user for both ends of the distance.
                    If Point Is Nothing OrElse TypeOf Point Is Missing Then Throw Fehler.Abbruch("GetDistance")
                    Dim p = Doc.KS.NachWelt(a.Punkt)
                    Doc.Variablen.LetzterPunkt(a.Punkt)
                    Return Abstand(Pkt(Point), p)
                Case Else : Throw Fehler.Abbruch("GetDistance")
            End Select
        End Function

        Public Sub GetEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, Optional Prompt As Object = Nothing) Implements AcadUtility.GetEntity
            Dim p As Double() = Nothing
            Dim e = Sitzung.ElementAntwort(Doc, Text(Prompt), p)
            If e Is Nothing Then Throw Fehler.Abbruch("GetEntity")
            [Object] = e : PickedPoint = p
        End Sub

        Public Sub GetSubEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, ByRef TransMatrix As Object, ByRef ContextData As Object, Optional Prompt As Object = Nothing) Implements AcadUtility.GetSubEntity
            Dim p As Double() = Nothing
            Dim e = Sitzung.ElementAntwort(Doc, Text(Prompt), p)
            If e Is Nothing Then Throw Fehler.Abbruch("GetSubEntity")
            ' TransMatrix and ContextData always come back as Nothing in this stub, and the picked
            ' top-level element is returned. BricsCAD instead gives the nested entity, its
            ' transformation matrix and the chain of containing block references.
            [Object] = e : PickedPoint = p : TransMatrix = Nothing : ContextData = Nothing
        End Sub

        Public Sub Prompt(Message As String) Implements AcadUtility.Prompt
            Sitzung.Notieren("Prompt: " & Message)
        End Sub

        Private Shared Function Text(o As Object) As String
            If o Is Nothing OrElse TypeOf o Is Missing Then Return ""
            Return CStr(o)
        End Function
    End Class

    <DefaultMember("Item")>
    Public Class Menügruppen
        Implements AcadMenuGroups

        Friend ReadOnly Liste As New List(Of Menügruppe)

        Public Function Item(Index As Object) As AcadMenuGroup Implements IAcadMenuGroups.Item
            If TypeOf Index Is String Then
                Dim g = Liste.FirstOrDefault(Function(x) String.Equals(x.mName, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If g Is Nothing Then Throw Fehler.NichtGefunden(CStr(Index))
                Return g
            End If
            Return Liste(CInt(Index))
        End Function

        Public ReadOnly Property Count As Integer Implements IAcadMenuGroups.Count
            Get
                Return Liste.Count
            End Get
        End Property

        ''' <summary>Reads the group name (***MENUGROUP= or &lt;MenuGroup Name=&gt;) and the toolbars (**id with [_Toolbar("name", ...)]).</summary>
        Public Function Load(MenuFileName As String, <[Optional]> BaseMenu As Object) As AcadMenuGroup Implements IAcadMenuGroups.Load
            ' BaseMenu is ignored in this stub, so loading as a base menu leaves the other groups
            ' loaded, unlike BricsCAD.
            If Not File.Exists(MenuFileName) Then Throw Fehler.NichtGefunden(MenuFileName)
            Dim text = File.ReadAllText(MenuFileName)
            Dim name = Path.GetFileNameWithoutExtension(MenuFileName.Replace("\", "/").Substring(MenuFileName.Replace("\", "/").LastIndexOf("/"c) + 1))
            Dim m = Regex.Match(text, "^\*\*\*MENUGROUP\s*=\s*(.+?)\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If m.Success Then
                name = m.Groups(1).Value
            Else
                m = Regex.Match(text, "<MenuGroup\s+Name\s*=\s*""([^""]*)""", RegexOptions.IgnoreCase)
                If m.Success Then name = m.Groups(1).Value
            End If
            If Liste.Any(Function(x) String.Equals(x.mName, name, StringComparison.OrdinalIgnoreCase)) Then Throw Fehler.Doppelt(name)
            Dim g As New Menügruppe(name, Me)
            Dim inLeisten = False
            For Each zeile In text.Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
                Dim z = zeile.Trim()
                If z.StartsWith("***") Then
                    inLeisten = z.StartsWith("***TOOLBARS", StringComparison.OrdinalIgnoreCase)
                ElseIf inLeisten AndAlso z.StartsWith("**") Then
                    g.mLeisten.Liste.Add(New Werkzeugkasten(z.Substring(2).Trim()))
                ElseIf inLeisten AndAlso g.mLeisten.Liste.Count > 0 Then
                    Dim t = Regex.Match(z, "\[_Toolbar\(""([^""]*)""", RegexOptions.IgnoreCase)
                    If t.Success Then g.mLeisten.Liste.Last().mName = t.Groups(1).Value
                End If
            Next
            Liste.Add(g)
            Sitzung.Notieren("MenuGroups.Load " & MenuFileName & " -> " & name & " (" & g.mLeisten.Liste.Count & " toolbars)")
            Return g
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Menügruppe
        Implements AcadMenuGroup

        Friend mName As String
        Friend ReadOnly mLeisten As New Werkzeugkästen
        Private ReadOnly Besitzer As Menügruppen

        Friend Sub New(Name As String, b As Menügruppen)
            mName = Name : Besitzer = b
        End Sub

        Public ReadOnly Property Name As String Implements AcadMenuGroup.Name
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property Toolbars As AcadToolbars Implements AcadMenuGroup.Toolbars
            Get
                Return mLeisten
            End Get
        End Property

        Public Sub Unload() Implements AcadMenuGroup.Unload
            Besitzer.Liste.Remove(Me)
        End Sub
    End Class

    Public Class Werkzeugkästen
        Implements AcadToolbars

        Friend ReadOnly Liste As New List(Of Werkzeugkasten)

        Default Public ReadOnly Property Item(Index As Object) As AcadToolbar Implements AcadToolbars.Item
            Get
                If TypeOf Index Is String Then
                    Dim t = Liste.FirstOrDefault(Function(x) String.Equals(x.mName, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If t Is Nothing Then Throw Fehler.NichtGefunden(CStr(Index))
                    Return t
                End If
                Return Liste(CInt(Index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadToolbars.Count
            Get
                Return Liste.Count
            End Get
        End Property

        Public ReadOnly Property LargeButtons As Boolean Implements AcadToolbars.LargeButtons
            Get
                ' This is always False and read-only in this stub, whatever the setting, unlike
                ' BricsCAD, where it reports and sets the toolbar button size.
                Return False
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Werkzeugkasten
        Implements AcadToolbar

        Friend mName As String

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public ReadOnly Property Name As String Implements AcadToolbar.Name
            Get
                Return mName
            End Get
        End Property

        Public Property Visible As Boolean = True Implements AcadToolbar.Visible
        Public Property Left As Integer Implements AcadToolbar.Left
        Public Property Top As Integer Implements AcadToolbar.Top
    End Class

    Public Class Einstellungen
        Implements AcadPreferences, AcadPreferencesDisplay, AcadPreferencesOpenSave, AcadPreferencesUser

        Public ReadOnly Property Display As AcadPreferencesDisplay Implements AcadPreferences.Display
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property OpenSave As AcadPreferencesOpenSave Implements AcadPreferences.OpenSave
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property User As AcadPreferencesUser Implements AcadPreferences.User
            Get
                Return Me
            End Get
        End Property

        Public Property CursorSize As Integer = 5 Implements AcadPreferencesDisplay.CursorSize
        Public Property AutoSaveInterval As Integer = 10 Implements AcadPreferencesOpenSave.AutoSaveInterval
        Public Property SCMDefaultMode As AcDrawingAreaSCMDefault = AcDrawingAreaSCMDefault.acSCM Implements AcadPreferencesUser.SCMDefaultMode
    End Class

End Namespace
