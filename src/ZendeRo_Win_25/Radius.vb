' Shows a dialog for choosing one of six fillet modes and a radius, keeps every choice in the
' registry under Key, and applies the fillet in the connected CAD program by building and running
' a LISP function. Load seeds the registry values, restores the controls from them and calls
' AnzeigeAK to enable the fields and show a picture for the mode. The registry value "Wahl" is the
' shared state: WahlAktive writes it, and AnzeigeAK and OK read it back instead of reading the
' menu items. The aktuall flag stays False until Load has finished, so the change and move
' handlers skip registry writes and window moves while the form is being built.
Namespace ZendeRo_Win_25
Public Class Radius
    ''' <summary>
    ''' Registry section for every value of this form; also passed to Fenster.Anpassen so window
    ''' sizing reads the same section.
    ''' </summary>
    Public Const Key As String = "Z_RA"

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Private Sub Radius_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Modes 5 and 6 send _dmSelectEdges and _DMFILLET, so they are switched off for AutoCAD
        ' and on for progCAD and ZwCAD; any other ProgArt value leaves them as the designer set
        ' them.
        Select Case Programm.ProgArtWahl
            Case ProgArt.AutoCAD
                Wahl5.Enabled = False
                Wahl6.Enabled = False
            Case ProgArt.progCAD, ProgArt.ZwCAD
                Wahl5.Enabled = True
                Wahl6.Enabled = True
        End Select

        ' Register Lesen und Schreiben
        '*****************************
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The size limits are written on every load, while the user settings above and below go
        ' through Reg.Vorgabe.
        Reg.Schreiben(Key, "Wmin", 320)
        Reg.Schreiben(Key, "Wmax", 550)
        Reg.Schreiben(Key, "Hmin", 300)
        Reg.Schreiben(Key, "Hmax", 300)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "R", 5)
        ' RN is kept as the text "True" or "False" (see RadiusNull_CheckedChanged), which CBool
        ' turns back into a Boolean when it is read.
        Reg.Vorgabe(Key, "RN", "False")

        ' Form aufbauen
        '**************
        Text = Sp.Rad(0) & Programm.Überschrift
        RadiusT.Text = Sp.Rad(6)
        RadiusNull.Text = Sp.Rad(7)

        ' Tooltip
        '********
        Visible = False
        ' The O_EI option "mTT" turns the control box and all tooltips on or off together.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Rad(1) & " - " & Sp.Rad(4)
            Wahl2.ToolTipText = Sp.Rad(1) & " - " & Sp.Rad(5)
            Wahl3.ToolTipText = Sp.Rad(2) & " - " & Sp.Rad(4)
            Wahl4.ToolTipText = Sp.Rad(2) & " - " & Sp.Rad(5)
            Wahl5.ToolTipText = Sp.Rad(3)
            Wahl6.ToolTipText = Sp.Rad(12)
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuTsOK0.ToolTipText = Sp.Rad(9)
            ' This literal text replaces the Sp.Rad(9) value assigned on the line before.
            mnuTsOK0.ToolTipText = "Fügt den gewählten Radius ein."
            mnuTsOK1.ToolTipText = "Fügt den gewählten Radius mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        Wahl.Cursor = Cursors.Hand
        ' RadiusNull is not restored yet, so AnzeigeAK runs again at the end of Load once every
        ' control holds its stored value.
        WahlAktive(CShort(Reg.Lesen(Key, "Wahl")))
        RadiusW.Value = CDec(Reg.Lesen(Key, "R"))
        RadiusNull.Checked = CBool(Reg.Lesen(Key, "RN"))

        ' Kopftool
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        AnzeigeAK()
        Fenster.Anpassen(Me, Key, 1)
        ' Set only after all controls are filled, so the ValueChanged and CheckedChanged events
        ' raised by the two restore lines above do not write back to the registry.
        aktuall = True
    End Sub

    Private Sub Radius_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        HilfeDateiStart("radius.html")
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' A pinned window (mnuTsFix checked) ignores ESC.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Public aktuall As Boolean
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

#Region " WAHL "

    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        OK(False)
    End Sub

    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' Each mode item's Tag holds its mode number 1 to 6, which is converted to Short for
        ' WahlAktive.
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Stores the mode and checks only the matching item; a number outside 1 to 6 is still stored
    ''' but leaves every item unchecked.
    ''' </summary>
    Private Sub WahlAktive(Nr As Short)
        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        AnzeigeAK()
    End Sub

    Private Sub AnzeigeAK()
        Dim TRUE1 As Boolean = True
        ' Example: mode 2 with RadiusNull checked disables RadiusW; mode 5 or 6 disables
        ' RadiusNull and always enables RadiusW, because those modes pass the radius directly and
        ' ignore the zero option.
        Dim modus As Short = CShort(Reg.Lesen(Key, "Wahl"))

        ' Radius
        Select Case modus
            Case 1 To 4
                RadiusNull.Enabled = True
                Select Case RadiusNull.Checked
                    Case False
                        RadiusW.Enabled = True
                    Case TRUE1
                        RadiusW.Enabled = False
                End Select

            Case 5
                RadiusNull.Enabled = False
                RadiusW.Enabled = True
            Case 6
                RadiusNull.Enabled = False
                RadiusW.Enabled = True
        End Select

        ' Bild
        BildAnzeigen("Radius" & modus.ToString & ".wmf", InfoBild, True, False)
    End Sub

#End Region

    Private Sub RadiusW_ValueChanged(sender As Object, e As EventArgs) Handles RadiusW.ValueChanged
        ' Stored as a decimal and read back with CDec on the next load.
        If aktuall Then Reg.Schreiben(Key, "R", RadiusW.Value)
    End Sub

    Private Sub RadiusM_Click(sender As Object, e As EventArgs) Handles RadiusM.Click
        If aktuall Then Eingabe_Messen(Me, RadiusW)
    End Sub

    Private Sub RadiusNull_CheckedChanged(sender As Object, e As EventArgs) Handles RadiusNull.CheckedChanged
        If aktuall Then
            ' Stored as text to match the "RN" default, then AnzeigeAK re-enables or disables
            ' RadiusW.
            Reg.Schreiben(Key, "RN", RadiusNull.Checked.ToString)
            AnzeigeAK()
        End If
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        OK(False)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        OK(True)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Move fires while the window is minimized, so aktuall is cleared around it to keep
        ' Fenster.Schieben from running.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("radius.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs the fillet once, or with wiederholen set, repeats until a selection returns Nothing or
    ''' an exception occurs. The form is hidden and the UCS and system variables are saved before
    ''' the CAD work, then restored in reverse order afterwards, even after an exception.
    ''' </summary>
    Private Sub OK(ByVal wiederholen As Boolean)
        Dim TRUE1 As Boolean = True, Wahl As Short, Lisp As String = ""
        ' If the CAD connection cannot be started, nothing is hidden or changed.
        If CAD.Start(True, True, Nothing) = False Then Exit Sub
        Fenster.EinAus(Me, False, True)
        Wahl = CInt(Reg.Lesen(Key, "Wahl"))
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.Rad(0), False, True)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.ParameterSet("OSMODE", 0)
        CAD.BefehlAbbruch(False)
        Try
            ' FILLETRAD is forced to 0 when RadiusNull is checked; otherwise the field value is
            ' used.
            Select Case RadiusNull.Checked
                Case False
                    CAD.ParameterSet("FILLETRAD", CDbl(RadiusW.Value))
                Case TRUE1
                    CAD.ParameterSet("FILLETRAD", 0)
            End Select
            ' Modes 1 and 3 trim (TRIMMODE 1), modes 2 and 4 do not (0); modes 5 and 6 leave
            ' TRIMMODE unchanged.
            Select Case Wahl
                Case 1, 3
                    CAD.ParameterSet("TRIMMODE", 1)
                Case 2, 4
                    CAD.ParameterSet("TRIMMODE", 0)
            End Select
            ' The loop ends when LISP_ABBRUCH is True, which is set by an empty selection or, when
            ' not repeating, after the first pass.
            Do Until LISP_ABBRUCH
                Dim E1, E2 As Object
                Dim Pkt1Text, Pkt2Text As String
                Select Case Wahl
                    Case 1, 2   'Manuell
                        E1 = CAD.GetSubEntity(Sp.EG(10), "AcDbLine,AcDbArc")
                        If E1 IsNot Nothing Then
                            E2 = CAD.GetSubEntity(Sp.EG(11), "AcDbLine,AcDbArc")
                            If E2 IsNot Nothing Then
                                ' The second element of each selection result supplies the two
                                ' values that LispListErstellen turns into LISP list text,
                                ' appended after the FILLET options so the command gets both
                                ' picks.
                                Pkt1Text = LispListErstellen(E1(1)(0), E1(1)(1), 0, False)
                                Pkt2Text = LispListErstellen(E2(1)(0), E2(1)(1), 0, False)
                                Select Case Wahl
                                    Case 1
                                        ' Chr(34) supplies the quotes inside the LISP text; "_T"
                                        ' opens the trim option and the second option is "_T" for
                                        ' trim (mode 1) or "_N" for no trim (mode 2).
                                        Lisp = "(defun PM_ABRUNDEN()(Command" & Chr(34) & "_FILLET" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & "_T" & Chr(34) & Pkt1Text & Pkt2Text & "))"
                                    Case 2
                                        Lisp = "(defun PM_ABRUNDEN()(Command" & Chr(34) & "_FILLET" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & "_N" & Chr(34) & Pkt1Text & Pkt2Text & "))"
                                End Select
                                ' Defines PM_ABRUNDEN from the built text, then calls it with
                                ' "(PM_ABRUNDEN)".
                                CAD.LispCodeStart(Lisp, "(PM_ABRUNDEN)", True, True, False, False)
                            End If
                        Else : LISP_ABBRUCH = True
                        End If
                    Case 3, 4   'Polylinie
                        E1 = CAD.GetSubEntity("Polylinie wählen:", "AcDbPolyline")
                        If E1 IsNot Nothing Then
                            Pkt1Text = LispListErstellen(E1(1)(0), E1(1)(1), 0, False)
                            Select Case Wahl
                                Case 3
                                    ' "_P" selects FILLET's polyline option, so one pick on the
                                    ' polyline rounds all of its vertices.
                                    Lisp = "(defun PM_ABRUNDEN()(Command" & Chr(34) & "_FILLET" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & "_P" & Chr(34) & Pkt1Text & "))"
                                Case 4
                                    Lisp = "(defun PM_ABRUNDEN()(Command" & Chr(34) & "_FILLET" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & "_N" & Chr(34) & Chr(34) & "_P" & Chr(34) & Pkt1Text & "))"
                            End Select
                            CAD.LispCodeStart(Lisp, "(PM_ABRUNDEN)", True, True, False, False)
                        Else : LISP_ABBRUCH = True
                        End If
                    Case 5   'Sektor
                        ' The radius is written with a dot because LISP reads only dot decimals;
                        ' under a comma culture 2,5 becomes 2.5. SELECTIONMODES 1 and PAUSE let
                        ' the user pick the edges before _DMFILLET runs.
                        Lisp = "(defun PM_ABRUNDEN()(setvar " & Chr(34) & "SELECTIONMODES" & Chr(34) & " 1)(Command" & Chr(34) & "_dmSelectEdges" & Chr(34) & " PAUSE " & Chr(34) & Chr(34) & ")(Command" & Chr(34) & "_DMFILLET" & Chr(34) & " " & Chr(34) & "_P" & Chr(34) & " " & Chr(34) & Chr(34) & RadiusW.Value.ToString.Replace(",", ".") & "))"
                        CAD.Prompt(Sp.EG(12), True, False)
                        CAD.LispCodeStart(Lisp, "(PM_ABRUNDEN)", True, True, True, False)
                    Case 6   ' abschnitt
                        ' Differs from mode 5 only in SELECTIONMODES 2 and in having no empty
                        ' string before the radius.
                        Lisp = "(defun PM_ABRUNDEN()(setvar " & Chr(34) & "SELECTIONMODES" & Chr(34) & " 2)(Command" & Chr(34) & "_dmSelectEdges" & Chr(34) & " PAUSE " & Chr(34) & Chr(34) & ")(Command" & Chr(34) & "_DMFILLET" & Chr(34) & " " & Chr(34) & "_P" & Chr(34) & " " & RadiusW.Value.ToString.Replace(",", ".") & "))"
                        CAD.Prompt(Sp.A(96), True, False)
                        CAD.LispCodeStart(Lisp, "(PM_ABRUNDEN)", True, True, True, False)
                End Select
                ' Without repetition, one pass through the loop is the whole command.
                If wiederholen = False Then LISP_ABBRUCH = True
            Loop
        Catch ex As Exception
            ' Any failure cancels the running CAD command; the restore steps below still run.
            CAD.BefehlAbbruch(False)
        End Try
        CAD.StatusAnzeige("", False, True)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        Fenster.EinAus(Me, True, True)
        CAD.ZurückEnde()
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, Wahl.MouseMove, mnuTS.MouseMove, Wahl4.MouseMove, Wahl3.MouseMove, Wahl1.MouseMove, Wahl5.MouseMove, Wahl2.MouseMove, mnuTsOK0.MouseMove, mnuTsHilf.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTsAus.MouseMove, mnuTsMin.MouseMove, Wahl6.MouseMove, mnuTsOK1.MouseMove
        ' Moving the mouse over the form or its menus hands the form to Fenster.InVordergrund
        ' along with whether it already holds focus.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub


End Class
End Namespace
