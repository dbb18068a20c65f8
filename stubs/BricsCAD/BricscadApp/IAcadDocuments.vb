' Only Item, Count, Add and Open are declared; the library's Close method is absent.
Imports System.Reflection
Imports System.Runtime.InteropServices
Namespace BricscadApp
<ComImport>
<Guid("CFFD1390-466A-49D9-9EE0-1884E930DFF9")>
<DefaultMember("Item")>
Public Interface IAcadDocuments
    Inherits IEnumerable

    <DispId(0)>
    Function Item(<[In], MarshalAs(UnmanagedType.Struct)> Index As Object) As <MarshalAs(UnmanagedType.Interface)> AcadDocument

    <DispId(1610743810)>
    ReadOnly Property Count As Integer

    <DispId(1610743812)>
    Function Add(<[In], [Optional], MarshalAs(UnmanagedType.Struct)> TemplateName As Object) As <MarshalAs(UnmanagedType.Interface)> AcadDocument

    <DispId(1610743813)>
    Function Open(<[In]> <MarshalAs(UnmanagedType.BStr)> Name As String, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> [ReadOnly] As Object, <[In], [Optional], MarshalAs(UnmanagedType.Struct)> Password As Object) As <MarshalAs(UnmanagedType.Interface)> AcadDocument

End Interface
End Namespace
