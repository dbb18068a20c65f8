' Stand-in for BricsCAD: the errors the CAD host raises (COM errors with their HRESULT).
Imports System.Runtime.InteropServices

Namespace BricscadStandIn

    Friend Module Fehler

        ''' <summary>What a user's ESC at a prompt raises (the automation call fails with DISP_E_EXCEPTION).</summary>
        Friend Function Abbruch(Aufruf As String) As COMException
            Return New COMException("Method '" & Aufruf & "' failed: input cancelled (ESC)", &H80020009)
        End Function

        Friend Function Ungültig(Text As String) As COMException
            Return New COMException("Invalid argument: " & Text, &H80070057)
        End Function

        Friend Function NichtGefunden(Name As String) As COMException
            Return New COMException("Key not found: " & Name, &H80070057)
        End Function

        Friend Function Gelöscht() As COMException
            Return New COMException("Object was erased", &H80004005)
        End Function

        Friend Function Fehlt(Member As String) As COMException
            Return New COMException("Member not found: " & Member, &H80020003)
        End Function

        Friend Function Doppelt(Name As String) As COMException
            Return New COMException("Duplicate record name: " & Name, &H80004005)
        End Function

    End Module

    ''' <summary>Raised inside a command or LISP run when the answer queue is empty at a PAUSE or prompt.</summary>
    Friend Class AbbruchAusnahme
        Inherits Exception
        Friend Sub New()
            MyBase.New("*Cancel*")
        End Sub
    End Class

End Namespace
