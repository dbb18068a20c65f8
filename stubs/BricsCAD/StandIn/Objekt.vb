' Stand-in for BricsCAD: base of every database object (handle, object id, XData, erase).
Imports BricscadDb
Imports Microsoft.VisualBasic.CompilerServices

Namespace BricscadStandIn

    ''' <summary>
    ''' Keeps each database object's number, drawn from the session counter, which it shows as a hex
    ''' Handle and as ObjectID, and its XData as one record per application. SetXData starts a new
    ''' record at each 1001 code and replaces any earlier record of that application, compared
    ''' case-insensitively. GetXData joins the matching records, and XDatenText prints each record
    ''' without its 1001 entry. Delete takes the object out of the list that owns it. Name and
    ''' Rotate3D are looked up by late binding on the runtime class, so a kind without them raises a
    ''' COM member-not-found error.
    ''' </summary>
    Friend Class XEintrag
        Friend App As String
        Friend Codes As Short()
        Friend Werte As Object()
    End Class

    Public MustInherit Class Objekt
        Implements AcadObject

        Friend Nr As Long
        Friend XDaten As New List(Of XEintrag)
        ''' <summary>The table or list that holds this object; Delete takes it out of there.</summary>
        Friend Besitzer As IList

        Friend Sub New()
            Nr = Sitzung.NeueNummer()
        End Sub

        Public ReadOnly Property Handle As String Implements AcadObject.Handle
            Get
                Return Hex(Nr)
            End Get
        End Property

        Public ReadOnly Property ObjectID As Long
            Get
                Return Nr
            End Get
        End Property

        Public MustOverride ReadOnly Property ObjectName As String Implements AcadObject.ObjectName

        ''' <summary>Only kinds with a name (tables, block references) answer Name.</summary>
        Private ReadOnly Property AO_Name As String Implements AcadObject.Name
            Get
                Return CStr(Spät(Me, "Name"))
            End Get
        End Property

        Private Sub AO_Rotate3D(Point1 As Object, Point2 As Object, RotationAngle As Double) Implements AcadObject.Rotate3D
            Spät(Me, "Rotate3D", Point1, Point2, RotationAngle)
        End Sub

        Public Overridable Sub Delete() Implements AcadObject.Delete
            If Besitzer Is Nothing OrElse Not Besitzer.Contains(Me) Then Throw Fehler.Gelöscht()
            Besitzer.Remove(Me)
        End Sub

        ''' <summary>Group codes come as Integer() or Short(); a 1001 entry opens the data of one application.</summary>
        Public Sub SetXData(XDataType As Object, XDataValue As Object) Implements AcadObject.SetXData
            Dim codes = TryCast(XDataType, Array), werte = TryCast(XDataValue, Array)
            If codes Is Nothing OrElse werte Is Nothing OrElse codes.Length <> werte.Length OrElse codes.Length = 0 Then Throw Fehler.Ungültig("XData")
            Dim cl As New List(Of Short), wl As New List(Of Object)
            Dim neu As New List(Of XEintrag)
            For i = 0 To codes.Length - 1
                Dim c = CShort(codes.GetValue(codes.GetLowerBound(0) + i))
                Dim w = werte.GetValue(werte.GetLowerBound(0) + i)
                If i = 0 AndAlso c <> 1001 Then Throw Fehler.Ungültig("XData must start with 1001")
                If c = 1001 Then
                    neu.Add(New XEintrag With {.App = CStr(w)})
                End If
                Dim e = neu(neu.Count - 1)
                Dim wert As Object
                Select Case c
                    Case 1000 To 1009 : wert = CStr(w)
                    Case 1010 To 1019 : wert = Pkt(w)
                    Case 1040 To 1042 : wert = CDbl(w)
                    Case 1070 : wert = CShort(w)
                    Case 1071 : wert = CInt(w)
                    Case Else : wert = w
                End Select
                e.Codes = If(e.Codes, New Short() {}).Concat({c}).ToArray()
                e.Werte = If(e.Werte, New Object() {}).Concat({wert}).ToArray()
            Next
            For Each e In neu
                XDaten.RemoveAll(Function(x) String.Equals(x.App, e.App, StringComparison.OrdinalIgnoreCase))
                XDaten.Add(e)
            Next
        End Sub

        ''' <summary>Short() codes and Object() values of one application ("" = all); both Nothing when absent.</summary>
        Public Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object) Implements AcadObject.GetXData
            Dim codes As New List(Of Short), werte As New List(Of Object)
            For Each e In XDaten
                If AppName = "" OrElse String.Equals(e.App, AppName, StringComparison.OrdinalIgnoreCase) Then
                    codes.AddRange(e.Codes) : werte.AddRange(e.Werte)
                End If
            Next
            If codes.Count = 0 Then
                XDataType = Nothing : XDataValue = Nothing
            Else
                XDataType = codes.ToArray() : XDataValue = werte.ToArray()
            End If
        End Sub

        Friend Function XDatenText() As String
            Dim teile As New List(Of String)
            For Each e In XDaten
                Dim w As New List(Of String)
                For i = 1 To e.Codes.Length - 1
                    Dim v = e.Werte(i)
                    Dim t As String
                    If TypeOf v Is Double Then
                        t = Zahl(CDbl(v))
                    ElseIf TypeOf v Is Double() Then
                        t = PktText(CType(v, Double()))
                    Else
                        t = Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
                    End If
                    w.Add(e.Codes(i).ToString() & "=" & t)
                Next
                teile.Add(e.App & "[" & String.Join(";", w) & "]")
            Next
            Return String.Join(" ", teile)
        End Function

        Friend Sub XDatenÜbernehmen(von As Objekt)
            XDaten.Clear()
            For Each e In von.XDaten
                XDaten.Add(New XEintrag With {.App = e.App, .Codes = CType(e.Codes.Clone(), Short()), .Werte = CType(e.Werte.Clone(), Object())})
            Next
        End Sub

        ''' <summary>Calls a public member of the runtime class by name; a kind without it raises a COM error.</summary>
        Friend Shared Function Spät(o As Object, Name As String, ParamArray Args() As Object) As Object
            Try
                Return NewLateBinding.LateGet(o, Nothing, Name, Args, Nothing, Nothing, Nothing)
            Catch ex As MissingMemberException
                Throw Fehler.Fehlt(Name)
            End Try
        End Function

        Friend Shared Sub SpätSetzen(o As Object, Name As String, Wert As Object)
            Try
                NewLateBinding.LateSet(o, Nothing, Name, {Wert}, Nothing, Nothing)
            Catch ex As MissingMemberException
                Throw Fehler.Fehlt(Name)
            End Try
        End Sub

    End Class

End Namespace
