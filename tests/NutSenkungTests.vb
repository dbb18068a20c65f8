Imports System.Globalization
Imports System.Threading

''' <summary>
''' Die 3D-Knoten der Bohrungsnuten in der 2D-Ausgabe (Z_NU) und die
''' gewählte Norm der 3D-Senkung (3_SE) beim Wechsel der Reihe, jeweils aus dem Fenster heraus.
''' </summary>
<Collection("Fenster")>
Public Class NutSenkungTests
    Implements IDisposable

    ''' <summary>
    ''' Exceptions raised on the UI thread are collected here through Melden instead of being shown,
    ''' so a test can assert at its end that none occurred.
    ''' </summary>
    Private ReadOnly Fehler As New List(Of Exception)
    Private ReadOnly Melden As New ThreadExceptionEventHandler(Sub(s, e) Fehler.Add(e.Exception))
    ''' <summary>
    ''' Read when the field is initialised, before the constructor switches to de-DE, so Dispose can
    ''' restore the culture the test runner had.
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
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    ''' <summary>
    ''' Global settings made in the constructor are undone here, so the next test in the collection
    ''' starts from the same state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot, because disposing a form removes it from Application.OpenForms
        ' while the loop runs.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Mono meldet beim Entsorgen noch Auswahlwechsel; wie nach dem Schließen nichts nachladen.
            CObj(F).aktuall = False
            F.Dispose()
        Next
        ' Queued messages are pumped while Melden is still attached, so exceptions they raise are
        ' collected rather than reaching the default handler.
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Melden
        Definitionen.Programm.Lizenziert = False
        Definitionen.Programm.ProgArtWahl = 1
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub Nut_2D_Bohrung3D_IstGrauUndZeichnetKeinenKörper()
        ' Overrides the constructor's value for this test only; Dispose sets it back to 1.
        Definitionen.Programm.ProgArtWahl = 0
        Dim F = Starten(Of Nut)("Z_NU")
        For Each Norm In {"DIN6885-2", "DIN6885-3"}
            Dim Knoten = F.L0.Nodes(Norm).Nodes(1).Nodes(3)   ' Bohrung, 3D
            Assert.Equal(Norm & "_5", Knoten.Name)
            Assert.Equal("2D", Knoten.Tag)
            Assert.Equal(Color.Gray, Knoten.ForeColor)
        Next

        ' Ohne Antwort bricht der Ersatz das Einfügen ab; ein 3D-Körper stünde dann schon im Block.
        F.L0.SelectedNode = F.L0.Nodes("DIN6885-2").Nodes(1).Nodes(3)
        F.mnuTsOK0.PerformClick()
        Assert.DoesNotContain("AcDb3dSolid", BricscadStandIn.Sitzung.DumpText())
    End Sub

    <Theory>
    <InlineData(2, "DIN974-1 m", 0)>
    <InlineData(0, "DIN974-2 f", 1)>
    Public Sub Senkung3D_Reihe_BehältDieGewählteNorm(Vorher As Integer, Norm As String, Reihe As Integer)
        ' The stored row differs from the one clicked later (2 then 0, 0 then 1), so the click is
        ' a real change of row.
        Reg.Schreiben("3_SE", "REIHE", Vorher)
        Dim F = Starten(Of Senkung3D)("3_SE")
        Warten(Function() F.aktuall)
        F.L.SelectedNode = F.L.Nodes(Norm)
        ' Selecting a node already writes its name to POS_Browser; this is the value that must
        ' survive the row change.
        Assert.Equal(Norm, CStr(Reg.Lesen("3_SE", "POS_Browser")))

        ' Array position equals the row number, so the Reihe parameter picks its button directly.
        Dim Knöpfe = {F.REIHE_0, F.REIHE_1, F.REIHE_2, F.REIHE_3}
        Knöpfe(Reihe).PerformClick()
        ' Lets the events caused by the click run before the registry and the selection are read.
        Application.DoEvents()
        Assert.Equal(Reihe, CInt(Reg.Lesen("3_SE", "REIHE")))
        Assert.Equal(Norm, F.L.SelectedNode.Name)
        Assert.Equal(Norm, CStr(Reg.Lesen("3_SE", "POS_Browser")))
        ' A second pass lets exceptions from messages queued by the first pass reach Fehler before
        ' it is checked; mapping to strings shows the full traces on failure.
        Application.DoEvents()
        Assert.Empty(Fehler.Select(Function(e) e.ToString))
    End Sub
End Class
