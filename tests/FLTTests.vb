Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' S_FL hinter der Lizenzprüfung: das Fenster FLT füllt die Zeilen des Toleranzrahmens über seine
''' Bildmenüs und Textfelder und fügt den Rahmen als Toleranz am gewählten Punkt in den
''' BricsCAD-Ersatz ein; eine leere Antwortschlange ist ESC.
''' </summary>
Public Class FLTTests
    Implements IDisposable

    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        Sitzung.Neu()
        Sitzung.AntwortenLeeren()
        CreateObject("BricscadApp.AcadApplication.25.0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            Try
                CObj(F).aktuall = False
            Catch ex As MissingMemberException
            End Try
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub S_FL_fügt_zweizeiligen_Toleranzrahmen_am_Punkt_ein()
        Dim F = Starten()
        F.EingabeZurückSetzen.PerformClick()
        F.WahlA4.PerformClick()
        Wählen(F.P3S, F.mnuS11)      ' Position
        Wählen(F.P3D1, F.mnuD_mD)
        F.T3W1.Text = "0,05"
        Wählen(F.P3M1, F.mnuM_M)
        F.T3W3.Text = "A"
        Wählen(F.P4S, F.mnuS3)       ' Ebenheit
        F.T4W1.Text = "0,1"
        Sitzung.Antwort("100,50")
        F.mnuTsOK0.PerformClick()

        Dim Rahmen = Zeilen().Single(Function(z) z.Contains("AcDbFcf")).Split(vbTab(0))
        Assert.Equal({"Model", "AcDbFcf", "06-SYMBOLE_________02", "insert=(100,50,0) rotation=0 scale=1 text=""" &
                      "{\Fgdt;j}%%v{\Fgdt;n}0,05{\Fgdt;m}%%v%%vA%%v%%v^J{\Fgdt;c}%%v0,1%%v%%v%%v%%v"""}, Rahmen.Take(4).ToArray())
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub S_FL_ESC_beim_Punkt_zeichnet_nichts_und_behält_die_Zeile()
        Dim F = Starten()
        F.WahlA1.PerformClick()
        Wählen(F.P1S, F.mnuS11)
        F.T1W1.Text = "0,1"
        F.mnuTsOK1.PerformClick()
        Assert.DoesNotContain(Zeilen(), Function(z) z.Contains("AcDbFcf"))
        Assert.True(F.Visible)

        ' Die Zeile steht unter S_FL und kommt mit dem nächsten Öffnen wieder.
        F.Close()
        F = Starten()
        Assert.True(F.PE1.Visible)
        Assert.Equal("0,1", F.T1W1.Text)
        Assert.Equal("11", CStr(F.P1S.Tag))
    End Sub

    ' Klick auf das Bild öffnet sein Menü; der Eintrag setzt Bild und Tag.
    Private Shared Sub Wählen(Bild As PictureBox, Eintrag As ToolStripMenuItem)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Bild, {EventArgs.Empty})
        Assert.True(Eintrag.Owner.Visible)
        Eintrag.PerformClick()
        Application.DoEvents()
    End Sub

    ' Öffnet das Fenster wie die Übersicht und lässt Load und Shown laufen.
    Private Shared Function Starten() As FLT
        Fenster.Starten("S_FL", "UE")
        Dim F = CType(Fenster.ObjektSuchen("S_FL"), FLT)
        Dim Uhr = Stopwatch.StartNew
        Do Until F.Visible OrElse Uhr.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Application.DoEvents()
        Assert.True(F.Visible, "S_FL")
        Return F
    End Function

    Private Shared Function Zeilen() As String()
        Return Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function
End Class
