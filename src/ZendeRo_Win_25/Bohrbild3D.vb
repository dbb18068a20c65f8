' A window for drilling patterns (Bohrbild) stored as drawing files in one folder, run in one of
' two modes kept in the store under Key "3_BB". Mode 1 lists the folder's .dwg files with a
' preview and a .txt info file and inserts or swaps the chosen one in BricsCAD. Mode 2 reduces the
' drawing to a window selection, saves it as a new drawing with a .wmf preview and a .txt parts
' list, then switches back to mode 1. A FileSystemWatcher reloads the list whenever the folder
' changes. The aktuall flag is cleared while code fills controls so the change handlers do not
' write back to the store or re-run checks.
Imports BricscadDb
Imports BricscadApp

Namespace ZendeRo_Win_25
Public Class Bohrbild3D
    Public Const Key As String = "3_BB"
    ''' <summary>
    ''' Gate for the change and move handlers; it is False until the end of Load and is cleared
    ''' around programmatic control updates, then restored to its previous value.
    ''' </summary>
    Public aktuall As Boolean
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' File names are appended to this path directly, so it must end with a separator;
    ''' NeuesVerzeichnisWählen stores it with exactly one trailing backslash.
    ''' </summary>
    Public PfadDwg3D As String

    ''' <summary>
    ''' Controls are filled while aktuall is still False, so setting Namen.Text, Ha.Checked and
    ''' Ma.Checked here fires their handlers without saving or running the name check; aktuall is
    ''' set True only as the last step.
    ''' </summary>
    Private Sub Bohrbild3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        '================================================================================================================
        'Hier beginnt die Festlegung der Standart Einstellungen
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 450)
        Reg.Schreiben(Key, "Wmax", 400)
        Reg.Schreiben(Key, "Hmin", 550)
        Reg.Schreiben(Key, "Hmax", 500)
        Reg.Vorgabe(Key, "W", 1)
        Reg.Schreiben(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "D_Lpos", 0)
        Reg.Vorgabe(Key, "D_Namen", "Bohrbild 001")
        Me.Text = Sp.BB3(0) & Definitionen.Programm.Überschrift
        NamenT.Text = "Zeichnungsnamen eingeben:"
        FehlerInfoEingabe.Text = ""
        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        ' The form stays hidden while its settings are applied; Fenster.Anpassen sizes and places
        ' it afterwards.
        Visible = False

        ' Tooltips and the control box are switched on only when the global option O_EI/mTT is
        ' set; otherwise the tooltip component is deactivated.
        If CBool(Reg.Lesen("O_EI", "mTT")) = True Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = "Fügt ein 3D² Bohrbild in einen Festkörper ein."
            Wahl2.ToolTipText = "Erstellt ein 3D² Bohrbild aus 3D²-Elementen und speichert es ab."
            TT.SetToolTip(Zeichen_Q, "Sonderzeichen am Cursor einfügen!" & vbNewLine &
                                   "Einige Versionen von BricsCAD erkennen dieses Zeichen nicht!")
            TT.SetToolTip(Zeichen_D, "Sonderzeichen am Cursor einfügen")
            TT.SetToolTip(Zeichen_G, "Sonderzeichen am Cursor einfügen")
            TT.SetToolTip(Zeichen_3, "Sonderzeichen am Cursor einfügen")
            TT.SetToolTip(Zeichen_2, "Sonderzeichen am Cursor einfügen")
            TT.SetToolTip(VorSchauBild, Sp.A(67))
            TT.SetToolTip(ListeErstellen, "Zeichnungsnamen zum Einfügen wählen")
            mnuEimCadÖffnen.ToolTipText = "Öffnet die markierte Zeichnung, um sie in BricsCAD zu bearbeiten"
            mnuElöschen.ToolTipText = "Löscht die markierte Zeichnung mit Vorschau"
            mnuEumbenennen.ToolTipText = "Benennt die markierte Zeichnung um"
            mnuEzpWechseln.ToolTipText = "Wählt einen neuen Zeichnungspfad" & vbNewLine & PfadDwg3D
            mnuEzpÖffnen.ToolTipText = "Zeigt das Zeichnungsverzeichnis mit dem Explorer an"
            TT.SetToolTip(XdatenInfo, "Zeigt Text-Informationen des Bohrbildes. Nach Bedarf können hier zusätzlich Infos eingegeben werden.")
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsOnlineBil.ToolTipText = Sp.OB(0) & vbNewLine & Sp.OB(17)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        mnuE.Cursor = Cursors.Hand
        Wahl.Cursor = Cursors.Hand

        Namen.Text = CStr(Reg.Lesen(Key, "D_Namen"))
        Ha.Checked = CBool(Reg.Lesen("O_EI", "Ha3D"))
        Ma.Checked = CBool(Reg.Lesen("O_EI", "Ma3D"))
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))


        ' Restores the last mode; WahlAktive also writes W back to the store, and Erstellen reads
        ' it from there.
        WahlAktive(CShort(Reg.Lesen(Key, "W")))

        Fenster.Anpassen(Me, Key, 1)
        aktuall = True
    End Sub

    ''' <summary>
    ''' The folder path is read only once the form is shown. When the folder is missing, a folder
    ''' dialog opens instead of pointing the watcher at it. The restored name is then checked
    ''' against the loaded list.
    ''' </summary>
    Private Sub Bohrbild3D_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        PfadDwg3D = CStr(Reg.Lesen("Pfad", "BohrBild"))
        If LochbildVerzeichniseinlesn() Then FSW_Bohrbild.Path = PfadDwg3D Else NeuesVerzeichnisWählen()
        ErstellenPrüfen()
        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)
    End Sub
    Private Sub Bohrbild3D_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_bohrbild.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' With the window pinned (TsFix), Escape does not close it.
        If mnuTsFix.Checked = True Then Exit Sub
        Close()
    End Sub

    Private Sub Bohrbild3D_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' Skipped while aktuall is False, so moves caused by loading or minimising are not passed
        ' to Fenster.Schieben.
        If aktuall = True Then Fenster.Schieben(Me)
    End Sub


    Private Sub Ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        If aktuall = True Then
            ' The choice is saved first, then applied to the open drawing.
            Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
            Fu3D.HilfslinieEinAus(Ha)
        End If
    End Sub
    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
            Fu3D.MittellinieEinAus(Ma)
        End If
    End Sub

    Private Sub VorSchauBild_Click(sender As Object, e As EventArgs) Handles VorSchauBild.Click
        Fu.ZoomBildAnzeigen(CStr(VorSchauBild.Tag), VorSchauBild.BackColor, Nothing)
    End Sub

    Private Sub W_Click(sender As Object, e As EventArgs) Handles Wahl1.Click, Wahl2.Click
        ' The Tag of Wahl1 and Wahl2 holds the mode number, 1 or 2.
        WahlAktive(CShort(sender.Tag))
    End Sub
    Private Sub W_DoubleClick(sender As Object, e As EventArgs) Handles Wahl1.DoubleClick, Wahl2.DoubleClick
        ' A double click first raises Click, so the mode is already switched and stored when
        ' Erstellen reads it.
        Erstellen(0)
    End Sub

    ''' <summary>
    ''' Shows the panel for mode W and updates the menu tooltips. For example, W = 2 gives Wahl =
    ''' {False, True}: Wahl2 is checked and the multiple-insert and replace entries are disabled.
    ''' Any other value unchecks both options and leaves the panels as they are.
    ''' </summary>
    Private Sub WahlAktive(W As Short)
        Dim AK As Boolean
        Dim Wahl(1) As Boolean
        AK = aktuall
        aktuall = False
        Select Case W
            Case 1
                Wahl(0) = True
                PanelEinfügen.Visible = True
                PanelErstellen.Visible = False
                mnuTsOK0.ToolTipText = "Fügt das gewählte 3D² Bohrbild in den Festkörper ein."
                mnuTsOK1.ToolTipText = "Fügt das gewählte 3D² Bohrbild in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
                mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch das gewählte 3D² Bohrbild."
                XdatenInfo.Visible = True
            Case 2
                Wahl(1) = True
                PanelEinfügen.Visible = False
                PanelErstellen.Visible = True
                Namen.SelectAll()
                mnuTsOK0.ToolTipText = "Erstellt ein 3D² Bohrbild aus 3D²- und Standard-Elementen und speichert es ab."
                XdatenInfo.Visible = False
        End Select
        aktuall = AK
        Wahl1.Checked = Wahl(0)
        Wahl2.Checked = Wahl(1)

        ' Repeated insertion and replacing a block only exist for inserting, so both stay enabled
        ' in mode 1 only.
        mnuTsOK1.Enabled = Wahl(0)
        mnuTsOk2.Enabled = Wahl(0)

        Reg.Schreiben(Key, "W", W)
    End Sub

    Private Sub Liste_Click(sender As Object, e As EventArgs) Handles ListeErstellen.SelectedValueChanged
        ' While the list is being refilled the index can be -1, which AnzeigeAK ignores.
        If aktuall = True Then AnzeigeAK(CShort(ListeErstellen.SelectedIndex))
    End Sub
    Private Sub Liste_DoubleClick(sender As Object, e As EventArgs) Handles ListeErstellen.DoubleClick
        Erstellen(0)
    End Sub
    Private Sub MnuEimCadÖffnen_Click(sender As Object, e As EventArgs) Handles mnuEimCadÖffnen.Click
        Dim Li As Short
        Dim Nsp As String
        Dim Dwg As String
        Li = CShort(ListeErstellen.SelectedIndex)
        Nsp = CStr(ListeErstellen.SelectedItem)
        ' The drawing file is the folder path plus the list entry plus ".dwg"; it opens only if
        ' CAD.Start succeeds.
        Dwg = PfadDwg3D & Nsp & ".dwg"
        If CAD.Start(False, False, Nothing) = True Then CAD.DocOpen(Dwg)
    End Sub

    Private Sub MnuEumbenennen_Click(sender As Object, e As EventArgs) Handles mnuEumbenennen.Click
        Bohrbild3Dumbenennen.ShowDialog()
    End Sub

    Private Sub MnuElöschen_Click(sender As Object, e As EventArgs) Handles mnuElöschen.Click
        Dim Bild As String
        Bild = CStr(ListeErstellen.SelectedItem)
        If Meldung.FehlerAnzeige("Möchten Sie die gewählte Zeichnung löschen?" & vbNewLine & vbNewLine & Bild,
                         "FJN", "", Me, 410, 170, ContentAlignment.MiddleCenter) =
        Windows.Forms.DialogResult.Yes Then
            ' Deletes the drawing and its .wmf preview. The watcher sees the deletion and reloads
            ' the list.
            If IO.File.Exists(PfadDwg3D & Bild & ".dwg") Then IO.File.Delete(PfadDwg3D & Bild & ".dwg")
            If IO.File.Exists(PfadDwg3D & Bild & ".wmf") Then IO.File.Delete(PfadDwg3D & Bild & ".wmf")
        End If
    End Sub
    Private Sub MnuEzpWechseln_Click(sender As Object, e As EventArgs) Handles mnuEzpWechseln.Click
        NeuesVerzeichnisWählen()
        ErstellenPrüfen()
    End Sub

    Private Sub MnuEzpÖffnen_Click(sender As Object, e As EventArgs) Handles mnuEzpÖffnen.Click
        Try
            ' The Windows folder is taken as the parent of the system folder; "/e," opens Explorer
            ' on the quoted drawing folder.
            Dim sysdir As String = (New System.IO.DirectoryInfo(System.Environment.SystemDirectory)).Parent.FullName
            Process.Start(sysdir & "\explorer.exe", "/e,""" & PfadDwg3D & """")
        Catch ex As Exception
            Meldung.FehlerAnzeige(Sp.A(44), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
        End Try
        ErstellenPrüfen()
    End Sub

    ''' <summary>
    ''' Fills the list with the base names of the top-level .dwg files, sorted. It then restores the
    ''' saved position, shows the preview and info text, and returns whether the folder exists. A
    ''' missing folder or an empty folder leaves one disabled message entry in the list.
    ''' </summary>
    Function LochbildVerzeichniseinlesn() As Boolean
        Dim n As Short
        Dim ob As Short
        Dim uv As Short
        Dim KürzenOB As Short
        Dim Dateien As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

        Try
            ' Clearing can raise SelectedValueChanged; any exception from it is ignored.
            ListeErstellen.Items.Clear()
        Catch ex As Exception
        End Try
        ' Because the list is sorted, the stored D_Lpos refers to the sorted order.
        ListeErstellen.Sorted = True

        If IO.Directory.Exists(PfadDwg3D) Then

            Dateien = My.Computer.FileSystem.GetFiles(
                    PfadDwg3D, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")
            If Dateien.Count = 0 Then
                AnzeigeEinfügen(False)
                ListeErstellen.Items.Add("Im Verzeichnis sind keine Zeichnungen.")
                XdatenInfo.Text = ""
            Else
                AnzeigeEinfügen(True)
                For n = 0 To CShort(Dateien.Count - 1)
                    ' Cuts the folder and the extension. For "C:\BB\Platte 1.dwg", ob = 6 (last
                    ' backslash, 1-based) and uv = 15 (last dot), so KürzenOB = 8. Substring(6, 8)
                    ' then gives "Platte 1".
                    ob = CShort(InStrRev(Dateien(n), IO.Path.DirectorySeparatorChar))
                    uv = CShort(InStrRev(Dateien(n), "."))
                    KürzenOB = CShort(uv - ob - 1)
                    ListeErstellen.Items.Add(Dateien(n).Substring(ob, KürzenOB))
                Next

                Try
                    ' If the saved index no longer fits the list, setting it throws; the first
                    ' entry is selected and 0 is stored instead.
                    ListeErstellen.SelectedIndex = CInt(Reg.Lesen(Key, "D_Lpos"))
                Catch ex As Exception
                    ListeErstellen.SelectedIndex = 0
                    Reg.Schreiben(Key, "D_Lpos", 0)
                End Try
                Try
                    ' The preview is requested with the path without an extension; on failure an
                    ' empty image is shown.
                    Fu.BildAnzeigen(PfadDwg3D & ListeErstellen.SelectedItem.ToString, VorSchauBild, True, False)
                Catch ex As Exception
                    Fu.BildAnzeigen("", VorSchauBild, True, False)
                End Try
                XdatenInfoAk()
            End If
            ErstellenPrüfen()
            Return True
        Else
            AnzeigeEinfügen(False)
            ListeErstellen.Items.Add("Das Verzeichnis ist nicht vorhanden.")
            ErstellenPrüfen()
            Return False
        End If
    End Function
    Private Sub AnzeigeEinfügen(Ein As Boolean)
        ListeErstellen.Enabled = Ein
        mnuEimCadÖffnen.Enabled = Ein
        mnuEumbenennen.Enabled = Ein
        mnuElöschen.Enabled = Ein
        VorSchauBild.Visible = Ein
    End Sub

    Private Sub XdatenInfoAk()
        Dim AK As Boolean
        AK = aktuall
        aktuall = False
        ' Whatever is set here is replaced right away by the file content, or by an empty text if
        ' no file can be read.
        XdatenInfo.Text = vbNewLine & ListeErstellen.SelectedItem.ToString & vbNewLine & vbNewLine
        Try
            ' The info text lives in a .txt file next to the drawing, with the same name; aktuall
            ' is False here, so loading it does not trigger the save in XdatenInfo_TextChanged.
            XdatenInfo.Text = System.IO.File.ReadAllText(PfadDwg3D & ListeErstellen.SelectedItem.ToString & ".txt")
        Catch
            XdatenInfo.Text = ""
        End Try
        aktuall = AK
    End Sub

    ''' <summary>
    ''' Lpos -1 means no selection, for example while the list is cleared, and is ignored. Otherwise
    ''' the position is stored and the preview and info text are reloaded after a 0.1 pause.
    ''' </summary>
    Sub AnzeigeAK(Lpos As Short)
        If Lpos = -1 Then Exit Sub
        Reg.Schreiben(Key, "D_Lpos", Lpos)
        Fu.Anhalten(0.1)
        Fu.BildAnzeigen(PfadDwg3D & ListeErstellen.SelectedItem.ToString, VorSchauBild, True, False)
        XdatenInfoAk()
    End Sub

    Private Sub D_Namen_TextChanged(sender As Object, e As EventArgs) Handles Namen.TextChanged
        If aktuall = True Then ErstellenPrüfen()
    End Sub

    Private Sub Zeichen_D_Click(sender As Object, e As EventArgs) Handles Zeichen_D.Click, Zeichen_G.Click, Zeichen_Q.Click, Zeichen_3.Click, Zeichen_2.Click
        TextAmCursorEinfügen(CStr(sender.Text))
    End Sub
    ''' <summary>
    ''' Cleans Namen.Text of special characters and shows whether it is empty or already in the
    ''' list, comparing exactly and case-sensitively. For example, with "Platte 1" listed, entering
    ''' "Platte 1" turns the name red. Erstellen treats an empty FehlerInfoEingabe as passing this
    ''' check. The name is stored on every call.
    ''' </summary>
    Private Sub ErstellenPrüfen()
        Dim n As Short
        Dim AK As Boolean
        AK = aktuall
        aktuall = False
        Dim Vorhanden As Boolean
        Vorhanden = False
        ' aktuall is False here, so rewriting the text does not call this method again through
        ' TextChanged.
        Namen.Text = Fu.SonderZeichenEntfernenErsetzen(Namen.Text, "")

        If Namen.TextLength = 0 Then
            FehlerInfoEingabe.Text = "Noch kein Zeichnungsname eingegeben"
        Else
            For n = 0 To CShort(ListeErstellen.Items.Count - 1)
                If ListeErstellen.Items(n).ToString = Namen.Text Then Vorhanden = True
            Next
            If Vorhanden = True Then
                Namen.ForeColor = Color.Red
                FehlerInfoEingabe.Text = "Der Zeichnungsname ist schon vorhanden."
            Else
                Namen.ForeColor = Color.Black
                FehlerInfoEingabe.Text = ""
            End If
        End If
        Reg.Schreiben(Key, "D_Namen", Namen.Text)
        aktuall = AK
    End Sub
    ''' <summary>
    ''' Inserts the text at the caret and puts the caret one character further on, which fits the
    ''' single-character buttons. A selected range is not replaced; the text goes in before it.
    ''' </summary>
    Private Sub TextAmCursorEinfügen(Text As String)
        Dim i As Short
        With Namen
            i = CShort(.SelectionStart)
            .Text = .Text.Insert(i, Text)
            .Focus()
            .SelectionStart = i + 1
            .SelectionLength = 0
        End With
    End Sub
    Private Sub Bohrbild3D_KeyDown(sender As Object, e As KeyEventArgs) Handles Namen.KeyDown
        Select Case e.KeyData
            ' Ctrl+D and Ctrl+G insert the characters of the matching buttons.
            Case (Keys.Control Or Keys.D)
                TextAmCursorEinfügen(Zeichen_D.Text)
            Case (Keys.Control Or Keys.G)
                TextAmCursorEinfügen(Zeichen_G.Text)
            Case Else

        End Select
    End Sub

    Private Sub MnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        ' 0 inserts once (mode 1) or creates (mode 2); 1 inserts repeatedly; 2 replaces a chosen
        ' block.
        Erstellen(0)
    End Sub
    Private Sub MnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub
    Private Sub MnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    Private Sub MnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub
    Private Sub MnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub MnuTsOnlineBil_Click(sender As Object, e As EventArgs) Handles mnuTsOnlineBil.Click
        ' Tells the online library dialog which program opened it before showing it.
        Reg.Schreiben("OB", "Programm", "BB")
        OnlineBibliothek.ShowDialog()
    End Sub
    Private Sub MnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared so the Move raised by minimising is not handled.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub MnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_bohrbild.html")
    End Sub
    Private Sub MnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    Private Sub FSW_Bohrbild_Changed(sender As Object, e As IO.FileSystemEventArgs) Handles FSW_Bohrbild.Changed, FSW_Bohrbild.Created, FSW_Bohrbild.Deleted, FSW_Bohrbild.Renamed
        ' Any change in the folder reloads the whole list, including preview, selection and info
        ' text.
        LochbildVerzeichniseinlesn()
    End Sub
    '======================================================================================================================
    Private Sub Erstellen(WieErstellen As Short)
        If CAD.Start(True, True, Nothing) = False Then Exit Sub
        Fenster.EinAus(Me, False, True)
        CAD.ZurückAnfang()
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        Select Case CInt(Reg.Lesen(Key, "W"))
            Case 1
                LochbildEinfügen(WieErstellen)
                Fu3D.MittellinieEinAus(Ma)
                Fu3D.HilfslinieEinAus(Ha)
                CAD.StatusAnzeige("", False, True)
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                CAD.ZurückEnde()
            Case 2
                ' A block reference of that name already in the drawing blocks creation. Otherwise
                ' the name is checked again against the folder list, and creation runs only if no
                ' error message results.
                If CAD.SearchBlockRef(Namen.Text, False) Is Nothing Then
                    Namen.ForeColor = Color.Black
                    FehlerInfoEingabe.Text = ""
                    ErstellenPrüfen()
                    If FehlerInfoEingabe.Text = "" Then LochbildErstellen()
                Else
                    Namen.ForeColor = Color.Red
                    FehlerInfoEingabe.Text = "Name ist in der Zeichnung schon vorhanden!"
                End If
                CAD.ZurückZurMarkierung()
        End Select
        Fenster.EinAus(Me, True, True)
    End Sub
    Private Sub LochbildEinfügen(WieErstellen As Short)
        Dim Datei As String
        Dim Name As String
        If ListeErstellen.SelectedItem Is Nothing Then Exit Sub
        Name = ListeErstellen.SelectedItem.ToString
        ' Block functions get forward slashes and no extension.
        Datei = PfadDwg3D.Replace("\", "/") & Name

        Select Case WieErstellen
            Case 0
                ' The two insert calls differ only in the ninth argument, which is True for
                ' repeated insertion.
                Block.Einfügen3DH2(Datei, Nothing, -1, -1, Name, "", -1, 1, False, "", Nothing, Nothing, True)
            Case 1
                Block.Einfügen3DH2(Datei, Nothing, -1, -1, Name, "", -1, 1, True, "", Nothing, Nothing, True)
            Case 2
                Block.Tauschen3dH2(Datei, Nothing, -1, -1, Name, "", "", Nothing)
        End Select


    End Sub

    ''' <summary>
    ''' Builds a new drilling pattern from a window selection. Entities outside the selection are
    ''' deleted and selected block references are exploded, while their part numbers or names are
    ''' collected into the info text. A Lisp routine then saves the preview and the drawing. Any
    ''' exception ends the run silently; the name is rechecked at the end.
    ''' </summary>
    Private Sub LochbildErstellen()
        Dim ip(0, 3) As Double
        Dim n As Short
        Dim m As Short
        Dim ErlaubtesElement As Boolean
        Dim Bild As BricscadDb.AcadEntity
        Dim Pfad As String
        Dim PfadW As String
        Dim Text As String
        Dim B As BricscadApp.AcadSelectionSet
        Dim Bas As BricscadApp.AcadSelectionSet
        Dim Bas1 As Object
        Dim Close As String
        Dim Bas2 As String

        ' Pfad, with forward slashes, is used in the Lisp code; PfadW, with backslashes, is used
        ' for the .txt file.
        Pfad = PfadDwg3D.ToString.Replace("\", "/") & Namen.Text
        PfadW = PfadDwg3D.ToString & Namen.Text
        Text = Namen.Text & vbNewLine

        Try
            B = CAD.AuswahlsatzFenster("")
            If B.Count <> 0 Then
                Bas = CAD.AuswahlsatzAlles("")

                ' The picked base point also becomes the insertion base passed to _BMFORM.
                Bas1 = Definitionen.BCadObj.ActiveDocument.Utility.GetPoint(, Sp.EG(0))
                Bas2 = Fu.LispListErstellen(CDbl(Bas1(0)), CDbl(Bas1(1)), CDbl(Bas1(2)), True)

                If Bas1 IsNot Nothing Then

                    CAD.StatusAnzeige(Sp.A(38), False, True)
                    ' Prepares layer and system variables for the saved drawing and its preview,
                    ' including a white background and no object snap.
                    Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)
                    CAD.ParameterSet("UCSICON", 0)
                    CAD.ParameterSet("PDMODE", 99)
                    CAD.ParameterSet("OSMODE", 0)
                    CAD.ParameterSet("GRID", 0)
                    CAD.ParameterSet("BKGCOLOR", 7)
                    CAD.ParameterSet("UCSDETECT", 1)
                    Layer.Spezial("BIM_SUBTRACT", True, False, False, False)
                    CAD.Prompt("Bohrlochbild wird erstellt.   " & Sp.A(38), True, False)

                    ip(0, 0) = CDbl(Bas1(0))
                    ip(0, 1) = CDbl(Bas1(1))
                    ip(0, 2) = CDbl(Bas1(2))

                    ' Deletes every entity of the full selection whose handle is not in the window
                    ' selection. For example, 10 entities with 3 selected leave 3.
                    For n = 0 To CShort(Bas.Count - 1)
                        ErlaubtesElement = True
                        For m = 0 To CShort(B.Count - 1)
                            If B.Item(m).Handle = Bas.Item(n).Handle Then ErlaubtesElement = False : Exit For
                        Next
                        If ErlaubtesElement = True Then Bas.Item(n).Delete()
                    Next

                    For n = 0 To CShort(B.Count - 1)
                        Bild = B.Item(n)
                        ' Only block references are exploded; other selected entities stay as they
                        ' are.
                        If Bild.EntityName.ToString = "AcDbBlockReference" Then
                            Dim TNr As Array
                            TNr = CType(CAD.ASK_TeileNrLesen(Bild), Array)
                            If TNr IsNot Nothing Then
                                Text = Text & vbNewLine & " - " & TNr(0) & " " & TNr(1)
                                ' The replacement runs over the whole collected text, including
                                ' the name on the first line.
                                Text = Text.Replace("_", ",")
                            Else
                                Text = Text & vbNewLine & " - " & Bild.name
                            End If
                            Try
                                Bild.Explode()
                                Bild.Delete()
                            Catch ex As Exception
                                Meldung.FehlerAnzeige("Fehler beim Erstellen eines Bohrbildes." & vbNewLine &
                                                  "Block kann nicht aufgelöst werden!", "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
                            End Try
                        End If
                    Next

                    ' Close is a local string here, holding the Lisp source; it sets the visual
                    ' style, zooms to extents, marks the base point, writes the .wmf preview and
                    ' saves the selection with _BMFORM at the base point.
                    Close = "(defun C:PM_BohrbildErstellen()" &
                        "(command""_VSCURRENT""""_C"")" &
                        "(setq as(ssget""X""))" &
                        " (command""_zoom"" ""_E"")" &
                        "(command""_point""" & " " & Bas2 & ")" &
                        "(command""_pngout""""" & Pfad & ".wmf"")" &
                        "(command""_BMFORM""as""""""_E""" & Fu.ObjektInList(Bas1, -1) & " """ & Pfad & """))"
                    CAD.LispCodeStart(Close, "PM_BohrbildErstellen", False, True, False, False)
                    IO.File.WriteAllText(PfadW & ".txt", Text)
                    ' Switches to inserting so the new pattern can be picked at once.
                    WahlAktive(1)
                    Fu.Anhalten(0.2)

                    ' Selects the new entry once the reloaded list contains it, after the 0.2
                    ' pause, and stores its position.
                    For n = 0 To CShort(ListeErstellen.Items.Count - 1)
                        If Namen.Text = ListeErstellen.Items(n) Then
                            ListeErstellen.SelectedIndex = n
                            Reg.Schreiben(Key, "D_Lpos", n)
                        End If
                    Next
                End If
                CAD.StatusAnzeige("", False, True)
            End If
        Catch ex As Exception
        End Try
        ErstellenPrüfen()
    End Sub
    '======================================================================================================================
    Private Sub NeuesVerzeichnisWählen()
        Dim FBB As New FolderBrowserDialog
        Dim PfadForm As String

        FSW_Bohrbild.EnableRaisingEvents = False

        PfadForm = PfadDwg3D
        FBB.SelectedPath = PfadForm
        FBB.Description = "Neuen Zeichnungspfad wählen"

        If FBB.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            Reg.Schreiben("Pfad", "BohrBild", FBB.SelectedPath.TrimEnd("\"c) & "\")
            FSW_Bohrbild.Path = CStr(Reg.Lesen("Pfad", "BohrBild"))
            PfadDwg3D = FSW_Bohrbild.Path
            mnuEzpWechseln.ToolTipText = "Neuen Zeichnungspfad wählen" & vbNewLine & PfadDwg3D
            LochbildVerzeichniseinlesn()
            aktuall = True
        End If
        Try
            ' Re-enabling throws if the watcher path is not usable; that is ignored.
            FSW_Bohrbild.EnableRaisingEvents = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as MnuTsOnlineBil_Click.
    ''' </summary>
    Private Sub MnuDownload_Click(sender As Object, e As EventArgs)
        Reg.Schreiben("OB", "Programm", "BB")
        OnlineBibliothek.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves the info box to the selected drawing's .txt file on each change made by the user.
    ''' Loads done while aktuall is False are not written back.
    ''' </summary>
    Private Sub XdatenInfo_TextChanged(sender As Object, e As EventArgs) Handles XdatenInfo.TextChanged
        If aktuall = False Then Exit Sub
        If ListeErstellen.SelectedItem Is Nothing Then Exit Sub
        Dim Name As String

        Name = PfadDwg3D & ListeErstellen.SelectedItem.ToString & ".txt"
        IO.File.WriteAllText(Name, XdatenInfo.Text)
    End Sub
    Private Sub FormVordergrund(sender As Object, e As MouseEventArgs) Handles Namen.MouseMove, mnuTS.MouseMove,
         mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuTsMin.MouseMove, mnuTsHilf.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove,
         mnuTsErw.MouseMove,
         mnuEumbenennen.MouseMove, mnuElöschen.MouseMove, mnuEzpWechseln.MouseMove, mnuEzpÖffnen.MouseMove, mnuEimCadÖffnen.MouseMove,
         Wahl1.MouseMove, Wahl2.MouseMove, mnuTsOK0.MouseMove, Wahl.MouseMove,
         Me.MouseMove
        ' Moving the mouse over the form or its controls passes it to Fenster.InVordergrund
        ' together with whether it holds the focus.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
