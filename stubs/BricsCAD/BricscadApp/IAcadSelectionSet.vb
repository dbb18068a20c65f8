' Declares only part of the library's selection set; Clear, Erase, Highlight and RemoveItems are
' absent here.
Imports System.Reflection
Imports System.Runtime.InteropServices
Namespace BricscadApp
<ComImport>
<DefaultMember("Item")>
<Guid("01374CB7-5D3B-4556-800C-9BFC71BBEC42")>
Public Interface IAcadSelectionSet
    Inherits IEnumerable

    <DispId(0)>
    Function Item(<[In], MarshalAs(UnmanagedType.Struct)> Index As Object) As BricscadDb.AcadEntity

    <DispId(1)>
    ReadOnly Property Count As Integer

    <DispId(2)>
    ReadOnly Property Name As String


    <DispId(7)>
    Sub AddItems(<[In], MarshalAs(UnmanagedType.Struct)> pSelSet As Object)

    <DispId(10)>
    Sub [Select](<[In]> Mode As BricscadDb.AcSelect, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> Point1 As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> Point2 As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> FilterType As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> FilterData As Object)

    <DispId(13)>
    Sub SelectOnScreen(<[In], [Optional], MarshalAs(UnmanagedType.Struct)> FilterType As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> FilterData As Object)

    <DispId(14)>
    Sub Delete()

End Interface
End Namespace
