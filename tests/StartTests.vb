Imports System.IO

' Erster Start: Fu.Init, Sprachdatei und Lizenzprüfung, wie MyApplication_Startup sie aufruft.
' Mono hält HKCU in $HOME/.mono/registry (MONO_REGISTRY_PATH verlegt nur HKLM); run.sh setzt HOME
' auf einen leeren Ordner, so beginnt jeder Lauf mit einer frischen Registry.
Public Class StartTests

    <Fact>
    Public Sub ErsterStart_BleibtOhneLizenzUnlizenziert()
        Fu.Init()

        ' Geschrieben wird "App", gelesen auch als "APP" (CAD.9, Listen.6).
        Dim App As String = Reg.Lesen("Pfad", "APP")
        Assert.True(File.Exists(App & "SP" & Sp.Nr & ".txt"), App)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Assert.True(File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/software/ask_powermenu/25/pfad/values.xml")))
        End If

        Assert.True(Sp.AktuelleSpracheEinlesen())
        Definitionen.Programm.Lizenziert = True
        Si.VersionsArtPrüfen()

        Assert.False(Definitionen.Programm.Lizenziert)
        Assert.Equal(-1S, Definitionen.Programm.ProgArtWahl)
        Assert.Equal(" " & Sp.Sich(23), Definitionen.Programm.Überschrift)
        Assert.NotEqual("", Sp.Sprache(Sp.Nr))
    End Sub

    <Fact>
    Public Sub Sprachdatei_Fehlt_StartUnterbleibt()
        Assert.Equal(New Tuple(Of Boolean, Integer)(False, 1), Einlesen(99, Nothing))
    End Sub

    <Fact>
    Public Sub Sprachdatei_AbschnittZuKurz_StartUnterbleibt_TexteBleiben()
        Dim Vorher As String() = Sp.Sich
        Assert.Equal(New Tuple(Of Boolean, Integer)(False, 1), Einlesen(98, "[Sich]" & vbCrLf & "91" & vbCrLf & "nur eine Zeile"))
        Assert.Same(Vorher, Sp.Sich)
    End Sub

    ' Liest SP<Nr>.txt mit dem gegebenen Inhalt (Nothing = keine Datei) und schließt die
    ' Meldungen, die der Leser zeigt. Gibt Ergebnis und Anzahl der Meldungen zurück.
    Private Shared Function Einlesen(Nr As Short, Inhalt As String) As Tuple(Of Boolean, Integer)
        Fu.Init()
        Dim Datei As String = Reg.Lesen("Pfad", "App") & "SP" & Nr & ".txt"
        Dim AltNr As Short = Sp.Nr
        Dim Meldungen As Integer = 0
        Dim Vorher As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 For Each F As Form In Application.OpenForms.Cast(Of Form).Except(Vorher).ToList()
                                     Meldungen += 1
                                     F.Close()
                                 Next
                             End Sub
        Try
            If Inhalt IsNot Nothing Then File.WriteAllText(Datei, Inhalt)
            Sp.Nr = Nr
            Uhr.Start()
            Return New Tuple(Of Boolean, Integer)(Sp.AktuelleSpracheEinlesen(), Meldungen)
        Finally
            Uhr.Dispose()
            Sp.Nr = AltNr
            File.Delete(Datei)
        End Try
    End Function

End Class
