Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' The texts of FensterLayoutStart, Referenzliste and BegrüßungStart,
''' each window opened as the program opens it.
''' </summary>
<Collection("Fenster")>
Public Class FensterTexteTests
    Implements IDisposable

    ''' <summary>
    ''' Initialised before the constructor body switches to de-DE, so it holds the culture that
    ''' Dispose restores.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        ' If the call returns False, setup fails here rather than in a later text comparison.
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        ' Set for every test; Dispose sets Lizenziert back to False.
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
        ' Referenzliste liest TeileNummern.txt und meldet sich ohne sie mit einer MsgBox.
        Dim Programmliste = Reg.Lesen("Pfad", "App") & "TeileNummern.txt"
        If Not File.Exists(Programmliste) Then File.WriteAllText(Programmliste, "")
        Directory.CreateDirectory(Reg.Lesen("Pfad", "ProgrammDaten") & "KundenListe")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reg.Schreiben("O_EI", "FixListe", "")
        ' ToList copies the collection first, because disposing a form removes it from OpenForms.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        ' Processes messages still queued for the disposed forms before the next test starts.
        Application.DoEvents()
        Definitionen.Programm.Lizenziert = False
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    ''' <summary>Bedient einen mit ShowDialog gezeigten Dialog aus einem Zeitgeber in seiner Schleife.</summary>
    Private Shared Sub DialogBedienen(Of T As Form)(Bedienen As Action(Of T))
        ' Unlike the helper in FensterTests, this one only arms the timer. The caller shows the
        ' dialog afterwards, and nothing closes it if the action does not.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Uhr.Stop()
                                 ' Single fails unless exactly one form of type T is open when the
                                 ' tick fires.
                                 Bedienen(Application.OpenForms.OfType(Of T).Single)
                             End Sub
        Uhr.Start()
    End Sub

    <Fact>
    Public Sub FensterLayoutStart_ZeigtDieNamenDerÜbersichtUndÖffnetNachSchlüssel()
        Reg.Schreiben("O_EI", "FixListe", "|O_RE||O_EI|")
        Reg.Schreiben("O_RE", "TsFix", True)
        Reg.Schreiben("O_EI", "TsFix", True)
        Dim Einträge As String() = Nothing
        DialogBedienen(Of FensterLayoutStart)(Sub(F)
                                                  ' GetItemText gives each entry as it is displayed,
                                                  ' read before OK closes the dialog.
                                                  Einträge = F.Liste.Items.Cast(Of Object).Select(Function(o) F.Liste.GetItemText(o)).ToArray()
                                                  F.mnuTsOK0.PerformClick()
                                              End Sub)
        ' Shows the FensterLayoutStart dialog that the timer works on; after OK both fixed windows
        ' are open.
        Fenster.FixÖffnen()
        Reg.Schreiben("O_RE", "TsFix", False)
        Reg.Schreiben("O_EI", "TsFix", False)

        ' Die Übersicht nennt die Fenster mit dem ersten Text ihres Abschnitts.
        Assert.Equal({Sp.Ref(0), Sp.EiSt(0)}, Einträge)
        Assert.True(Fenster.IstOffen(Fenster.ObjektSuchen("O_RE")))
        Assert.True(Fenster.IstOffen(Fenster.ObjektSuchen("O_EI")))
    End Sub

    <Fact>
    Public Sub Referenzliste_ReiterUndSpaltenTragenDeutscheBeschriftungen()
        Dim R = Starten(Of Referenzliste)("O_RE")
        Assert.Equal("Teilenummern", R.TabPro.Text)
        Assert.Equal("Kundennummern", R.TabKu.Text)
        Assert.Equal("Bezeichnung 1", R.ProListeTeile.Columns("ProBezeichnung1").HeaderText)
        Assert.Equal("Bezeichnung 1", R.KuListeTeile.Columns("KuBezeichnung1").HeaderText)
        Assert.Equal("Längeneinheit", R.KuListeTeile.Columns("KuLängenEinheit").HeaderText)
        ' Only a non-empty tooltip is required, so the check does not depend on its wording.
        Assert.NotEqual("", R.mnuTsSpeichern.ToolTipText)
    End Sub

    <Fact>
    Public Sub BegrüßungStart_TitelNenntDasProgramm()
        ' Wie beim Start: die Prüfung läuft zuerst und findet keinen Lizenznehmer.
        Reg.Schreiben("O_EI", "AkName", "")
        Reg.Schreiben("O_EI", "AkCode", "")
        Si.VersionsArtPrüfen()
        ' Both values are captured inside the tick, because the dialog is closed once ShowDialog
        ' returns.
        Dim Titel As String = Nothing, Tipp As String = Nothing
        DialogBedienen(Of BegrüßungStart)(Sub(F)
                                              Titel = F.Text
                                              Tipp = F.mnuTsAus.ToolTipText
                                              F.Close()
                                          End Sub)
        ' The timer was armed above. This ShowDialog blocks until the tick has read the texts and
        ' closed the dialog.
        Call New BegrüßungStart().ShowDialog()

        Assert.False(Definitionen.Programm.Lizenziert)
        ' The title is a fixed prefix followed by Sp.Sich(23).
        Assert.Equal("PM mechanical " & Sp.Sich(23), Titel)
        Assert.Equal(Sp.A(29), Tipp)
    End Sub

End Class
