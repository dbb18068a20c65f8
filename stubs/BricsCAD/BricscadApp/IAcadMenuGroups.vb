' Only Item, Count and Load; Parent and Application are absent.
Imports System.Reflection
Imports System.Runtime.InteropServices
Namespace BricscadApp
<ComImport>
<Guid("798225D3-984D-471E-84F3-D1EC56FA05EA")>
<DefaultMember("Item")>
Public Interface IAcadMenuGroups
    Inherits IEnumerable

    <DispId(0)>
    Function Item(<[In], MarshalAs(UnmanagedType.Struct)> Index As Object) As AcadMenuGroup

    <DispId(1610743810)>
    ReadOnly Property Count As Integer

    <DispId(1610743813)>
    Function Load(<[In]> <MarshalAs(UnmanagedType.BStr)> MenuFileName As String, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> BaseMenu As Object) As AcadMenuGroup

End Interface
End Namespace
