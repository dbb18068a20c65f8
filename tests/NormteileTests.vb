Imports System.Globalization
Imports System.Threading

''' <summary>
''' Normteile einfügen (M_SC, M_SSI, M_MU, M_SI, M_SA, M_SS, M_GS, M_SR, M_PR): Fenster wie aus der
''' Übersicht geöffnet, Knoten und Zeile gewählt, OK gedrückt; Einfügepunkt und Drehung kommen aus
''' der Antwortliste des BricsCAD-Ersatzes. Geprüft wird dessen Auszug.
''' </summary>
Public Class NormteileTests
    Implements IDisposable

    ''' <summary>
    ''' Saved before the constructor switches to de-DE and restored in Dispose.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture
    ' Meldungen des Programms werden gesammelt und geschlossen, damit keine den Test anhält.
    Private ReadOnly Meldungen As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, e.g. during OK handlers or
    ''' DoEvents; every 200 ms it closes open Meldung forms.
    ''' </summary>
    Private ReadOnly Schließer As New System.Windows.Forms.Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Schließer.Tick, Sub()
                                       ' ToList takes a snapshot, since closing removes the form
                                       ' from OpenForms during the loop.
                                       For Each M In Application.OpenForms.OfType(Of Meldung).ToList
                                           Meldungen.Add(M.AnzeigeText.Text)
                                           M.Close()
                                       Next
                                   End Sub
        Schließer.Start()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        ' Kind 0 by default; the 3D tests set 2 themselves.
        Definitionen.Programm.ProgArtWahl = 0
        BricscadStandIn.Sitzung.Neu()
        BricscadStandIn.Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Schließer.Dispose()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Wie beim Schließen (Fenster.WennMöglichSchließen): Mono löst beim Freigeben der
            ' Tabelle noch SelectionChanged aus, ohne aktuall tut der Handler nichts.
            Try : CObj(F).aktuall = False : Catch : End Try
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub M_SC_Scheibe_ISO7089_M10_als_2D_Block()
        Dim F = Starten(Of Scheiben)("M_SC")
        Wählen(F.L, "ISO7089_1", F.L1, "M 10")
        ' Answered rotation 270 ends as rotation 0 in the reference, while the swap test answers 0
        ' and reads 1.570796 rad: the stored angle is a quarter turn past the answer, modulo 360°.
        BricscadStandIn.Sitzung.Antwort("100,50", "270")
        F.mnuTsOK0.PerformClick()

        Dim Ref = Modellbereich().Single()
        Assert.Contains("insert=(100,50,0) rotation=0 ", Ref)
        Assert.Contains("ZENDERO_TEILE_NR[1000=ASK|007089;1000=10;", Ref)
        ' d2 = 21, s = 2
        Assert.Contains("AcDbPolyline" & vbTab & "01-SICHTBARE_KANTE_04" & vbTab & "vertices=(-10.5,0) (10.5,0) (10.5,-2) (-10.5,-2) closed=True", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_SC_3D_Scheibe_im_Papierbereich_räumt_die_Statuszeile_wieder_ab()
        Definitionen.Programm.ProgArtWahl = 2
        Dim F = Starten(Of Scheiben)("M_SC")
        Wählen(F.L, "ISO7089_4", F.L1, "M 10")
        ' 0 selects paper space in the CAD object model.
        CreateObject(BcadSchlüsselNamen).ActiveDocument.ActiveSpace = 0
        ' Der Hinweis, dass im Papierbereich kein Körper entsteht, wird bestätigt.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        ' The paper space notice is a message box, not a Meldung, so a second timer closes it by
        ' the type name MessageBoxForm.
        AddHandler Uhr.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList.ForEach(Sub(o) o.Close())
        Uhr.Start()
        F.mnuTsOK0.PerformClick()
        ' Disposed after OK returns, so the timer only acts during that click.
        Uhr.Dispose()

        Assert.Empty(Modellbereich())
        ' The status line set while inserting must be empty again after the refusal.
        Assert.Equal("", BCadObj.ActiveDocument.GetVariable("MODEMACRO"))
    End Sub

    <Fact>
    Public Sub M_SSI_Federring_DIN7980_als_2D_Block()
        Dim F = Starten(Of Sicherungen)("M_SSI")
        Wählen(F.L, "DIN7980_1", F.L1, "M10")
        BricscadStandIn.Sitzung.Antwort("10,20", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("insert=(10,20,0)", Modellbereich().Single())
        ' Modellbereich is read twice; Single each time requires the washer to be the only model
        ' entity.
        Assert.Contains("1000=ASK|007980R;1000=10;", Modellbereich().Single())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_MU_Mutter_DIN934_als_3D_Körper_über_BMINSERT()
        ' Kind 2 allows 3D, so the nut is inserted as a solid.
        Definitionen.Programm.ProgArtWahl = 2
        Dim F = Starten(Of Muttern)("M_MU")
        Wählen(F.L, "DIN934_4", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("0,0,0", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|000934-M;1000=M10;", Modellbereich().Single())
        Assert.Contains("AcDb3dSolid", Blockinhalt())
        ' The session dump must log the BMINSERT command used for the solid.
        Assert.Contains("Command BMINSERT", BricscadStandIn.Sitzung.DumpText())
    End Sub

    <Fact>
    Public Sub M_SI_Zylinderschraube_ISO4762_als_2D_Block()
        Dim F = Starten(Of ZylinderUndFlachkopfschrauben)("M_SI")
        Wählen(F.L, "ISO4762_1", F.L1, "M 10")
        ' Length 40 typed into L3 makes the name M10x40.
        F.L3.Text = "40"
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|004762;1000=M10x40;", Modellbereich().Single())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_SA_Sechskantschraube_ISO4017_als_2D_Block()
        Dim F = Starten(Of Sechskantschrauben)("M_SA")
        Wählen(F.L, "ISO4017_1", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|004017;1000=M10x", Modellbereich().Single())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_SS_Senkschraube_ISO10642_als_2D_Block()
        Dim F = Starten(Of Senkschrauben)("M_SS")
        Wählen(F.L, "ISO10642_1", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|010642;1000=M10x", Modellbereich().Single())
        ' Ohne "Zylinder verdeckt" liegt der Umriss auf dem Layer der sichtbaren Kanten.
        Assert.Contains("AcDbPolyline" & vbTab & "01-SICHTBARE_KANTE_04", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_GS_Gewindestift_ISO4026_als_2D_Block()
        Dim F = Starten(Of Gewindestift)("M_GS")
        Wählen(F.L, "ISO4026_1", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|004026;1000=M10x", Modellbereich().Single())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_SR_Sicherungsring_DIN471_als_2D_Block()
        Dim F = Starten(Of Sicherungsringe)("M_SR")
        ' Ring sizes are listed without a leading M.
        Wählen(F.L, "DIN471_1", F.L1, "20")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        ' The name writes the thickness with the German comma: 20x1,2.
        Assert.Contains("1000=ASK|000471;1000=20x1,2;", Modellbereich().Single())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_PR_U_Stahl_aus_der_Liste_als_2D_Block()
        ' Die Größenliste steht nur, wenn das Vorschaubild geladen wird.
        Dim F = Starten(Of Profile)("M_PR")
        Wählen(F.L, "US0101", F.L1, "80")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|001026;1000=U 80x", Modellbereich().Single())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub M_PR_Flachstahl_15x8_trägt_seine_Höhe()
        Dim F = Starten(Of Profile)("M_PR")
        Wählen(F.L, "FL0501", F.L1, "15x8")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|000755F;1000=FL 15x8x", Modellbereich().Single())
    End Sub

    <Fact>
    Public Sub Ausgabe_2D_verweigert_den_3D_Sicherungsring()
        Dim F = Starten(Of Sicherungsringe)("M_SR")
        Wählen(F.L, "DIN471_4", F.L1, "20")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        ' DIN471_4 is a 3D node while the kind is 0, so OK is refused.
        F.mnuTsOK0.PerformClick()

        Assert.Empty(Modellbereich())
        ' Both queued answers remain unused, showing no point or angle was asked for.
        Assert.Equal(2, BricscadStandIn.Sitzung.OffeneAntworten)
    End Sub

    <Fact>
    Public Sub Ausgabe_2D_verweigert_das_3D_Profil()
        Dim F = Starten(Of Profile)("M_PR")
        ' Nothing skips the size choice; the node alone is selected.
        Wählen(F.L, "FL04", F.L1, Nothing)
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Empty(Modellbereich())
        Assert.Equal(2, BricscadStandIn.Sitzung.OffeneAntworten)
    End Sub

    <Fact>
    Public Sub Tauschen_ersetzt_den_2D_Block_an_seinem_Platz()
        Dim F = Starten(Of Scheiben)("M_SC")
        Wählen(F.L, "ISO7089_1", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()
        ' Another size is chosen in the same form; the swap then takes the first block from the
        ' S:* selection.
        Wählen(F.L, "ISO7089_1", F.L1, "M 16")
        BricscadStandIn.Sitzung.Antwort("S:*")
        F.mnuTsOk2.PerformClick()

        Dim Ref = Modellbereich().Single()
        ' The new block keeps the old point and the rotation of the first insert, 1.570796 rad.
        Assert.Contains("insert=(100,50,0) rotation=1.570796 ", Ref)
        Assert.Contains("1000=ASK|007089;1000=16;", Ref)
    End Sub

    <Fact>
    Public Sub ISO4762_Draufsicht_zeichnet_Kopf_und_Innensechskant()
        Dim F = Starten(Of ZylinderUndFlachkopfschrauben)("M_SI")
        Wählen(F.L, "ISO4762_5", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("AcDbCircle", Blockinhalt())
        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub DIN6912_Schnitt_wird_gezeichnet()
        Dim F = Starten(Of ZylinderUndFlachkopfschrauben)("M_SI")
        Wählen(F.L, "DIN6912_3", F.L1, "M 10")
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("AcDbPolyline", Blockinhalt())
    End Sub

    <Fact>
    Public Sub Rundrohr_3D_bekommt_die_Wand_und_wird_ein_Körper()
        Definitionen.Programm.ProgArtWahl = 2
        Dim F = Starten(Of Profile)("M_PR")
        Wählen(F.L, "RO03", F.L1, Nothing)
        ' By the comment below: Eingabe_3 60 is the outer diameter, Eingabe_4 5 the wall,
        ' Eingabe_2 100 the length.
        F.Eingabe_3.Value = 60
        F.Eingabe_4.Value = 5
        F.Eingabe_2.Value = 100
        BricscadStandIn.Sitzung.Antwort("0,0,0", "0")
        F.mnuTsOK0.PerformClick()

        ' Rohr 60 x 5, 100 lang: π/4 (60² - 50²) 100 = 86394 (der Ersatz tastet die Kreise ab)
        Assert.Contains("kind=extrusion-extrusion volume=8638", Blockinhalt())
        ' No program message may have appeared while drawing the tube.
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub Rundrohr_DIN2458_Seitenansicht_lässt_sich_einfügen()
        Dim F = Starten(Of Profile)("M_PR")
        Wählen(F.L, "RO0502", F.L1, Nothing)
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        Assert.Contains("1000=ASK|002458;", Modellbereich().Single())
    End Sub

    <Fact>
    Public Sub T_Stahl_Seitenansicht_steht_wie_die_der_anderen_Tabellen()
        ' Nur die Draufsicht (xx01) wird um 270° gedreht eingefügt, die Seitenansichten nicht.
        Dim F = Starten(Of Profile)("M_PR")
        Wählen(F.L, "TS0302", F.L1, Nothing)
        BricscadStandIn.Sitzung.Antwort("100,50", "0")
        F.mnuTsOK0.PerformClick()

        ' TS0302 is a side view, so with answer 0 its rotation stays 0.
        Assert.Contains("insert=(100,50,0) rotation=0 ", Modellbereich().Single())
    End Sub

    ' Wählt den Knoten und, wenn angegeben, die Größe in der Auswahlliste über der Tabelle.
    Private Shared Sub Wählen(L As TreeView, Knoten As String, L1 As ComboBox, Größe As String)
        ' Nodes.Find with searchAllChildren True matches the node's Name key, not its text, over
        ' all levels; Single requires exactly one match.
        L.SelectedNode = L.Nodes.Find(Knoten, True).Single()
        ' DoEvents lets the messages queued by the selection run before L1 is read.
        Application.DoEvents()
        If Größe Is Nothing Then Return
        ' Items are compared trimmed; IndexOf yields −1 for a missing size, which the next line
        ' turns into a failure.
        L1.SelectedIndex = L1.Items.Cast(Of Object).Select(Function(x) CStr(x).Trim()).ToList().IndexOf(Größe)
        Assert.NotEqual(-1, L1.SelectedIndex)
    End Sub

    Private Shared Function Auszug() As String()
        ' Splits the session dump on CRLF or LF and drops empty lines.
        Return BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function Modellbereich() As String()
        ' Only lines of entities in model space, each starting with "Model" and a tab.
        Return Auszug().Where(Function(z) z.StartsWith("Model" & vbTab)).ToArray()
    End Function

    Private Shared Function Blockinhalt() As String
        ' All lines of block definitions joined into one text, so Contains can search every block
        ' at once.
        Return String.Join(vbLf, Auszug().Where(Function(z) z.StartsWith("Block:")))
    End Function
End Class
