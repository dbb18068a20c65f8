Imports System.Globalization
Imports System.Threading

''' <summary>
''' Das verborgene Startfenster PmStart deckt die Übersicht nicht zu.
''' Die Tooltips der Übersicht folgen O_EI\mTT; BricsCAD starten hat seinen Text.
''' </summary>
<Collection("Fenster")>
Public Class StartfensterTooltipTests
    Implements IDisposable

    ''' <summary>
    ''' Captured when the instance is created and restored in Dispose, so the de-DE culture set by
    ''' the constructor does not carry over into later tests.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this setup runs before every test: German
    ''' culture, a language file that must load, layer defaults, a licensed program, and a Sitzung
    ''' with no drawing and no queued answers.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies OpenForms first, because disposing a form removes it from the collection
        ' that is being walked.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        ' Lets pending messages from the disposed forms run before the licence flag and the
        ' culture are reset.
        Application.DoEvents()
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub PmStart_GezeigtWieBeimStart_LiegtAußerhalbDesBildschirms()
        ' Application.Run zeigt das Hauptfenster (My.MyApplication.OnCreateMainForm) mit Show.
        Dim F As Form = Fenster.ObjektSuchen(PmStart.Key)
        F.Show()
        Warten(Function() F.IsHandleCreated)
        Application.DoEvents()
        ' Passes only if the shown start window's bounds do not touch the primary screen at all.
        Assert.False(Screen.PrimaryScreen.Bounds.IntersectsWith(F.Bounds), F.Bounds.ToString)
    End Sub

    <Fact>
    Public Sub Übersicht_TooltipsNurMitMTT_BricsCADStartenHatSeinenText()
        ' With mTT False, no item on either strip may yield tooltip text. The first window is
        ' disposed and messages are pumped before the same key is started again with mTT True.
        Reg.Schreiben("O_EI", "mTT", False)
        Dim Aus = Starten(Of Übersicht)("UE")
        Assert.Empty(Tooltips(Aus))
        Aus.Dispose()
        Application.DoEvents()

        Reg.Schreiben("O_EI", "mTT", True)
        Dim Ein = Starten(Of Übersicht)("UE")
        Assert.Contains("mnuTsStartBcad: BricsCAD starten", Tooltips(Ein))
    End Sub

    ''' <summary>Die Knöpfe beider Leisten, die einen Tooltip zeigen, wie ToolStrip ihn wählt.</summary>
    Private Shared Function Tooltips(F As Übersicht) As String()
        ' Each item's text is its ToolTipText, else its Text when AutoToolTip is set, else empty.
        ' For example, an item X with empty ToolTipText and AutoToolTip False gives "X: " and is
        ' dropped. Every item of a strip whose ShowItemToolTips is off is dropped too.
        Return {F.mnuÜbersicht, F.mnuTS}.SelectMany(
            Function(Leiste) Leiste.Items.Cast(Of ToolStripItem).
                Select(Function(k) k.Name & ": " & If(k.ToolTipText <> "", k.ToolTipText, If(k.AutoToolTip, k.Text, ""))).
                Where(Function(z) Leiste.ShowItemToolTips AndAlso Not z.EndsWith(": "))).ToArray()
    End Function

End Class
