Imports System.Threading

''' <summary>
''' Die Karten "Ansicht" (Grundansichten, _VIEWBASE) und "Bruch" (_VIEWBREAK) von V_AN: geöffnet
''' über Fenster.Starten, gewählt mit den Knöpfen der Karte, OK zeichnet im Layout des
''' BricsCAD-Ersatzes; gelesen wird der Befehl im Befehlsprotokoll.
''' </summary>
<Collection("Fenster")>
Public Class AnsichtTabsTests
    Implements IDisposable

    ''' <summary>
    ''' Collects every exception that reaches Application.ThreadException during a test. Each test
    ''' ends by asserting this list is empty, and projecting to ToString makes a failure show the
    ''' full stack traces.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    ''' <summary>
    ''' Kept as one delegate instance so that RemoveHandler in Dispose detaches exactly the handler
    ''' the constructor attached; a lambda written a second time would be a different delegate and
    ''' would stay subscribed.
    ''' </summary>
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))

    Public Sub New()
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        AddHandler Application.ThreadException, Melden
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        ' xUnit builds a new instance for each test, so each test starts with a fresh session and
        ' an empty answer queue; answers left from an earlier test would otherwise be consumed by
        ' the next pick.
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot because closing a form removes it from OpenForms while the loop
        ' runs.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        ' Lets the messages from the closes be processed while the exception handler is still
        ' attached.
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        BricscadStandIn.Sitzung.AntwortenLeeren()
        Definitionen.Programm.Lizenziert = False
    End Sub

    ''' <summary>
    ''' Opens V_AN as from the overview, waits for the form to report aktuall, then starts CAD and
    ''' switches to the tab page whose Name equals Karte.
    ''' </summary>
    Private Function Öffnen(Karte As String) As Ansicht
        Fenster.Starten("V_AN", "UE")
        Dim Ansicht As Ansicht = Fenster.ObjektSuchen("V_AN")
        Dim Uhr = Stopwatch.StartNew
        ' Polls for up to 30 seconds, pumping messages so the form can finish loading on this
        ' thread; the assert after the loop turns a timeout into a failure instead of a hang.
        Do Until Ansicht.aktuall OrElse Uhr.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(Ansicht.aktuall)
        CAD.Starten()
        ' Active space 0 is set before OK; the first test checks it is unchanged after the
        ' command.
        BCadObj.ActiveDocument.ActiveSpace = 0
        Ansicht.Tab.SelectedTab = Ansicht.Tab.TabPages(Karte)
        Return Ansicht
    End Function

    <Fact>
    Public Sub Ansicht_OK_StartetViewbaseMitZweiNebenansichtenImMaßstab()
        Dim Ansicht = Öffnen("TabAnsicht")
        ' Standard: Seitenansicht rechts (Knopf 7) und Draufsicht unten (Knopf 10); Maßstab 1:2.
        Ansicht.VorwahlStandard.PerformClick()
        Ansicht.AnsichtMasstab.SelectedIndex = 10
        Assert.Equal("1:2  Verkleinerung", Ansicht.AnsichtMasstab.Text)
        ' Entries 6 and 9 of the twelve buttons are buttons 7 and 10 counted from one.
        Assert.Equal({False, False, False, False, False, False, True, False, False, True, False, False},
                     Ansicht.AnsichtWahl.Items.Cast(Of ToolStripButton).Select(Function(k) k.Checked).ToArray)
        Ansicht.AnsichtVonOben.PerformClick()

        ' Grundansicht bei (100,150), Abstand der Ansichten 60.
        BricscadStandIn.Sitzung.Antwort("100,150", "160,140")
        ' The first pick is the base view and the X of the second sets the spacing: 160 − 100 =
        ' 60. The side view keeps the base Y at (160,150), the top view goes 60 below to (100,90),
        ' and 1:2 is sent as scale 0.5.
        Ansicht.mnuTsOK0.PerformClick()

        ' Zero open answers proves both picks were consumed.
        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        ' The command runs from Model with the layout passed as argument, and CTAB is set back to
        ' Layout1 afterwards.
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("(setvar""CTAB""""Model"")(Command""_VIEWBASE""""""""Layout1""""_O""""_Top""""_S""""0.5""(List 100 150 0)(List 160 150 0)(List 100 90 0)"""")(setvar""CTAB""""Layout1"")"))
        Assert.Equal(0, CInt(BCadObj.ActiveDocument.ActiveSpace))
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

    <Fact>
    Public Sub Bruch_OK_StartetViewbreakMitAbständenUndWellen()
        Dim Ansicht = Öffnen("TabBruch")
        Ansicht.BruchWahl2.PerformClick()
        Ansicht.BruchWahlLinien3.PerformClick()
        ' Wave lines enable the wave height field; straight lines disable it, as the third test
        ' shows.
        Assert.True(Ansicht.BruchLinienWellenHöhe.Enabled)
        Ansicht.BruchLinienAbstand.Value = 8
        Ansicht.BruchLinienÜberstand.Value = 3
        Ansicht.BruchLinienWellenAbstand.Value = 4
        Ansicht.BruchLinienWellenHöhe.Value = 1.5D

        BricscadStandIn.Sitzung.Antwort("50,50", "40,30", "40,70")
        ' Three picks: 50,50 first, then the two break points 40,30 and 40,70, which reach the
        ' command in that order.
        Ansicht.mnuTsOK0.PerformClick()

        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        ' After the command the field values are set on the last created entity: gap 8, overshoot
        ' 3, Width from the wave spacing 4, Height 1.5, written with a decimal point.
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("(Command""_VIEWBREAK""(List 50 50 0)""_T""""_Z""""_V""(List 40 30 0)(List 40 70 0))(setpropertyvalue (entlast)""GapDistance"" 8)(setpropertyvalue (entlast)""Overshoot"" 3)(setpropertyvalue (entlast)""Width"" 4)(setpropertyvalue (entlast)""Height"" 1.5)(princ))"))
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

    ''' <summary>Gerade Bruchlinien haben keine Wellen: ihre Felder sind gesperrt und werden nicht gesendet.</summary>
    <Fact>
    Public Sub Bruch_GeradeLinien_OhneWellenmaße()
        Dim Ansicht = Öffnen("TabBruch")
        Ansicht.BruchWahl1.PerformClick()
        Ansicht.BruchWahlLinien1.PerformClick()
        Assert.False(Ansicht.BruchLinienWellenAbstand.Enabled)
        Assert.True(Ansicht.BruchLinienAbstand.Enabled)

        BricscadStandIn.Sitzung.Antwort("50,50", "30,40", "70,40")
        Ansicht.mnuTsOK0.PerformClick()

        ' Single also fails if the command was sent twice.
        Dim Befehl = BricscadStandIn.Sitzung.Befehlsprotokoll.Single(Function(z) z.Contains("(Command""_VIEWBREAK"""))
        Assert.Contains("""_T""""_T""""_H""(List 30 40 0)(List 70 40 0))", Befehl)
        Assert.Contains("""Overshoot""", Befehl)
        ' Straight lines send the overshoot but no wave Width.
        Assert.DoesNotContain("""Width""", Befehl)
    End Sub

    ''' <summary>Der Messknopf neben einem Bruchmaß misst in BricsCAD und speichert den Wert unter V_AN.</summary>
    <Fact>
    Public Sub Bruch_Messknopf_ÜbernimmtGemessenenAbstand()
        Dim Ansicht = Öffnen("TabBruch")
        BricscadStandIn.Sitzung.Antwort("10,10", "10,16.5")
        ' The two picks 10,10 and 10,16.5 are 6.5 apart; that distance goes into the overshoot
        ' field.
        Ansicht.BruchLinienÜberstandM.PerformClick()

        Assert.Equal(6.5D, Ansicht.BruchLinienÜberstand.Value)
        ' Reading back from the registry shows the value is saved at once, without OK.
        Assert.Equal(6.5, CDbl(Reg.Lesen("V_AN", "BruchLinienÜberstand")))
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

End Class
