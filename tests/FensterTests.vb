Imports System.IO
Imports System.Text

''' <summary>
''' The windows that Fenster.ObjektSuchen names and the members their callers use.
''' </summary>
<Collection("Fenster")>
Public Class FensterTests
    Implements IDisposable

    ''' <summary>
    ''' Each key is opened, checked and closed by the first test. A key added here must therefore
    ''' name a form whose Key property returns that same key.
    ''' </summary>
    Private Shared ReadOnly Schlüssel As String() = {"Z_BO", "Z_SE", "Z_EI", "Z_SR", "3_GE", "3_FS", "3_ZB", "S_TE", "S_KS",
        "S_FS", "S_RA", "S_ZB", "B_TL", "M_PG", "V_NE", "V_RA", "V_DE", "V_ST", "P_TE", "P_SV", "P_CN", "P_AL", "P_DE", "P_BK",
        "O_LA", "O_LS", "O_MA", "O_RE", "O_PE"}

    ''' <summary>
    ''' As at program start: folders and settings, the language file and the layer records.
    ''' Referenzliste reads TeileNummern.txt from the program folder and shows a message without it.
    ''' </summary>
    Public Sub New()
        ' xUnit creates a new instance of the class for each Fact, so this setup and Dispose run
        ' around every test.
        Fu.Init()
        Sp.AktuelleSpracheEinlesen()
        Layer.Vorgaben(False)
        ' The App path is joined to the file name with no separator added, and an existing list is
        ' kept.
        Dim Programmliste = Reg.Lesen("Pfad", "App") & "TeileNummern.txt"
        If Not File.Exists(Programmliste) Then File.WriteAllText(Programmliste, "")
        Directory.CreateDirectory(Reg.Lesen("Pfad", "ProgrammDaten") & "KundenListe")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Empties the list set by FensterLayoutStartÖffnetDieFixiertenFenster, so no later test
        ' starts with fixed windows.
        Reg.Schreiben("O_EI", "FixListe", "")
        ' ToList copies the collection first, because disposing a form removes it from OpenForms
        ' during the loop.
        For Each F In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Shows F with ShowDialog and lets Bedienen work it from a timer inside the dialog's loop.
    ''' </summary>
    Private Shared Function DialogBedienen(Of T As Form)(F As T, Bedienen As Action(Of T)) As DialogResult
        ' ShowDialog blocks until the form closes. The action therefore has to come from a timer
        ' whose Tick runs inside the dialog's own message loop.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 ' Stopping first makes the action run only once.
                                 Uhr.Stop()
                                 Bedienen(F)
                                 ' A dialog left open without a result is closed, so ShowDialog
                                 ' returns and the test cannot hang.
                                 If F.Visible And F.DialogResult = DialogResult.None Then F.Close()
                             End Sub
        Uhr.Start()
        Return F.ShowDialog()
    End Function

    <Fact>
    Public Sub JedesFensterÖffnetUndSchließtWieFensterEsErwartet()
        For Each K In Schlüssel
            Fenster.Starten(K, "UE")
            Dim F As Form = Fenster.ObjektSuchen(K)
            Assert.True(Fenster.IstOffen(F) And F.Visible, K)
            ' Form itself has no Key property, so it is read late-bound.
            Assert.Equal(K, CallByName(F, "Key", CallType.Get))
            Assert.Equal("UE", F.Tag)
            F.Close()
            Assert.False(Fenster.IstOffen(F), K)
        Next
    End Sub

    <Fact>
    Public Sub SeitenNamenPrüfenKenntNurSeitenAusO_LS()
        ' An empty NZ becomes "01", so the page names below always end in two digits.
        If CStr(Reg.Lesen("O_LS", "NZ")) = "" Then Reg.Schreiben("O_LS", "NZ", "01")
        Dim NZ = CStr(Reg.Lesen("O_LS", "NZ"))
        Dim L03 = Layer.RegLesen(3).Namen

        ' With NZ "01" the name is "03", then the base name of record 3, then "01". It is read as
        ' layer 3, page "01".
        Dim SN = LSV.SeitenNamenPrüfen("03" & L03 & NZ)
        Assert.True(SN.LayerInPmLayerSystem)
        Assert.Equal(3S, SN.LN)
        Assert.Equal(NZ, SN.LayerSeitenNummer)

        ' Page 97 is not one of O_LS's pages, so it is outside the layer system, yet the number is
        ' still parsed: LSN 97.
        SN = LSV.SeitenNamenPrüfen("03" & L03 & "97")
        Assert.False(SN.LayerInPmLayerSystem)
        Assert.Equal("97", SN.LayerSeitenNummer)
        Assert.Equal(97S, SN.LSN)

        ' Number and base name must belong to the same record.
        SN = LSV.SeitenNamenPrüfen("03" & Layer.RegLesen(1).Namen & NZ)
        ' Unlike the 97 case, no page number is returned at all.
        Assert.False(SN.LayerInPmLayerSystem)
        Assert.Null(SN.LayerSeitenNummer)
    End Sub

    <Fact>
    Public Sub ProfilGehrungSchreibtWasProfileLiest()
        ' The same form object is shown twice, and the second run starts with WIUn still at 30.
        Dim G = DirectCast(Fenster.ObjektSuchen("M_PG"), Profil_Gehrung)
        Dim Ergebnis = DialogBedienen(G, Sub(F)
                                             F.WIUn.Value = 30
                                             F.WiRi3.Checked = True
                                             F.mnuTsOK0.PerformClick()
                                         End Sub)
        Assert.Equal(DialogResult.OK, Ergebnis)
        Assert.Equal(30.0, CDbl(Reg.Lesen("M_PG", "WIUn")))
        Assert.Equal(3, CInt(Reg.Lesen("M_PG", "WiRi")))
        ' The stored text begins with a space.
        Assert.Equal(" Gehrung 30°", Reg.Lesen("M_PG", "AKGehrung"))

        ' No direction: no mitre text is appended to the part's dimension.
        Ergebnis = DialogBedienen(G, Sub(F)
                                         F.WiRi0.Checked = True
                                         F.mnuTsOK0.PerformClick()
                                     End Sub)
        Assert.Equal(DialogResult.OK, Ergebnis)
        Assert.Equal(0, CInt(Reg.Lesen("M_PG", "WiRi")))
        Assert.Equal("", Reg.Lesen("M_PG", "AKGehrung"))
    End Sub

    <Fact>
    Public Sub TaEmÖffnetSeinenAktivenMenüImEditor()
        Dim Vorlagen = CStr(Reg.Lesen("Pfad", "Vorlagen"))
        ' File A exists too, so the check below shows that the choice follows MENUNamen.
        File.WriteAllText(Vorlagen & "FensterTestA.MNU", "Menü A", Encoding.Default)
        File.WriteAllText(Vorlagen & "FensterTestB.MNU", "Menü B", Encoding.Default)
        Reg.Schreiben("TaEm", "MENUNamen", "FensterTestB")
        Try
            Fenster.Starten("P_TE", "UE")
            Dim T = DirectCast(Fenster.ObjektSuchen("P_TE"), TaEm)
            Assert.Equal("FensterTestB", T.Menü.Datei(T.Menü.aktiv).Namen)

            T.mnuTsEditor.PerformClick()
            ' Single fails unless exactly one editor opened. The editor button stays disabled
            ' while it is open.
            Dim E = Application.OpenForms.OfType(Of mnuEditor).Single
            Assert.Equal("Menü B", E.EditText.Text)
            Assert.False(T.mnuTsEditor.Enabled)
            E.Close()
            Assert.True(T.mnuTsEditor.Enabled)
        Finally
            File.Delete(Vorlagen & "FensterTestA.MNU")
            File.Delete(Vorlagen & "FensterTestB.MNU")
        End Try
    End Sub

    <Fact>
    Public Sub ReferenzlisteLiestUndSchreibtDieKundenliste()
        Dim T = ChrW(8214)
        Dim Datei = Reg.Lesen("Pfad", "ProgrammDaten") & "KundenListe" & Path.DirectorySeparatorChar & "KundenNummern.txt"
        ' Any existing list is kept in Vorher, or Nothing when there was none, so Finally can
        ' restore or delete it.
        Dim Vorher As String = If(File.Exists(Datei), File.ReadAllText(Datei), Nothing)
        ' One record of 19 fields: index 0 is "K1", 10 "mm", 12 "kg", 14 "EUR" and 17 "alt".
        File.WriteAllText(Datei, String.Join(T, {"K1", "20x5", "", "Z-1", "Welle", "", "2", "100", "20", "5", "mm", "1,5", "kg", "9", "EUR", "", "", "alt", ""}))
        Try
            Fenster.Starten("O_RE", "UE")
            Dim R = DirectCast(Fenster.ObjektSuchen("O_RE"), Referenzliste)
            Assert.Equal("K1", R.KuListeTeile.Rows(0).Cells("KuTeileNr").Value)
            ' Saving must turn field 17 from "alt" into "neu" and keep fields 0, 10, 12 and 14 as
            ' they were.
            R.KuListeTeile.Rows(0).Cells("KuBemerkung").Value = "neu"
            R.mnuTsSpeichern.PerformClick()

            Dim Felder = File.ReadAllLines(Datei)(0).Split(T)
            Assert.Equal({"K1", "mm", "kg", "EUR", "neu"}, {Felder(0), Felder(10), Felder(12), Felder(14), Felder(17)})
        Finally
            If Vorher Is Nothing Then File.Delete(Datei) Else File.WriteAllText(Datei, Vorher)
        End Try
    End Sub

    <Fact>
    Public Sub FensterLayoutStartÖffnetDieFixiertenFenster()
        Reg.Schreiben("O_EI", "FixListe", "|Z_BO|")
        Reg.Schreiben("Z_BO", "TsFix", True)
        ' The timer is started before FixÖffnen, because the tick runs while FixÖffnen shows the
        ' FensterLayoutStart dialog and confirms that single instance.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Uhr.Stop()
                                 Application.OpenForms.OfType(Of FensterLayoutStart).Single.mnuTsOK0.PerformClick()
                             End Sub
        Uhr.Start()
        Fenster.FixÖffnen()

        Dim B = DirectCast(Fenster.ObjektSuchen("Z_BO"), Bohrungen)
        ' TsFix is reset before the assertions, so a failure cannot leave it set. mnuTsFix must
        ' stay checked regardless of this later write.
        Reg.Schreiben("Z_BO", "TsFix", False)
        Assert.True(Fenster.IstOffen(B))
        Assert.True(B.mnuTsFix.Checked)
    End Sub

    <Fact>
    Public Sub BegrüßungStartLässtDieLizenzprüfungEntscheiden()
        ' As at start: the check runs first and finds no licence holder.
        Reg.Schreiben("O_EI", "AkName", "")
        Reg.Schreiben("O_EI", "AkCode", "")
        Si.VersionsArtPrüfen()
        ' Meldung is read inside the tick, right after the OK click, while the dialog is still
        ' shown.
        Dim Meldung = ""
        DialogBedienen(New BegrüßungStart, Sub(F)
                                               F.AkName.Text = "Muster"
                                               F.AkCode.Text = "AK25-XYZ"
                                               F.mnuTsOK0.PerformClick()
                                               Meldung = F.Info.Text
                                           End Sub)
        ' Entering a name and code does not license the program. Sp.Sich(77) is shown, yet the
        ' code is still stored.
        Assert.False(Definitionen.Programm.Lizenziert)
        Assert.Equal(Sp.Sich(77), Meldung)
        Assert.Equal("AK25-XYZ", Reg.Lesen("O_EI", "AkCode"))
        ' Both values are cleared again so later tests start without a licence holder.
        Reg.Schreiben("O_EI", "AkName", "")
        Reg.Schreiben("O_EI", "AkCode", "")
    End Sub
End Class
