Imports System.Runtime.CompilerServices

Imports BCAD = BricscadApp
Namespace ZendeRo_Win_25
Partial Friend Class CAD
    ''' <summary>
    ''' Erzeugt eine Syntax die es ermöglicht Programme zu starten in der BCCAD.ini
    ''' </summary>
    ''' <param name="Befehl">Befehl der ausgeführt werden soll.</param>
    Public Shared Function MultiFunkLeisteBefehl(Befehl As String) As String
        ' APP must end with a path separator, since the exe name is appended directly. Backslashes
        ' become slashes for the LISP string.
        Dim MainOrdnerAppl As String = Reg.Lesen("Pfad", "APP")
        MainOrdnerAppl = MainOrdnerAppl.Replace("\", "/")
        ' The doubled quote ends the path string and starts a second one, so startapp gets the exe
        ' and Befehl as two arguments. Befehl must not contain a quote.
        Return "<Command>^C^C^P(startapp" & Chr(34) & MainOrdnerAppl & My.Application.Info.AssemblyName & ".exe" & Chr(34) & Chr(34) & Befehl & Chr(34) & ")(princ) ^P</Command>"
    End Function

    Public Shared Function LayoutVorhanden(LayoutNamen As String)
        Dim x As Short
        With Definitionen.BCadObj.ActiveDocument.Layouts
            For x = 0 To .Count - 1
                ' Names are compared exactly, including case.
                If .Item(x).Name = LayoutNamen Then Return True
            Next
        End With
        Return False
    End Function

    ''' <summary>
    ''' Bricht einen eventuell offenen Befehl ab.
    ''' Beim Teststart: 2 mal abbrechen um alles zu säubern.
    ''' </summary>
    ''' <param name="Einmal">Bei Testende ist ein einmaliger Abbruch ausreichend.</param>
    Public Shared Sub BefehlAbbruch(Optional Einmal As Boolean = False)
        ' Errors from SendCommand, e.g. with no open document, are ignored.
        Try
            If Einmal Then
                Definitionen.BCadObj.ActiveDocument.SendCommand(Chr(27))
            Else
                Definitionen.BCadObj.ActiveDocument.SendCommand(Chr(27))
                Definitionen.BCadObj.ActiveDocument.SendCommand(Chr(27))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub ZurückAnfang()
        ' Must be paired with ZurückEnde on the same document.
        Definitionen.BCadObj.ActiveDocument.StartUndoMark()
    End Sub
    Public Shared Sub ZurückEnde()
        Definitionen.BCadObj.ActiveDocument.EndUndoMark()
    End Sub

    Public Shared Sub ZurückMarkierungSetzen()
        ' Sets an UNDO mark. ZurückZurMarkierung undoes back to it.
        CommandSend("(Command" & Chr(34) & "_undo" & Chr(34) & Chr(34) & "_m" & Chr(34) & ")", True, False)
    End Sub
    Public Shared Sub ZurückZurMarkierung()
        CommandSend("(Command" & Chr(34) & "_undo" & Chr(34) & Chr(34) & "_b" & Chr(34) & ")", True, False)
    End Sub

End Class
End Namespace
