Imports System.Threading

''' <summary>
''' Schnitt- und Detailansichten (V_AN): geöffnet über Fenster.Starten wie aus der Übersicht, Load
''' füllt die Maßstabslisten, OK zeichnet im Layout des BricsCAD-Ersatzes.
''' </summary>
<Collection("Fenster")>
Public Class AnsichtTests
    Implements IDisposable

    ''' <summary>
    ''' Collects exceptions from Application.ThreadException; each test asserts the list is empty at
    ''' its end.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    ''' <summary>
    ''' One delegate instance, so RemoveHandler detaches the same handler that was added.
    ''' </summary>
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))

    Public Sub New()
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        AddHandler Application.ThreadException, Melden
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        BricscadStandIn.Sitzung.Neu()
        ' A new instance per test gives a fresh session and an empty answer queue.
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Snapshot, because closing removes the form from OpenForms.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        BricscadStandIn.Sitzung.AntwortenLeeren()
        Definitionen.Programm.Lizenziert = False
    End Sub

    <Fact>
    Public Sub Schnitt_OK_StartetViewsectionMitGewähltenPunkten()
        ' Written before Fenster.Starten so Load reads them: SchnittWahl 1 checks SchnittWahl1,
        ' and position 9 shows 1:1 in the 27-entry scale list.
        Reg.Schreiben("V_AN", "SchnittWahl", 1)
        Reg.Schreiben("V_AN", "SchnittMaPos", 9)
        Fenster.Starten("V_AN", "UE")
        Dim Ansicht As Ansicht = Fenster.ObjektSuchen("V_AN")
        Dim Uhr = Stopwatch.StartNew
        ' Waits up to 30 seconds while pumping messages; the assert after the loop fails on
        ' timeout.
        Do Until Ansicht.aktuall OrElse Uhr.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(Ansicht.aktuall)
        Assert.Equal(27, Ansicht.SchnittMasstab.Items.Count)
        Assert.Equal("1:1  natürliche Größe", Ansicht.SchnittMasstab.Text)
        Assert.True(Ansicht.SchnittWahl1.Checked)

        ' Der Schnitt entsteht im Layout: Schnittlinie von (10,20) nach (110,20), Lage bei (60,80).
        CAD.Starten()
        BCadObj.ActiveDocument.ActiveSpace = 0
        Ansicht.Tab.SelectedTab = Ansicht.TabSchnitt
        ' The first value sent is the midpoint of the section line, ((10 + 110) / 2, 20) =
        ' (60,20), followed by "_F", both end points and the placement 60,80.
        BricscadStandIn.Sitzung.Antwort("10,20", "110,20", "60,80")
        Ansicht.mnuTsOK0.PerformClick()

        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("""_VIEWSECTION""(List 60 20 0)""_F""(List 10 20 0)(List 110 20 0)(List 60 80 0)"))
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

    <Fact>
    Public Sub Polylinienschnitt_übergibt_jeden_Punkt_einmal()
        ' Option 3 draws the section line as a polyline.
        Reg.Schreiben("V_AN", "SchnittWahl", 3)
        Reg.Schreiben("V_AN", "SchnittMaPos", 9)
        Fenster.Starten("V_AN", "UE")
        Dim Ansicht As Ansicht = Fenster.ObjektSuchen("V_AN")
        Dim Uhr = Stopwatch.StartNew
        Do Until Ansicht.aktuall OrElse Uhr.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(Ansicht.aktuall)

        ' Drei Punkte, ESC beendet die Schnittlinie, Lage bei (60,80).
        CAD.Starten()
        BCadObj.ActiveDocument.ActiveSpace = 0
        Ansicht.Tab.SelectedTab = Ansicht.TabSchnitt
        ' "ESC" ends the point input; the command then receives each of the three points once, an
        ' empty string closing the list, and the placement 60,80.
        BricscadStandIn.Sitzung.Antwort("10,20", "60,20", "110,40", "ESC", "60,80")
        Ansicht.mnuTsOK0.PerformClick()

        ' All five answers, ESC included, were consumed.
        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("""_O""(List 10 20 0)(List 60 20 0)(List 110 40 0)""""(List 60 80 0)"))
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

End Class
