Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Z_GE (2D-Gewinde), P_BS (Serienliste der Block- und Symbolverwaltung) und M_FE (Federn), hinter
''' der Lizenzprüfung, gezeichnet in den BricsCAD-Ersatz. Die Aufträge laufen unter deutscher
''' Landeseinstellung, wie die Normtabellen mit Dezimalkomma es verlangen.
''' </summary>
Public Class GewindeBuSFedernTests
    Implements IDisposable

    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Wie beim Laden speichern die Auswahlhandler beim Abbau der Listen nichts.
            Try
                CObj(F).aktuall = False
            Catch ex As MissingMemberException
            End Try
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub Z_GE_zeichnet_Sackloch_M10_als_Block()
        Reg.Schreiben("Z_GE", "Wahl1", 1)
        Reg.Schreiben("Z_GE", "GA", 0)
        Reg.Schreiben("Z_GE", "GA0Pos", 15)      ' M 10, Kernloch 8,376
        Reg.Schreiben("Z_GE", "LW", 0)
        Reg.Schreiben("Z_GE", "Lg", 12)
        Reg.Schreiben("Z_GE", "Ls", 15)
        Reg.Schreiben("Z_GE", "Gl", 10)
        Reg.Schreiben("Z_GE", "Lsw", "120°")
        Reg.Schreiben("O_EI", "mB", False)
        Reg.Schreiben("O_EI", "mM", False)
        Reg.Schreiben("O_EI", "mH", False)
        Dim F = Starten(Of Gewinde)("Z_GE")
        ' Die Tiefe bis zur Bohrerspitze folgt der Bohrtiefe: 12 + 4,188 / tan 60°.
        Assert.Equal(14.41794D, F.Ls.Value)

        BricscadStandIn.Sitzung.Antwort("0,0")
        F.mnuTsOK0.PerformClick()

        ' Kernloch mit Spitze als Polylinie, Gewindeende, Gewindegrund und die zwei Außenlinien.
        Dim Typen = BlockTypen()
        Assert.Equal(1, Typen.Count(Function(t) t = "AcDbPolyline"))
        Assert.Equal(4, Typen.Count(Function(t) t = "AcDbLine"))
        Assert.Contains("M 10x10 (12,0-14,4)", BricscadStandIn.Sitzung.DumpText())
    End Sub

    <Fact>
    Public Sub Z_GE_zeichnet_Durchgangsgewinde_M10_als_Block()
        Reg.Schreiben("Z_GE", "Wahl1", 9)
        Reg.Schreiben("Z_GE", "GA", 0)
        Reg.Schreiben("Z_GE", "GA0Pos", 15)      ' M 10
        Reg.Schreiben("O_EI", "mB", False)
        Reg.Schreiben("O_EI", "mM", False)
        Reg.Schreiben("O_EI", "mH", False)
        Dim F = Starten(Of Gewinde)("Z_GE")

        BricscadStandIn.Sitzung.Antwort("0,0")
        F.mnuTsOK0.PerformClick()

        ' Kernkreis und Gewindebogen; Blockname und Text wie beim Durchgangsgewinde der Art 3.
        Assert.Equal({"AcDbCircle", "AcDbArc"}, BlockTypen())
        Assert.Contains("ZENDERO_TEILE_NR[1000=ASK|GEWINDEI;1000=M 10;", Zeilen("Model" & vbTab & "AcDbBlockReference").Single())
    End Sub

    <Fact>
    Public Sub Z_GE_Gewindetabellen_zeigen_die_Maße_nach_dem_Muster_ihrer_Nachbarzeilen()
        Reg.Schreiben("Z_GE", "GA", 6)
        Dim F = Starten(Of Gewinde)("Z_GE")
        ' Norm (GA), Gewinde, Spalte und der Wert, den Steigung und Nachbarzeilen vorgeben.
        For Each Soll In {"1|M 12x1|L1_MutterKern|10,917", "1|M 12x1,25|L1_BolzenAußen|10,466",
                          "5|TR 60x3|L1_BolzenKern|56,5", "5|TR 70x10|L1_BolzenKern|59",
                          "6|Rd 44x1/6|L1_MutterKern|40,19", "6|Rd 52x1/6|L1_MutterAußen|52",
                          "6|Rd 78x1/6|L1_BolzenKern|78,423", "6|Rd 120x1/4|L1_MutterKern|114,285",
                          "7|S 38x7|L1_BolzenAußen|25,825", "7|S 42x7|L1_BolzenAußen|29,825",
                          "7|S 50x3|L1_MutterKern|45,5", "7|S 75x10|L1_MutterAußen|75", "7|S 85x4|L1_BolzenAußen|78,058",
                          "8|KS 24|L1_MutterAußen|24,1", "8|KS 40|L1_BolzenKern|37", "8|KS 50|L1_BolzenKern|46"}
            Dim T = Soll.Split("|"c)
            F.GeWa.SelectedIndex = CInt(T(0))
            Dim Zeile = F.L2.Rows.Cast(Of DataGridViewRow).Single(Function(z) CStr(z.Cells("L1_G").Value) = T(1))
            Assert.Equal(Soll, String.Join("|", T(0), T(1), T(2), CDbl(Zeile.Cells(T(2)).Value)))
        Next
    End Sub

    <Fact>
    Public Sub P_BS_geladene_Serie_wird_gelistet_und_gesichert()
        Dim Ziel As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Ziel)
        Reg.Schreiben("OB", "Programm", "BS")
        Reg.Schreiben("Pfad", "Block", Ziel)
        Dim B = CType(Fenster.ObjektSuchen("P_BS"), BuS)
        ' Ohne Server (tests/run.sh startet ihn) meldet die Bibliothek das; die Meldung wird
        ' geschlossen, damit der Test scheitert statt zu warten.
        Using Schließer As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler Schließer.Tick, Sub()
                                           For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                               M.Close()
                                           Next
                                       End Sub
            Schließer.Start()
            For Runde = 1 To 2
                Using F As New OnlineBibliothek
                    F.Show()
                    Warten(Function() F.aktuall)
                    ' Der Haken am Ordner setzt sich in seine Serien fort; gelistet wird die zuletzt geladene.
                    F.L.Nodes("/Download/PM-Daten-BuS/Normteile/").Checked = True
                    F.mnuTsOK0.PerformClick()
                End Using
            Next
        End Using
        B.SVL_EinträgeSichern()

        ' Zweimal dieselbe Serie geladen, einmal gelistet.
        Assert.Equal(1, B.SVL.Rows.Count)
        Assert.Equal("Scheiben|" & Ziel & "Normteile\Scheiben|", Reg.Lesen("P_BS", "SVL"))
    End Sub

    <Fact>
    Public Sub M_FE_zeichnet_Druckfeder_mit_Windungen()
        Reg.Schreiben("M_FE", "WahlA", 5)
        Reg.Schreiben("M_FE", "D_d", "1,00")
        Reg.Schreiben("M_FE", "D_Dm", 10)
        Reg.Schreiben("M_FE", "D_Lg", 20)
        Reg.Schreiben("M_FE", "D_n", 5)
        For Each Schalter In {"iSch", "mB", "mH", "mM"}
            Reg.Schreiben("O_EI", Schalter, False)
        Next
        Dim F = Starten(Of Federn)("M_FE")

        BricscadStandIn.Sitzung.Antwort("0,0")
        F.mnuTsOK0.PerformClick()

        ' Fünf Windungen sind zehn Halbwindungen: fünf vordere mit zwei Kanten und zwei Bögen, fünf
        ' hintere mit ihren sichtbaren Kanten (die letzte untere zeichnet Erstellen), dazu die Enden.
        Dim Typen = BlockTypen()
        Assert.Equal(5 * 2 + 3, Typen.Count(Function(t) t = "AcDbArc"))
        Assert.Equal(5 * 2 + 9 + 5, Typen.Count(Function(t) t = "AcDbLine"))
    End Sub

    <Fact>
    Public Sub M_FE_Druckfeder_Volumenkörper_wird_auf_die_Länge_mit_Komma_geschnitten()
        Reg.Schreiben("M_FE", "WahlA", 3)
        Reg.Schreiben("M_FE", "D_d", "1,00")
        Reg.Schreiben("M_FE", "D_Dm", 10)
        Reg.Schreiben("M_FE", "D_Lg", "20,5")
        Reg.Schreiben("M_FE", "D_n", 5)
        For Each Schalter In {"iSch", "mB", "mH", "mM"}
            Reg.Schreiben("O_EI", Schalter, False)
        Next
        Dim F = Starten(Of Federn)("M_FE")

        BricscadStandIn.Sitzung.Antwort("0,0")
        F.mnuTsOK0.PerformClick()

        ' Das untere Ende wird bei z = -20,5 geschnitten; LISP verlangt den Dezimalpunkt.
        Assert.Contains(BricscadStandIn.Sitzung.Befehlsprotokoll, Function(z) z.Contains("""XY"" (list 0 0 -20.5) (list 0 0 0)"))
    End Sub

    <Fact>
    Public Sub M_FE_Volumenkörper_im_Papierbereich_schließt_Rückgängig_und_Statuszeile()
        Reg.Schreiben("M_FE", "WahlA", 3)
        Dim F = Starten(Of Federn)("M_FE")
        CreateObject(BcadSchlüsselNamen).ActiveDocument.ActiveSpace = 0
        ' Der Hinweis, dass im Papierbereich kein Körper entsteht, wird bestätigt.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList.ForEach(Sub(o) o.Close())
        Uhr.Start()
        F.mnuTsOK0.PerformClick()
        Uhr.Dispose()

        Dim Protokoll = BricscadStandIn.Sitzung.Befehlsprotokoll
        Assert.Equal(Protokoll.Where(Function(z) z = "StartUndoMark").Count, Protokoll.Where(Function(z) z = "EndUndoMark").Count)
        Assert.Equal("", BCadObj.ActiveDocument.GetVariable("MODEMACRO"))
    End Sub

    <Fact>
    Public Sub Federliste_Zug_Filter_mit_und_ohne_ganze_Felder()
        Reg.Schreiben("M_FE", "WahlA", 2)
        Reg.Schreiben("M_FE", "FilterEin", True)
        Reg.Schreiben("M_FE", "SuchEingabe", "Z-001")
        Reg.Schreiben("M_FE", "NGZ", True)
        Assert.Equal(0, Starten(Of Federn)("M_FE").L1.Rows.Count)
        Fenster.ObjektSuchen("M_FE").Dispose()

        Reg.Schreiben("M_FE", "NGZ", False)
        Dim F = Starten(Of Federn)("M_FE")
        Assert.Equal({"Z-001X", "Z-001I"}, F.L1.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells(0).Value)).ToArray)
        Assert.Equal("2,70", F.L1.Rows(0).Cells(2).Value)
        Assert.Equal("2", F.AnzahlFedern.Text)
    End Sub

    ' Öffnet das Fenster des Schlüssels wie die Übersicht und lässt Load und Shown laufen.
    Private Shared Function Starten(Of T As Form)(Schlüssel As String) As T
        Fenster.Starten(Schlüssel, "")
        Dim F = CType(Fenster.ObjektSuchen(Schlüssel), T)
        Warten(Function() F.Visible)
        Application.DoEvents()
        Return F
    End Function

    ' Typ jedes Elements der Blockdefinitionen im Auszug des BricsCAD-Ersatzes.
    Private Shared Function BlockTypen() As String()
        Return BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries) _
            .Where(Function(z) z.StartsWith("Block:")).Select(Function(z) z.Split(vbTab(0))(1)).ToArray()
    End Function
End Class
