' Declares the paper-space COM interface, shadowing IAcadBlock's Item and Count and adding named
' block insertion.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

Namespace BricscadDb
<ComImport>
<Guid("39377F68-1F53-4433-90AE-05526FEA4FE5")>
<DefaultMember("Item")>
<TypeIdentifier>
Public Interface IAcadPaperSpace
  Inherits BricscadDb.IAcadBlock

  <MethodImpl(MethodImplOptions.InternalCall)>
  <DispId(0)>
  Shadows Function Item(<MarshalAs(UnmanagedType.Struct), [In]>Index As Object) As <MarshalAs(UnmanagedType.Interface)> AcadEntity

  <DispId(1536)>
  Shadows ReadOnly Property Count As Integer

  <MethodImpl(MethodImplOptions.InternalCall)>
  <DispId(1578)>
  Function InsertBlock(<MarshalAs(UnmanagedType.Struct), [In]>InsertionPoint As Object, <MarshalAs(UnmanagedType.BStr), [In]>Name As String, <[In]>Xscale As Double, <[In]>Yscale As Double, <[In]>Zscale As Double, <[In]>Rotation As Double, <MarshalAs(UnmanagedType.Struct), [In], [Optional]>Password As Object) As <MarshalAs(UnmanagedType.Interface)> AcadBlockReference

End Interface
End Namespace
