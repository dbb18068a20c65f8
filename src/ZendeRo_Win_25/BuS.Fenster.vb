Namespace ZendeRo_Win_25
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder of the page shown in SLD, with a closing "\"; "" while no page is shown.
    ''' </summary>
    Private SeitenPfad As String = ""
    ''' <summary>
    ''' The drawing on each place 1 to 64 of the page shown (the picture box whose Tag is that
    ''' number): folder and file name without ".dwg", "" for a free place. SeitenFarben holds the
    ''' index into CoHgB/CoHgF of the same place.
    ''' </summary>
    Private ReadOnly SeitenBlöcke(64) As String
    Private ReadOnly SeitenFarben(64) As Integer
    Private Const HilfeDatei As String = "block_und_symbolverwaltung.html"

    '========================================================================================================================
    Private Sub BuS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 620)
        Reg.Vorgabe(Key, "Wmax", 900)
        Reg.Vorgabe(Key, "Hmin", 640)
        Reg.Vorgabe(Key, "Hmax", 640)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "SVL", "")
        Reg.Vorgabe(Key, "SVLpos", 0)
        Reg.Vorgabe(Key, "SVLAuf", True)
        Reg.Vorgabe(Key, "EINAuf", True)
        Reg.Vorgabe(Key, "SNLopt", False)
        Reg.Vorgabe(Key, "DiaTT", True)
        aktuall = False

        Text = Sp.BuS(0) & Programm.Überschrift
        Visible = False
        mDIA_TooltipsEin.Checked = CBool(Reg.Lesen(Key, "DiaTT"))
        If CBool(Reg.Lesen("O_EI", "mTT")) = True Then
            ControlBox = True
            TT.Active = True
            mDIA_Einfügen.ToolTipText = "Fügt den gewählten Block ein."
            mDIA_Öffnen.ToolTipText = "Öffnet die Zeichnung des gewählten Blocks in BricsCAD."
            mDIA_Erstellen.ToolTipText = "Speichert die gewählten Elemente der Zeichnung als Block auf dieser Seite."
            mDIA_Löschen.ToolTipText = "Löscht den gewählten Block mit Vorschau."
            mDIA_Zoom.ToolTipText = Sp.A(67)
            mDIA_VerschiebenEin.ToolTipText = "Bilder mit der Maus auf einen anderen Platz ziehen."
            mDIA_TooltipsEin.ToolTipText = "Zeigt die Bezeichnung am Bild."
            mSVL_BibLad.ToolTipText = Sp.OB(0) & vbNewLine & Sp.OB(17)
            mSVL_Hinzu.ToolTipText = "Fügt ein Verzeichnis als Serie hinzu."
            mSVL_Löschen.ToolTipText = "Entfernt die gewählte Serie aus der Liste."
            mSVL_Aktuell.ToolTipText = "Liest die Seiten der Serie neu ein."
            mSVL_Öffnen.ToolTipText = "Zeigt das Verzeichnis der Serie mit dem Explorer an."
            mnuTsOK0.ToolTipText = "Fügt den gewählten Block ein."
            mnuTsOK1.ToolTipText = "Fügt den gewählten Block mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            ' The picture tooltips have their own switch.
            TT.Active = mDIA_TooltipsEin.Checked
        End If

        SNL_SP2.Items.AddRange(SNLwahlListe)
        SNL_SP3.Items.AddRange(SNLwahlSZ)
        SNL_SP4.Items.AddRange(SNLwahlCo)
        ' SP5 holds the folder of the page.
        SNL_SP5.Visible = False
        SNL_SP7.Visible = False
        SNL_SP8.Visible = False

        ' One set of handlers serves all 64 picture boxes; each box's Tag is its place number.
        For Each Bild In SLD.Controls.OfType(Of PictureBox)()
            AddHandler Bild.Click, AddressOf PB_Click
            AddHandler Bild.DoubleClick, AddressOf PB_DoubleClick
            AddHandler Bild.MouseMove, AddressOf PB_MouseMove
            AddHandler Bild.MouseUp, AddressOf PB_MouseUp
        Next

        SVL_EinträgeLesen()
        ' AnzeigeAK, run from here, decides TsErw before the window is sized.
        SerieAnzeigen()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub
    Private Sub BuS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The saved states of the list, the input panel and the page options are applied once the
        ' window has its size.
        SVL_Auf(False)
        Ein_Auf(False)
        snlOptionenEA(False)
        aktuall = True
    End Sub
    Private Sub BuS_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If mnuTsFix.Checked = False Then Close()
    End Sub
    Private Sub BuS_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart(HilfeDatei)
    End Sub
    Private Sub BuS_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall = True Then Fenster.Schieben(Me)
    End Sub
    Private Sub BuS_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall = True Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click, mDIA_Einfügen.Click
        BlockEinfügen(False)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        BlockEinfügen(True)
    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, FensterArt)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub Hilfe_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click, mDIA_Hilfe.Click, mSVL_Hilfe.Click, mSNL_Hilfe.Click, mnuTeHilfe.Click
        HilfeDateiStart(HilfeDatei)
    End Sub
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        ' This window has no videos of its own; the overview's videos are shown.
        Übersicht.mnuStVideo.PerformClick()
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    '--------------------------------------------- Serien und Seiten ---------------------------------------------
    Private Sub SVL_SelectionChanged(sender As Object, e As EventArgs) Handles SVL.SelectionChanged
        If aktuall = True AndAlso SVL.SelectedRows.Count > 0 Then SerieAnzeigen()
    End Sub
    Private Sub mnuTsSVL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuTsSVL.SelectedIndexChanged
        If aktuall = True AndAlso mnuTsSVL.SelectedIndex >= 0 Then SVL.Rows(mnuTsSVL.SelectedIndex).Selected = True
    End Sub
    Private Sub mnuTsSNL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuTsSNL.SelectedIndexChanged
        If aktuall = True AndAlso SVL.SelectedRows.Count > 0 Then
            SVL.SelectedRows(0).Cells("SVL_SNgewählt").Value = mnuTsSNL.Text
            SVL_EinträgeSichern()
            SeiteAnzeigen()
        End If
    End Sub
    Private Sub mSVL_BibLad_Click(sender As Object, e As EventArgs) Handles mSVL_BibLad.Click
        StartOnlineBibliothek()
    End Sub
    Private Sub mSVL_Hinzu_Click(sender As Object, e As EventArgs) Handles mSVL_Hinzu.Click
        Using Wahl As New FolderBrowserDialog With {.SelectedPath = CStr(Reg.Lesen("Pfad", "Block")), .Description = "Verzeichnis der Serie wählen"}
            If Wahl.ShowDialog(Me) = DialogResult.OK Then
                SVL_Hinzu(Wahl.SelectedPath.TrimEnd("\"c))
                SVL_EinträgeSichern()
                SerieAnzeigen()
            End If
        End Using
    End Sub
    Private Sub mSVL_Löschen_Click(sender As Object, e As EventArgs) Handles mSVL_Löschen.Click
        ' Only the list entry goes; the folder and its drawings stay.
        If SVL.SelectedRows.Count = 0 Then Exit Sub
        SVL.Rows.Remove(SVL.SelectedRows(0))
        SVL_EinträgeSichern()
        SerieAnzeigen()
    End Sub
    Private Sub mSVL_Aktuell_Click(sender As Object, e As EventArgs) Handles mSVL_Aktuell.Click
        SerieAnzeigen()
    End Sub
    Private Sub mSVL_Öffnen_Click(sender As Object, e As EventArgs) Handles mSVL_Öffnen.Click
        If SVL.SelectedRows.Count = 0 Then Exit Sub
        Try
            Dim sysdir As String = (New IO.DirectoryInfo(Environment.SystemDirectory)).Parent.FullName
            Process.Start(sysdir & "\explorer.exe", "/e,""" & CStr(SVL.SelectedRows(0).Cells("SVL_Pfad").Value) & """")
        Catch ex As Exception
            Meldung.FehlerAnzeige(Sp.A(44), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Fills SVL from "SVL" as SVL_EinträgeSichern stores it and selects the row stored as SVLpos,
    ''' or the last one when fewer rows are left.
    ''' </summary>
    Private Sub SVL_EinträgeLesen()
        SVL.Rows.Clear()
        For Each Zeile As String In CStr(Reg.Lesen(Key, "SVL")).Split("♪"c)
            If Zeile <> "" Then
                Dim Zellen() As String = (Zeile & "||").Split("|"c)
                SVL.Rows.Add(Zellen(0), Zellen(1), Zellen(2))
            End If
        Next
        SVL.ClearSelection()
        If SVL.Rows.Count > 0 Then SVL.Rows(Math.Max(0, Math.Min(CInt(Reg.Lesen(Key, "SVLpos")), SVL.Rows.Count - 1))).Selected = True
    End Sub

    ''' <summary>
    ''' Lists the pages of the series selected in SVL in SNL and mnuTsSNL: the series folder itself
    ''' when it holds drawings, then each of its subfolders. The page stored as SNgewählt is shown,
    ''' otherwise the first. Example: the series "D:\Block\Normteile" with the subfolders Scheiben
    ''' and Schrauben has the pages "Scheiben" and "Schrauben".
    ''' </summary>
    Private Sub SerieAnzeigen()
        Dim AK As Boolean = aktuall
        ' The lists are rebuilt without their selection handlers.
        aktuall = False
        SNL.Rows.Clear()
        mnuTsSNL.Items.Clear()
        mnuTsSVL.Items.Clear()
        For Each Zeile As DataGridViewRow In SVL.Rows
            mnuTsSVL.Items.Add(CStr(Zeile.Cells("SVL_Bezeichnung").Value))
        Next
        If SVL.SelectedRows.Count > 0 Then
            Dim Serie As DataGridViewRow = SVL.SelectedRows(0)
            mnuTsSVL.SelectedIndex = Serie.Index
            Reg.Schreiben(Key, "SVLpos", Serie.Index)
            Dim Pfad As String = SerienPfad()
            If IO.Directory.Exists(Pfad) Then
                Dim Seiten As New List(Of String)
                If IO.Directory.GetFiles(Pfad, "*.dwg").Length > 0 Then Seiten.Add(Pfad)
                Dim Ordner As List(Of String) = IO.Directory.GetDirectories(Pfad).Select(Function(O) NurNamen(O)).ToList
                Ordner.Sort(StringComparer.OrdinalIgnoreCase)
                For Each Unter As String In Ordner
                    Seiten.Add(Pfad & Unter & "\")
                Next
                For Each Seite As String In Seiten
                    SNL.Rows.Add(NurNamen(Seite), SNLwahlListe(1), SNLwahlSZ(7), SNLwahlCo(0), Seite)
                    mnuTsSNL.Items.Add(NurNamen(Seite))
                Next
            End If
            If SNL.Rows.Count > 0 Then mnuTsSNL.SelectedIndex = Math.Max(0, mnuTsSNL.Items.IndexOf(CStr(Serie.Cells("SVL_SNgewählt").Value)))
        End If
        SeiteAnzeigen()
        AnzeigeAK()
        aktuall = AK
    End Sub

    ''' <summary>
    ''' Shows the drawings of the page chosen in mnuTsSNL in the picture boxes, each with its preview
    ''' "&lt;name&gt;.wmf". A drawing named "&lt;name&gt;_0005" keeps place 5; the others take the
    ''' free places in name order. The background is the one in line 7 of the drawing's text file (0
    ''' black, 1 grey, 2 white, as the online library reads it), otherwise the page's Hintergrund.
    ''' </summary>
    Private Sub SeiteAnzeigen()
        Dim Rest As New List(Of String)
        Dim Farbe As Integer = 0
        Dim Platz As Integer
        SeitenPfad = ""
        For Platz = 1 To 64 : SeitenBlöcke(Platz) = "" : Next
        If mnuTsSNL.SelectedIndex >= 0 Then
            Dim Seite As DataGridViewRow = SNL.Rows(mnuTsSNL.SelectedIndex)
            SeitenPfad = CStr(Seite.Cells("SNL_SP5").Value)
            Farbe = Math.Max(0, Array.IndexOf(SNLwahlCo, CStr(Seite.Cells("SNL_SP4").Value)))
            If IO.Directory.Exists(SeitenPfad) Then
                Dim Dateien As List(Of String) = IO.Directory.GetFiles(SeitenPfad, "*.dwg").Select(Function(D) NurNamen(D)).ToList
                Dateien.Sort(StringComparer.OrdinalIgnoreCase)
                For Each Namen As String In Dateien
                    Namen = Namen.Substring(0, Namen.Length - 4)
                    Platz = PlatzImNamen(Namen)
                    If Platz > 0 AndAlso SeitenBlöcke(Platz) = "" Then SeitenBlöcke(Platz) = SeitenPfad & Namen Else Rest.Add(SeitenPfad & Namen)
                Next
                For Each Block As String In Rest
                    Platz = Array.IndexOf(SeitenBlöcke, "", 1)
                    If Platz < 1 Then Exit For
                    SeitenBlöcke(Platz) = Block
                Next
            End If
        End If

        SLD.BackColor = Color.FromArgb(CInt(CoHgA(Farbe)))
        For Platz = 1 To 64
            Dim Bild As PictureBox = Bildfeld(Platz)
            Dim Zeilen() As String = BlockText(SeitenBlöcke(Platz))
            SeitenFarben(Platz) = Farbe
            If Zeilen(6) = "0" Or Zeilen(6) = "1" Or Zeilen(6) = "2" Then SeitenFarben(Platz) = CInt(Zeilen(6))
            Bild.BackColor = Color.FromArgb(CInt(CoHgB(SeitenFarben(Platz))))
            Bild.Image = Nothing
            If SeitenBlöcke(Platz) <> "" Then
                ' Read through memory so that the file can be renamed or deleted while shown; a
                ' missing or unreadable preview leaves the box empty.
                Try
                    Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(SeitenBlöcke(Platz) & ".wmf")))
                Catch ex As Exception
                End Try
            End If
        Next
        BilderHinweise()
        DiaSelectObj = Nothing
        DiaMoveObj = Nothing
        DoppelKickOK = False
        SLD_InfoText.Text = mnuTsSNL.Text
    End Sub

    ''' <summary>
    ''' The tooltip of each picture is its description, while mDIA_TooltipsEin is checked.
    ''' </summary>
    Private Sub BilderHinweise()
        For Platz As Integer = 1 To 64
            TT.SetToolTip(Bildfeld(Platz), If(mDIA_TooltipsEin.Checked, BlockBeschreibung(Platz), ""))
        Next
    End Sub

    Private Function Bildfeld(Platz As Integer) As PictureBox
        Return CType(SLD.Controls("PB" & Platz), PictureBox)
    End Function

    ''' <summary>
    ''' File name and first description of the drawing on the place, e.g. "Scheibe-M6_0001 -
    ''' Scheibe M6"; the page name for a free place.
    ''' </summary>
    Private Function BlockBeschreibung(Platz As Integer) As String
        If SeitenBlöcke(Platz) = "" Then Return mnuTsSNL.Text
        Return (NurNamen(SeitenBlöcke(Platz)) & " - " & BlockText(SeitenBlöcke(Platz))(1)).TrimEnd(" "c, "-"c)
    End Function

    ''' <summary>
    ''' The last part of a path, e.g. "Scheiben" for "D:\Block\Normteile\Scheiben\".
    ''' </summary>
    Private Shared Function NurNamen(Pfad As String) As String
        Pfad = Pfad.TrimEnd("\"c, "/"c)
        Return Pfad.Substring(Math.Max(InStrRev(Pfad, "\"), InStrRev(Pfad, "/")))
    End Function

    ''' <summary>
    ''' The place a drawing name ends in: 5 for "Scheibe-M6_0005"; 0 for a name without one or with
    ''' a number outside 1 to 64.
    ''' </summary>
    Private Shared Function PlatzImNamen(Namen As String) As Integer
        If Namen Like "*_####" Then
            Dim Platz As Integer = CInt(Namen.Substring(Namen.Length - 4))
            If Platz >= 1 And Platz <= 64 Then Return Platz
        End If
        Return 0
    End Function

    ''' <summary>
    ''' The seven lines of the text file of a drawing: 1 drawing number, 2 and 3 description, 4 part
    ''' size, 5 URL, 6 info, 7 background. "&lt;name&gt;_0001" and "&lt;name&gt;" both read
    ''' "&lt;name&gt;.txt", as the online library names it. Missing lines are "".
    ''' </summary>
    Private Shared Function BlockText(Block As String) As String()
        Dim Zeilen() As String = {"", "", "", "", "", "", ""}
        If Block = "" Then Return Zeilen
        Dim Datei As String = If(Block Like "*_####", Block.Substring(0, Block.Length - 5), Block) & ".txt"
        If IO.File.Exists(Datei) Then
            Dim Gelesen() As String = IO.File.ReadAllLines(Datei)
            For i As Integer = 0 To Math.Min(6, Gelesen.Length - 1)
                Zeilen(i) = Gelesen(i)
            Next
        End If
        Return Zeilen
    End Function

    '--------------------------------------------- Seiten bearbeiten ---------------------------------------------
    Private Sub mSNL_Auf_Click(sender As Object, e As EventArgs) Handles mSNL_Auf.Click
        snlOptionenEA(True)
    End Sub

    ''' <summary>
    ''' Folder of the series selected in SVL with a closing ""; "" without a series or its folder.
    ''' </summary>
    Private Function SerienPfad() As String
        If SVL.SelectedRows.Count = 0 OrElse CStr(SVL.SelectedRows(0).Cells("SVL_Pfad").Value) = "" Then Return ""
        Return CStr(SVL.SelectedRows(0).Cells("SVL_Pfad").Value).TrimEnd("\"c, "/"c) & "\"
    End Function

    ''' <summary>
    ''' The row of the page shown when it is a subfolder of the series. The series folder itself,
    ''' listed as a page when it holds drawings, is neither renamed nor deleted from the page list.
    ''' </summary>
    Private Function UnterSeite() As DataGridViewRow
        If mnuTsSNL.SelectedIndex < 0 Then Return Nothing
        Dim Seite As DataGridViewRow = SNL.Rows(mnuTsSNL.SelectedIndex)
        If String.Equals(CStr(Seite.Cells("SNL_SP5").Value), SerienPfad(), StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Return Seite
    End Function

    ''' <summary>
    ''' Stores Namen as the chosen page of the series and lists the series again; "" shows the first
    ''' page.
    ''' </summary>
    Private Sub SeiteWählen(Namen As String)
        If SVL.SelectedRows.Count = 0 Then Exit Sub
        SVL.SelectedRows(0).Cells("SVL_SNgewählt").Value = Namen
        SVL_EinträgeSichern()
        SerieAnzeigen()
    End Sub

    ''' <summary>
    ''' As for a new project folder: a folder "Neu" (else "Neu 2", ...) in the series folder becomes
    ''' the page shown, with its name open for renaming.
    ''' </summary>
    Private Sub mSNL_NeueSeite_Click(sender As Object, e As EventArgs) Handles mSNL_NeueSeite.Click
        Dim Pfad As String = SerienPfad()
        If Pfad = "" OrElse Not IO.Directory.Exists(Pfad) Then Exit Sub
        Dim Namen As String = Fu.FreierNamen("Neu", Function(N) IO.Directory.Exists(Pfad & N))
        IO.Directory.CreateDirectory(Pfad & Namen)
        SeiteWählen(Namen)
        SeiteUmbenennen()
    End Sub

    Private Sub mSNL_Umbenennen_Click(sender As Object, e As EventArgs) Handles mSNL_Umbenennen.Click
        SeiteUmbenennen()
    End Sub

    ''' <summary>
    ''' Opens the name of the page shown for editing in SNL; SNL_CellEndEdit renames its folder.
    ''' </summary>
    Private Sub SeiteUmbenennen()
        Dim Seite As DataGridViewRow = UnterSeite()
        If Seite Is Nothing Then Exit Sub
        SNL.CurrentCell = Seite.Cells("SNL_SP1")
        SNL.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' A page name edited in SNL renames the page folder, without the characters a file name cannot
    ''' hold, and the page stays chosen. An empty name, one already taken in the series or the series
    ''' folder's own page keep the old name.
    ''' </summary>
    Private Sub SNL_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles SNL.CellEndEdit
        If e.ColumnIndex <> SNL_SP1.Index Then Exit Sub
        Dim Zeile As DataGridViewRow = SNL.Rows(e.RowIndex)
        Dim Alt As String = CStr(Zeile.Cells("SNL_SP5").Value)
        Dim Neu As String = SonderZeichenEntfernenErsetzen(CStr(Zeile.Cells("SNL_SP1").Value), "")
        Dim Gewählt As String = If(e.RowIndex = mnuTsSNL.SelectedIndex, Neu, mnuTsSNL.Text)
        If Neu = "" OrElse Neu = NurNamen(Alt) OrElse String.Equals(Alt, SerienPfad(), StringComparison.OrdinalIgnoreCase) OrElse
           IO.Directory.Exists(SerienPfad() & Neu) Then
            Zeile.Cells("SNL_SP1").Value = NurNamen(Alt)
            Exit Sub
        End If
        Try
            IO.Directory.Move(Alt, SerienPfad() & Neu)
        Catch ex As Exception
            Zeile.Cells("SNL_SP1").Value = NurNamen(Alt)
            Meldung.FehlerAnzeige(ex.Message, "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
        ' The list is built again once the grid has left the edit.
        BeginInvoke(New Action(Sub() SeiteWählen(Gewählt)))
    End Sub

    ''' <summary>
    ''' Deletes the folder of the page shown with all its drawings, after asking, as a project
    ''' folder is deleted; the series then shows its first page.
    ''' </summary>
    Private Sub mSNL_Löschen_Click(sender As Object, e As EventArgs) Handles mSNL_Löschen.Click
        Dim Seite As DataGridViewRow = UnterSeite()
        If Seite Is Nothing Then Exit Sub
        Dim Pfad As String = CStr(Seite.Cells("SNL_SP5").Value)
        If Meldung.FehlerAnzeige("Möchten Sie die Seite mit allen Blöcken löschen?" & vbNewLine & vbNewLine & NurNamen(Pfad),
                                 "FJN", "", Me, 410, 170, ContentAlignment.MiddleCenter) <> DialogResult.Yes Then Exit Sub
        Try
            IO.Directory.Delete(Pfad, True)
        Catch ex As Exception
            Meldung.FehlerAnzeige(ex.Message, "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
        End Try
        SeiteWählen("")
    End Sub

    '--------------------------------------------- Bilder ---------------------------------------------
    ''' <summary>
    ''' Selects the picture: it takes the page's selection colour, and its text file fills the
    ''' input fields that go with the inserted block.
    ''' </summary>
    Private Sub PB_Click(sender As Object, e As EventArgs)
        Dim Platz As Integer = CInt(sender.Tag)
        If DiaSelectObj IsNot Nothing Then DiaSelectObj.BackColor = Color.FromArgb(CInt(CoHgB(SeitenFarben(CInt(DiaSelectObj.Tag)))))
        DiaSelectObj = CType(sender, PictureBox)
        DiaSelectObj.BackColor = Color.FromArgb(CInt(CoHgF(SeitenFarben(Platz))))
        ' Click comes before DoubleClick, so a double click on a free place inserts nothing.
        DoppelKickOK = SeitenBlöcke(Platz) <> ""

        Dim Zeilen() As String = BlockText(SeitenBlöcke(Platz))
        E_ZeichnungNr.Text = Zeilen(0)
        E_Bezeichnung1.Text = Zeilen(1)
        E_Bezeichnung2.Text = Zeilen(2)
        E_TeileMaß.Text = Zeilen(3)
        E_URL.Text = Zeilen(4)
        E_I.Text = Zeilen(5)
        E_Länge.Value = 0
        E_Breite.Value = 0
        E_Höhe.Value = 0
        EingabeWechsel()
        SLD_InfoText.Text = BlockBeschreibung(Platz)
    End Sub
    Private Sub PB_DoubleClick(sender As Object, e As EventArgs)
        If DoppelKickOK Then BlockEinfügen(False)
    End Sub
    ''' <summary>
    ''' Shows the description of the picture under the mouse. With mDIA_VerschiebenEin checked,
    ''' moving with the left button held picks the picture up; PB_MouseUp puts it down.
    ''' </summary>
    Private Sub PB_MouseMove(sender As Object, e As MouseEventArgs)
        FormVordergrund(sender, e)
        Dim Platz As Integer = CInt(sender.Tag)
        SLD_InfoText.Text = BlockBeschreibung(Platz)
        If BilderVerschieben AndAlso e.Button = MouseButtons.Left AndAlso DiaMoveObj Is Nothing AndAlso SeitenBlöcke(Platz) <> "" Then
            DiaMoveObj = CType(sender, PictureBox)
            DiaMoveObj.Cursor = Cursors.SizeAll
        End If
    End Sub
    ''' <summary>
    ''' The box that took the mouse at the press gets its release; the place under the mouse is the
    ''' target, and the two places swap their drawings.
    ''' </summary>
    Private Sub PB_MouseUp(sender As Object, e As MouseEventArgs)
        If DiaMoveObj Is Nothing Then Exit Sub
        Dim Von As PictureBox = DiaMoveObj
        DiaMoveObj = Nothing
        Von.Cursor = Cursors.Hand
        Dim Ziel As Control = SLD.GetChildAtPoint(SLD.PointToClient(CType(sender, Control).PointToScreen(e.Location)))
        If BilderVerschieben AndAlso TypeOf Ziel Is PictureBox AndAlso Ziel IsNot Von Then BlöckeTauschen(CInt(Von.Tag), CInt(Ziel.Tag))
    End Sub

    ''' <summary>
    ''' Swaps the drawings of two places by renaming their .dwg and .wmf to the other place number,
    ''' e.g. "Scheibe-M6_0001" moved to place 7 becomes "Scheibe-M6_0007"; the text file keeps its
    ''' name. A temporary name first, so that two drawings of the same name can swap.
    ''' </summary>
    Private Sub BlöckeTauschen(Von As Integer, Nach As Integer)
        Dim Alt() As String = {SeitenBlöcke(Von), SeitenBlöcke(Nach)}
        Dim Neu() As String = {NameFürPlatz(Alt(0), Nach), NameFürPlatz(Alt(1), Von)}
        For i As Integer = 0 To 1
            If Alt(i) <> "" Then DateienUmbenennen(Alt(i), Alt(i) & "~")
        Next
        For i As Integer = 0 To 1
            If Alt(i) <> "" Then DateienUmbenennen(Alt(i) & "~", Neu(i))
        Next
        SeiteAnzeigen()
    End Sub
    Private Shared Function NameFürPlatz(Block As String, Platz As Integer) As String
        Return If(Block Like "*_####", Block.Substring(0, Block.Length - 5), Block) & "_" & Platz.ToString("0000")
    End Function
    Private Shared Sub DateienUmbenennen(Von As String, Nach As String)
        For Each Endung As String In {".dwg", ".wmf"}
            If IO.File.Exists(Von & Endung) Then IO.File.Move(Von & Endung, Nach & Endung)
        Next
    End Sub

    Private Function GewählterBlock() As String
        If DiaSelectObj Is Nothing Then Return ""
        Return SeitenBlöcke(CInt(DiaSelectObj.Tag))
    End Function

    Private Sub mDIA_Öffnen_Click(sender As Object, e As EventArgs) Handles mDIA_Öffnen.Click
        If GewählterBlock() = "" Then Exit Sub
        If CAD.Start(False, False, Nothing) = True Then CAD.DocOpen(GewählterBlock() & ".dwg")
    End Sub
    Private Sub mDIA_Erstellen_Click(sender As Object, e As EventArgs) Handles mDIA_Erstellen.Click
        BlockErstellen()
    End Sub
    Private Sub mDIA_Löschen_Click(sender As Object, e As EventArgs) Handles mDIA_Löschen.Click
        Dim Datei As String = GewählterBlock()
        If Datei = "" Then Exit Sub
        If Meldung.FehlerAnzeige("Möchten Sie den gewählten Block löschen?" & vbNewLine & vbNewLine & NurNamen(Datei),
                         "FJN", "", Me, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.Yes Then
            ' As in the hole-pattern library, the text file stays.
            For Each Endung As String In {".dwg", ".wmf"}
                If IO.File.Exists(Datei & Endung) Then IO.File.Delete(Datei & Endung)
            Next
            SeiteAnzeigen()
        End If
    End Sub
    Private Sub mDIA_Zoom_Click(sender As Object, e As EventArgs) Handles mDIA_Zoom.Click
        If GewählterBlock() <> "" Then ZoomBildAnzeigen(GewählterBlock() & ".wmf", DiaSelectObj.BackColor, Me)
    End Sub
    Private Sub mDIA_VerschiebenEin_Click(sender As Object, e As EventArgs) Handles mDIA_VerschiebenEin.Click
        BilderVerschieben = mDIA_VerschiebenEin.Checked
    End Sub
    Private Sub mDIA_TooltipsEin_Click(sender As Object, e As EventArgs) Handles mDIA_TooltipsEin.Click
        Reg.Schreiben(Key, "DiaTT", mDIA_TooltipsEin.Checked)
        If mDIA_TooltipsEin.Checked Then TT.Active = True
        BilderHinweise()
    End Sub

    '--------------------------------------------- CAD ---------------------------------------------
    ''' <summary>
    ''' Inserts the drawing of the selected picture, once or until ESC, with the drawing number and
    ''' part size of the input fields as its part data.
    ''' </summary>
    Private Sub BlockEinfügen(Mehrfach As Boolean)
        Dim Datei As String = GewählterBlock()
        If Datei = "" Then Exit Sub
        If CAD.Start(True, True, Nothing) = False Then Exit Sub
        Fenster.EinAus(Me, False, True)
        CAD.ZurückAnfang()
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        ' The path goes to the CAD side with forward slashes, as for the hole patterns.
        Block.Einfügen(Datei.Replace("\", "/"), Nothing, -1, -1, E_ZeichnungNr.Text, E_TeileMaß.Text, -1, 1, Mehrfach)
        CAD.StatusAnzeige("", False, True)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
    End Sub

    ''' <summary>
    ''' Writes the entities picked in the drawing, about a picked base point, as a drawing of the
    ''' page shown: on the selected place, or the first free one when that is taken, named after the
    ''' drawing number entered (else "Block") and the place, e.g. "Scheibe-M6_0005.dwg" with the
    ''' preview "Scheibe-M6_0005.wmf". The input fields and the page background go into
    ''' "Scheibe-M6.txt".
    ''' </summary>
    Private Sub BlockErstellen()
        If SeitenPfad = "" Then Exit Sub
        Dim Platz As Integer = If(DiaSelectObj Is Nothing, 0, CInt(DiaSelectObj.Tag))
        If Platz = 0 OrElse SeitenBlöcke(Platz) <> "" Then Platz = Array.IndexOf(SeitenBlöcke, "", 1)
        If Platz < 1 Then Exit Sub
        Dim Namen As String = SonderZeichenEntfernenErsetzen(E_ZeichnungNr.Text, "")
        If Namen = "" Then Namen = "Block"
        Dim Datei As String = Namen & "_" & Platz.ToString("0000")

        If CAD.Start(True, True, Nothing) = False Then Exit Sub
        Fenster.EinAus(Me, False, True)
        Dim Auswahl = CAD.AuswahlsatzFenster("")
        Dim Basis = CAD.GetPoint(Nothing, Sp.EG(0))
        If Auswahl IsNot Nothing AndAlso Basis IsNot Nothing AndAlso Auswahl.Count > 0 Then
            If CAD.AddWBlock(Auswahl, 0, 0, SeitenPfad, Datei, New Double() {CDbl(Basis(0)), CDbl(Basis(1)), CDbl(Basis(2))}, False) Then
                CAD.LispCodeStart("(defun PM_BUS_WMF()(command""_wmfout""""" & (SeitenPfad & Datei).Replace("\", "/") & ".wmf""(ssget""_P"")"""")(princ))",
                                  "(PM_BUS_WMF)", True, False, False, False)
                IO.File.WriteAllLines(SeitenPfad & Namen & ".txt", {E_ZeichnungNr.Text, E_Bezeichnung1.Text, E_Bezeichnung2.Text,
                                      E_TeileMaß.Text, E_URL.Text, E_I.Text, CStr(SeitenFarben(Platz))})
            End If
        End If
        Fenster.EinAus(Me, True, True)
        SeiteAnzeigen()
    End Sub

End Class
End Namespace
