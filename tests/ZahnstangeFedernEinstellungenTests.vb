Imports System.Globalization
Imports System.Threading

''' <summary>
''' Die Ansichtsknoten der Zahnstangen heißen nach ihrer Zeichnung,
''' Federn und die Karte Fenster der Einstellungen zeigen ihre Elemente ganz, jedes Fenster geöffnet
''' wie die Übersicht es öffnet.
''' </summary>
<Collection("Fenster")>
Public Class ZahnstangeFedernEinstellungenTests
    Implements IDisposable

    ''' <summary>
    ''' Restored in Dispose after the constructor switches to de-DE.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Same setup as the other window fixtures, but with ProgArtWahl 1.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    ''' <summary>
    ''' ToList snapshots OpenForms before disposing. DoEvents drains the messages of the disposed
    ''' forms before the licence and culture are reset.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        Application.DoEvents()
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub Zahnstangen_KnotenHeißenNachDem_WasSieZeichnen()
        ' Starten opens M_ZA by key, as the Übersicht does, and returns only once the window is
        ' visible.
        Dim Zahnrad = Starten(Of Zahnrad)("M_ZA")
        For Each Art In {"ZS780", "ZSR780"}
            ' Both rack types must list exactly these five child node texts, in this order.
            Assert.Equal({"Seitenansicht", "Vorderansicht vereinfacht", "Vorderansicht", "Längsschnitt", "3D-Körper"},
                         Zahnrad.L.Nodes(Art).Nodes.Cast(Of TreeNode).Select(Function(k) k.Text))
        Next
        ' Der Längsschnitt ist die schraffierte Zahnkontur.
        Zahnrad.L.SelectedNode = Zahnrad.L.Nodes("ZS780").Nodes("ZS780_4")
        ' A single queued point answers the placement prompt. The dump must then contain a hatch,
        ' which is the drawing behind the Längsschnitt node.
        BricscadStandIn.Sitzung.Antwort("0,0")
        Zahnrad.mnuTsOK0.PerformClick()
        Assert.Contains("AcDbHatch", BricscadStandIn.Sitzung.DumpText())
    End Sub

    <Fact>
    Public Sub Federn_KontrollkästchenUndMessknöpfe_GanzÜberDerWerkzeugleiste()
        Dim Federn = Starten(Of Federn)("M_FE")
        For Each K As Control In {Federn.vZ, Federn.mM, Federn.mB, Federn.mH, Federn.iSch, Federn.D_md, Federn.D_mL}
            ' Maps the control's client rectangle to screen coordinates and back into the form's
            ' client coordinates, so controls nested at any depth are compared in one coordinate
            ' system.
            Dim Lage As Rectangle = Federn.RectangleToClient(K.RectangleToScreen(K.ClientRectangle))
            ' Each control must lie wholly inside PanelEingabe. On the next line, its bottom must
            ' not go below the top of StatusPanele.
            Assert.True(Federn.RectangleToClient(Federn.PanelEingabe.RectangleToScreen(Federn.PanelEingabe.ClientRectangle)).Contains(Lage), K.Name & " " & Lage.ToString)
            Assert.True(Lage.Bottom <= Federn.StatusPanele.Top, K.Name & " " & Lage.ToString)
        Next
    End Sub

    <Fact>
    Public Sub Einstellungen_KarteFenster_ZeigtDasMonitorbildGanz()
        Dim Einstellungen = Starten(Of Einstellungen)("O_EI")
        ' Selecting the tab and pumping messages lets it lay out before Panel6 is measured. Panel6
        ' is then mapped into tabFenster's coordinates and must fit its client rectangle.
        Einstellungen.TAB.SelectedTab = Einstellungen.tabFenster
        Application.DoEvents()
        Dim Lage As Rectangle = Einstellungen.tabFenster.RectangleToClient(Einstellungen.Panel6.RectangleToScreen(Einstellungen.Panel6.ClientRectangle))
        Assert.True(Einstellungen.tabFenster.ClientRectangle.Contains(Lage), Lage.ToString & " in " & Einstellungen.tabFenster.ClientSize.ToString)
    End Sub

End Class
