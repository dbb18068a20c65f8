Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' Die 3D-Bemaßungen B_L3/B_R3/B_D3/B_W3, die 3D-Nut aus Z_NU und das Erstellen eines Bohrbildes
''' (3_BB) in Ausgabe 1, von ihrem Start bis zu dem, was sie in die Zeichnung des BricsCAD-Ersatzes
''' setzen. Die Picks des Benutzers stehen in der Warteschlange, eine leere Schlange ist ESC.
''' </summary>
Public Class Bemaßung3DNutBohrbildTests
    Implements IDisposable

    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 1
        Sitzung.Neu()
        Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Mono meldet beim Entsorgen noch Auswahlwechsel; wie nach dem Schließen nichts nachladen.
            Try
                CObj(F).aktuall = False
            Catch ex As MissingMemberException
            End Try
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub B_L3_bemaßt_schräg_im_BKS_durch_die_drei_Punkte()
        ' Die Maßlinie liegt über der Strecke (0,0,0)-(30,40,0) in der senkrechten Ebene durch sie.
        Sitzung.Antwort("0,0,0", "30,40,0", "0,0,10", "")
        CAD.FunktionStarten(Nothing, "B_L3", "", "BC")
        Assert.Equal({"Model" & vbTab & "AcDbRotatedDimension" & vbTab & "09-BEMASSUNG_______01" & vbTab & "points=(0,0,0) (30,40,0) (0,0,10) measurement=50 angle=0 normal=(0.8,-0.6,0)" & vbTab},
                     Zeilen("Model"))
        Assert.Equal(0, Sitzung.OffeneAntworten)
    End Sub

    <Fact>
    Public Sub B_R3_B_D3_bemaßen_den_Kreis_in_der_gewählten_Fläche()
        ' Der Körper 40 × 30 × 20 mit einem Kreis auf der rechten Seite (x = 40) und einem oben.
        Quader()
        Dim Seite As Object = Modell.AddCircle(New Double() {40, 15, 10}, 5)
        Seite.Rotate3D(New Double() {40, 0, 10}, New Double() {40, 1, 10}, Math.PI / 2)
        Modell.AddCircle(New Double() {10, 10, 20}, 5)

        ' Fläche rechts; der Punkt auf dem Kreis und der Ort der Maßlinie gelten im BKS der Fläche.
        Sitzung.Antwort("E:0@40,15,10", "5,0", "15,5")
        CAD.FunktionStarten(Nothing, "B_R3", "", "BC")
        Dim Radius = Zeilen("Model" & vbTab & "AcDbRadialDimension").Single()
        Assert.Contains("points=(40,15,10) (40,19.743416,11.581139) (40,30,15) measurement=5 normal=(1,0,0)", Radius)

        ' Fläche oben, Ursprung am Pick (20,15,20).
        Sitzung.Antwort("E:0@20,15,20", "-5,-5", "-20,-10")
        CAD.FunktionStarten(Nothing, "B_D3", "", "BC")
        Dim Durchmesser = Zeilen("Model" & vbTab & "AcDbDiametricDimension").Single()
        Assert.Contains("points=(14.472136,12.236068,20) (5.527864,7.763932,20) (0,5,20) measurement=10" & vbTab, Durchmesser)
    End Sub

    <Fact>
    Public Sub B_W3_bemaßt_den_Winkel_zweier_Linien_in_der_Vorderfläche()
        Quader()
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {40, 0, 0})
        Modell.AddLine(New Double() {0, 0, 0}, New Double() {20, 0, 20})
        ' Fläche vorn (y = 0), Ursprung am Pick (20,0,10); X des BKS ist X, Y ist Z der Welt.
        Sitzung.Antwort("E:0@20,0,10", "-10,-10", "-10,0", "10,0")
        CAD.FunktionStarten(Nothing, "B_W3", "", "BC")
        Dim Winkel = Zeilen("Model" & vbTab & "AcDb2LineAngularDimension").Single()
        Assert.Contains("points=(0,0,0) (40,0,0) (20,0,20) (30,0,10) measurement=0.785398 normal=(0,-1,0)", Winkel)
    End Sub

    <Fact>
    Public Sub Z_NU_3D_Nut_steht_am_gewählten_Punkt()
        Dim F = Starten(Of Nut)("Z_NU")
        F.L0.SelectedNode = F.L0.Nodes("DIN6885-1").Nodes(0).Nodes(3)   ' Welle, 3D
        ' Einfügepunkt, dann der neue Winkel zum Bezugswinkel 180: die Nut dreht sich um den Punkt.
        Sitzung.Antwort("300,50", "0")
        F.mnuTsOK0.PerformClick()
        Dim Körper = Zeilen("Model" & vbTab & "AcDb3dSolid").Single()
        Assert.Contains("extents=(300,48,-2.5)-(310,52,0)" & vbTab & "ZENDERO_TEILE_NR[1000=ASK|NUTW;1000= 4x10x2,5;", Körper)
    End Sub

    <Fact>
    Public Sub Z_NU_3D_flache_Nut_bemaßt_die_Breite()
        Dim F = Starten(Of Nut)("Z_NU")
        F.mB.Checked = True
        F.L0.SelectedNode = F.L0.Nodes("DIN6885-1").Nodes(0).Nodes(3)   ' Welle, 3D, 4x10x2,5
        Sitzung.Antwort("300,50", "0")
        F.mnuTsOK0.PerformClick()
        Dim Maße = Zeilen("Block:").Where(Function(z) z.Contains("AcDbRotatedDimension")).ToArray()
        Assert.Contains(Maße, Function(z) z.Contains("measurement=4 angle=1.570796"))
    End Sub

    <Fact>
    Public Sub BB_Bohrbild_erstellen_lässt_die_Platte_stehen()
        Dim Ordner As String = Reg.Lesen("Pfad", "BohrBild")
        For Each Datei In Directory.GetFiles(Ordner, "Platte 17.*") : File.Delete(Datei) : Next
        Quader()
        Reg.Schreiben("3_BO", "W", 1)
        Dim Bohrung = Starten(Of Bohrung3D)("3_BO")
        Sitzung.Antwort("30,20,20", "0")
        Bohrung.mnuTsOK0.PerformClick()
        Bohrung.Close()
        Dim Vorher = Zeilen("Model")

        ' Gewählt wird nur die Bohrung; die Platte löscht das Programm, bis _undo _b sie zurückholt.
        Reg.Schreiben("3_BB", "W", 2)
        Dim B = Starten(Of Bohrbild3D)("3_BB")
        B.Namen.Text = "Platte 17"
        Sitzung.Antwort("S:1", "0,0,0")
        B.mnuTsOK0.PerformClick()
        Warten(Function() B.ListeErstellen.Items.Contains("Platte 17"))

        Assert.Equal(Vorher, Zeilen("Model"))
        Assert.Contains("AcDb3dSolid" & vbTab & "BIM_SUBTRACT", File.ReadAllText(Ordner & "Platte 17.dwg"))
        Assert.DoesNotContain("volume=24000", File.ReadAllText(Ordner & "Platte 17.dwg"))
    End Sub

    Private Shared ReadOnly Property Modell As Object
        Get
            Return CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace
        End Get
    End Property

    ' Ein Quader 40 × 30 × 20 im Ursprung, wie ein Benutzer ihn gezeichnet hat.
    Private Shared Sub Quader()
        Dim Umriss As Object = Modell.AddLightWeightPolyline(New Double() {0, 0, 40, 0, 40, 30, 0, 30})
        Umriss.Closed = True
        Dim Fläche As Object = Modell.AddRegion(New Object() {Umriss})(0)
        Umriss.Delete()
        Modell.AddExtrudedSolid(Fläche, 20, 0)
        Fläche.Delete()
    End Sub
End Class
