Imports System.Globalization
Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' Zeichnen und Bemaßen hinter der Lizenzprüfung: die Fenster Z_NU, Z_MI, Z_RA, Z_FA, S_OF und B_TB,
''' die Befehlszeilen Z_LI/Z_CI/Z_RE, F_LS und B_* (LISP in den BricsCAD-Ersatz). BricsCAD läuft, wie
''' wenn sein Menü das Programm aufruft; die Picks des Benutzers stehen in der Warteschlange, "" ist
''' Enter, eine leere Schlange ESC.
''' </summary>
Public Class ZeichnenBemaßungTests
    Implements IDisposable

    ''' <summary>
    ''' Restored in Dispose.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' BricsCAD application object, used late-bound. Modell and Variable reach the active document
    ''' through it.
    ''' </summary>
    Private ReadOnly BricsCAD As Object

    ''' <summary>
    ''' Runs before every test: German culture, language file, layer defaults, licensed with
    ''' ProgArtWahl 2, a new Sitzung with an empty answer queue, then the BricsCAD application
    ''' object.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        Sitzung.Neu()
        Sitzung.AntwortenLeeren()
        BricsCAD = CreateObject("BricscadApp.AcadApplication.25.0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Mono meldet beim Entsorgen noch Auswahlwechsel; wie nach dem Schließen nichts nachladen.
            Try
                ' Only forms that have an aktuall member are affected. For all others, the
                ' late-bound call throws MissingMemberException, which is ignored so that Dispose
                ' still runs.
                CObj(F).aktuall = False
            Catch ex As MissingMemberException
            End Try
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub F_LS_setzt_Layer_3_der_Seite_NZ()
        ' F_LS with argument "3" must make the page layer for layer 3 current, as read back
        ' through CLAYER.
        CAD.FunktionStarten(Nothing, "F_LS", "3", "BC")
        Assert.Equal("03-VERDECKTE_KANTE_01", Variable("CLAYER"))
    End Sub

    <Fact>
    Public Sub F_LS_Layer_aus_macht_Layer_0_aktuell()
        CAD.FunktionStarten(Nothing, "F_LS", "3", "BC")
        ' Switching off layer 3, which F_LS has just made current, must return True and leave
        ' layer 0 current.
        Assert.True(Layer.Aus(3, False))
        Assert.Equal("0", Variable("CLAYER"))
    End Sub

    <Fact>
    Public Sub Layer_der_Seite_5_wird_als_Seite_05_gefunden()
        ' CAD.Start must succeed first. After creating layer 3 for page "5", NummerSeiteIstEin
        ' must find it when asked for "5".
        Assert.True(CAD.Start(False, True))
        Layer.NummerSeiteErstellenSetzen(3, "5")
        Assert.True(Layer.NummerSeiteIstEin(3, "5"))
    End Sub

    <Fact>
    Public Sub Z_LI_CI_RE_starten_den_Befehl_auf_ihrem_Layer()
        ' Zei.Start handelt nur, wenn BricsCAD schon läuft (ObjektSuchen = 2).
        For Each Fall In {({"Z_LI1", "LINE", "01-SICHTBARE_KANTE_01"}), ({"Z_CI2", "CIRCLE", "02-GEWINDE_LINIE___01"}), ({"Z_RE5", "RECTANG", "05-MITTELLINIE_____01"})}
            ' Each case holds the key, the expected command and the expected layer; for example,
            ' Z_CI2 must run CIRCLE on 02-GEWINDE_LINIE___01. Only the last "Command " entry is
            ' compared, because the protocol keeps growing across the loop.
            CAD.FunktionStarten(Nothing, Fall(0), "", "BC")
            Assert.Equal("Command " & Fall(1), Sitzung.Befehlsprotokoll.Last(Function(z) z.StartsWith("Command ")))
            Assert.Equal(Fall(2), Variable("CLAYER"))
        Next
    End Sub

    <Fact>
    Public Sub Z_NU_fügt_flache_Wellennut_als_Block_ein()
        Dim F = Starten(Of Nut)("Z_NU")
        ' The first profile and first size below DIN6885-1.
        F.L0.SelectedNode = F.L0.Nodes("DIN6885-1").Nodes(0).Nodes(0)   ' Welle, Profil flach, 4x10x2,5
        ' The queue holds the insertion point 100,50 and the rotation 180. The reference must sit
        ' at (100,50,0) and carry the part data as xdata strings with group code 1000.
        Sitzung.Antwort("100,50", "180")
        F.mnuTsOK0.PerformClick()

        Dim Einfügung = Zeilen().Single(Function(z) z.StartsWith("Model" & vbTab & "AcDbBlockReference"))
        Assert.Contains("insert=(100,50,0)", Einfügung)
        Assert.Contains("ZENDERO_TEILE_NR[1000=ASK|NUTW;1000= 4x10x2,5;", Einfügung)
        Dim Block = Zeilen().Where(Function(z) z.StartsWith("Block:")).ToArray()
        ' The block's outline polyline has b1 marks on two vertices, the rounded ends of the
        ' groove; the block also holds exactly three centre lines.
        Assert.Contains(Block, Function(z) z.Contains("AcDbPolyline" & vbTab & "01-SICHTBARE_KANTE_03" & vbTab & "vertices=(-8,-2) (-2,-2)b1 (-2,2) (-8,2)b1"))
        Assert.Equal(3, Block.Count(Function(z) z.Contains("AcDbLine" & vbTab & "05-MITTELLINIE")))
    End Sub

    <Fact>
    Public Sub Z_MI_zeichnet_Mittelkreuz_in_den_Kreis()
        ' Circle with centre (10,10) and radius 10. With MlÜs 3, each arm overshoots by 3: 10+10+3
        ' gives 23, and 10-10-3 gives -3. These are the four expected end points.
        Modell.AddCircle(New Double() {10, 10, 0}, 10)
        Reg.Schreiben("Z_MI", "Wahl", 1)
        Reg.Schreiben("O_EI", "MlÜs", 3)
        Dim F = Starten(Of Linien)("Z_MI")
        ' E:0 picks entity 0, the circle just added.
        Sitzung.Antwort("E:0")
        F.mnuTsOK0.PerformClick()

        Dim Linien = Zeilen().Where(Function(z) z.StartsWith("Model" & vbTab & "AcDbLine" & vbTab & "05-MITTELLINIE_____01")).ToArray()
        ' Field 3 of each tab-separated dump line holds the start and end points.
        Assert.Equal({"start=(10,10,0) end=(-3,10,0)", "start=(10,10,0) end=(23,10,0)", "start=(10,10,0) end=(10,-3,0)", "start=(10,10,0) end=(10,23,0)"},
                     Linien.Select(Function(z) z.Split(vbTab(0))(3)).ToArray())
    End Sub

    <Fact>
    Public Sub Z_MI_Lichtkante_verbindet_gleich_laufende_Linien_nicht_über_Kreuz()
        ' Beide senkrecht nach oben; die Enden der Lücke liegen nur gerundet auf gleicher Höhe.
        Modell.AddLine(New Double() {0, 15, 0}, New Double() {0, 92.3, 0})
        ' Two vertical lines at x 0 and x 30. Both are picked at y 42.4.
        Modell.AddLine(New Double() {30, 19, 0}, New Double() {30, 114.3, 0})
        Reg.Schreiben("Z_MI", "Wahl", 5)
        Reg.Schreiben("Z_MI", "AbstandB", 5)
        Dim F = Starten(Of Linien)("Z_MI")
        Sitzung.Antwort("0,42.4", "30,42.4")
        F.mnuTsOK0.PerformClick()

        Dim Kanten = Zeilen().Where(Function(z) z.StartsWith("Model" & vbTab & "AcDbLine" & vbTab & "05-")).ToArray()
        Assert.Equal(2, Kanten.Length)
        ' Exactly two lines must result, each running from x -10 to x 40. The y values are matched
        ' loosely because they are rounded.
        Assert.All(Kanten, Sub(z) Assert.Matches("start=\(-10,[0-9.]+,0\) end=\(40,[0-9.]+,0\)", z))
    End Sub

    <Fact>
    Public Sub Z_RA_rundet_zwei_gewählte_Linien_ab()
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {0, 40, 0})
        ' The registry values are written before the window opens, so radius 4 must show up in
        ' FILLETRAD.
        Reg.Schreiben("Z_RA", "Wahl", 1)
        Reg.Schreiben("Z_RA", "R", 4)
        Dim F = Starten(Of Radius)("Z_RA")
        ' E:0@30,0 picks entity 0 at point 30,0. The pick points reach the LISP call as (list 30
        ' 0) and (list 0 20).
        Sitzung.Antwort("E:0@30,0", "E:1@0,20")
        F.mnuTsOK0.PerformClick()

        Assert.Equal(4.0, CDbl(Variable("FILLETRAD")))
        Assert.Contains("SendCommand: (defun PM_ABRUNDEN()(Command""_FILLET""""_T""""_T""(list 30 0)(list 0 20))) ", Sitzung.Befehlsprotokoll)
        Assert.Contains("Command FILLET", Sitzung.Befehlsprotokoll)
    End Sub

    <Fact>
    Public Sub Z_FA_fast_zwei_gewählte_Linien_ab()
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {0, 40, 0})
        Reg.Schreiben("Z_FA", "Wahl", 1)
        Reg.Schreiben("Z_FA", "A1", 2)
        Reg.Schreiben("Z_FA", "A2", 3)
        ' Distances A1 2 and A2 3 from the registry must appear as "2" and "3" after _D in the
        ' CHAMFER call.
        Dim F = Starten(Of Fase)("Z_FA")
        Sitzung.Antwort("E:0@30,0", "E:1@0,20")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("SendCommand: (defun PM_FASE()(Command""_CHAMFER"" ""_D""""2""""3""(list 30 0)(list 0 20))) ", Sitzung.Befehlsprotokoll)
        Assert.Contains("Command CHAMFER", Sitzung.Befehlsprotokoll)
    End Sub

    <Fact>
    Public Sub B_LI_bemaßt_zwei_Punkte_bis_Enter()
        ' B_GE nimmt denselben Weg mit _dimaligned.
        Sitzung.Antwort("0,0", "50,0", "25,10", "")
        ' 0,0 and 50,0 are the measured points, 25,10 places the dimension line, and "" ends with
        ' Enter. Exactly one model entity must result, and OffeneAntworten 0 shows that every
        ' answer was consumed.
        CAD.FunktionStarten(Nothing, "B_LI", "", "BC")
        Assert.Equal({"Model" & vbTab & "AcDbRotatedDimension" & vbTab & "09-BEMASSUNG_______01" & vbTab & "points=(0,0,0) (50,0,0) (25,10,0) measurement=50 angle=0" & vbTab}, Zeilen().Where(Function(z) z.StartsWith("Model")).ToArray())
        Assert.Equal(0, Sitzung.OffeneAntworten)
    End Sub

    <Fact>
    Public Sub B_LI_endet_mit_ESC_ohne_Maß()
        ' With an empty queue, the first prompt gets ESC. PM_BEM_M1:1 runs once and no model
        ' entity is created.
        CAD.FunktionStarten(Nothing, "B_LI", "", "BC")
        Assert.Single(Sitzung.Befehlsprotokoll, Function(z) z = "Command PM_BEM_M1:1")
        Assert.DoesNotContain(Zeilen(), Function(z) z.StartsWith("Model"))
    End Sub

    <Fact>
    Public Sub B_RA_bemaßt_den_gewählten_Bogen()
        ' B_DU nimmt denselben Weg mit Kreisen und _dimdiameter.
        Modell.AddArc(New Double() {0, 0, 0}, 20, 0, Math.PI / 2)
        ' S:0 selects the arc with radius 20, and 30,30 places the dimension, whose measurement
        ' must be 20.
        Sitzung.Antwort("S:0", "30,30")
        CAD.FunktionStarten(Nothing, "B_RA", "", "BC")
        Assert.Contains(Zeilen(), Function(z) z.StartsWith("Model" & vbTab & "AcDbRadialDimension" & vbTab & "09-BEMASSUNG") AndAlso z.Contains("measurement=20" & vbTab))
    End Sub

    <Fact>
    Public Sub B_WI_bemaßt_Winkel_bis_keiner_mehr_entsteht()
        ' B_WP und B_BO nehmen denselben Weg (entlast unverändert beendet) mit anderen Picks.
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        ' Lines at 0° and 45°, so the angle is π/4, or 0.785398. DIMANGULAR runs a second time,
        ' which the final "" answer ends without a dimension.
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {30, 30, 0})
        Sitzung.Antwort("E:0", "E:1", "40,15", "")
        CAD.FunktionStarten(Nothing, "B_WI", "", "BC")
        Assert.Contains(Zeilen(), Function(z) z.Contains("AcDb2LineAngularDimension" & vbTab & "09-BEMASSUNG") AndAlso z.Contains("measurement=0.785398"))
        Assert.Equal(2, Sitzung.Befehlsprotokoll.Where(Function(z) z = "Command DIMANGULAR").Count())
    End Sub

    <Fact>
    Public Sub B_BA_setzt_Basismaß_an_das_gewählte_Maß()
        ' B_WE nimmt denselben Weg mit _dimcontinue.
        Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {50, 0, 0}, New Double() {25, 10, 0}, 0)
        ' E:0 selects the existing dimension, whose line is at y 10. 100,0 is the new point, and
        ' two Enters end the command.
        Sitzung.Antwort("E:0", "100,0", "", "")
        CAD.FunktionStarten(Nothing, "B_BA", "", "BC")
        ' Eine Zeile über dem Basismaß im Maßlinienabstand DIMDLI 7 des Stils "PM mechanical".
        Assert.Contains(Zeilen(), Function(z) z.Contains("09-BEMASSUNG_______01" & vbTab & "points=(0,0,0) (100,0,0) (25,17,0) measurement=100"))
    End Sub

    <Fact>
    Public Sub B_HS_bemaßt_Halbschnitt_als_doppelten_Durchmesser()
        Sitzung.Antwort("0,0", "0,12.5", "30,20")
        CAD.FunktionStarten(Nothing, "B_HS", "", "BC")
        Assert.Contains(Zeilen(), Function(z) z.Contains("AcDbRotatedDimension" & vbTab & "09-BEMASSUNG") AndAlso z.Contains("measurement=25 angle=1.570796 text=""%%C<>"""))
    End Sub

    <Fact>
    Public Sub B_SO_ordnet_Maße_nach_Abstand()
        ' Two dimensions, with lines at y 30 and y 4. 0,0 is the base, S:* selects all, and ""
        ' ends.
        Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {50, 0, 0}, New Double() {25, 30, 0}, 0)
        Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {20, 0, 0}, New Double() {10, 4, 0}, 0)
        Sitzung.Antwort("0,0", "S:*", "")
        CAD.FunktionStarten(Nothing, "B_SO", "", "BC")
        ' Das nächste Maß rückt auf AbVollBem 10, das folgende AbBemBem 7 weiter.
        Assert.Contains(Zeilen(), Function(z) z.Contains("points=(0,0,0) (20,0,0) (100,10,0)"))
        ' The nearer 20-long dimension moves to y 10. The 50-long one moves to 10 + 7 = 17.
        Assert.Contains(Zeilen(), Function(z) z.Contains("points=(0,0,0) (50,0,0) (100,17,0)"))
    End Sub

    <Fact>
    Public Sub B_BR_B_BE_brechen_Maße_im_Kreuzungsfenster_und_heben_auf()
        Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {50, 0, 0}, New Double() {25, 10, 0}, 0)
        ' 20,0 and 30,20 span a window that crosses the dimension. B_BE then selects it again with
        ' S:0.
        Sitzung.Antwort("20,0", "30,20", "")
        CAD.FunktionStarten(Nothing, "B_BR", "", "BC")
        Sitzung.Antwort("S:0", "")
        CAD.FunktionStarten(Nothing, "B_BE", "", "BC")
        ' DIMBREAK runs once for each command, and no queued answer is left over.
        Assert.Equal(2, Sitzung.Befehlsprotokoll.Where(Function(z) z = "Command DIMBREAK").Count())
        Assert.Equal(0, Sitzung.OffeneAntworten)
    End Sub

    <Fact>
    Public Sub B_BS_wendet_den_Stil_auf_alle_Maße_an()
        ' Needs no queued answer at all.
        CAD.FunktionStarten(Nothing, "B_BS", "", "BC")
        Assert.Contains("Command -DIMSTYLE", Sitzung.Befehlsprotokoll)
        Assert.Contains("Command AIDIMSTYLE", Sitzung.Befehlsprotokoll)
    End Sub

    <Fact>
    Public Sub B_UM_schaltet_Textrahmen_der_gewählten_Maße()
        Dim Maß = Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {50, 0, 0}, New Double() {25, 10, 0}, 0)
        Dim Abstand As Double = Maß.TextGap
        Sitzung.Antwort("S:*")
        CAD.FunktionStarten(Nothing, "B_UM", "", "BC")
        ' A negative TextGap draws a frame around the dimension text, so a second run must restore
        ' the original value.
        Assert.Equal(-Abstand, CDbl(Maß.TextGap))
        Sitzung.Antwort("S:*")
        CAD.FunktionStarten(Nothing, "B_UM", "", "BC")
        Assert.Equal(Abstand, CDbl(Maß.TextGap))
    End Sub

    <Fact>
    Public Sub B_TB_setzt_M_nur_vor_Gewindedurchmesser()
        ' Zuletzt gewählt ist ein Gewindemaß; ok meldet trotzdem, dass zum ersten keines passte.
        Dim Kein = Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {11, 0, 0}, New Double() {5, 20, 0}, 0)
        ' Only M10 must receive "M<>", where <> stands for the measured value. Kein, measuring 11,
        ' stays unchanged.
        Dim M10 = Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {10, 0, 0}, New Double() {5, 10, 0}, 0)
        Reg.Schreiben("B_TB", "Wahl", 1)
        Reg.Schreiben("B_TB", "prüfen", True)
        Dim F = Starten(Of BemTxtBearbeitung)("B_TB")
        Sitzung.Antwort("S:*")
        Dim Meldungen As New List(Of String)
        ' Ticks run whenever the UI thread pumps messages. Every Meldung opened during the click
        ' is recorded and closed, and exactly one is expected.
        Using Schließer As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler Schließer.Tick, Sub()
                                           For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                               Meldungen.Add(M.AnzeigeText.Text)
                                               M.Close()
                                           Next
                                       End Sub
            Schließer.Start()
            F.mnuTsOK.PerformClick()
        End Using
        Assert.Equal("M<>", M10.TextOverride)
        Assert.Equal("", Kein.TextOverride)
        Assert.Single(Meldungen)
    End Sub

    <Fact>
    Public Sub S_OF_fügt_Oberflächenzeichen_als_Block_ein()
        Dim F = Starten(Of OFZ)("S_OF")
        ' 100,50 is the insertion point and 0 the rotation. The block must hold exactly one symbol
        ' polyline.
        Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()
        Assert.Contains(Zeilen(), Function(z) z.StartsWith("Model" & vbTab & "AcDbBlockReference") AndAlso z.Contains("insert=(100,50,0)") AndAlso z.Contains("1000=ASK|SYM;1000=OFZ"))
        Assert.Equal(1, Zeilen().Count(Function(z) z.StartsWith("Block:") AndAlso z.Contains("AcDbPolyline" & vbTab & "06-SYMBOLE_________02")))
    End Sub

    Private ReadOnly Property Modell As Object
        Get
            ' Late-bound model space of the active document. AddLine, AddCircle, AddArc and
            ' AddDimRotated all go through it.
            Return BricsCAD.ActiveDocument.ModelSpace
        End Get
    End Property

    Private Function Variable(Name As String) As Object
        ' Reads a system variable such as CLAYER or FILLETRAD from the active document.
        Return BricsCAD.ActiveDocument.GetVariable(Name)
    End Function

    ''' <summary>
    ''' Calls without an argument inside this class resolve here rather than to Testhilfe.Zeilen,
    ''' and return every non-empty line of the whole dump.
    ''' </summary>
    Private Shared Function Zeilen() As String()
        Return Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function
End Class
