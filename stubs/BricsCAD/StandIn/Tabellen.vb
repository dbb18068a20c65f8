' Stand-in for BricsCAD: the named tables of a drawing (layers, linetypes, text and dimension styles,
' UCSs, groups, dictionaries, layouts, blocks) and the summary info.
Imports BricscadDb

Namespace BricscadStandIn

    Public MustInherit Class TabellenEintrag
        Inherits Objekt
        Friend mName As String

        Public ReadOnly Property Name As String
            Get
                Return mName
            End Get
        End Property
    End Class

    ''' <summary>Ordered list of named entries; Item takes an index or a name (case-insensitive).</summary>
    Public Class Tabelle(Of T As TabellenEintrag)
        Implements IEnumerable

        Friend ReadOnly Liste As New List(Of T)

        Friend Function Suchen(Name As String) As T
            Return Liste.FirstOrDefault(Function(e) String.Equals(e.mName, Name, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Function Finden(Index As Object) As T
            If TypeOf Index Is String Then
                Dim e = Suchen(CStr(Index))
                If e Is Nothing Then Throw Fehler.NichtGefunden(CStr(Index))
                Return e
            End If
            Dim i = CInt(Index)
            If i < 0 OrElse i >= Liste.Count Then Throw Fehler.Ungültig("index " & i)
            Return Liste(i)
        End Function

        Friend Function Hinzu(e As T) As T
            e.Besitzer = Liste
            Liste.Add(e)
            Return e
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Ebene
        Inherits TabellenEintrag
        Implements AcadLayer

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayerTableRecord"
            End Get
        End Property

        Public Property color As AcColor = AcColor.acWhite Implements AcadLayer.color
        Public Property Description As String = "" Implements AcadLayer.Description
        Public Property Freeze As Boolean Implements AcadLayer.Freeze
        Public Property LayerOn As Boolean = True Implements AcadLayer.LayerOn
        Public Property Linetype As String = "Continuous" Implements AcadLayer.Linetype
        Public Property Lineweight As AcLineWeight = AcLineWeight.acLnWtByLwDefault Implements AcadLayer.Lineweight
        Public Property Lock As Boolean Implements AcadLayer.Lock
        Public Property Plottable As Boolean = True Implements AcadLayer.Plottable
    End Class

    Public Class Ebenen
        Inherits Tabelle(Of Ebene)
        Implements AcadLayers

        Default Public ReadOnly Property Item(Index As Object) As AcadLayer Implements AcadLayers.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadLayers.Count
            Get
                Return Liste.Count
            End Get
        End Property

        ''' <summary>An existing name gives the existing layer.</summary>
        Public Function Add(Name As String) As AcadLayer Implements AcadLayers.Add
            If String.IsNullOrEmpty(Name) Then Throw Fehler.Ungültig("layer name")
            Return If(Suchen(Name), Hinzu(New Ebene(Name)))
        End Function
    End Class

    Public Class Linientyp
        Inherits TabellenEintrag
        Implements AcadLineType

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLinetypeTableRecord"
            End Get
        End Property
    End Class

    Public Class Linientypen
        Inherits Tabelle(Of Linientyp)
        Implements AcadLineTypes

        Default Public ReadOnly Property Item(Index As Object) As AcadLineType Implements AcadLineTypes.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadLineTypes.Count
            Get
                Return Liste.Count
            End Get
        End Property

        ''' <summary>Loads a linetype by name; the definition file is not read.</summary>
        Public Sub Load(Name As String, FileName As String) Implements AcadLineTypes.Load
            If Suchen(Name) IsNot Nothing Then Throw Fehler.Doppelt(Name)
            Sitzung.Notieren("Linetypes.Load " & Name & " from " & FileName)
            ' Any name is added here, even one the given file does not define, while BricsCAD
            ' fails to load a linetype it cannot find in the file.
            Hinzu(New Linientyp(Name))
        End Sub
    End Class

    Public Class Textstil
        Inherits TabellenEintrag
        Implements AcadTextStyle

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTextStyleTableRecord"
            End Get
        End Property

        Public Property fontFile As String = "" Implements AcadTextStyle.fontFile
        Public Property Height As Double Implements AcadTextStyle.Height
        Public Property LastHeight As Double = 2.5 Implements AcadTextStyle.LastHeight
        Public Property ObliqueAngle As Double Implements AcadTextStyle.ObliqueAngle
        Public Property Width As Double = 1 Implements AcadTextStyle.Width
        Friend Schrift As String = ""

        Public Sub SetFont(Typeface As String, Bold As Boolean, Italic As Boolean, Charset As Integer, PitchAndFamily As Integer) Implements AcadTextStyle.SetFont
            ' Only the typeface is kept and the Bold, Italic, Charset and PitchAndFamily arguments
            ' are ignored, while in the host these settings are stored with the style and come
            ' back from GetFont.
            Schrift = Typeface
        End Sub
    End Class

    Public Class Textstile
        Inherits Tabelle(Of Textstil)
        Implements AcadTextStyles

        Default Public ReadOnly Property Item(Index As Object) As AcadTextStyle Implements AcadTextStyles.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadTextStyles.Count
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Add(Name As String) As AcadTextStyle Implements AcadTextStyles.Add
            Return If(Suchen(Name), Hinzu(New Textstil(Name)))
        End Function
    End Class

    Public Class Bemaßungsstil
        Inherits TabellenEintrag
        Implements AcadDimStyle

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDimStyleTableRecord"
            End Get
        End Property
    End Class

    Public Class Bemaßungsstile
        Inherits Tabelle(Of Bemaßungsstil)
        Implements AcadDimStyles

        Default Public ReadOnly Property Item(Index As Object) As AcadDimStyle Implements AcadDimStyles.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadDimStyles.Count
            Get
                Return Liste.Count
            End Get
        End Property
    End Class

    Public Class Bks
        Inherits TabellenEintrag
        Implements AcadUCS

        Friend KS As New Koordinatensystem

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbUCSTableRecord"
            End Get
        End Property

        Public Property Origin As Object Implements AcadUCS.Origin
            Get
                Return Kopie(KS.Ursprung)
            End Get
            Set(value As Object)
                KS.Ursprung = Pkt(value)
            End Set
        End Property

        Public Property XVector As Object Implements AcadUCS.XVector
            Get
                Return Kopie(KS.X)
            End Get
            Set(value As Object)
                KS.X = Einheit(Pkt(value))
            End Set
        End Property

        Public Property YVector As Object Implements AcadUCS.YVector
            Get
                Return Kopie(KS.Y)
            End Get
            Set(value As Object)
                KS.Y = Einheit(Pkt(value))
            End Set
        End Property
    End Class

    Public Class BksListe
        Inherits Tabelle(Of Bks)
        Implements AcadUCSs

        ''' <summary>A missing name raises an error (the program uses this as an existence test).</summary>
        Default Public ReadOnly Property Item(Index As Object) As AcadUCS Implements AcadUCSs.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadUCSs.Count
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Add(Origin As Object, XAxisPoint As Object, YAxisPoint As Object, Name As String) As AcadUCS Implements AcadUCSs.Add
            Dim o = Pkt(Origin)
            Dim u = If(Suchen(Name), Hinzu(New Bks(Name)))
            u.KS.Setzen(o, Minus(Pkt(XAxisPoint), o), Minus(Pkt(YAxisPoint), o))
            Return u
        End Function
    End Class

    Public Class Gruppe
        Inherits TabellenEintrag
        Implements AcadGroup

        Friend Glieder As New List(Of Objekt)

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbGroup"
            End Get
        End Property

        Public Sub AppendItems(Objects As Object) Implements AcadGroup.AppendItems
            For Each o In CType(Objects, IEnumerable)
                If o IsNot Nothing Then Glieder.Add(CType(o, Objekt))
            Next
        End Sub
    End Class

    Public Class Gruppen
        Inherits Tabelle(Of Gruppe)
        Implements AcadGroups

        Default Public ReadOnly Property Item(Index As Object) As AcadGroup Implements AcadGroups.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadGroups.Count
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Add(Name As String) As AcadGroup Implements AcadGroups.Add
            If Suchen(Name) IsNot Nothing Then Throw Fehler.Doppelt(Name)
            Return Hinzu(New Gruppe(Name))
        End Function
    End Class

    Public Class Tabellenstil
        Inherits TabellenEintrag
        Implements AcadTableStyle

        Friend Zeilen As New Dictionary(Of Integer, String)

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTableStyle"
            End Get
        End Property

        Public Property Description As String = "" Implements AcadTableStyle.Description
        Public Property HorzCellMargin As Double = 1.5 Implements AcadTableStyle.HorzCellMargin
        Public Property VertCellMargin As Double = 1.5 Implements AcadTableStyle.VertCellMargin

        Public Sub SetAlignment(rowTypes As Integer, cellAlignment As AcCellAlignment) Implements AcadTableStyle.SetAlignment
            Merken(rowTypes, "alignment=" & CInt(cellAlignment))
        End Sub

        Public Sub SetTextHeight(rowTypes As Integer, TextHeight As Double) Implements AcadTableStyle.SetTextHeight
            Merken(rowTypes, "height=" & Zahl(TextHeight))
        End Sub

        Public Sub SetTextStyle(rowTypes As Integer, bstrName As String) Implements AcadTableStyle.SetTextStyle
            Merken(rowTypes, "style=" & bstrName)
        End Sub

        Private Sub Merken(rowTypes As Integer, Text As String)
            ' The rowTypes value is used whole as the key, so a value that combines several row
            ' type flags gets an entry of its own and is not found under each single flag. The
            ' host applies the setting to every row type set in the mask.
            Zeilen(rowTypes) = If(Zeilen.ContainsKey(rowTypes), Zeilen(rowTypes) & " ", "") & Text
        End Sub
    End Class

    Public Class Wörterbuch
        Inherits TabellenEintrag
        Implements AcadDictionary

        Friend ReadOnly Einträge As New Tabelle(Of TabellenEintrag)

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDictionary"
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As AcadObject Implements AcadDictionary.Item
            Get
                Return Einträge.Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadDictionary.Count
            Get
                Return Einträge.Liste.Count
            End Get
        End Property

        ''' <summary>Only table styles are made here ("AcDbTableStyle"); an existing key is replaced.</summary>
        Public Function AddObject(Keyword As String, ObjectName As String) As AcadObject Implements AcadDictionary.AddObject
            If Not String.Equals(ObjectName, "AcDbTableStyle", StringComparison.OrdinalIgnoreCase) Then Throw Fehler.Ungültig("object class " & ObjectName)
            Dim alt = Einträge.Suchen(Keyword)
            If alt IsNot Nothing Then Einträge.Liste.Remove(alt)
            Return Einträge.Hinzu(New Tabellenstil(Keyword))
        End Function

        Public Function Remove(Name As String) As AcadObject Implements AcadDictionary.Remove
            Dim alt = Einträge.Suchen(Name)
            If alt Is Nothing Then Throw Fehler.Ungültig("key " & Name)
            Einträge.Liste.Remove(alt)
            Return alt
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Einträge.GetEnumerator()
        End Function
    End Class

    Public Class Wörterbücher
        Inherits Tabelle(Of Wörterbuch)
        Implements AcadDictionaries

        Default Public ReadOnly Property Item(Index As Object) As AcadDictionary Implements AcadDictionaries.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadDictionaries.Count
            Get
                Return Liste.Count
            End Get
        End Property
    End Class

    Public Class Layout
        Inherits TabellenEintrag
        Implements AcadLayout

        Friend Sub New(Name As String)
            mName = Name
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayout"
            End Get
        End Property
    End Class

    Public Class Layouts
        Inherits Tabelle(Of Layout)
        Implements AcadLayouts

        Default Public ReadOnly Property Item(Index As Object) As AcadLayout Implements AcadLayouts.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadLayouts.Count
            Get
                Return Liste.Count
            End Get
        End Property
    End Class

    Public Class Blöcke
        Inherits Tabelle(Of Raum)
        Implements AcadBlocks

        Default Public ReadOnly Property Item(Index As Object) As AcadBlock Implements AcadBlocks.Item
            Get
                Return Finden(Index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements AcadBlocks.Count
            Get
                Return Liste.Count
            End Get
        End Property
    End Class

    Public Class Zusammenfassung
        Implements AcadSummaryInfo

        Friend ReadOnly Eigenschaften As New List(Of KeyValuePair(Of String, String))

        ''' <summary>A missing key raises an error.</summary>
        Public Sub RemoveCustomByKey(key As String) Implements AcadSummaryInfo.RemoveCustomByKey
            Dim i = Eigenschaften.FindIndex(Function(e) String.Equals(e.Key, key, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw Fehler.NichtGefunden(key)
            Eigenschaften.RemoveAt(i)
        End Sub

        Public Sub SetCustomByKey(key As String, Value As String) Implements AcadSummaryInfo.SetCustomByKey
            Dim i = Eigenschaften.FindIndex(Function(e) String.Equals(e.Key, key, StringComparison.OrdinalIgnoreCase))
            If i >= 0 Then
                Eigenschaften(i) = New KeyValuePair(Of String, String)(key, Value)
            Else
                ' A key that is not present yet is appended here, while in the host SetCustomByKey
                ' only changes an existing custom property and new ones are made with
                ' AddCustomInfo.
                Eigenschaften.Add(New KeyValuePair(Of String, String)(key, Value))
            End If
        End Sub
    End Class

End Namespace
