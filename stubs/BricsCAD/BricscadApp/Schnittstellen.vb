' Stand-in for BricsCAD: the application-level interfaces the program names, with the members it calls.
Imports System.Reflection
Imports BricscadDb

Namespace BricscadApp

    Public Interface AcadDocument
        Inherits IAcadDocument
    End Interface

    Public Interface AcadDocuments
        Inherits IAcadDocuments
    End Interface

    Public Interface AcadMenuGroups
        Inherits IAcadMenuGroups
    End Interface

    Public Interface AcadMenuGroup
        ReadOnly Property Name As String
        ReadOnly Property Toolbars As AcadToolbars
        Sub Unload()
    End Interface

    Public Interface AcadToolbars
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadToolbar
        ReadOnly Property Count As Integer
        ''' <summary>
        ''' LargeButtons is read-only in this stub, while BricsCAD's automation also lets it be set.
        ''' </summary>
        ReadOnly Property LargeButtons As Boolean
    End Interface

    Public Interface AcadToolbar
        ReadOnly Property Name As String
        Property Visible As Boolean
        Property Left As Integer
        Property Top As Integer
    End Interface

    Public Interface AcadPreferences
        ReadOnly Property Display As AcadPreferencesDisplay
        ReadOnly Property OpenSave As AcadPreferencesOpenSave
        ReadOnly Property User As AcadPreferencesUser
    End Interface

    Public Interface AcadPreferencesDisplay
        Property CursorSize As Integer
    End Interface

    Public Interface AcadPreferencesOpenSave
        Property AutoSaveInterval As Integer
    End Interface

    Public Interface AcadPreferencesUser
        Property SCMDefaultMode As AcDrawingAreaSCMDefault
    End Interface

    Public Interface AcadSelectionSets
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadSelectionSet
        ReadOnly Property Count As Integer
        Function Add(Name As String) As AcadSelectionSet
    End Interface

    <DefaultMember("Item")>
    Public Interface AcadSelectionSet
        Inherits IAcadSelectionSet
    End Interface

    Public Interface AcadUtility
        Function AngleFromXAxis(StartPoint As Object, EndPoint As Object) As Double
        Function PolarPoint(Point As Object, Angle As Double, Distance As Double) As Object
        Function TranslateCoordinates(Point As Object, FromCoordSystem As AcCoordinateSystem, ToCoordSystem As AcCoordinateSystem, Displacement As Integer, Optional OCSNormal As Object = Nothing) As Object
        Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
        Function GetDistance(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Double
        Sub GetEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, Optional Prompt As Object = Nothing)
        Sub GetSubEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, ByRef TransMatrix As Object, ByRef ContextData As Object, Optional Prompt As Object = Nothing)
        Sub Prompt(Message As String)
    End Interface

End Namespace
