Imports System.IO
Namespace ZendeRo_Win_25
Partial Public Class ProjektVerwaltung

#Region "Fenster"

    ''' <summary>
    ''' Vorgaben schreiben und das Fenster füllen: Projektstamm (V_OE\ProjektPfadAK, vorgegeben ein
    ''' Ordner "Projekte" in den Dokumenten), die Liste der Stämme (ProjektPfadListe, "|"-getrennt),
    ''' Vorschaubild und Verzeichnisbaum ein/aus, 3D-Drucker-Programm und Überblendung der Referenzen.
    ''' </summary>
    Private Sub ProjektVerwaltung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults for the window bounds, the two inner splitter distances (SC2, SC3) and the
        ' options, all under this form's Key. The later lines read these keys back and expect them
        ' to be present.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 850)
        Reg.Vorgabe(Key, "Wmax", 1200)
        Reg.Vorgabe(Key, "Hmin", 590)
        Reg.Vorgabe(Key, "Hmax", 590)
        Reg.Vorgabe(Key, "SC2", 251)
        Reg.Vorgabe(Key, "SC3", 300)
        ' The default root is the document folder from section "Pfad" plus "Projekte" and a
        ' trailing separator. The separator matters because the code appends names straight onto a
        ' root, as in Elternverzeichnis & Namen.
        Reg.Vorgabe(Key, "ProjektPfadAK", CStr(Reg.Lesen("Pfad", "DocPf")) & "Projekte" & Path.DirectorySeparatorChar)
        ' Reads ProjektPfadAK after its default was set on the line above, so the list's default
        ' holds the current root as its only entry.
        Reg.Vorgabe(Key, "ProjektPfadListe", CStr(Reg.Lesen(Key, "ProjektPfadAK")))
        Reg.Vorgabe(Key, "BildEin", True)
        Reg.Vorgabe(Key, "VerzeichnissEin", True)
        Reg.Vorgabe(Key, "3dDruckerPfad", "")
        Reg.Vorgabe(Key, "XDWGFADECTL", 50)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        ' Creates the root, or does nothing if it exists. Any failure, such as an invalid path or
        ' no rights, is swallowed so the form still opens; L1_ListeAK checks Directory.Exists
        ' before it reads anything.
        Try
            Directory.CreateDirectory(CStr(Reg.Lesen(Key, "ProjektPfadAK")))
        Catch ex As Exception
        End Try

        Text = Sp.ZPv(0) & Programm.Überschrift
        Visible = False

        ' With the mTT option of section O_EI set, the control box and the ToolTip component are
        ' switched on and each toolbar item gets its text by index from Sp.A or Sp.ZPv. Otherwise
        ' both are switched off and the tooltip texts stay unset.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuStVideo.ToolTipText = Sp.A(12)
            L1_Ts_Öffnen.ToolTipText = Sp.ZPv(1)
            L1_Ts_Schließen.ToolTipText = Sp.ZPv(2)
            L1_Ts_Löschen.ToolTipText = Sp.ZPv(3)
            L1_Ts_Umbenennen.ToolTipText = Sp.ZPv(4)
            L1_Ts_Edit.ToolTipText = Sp.ZPv(5)
            L1_Ts_KonstruktionsElementAktualisieren.ToolTipText = Sp.ZPv(6)
            L1_Ts_DWT.ToolTipText = Sp.ZPv(7)
            L1_Ts_Kopieren.ToolTipText = Sp.ZPv(8)
            L1_Ts_Anlegen.ToolTipText = Sp.ZPv(9)
            L1_Ts_BaugruppeAnlegen.ToolTipText = Sp.ZPv(10)
            L1_Ts_Einfügen.ToolTipText = Sp.ZPv(11)
            L1_Ts_KonstruktionsElementHinzu.ToolTipText = Sp.ZPv(12)
            L1_Ts_Lösen.ToolTipText = Sp.ZPv(13)
            L1_Ts_3dDruck.ToolTipText = Sp.ZPv(14)
            L1_SuchenAb.ToolTipText = Sp.ZPv(15)
            L1_SuchenAuf.ToolTipText = Sp.ZPv(16)
            L1_SuchListe.ToolTipText = Sp.ZPv(17)
            L0_Ts_NeuesProjekt.ToolTipText = Sp.ZPv(18)
            L0_Ts_NeueProjektEbene.ToolTipText = Sp.ZPv(19)
            L0_Ts_Umbenennen.ToolTipText = Sp.ZPv(20)
            L0_Ts_Löschen.ToolTipText = Sp.ZPv(21)
            L0_Ts_Download.ToolTipText = Sp.ZPv(22)
            L0_Ts_ProjektPfadHinzu.ToolTipText = Sp.ZPv(23)
            L0_Ts_ProjektPfadEntfernen.ToolTipText = Sp.ZPv(24)
            TS_VSB_Erstellen.ToolTipText = Sp.ZPv(25)
            TS_VSB_Löschen.ToolTipText = Sp.ZPv(26)
            mnuTsStartBcad.ToolTipText = Sp.ZPv(27)
        Else
            ControlBox = False
            TT.Active = False
        End If
        mnuTS.Cursor = Cursors.Hand

        ' The checkbox states decide which SC3 panels are collapsed. The CheckedChanged handlers
        ' only write back while aktuall is True, which Shown sets after loading.
        OP_BildEin.Checked = CBool(Reg.Lesen(Key, "BildEin"))
        OP_VerzeichnissEin.Checked = CBool(Reg.Lesen(Key, "VerzeichnissEin"))
        SC3.Panel1Collapsed = Not OP_BildEin.Checked
        SC3.Panel2Collapsed = Not OP_VerzeichnissEin.Checked
        OP_Programm_3dDruckerPfad.Text = CStr(Reg.Lesen(Key, "3dDruckerPfad"))
        ' Clamped because a TrackBar throws when Value leaves Minimum..Maximum. For example, with
        ' a maximum of 90 a stored 120 becomes 90, and a value below the minimum becomes the
        ' minimum.
        XDWGFADECTL.Value = Math.Max(XDWGFADECTL.Minimum, Math.Min(XDWGFADECTL.Maximum, CInt(Reg.Lesen(Key, "XDWGFADECTL"))))
        XDWGFADECTL_text.Text = "XDWGFADECTL " & XDWGFADECTL.Value.ToString
        ' Builds the dropdown of stored roots and its tooltip from ProjektPfadListe and
        ' ProjektPfadAK.
        ProjektPfadListeAnzeigen()

        ' Setting Checked raises no Click event, so neither menu handler writes the loaded values
        ' back. Fenster.Anpassen runs last, after both states are set, and both Click handlers
        ' call it again with the same arguments.
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub ProjektVerwaltung_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Baum und Liste werden mit aktuall = False gefüllt; die Auswahl im Baum ruft dann keine
        ' zweite Liste auf.
        L0_ProjektVerzeichnisAK(True, False, False, "")
        L1_ListeAK()
        ' Only from here on do the Move, Resize, splitter, option and watcher handlers act. Layout
        ' changes made while loading are therefore not written back.
        aktuall = True
    End Sub

    Private Sub Form_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Nach dem Schließen meldet keine Dateiüberwachung mehr etwas an das Fenster.
        aktuall = False
        For Each Wächter As FileSystemWatcher In {FSW_DWG, FSW_WMF, FSW_DWL, FSW_L0}
            Wächter.EnableRaisingEvents = False
        Next
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' The caption's help button and mnuTsHilf open the same help page.
    ''' </summary>
    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("projektverwaltung.html")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Positions are stored only while aktuall is True, so the move raised by minimizing
        ' through mnuTsMin is not saved.
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize, SC1.SplitterMoved
        ' SC1's splitter has no key of its own; moving it is handled like a resize and saved
        ' through Fenster.GrößeSichern.
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    ' Fenster.Anpassen setzt die beiden inneren Teiler aus SC2 und SC3.
    Private Sub SC2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        ' The distances go straight to the keys SC2 and SC3, whose defaults of 251 and 300 are set
        ' in Load.
        If aktuall Then Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub
    Private Sub SC3_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC3.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, "SC3", SC3.SplitterDistance)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' ESC closes only when the window is not pinned with mnuTsFix; mnuTsAus closes it either
        ' way.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' The expanded state is written only while aktuall is True, whereas mnuTsFix_Click always
        ' writes its state.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the state change so the Move and Resize raised by minimizing
        ' are not stored as the window's position and size. It is set again right after.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("projektverwaltung.html")
    End Sub

    ' Für dieses Fenster gibt es keine eigenen Videos: die der Übersicht.
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Übersicht.mnuStVideo.PerformClick()
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub mnuTsStartBcad_Click(sender As Object, e As EventArgs) Handles mnuTsStartBcad.Click
        CAD.Starten(Me)
    End Sub

    ''' <summary>
    ''' One handler for mouse movement over the form, the tree, the menu, most toolbar items and the
    ''' preview. It passes whether the form already holds the focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L0.MouseMove, mnuTS.MouseMove,
        mnuTsAus.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuStVideo.MouseMove,
        L0_Ts_Download.MouseMove, L0_Ts_Liste.MouseMove, L0_Ts_Löschen.MouseMove, L0_Ts_NeueProjektEbene.MouseMove,
        L0_Ts_NeuesProjekt.MouseMove, L0_Ts_ProjektPfadHinzu.MouseMove, L0_Ts_Umbenennen.MouseMove,
        L1_SuchenAb.MouseMove, L1_SuchenAuf.MouseMove, L1_Ts_3dDruck.MouseMove, L1_Ts_Anlegen.MouseMove,
        L1_Ts_BaugruppeAnlegen.MouseMove, L1_Ts_DWT.MouseMove, L1_Ts_Edit.MouseMove, L1_Ts_Einfügen.MouseMove,
        L1_Ts_KonstruktionsElementAktualisieren.MouseMove, L1_Ts_KonstruktionsElementHinzu.MouseMove, L1_Ts_Kopieren.MouseMove,
        L1_Ts_Löschen.MouseMove, L1_Ts_Schließen.MouseMove, L1_Ts_Umbenennen.MouseMove, L1_Ts_Öffnen.MouseMove,
        TS_VSB_Erstellen.MouseMove, TS_VSB_Löschen.MouseMove, VorSchauBild.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

#End Region

#Region "Projekte (L0)"

    ''' <summary>
    ''' Die gespeicherten Projektstämme als Einträge von L0_Ts_Liste.
    ''' </summary>
    Private Sub ProjektPfadListeAnzeigen()
        ' Cleared first because this runs again after each root is added, removed or switched.
        ' Empty pieces are dropped: "C:\P\|D:\Q\|" gives two entries, "" gives none.
        L0_Ts_Liste.DropDownItems.Clear()
        For Each Stamm As String In CStr(Reg.Lesen(Key, "ProjektPfadListe")).Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            L0_Ts_Liste.DropDownItems.Add(Stamm)
        Next
        L0_Ts_Liste.ToolTipText = CStr(Reg.Lesen(Key, "ProjektPfadAK"))
    End Sub

    Private Sub L0_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L0.AfterSelect
        ' While aktuall is False the rebuilds in Shown, FSW_L0_Geändert and L1_ListeAK's callers
        ' change the selection without storing it or reloading the list a second time.
        If Not aktuall Then Exit Sub
        ' The node's Name serves as a directory path. It goes to the same key that
        ' L0_Ts_Löschen_Click fills from the parent node's Name and that NeuesVerzeichnis fills
        ' with a path.
        Reg.Schreiben(Key, "ProjektVerzeichnisAK", e.Node.Name)
        EventVerzeichnisseSetzen()
        L1_ListeAK()
    End Sub

    Private Sub L0_Ts_Liste_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles L0_Ts_Liste.DropDownItemClicked
        ' The clicked entry's text is the root to switch to. The dropdown is then rebuilt so its
        ' tooltip shows the new ProjektPfadAK.
        L0_ProjektVerzeichnisAK(True, False, False, e.ClickedItem.Text)
        ProjektPfadListeAnzeigen()
        L1_ListeAK()
    End Sub

    Private Sub L0_Ts_ProjektPfadHinzu_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadHinzu.Click
        Using Wahl As New FolderBrowserDialog With {.SelectedPath = CStr(Reg.Lesen(Key, "ProjektPfadAK"))}
            If Wahl.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' Makes the path end in exactly one backslash, so "D:\Daten" and "D:\Daten\" both
            ' become "D:\Daten\" and the Contains check below treats them as one entry.
            Dim Stamm As String = Wahl.SelectedPath.TrimEnd("\"c, "/"c) & "\"
            Dim Liste As List(Of String) = CStr(Reg.Lesen(Key, "ProjektPfadListe")).Split({"|"c}, StringSplitOptions.RemoveEmptyEntries).ToList
            If Not Liste.Contains(Stamm) Then Liste.Add(Stamm)
            Reg.Schreiben(Key, "ProjektPfadListe", String.Join("|", Liste))
            ' The chosen root becomes the shown one even when it was already in the list.
            L0_ProjektVerzeichnisAK(True, False, False, Stamm)
        End Using
        ' Reached only after OK. Cancelling leaves through Exit Sub inside the Using block, which
        ' still disposes the dialog.
        ProjektPfadListeAnzeigen()
        L1_ListeAK()
    End Sub

    ''' <summary>
    ''' Nimmt den gezeigten Stamm aus der Liste (der Ordner bleibt) und zeigt den ersten übrigen;
    ''' der letzte Stamm bleibt stehen.
    ''' </summary>
    Private Sub L0_Ts_ProjektPfadEntfernen_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadEntfernen.Click
        Dim Liste As List(Of String) = CStr(Reg.Lesen(Key, "ProjektPfadListe")).Split({"|"c}, StringSplitOptions.RemoveEmptyEntries).ToList
        ' With a single entry nothing happens, so the list is never emptied.
        If Liste.Count < 2 Then Exit Sub
        ' Remove takes the first exact match only. If the shown root is not an exact entry, the
        ' list stays unchanged and the view still moves to its first entry. Example: "A\|B\" while
        ' showing "B\" leaves "A\" and shows "A\".
        Liste.Remove(CStr(Reg.Lesen(Key, "ProjektPfadAK")))
        Reg.Schreiben(Key, "ProjektPfadListe", String.Join("|", Liste))
        L0_ProjektVerzeichnisAK(True, False, False, Liste(0))
        ProjektPfadListeAnzeigen()
        L1_ListeAK()
    End Sub

    Private Sub L0_Ts_NeuesProjekt_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeuesProjekt.Click
        ' A new project goes directly under the current root. "V1" tells the rename dialog that it
        ' renames a project.
        NeuesVerzeichnis(CStr(Reg.Lesen(Key, "ProjektPfadAK")), "V1")
    End Sub

    Private Sub L0_Ts_NeueProjektEbene_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeueProjektEbene.Click
        ' A new level goes under the directory selected in the tree, marked "V2" for the rename
        ' dialog.
        NeuesVerzeichnis(L0_GewähltesProjektVerzeichnis(), "V2")
    End Sub

    ''' <summary>
    ''' Legt in Elternverzeichnis einen Ordner "Neu" (bei Bedarf "Neu 2", ...) an, wählt ihn und
    ''' lässt ihn gleich umbenennen (UM1 V1 = Projekt, V2 = Unterverzeichnis).
    ''' </summary>
    Private Sub NeuesVerzeichnis(Elternverzeichnis As String, Art As String)
        ' Nothing happens for an empty or missing parent. The parent must end in a separator,
        ' because the new name is appended directly to it.
        If Elternverzeichnis = "" OrElse Not Directory.Exists(Elternverzeichnis) Then Exit Sub
        Dim Namen As String = Fu.FreierNamen("Neu", Function(N) Directory.Exists(Elternverzeichnis & N))
        Directory.CreateDirectory(Elternverzeichnis & Namen)
        ' Stored before the tree is rebuilt so the rebuild can select the new folder. UM1 is
        ' written right before the dialog opens, which reads it.
        Reg.Schreiben(Key, "ProjektVerzeichnisAK", Elternverzeichnis & Namen & "\")
        L0_ProjektVerzeichnisAK(True, False, False, "")
        L1_ListeAK()
        Reg.Schreiben(Key, "UM1", Art)
        ProjektVerwaltungUmbenennen.ShowDialog(Me)
    End Sub

    Private Sub L0_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Umbenennen.Click
        ' Der Stamm selbst wird hier nicht umbenannt.
        If L0.SelectedNode Is Nothing OrElse L0.SelectedNode.Level = 0 Then Exit Sub
        ' Nodes on level 1, directly under the root, are projects ("V1"); deeper nodes are
        ' subdirectories ("V2").
        Reg.Schreiben(Key, "UM1", If(L0.SelectedNode.Level = 1, "V1", "V2"))
        ProjektVerwaltungUmbenennen.ShowDialog(Me)
        L1_ListeAK()
    End Sub

    ''' <summary>
    ''' Löscht das gewählte Projekt- oder Unterverzeichnis mit seinem Inhalt nach Rückfrage; der Stamm
    ''' bleibt.
    ''' </summary>
    Private Sub L0_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Löschen.Click
        ' A missing selection or the root node on level 0 ends the method before the question is
        ' asked.
        If L0.SelectedNode Is Nothing OrElse L0.SelectedNode.Level = 0 Then Exit Sub
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        If MsgBox(Sp.ZPv(28) & vbNewLine & vbNewLine & Pfad, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Text) <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' Deletes recursively with all files and subfolders. A failure, such as a locked file,
            ' is only reported, and part of the content may already be gone.
            Directory.Delete(Pfad, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, Text)
        End Try
        ' Runs even when the deletion failed, so the selection always moves to the parent. The
        ' parent exists because the node's level is at least 1.
        Reg.Schreiben(Key, "ProjektVerzeichnisAK", L0.SelectedNode.Parent.Name)
        L0_ProjektVerzeichnisAK(True, False, False, "")
        L1_ListeAK()
    End Sub

    ''' <summary>
    ''' Projektdaten aus der Online-Bibliothek; sie liest den Baum danach selbst neu.
    ''' </summary>
    Private Sub L0_Ts_Download_Click(sender As Object, e As EventArgs) Handles L0_Ts_Download.Click
        Reg.Schreiben("OB", "Programm", "PM")
        OnlineBibliothek.ShowDialog()
        L1_ListeAK()
    End Sub

    ' Ordner im Projektstamm angelegt, gelöscht oder umbenannt: Baum neu lesen, Auswahl behalten.
    Private Sub FSW_L0_Geändert(sender As Object, e As FileSystemEventArgs) Handles FSW_L0.Created, FSW_L0.Deleted, FSW_L0.Renamed
        ' Ignored while aktuall is False, which covers loading, closing and this handler's own
        ' run. A rebuild that changes folders itself therefore starts no nested rebuild.
        If Not aktuall Then Exit Sub
        aktuall = False
        L0_ProjektVerzeichnisAK(True, False, False, "")
        L1_ListeAK()
        aktuall = True
    End Sub

#End Region

#Region "Zeichnungen (L1)"

    ''' <summary>
    ''' Listet die Zeichnungen (*.dwg) des gewählten Projektverzeichnisses mit den Daten aus dessen
    ''' Datenbank (DatenBankNamen: die Kopfzeilen DateienKopf, dann je Zeichnung die Spalten in der
    ''' Reihenfolge von LI, getrennt durch TZ). Eine geöffnete Zeichnung (Sperrdatei .dwl) ist
    ''' markiert. Die Auswahl bleibt bei der Zeichnung gleichen Namens.
    ''' </summary>
    Private Sub L1_ListeAK()
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Gewählt As String = ""
        ' Keyed by drawing name and ignoring case, so a database line starting "teil1" fills the
        ' row of "Teil1.dwg".
        Dim Daten As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
        ' The caller's aktuall is restored at the end rather than set to True. Shown and
        ' FSW_L0_Geändert call this with aktuall False and expect it still False afterwards.
        Dim Alt As Boolean = aktuall

        ' Cleared so that clearing and adding rows does not run L1_SelectionChanged once for every
        ' row.
        aktuall = False
        ' The selected name is taken before the rows are cleared, so the selection can be restored
        ' by name below.
        If L1.SelectedRows.Count > 0 Then Gewählt = CStr(L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
        L1.Rows.Clear()
        If Pfad <> "" AndAlso Directory.Exists(Pfad) Then
            If File.Exists(Pfad & DatenBankNamen) Then
                For Each Zeile As String In File.ReadAllLines(Pfad & DatenBankNamen)
                    ' Skips blank lines and lines equal to one of the header lines.
                    If Zeile = "" OrElse DateienKopf.Contains(Zeile) Then Continue For
                    Dim Felder() As String = Zeile.Split({TZ}, StringSplitOptions.None)
                    ' Field 0 is the drawing name. If the same name appears twice, the later line
                    ' wins.
                    Daten(Felder(0)) = Felder
                Next
            End If
            Dim Dateien() As String = Directory.GetFiles(Pfad, "*.dwg")
            ' Sorted by name ignoring case, so the 1-based numbers in L1_Index follow the
            ' alphabetical order.
            Array.Sort(Dateien, StringComparer.CurrentCultureIgnoreCase)
            For Each Datei As String In Dateien
                Dim Namen As String = Path.GetFileNameWithoutExtension(Datei)
                Dim Zeile As DataGridViewRow = L1.Rows(L1.Rows.Add())
                Zeile.Cells("L1_Index").Value = Zeile.Index + 1
                Zeile.Cells("L1_DateiNamen").Value = Namen
                ' An existing lock file Name.dwl colours the number cell orange.
                If File.Exists(Pfad & Namen & ".dwl") Then Zeile.Cells("L1_Index").Style.BackColor = Color.Orange
                If Daten.ContainsKey(Namen) Then
                    ' Fills columns 1 up to the smaller of LI's length and the field count, minus
                    ' one. Example: with LI holding 6 names and a line of 4 fields, columns 1 to 3
                    ' are filled and the rest stay empty; column 0 is the name, set above.
                    For Spalte As Integer = 1 To Math.Min(LI.Length, Daten(Namen).Length) - 1
                        Zeile.Cells(CStr(LI(Spalte))).Value = Daten(Namen)(Spalte)
                    Next
                End If
            Next
            ' Selects the row with the remembered name, if one is left. If the drawing was renamed
            ' or deleted, no row is chosen here.
            For Each Zeile As DataGridViewRow In L1.Rows
                If CStr(Zeile.Cells("L1_DateiNamen").Value) = Gewählt Then
                    L1.ClearSelection()
                    Zeile.Selected = True
                End If
            Next
        End If
        aktuall = Alt
        ' Runs whatever aktuall is, so the preview always follows the rebuilt list.
        VorschauAnzeigen()
    End Sub

    ''' <summary>
    ''' Pfad und Name (ohne Endung) der gewählten Zeichnung; leer ohne Auswahl.
    ''' </summary>
    Private Function GewählteZeichnung() As String
        ' The result has no extension; callers append ".dwg", ".wmf" or another extension.
        If L1.SelectedRows.Count = 0 Then Return ""
        Return L0_GewähltesProjektVerzeichnis() & CStr(L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
    End Function

    Private Sub VorschauAnzeigen()
        ' When the option is off or nothing is selected, an empty name is passed instead of a
        ' file.
        If OP_BildEin.Checked AndAlso GewählteZeichnung() <> "" Then
            Fu.BildAnzeigen(GewählteZeichnung() & ".wmf", VorSchauBild, True, False)
        Else
            Fu.BildAnzeigen("", VorSchauBild, True, False)
        End If
    End Sub

    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        If aktuall Then VorschauAnzeigen()
    End Sub

    ' Zeichnung, Vorschau oder Sperrdatei im Projektverzeichnis geändert.
    Private Sub FSW_Datei_Geändert(sender As Object, e As FileSystemEventArgs) Handles FSW_DWG.Created, FSW_DWG.Deleted, FSW_DWG.Renamed,
                                                                                    FSW_WMF.Created, FSW_WMF.Deleted, FSW_DWL.Created, FSW_DWL.Deleted
        ' Only the creation, deletion and renaming of drawings and the creation and deletion of
        ' previews and lock files trigger a reload.
        If aktuall Then L1_ListeAK()
    End Sub

    Private Sub L1_Ts_Öffnen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Öffnen.Click
        ' A drawing that is already open is activated rather than opened a second time.
        If GewählteZeichnung() = "" OrElse Not CAD.Start(True, False, Me) Then Exit Sub
        Dim Offen As Object = OffeneZeichnung()
        If Offen IsNot Nothing Then Offen.Activate() Else CAD.DocOpen(GewählteZeichnung() & ".dwg")
    End Sub

    ''' <summary>
    ''' Schließt die gewählte Zeichnung in BricsCAD, wenn sie dort offen ist (mit Speichern).
    ''' </summary>
    Private Sub L1_Ts_Schließen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Schließen.Click
        ' Goes on only when CAD.ObjektSuchen(True) returns 2, the same test the slider uses before
        ' it touches BricsCAD.
        If GewählteZeichnung() = "" OrElse CAD.ObjektSuchen(True) <> 2 Then Exit Sub
        Try
            Dim Dokument As Object = OffeneZeichnung()
            ' Close(True) saves the drawing; any error while closing is swallowed.
            If Dokument IsNot Nothing Then Dokument.Close(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Das Dokument der gewählten Zeichnung, wenn sie in BricsCAD offen ist, sonst Nothing.
    ''' </summary>
    Private Function OffeneZeichnung() As Object
        ' Separators are unified and case is ignored, so "c:\p\TEIL1.dwg" matches a document
        ' reporting "C:/P/Teil1.dwg". Documents and FullName are reached late-bound through
        ' Object.
        Dim Datei As String = (GewählteZeichnung() & ".dwg").Replace("\", "/")
        For Each Dokument As Object In BCadObj.Documents
            If String.Equals(CStr(Dokument.FullName).Replace("\", "/"), Datei, StringComparison.OrdinalIgnoreCase) Then Return Dokument
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Die Daten der gewählten Zeichnung im Daten-Editor bearbeiten.
    ''' </summary>
    Private Sub L1_Ts_Edit_Click(sender As Object, e As EventArgs) Handles L1_Ts_Edit.Click
        ' StartVon is written before the editor window starts, pointing back to this form's key.
        Reg.Schreiben("V_DE", "StartVon", Key)
        Fenster.Starten("V_DE", Key)
    End Sub

    ''' <summary>
    ''' Fügt die gewählte Zeichnung als Block in die aktuelle Zeichnung ein.
    ''' </summary>
    Private Sub L1_Ts_Einfügen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Einfügen.Click
        If GewählteZeichnung() = "" Then Exit Sub
        If CAD.Start(True, True, Me) Then
            ' Same bracket as in BaugruppeAnlegen and KonstruktionsElement: EinAus(Me, False,
            ' True) before, EinAus(Me, True, True) after, with the CAD work between ZurückAnfang
            ' and ZurückEnde.
            Fenster.EinAus(Me, False, True)
            CAD.ZurückAnfang()
            Block.Einfügen2d(GewählteZeichnung())
            CAD.ZurückEnde()
            Fenster.EinAus(Me, True, True)
        End If
    End Sub

    Private Sub L1_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Umbenennen.Click
        If GewählteZeichnung() = "" Then Exit Sub
        ' "D" marks a drawing for the rename dialog. Because the reload keeps the selection by
        ' name, a renamed drawing is no longer selected afterwards.
        Reg.Schreiben(Key, "UM1", "D")
        ProjektVerwaltungUmbenennen.ShowDialog(Me)
        L1_ListeAK()
    End Sub

    ''' <summary>
    ''' Löscht Zeichnung und Vorschau nach Rückfrage.
    ''' </summary>
    Private Sub L1_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Löschen.Click
        Dim Datei As String = GewählteZeichnung()
        If Datei = "" Then Exit Sub
        If MsgBox(Sp.ZPv(29) & vbNewLine & vbNewLine & Datei & ".dwg", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Text) <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' The drawing and its preview are deleted; a lock file or database line for the name
            ' stays.
            If File.Exists(Datei & ".dwg") Then File.Delete(Datei & ".dwg")
            If File.Exists(Datei & ".wmf") Then File.Delete(Datei & ".wmf")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, Text)
        End Try
        L1_ListeAK()
    End Sub

    Private Sub L1_Ts_Anlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Anlegen.Click
        NeueZeichnung("")
    End Sub

    ''' <summary>
    ''' Neue Zeichnung aus einer Zeichnungsvorlage (*.dwt), zu wählen im Vorlagenordner (Pfad\Vorlagen).
    ''' </summary>
    Private Sub L1_Ts_DWT_Click(sender As Object, e As EventArgs) Handles L1_Ts_DWT.Click
        ' The dialog starts in the template folder from section "Pfad" and shows only *.dwt files.
        Using Wahl As New OpenFileDialog With {.InitialDirectory = CStr(Reg.Lesen("Pfad", "Vorlagen")), .Filter = "*.dwt|*.dwt"}
            If Wahl.ShowDialog(Me) = DialogResult.OK Then NeueZeichnung(Wahl.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Legt im Projektverzeichnis die Zeichnung "Neu" (bei Bedarf "Neu 2", ...) an, leer oder aus der
    ''' Vorlage, schließt sie in BricsCAD wieder und lässt sie gleich umbenennen.
    ''' </summary>
    Private Sub NeueZeichnung(Vorlage As String)
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        If Pfad = "" OrElse Not Directory.Exists(Pfad) OrElse Not CAD.Start(True, False, Me) Then Exit Sub
        ' The free name is checked against .dwg files in the selected directory only.
        Dim Namen As String = Fu.FreierNamen("Neu", Function(N) File.Exists(Pfad & N & ".dwg"))
        ' If DocNew fails, DocSaveAs is not attempted and nothing is renamed.
        If CAD.DocNew(Vorlage) AndAlso CAD.DocSaveAs(Pfad & Namen & ".dwg") Then
            ' Already saved under the new name, so the document is closed without saving again;
            ' the file stays on disk.
            BCadObj.ActiveDocument.Close(False)
            ZeichnungBenennen(Namen)
        End If
    End Sub

    ''' <summary>
    ''' Kopiert die gewählte Zeichnung mit ihrer Vorschau als "Name 2" (bei Bedarf "Name 3", ...) und
    ''' lässt die Kopie gleich umbenennen.
    ''' </summary>
    Private Sub L1_Ts_Kopieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_Kopieren.Click
        Dim Datei As String = GewählteZeichnung()
        If Datei = "" Then Exit Sub
        ' Only .dwg names are checked when the free name is chosen.
        Dim Kopie As String = Fu.FreierNamen(Path.GetFileName(Datei), Function(N) File.Exists(L0_GewähltesProjektVerzeichnis() & N & ".dwg"))
        Try
            ' File.Copy without overwrite throws if the target exists. The preview copy
            ' overwrites, because an old "Name 2.wmf" without a drawing does not stop "Name 2"
            ' from being chosen.
            File.Copy(Datei & ".dwg", L0_GewähltesProjektVerzeichnis() & Kopie & ".dwg")
            If File.Exists(Datei & ".wmf") Then File.Copy(Datei & ".wmf", L0_GewähltesProjektVerzeichnis() & Kopie & ".wmf", True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, Text)
            Exit Sub
        End Try
        ZeichnungBenennen(Kopie)
    End Sub

    ''' <summary>
    ''' Wählt die Zeichnung Namen in L1 und öffnet den Dialog zum Umbenennen (UM1 "D").
    ''' </summary>
    Private Sub ZeichnungBenennen(Namen As String)
        ' Reloads first so the new file is in the list. Then exactly the rows with that name are
        ' selected and all others deselected.
        L1_ListeAK()
        For Each Zeile As DataGridViewRow In L1.Rows
            Zeile.Selected = CStr(Zeile.Cells("L1_DateiNamen").Value) = Namen
        Next
        ' If no row matches, no dialog opens.
        If GewählteZeichnung() = "" Then Exit Sub
        Reg.Schreiben(Key, "UM1", "D")
        ProjektVerwaltungUmbenennen.ShowDialog(Me)
        L1_ListeAK()
    End Sub

    ''' <summary>
    ''' Die gewählten Objekte der aktuellen Zeichnung werden zur Baugruppe (BricsCAD-Komponente um
    ''' einen gewählten Basispunkt, extern als Projektverzeichnis &amp; Name &amp; ".dwg"). Den Namen
    ''' prüft der Dialog (V_OE\BGN).
    ''' </summary>
    Private Sub L1_Ts_BaugruppeAnlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_BaugruppeAnlegen.Click
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        If Pfad = "" OrElse Not CAD.Start(True, True, Me) Then Exit Sub
        ' Written before the name dialog opens. Only DialogResult.Yes continues; any other result
        ' ends the method.
        Reg.Schreiben(Key, "BaugruppeNamen", 1)
        If ProjektVerwaltungBaugruppeNamen.ShowDialog(Me) <> DialogResult.Yes Then Exit Sub
        Fenster.EinAus(Me, False, True)
        CAD.ZurückAnfang()
        ' Backslashes become forward slashes because a backslash escapes characters in LISP
        ' strings: "D:\P\A\" and "Gruppe" give "D:/P/A/Gruppe". The selection comes from (ssget),
        ' and "" ends it; "_E" and PAUSE follow as in the command string.
        CAD.LispCodeStart("(defun PM_PV_BAUGRUPPE()(command ""_BMFORM"" (ssget) """" ""_E"" PAUSE """ & (Pfad & CStr(Reg.Lesen(Key, "BGN"))).Replace("\", "/") & """)(princ))",
                          "(PM_PV_BAUGRUPPE)", True, True, False, False)
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
        L1_ListeAK()
    End Sub

    ' Konstruktionselemente: die gewählte Zeichnung als externe Referenz der aktuellen Zeichnung
    ' anhängen (Einfügepunkt wählen), neu laden oder lösen.
    Private Sub L1_Ts_KonstruktionsElementHinzu_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementHinzu.Click
        ' Attach with the full path and ".dwg". PAUSE waits for the insertion point, and the three
        ' empty strings answer the following prompts with Enter.
        KonstruktionsElement("""_A"" """ & GewählteZeichnung().Replace("\", "/") & ".dwg"" PAUSE """" """" """"")
    End Sub
    Private Sub L1_Ts_KonstruktionsElementAktualisieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementAktualisieren.Click
        ' Reload and detach use only the name without path or extension: "D:\P\Teil1" gives
        ' "Teil1". With nothing selected the name is empty, and KonstruktionsElement ends early
        ' anyway.
        KonstruktionsElement("""_R"" """ & Path.GetFileName(GewählteZeichnung()) & """")
    End Sub
    Private Sub L1_Ts_Lösen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Lösen.Click
        KonstruktionsElement("""_D"" """ & Path.GetFileName(GewählteZeichnung()) & """")
    End Sub

    ''' <summary>
    ''' -XREF mit Argumente (LISP) in der aktuellen Zeichnung, mit der Überblendung des Reglers.
    ''' </summary>
    Private Sub KonstruktionsElement(Argumente As String)
        If GewählteZeichnung() = "" OrElse Not CAD.Start(True, True, Me) Then Exit Sub
        Fenster.EinAus(Me, False, True)
        CAD.ZurückAnfang()
        ' Sets the slider's fading in the drawing before the XREF command, so the reference is
        ' shown with that value.
        CAD.ParameterSet("XDWGFADECTL", XDWGFADECTL.Value)
        ' Defines a LISP function around the command and then calls it. Argumente is inserted
        ' unchanged, so it must already be valid LISP.
        CAD.LispCodeStart("(defun PM_PV_XREF()(command ""_-XREF"" " & Argumente & ")(princ))", "(PM_PV_XREF)", True, True, False, False)
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
    End Sub

    ''' <summary>
    ''' Die Volumenkörper der gewählten Zeichnung als Name.stl neben ihr; das Programm des 3D-Druckers
    ''' (V_OE\3dDruckerPfad) wird direkt mit der Datei gestartet.
    ''' </summary>
    Private Sub L1_Ts_3dDruck_Click(sender As Object, e As EventArgs) Handles L1_Ts_3dDruck.Click
        ' Selects all 3DSOLID entities with ssget "_X"; "" ends the selection, and "_N" and the
        ' path {0} answer the next prompts.
        Dim Datei As String = ZeichnungAusgeben("(command ""_STLOUT"" (ssget ""_X"" '((0 . ""3DSOLID""))) """" ""_N"" ""{0}"")", ".stl")
        ' The printer program starts only when both files exist. ZeichnungAusgeben deletes an old
        ' .stl first, so an existing file comes from this run.
        If File.Exists(Datei) AndAlso File.Exists(OP_Programm_3dDruckerPfad.Text) Then
            ' The path is quoted so spaces survive. Without shell execution, the configured path
            ' must be a program file.
            Process.Start(New ProcessStartInfo(OP_Programm_3dDruckerPfad.Text, """" & Datei & """") With {.UseShellExecute = False})
        End If
    End Sub

    ''' <summary>
    ''' Führt Befehl (LISP; {0} = Ausgabedatei Name &amp; Endung neben der Zeichnung, vorher gelöscht)
    ''' in der gewählten Zeichnung aus. Ist sie in BricsCAD nicht offen, wird sie dafür geöffnet und
    ''' danach ohne Speichern geschlossen. Gibt die Ausgabedatei zurück, leer ohne Zeichnung.
    ''' </summary>
    Private Function ZeichnungAusgeben(Befehl As String, Endung As String) As String
        Dim Datei As String = GewählteZeichnung()
        ' Returns "" without a drawing or without BricsCAD, and also when opening fails. Callers'
        ' File.Exists checks then see no output.
        If Datei = "" OrElse Not CAD.Start(True, False, Me) Then Return ""
        Dim Offen As Object = OffeneZeichnung()
        If Offen IsNot Nothing Then
            Offen.Activate()
        ElseIf Not CAD.DocOpen(Datei & ".dwg") Then
            Return ""
        End If
        ' The old output is deleted first, so File.Exists afterwards shows whether this run wrote
        ' one.
        If File.Exists(Datei & Endung) Then File.Delete(Datei & Endung)
        ' The output path is inserted with forward slashes: "D:\P\Teil1" and ".stl" give
        ' "D:/P/Teil1.stl".
        CAD.LispCodeStart("(defun PM_PV_AUS()" & String.Format(Befehl, (Datei & Endung).Replace("\", "/")) & "(princ))", "(PM_PV_AUS)", True, False, False, False)
        ' Closes without saving only a drawing opened here; one the user already had open stays
        ' open.
        If Offen Is Nothing Then BCadObj.ActiveDocument.Close(False)
        Return Datei & Endung
    End Function

    ' Suchen: die nächste Zeile ab (bzw. vor) der gewählten, in der eine Zelle den Suchtext enthält.
    Private Sub L1_SuchListe_TextChanged(sender As Object, e As EventArgs) Handles L1_SuchListe.TextChanged
        ' Typing starts the search at the selected row itself, while the buttons start at the next
        ' or previous row.
        If aktuall Then Suchen(1, True)
    End Sub
    Private Sub L1_SuchenAb_Click(sender As Object, e As EventArgs) Handles L1_SuchenAb.Click
        Suchen(1, False)
    End Sub
    Private Sub L1_SuchenAuf_Click(sender As Object, e As EventArgs) Handles L1_SuchenAuf.Click
        Suchen(-1, False)
    End Sub
    Private Sub Suchen(Richtung As Integer, AbGewählter As Boolean)
        Dim Text As String = L1_SuchListe.Text.Trim
        If Text = "" OrElse L1.Rows.Count = 0 Then Exit Sub
        ' Without a selection the start is one step before row 0: for Richtung 1 the start is -1,
        ' so the first row checked is row 0.
        Dim Start As Integer = If(L1.SelectedRows.Count > 0, L1.SelectedRows(0).Index, -Richtung)
        If AbGewählter Then Start -= Richtung
        For Schritt As Integer = 1 To L1.Rows.Count
            ' The double Mod wraps negative values, since VB's Mod keeps the sign. With 5 rows,
            ' start 0 and Richtung -1, step 1 gives -1 Mod 5 = -1, then +5 = 4 and Mod 5 = 4.
            Dim i As Integer = ((Start + Schritt * Richtung) Mod L1.Rows.Count + L1.Rows.Count) Mod L1.Rows.Count
            For Each Zelle As DataGridViewCell In L1.Rows(i).Cells
                ' Any cell counts, the number column included, compared ignoring case under the
                ' current culture.
                If Zelle.Value IsNot Nothing AndAlso Zelle.Value.ToString.IndexOf(Text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                    L1.ClearSelection()
                    L1.Rows(i).Selected = True
                    L1.FirstDisplayedScrollingRowIndex = i
                    Exit Sub
                End If
            Next
        Next
    End Sub

    Private Sub VorSchauBild_Click(sender As Object, e As EventArgs) Handles VorSchauBild.Click
        ' Passes the picture's Tag and background colour on to the zoom view.
        Fu.ZoomBildAnzeigen(CStr(VorSchauBild.Tag), VorSchauBild.BackColor, Nothing)
    End Sub

    ''' <summary>
    ''' Das Vorschaubild Name.wmf aus der ganzen gewählten Zeichnung.
    ''' </summary>
    Private Sub TS_VSB_Erstellen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Erstellen.Click
        ' Zooms to the extents, then writes all objects as the preview. The returned path is not
        ' used; VorschauAnzeigen loads the file by name.
        ZeichnungAusgeben("(command ""_ZOOM"" ""_E"")(command ""_WMFOUT"" ""{0}"" (ssget ""_X"") """")", ".wmf")
        VorschauAnzeigen()
    End Sub

    Private Sub TS_VSB_Löschen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Löschen.Click
        If GewählteZeichnung() = "" Then Exit Sub
        Try
            ' Errors are swallowed, and the preview is refreshed either way.
            If File.Exists(GewählteZeichnung() & ".wmf") Then File.Delete(GewählteZeichnung() & ".wmf")
        Catch ex As Exception
        End Try
        VorschauAnzeigen()
    End Sub

#End Region

#Region "Optionen"

    Private Sub OP_BildEin_CheckedChanged(sender As Object, e As EventArgs) Handles OP_BildEin.CheckedChanged
        ' Ignored while aktuall is False, so setting the checkbox in Load writes nothing back.
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "BildEin", OP_BildEin.Checked)
        SC3.Panel1Collapsed = Not OP_BildEin.Checked
        VorschauAnzeigen()
    End Sub

    Private Sub OP_VerzeichnissEin_CheckedChanged(sender As Object, e As EventArgs) Handles OP_VerzeichnissEin.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "VerzeichnissEin", OP_VerzeichnissEin.Checked)
        SC3.Panel2Collapsed = Not OP_VerzeichnissEin.Checked
    End Sub

    ''' <summary>
    ''' Schreibt die Datenbank des Projektverzeichnisses neu: die Kopfzeilen, dann je Zeichnung der
    ''' Liste ihre Spalten in der Reihenfolge von LI, getrennt durch TZ.
    ''' </summary>
    Private Sub OP_DatenBankNeu_Click(sender As Object, e As EventArgs) Handles OP_DatenBankNeu.Click
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        If Pfad = "" OrElse Not Directory.Exists(Pfad) Then Exit Sub
        ' Header lines first, then one line per grid row. Nothing cells become "", so each line
        ' has as many fields as LI has entries. The file holds exactly what the grid shows.
        Dim Zeilen As New List(Of String)(DateienKopf)
        For Each Zeile As DataGridViewRow In L1.Rows
            Zeilen.Add(String.Join(TZ, LI.Cast(Of Object).Select(Function(Spalte) If(Zeile.Cells(CStr(Spalte)).Value, "").ToString)))
        Next
        Try
            File.WriteAllLines(Pfad & DatenBankNamen, Zeilen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, Text)
        End Try
        ' Reloads so the list shows what the rewritten file yields.
        L1_ListeAK()
    End Sub

    Private Sub OP_AlleSpaltenEin_Click(sender As Object, e As EventArgs) Handles OP_AlleSpaltenEin.Click
        For Each Spalte As DataGridViewColumn In L1.Columns
            Spalte.Visible = True
        Next
    End Sub

    Private Sub OP_ProjektPfadÖffnen_Click(sender As Object, e As EventArgs) Handles OP_ProjektPfadÖffnen.Click
        Try
            ' Starting a folder path lets the shell open it. Any failure, such as no directory,
            ' shows the message Sp.A(44).
            Process.Start(L0_GewähltesProjektVerzeichnis())
        Catch ex As Exception
            Meldung.FehlerAnzeige(Sp.A(44), "I", "", Me, 410, 170)
        End Try
    End Sub

    Private Sub OP_Einstellungen_Click(sender As Object, e As EventArgs) Handles OP_Einstellungen.Click
        Fenster.Starten("O_EI", Key)
    End Sub

    Private Sub OP_Programm_3dDruckerPfad_TextChanged(sender As Object, e As EventArgs) Handles OP_Programm_3dDruckerPfad.TextChanged
        ' Written only while aktuall is True, so filling the box in Load does not write back.
        If aktuall Then Reg.Schreiben(Key, "3dDruckerPfad", OP_Programm_3dDruckerPfad.Text)
    End Sub

    Private Sub OP_Programm_3dDruckerV_Click(sender As Object, e As EventArgs) Handles OP_Programm_3dDruckerV.Click
        ' The file dialog starts from the stored program path.
        OFD.FileName = OP_Programm_3dDruckerPfad.Text
        If OFD.ShowDialog(Me) = DialogResult.OK Then OP_Programm_3dDruckerPfad.Text = OFD.FileName
    End Sub

    ''' <summary>
    ''' Überblendung der externen Referenzen in BricsCAD (Systemvariable XDWGFADECTL, 0 bis 90).
    ''' </summary>
    Private Sub XDWGFADECTL_Scroll(sender As Object, e As EventArgs) Handles XDWGFADECTL.Scroll
        ' Stored and labelled on every change. BricsCAD gets the value at once only when
        ' CAD.ObjektSuchen(False) returns 2; KonstruktionsElement applies it again before each
        ' XREF command.
        Reg.Schreiben(Key, "XDWGFADECTL", XDWGFADECTL.Value)
        XDWGFADECTL_text.Text = "XDWGFADECTL " & XDWGFADECTL.Value.ToString
        If CAD.ObjektSuchen(False) = 2 Then CAD.ParameterSet("XDWGFADECTL", XDWGFADECTL.Value)
    End Sub

    Private Sub XDWGFADECTL_MouseHover(sender As Object, e As EventArgs) Handles XDWGFADECTL.MouseHover
        ' Focus on hover lets the mouse wheel move the slider without a click first.
        XDWGFADECTL.Focus()
    End Sub

#End Region

End Class
End Namespace
