Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Die 3D²-Bearbeitungen (Gruppe 3), die Werkzeuge T_BR/T_K3/T_KF, P_ER, das Zoomfenster, die
''' Videoseite, das BricsCAD-Menü und der BricsCAD-Start, hinter der Lizenzprüfung wie ein Benutzer
''' sie startet. Die Picks beantwortet die Warteschlange des BricsCAD-Ersatzes.
''' </summary>
Public Class Bearbeitung3DTests
    Implements IDisposable

    ''' <summary>
    ''' Captured before the constructor switches to de-DE and restored in Dispose, so the test
    ''' thread gets its original culture back.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' German culture makes labels use a decimal comma, as in ø10xø8x0,9 below, while the data
        ' rows still show a decimal point.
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
            ' Disposes every open form from a snapshot, including forms a test left open.
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub BO_Sacklochbohrung_mehrfach_jede_mit_ihren_Daten()
        ' W chooses the variant and is read when the form loads.
        Reg.Schreiben("3_BO", "W", 2)
        Dim F = Starten(Of Bohrung3D)("3_BO")
        ' Die Tiefe bis zur Spitze folgt dem Durchmesser: 12 + 5 / tan 59°.
        F.B2_D1.Value = 10
        ' Exactly 15.0043: 5 / tan 59° ≈ 3.0043, so the depth is rounded to four decimals.
        Assert.Equal(15.0043D, F.B2_L2.Value)

        ' Zwei Einfügepunkte mit Drehung, dann ESC. Der zweite Punkt gilt im BKS des ersten Blocks.
        BricscadStandIn.Sitzung.Antwort("30,20,10", "0", "0,30,0", "90")
        ' Insert 30,20,10 with rotation 0, then 0,30,0 with 90. Taken in the first block's UCS the
        ' second point lands at (30+0, 20+30, 10+0) = (30,50,10), and 90° is stored as 1.570796
        ' radians.
        F.mnuTsOK1.PerformClick()

        Dim Refs = Zeilen("Model" & vbTab & "AcDbBlockReference")
        Assert.Equal(2, Refs.Length)
        Assert.Contains("insert=(30,20,10) rotation=0 ", Refs(0))
        Assert.Contains("insert=(30,50,10) rotation=1.570796 ", Refs(1))
        ' Both references carry the same data: D1 10, L1 12, L2 15.0043 and SW1 118, the full tip
        ' angle.
        Assert.All(Refs, Sub(r) Assert.Contains("ZENDERO_3D2[1000=B2;1000=Sacklochbohrung;1000=ø10x15;1000=;1000=D1;1040=10;1000=L1;1040=12;1000=L2;1040=15.0043;1000=SW1;1040=118;", r))
        ' Werkzeugkörper zum Abziehen, die Spitze von Tiefe 15,0043 zum Rand auf Tiefe 12.
        Dim Block = BlockZeilen(Refs(0))
        Assert.Contains(Block, Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT"))
        ' The edge runs from the tip on the axis at depth L2 out to radius D1 / 2 = 5 at depth L1.
        Assert.Contains(Block, Function(z) z.EndsWith("start=(0,0,-15.0043) end=(5,0,-12)" & vbTab))
    End Sub

    <Fact>
    Public Sub BO_Sacklochbohrung_anderer_Spitzenwinkel_speichert_die_neue_Tiefe()
        ' Stored before loading: diameter 20, depth 12 and angle index 0, so that changing the
        ' angle index recomputes L2.
        Reg.Schreiben("3_BO", "W", 2) : Reg.Schreiben("3_BO", "B2_D1", 20) : Reg.Schreiben("3_BO", "B2_L1", 12) : Reg.Schreiben("3_BO", "B2_W1", 0)
        Dim F = Starten(Of Bohrung3D)("3_BO")
        ' 80°: 12 + 10 / tan 40° gibt 23,9175; so steht die Tiefe beim nächsten Öffnen wieder da.
        F.B2_W1.SelectedIndex = 8
        Assert.Equal(23.9175, CDbl(F.B2_L2.Value), 4)
        ' The new depth is in the registry right away, without OK.
        Assert.Equal(CDbl(F.B2_L2.Value), CDbl(Reg.Lesen("3_BO", "B2_L2")))
    End Sub

    <Fact>
    Public Sub GZ_Gewindezapfen_steht_auf_dem_Körper()
        Dim Ref = Einfügen(Of GewindeZapfen3D)("3_GZ", "0,0,20")
        Assert.Contains("insert=(0,0,20)", Ref)
        ' d 6 gives the extents ±3 in X and Y, and L2 15 the height from 0 to 15.
        Assert.Contains("ZENDERO_3D2[1000=Z1;1000=Gewindezapfen;1000=M6x15;1000=M6;1000=d;1040=6;1000=d3;1040=4.773;1000=L1;1040=10;1000=L2;1040=15;", Ref)
        ' Der Zapfen ist Werkstoff: er liegt auf Layer 1, nicht auf BIM_SUBTRACT.
        Assert.Contains(BlockZeilen(Ref), Function(z) z.Contains("AcDb3dSolid" & vbTab & "01-") AndAlso z.Contains("extents=(-3,-3,0)-(3,3,15)"))
    End Sub

    <Fact>
    Public Sub NT_Nut_wird_abgezogen()
        Dim Ref = Einfügen(Of NutenTaschen3D)("3_NT", "10,10,0")
        Assert.Contains("ZENDERO_3D2[1000=N1;1000=Nut;1000=10x20x5;1000=;1000=B;1040=10;1000=L;1040=20;1000=T;1040=5;", Ref)
        ' The body is the slot B 10 × L 20 × T 5 grown by 0.5 on each side: Y spans ±5.5, X runs
        ' from −5.5 to 20 + 5.5, Z from −5 to 0.
        Assert.Contains(BlockZeilen(Ref), Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT") AndAlso z.Contains("extents=(-5.5,-5.5,-5)-(25.5,5.5,0)"))
    End Sub

    <Fact>
    Public Sub NT_T_Nut_ist_auch_mit_verschiedenen_Radien_symmetrisch()
        ' Vorgaben: a 5, b 10, c 3, h 8, n 1, r1 0,6, r2 1. Die obere Ecke rechts liegt wie die linke um r1 innen.
        Reg.Schreiben("3_NT", "W", 3)
        Dim Ref = Einfügen(Of NutenTaschen3D)("3_NT", "10,10,0")
        Dim Umriss = BlockZeilen(Ref).Single(Function(z) z.Contains("AcDbPolyline"))
        ' Bulge 0.414214 is tan(90° / 4), a quarter arc; each corner moves 0.6 = r1 in X and Y,
        ' and the right corner mirrors the left.
        Assert.Contains("(-4.4,-5)b0.414214 (-5,-5.6) ", Umriss)
        Assert.Contains("(5,-5.6)b0.414214 (4.4,-5) ", Umriss)
    End Sub

    <Fact>
    Public Sub SE_Senkung_aus_der_Senkungsliste()
        Dim Ref = Einfügen(Of Senkung3D)("3_SE", "10,10,0")
        Assert.Contains("ZENDERO_3D2[1000=S1;1000=Senkung;1000=DIN974-1 M8-m;1000=Senkung M8;1000=D1;1040=9;1000=D2;1040=15;1000=T1;1040=9;1000=L;1040=10;", Ref)
        ' D2 15 gives ±7.5 and L 10 the depth from −10 to 0.
        Assert.Contains(BlockZeilen(Ref), Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT") AndAlso z.Contains("extents=(-7.5,-7.5,-10)-(7.5,7.5,0)"))
    End Sub

    <Fact>
    Public Sub EI_Einstich_außen()
        Dim Ref = Einfügen(Of Einstich3D)("3_EI", "0,0,-5")
        Assert.Contains("ZENDERO_3D2[1000=E1;1000=Einstich außen;1000=ø10xø8x0,9;1000=;1000=d1;1040=10;1000=d2;1040=8;1000=m;1040=0.9;", Ref)
        ' The extents are block coordinates, so the insert Z of −5 does not appear in them.
        Assert.Contains(BlockZeilen(Ref), Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT") AndAlso z.Contains("extents=(-6,-6,-1.6)-(6,6,0)"))
    End Sub

    <Fact>
    Public Sub TE_Text_vertieft_aus_den_Umrissen_der_Schrift()
        Dim Schrift As String = Nothing
        Dim Ref = Einfügen(Of Text3D)("3_TE", "10,10,0", Sub(F)
                                                             ' The first font in the list is chosen and its name
                                                             ' kept, because the data row stores it.
                                                             F.TE_SL.SelectedIndex = 0
                                                             Schrift = F.TE_SL.Text
                                                         End Sub)
        Assert.Contains("ZENDERO_3D2[1000=E1;1000=TEXT negativ;1000=ABC;1000=" & Schrift & ";1000=H;1040=3.5;", Ref)
        ' Die Buchstaben stehen auf der Grundlinie, 3,5 hoch, 2 tief eingesenkt.
        Dim Körper = BlockZeilen(Ref).Single(Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT"))
        ' IndexOf + 9 skips "extents=(", the trailing ")" and tab are trimmed, and ")-(" separates
        ' the lower corner from the upper one.
        Dim Ausdehnung = Körper.Substring(Körper.IndexOf("extents=") + 9).TrimEnd(")"c, vbTab(0)).Split({")-("}, StringSplitOptions.None)
        ' Parsed with the invariant culture because the rows use a decimal point while the thread
        ' runs in de-DE.
        Dim Unten = Ausdehnung(0).Split(","c).Select(Function(t) Double.Parse(t, CultureInfo.InvariantCulture)).ToArray()
        Dim Oben = Ausdehnung(1).Split(","c).Select(Function(t) Double.Parse(t, CultureInfo.InvariantCulture)).ToArray()
        Assert.InRange(Unten(1), -0.1, 0.1)
        Assert.InRange(Oben(1), 3.4, 3.6)
        ' Z from −2 to 0: the letters are sunk 2 below the insert plane.
        Assert.Equal({-2.0, 0.0}, {Unten(2), Oben(2)})
    End Sub

    <Fact>
    Public Sub RA_Rändel_ein_Körper_aus_allen_Zähnen()
        Dim Ref = Einfügen(Of Rändel3D)("3_RA", "0,0,0")
        Assert.Contains("ZENDERO_3D2[1000=E1;1000=Rändel;1000=DIN82-RAA 0,5;1000=;1000=D1;1040=20;", Ref)
        Dim Körper = BlockZeilen(Ref).Where(Function(z) z.Contains("AcDb3dSolid")).ToArray()
        ' All teeth form one united solid; its extents give ±10.5 for D1 20.
        Assert.Single(Körper)
        Assert.Contains(vbTab & "BIM_SUBTRACT" & vbTab, Körper(0))
        Assert.Contains("extents=(-10.5,-10.5,-10)-(10.5,10.5,0)", Körper(0))
    End Sub

    <Fact>
    Public Sub GC_Echtgewinde_aus_Wendel_und_Profil()
        Dim F = Starten(Of GewindeEcht3D)("3_GC")
        ' Reads the thread selected on load from the list, so the expected label follows the
        ' current default.
        Dim G = Listen.GewindeListen(1).LG(F.L2.SelectedIndex)
        ' Insert point, then rotation 0.
        BricscadStandIn.Sitzung.Antwort("0,0,0", "0")
        F.mnuTsOK0.PerformClick()

        Dim Ref = Zeilen("Model" & vbTab & "AcDbBlockReference").Single()
        Assert.Contains("ZENDERO_3D2[1000=DIN13W;1000=Echtgewinde 3D;1000=Außengewinde - DIN13 M" & G.nd & "x", Ref)
        ' Das Profil ist an der Wendel entlang gezogen; Wendel und Profil sind gelöscht.
        Dim Block = BlockZeilen(Ref)
        Assert.Contains(Block, Function(z) z.Contains("AcDb3dSolid" & vbTab & "0" & vbTab & "kind=sweep-"))
        ' Only the swept solid remains; helix and profile region are gone.
        Assert.DoesNotContain(Block, Function(z) z.Contains("AcDbHelix") OrElse z.Contains("AcDbRegion"))
    End Sub

    <Fact>
    Public Sub GC_Fase_am_Außengewinde_gehört_zum_Werkzeugkörper()
        Dim Ref = Einfügen(Of GewindeEcht3D)("3_GC", "0,0,0", Sub(F)
                                                                 F.L2.SelectedItem = "M 10"
                                                                 ' M10 with chamfer F2 = 1, which must merge into the
                                                                 ' one tool solid.
                                                                 F.F2.Value = 1
                                                             End Sub)
        Assert.Contains("1000=Außengewinde - DIN13 M10x", Ref)
        ' Die Fase ist mit dem Gewinde ein Körper, kein zweiter daneben.
        Assert.Single(BlockZeilen(Ref), Function(z) z.Contains("AcDb3dSolid"))
    End Sub

    <Fact>
    Public Sub GC_Durchgangsgewinde_mit_der_Kernbohrung_ein_Körper()
        Dim Ref = Einfügen(Of GewindeEcht3D)("3_GC", "0,0,0", Sub(F)
                                                                 ' Nodes.Find searches all levels; the first match is
                                                                 ' selected.
                                                                 F.L1.SelectedNode = F.L1.Nodes.Find("DIN13GD", True)(0)
                                                                 F.L2.SelectedItem = "M 10"
                                                             End Sub)
        Assert.Contains("1000=Innengewinde - DIN13 M10x", Ref)
        ' Die Kernbohrung ist in den Werkzeugkörper vereinigt, kein zweiter Körper daneben.
        Assert.Single(BlockZeilen(Ref), Function(z) z.Contains("AcDb3dSolid"))
    End Sub

    <Fact>
    Public Sub BB_Bohrbild_erstellen_und_einfügen()
        Dim Ordner As String = Reg.Lesen("Pfad", "BohrBild")
        ' Removes files from an earlier run so the list and file checks see only this run's
        ' result.
        For Each Datei In Directory.GetFiles(Ordner, "Platte 1.*") : File.Delete(Datei) : Next
        Reg.Schreiben("3_BO", "W", 1)
        ' One hole at 30,20,0 in the current drawing becomes the pattern content.
        Einfügen(Of Bohrung3D)("3_BO", "30,20,0")

        ' Erstellen: alles wählen, Basispunkt; die Bohrung wird Teil des Bohrbildes.
        Reg.Schreiben("3_BB", "W", 2)
        Dim B = Starten(Of Bohrbild3D)("3_BB")
        B.Namen.Text = "Platte 1"
        ' "S:*" selects everything, and 0,0,0 is the base point.
        BricscadStandIn.Sitzung.Antwort("S:*", "0,0,0")
        B.mnuTsOK0.PerformClick()
        ' Waits until the new entry appears in the list.
        Warten(Function() B.ListeErstellen.Items.Contains("Platte 1"))
        Assert.True(File.Exists(Ordner & "Platte 1.wmf"))
        Assert.StartsWith("Platte 1", File.ReadAllText(Ordner & "Platte 1.txt"))

        ' Einfügen in eine neue Zeichnung.
        Definitionen.BCadObj.Documents.Add()
        B.Wahl1.PerformClick()
        B.ListeErstellen.SelectedItem = "Platte 1"
        BricscadStandIn.Sitzung.Antwort("100,0,0")
        B.mnuTsOK0.PerformClick()
        Assert.Contains("insert=(100,0,0)", Zeilen("Model" & vbTab & "AcDbBlockReference").Single())
        ' The hole keeps its place relative to base point 0,0,0: radius 10 around (30,20) and
        ' depth 20, hence (20,10,−20)-(40,30,0).
        Assert.Contains(Zeilen("Block:Platte 1" & vbTab), Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT") AndAlso z.Contains("extents=(20,10,-20)-(40,30,0)"))
    End Sub

    <Fact>
    Public Sub BB_Einfügen_aus_leerem_Ordner_zeigt_das_Fenster_wieder()
        Dim Ordner As String = Reg.Lesen("Pfad", "BohrBild")
        ' With no drawing files in the folder the list offers nothing to select.
        For Each Datei In Directory.GetFiles(Ordner, "*.dwg") : File.Delete(Datei) : Next
        Reg.Schreiben("3_BB", "W", 1)
        Dim B = Starten(Of Bohrbild3D)("3_BB")
        ' Ein leerer Ordner zeigt nur einen Hinweis in der gesperrten Liste, gewählt ist nichts.
        Assert.Null(B.ListeErstellen.SelectedItem)

        ' OK without a selection inserts nothing and leaves the form open.
        B.mnuTsOK1.PerformClick()

        Assert.True(B.Visible)
        Assert.Empty(Zeilen("Model" & vbTab & "AcDbBlockReference"))
    End Sub

    <Fact>
    Public Sub BB_Bohrbild_umbenennen()
        Dim Ordner As String = Reg.Lesen("Pfad", "BohrBild")
        For Each Datei In Directory.GetFiles(Ordner, "Flansch*.*") : File.Delete(Datei) : Next
        ' Three empty files with the same base name make up one pattern entry.
        For Each Endung In {".dwg", ".txt", ".wmf"}
            File.WriteAllText(Ordner & "Flansch" & Endung, "")
        Next
        Reg.Schreiben("3_BB", "W", 1)
        Dim B = Starten(Of Bohrbild3D)("3_BB")
        B.ListeErstellen.SelectedItem = "Flansch"

        ' The rename dialog blocks the click below; this timer fires inside the dialog's message
        ' loop, enters the new name and presses OK. Stopping it first makes it fire only once.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Uhr.Stop()
                                 Dim Dialog = Application.OpenForms.OfType(Of Bohrbild3Dumbenennen).Single()
                                 Dialog.Eingabe.Text = "Flansch DN50"
                                 Dialog.OK_Button.PerformClick()
                             End Sub
        Uhr.Start()
        B.mnuEumbenennen.PerformClick()

        Warten(Function() B.ListeErstellen.Items.Contains("Flansch DN50"))
        ' All three files carry the new name; sorting fixes the order for the comparison.
        Assert.Equal({"Flansch DN50.dwg", "Flansch DN50.txt", "Flansch DN50.wmf"},
                     Directory.GetFiles(Ordner, "Flansch*.*").Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d).ToArray())
    End Sub

    <Fact>
    Public Sub T_K3_Körper_an_drei_Punkten_kappen()
        Quader(0)
        ' E:0 picks the box, the three points lie in the plane X = 20, and 30,5,5 marks the side
        ' that stays.
        BricscadStandIn.Sitzung.Antwort("E:0", "20,0,0", "20,10,0", "20,0,10", "30,5,5")
        CAD.FunktionStarten(Nothing, "T_K3", "", "BC")
        ' The part kept is 20 × 30 × 20 = 12000, from X 20 to 40.
        Assert.Contains("volume=12000 extents=(20,0,0)-(40,30,20)", Zeilen("Model" & vbTab & "AcDb3dSolid").Single())
    End Sub

    <Fact>
    Public Sub T_KF_Körper_an_der_Fläche_eines_anderen_kappen()
        Quader(0)
        Quader(20)
        ' Erst der Körper, dann die linke Fläche des zweiten Körpers, dann die Seite, die bleibt.
        BricscadStandIn.Sitzung.Antwort("E:0", "E:1@20,15,10", "5,5,5")
        CAD.FunktionStarten(Nothing, "T_KF", "", "BC")
        Dim Körper = Zeilen("Model" & vbTab & "AcDb3dSolid")
        Assert.Equal(2, Körper.Length)
        ' The first box is cut at X = 20: 20 × 30 × 20 = 12000; the second stays 40 × 30 × 20 =
        ' 24000.
        Assert.Contains("volume=12000 extents=(0,0,0)-(20,30,20)", Körper(0))
        Assert.Contains("volume=24000 extents=(20,0,0)-(60,30,20)", Körper(1))
    End Sub

    <Fact>
    Public Sub T_BR_Bereinigen_entfernt_den_Block_einer_gelöschten_Bohrung()
        Einfügen(Of Bohrung3D)("3_BO", "0,0,0")
        ' The hole's reference is the first model space entity; its name identifies the block
        ' definition.
        Dim Bohrung As Object = Definitionen.BCadObj.ActiveDocument.ModelSpace.Item(0)
        Dim Name As String = Bohrung.Name
        Bohrung.Delete()
        ' Deleting the reference leaves the block definition behind.
        Assert.NotEmpty(Zeilen("Block:" & Name))

        CAD.FunktionStarten(Nothing, "T_BR", "", "BC")
        Assert.Empty(Zeilen("Block:" & Name))
        Dim Layer As Object = Definitionen.BCadObj.ActiveDocument.Layers
        ' Layers.Item throws for a missing layer, so the exception shows BIM_SUBTRACT was removed
        ' too.
        Assert.Throws(Of Runtime.InteropServices.COMException)(Function() Layer.Item("BIM_SUBTRACT"))
    End Sub

    <Fact>
    Public Sub P_ER_Zeichnung_reduzieren_mit_allen_2D_Schritten()
        Dim Modell As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {0.0005, 0, 0})
        Reg.Schreiben("P_ER", "Tab", 0)
        Dim F = Starten(Of ElementeReduzieren)("P_ER")
        F.mnuTsOK1.PerformClick()

        ' Neu geschrieben, über DXF ohne Proxy-Objekte als neue Zeichnung gesichert, die kurze Linie gelöscht.
        Dim Info = F.Info.Items.Cast(Of String).ToArray()
        Assert.Contains(Info, Function(z) z.Trim() = Sp.ER(28) & " 0")
        Assert.Contains(Info, Function(z) z.Trim() = Sp.ER(33) & " 1")
        Dim Aktiv As Object = Definitionen.BCadObj.ActiveDocument
        ' The new drawing name is the old name, a text from Sp.ER and three digits.
        Assert.Matches("^Drawing1" & Sp.ER(20) & "\d{3}\.dwg$", CStr(Aktiv.Name))
        ' Only the long line remains.
        Assert.Equal(1, CInt(Aktiv.ModelSpace.Count))
    End Sub

    <Fact>
    Public Sub P_ER_Vorgabe_löscht_bei_Dezimalpunkt_nur_Linien_unter_0_001()
        ' Erster Start mit Dezimalpunkt in der Landeseinstellung: die Linie von 0.5 bleibt stehen.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' Removing the stored value makes P_ER fall back to its default; the False argument
        ' suppresses the error when the value is already absent.
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\ASK_PowerMenu\25\P_ER").DeleteValue("T2D_LKW", False)
        Dim Modell As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {0.5, 0, 0})
        Reg.Schreiben("P_ER", "Tab", 0)
        Dim F = Starten(Of ElementeReduzieren)("P_ER")
        F.mnuTsOK1.PerformClick()

        ' Both lines remain: 0.5 is not below 0.001.
        Assert.Equal(2, CInt(Definitionen.BCadObj.ActiveDocument.ModelSpace.Count))
    End Sub

    <Fact>
    Public Sub ZF_Vorschaubild_im_Zoomfenster()
        ' A PNG saved under the .wmf name in the app folder; only its size and the back colour are
        ' checked.
        Dim Datei As String = Reg.Lesen("Pfad", "App") & "3D_Bohrung_01.wmf"
        Using Bild As New Bitmap(40, 30)
            Bild.Save(Datei, Imaging.ImageFormat.Png)
        End Using
        Try
            Reg.Schreiben("3_BO", "W", 1)
            Dim F = Starten(Of Bohrung3D)("3_BO")
            ' Load stores the preview path in the Tag.
            Assert.Equal(Datei, F.InfoBild.Tag)
            ' A PictureBox has no PerformClick, so the protected OnClick is invoked instead.
            InvokeOnClick(F.InfoBild)
            Dim Z = Application.OpenForms.OfType(Of ZoomWmf).Single()
            Assert.True(Z.Visible)
            Assert.Equal(New Size(40, 30), Z.Bild.Image.Size)
            Assert.Equal(F.InfoBild.BackColor, Z.Bild.BackColor)
        Finally
            ' Deleted even when an assertion fails.
            File.Delete(Datei)
        End Try
    End Sub

    <Fact>
    Public Sub Video_Seite_wird_aus_der_Vorlage_gefüllt()
        Dim Datei As String = Reg.Lesen("Pfad", "Temp") & "Video.html"
        Dim Seite As String = Nothing
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 200}
        ' Each tick reads the page once it exists and closes visible message forms, which lets the
        ' menu click below return.
        AddHandler Uhr.Tick, Sub()
                                 If File.Exists(Datei) Then Seite = File.ReadAllText(Datei)
                                 ' Hier öffnet kein Browser die Seite; die Meldung, die sie nennt, wird geschlossen.
                                 For Each M In Application.OpenForms.OfType(Of Meldung).Where(Function(o) o.Visible).ToList : M.Close() : Next
                             End Sub
        Dim F = Starten(Of Bohrung3D)("3_BO")
        Uhr.Start()
        F.mnuStVideo.PerformClick()
        Uhr.Dispose()
        ' The page title is the form's caption.
        Assert.Contains("<title>" & F.Text & "</title>", Seite)
        Assert.Contains("1. Video", Seite)
        Assert.Contains("<iframe ", Seite)
        ' No ***** marker from the template may remain.
        Assert.DoesNotContain("*****", Seite)
    End Sub

    <Fact>
    Public Sub Menü_wird_geschrieben_und_geladen()
        ' An empty menu folder forces CAD.Start to write the menu files.
        For Each Datei In Directory.GetFiles(Reg.Lesen("Pfad", "Menü"))
            File.Delete(Datei)
        Next
        Assert.True(CAD.Start(False, True))
        Dim Gruppen As Object = Definitionen.BCadObj.MenuGroups
        Dim Menü As Object = Gruppen.Item("PMmechanical3D²")
        Assert.Equal(10, CInt(Menü.Toolbars.Count))
        Assert.Equal("PMmechanical3D²R", CStr(Gruppen.Item("PMmechanical3D²R").Name))
        Dim Mns = File.ReadAllText(Reg.Lesen("Pfad", "Menü") & "PMmechanical3D².mns")
        Assert.Contains("3_BO", Mns)
        Assert.Contains("T_BR", Mns)
        ' Erst die Leerzeile vor ***TOOLBARS beendet POP1; die Hilfeeinträge stehen noch darin.
        Assert.Contains("ID_ASK_HD", Mns.Substring(Mns.IndexOf("***POP1")).Split({vbCrLf & vbCrLf}, StringSplitOptions.None)(0))
    End Sub

    <Fact>
    Public Sub BricsCAD_aus_der_Übersicht_starten()
        ' With BCadObj cleared and the running instance hidden, only the menu click can set it and
        ' make it visible again.
        Definitionen.BCadObj = Nothing
        CreateObject(BcadSchlüsselNamen).Visible = False
        Dim Ü = Starten(Of Übersicht)("UE")
        Ü.mnuTsStartBcad.PerformClick()
        Assert.NotNull(Definitionen.BCadObj)
        Assert.True(CBool(Definitionen.BCadObj.Visible))
    End Sub

    ' Startet die 3D²-Bearbeitung mit ihren Vorgaben (und den Eingaben), fügt sie am Punkt ohne Drehung
    ' ein und gibt die Zeile ihres Blocks im Modellbereich zurück.
    Private Shared Function Einfügen(Of T As Form)(Schlüssel As String, Punkt As String, Optional Eingeben As Action(Of T) = Nothing) As String
        Dim F = Starten(Of T)(Schlüssel)
        ' Inputs are applied before the answers are queued, so the entered values are used on OK.
        If Eingeben IsNot Nothing Then Eingeben(F)
        BricscadStandIn.Sitzung.Antwort(Punkt, "0")
        ' T is known only as Form, so the menu item is fetched late-bound by name.
        CallByName(F, "mnuTsOK0", CallType.Get).PerformClick()
        F.Close()
        ' Last returns the reference just inserted even when earlier ones exist.
        Dim Ref = Zeilen("Model" & vbTab & "AcDbBlockReference").Last()
        Assert.Contains("insert=(" & Punkt & ") rotation=0 ", Ref)
        Return Ref
    End Function

    ' Die Zeilen der Blockdefinition zu einer Blockreferenz.
    Private Shared Function BlockZeilen(Ref As String) As String()
        ' The block name is the text between the first two double quotes; the tab after it stops a
        ' name from matching a longer one that starts the same way, such as Platte 1 and Platte
        ' 10.
        Return Zeilen("Block:" & Ref.Split(""""c)(1) & vbTab)
    End Function

    ' Ein Quader 40 × 30 × 20 ab X im Modellbereich, wie ein Benutzer ihn gezeichnet hat.
    Private Shared Sub Quader(X As Double)
        Dim Modell As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace
        ' Offsetting by X lets Quader(0) and Quader(20) overlap from X 20 to 40.
        Dim Umriss As Object = Modell.AddLightWeightPolyline(New Double() {X, 0, X + 40, 0, X + 40, 30, X, 30})
        Umriss.Closed = True
        Dim Fläche As Object = Modell.AddRegion(New Object() {Umriss})(0)
        ' Outline and region are deleted so only the solid remains in model space, which the solid
        ' counts in the tests rely on.
        Umriss.Delete()
        Modell.AddExtrudedSolid(Fläche, 20, 0)
        Fläche.Delete()
    End Sub

    ' Ein Klick der Maus auf ein Steuerelement.
    Private Shared Sub InvokeOnClick(C As Control)
        ' OnClick raises the control's Click event as a user click would.
        C.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(C, {EventArgs.Empty})
    End Sub
End Class
