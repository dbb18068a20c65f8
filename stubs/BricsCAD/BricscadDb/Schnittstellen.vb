' Stand-in for BricsCAD: the drawing-database interfaces the program names, with the members it calls.
Imports System.Reflection

Namespace BricscadDb

    ''' <summary>Base of the first commit's IAcadDocument; its members stand in IAcadDocument itself.</summary>
    Public Interface IAcadDatabase
    End Interface

    Public Interface AcadObject
        ReadOnly Property Handle As String
        ReadOnly Property ObjectName As String
        ''' <summary>
        ''' Name and Rotate3D are declared for every AcadObject here, while in BricsCAD only named
        ''' objects such as layers or blocks have a Name, and Rotate3D belongs to entities.
        ''' </summary>
        ReadOnly Property Name As String
        Sub Delete()
        Sub SetXData(XDataType As Object, XDataValue As Object)
        Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object)
        Sub Rotate3D(Point1 As Object, Point2 As Object, RotationAngle As Double)
    End Interface

    Public Interface AcadEntity
        Inherits AcadObject
        Property color As AcColor
        Property Layer As String
        Property LinetypeScale As Double
        ReadOnly Property EntityName As String
        Function Copy() As Object
        Function Explode() As Object
        Sub Highlight(HighlightFlag As Boolean)
        ''' <summary>
        ''' InsertionPoint, Measurement, Normal, Rotation, TextOverride and TextString, like Explode
        ''' above, sit on AcadEntity in this stub, so every entity offers them; in BricsCAD they
        ''' belong only to the entity types that have them, such as texts, block references or
        ''' dimensions.
        ''' </summary>
        Property InsertionPoint As Object
        Function IntersectWith(IntersectObject As Object, [option] As AcExtendOption) As Object
        ReadOnly Property Measurement As Double
        Function Mirror(Point1 As Object, Point2 As Object) As Object
        Sub Move(FromPoint As Object, ToPoint As Object)
        Property Normal As Object
        Sub Rotate(BasePoint As Object, RotationAngle As Double)
        Property Rotation As Double
        Sub ScaleEntity(BasePoint As Object, ScaleFactor As Double)
        Property TextOverride As String
        Property TextString As String
        Sub Update()
    End Interface

    ''' <summary>
    ''' This interface and the other empty ones below add nothing to AcadEntity here, while in
    ''' BricsCAD each has members of its own, such as a line's StartPoint or a circle's Radius.
    ''' </summary>
    Public Interface AcadLine
        Inherits AcadEntity
    End Interface
    Public Interface AcadCircle
        Inherits AcadEntity
    End Interface
    Public Interface AcadArc
        Inherits AcadEntity
    End Interface
    Public Interface AcadLWPolyline
        Inherits AcadEntity
    End Interface
    Public Interface Acad3DPolyline
        Inherits AcadEntity
    End Interface
    Public Interface AcadPoint
        Inherits AcadEntity
    End Interface
    Public Interface AcadSolid
        Inherits AcadEntity
    End Interface
    Public Interface AcadSpline
        Inherits AcadEntity
    End Interface
    Public Interface AcadText
        Inherits AcadEntity
    End Interface
    Public Interface AcadMText
        Inherits AcadEntity
    End Interface
    Public Interface AcadAttributeReference
        Inherits AcadEntity
    End Interface
    Public Interface AcadAttribute
        Inherits AcadEntity
    End Interface
    Public Interface AcadViewport
        Inherits AcadEntity
    End Interface
    Public Interface AcadBlockReference
        Inherits AcadEntity
    End Interface

    Public Interface AcadHelix
        Inherits AcadEntity
        Property Twist As AcHelixTwistType
    End Interface

    Public Interface AcadRegion
        Inherits AcadEntity
        Sub [Boolean](Operation As AcBooleanType, Obj As Object)
    End Interface

    Public Interface Acad3DSolid
        Inherits AcadEntity
        Sub [Boolean](Operation As AcBooleanType, SolidObject As Object)
        ReadOnly Property Volume As Double
    End Interface

    Public Interface AcadHatch
        Inherits AcadEntity
        Sub AppendOuterLoop(ObjectArray As Object)
        Sub AppendInnerLoop(ObjectArray As Object)
        Sub Evaluate()
        Property PatternAngle As Double
        Property PatternDouble As Boolean
        Property PatternScale As Double
        Property PatternSpace As Double
    End Interface

    Public Interface AcadDimension
        Inherits AcadEntity
        Property DimLine1Suppress As Boolean
        Property ExtLine1Suppress As Boolean
        Property HorizontalTextPosition As AcDimHorizontalJustification
        Property LinearScaleFactor As Double
    End Interface

    Public Interface AcadMLeader
        Inherits AcadEntity
        Property ArrowheadSize As Double
        Property ArrowheadType As AcDimArrowheadType
        Property BlockConnectionType As AcBlockConnectionType
        Property ContentBlockName As String
        Property ContentType As AcMLeaderContentType
        Property DogLegged As Boolean
        Property DoglegLength As Double
        Function GetLeaderLineVertices(leaderLineIndex As Integer) As Object
        Property LandingGap As Double
        Property ScaleFactor As Double
        Sub SetLeaderLineVertices(leaderLineIndex As Integer, pointArray As Object)
        Property TextAttachmentDirection As AcTextAttachmentDirection
        Property TextBottomAttachmentType As AcVerticalTextAttachmentType
        Property TextFrameDisplay As Boolean
        Property TextHeight As Double
        Property TextLeftAttachmentType As AcTextAttachmentType
        Property TextRightAttachmentType As AcTextAttachmentType
        Property TextStyleName As String
        Property TextTopAttachmentType As AcVerticalTextAttachmentType
    End Interface

    Public Interface AcadTable
        Inherits AcadEntity
        Sub DeleteRows(row As Integer, Rows As Integer)
        ''' <summary>
        ''' Height and Width of a table are read-only in this stub, while BricsCAD also lets them be
        ''' set.
        ''' </summary>
        ReadOnly Property Height As Double
        Sub SetCellValue(row As Integer, col As Integer, val As Object)
        Sub SetColumnWidth(col As Integer, Width As Double)
        Property StyleName As String
        ReadOnly Property Width As Double
    End Interface

    ''' <summary>Base of the spaces and block definitions (the first commit's IAcadPaperSpace inherits it).</summary>
    <DefaultMember("Item")>
    Public Interface IAcadBlock
        Inherits IEnumerable
        Function Item(Index As Object) As AcadEntity
        ReadOnly Property Count As Integer
        ReadOnly Property Name As String
        Function AddRegion(ObjectList As Object) As Object
        Function AddDimRotated(ExtLine1Point As Object, ExtLine2Point As Object, DimLineLocation As Object, RotationAngle As Double) As AcadDimension
    End Interface

    <DefaultMember("Item")>
    Public Interface AcadBlock
        Inherits IAcadBlock
    End Interface

    <DefaultMember("Item")>
    Public Interface AcadModelSpace
        Inherits IAcadBlock
    End Interface

    <DefaultMember("Item")>
    Public Interface AcadPaperSpace
        Inherits IAcadPaperSpace
    End Interface

    Public Interface AcadBlocks
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadBlock
        ReadOnly Property Count As Integer
    End Interface

    Public Interface AcadLayer
        Inherits AcadObject
        Property color As AcColor
        Property Description As String
        Property Freeze As Boolean
        Property LayerOn As Boolean
        Property Linetype As String
        Property Lineweight As AcLineWeight
        Property Lock As Boolean
        Property Plottable As Boolean
    End Interface

    Public Interface AcadLayers
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadLayer
        ReadOnly Property Count As Integer
        Function Add(Name As String) As AcadLayer
    End Interface

    Public Interface AcadLineType
        Inherits AcadObject
    End Interface

    Public Interface AcadLineTypes
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadLineType
        ReadOnly Property Count As Integer
        Sub Load(Name As String, FileName As String)
    End Interface

    Public Interface AcadTextStyle
        Inherits AcadObject
        Property fontFile As String
        Property Height As Double
        Property LastHeight As Double
        Property ObliqueAngle As Double
        Property Width As Double
        Sub SetFont(Typeface As String, Bold As Boolean, Italic As Boolean, Charset As Integer, PitchAndFamily As Integer)
    End Interface

    Public Interface AcadTextStyles
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadTextStyle
        ReadOnly Property Count As Integer
        Function Add(Name As String) As AcadTextStyle
    End Interface

    Public Interface AcadDimStyle
        Inherits AcadObject
    End Interface

    Public Interface AcadDimStyles
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadDimStyle
        ReadOnly Property Count As Integer
    End Interface

    Public Interface AcadUCS
        Inherits AcadObject
        Property Origin As Object
        Property XVector As Object
        Property YVector As Object
    End Interface

    Public Interface AcadUCSs
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadUCS
        ReadOnly Property Count As Integer
        Function Add(Origin As Object, XAxisPoint As Object, YAxisPoint As Object, Name As String) As AcadUCS
    End Interface

    Public Interface AcadGroup
        Inherits AcadObject
        Sub AppendItems(Objects As Object)
    End Interface

    Public Interface AcadGroups
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadGroup
        ReadOnly Property Count As Integer
        Function Add(Name As String) As AcadGroup
    End Interface

    Public Interface AcadTableStyle
        Inherits AcadObject
        Property Description As String
        Property HorzCellMargin As Double
        Property VertCellMargin As Double
        Sub SetAlignment(rowTypes As Integer, cellAlignment As AcCellAlignment)
        Sub SetTextHeight(rowTypes As Integer, TextHeight As Double)
        Sub SetTextStyle(rowTypes As Integer, bstrName As String)
    End Interface

    Public Interface AcadDictionary
        Inherits AcadObject, IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadObject
        ReadOnly Property Count As Integer
        Function AddObject(Keyword As String, ObjectName As String) As AcadObject
        Function Remove(Name As String) As AcadObject
    End Interface

    Public Interface AcadDictionaries
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadDictionary
        ReadOnly Property Count As Integer
    End Interface

    Public Interface AcadLayout
        Inherits AcadObject
    End Interface

    Public Interface AcadLayouts
        Inherits IEnumerable
        Default ReadOnly Property Item(Index As Object) As AcadLayout
        ReadOnly Property Count As Integer
    End Interface

    Public Interface AcadSummaryInfo
        Sub RemoveCustomByKey(key As String)
        Sub SetCustomByKey(key As String, Value As String)
    End Interface

End Namespace
