Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' Fehler aus dem Gebrauch: jeder Job wie aus der Übersicht gestartet,
''' hinter der Lizenzprüfung, mit den Picks aus der Warteschlange des BricsCAD-Ersatzes. Meldungen
''' des Programms werden gesammelt und geschlossen.
''' </summary>
Public Class JobErgebnisTests
    Implements IDisposable

    ''' <summary>
    ''' Captured when the instance is built, before the constructor switches the thread to de-DE, so
    ''' Dispose can put the original culture back for later tests on the same thread.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Holds the text of each Meldung form the timer closes, in closing order; tests compare it
    ''' with the expected messages, and an empty list means none appeared.
    ''' </summary>
    Private ReadOnly Meldungen As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, as during PerformClick handlers
    ''' that pump or Application.DoEvents; every 200 ms it closes open Meldung forms so a modal
    ''' message cannot hold up a test.
    ''' </summary>
    Private ReadOnly Schließer As New System.Windows.Forms.Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Schließer.Tick, Sub()
                                       ' ToList takes a snapshot first, because closing a form
                                       ' removes it from OpenForms while the loop would still be
                                       ' walking it.
                                       For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
                                       Next
                                   End Sub
        Schließer.Start()
        ' Under German culture the decimal separator is a comma; several assertions below expect a
        ' decimal point in the CAD output, so they check that the program formats it independently
        ' of the thread culture.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        Sitzung.Neu()
        Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Schließer.Dispose()
        ' Iterates over a copy because disposing removes the form from OpenForms; the late-bound
        ' aktuall assignment throws on forms without that member, and the empty Catch lets those
        ' be disposed anyway.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            Try : CObj(F).aktuall = False : Catch : End Try
            F.Dispose()
        Next
        ' Restores the licence flag that the licence test clears, so later tests start licensed
        ' again.
        Definitionen.Programm.Lizenziert = True
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub BO_Spitzenkegel_enden_an_der_gezeichneten_Spitze()
        ' Sackloch bis L2, Stufenbohrung durch bis L3, Sacklochstufe bis L4: der Werkzeugkörper
        ' reicht so tief wie die Bohrung selbst.
        For W = 2 To 4
            ' W is stored before Starten so the form opens on the bore variant of this pass (2, 3
            ' or 4 as in the comment above).
            Reg.Schreiben("3_BO", "W", W)
            Dim F = Starten(Of Bohrung3D)("3_BO")
            ' The array is indexed with W − 2: W = 2 picks B2_L2, W = 3 picks B3_L3, W = 4 picks
            ' B4_L4, so the expected depth is the length field of the variant in use.
            Dim Tiefe As Double = {F.B2_L2.Value, F.B3_L3.Value, F.B4_L4.Value}(W - 2)
            Sitzung.Antwort("0,0,0", "0")
            F.mnuTsOK0.PerformClick()
            F.Close()
            ' Earlier passes leave their references in the model, so Last takes the one just
            ' inserted; the block name is the text between its first pair of double quotes, hence
            ' Split on '"' and index 1.
            Dim Ref = Zeilen("Model" & vbTab & "AcDbBlockReference").Last()
            Dim Körper = Zeilen("Block:" & Ref.Split(""""c)(1) & vbTab).Single(Function(z) z.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT"))
            ' Takes the text after "extents=(" up to the first ")" and splits on commas; index 2
            ' is the z of the first corner, e.g. "(-5,-5,-12" yields "-12".
            Dim Unten = Körper.Substring(Körper.IndexOf("extents=(") + 9).Split(")"c)(0).Split(","c)
            ' The dump writes a decimal point, so it is parsed with the invariant culture, not
            ' de-DE; the bottom must equal −Tiefe to four decimal places.
            Assert.Equal(-Tiefe, Double.Parse(Unten(2), CultureInfo.InvariantCulture), 4)
        Next
    End Sub

    <Fact>
    Public Sub BO_Sackloch_Fase_F1_wird_gespeichert()
        Reg.Schreiben("3_BO", "W", 2)
        Reg.Schreiben("3_BO", "B2_F1", 0.5)
        Dim F = Starten(Of Bohrung3D)("3_BO")
        ' No OK is pressed, so the value must already be stored when the control changes; the
        ' stored 0.5 written before would otherwise be read back.
        F.B2_F1.Value = 1.5D
        Assert.Equal(1.5, CDbl(Reg.Lesen("3_BO", "B2_F1")))
    End Sub

    <Fact>
    Public Sub Z_FA_Winkel_und_Z_RA_Kante_senden_den_Dezimalpunkt()
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {50, 0, 0})
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {0, 40, 0})
        Reg.Schreiben("Z_FA", "Wahl", 2)
        Dim Fase = Starten(Of Fase)("Z_FA")
        Fase.Lg.Value = 2.5D
        Fase.Wi.Value = 30
        Sitzung.Antwort("E:0@30,0", "E:1@0,20")
        Fase.mnuTsOK0.PerformClick()
        ' The entry must carry 2.5 and 30 with a decimal point despite de-DE, and the two queued
        ' pick points 30,0 and 0,20 as Lisp lists.
        Assert.Contains("SendCommand: (defun PM_FASE()(Command""_CHAMFER"" ""_A""""2.5""""30""(list 30 0)(list 0 20))) ", Sitzung.Befehlsprotokoll)

        Reg.Schreiben("Z_RA", "Wahl", 5)
        Dim Radius = Starten(Of Radius)("Z_RA")
        Radius.RadiusW.Value = 2.5D
        Radius.mnuTsOK0.PerformClick()
        ' Single requires exactly one _DMFILLET line in the log; the chamfer above adds none.
        Dim Lisp = Sitzung.Befehlsprotokoll.Single(Function(z) z.Contains("_DMFILLET"))
        ' The radius 2.5 must be the last argument, again written with a decimal point.
        Assert.EndsWith("2.5)) ", Lisp)
    End Sub

    <Fact>
    Public Sub Z_MI_Lichtkante_um_ihren_Abstand_gekürzt()
        Reg.Schreiben("Z_MI", "Wahl", 3)
        Reg.Schreiben("Z_MI", "Abstand", 8)
        Reg.Schreiben("O_EI", "MlÜs", 5)
        Dim F = Starten(Of Linien)("Z_MI")
        Sitzung.Antwort("0,0", "100,0")
        F.mnuTsOK0.PerformClick()
        Dim Linie = Zeilen("Model" & vbTab & "AcDbLine").Single()
        ' Both ends move inward by the stored Abstand 8: start 0 + 8 = 8 and end 100 − 8 = 92.
        Assert.Contains("start=(8,0,0) end=(92,0,0)", Linie)
    End Sub

    <Fact>
    Public Sub Ohne_Lizenz_weisen_M_SC_und_F_LS_nur_mit_der_Meldung_ab()
        Definitionen.Programm.ProgArtWahl = 0
        Dim F = Starten(Of Scheiben)("M_SC")
        ' The node is chosen while still licensed, so the form is ready and the refusal can only
        ' happen when OK is pressed.
        F.L.SelectedNode = F.L.Nodes.Find("ISO7089_1", True).Single()
        Application.DoEvents()
        Definitionen.Programm.Lizenziert = False
        ' Clearing BCadObj lets the last assertion show that neither refused job connected to the
        ' CAD object again.
        Definitionen.BCadObj = Nothing
        F.mnuTsOK0.PerformClick()
        CAD.FunktionStarten(Nothing, "F_LS", "3", "BC")
        ' Exactly two messages, both Sp.Fe(6): one from the OK of M_SC and one from starting F_LS,
        ' each closed by the timer.
        Assert.Equal({Sp.Fe(6), Sp.Fe(6)}, Meldungen)
        Assert.Null(Definitionen.BCadObj)
    End Sub

    <Fact>
    Public Sub M_BZ_und_M_KU_Namen_behalten_ganze_Zahlen()
        ' Kerbstift ISO 2340 mit Fase, Zeile 5: d 10, Länge 20.
        Reg.Schreiben("M_BZ", "Wahl", "9♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|1|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        Dim Bolzen = Starten(Of Bolzen)("M_BZ")
        Sitzung.Antwort("0,0", "0")
        Bolzen.mnuTsOK0.PerformClick()
        ' Single means the pin is the only reference in the model; its line must name the size
        ' 10x20.
        Assert.Contains("10x20", Zeilen("Model" & vbTab & "AcDbBlockReference").Single())

        ' Axial-Rillenkugellager 51104: d 20, D 35, H 10.
        Reg.Schreiben("M_KU", "FilterEin", False)
        Reg.Schreiben("M_KU", "Wahl", "1♪ISO15|1|0♪ISO104|2|0♪ISO335|1|0♪ISO2795J|1|0♪ISO2795V|1|0")
        Dim Lager = Starten(Of Wälzlager)("M_KU")
        ' Selects the bearing by its visible item text; IndexOf yields −1 if the list lacks it,
        ' which would clear the selection and fail the next assertion.
        Lager.L1.SelectedIndex = Lager.L1.Items.IndexOf("51104")
        Assert.Equal("51104   20 x 35 x 10", Lager.KurzBez.Text)
    End Sub

    <Fact>
    Public Sub Menü_Schaltflächen_schließen_den_Namen_ihres_großen_Bildes()
        ' Emptying the menu folder makes sure the file read below was written by this CAD.Start
        ' call.
        For Each Datei In Directory.GetFiles(Reg.Lesen("Pfad", "Menü"))
            File.Delete(Datei)
        Next
        Assert.True(CAD.Start(False, True))
        Dim Mns = File.ReadAllText(Reg.Lesen("Pfad", "Menü") & "PMmechanical3D².mns")
        ' A button entry lists the image name twice, each closed by its quote.
        Assert.Contains("""ZENDERO_SOF.bmp"", ""ZENDERO_SOF.bmp"")]", Mns)
        ' Case-insensitive, no ".bmp)" may occur anywhere, i.e. no image name may run into the
        ' closing parenthesis without its quote.
        Assert.DoesNotMatch("(?i)\.bmp\)", Mns)
    End Sub

    <Fact>
    Public Sub GZ_Gewindezapfen_M5_und_M64_mit_Kerndurchmesser_nach_ISO724()
        Reg.Schreiben("3_GZ", "GW", 1)
        ' Each case pairs the item text in the thread list with the fragment expected in the
        ' inserted reference, for the smallest and largest size checked.
        For Each Fall In {({"M 5", "1040=4.019;"}), ({"M 64", "1040=56.639;"})}
            Dim F = Starten(Of GewindeZapfen3D)("3_GZ")
            F.G.SelectedIndex = F.G.Items.IndexOf(Fall(0))
            Sitzung.Antwort("0,0,0", "0")
            F.mnuTsOK0.PerformClick()
            F.Close()
            ' References from the previous pass remain, so Last checks the one inserted in this
            ' pass.
            Assert.Contains("1000=d3;" & Fall(1), Zeilen("Model" & vbTab & "AcDbBlockReference").Last())
        Next
    End Sub

    Private Shared ReadOnly Property Modell As Object
        Get
            ' Late-bound: the object is created from BcadSchlüsselNamen each time and the model
            ' space of its active document is returned as Object.
            Return CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace
        End Get
    End Property
End Class
