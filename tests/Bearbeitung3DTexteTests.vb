Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Texte und Maße der 3D²-Bearbeitungen: 3_GC (Gewindeauslauf, Gangzahl), 3_EI (Liste
''' der Nenndurchmesser) und der Umbenennen-Dialog von 3_BB, jedes Fenster wie die Übersicht es öffnet.
''' </summary>
<Collection("Fenster")>
Public Class Bearbeitung3DTexteTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the culture the thread had
    ''' before the test switched it to de-DE, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' German culture makes numbers format with a decimal comma, which the German window texts
        ' are written for.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        ' The test stops here if the language file cannot be read, because every asserted label
        ' text comes from it.
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because disposing a form removes it from
        ' Application.OpenForms while the loop is still walking it.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        ' Lets messages queued by the disposed forms run now rather than during the next test.
        Application.DoEvents()
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub GC_Gruppe_GA_ist_der_Gewindeauslauf_und_aGG_die_Gangzahl()
        Dim G = Starten(Of GewindeEcht3D)("3_GC")
        Assert.Equal({"Gewindeauslauf", "kein", "kurz", "normal", "Gangzahl"},
                     {G.GA.Text, G.GA0.Text, G.GA1.Text, G.GA2.Text, G.aGG_T.Text})
    End Sub

    <Fact>
    Public Sub EI_Liste_der_Nenndurchmesser_heißt_nicht_Länge()
        Dim E = Starten(Of Einstich3D)("3_EI")
        Assert.Equal("Nenn-ø", E.LT.Text)
        ' Die Liste L liegt über dem rechten Teil des Etiketts: der Text muss links davon Platz haben.
        Assert.True(E.LT.Left + E.LT.Padding.Left + TextRenderer.MeasureText(E.LT.Text, E.LT.Font).Width <= E.L.Left)
    End Sub

    <Fact>
    Public Sub BB_Umbenennen_Knöpfe_liegen_im_Fenster()
        Dim Ordner As String = Reg.Lesen("Pfad", "BohrBild")
        ' An empty file is enough to give the Bohrbild list an entry named "Deckel" to rename.
        File.WriteAllText(Ordner & "Deckel.dwg", "")
        Reg.Schreiben("3_BB", "W", 1)
        Dim B = Starten(Of Bohrbild3D)("3_BB")
        ' The list fills after the window opens, so the test polls until the entry is there before
        ' selecting it.
        Warten(Function() B.ListeErstellen.Items.Contains("Deckel"))
        B.ListeErstellen.SelectedItem = "Deckel"

        Dim Unten As Integer() = Nothing, Höhe As Integer
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 200}
        ' The rename dialog is modal, so PerformClick on the menu returns only after the dialog
        ' closes. This timer runs inside the dialog's message loop, records the button bottoms and
        ' the client height once the dialog is visible, and then cancels it.
        AddHandler Uhr.Tick, Sub()
                                 Dim Dialog = Application.OpenForms.OfType(Of Bohrbild3Dumbenennen).FirstOrDefault()
                                 If Dialog Is Nothing OrElse Not Dialog.Visible Then Exit Sub
                                 Uhr.Stop()
                                 Unten = {Dialog.OK_Button.Bottom, Dialog.Cancel_Button.Bottom}
                                 Höhe = Dialog.ClientSize.Height
                                 Dialog.Cancel_Button.PerformClick()
                             End Sub
        Uhr.Start()
        B.mnuEumbenennen.PerformClick()
        ' The file is removed before the asserts so that a failure does not leave it in the
        ' Bohrbild folder.
        File.Delete(Ordner & "Deckel.dwg")

        ' Unten stays Nothing if the timer never saw a visible dialog, and that fails here instead
        ' of in the loop below.
        Assert.NotNull(Unten)
        Assert.All(Unten, Sub(u) Assert.True(u <= Höhe, $"Knopf endet bei {u}, Fenster bei {Höhe}"))
    End Sub

End Class
