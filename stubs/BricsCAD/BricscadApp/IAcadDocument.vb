' Declares only part of the BricsCAD COM document interface; members such as Save and PurgeAll are
' absent, so code built against this stub cannot call them.
Imports System.Runtime.InteropServices
Imports BricscadDb
Namespace BricscadApp
<ComImport>
<Guid("5896DFEB-2488-49F7-8A9D-CF0DEA5AC6FB")>
Public Interface IAcadDocument
    Inherits IAcadDatabase

    <DispId(1)>
    ReadOnly Property ModelSpace As AcadModelSpace

    <DispId(2)>
    ReadOnly Property PaperSpace As AcadPaperSpace

    <DispId(3)>
    ReadOnly Property Blocks As AcadBlocks

    <DispId(5)>
    ReadOnly Property Groups As AcadGroups

    <DispId(6)>
    ReadOnly Property DimStyles As AcadDimStyles

    <DispId(7)>
    ReadOnly Property Layers As AcadLayers

    <DispId(8)>
    ReadOnly Property Linetypes As AcadLineTypes

    <DispId(9)>
    ReadOnly Property Dictionaries As AcadDictionaries

    <DispId(11)>
    ReadOnly Property TextStyles As AcadTextStyles

    <DispId(12)>
    ReadOnly Property UserCoordinateSystems As AcadUCSs

    <DispId(20)>
    ReadOnly Property Layouts As AcadLayouts

    <DispId(71)>
    ReadOnly Property SummaryInfo As AcadSummaryInfo

    <DispId(24)>
    Property ActiveLayer As AcadLayer

    <DispId(26)>
    Property ActiveDimStyle As AcadDimStyle

    <DispId(27)>
    Property ActiveTextStyle As AcadTextStyle

    <DispId(28)>
    Property ActiveUCS As AcadUCS

    <DispId(29)>
    Property ActiveViewport As AcadViewport

    <DispId(31)>
    Property ActiveSpace As AcActiveSpace

    <DispId(32)>
    ReadOnly Property SelectionSets As AcadSelectionSets

    <DispId(34)>
    ReadOnly Property FullName As String

    <DispId(35)>
    ReadOnly Property Name As String

    <DispId(36)>
    ReadOnly Property Path As String

    <DispId(39)>
    ReadOnly Property Saved As Boolean

    <DispId(40)>
    Property MSpace As Boolean

    <DispId(41)>
    ReadOnly Property Utility As AcadUtility

    <DispId(48)>
    Sub SaveAs(<[In]> <MarshalAs(UnmanagedType.BStr)> FullFileName As String, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> SaveAsType As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> vSecurityParams As Object)

    <DispId(49)>
    Sub Wblock(<[In]> <MarshalAs(UnmanagedType.BStr)> FileName As String, <[In], MarshalAs(UnmanagedType.Interface)> SelectionSet As AcadSelectionSet)

    <DispId(51)>
    Function GetVariable(<[In]> <MarshalAs(UnmanagedType.BStr)> Name As String) As <MarshalAs(UnmanagedType.Struct)> Object

    <DispId(52)>
    Sub SetVariable(<[In]> <MarshalAs(UnmanagedType.BStr)> Name As String, <[In], MarshalAs(UnmanagedType.Struct)> Value As Object)

    <DispId(54)>
    Sub Regen(<[In]> WhichViewports As AcRegenType)

    <DispId(57)>
    Sub Activate()

    <DispId(58)>
    Sub Close(<[In], [Optional], MarshalAs(UnmanagedType.Struct)> SaveChanges As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> FileName As Object)

    <DispId(62)>
    Property ActiveLayout As AcadLayout

    <DispId(63)>
    Sub SendCommand(<[In]> <MarshalAs(UnmanagedType.BStr)> Command As String)

    <DispId(65)>
    ReadOnly Property WindowTitle As String

    <DispId(68)>
    Sub StartUndoMark()

    <DispId(69)>
    Sub EndUndoMark()

End Interface
End Namespace
