' Stand-in for COM's running object table: GetObject(, "BricscadApp.AcadApplication.25.0") finds the
' BricsCAD application object that CreateObject started and that has not quit, as Windows does for a
' running BricsCAD. Mono's run-time library always fails GetObject ("Cannot create ActiveX
' component"); this module in the global namespace is found before the imported one. Any other
' class or a file name goes on to the run-time library.
Imports BricscadApp

Public Module LaufendeObjekte

    ''' <summary>The running BricsCAD: the last application object made, until it quits.</summary>
    Friend Laufend As AcadApplication

    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If String.IsNullOrEmpty(PathName) AndAlso If([Class], "").StartsWith("BricscadApp.AcadApplication", StringComparison.OrdinalIgnoreCase) Then
            If Laufend Is Nothing Then Throw New Exception("Cannot create ActiveX component.")
            Return Laufend
        End If
        Return Interaction.GetObject(PathName, [Class])
    End Function

End Module
