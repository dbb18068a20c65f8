Imports System.Globalization
Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' Texte der Sprachdatei an der Stelle, an der das Programm sie zeigt: die
''' Tooltips der Mittellinien-Varianten und der Schnittverlauf mit Aufforderungen und Überschrift;
''' die Knöpfe der Übersicht mit Tooltips.
''' </summary>
Public Class TooltipTexteTests
    Implements IDisposable

    ''' <summary>
    ''' Restored in Dispose, so the de-DE culture set below stays within this test.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Runs before every test with ProgArtWahl 2. The BricsCAD application object is created after
    ''' Sitzung is reset; its return value is not kept here.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        Sitzung.Neu()
        Sitzung.AntwortenLeeren()
        CreateObject("BricscadApp.AcadApplication.25.0")
    End Sub

    ''' <summary>
    ''' Disposes every open form but leaves Lizenziert as the constructor set it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub Z_MI_Varianten_und_Schnittverlauf_sagen_was_sie_tun()
        ' These registry values are written before Fenster.Starten opens Linien: tooltips on,
        ' variant 6, and the section letters A and B that reappear in the prompt and text checked
        ' below.
        Reg.Schreiben("O_EI", "mTT", True)
        Reg.Schreiben("Z_MI", "Wahl", 6)
        Reg.Schreiben("Z_MI", "Sch1", "A")
        Reg.Schreiben("Z_MI", "Sch2", "B")
        Fenster.Starten("Z_MI", "UE")
        Dim F = CType(Fenster.ObjektSuchen("Z_MI"), Linien)
        Application.DoEvents()

        ' Variante 1 setzt das Mittelkreuz in einen Kreis, 2 zieht die Linie zwischen zwei Punkten.
        Assert.Contains("Kreis", F.Wahl1.ToolTipText)
        Assert.Contains("zwei Punkten", F.Wahl2.ToolTipText)
        Assert.Equal("Schnittverlauf", F.Wahl6.ToolTipText)

        ' Queued answers are consumed in this order: two points of the course, the "ESC" answer,
        ' then 40,-20 for the label position.
        Sitzung.Antwort("0,0", "100,0", "ESC", "40,-20")
        F.mnuTsOK0.PerformClick()

        ' Befehlsprotokoll records each prompt with a "Prompt: " prefix. These checks show that
        ' the language-file texts reach the command line, including the double space in "Schnitt
        ' A - B".
        Assert.Contains("Prompt: Startpunkt des Schnittverlaufs - ESC zum Beenden", Sitzung.Befehlsprotokoll)
        Assert.Contains("Prompt: Position der Schnittbezeichnung angeben (Schnitt  A - B)", Sitzung.Befehlsprotokoll)
        ' The label must be an AcDbText in model space whose contents start with the %%u underline
        ' code.
        Assert.Contains(Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries),
                        Function(z) z.StartsWith("Model" & vbTab & "AcDbText") AndAlso z.Contains("%%uSchnitt  A - B"))
    End Sub

    <Fact>
    Public Sub Übersicht_Knöpfe_haben_Tooltips()
        Reg.Schreiben("O_EI", "mTT", True)
        ' Started with an empty caller key. The drill button's tooltip must equal the first Bo
        ' text, and the five toolbar buttons need any non-empty tooltip.
        Fenster.Starten("UE", "")
        Dim F = CType(Fenster.ObjektSuchen("UE"), Übersicht)
        Assert.Equal(Sp.Bo(0), F.mnuZ_Bohrung.ToolTipText)
        For Each Knopf In {F.mnuTsAus, F.mnuTsHilf, F.mnuTsMin, F.mnuTsFix, F.mnuTsErw}
            Assert.NotEqual("", Knopf.ToolTipText)
        Next
    End Sub
End Class
