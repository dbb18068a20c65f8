Imports System.Globalization
Imports System.Threading

''' <summary>
''' Die Anordnung der Nebenansichten auf der Karte "Ansicht" von V_AN wird unter
''' V_AN gespeichert, beim Öffnen wiederhergestellt und von _VIEWBASE befolgt.
''' </summary>
<Collection("Fenster")>
Public Class AnsichtAnordnungTests
    Implements IDisposable

    ''' <summary>
    ''' Exceptions raised on the UI thread are collected here rather than lost, so the last
    ''' assertion of a test can fail on them.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))
    ''' <summary>
    ''' Captured before the constructor switches to de-DE, so that Dispose can restore the culture
    ''' the test runner had.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        AddHandler Application.ThreadException, Melden
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        ' Each test starts from a fresh CAD session with no queued prompt answers, so answers or
        ' log lines from an earlier test cannot leak in.
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied first because closing a form removes it from that collection, and
        ' changing it during enumeration would throw.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        ' Lets the pending close messages run while the exception handler is still attached, so
        ' errors raised during closing are still collected.
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        BricscadStandIn.Sitzung.AntwortenLeeren()
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    Private Function Öffnen() As Ansicht
        Dim Ansicht = Starten(Of Ansicht)("V_AN")
        ' Blocks until the form reports aktuall as true, so the clicks below act on fully loaded
        ' controls and restored settings.
        Warten(Function() Ansicht.aktuall)
        CAD.Starten()
        BCadObj.ActiveDocument.ActiveSpace = 0
        Ansicht.Tab.SelectedTab = Ansicht.TabAnsicht
        Return Ansicht
    End Function

    ''' <summary>
    ''' Amerikanisch: Draufsicht (Knopf 10) einen Abstand über, Seitenansicht von links (Knopf 7)
    ''' einen Abstand links der Grundansicht; die Wahl bleibt nach dem Schließen erhalten.
    ''' </summary>
    <Fact>
    Public Sub Amerikanisch_DraufsichtOben_SeitenansichtLinks_GespeichertUndWiederhergestellt()
        Dim Ansicht = Öffnen()
        Assert.True(Ansicht.AnsichtAnordungE.Checked)
        Ansicht.VorwahlStandard.PerformClick()
        Ansicht.AnsichtAnordungA.PerformClick()
        ' The choice is written under V_AN as soon as the button is clicked, not only when the
        ' form closes.
        Assert.True(CBool(Reg.Lesen("V_AN", "AnsichtAnordungA")))

        ' The two answers are consumed in order by the point prompts during OK: base point
        ' 100,150, then 160,140.
        BricscadStandIn.Sitzung.Antwort("100,150", "160,140")
        Ansicht.mnuTsOK0.PerformClick()
        ' The expected log has the base view at 100,150, the side view 60 to the left at 40,150
        ' and the top view 60 above at 100,210.
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("(List 100 150 0)(List 40 150 0)(List 100 210 0)"""")"))

        Ansicht.Close()
        Application.DoEvents()
        ' Reopening checks that the arrangement comes back from the stored value and not from the
        ' state of the closed form.
        Ansicht = Öffnen()
        Assert.True(Ansicht.AnsichtAnordungA.Checked)
        Assert.False(Ansicht.AnsichtAnordungE.Checked)
        BricscadStandIn.Sitzung.Antwort("200,80", "230,120")
        Ansicht.mnuTsOK0.PerformClick()
        ' Here the expected spacing is 40: side view at 200-40=160 and top view at 80+40=120.
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("(List 200 80 0)(List 160 80 0)(List 200 120 0)"""")"))
        ' Every queued answer must have been used, so the command asked for exactly two points.
        Assert.Equal(0, BricscadStandIn.Sitzung.OffeneAntworten)
        ' Projecting to ToString puts the full text of any collected UI-thread exception into the
        ' failure message.
        Assert.Empty(Fehler.Select(Function(f) f.ToString))
    End Sub

End Class
