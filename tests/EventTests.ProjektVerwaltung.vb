Imports System.IO

''' <summary>
''' V_OE (Projektverwaltung): Zeichnungen des gewählten Projekts anlegen, kopieren, als Baugruppe
''' oder Konstruktionselement verwenden, Vorschau und 3D-Druck über den BricsCAD-Ersatz.
''' </summary>
Partial Public Class EventTests

    ' Projektstamm mit dem Projekt "Getriebe" und der Zeichnung Welle.dwg mit Vorschau; das Fenster
    ' ist offen und das Projekt gewählt.
    Private Function ProjektÖffnen(ByRef Projekt As String) As ProjektVerwaltung
        ' Every call builds a fresh random folder under the temp path as project root, so tests
        ' never share files. The trailing separator lets later lines append names by plain
        ' concatenation.
        Dim Stamm As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName) & Path.DirectorySeparatorChar
        Projekt = Stamm & "Getriebe" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Projekt)
        ' Empty files are enough here. The drawing list is built from file names, and Welle.wmf
        ' stands beside Welle.dwg as its preview, which the preview test deletes again.
        File.WriteAllText(Projekt & "Welle.dwg", "")
        File.WriteAllText(Projekt & "Welle.wmf", "")
        ' The window reads the root and the chosen project from these two V_OE keys while it
        ' loads. Both must be written before Öffnen.
        Reg.Schreiben("V_OE", "ProjektPfadAK", Stamm)
        Reg.Schreiben("V_OE", "ProjektVerzeichnisAK", Projekt)
        Dim PV As ProjektVerwaltung = Öffnen("V_OE")
        ' Every caller relies on this: the window has taken over the stored project before any
        ' toolbar button is clicked. Projekt is ByRef, so the caller gets the same full path for
        ' its own file checks.
        Assert.Equal(Projekt, PV.L0_GewähltesProjektVerzeichnis())
        Return PV
    End Function

    ' Gibt im nächsten modalen Dialog T, sobald er sichtbar ist, Namen ein und klickt OK.
    Private Shared Sub DialogBeantworten(Of T As Form)(Namen As String)
        ' The dialog is modal, and PerformClick does not return until it closes. The answer
        ' therefore has to come from a timer that is started before the click and ticks inside the
        ' dialog's message loop.
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 Dim Dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault()
                                 ' Ticks that come before the dialog is shown do nothing. The
                                 ' timer stops only once the dialog is found, so each call answers
                                 ' exactly one dialog.
                                 If Dialog Is Nothing OrElse Not Dialog.Visible Then Exit Sub
                                 Uhr.Stop()
                                 ' The dialog needs controls named Eingabe and OK_Button. If
                                 ' either is missing, Find(...)(0) throws inside the tick, and the
                                 ' test class reports that through Application.ThreadException.
                                 Dialog.Controls.Find("Eingabe", True)(0).Text = Namen
                                 CType(Dialog.Controls.Find("OK_Button", True)(0), Button).PerformClick()
                             End Sub
        Uhr.Start()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_AnlegenUndKopieren_LegenZeichnungAnUndLassenSieBenennen()
        ZeichnenVorbereiten()
        Dim Projekt As String = ""
        Dim PV = ProjektÖffnen(Projekt)

        ' The answer is queued before the click, because the click blocks while the name dialog is
        ' open.
        DialogBeantworten(Of ProjektVerwaltungUmbenennen)("Lager")
        PV.L1_Ts_Anlegen.PerformClick()
        ' The new drawing is first saved as Neu.dwg and then takes the entered name. That is why
        ' only Lager.dwg is left afterwards.
        Assert.Contains("SaveAs " & Projekt & "Neu.dwg", BricscadStandIn.Sitzung.Befehlsprotokoll)
        Assert.True(File.Exists(Projekt & "Lager.dwg"))
        Assert.False(File.Exists(Projekt & "Neu.dwg"))

        ' Kopieren works on the selected row. Welle has a preview, so the copy must carry both
        ' Achse.dwg and Achse.wmf.
        PV.L1.Rows.Cast(Of DataGridViewRow).Single(Function(z) CStr(z.Cells("L1_DateiNamen").Value) = "Welle").Selected = True
        DialogBeantworten(Of ProjektVerwaltungUmbenennen)("Achse")
        PV.L1_Ts_Kopieren.PerformClick()
        ' The names are sorted so that the order in which GetFiles returns them does not matter.
        Assert.Equal({"Achse.dwg", "Achse.wmf", "Lager.dwg", "Welle.dwg", "Welle.wmf"},
                     Directory.GetFiles(Projekt).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d).ToArray())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_BaugruppeAnlegen_MachtAusDerAuswahlEineKomponenteImProjekt()
        ZeichnenVorbereiten()
        Dim Projekt As String = ""
        Dim PV = ProjektÖffnen(Projekt)
        ' The line from (10,10) to (50,10) is drawn before the click, so the selection has
        ' something to take into the assembly.
        CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace.AddLine(New Double() {10, 10, 0}, New Double() {50, 10, 0})

        DialogBeantworten(Of ProjektVerwaltungBaugruppeNamen)("Antrieb")
        ' The answers are queued in prompt order: the selection answer S:*, then the base point
        ' 10,10, which is the start of the line.
        BricscadStandIn.Sitzung.Antwort("S:*", "10,10")
        PV.L1_Ts_BaugruppeAnlegen.PerformClick()

        Assert.True(File.Exists(Projekt & "Antrieb.dwg"))
        Dim Auszug As String = BricscadStandIn.Sitzung.DumpText()
        ' The line moves into the block definition Antrieb. Model space then holds only the
        ' reference and no loose line.
        Assert.Contains("Block:Antrieb" & vbTab & "AcDbLine", Auszug)
        Assert.Contains("Model" & vbTab & "AcDbBlockReference", Auszug)
        Assert.DoesNotContain("Model" & vbTab & "AcDbLine", Auszug)
        ' The grid is listed again after the assembly is made, so the new drawing appears as a
        ' row.
        Assert.Contains(PV.L1.Rows.Cast(Of DataGridViewRow), Function(z) CStr(z.Cells("L1_DateiNamen").Value) = "Antrieb")
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_KonstruktionsElement_HängtZeichnungAnUndLöstSie()
        ZeichnenVorbereiten()
        Dim Projekt As String = ""
        Dim PV = ProjektÖffnen(Projekt)
        PV.XDWGFADECTL.Value = 70

        ' Only one answer is needed: the insertion point for the selected drawing.
        BricscadStandIn.Sitzung.Antwort("100,50")
        PV.L1_Ts_KonstruktionsElementHinzu.PerformClick()
        ' Single makes the test fail if there is not exactly one block reference in model space.
        Dim Referenz As String = BricscadStandIn.Sitzung.DumpText().Split({vbCrLf, vbLf}, StringSplitOptions.None).Single(Function(z) z.StartsWith("Model" & vbTab & "AcDbBlockReference"))
        Assert.Contains("Welle", Referenz)
        Assert.Contains("insert=(100,50,0)", Referenz)
        Assert.Equal(70, CInt(CreateObject(BcadSchlüsselNamen).ActiveDocument.GetVariable("XDWGFADECTL")))

        ' Lösen removes the reference again. Afterwards no block reference may remain anywhere in
        ' the dump.
        PV.L1_Ts_Lösen.PerformClick()
        Assert.DoesNotContain("AcDbBlockReference", BricscadStandIn.Sitzung.DumpText())
        OhneFehler()
    End Sub

    <Fact>
    Public Sub ProjektVerwaltung_VorschauUnd3dDruck_AusDerGewähltenZeichnung()
        ZeichnenVorbereiten()
        Dim Projekt As String = ""
        Dim PV = ProjektÖffnen(Projekt)
        ' The preview is deleted so that TS_VSB_Erstellen has to create it again from the drawing.
        File.Delete(Projekt & "Welle.wmf")
        Dim App As Object = CreateObject(BcadSchlüsselNamen)
        ' The open document count is remembered, so the test can check that the drawing opened for
        ' the image is closed again.
        Dim Offen As Integer = CInt(App.Documents.Count)

        ' Die Zeichnung ist nicht offen: sie wird für das Bild geöffnet und wieder geschlossen.
        PV.TS_VSB_Erstellen.PerformClick()
        Assert.True(File.Exists(Projekt & "Welle.wmf"))
        Assert.NotNull(PV.VorSchauBild.Image)
        Assert.Equal(Offen, CInt(App.Documents.Count))

        ' Offen mit einem Körper: STL daneben, das Programm des Druckers bekommt die Datei.
        PV.L1_Ts_Öffnen.PerformClick()
        Dim Modell As Object = App.ActiveDocument.ModelSpace
        ' The rectangle runs from 5,5 to 45,35. Extruded by 20, its top corner is vertex 45 35 20,
        ' which the STL must contain.
        Dim Umriss As Object = Modell.AddLightWeightPolyline(New Double() {5, 5, 45, 5, 45, 35, 5, 35})
        Umriss.Closed = True
        Modell.AddExtrudedSolid(Modell.AddRegion(New Object() {Umriss})(0), 20, 0)
        Dim Drucker As String = Projekt & "drucker.sh"
        ' The shell script writes its first argument to gedruckt.txt. That file then shows exactly
        ' which path was passed to the printer program. It needs /bin/sh and chmod.
        File.WriteAllText(Drucker, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Projekt & "gedruckt.txt""" & vbLf)
        Process.Start("chmod", "+x """ & Drucker & """").WaitForExit()
        PV.OP_Programm_3dDruckerPfad.Text = Drucker
        PV.L1_Ts_3dDruck.PerformClick()

        Assert.Contains("vertex 45 35 20", File.ReadAllText(Projekt & "Welle.stl"))
        ' The printer program runs as a separate process. The test waits until its output file
        ' exists and is not empty before comparing it.
        Warten(Function() File.Exists(Projekt & "gedruckt.txt") AndAlso File.ReadAllText(Projekt & "gedruckt.txt").Trim() <> "")
        Assert.Equal(Projekt & "Welle.stl", File.ReadAllText(Projekt & "gedruckt.txt").Trim())
        OhneFehler()
    End Sub

End Class
