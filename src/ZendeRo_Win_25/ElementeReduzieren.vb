' Reduces the content of the active CAD drawing. The 2D tab runs a chosen set of cleanup steps,
' the 3D tab deletes small solids by volume or bounding-box extent, and the block tab deletes or
' explodes block references. Every option is stored under the registry section in Key: Load seeds
' defaults, copies them into the controls and only then sets aktuall, after which each change
' handler writes its control's value straight back. OK is the single entry point: it starts CAD,
' disables the window, runs the steps for the selected tab and re-enables it. Each step reports
' through Textanzeigen, and several send generated Lisp definitions to CAD.LispCodeStart.
Imports System.ComponentModel

Namespace ZendeRo_Win_25
Public Class ElementeReduzieren

    ''' <summary>
    ''' Registry section for every setting of this form; it is also handed to Fenster.Anpassen
    ''' together with the form.
    ''' </summary>
    Public Const Key As String = "P_ER"         'Registry-Pfad
    ''' <summary>
    ''' Gate checked by every change handler. It stays False while Load assigns stored values to the
    ''' controls, so those assignments are not written back. It is briefly cleared while minimizing
    ''' so the resulting Move event skips Fenster.Schieben.
    ''' </summary>
    Public aktuall As Boolean

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Private Sub ElementeReduzieren_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The four size limits are written unconditionally on every load, unlike the keys set
        ' through Reg.Vorgabe: width 380 to 850, height 275 to 400.
        Reg.Schreiben(Key, "Wmin", 380)
        Reg.Schreiben(Key, "Wmax", 850)
        Reg.Schreiben(Key, "Hmin", 275)
        Reg.Schreiben(Key, "Hmax", 400)

        ' Tab index 0 is the 2D tab, 1 the 3D tab and 2 the block tab, matching the Select Case in
        ' OK.
        Reg.Vorgabe(Key, "Tab", 0)

        ' All five 2D steps default to on, so pressing OK on the 2D tab with fresh settings runs
        ' every cleanup step in sequence.
        Reg.Vorgabe(Key, "T2D_EB", True)
        Reg.Vorgabe(Key, "T2D_PE", True)
        Reg.Vorgabe(Key, "T2D_OL", True)
        Reg.Vorgabe(Key, "T2D_DE", True)
        Reg.Vorgabe(Key, "T2D_LK", True)
        ' Stored as text, the way LinienEntfernenKleinerWert_ValueChanged writes it with CStr. The
        ' default uses the decimal separator of the current culture.
        Reg.Vorgabe(Key, "T2D_LKW", CStr(0.001D))
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' By default both 3D filters are on: solids with a volume under 1000 and solids whose
        ' largest extent is under 50 are deleted.
        Reg.Vorgabe(Key, "3DVo", True)
        Reg.Vorgabe(Key, "3DVoWe", 1000)
        Reg.Vorgabe(Key, "3DGr", True)
        Reg.Vorgabe(Key, "3DGrWe", 50)

        ' Block action: 0 deletes block references and 1 explodes them. The value is mirrored by
        ' the BlockLöschen and BlockAuflösen radio buttons.
        Reg.Vorgabe(Key, "BlWa", 0)

        '-----------------------------------Anzeige------------------------------------------

        Text = Sp.ER(0) & Programm.Überschrift
        Tab2D.Text = Sp.ER(1)
        Tab3D.Text = Sp.ER(2)
        TabBlock.Text = "B/R/K"
        T2D_EB.Text = Sp.ER(4)
        T2D_PE.Text = Sp.ER(5)
        T2D_OL.Text = Sp.ER(6)
        T2D_DE.Text = Sp.ER(7)
        T2D_LK.Text = Sp.ER(8)
        SolidsVolumenLöschen.Text = Sp.ER(9)
        SolidsGrößeLöschen.Text = Sp.ER(10)
        BlockText.Text = Sp.ER(11)
        BlockLöschen.Text = Sp.ER(12)
        BlockAuflösen.Text = Sp.ER(13)
        '---------------------------------------------------------------------------------------

        Visible = False
        ' When this global option is off, the form gets no control box and tooltips are disabled,
        ' so the menu items are the only way to close or minimize it.
        If Reg.Lesen("O_EI", "mTT") Then
            Me.ControlBox = True
            TT.Active = True
            mnuTsOK1.ToolTipText = Sp.ER(14)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            TT.Active = True
        Else
            Me.ControlBox = False
            TT.Active = False
        End If
        ' These assignments raise the change events, but aktuall is still False here, so nothing
        ' is written back to the registry.
        Tab.SelectedIndex = Reg.Lesen(Key, "Tab")
        T2D_EB.Checked = Reg.Lesen(Key, "T2D_EB")
        T2D_PE.Checked = Reg.Lesen(Key, "T2D_PE")
        T2D_OL.Checked = Reg.Lesen(Key, "T2D_OL")
        T2D_DE.Checked = Reg.Lesen(Key, "T2D_DE")
        T2D_LK.Checked = Reg.Lesen(Key, "T2D_LK")
        ' The stored text is converted implicitly using the current culture, the same culture CStr
        ' used when the value was written.
        T2D_LKW.Value = Reg.Lesen(Key, "T2D_LKW")
        SolidsVolumenLöschen.Checked = Reg.Lesen(Key, "3DVo")
        SolidsVolumen.Value = Reg.Lesen(Key, "3DVoWe")
        SolidsGrößeLöschen.Checked = Reg.Lesen(Key, "3DGr")
        SolidsGröße.Value = Reg.Lesen(Key, "3DGrWe")
        ' A stored value other than 0 or 1 leaves both radio buttons in their designer state.
        Select Case Reg.Lesen(Key, "BlWa")
            Case 0
                BlockLöschen.Checked = True
            Case 1
                BlockAuflösen.Checked = True
        End Select

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' Starts with the progress bar hidden and every menu item visible.
        Fortschrittsanzeige(False)

        mnuTS.Cursor = Cursors.Hand

        Fenster.Anpassen(Me, Key, 1)

        ' From here on, each control change is persisted immediately.
        aktuall = True

    End Sub

    Private Sub ElementeReduzieren_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("doppelte_objekte.html")
    End Sub

    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' While mnuTsFix is checked, this action leaves the form open.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If mnuTsFix.Checked = False Then
            Me.Close()
        End If
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If aktuall Then
            Fenster.Schieben(Me)
        End If
    End Sub

    Private Sub Tab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "Tab", Tab.SelectedIndex)
        End If
    End Sub

    Private Sub T2D_EB_CheckedChanged(sender As Object, e As EventArgs) Handles T2D_EB.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2D_EB", T2D_EB.Checked)
        End If
    End Sub

    Private Sub ProxyEntfernen_CheckedChanged(sender As Object, e As EventArgs) Handles T2D_PE.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2D_PE", T2D_PE.Checked)
        End If
    End Sub

    Private Sub NichtBenötigteObjekteLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles T2D_OL.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2D_OL", T2D_OL.Checked)
        End If
    End Sub

    Private Sub DoppelteObjekteEntfernen_CheckedChanged(sender As Object, e As EventArgs) Handles T2D_DE.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2D_DE", T2D_DE.Checked)
        End If
    End Sub

    Private Sub LinienEntfernenKleiner_CheckedChanged(sender As Object, e As EventArgs) Handles T2D_LK.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2D_LK", T2D_LK.Checked)
        End If
    End Sub

    Private Sub LinienEntfernenKleinerWert_ValueChanged(sender As Object, e As EventArgs) Handles T2D_LKW.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2D_LKW", CStr(T2D_LKW.Value))
        End If
    End Sub

    Private Sub SolidsVolumenLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles SolidsVolumenLöschen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DVo", SolidsVolumenLöschen.Checked)
        End If
    End Sub

    Private Sub SolidsVolumen_ValueChanged(sender As Object, e As EventArgs) Handles SolidsVolumen.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DVoWe", SolidsVolumen.Value)
        End If
    End Sub

    Private Sub SolidsGrößeLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles SolidsGrößeLöschen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DGr", SolidsGrößeLöschen.Checked)
        End If
    End Sub

    Private Sub SolidsGröße_ValueChanged(sender As Object, e As EventArgs) Handles SolidsGröße.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DGrWe", SolidsGröße.Value)
        End If
    End Sub

    ''' <summary>
    ''' Only the radio button that becomes checked writes. The unchecking event of its partner
    ''' therefore does not overwrite BlWa.
    ''' </summary>
    Private Sub BlockLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles BlockLöschen.CheckedChanged
        If aktuall And BlockLöschen.Checked Then
            Reg.Schreiben(Key, "BlWa", 0)
        End If
    End Sub

    Private Sub BlockAuflösen_CheckedChanged(sender As Object, e As EventArgs) Handles BlockAuflösen.CheckedChanged
        If aktuall And BlockAuflösen.Checked Then
            Reg.Schreiben(Key, "BlWa", 1)
        End If
    End Sub

    ''' <summary>
    ''' Persists the option and lays the window out again through Fenster.Anpassen.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked in Load raises CheckedChanged, not Click, so this handler needs no aktuall
    ''' gate.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        OK()
    End Sub

    ''' <summary>
    ''' Minimizing raises Move; clearing aktuall keeps Form_Move from calling Fenster.Schieben
    ''' during it.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("doppelte_objekte.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing happens if CAD.Start returns False. The form is disabled through Fenster.EinAus for
    ''' the whole run and enabled again at the end.
    ''' </summary>
    Private Sub OK()

        If CAD.Start(True, True, Nothing) = False Then
            Exit Sub
        End If

        Fenster.EinAus(Me, False, True)
        CAD.StatusAnzeige(Sp.ER(0) & " - " & Sp.A(38), False, True)

        Info.Items.Clear()
        Textanzeigen(Sp.ER(15), 0)
        Textanzeigen("", 0)
        Textanzeigen(Sp.ER(16) & " " & BCadObj.ActiveDocument.Name, 1)
        Textanzeigen("", 0)

        ' Uses the tab selected at click time. The 2D steps run in a fixed order: the first two
        ' can open a new document through CAD.DocOpen, and the later steps work on whatever
        ' document is active by then.
        Select Case Tab.SelectedIndex
            Case 0
                If T2D_EB.Checked Then
                    ZeichnungExtremBereinigen()
                End If
                If T2D_PE.Checked Then
                    ProxyEntfernen()
                End If
                If T2D_OL.Checked Then
                    NichtBenötigteObjekteLöschen()
                End If
                If T2D_DE.Checked Then
                    DoppelteOjekteLöschen()
                End If
                If T2D_LK.Checked Then
                    LinienKleinerEntfernen()
                End If
            Case 1
                Objekte3D()
            Case 2
                ObjekteBlock()
        End Select

        Textanzeigen(Sp.ER(17), 0)
        CAD.StatusAnzeige("", False, True)
        Fenster.EinAus(Me, True, True)

    End Sub

    ''' <summary>
    ''' Art 0, 1 and 2 indent by 0, 4 and 8 spaces; any other value adds no line. Refresh repaints
    ''' the list so messages appear while long, blocking CAD calls are running.
    ''' </summary>
    Private Sub Textanzeigen(Text As String, Art As Short)
        Select Case Art
            Case 0
                Info.Items.Add(Text)
            Case 1
                Info.Items.Add("    " & Text)
            Case 2
                Info.Items.Add("        " & Text)
        End Select
        Info.Refresh()
    End Sub

    ''' <summary>
    ''' With True, the bar is reset to 0 with MaximumsWert as its limit, and the menu items are
    ''' hidden while a loop runs. Callers add exactly one per item, so a selection of 200 objects
    ''' ends at Value 200, the maximum. The bar takes the menu strip's width minus 18.
    ''' </summary>
    Private Sub Fortschrittsanzeige(Ein As Boolean, Optional MaximumsWert As Integer = 0)

        Select Case Ein
            Case False
                PB.Visible = False
                mnuTsErw.Visible = True
                mnuTsFix.Visible = True
                mnuTsMin.Visible = True
                mnuTsHilf.Visible = True
                mnuTsAus.Visible = True
                mnuTsOK1.Visible = True
            Case True
                PB.Value = 0
                PB.Maximum = MaximumsWert
                mnuTsErw.Visible = False
                mnuTsFix.Visible = False
                mnuTsMin.Visible = False
                mnuTsHilf.Visible = False
                mnuTsAus.Visible = False
                mnuTsOK1.Visible = False
                PB.Width = mnuTS.Width - 18
                PB.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Returns the count of the selection set that CAD.AuswahlsatzAlles gives for an empty filter.
    ''' Steps call it before and after their work to report how many objects disappeared.
    ''' </summary>
    Private Function AnzahlObjekte() As Integer

        Dim ObjektAuswahl As Object = CAD.AuswahlsatzAlles("")

        Return ObjektAuswahl.Count

    End Function

    ''' <summary>
    ''' An unsaved drawing (empty Path) is only reported. Otherwise the model space is written with
    ''' Wblock to a new numbered file in the same folder, that file is opened, and the object count
    ''' of the new document is compared with the old one.
    ''' </summary>
    Private Sub ZeichnungExtremBereinigen()

        Dim AnzAlt As Integer = AnzahlObjekte()   'Anzahl der Objekte in der aktuellen Zeichnung
        Dim AnzNeu As Integer                     'Anzahl der Objekte nach der Bereinigung

        Textanzeigen(Sp.ER(4), 1)

        Dim Zeichnungsname As String = BCadObj.ActiveDocument.WindowTitle

        Dim Pfad As String = BCadObj.ActiveDocument.Path
        Dim KLISPFehler As String

        If BCadObj.ActiveDocument.Path = "" Then
            Textanzeigen(Sp.ER(18), 2)
            Textanzeigen(Sp.ER(19), 2)
        Else
            Dim Pos As Short
            Dim i As Short
            Dim NameKurz As String
            Dim StandortNeu As String
            Zeichnungsname = BCadObj.ActiveDocument.WindowTitle
            ' Cuts the title at the last occurrence of Sp.ER(20). If it is absent, the last four
            ' characters (the extension) are dropped: "Plan.dwg" becomes "Plan". InStrRev is
            ' 1-based, so with the separator at position 6, Substring(0, 5) keeps the first five
            ' characters.
            Pos = InStrRev(Zeichnungsname, Sp.ER(20))

            If Pos = 0 Then
                Zeichnungsname = Zeichnungsname.Substring(0, Zeichnungsname.Length - 4)
            Else
                Zeichnungsname = Zeichnungsname.Substring(0, Pos - 1)
            End If
            i = 0
            ' Tries counters 000, 001, … and takes the first name not present on disk. If all up
            ' to 1000 exist, the loop ends with Pfad still holding only the folder.
            Do
                NameKurz = Zeichnungsname & Sp.ER(20) & i.ToString.PadLeft(3, "0"c) & ".dwg"
                If Not IO.File.Exists(Pfad & NameKurz) Then
                    Pfad = Pfad & NameKurz
                    Exit Do
                End If
                i += 1
            Loop Until i > 1000

            ' Backslashes become forward slashes because a backslash is an escape character inside
            ' Lisp strings.
            StandortNeu = Pfad.Replace("\", "/")

            Textanzeigen(Sp.ER(21), 2)
            ' The generated command switches to model space, zooms to extents, writes every object
            ' to the new file with the current insertion base, then runs Oops to restore the
            ' objects Wblock erased from the source drawing.
            KLISPFehler = "(defun C:PM_ExtBer()" &
                            "(setvar""CTAB""""MODEL"")" &
                            "(command""_Zoom"" ""_e"")" &
                            "(command""_Wblock"" """ & StandortNeu & """ """" (getvar""insbase"") ""_all"" """")" &
                            "(command""_Oops"")" &
                            "(princ))"

            CAD.LispCodeStart(KLISPFehler, "PM_ExtBer", False, True, False, False)
            Textanzeigen("'" & Pfad & "'", 2)
            CAD.DocOpen(Pfad)

        End If
        ' After DocOpen this counts the newly opened document. In the unsaved branch, both counts
        ' come from the same document.
        AnzNeu = AnzahlObjekte()
        Textanzeigen(Sp.ER(22) & " " & (AnzAlt - AnzNeu).ToString, 2)

        Textanzeigen("", 0)

    End Sub

    ''' <summary>
    ''' Exports the drawing as DXF to the temp folder, removes proxy entities and objects line by
    ''' line from the text, opens the filtered DXF and saves it as DWG under a new numbered name
    ''' built the same way as in ZeichnungExtremBereinigen.
    ''' </summary>
    Private Sub ProxyEntfernen()

        Textanzeigen(Sp.ER(23), 1)

        Dim i As Integer
        Dim Zeile As Integer
        Dim Löschen As Boolean
        Dim Pos As Integer
        Dim ProxyAnzahl As Integer = 0
        Dim KLISPFehler As String
        Dim Pfad As String = BCadObj.ActiveDocument.Path
        Dim StandortNeu As String
        Dim TempPfad As String = Reg.Lesen("Pfad", "Temp")
        Dim NameKurz As String

        If BCadObj.ActiveDocument.Path = "" Then
            Textanzeigen(Sp.ER(24), 2)
            Textanzeigen(Sp.ER(19), 2)
        Else
            Dim Pos1 As Integer
            Dim Zeichnungsname As String = BCadObj.ActiveDocument.WindowTitle
            Pos = InStrRev(Zeichnungsname, Sp.ER(20))

            If Pos = 0 Then
                Zeichnungsname = Zeichnungsname.Substring(0, Zeichnungsname.Length - 4)
            Else
                Zeichnungsname = Zeichnungsname.Substring(0, Pos - 1)
            End If
            Pos1 = 0
            Do
                NameKurz = Zeichnungsname & Sp.ER(20) & Pos1.ToString.PadLeft(3, "0"c) & ".dwg"
                If Not IO.File.Exists(Pfad & NameKurz) Then
                    Pfad = Pfad & NameKurz
                    Exit Do
                End If
                Pos1 += 1
            Loop Until Pos1 > 1000

            ' The temp file keeps the numbered name but swaps ".dwg" for ".dxf", in the folder
            ' stored under "Pfad"/"Temp".
            TempPfad = TempPfad & NameKurz.Substring(0, NameKurz.Length - 4) & ".dxf"

            StandortNeu = TempPfad.Replace("\", "/")

            ' An old file is removed first so the read below sees only the fresh export.
            If IO.File.Exists(TempPfad) Then
                IO.File.Delete(TempPfad)
            End If
            Textanzeigen(Sp.ER(25), 2)
            KLISPFehler = "(defun C:PM_DXFOUT()" &
                            "(setvar""CTAB""""MODEL"")" &
                            "(command""_Zoom"" ""_e"")" &
                            "(command""_DXFOUT""""" & StandortNeu & """ 16)" &
                            "(princ))"
            CAD.LispCodeStart(KLISPFehler, "PM_DXFOUT", False, True, False, False)

            Textanzeigen(Sp.ER(26), 2)
            ' Compacts Datei in place: i reads, Zeile writes, and lines are copied only while
            ' Löschen is True. A proxy marker stops copying and steps Zeile back over the lines
            ' already copied, one for ACAD_PROXY_ENTITY/OBJECT and three for
            ' ACDB_PROXY_ENTITY_DATA. The next "  0" line resumes copying. Example: "
            ' 0","ACAD_PROXY_ENTITY","  5","1A","  0","LINE" yields "  0","LINE". ProxyAnzahl
            ' grows by one per marker line matched.
            Dim Datei = (IO.File.ReadAllLines(TempPfad))
            Löschen = True
            Zeile = 0
            For i = 0 To Datei.Length - 1
                Select Case Datei(i).ToString
                    Case "ACDB_PROXY_ENTITY_DATA"
                        Löschen = False
                        Zeile = Zeile - 3
                        ProxyAnzahl += 1
                    Case "ACAD_PROXY_ENTITY"
                        Löschen = False
                        Zeile = Zeile - 1
                        ProxyAnzahl += 1
                    Case "ACAD_PROXY_OBJECT"
                        Löschen = False
                        Zeile = Zeile - 1
                        ProxyAnzahl += 1
                    Case "  0"
                        Löschen = True
                End Select
                If Löschen Then
                    Datei(Zeile) = Datei(i).ToString
                    Zeile += 1
                End If
            Next

            If IO.File.Exists(TempPfad) Then
                IO.File.Delete(TempPfad)
            End If

            ' Trims the array to the Zeile lines actually kept before writing it back over the
            ' temp file.
            ReDim Preserve Datei(Zeile - 1)
            IO.File.WriteAllLines(TempPfad, Datei)

            Textanzeigen(Sp.ER(27), 2)
            CAD.DocOpen(TempPfad)
            Textanzeigen("'" & Pfad & "'", 2)

            ' The opened DXF is saved as DWG under the numbered path in the 2018 format, and then
            ' the SaveFormat parameter is set through CAD.ParameterSet.
            BCadObj.ActiveDocument.SaveAs(Pfad, BricscadDb.AcSaveAsType.ac2018_dwg)
            CAD.ParameterSet("SaveFormat", 1)

            Textanzeigen(Sp.ER(28) & " " & ProxyAnzahl.ToString, 2)

        End If

        Textanzeigen("", 0)

    End Sub

    ''' <summary>
    ''' Switches to the world UCS and makes layer 0 current, so the previously current layer can be
    ''' purged. Purge all then runs three times, so items left unused by one pass can be removed in
    ''' the next.
    ''' </summary>
    Private Sub NichtBenötigteObjekteLöschen()

        Textanzeigen(Sp.ER(29), 1)
        Dim KLISPText As String

        KLISPText = "(defun C:PM_EntNichBen(/ ab ep)" &
                        "(command""_UCS""""_W"")" &
                        "(setvar""clayer""""0"")" &
                        "(command""_purge""""_a""""*""""_n"")" &
                        "(command""_purge""""_a""""*""""_n"")" &
                        "(command""_purge""""_a""""*""""_n"")" &
                        "(princ))"

        CAD.LispCodeStart(KLISPText, "PM_EntNichBen", True, False, False, False)

        Textanzeigen("", 0)
    End Sub

    ''' <summary>
    ''' All layers are unlocked first so overkill can delete duplicates on every layer. The reported
    ''' number is the drop in object count.
    ''' </summary>
    Private Sub DoppelteOjekteLöschen()

        Dim AnzAlt As Integer = AnzahlObjekte()
        Dim AnzNeu As Integer
        Dim KLISPText As String

        Textanzeigen(Sp.ER(30), 1)
        KLISPText = "(defun C:PM_EntDoppObj()" &
                        "(command""layer"" ""_u"" ""*"" """")" &
                        "(command""_overkill"" ""_all"" """" ""_d"")" &
                        "(princ))"

        CAD.LispCodeStart(KLISPText, "PM_EntDoppObj", True, False, False, False)

        AnzNeu = AnzahlObjekte()
        Textanzeigen(Sp.ER(31) & " " & (AnzAlt - AnzNeu).ToString, 2)

        Textanzeigen("", 0)

    End Sub

    ''' <summary>
    ''' Deletes only AcDbLine entities strictly shorter than T2D_LKW. With 0.001, a line of 0.0005
    ''' is deleted and one of exactly 0.001 is kept. The bar advances once per selected object,
    ''' whatever its type.
    ''' </summary>
    Private Sub LinienKleinerEntfernen()

        Textanzeigen(Sp.ER(32), 1)
        Dim i As Integer
        Dim Anzahl As Integer = 0
        Dim Länge As Double = T2D_LKW.Value

        Dim Auswahl As Object = CAD.AuswahlsatzAlles("")

        Fortschrittsanzeige(True, Auswahl.Count)
        Dim Item As Object
        For i = 0 To Auswahl.Count - 1
            PB.Value += 1
            Item = Auswahl.Item(i)
            Select Case Item.EntityName.ToString
                Case "AcDbLine"
                    If Länge > Item.length Then
                        Item.Delete()
                        Anzahl += 1
                    End If
            End Select
        Next

        Textanzeigen(Sp.ER(33) & " " & Anzahl.ToString, 2)
        Textanzeigen("", 0)
        Fortschrittsanzeige(False)

    End Sub

    ''' <summary>
    ''' Clears the list again, replacing the header lines OK wrote. For each AcDb3dSolid, the volume
    ''' test runs first. A solid deleted by volume skips the size test through entf, because the
    ''' object is already gone.
    ''' </summary>
    Private Sub Objekte3D()

        Dim Obj As Object = Nothing
        Dim ObjektAuswahl As Object
        ObjektAuswahl = CAD.AuswahlsatzAlles("")

        Info.Items.Clear()
        Textanzeigen(Sp.ER(15), 0)
        Textanzeigen("", 0)
        Textanzeigen(Sp.ER(33), 1)
        Textanzeigen(Sp.ER(34) & " " & ObjektAuswahl.count.ToString, 2)

        Fortschrittsanzeige(True, ObjektAuswahl.Count)

        Dim entf As Boolean
        Dim i As Integer
        Dim Anzahl As Integer = 0
        Dim min As Object
        Dim max As Object
        Dim Größe As Double

        For i = 0 To ObjektAuswahl.count - 1
            entf = False
            PB.Value += 1
            Obj = ObjektAuswahl.item(i)

            If Obj.EntityName = "AcDb3dSolid" Then

                If SolidsVolumenLöschen.Checked Then
                    If Obj.Volume < SolidsVolumen.Value Then
                        Textanzeigen(Sp.ER(35) & " " & CInt(Obj.Volume).ToString, 2)
                        Obj.Delete()
                        entf = True
                        Anzahl += 1
                    End If
                End If

                If SolidsGrößeLöschen.Checked And entf = False Then

                    ' Übergabeparameter von Obj.GetBoundingBox auslesen.
                    min = Nothing
                    max = Nothing
                    ' GetBoundingBox fills min and max by reference with corner coordinates
                    ' indexed 0 to 2 for x, y and z.
                    Obj.GetBoundingBox(min, max)

                    ' Abmessungen für Breite, Länge und Höhe
                    Größe = 0.0
                    ' The size is the largest of the three box extents. A 10×60×5 box gives 60 and
                    ' is kept at a limit of 50; a 10×40×5 box gives 40 and is deleted. The
                    ' comparison is strictly less than.
                    Größe = Math.Max(Größe, CDbl(max(0) - min(0)))
                    Größe = Math.Max(Größe, CDbl(max(1) - min(1)))
                    Größe = Math.Max(Größe, CDbl(max(2) - min(2)))

                    If Größe < SolidsGröße.Value Then
                        Textanzeigen(Sp.ER(36) & " " & Größe.ToString, 2)
                        Obj.Delete()
                        Anzahl += 1
                    End If
                End If

            End If
        Next

        Textanzeigen(Sp.ER(37) & " " & Anzahl.ToString, 1)
        Textanzeigen(Sp.ER(17), 0)
        Fortschrittsanzeige(False)

    End Sub

    ''' <summary>
    ''' The action is read from the registry, which matches the radio buttons because their handlers
    ''' persist each change at once. Both branches end by counting the objects left.
    ''' </summary>
    Private Sub ObjekteBlock()

        Dim Obj As Object = Nothing
        Dim ObjektAuswahl As Object
        ObjektAuswahl = CAD.AuswahlsatzAlles("")

        Info.Items.Clear()
        Textanzeigen(Sp.ER(15), 0)
        Textanzeigen("", 0)

        Dim i As Integer
        Dim AS1 As String
        Dim Zeichnungsart As String

        If BlockAuflösen.Checked Then
            ' CTAB holds the name of the current layout, shown in the header.
            Zeichnungsart = CAD.ParameterGet("CTAB")
            Textanzeigen(Sp.ER(38) & " (" & Zeichnungsart & ")", 1)
        Else
            Textanzeigen(Sp.ER(38), 1)
        End If
        Textanzeigen(ObjektAuswahl.count.ToString & " " & Sp.ER(39), 2)

        PB.Value = 0
        Select Case Reg.Lesen(Key, "BlWa")
            Case 0
                Fortschrittsanzeige(True, ObjektAuswahl.Count)

                For i = 0 To ObjektAuswahl.count - 1
                    PB.Value += 1
                    Obj = ObjektAuswahl.item(i)

                    If Obj.EntityName = "AcDbBlockReference" Then
                        Textanzeigen(Sp.ER(41) & " " & Obj.Name, 2)
                        Obj.delete
                    End If
                Next
            Case 1
                ' Three fixed steps: the bar goes 1, 2, 3 around the Lisp call and reaches its
                ' maximum exactly.
                Fortschrittsanzeige(True, 3)
                PB.Value += 1
                ' The Lisp explodes every insert, binds the names of any inserts still present
                ' with -xref, dissolves with bmdissolve, and explodes whatever inserts remain.
                AS1 = "(defun pm_blockauflösen()" &
                        "(setq as(ssget""x""'((0 . ""insert""))))" &
                        "(if(/= as nil)" &
                        "(progn" &
                        "(command""_explode""as)" &
                        "(setq as(ssget ""x""'((0 . ""insert""))))" &
                        "(if(/= as nil)" &
                        "(progn" &
                        "(setq aslg(sslength as))" &
                        "(setq i 0)" &
                        "(while (/= i aslg)" &
                        "(setq def(entget(ssname as i)))" &
                        "(setq name(cdr(assoc 2 def)))" &
                        "(command""_-xref""""_b""name)" &
                        "(setq i(+ i 1)))" &
                        "(command""_bmdissolve""""_all"""""")" &
                        "(setq as(ssget ""x""'((0 . ""insert""))))" &
                        "(if(/= as nil)" &
                        "(progn" &
                        "(setq aslg(sslength as))" &
                        "(if(/= aslg 0)" &
                        "(command""_explode""as))))))))" &
                        "(princ))"
                Fu.Anhalten(0.5)
                PB.Value += 1
                ' The definition lacks the C: prefix, so it is a function rather than a command
                ' and is invoked as the expression "(PM_BlockAuflösen)". Lisp symbol names are
                ' case-insensitive.
                CAD.LispCodeStart(AS1, "(PM_BlockAuflösen)", False, True, False, False)
                PB.Value += 1
                Fu.Anhalten(0.5)
        End Select
        ' A new selection is needed because the old set was taken before objects were deleted or
        ' exploded.
        ObjektAuswahl = CAD.AuswahlsatzAlles("")
        Textanzeigen(ObjektAuswahl.count.ToString & " " & Sp.ER(40), 2)
        Fortschrittsanzeige(False)

    End Sub

    ''' <summary>
    ''' Any mouse movement over the form or its menu calls Fenster.InVordergrund, passing whether
    ''' the form currently holds focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsMin.MouseMove, mnuTsHilf.MouseMove, mnuTsAus.MouseMove, mnuTsOK1.MouseMove
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

End Class
End Namespace
