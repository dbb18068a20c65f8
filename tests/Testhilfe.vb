Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' Was die Testklassen gemeinsam brauchen: ein Fenster wie die Übersicht öffnen, auf das Fenster
''' warten und die Zeilen der Zeichnung des BricsCAD-Ersatzes lesen.
''' </summary>
Friend Module Testhilfe

    ''' <summary>Lässt Windows Forms arbeiten, bis die Bedingung gilt (höchstens 30 s).</summary>
    Friend Sub Warten(Bedingung As Func(Of Boolean))
        Dim Uhr = Stopwatch.StartNew
        Do Until Bedingung() OrElse Uhr.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(Bedingung(), "Zeit abgelaufen")
    End Sub

    ''' <summary>Öffnet das Fenster mit seinem Schlüssel, wie die Übersicht es tut, und wartet, bis es sichtbar ist.</summary>
    Friend Function Starten(Of T As Form)(Schlüssel As String) As T
        Fenster.Starten(Schlüssel, "UE")
        Dim F = CType(Fenster.ObjektSuchen(Schlüssel), T)
        Warten(Function() F.Visible)
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Die Zeilen der letzten Zeichnung im Auszug des Ersatzes, die mit Anfang beginnen.</summary>
    Friend Function Zeilen(Anfang As String) As String()
        Dim Auszug = Sitzung.DumpText()
        Return Auszug.Substring(Auszug.LastIndexOf("# BricsCAD stand-in drawing")).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).
            Where(Function(z) z.StartsWith(Anfang)).ToArray()
    End Function

End Module
