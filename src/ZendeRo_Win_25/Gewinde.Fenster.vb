Imports System.ComponentModel

Namespace ZendeRo_Win_25
Partial Friend Class Gewinde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load runs with aktuall False, so the change handlers neither store values nor redraw until
    ''' everything is filled in at the end.
    ''' </summary>
    Private Sub Gewinde_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Short
        aktuall = False

        ' Only the four size limits below are written with Schreiben on every load; all other keys
        ' go through Vorgabe. Hmin and Hmax get the same value, 640.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 340)
        Reg.Schreiben(Key, "Wmax", 760)
        Reg.Schreiben(Key, "Hmin", 640)
        Reg.Schreiben(Key, "Hmax", 640)
        Reg.Vorgabe(Key, "Wahl1", 1)
        Reg.Vorgabe(Key, "GA", 0)
        ' One saved row per standard, read back by GewindeEinlesen as "GA0Pos" to "GA9Pos".
        For i = 0 To 9
            Reg.Vorgabe(Key, "GA" & i.ToString & "Pos", 0)
        Next
        Reg.Vorgabe(Key, "Gl", 10)
        Reg.Vorgabe(Key, "Lg", 12)
        Reg.Vorgabe(Key, "Ls", 15)
        Reg.Vorgabe(Key, "LW", 0)
        ' The tip angle is stored as the list text, for example "120°". TiefenAK takes the number
        ' from it with Fu3D.WertAusListeLesen.
        Reg.Vorgabe(Key, "Lsw", "120°")
        Reg.Vorgabe(Key, "GLW", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Ge(0) & Programm.Überschrift
        mM.Text = A(1)
        vZ.Text = A(0)
        mB.Text = A(2)
        mH.Text = A(4)
        GLT.Text = "Gewindelänge"
        LgT.Text = "Bohrtiefe"
        LsT.Text = "Tiefe bis Bohrerspitze"
        SwT.Text = "Spitzenwinkel"

        ' The order follows the "GA" index that GewindeEinlesen maps to the thread tables.
        GeWa.Items.AddRange(New Object() {"M   Metrisches ISO-Regelgewinde", "M   Metrisches ISO-Feingewinde",
                                          "G   Whitworth-Rohrgewinde", "Pg  Stahlpanzerrohrgewinde",
                                          "NPT Amerikanisches Rohrgewinde", "Tr  Trapezgewinde", "Rd  Rundgewinde",
                                          "S   Sägengewinde", "KS  Kolben-Spindel", "KT  Kolben-Spindel"})

        'Alle Konstruktionselement Forms sind versteckt und werden über die Liste aufgerufen
        Visible = False

        ' The O_EI option mTT switches the tooltips and the title-bar control box together. With
        ' it off, ControlBox is False and no tooltip is active.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, A(67))
            mnuTsOK0.ToolTipText = "Fügt das gewählte Gewinde ein."
            mnuTsOK1.ToolTipText = "Fügt das gewählte Gewinde mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch das gewählte Gewinde."
            mnuTsErw.ToolTipText = A(25)
            mnuTsFix.ToolTipText = A(26)
            mnuTsMin.ToolTipText = A(27)
            mnuTsHilf.ToolTipText = A(28)
            mnuTsAus.ToolTipText = A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        Wahl.Cursor = Cursors.Hand
        ' These four check boxes are stored under the shared key O_EI, not under this window's
        ' Key, and their CheckedChanged handlers write back there.
        mM.Checked = CBool(Reg.Lesen("O_EI", "mM"))
        vZ.Checked = CBool(Reg.Lesen("O_EI", "vZ"))
        mB.Checked = CBool(Reg.Lesen("O_EI", "mB"))
        mH.Checked = CBool(Reg.Lesen("O_EI", "mH"))

        ' A stored value outside 0..9999 makes NumericUpDown throw.
        Gl.Value = Reg.Lesen(Key, "Gl")
        Lg.Value = Reg.Lesen(Key, "Lg")
        Ls.Value = Reg.Lesen(Key, "Ls")
        Lsw.Text = Reg.Lesen(Key, "Lsw")
        ' Only LW = 1 selects LsT; any other stored value selects LgT. Because aktuall is False
        ' here, neither CheckedChanged handler runs WahlAktive1.
        If CInt(Reg.Lesen(Key, "LW")) = 1 Then LsT.Checked = True Else LgT.Checked = True

        ' A stored GA outside the ten GeWa items makes ComboBox.SelectedIndex throw
        ' ArgumentOutOfRangeException.
        GeWa.SelectedIndex = CInt(Reg.Lesen(Key, "GA"))
        ' LI must be loaded before WahlAktive1, which takes the column headers from it.
        GewindeEinlesen()
        WahlAktive1(Reg.Lesen(Key, "Wahl1"))
        ' TiefenAK does nothing while L2 has no selected row. When a row is selected, it sets the
        ' depth that LW does not choose and stores both depths.
        TiefenAK()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        Fenster.Anpassen(Me, Key, 1)
        ' Set only after Fenster.Anpassen has placed the window, so Form_Move stores none of the
        ' moves made while loading.
        aktuall = True
    End Sub
    Private Sub Gewinde_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked
        Fu.HilfeDateiStart("gewinde.html")
    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While mnuTsFix is checked, Escape does not close the dialog.
        If mnuTsFix.Checked = False Then Close()
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Load and mnuTsMin clear aktuall, so their moves are not stored.
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub
    '----------------------------------------------------------------------Menü Wahl Gewinde
    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' WahlAktive1 may check LgT, whose handler must not start it a second time.
        Dim Aktuall1 As Boolean = aktuall
        aktuall = False
        WahlAktive1(CShort(e.ClickedItem.Tag))
        ' The saved value is restored rather than True, so a click that arrives while aktuall is
        ' False leaves it False.
        aktuall = Aktuall1
    End Sub
    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        ' Mode 0 is the same action as mnuTsOK0.
        GewindeErstellen(0)
    End Sub
    '----------------------------------------------------------------------Liste
    Private Sub G_SelectedIndexChanged(sender As Object, e As EventArgs) Handles G.SelectedIndexChanged
        If aktuall Then
            ' G item n and L2 row n come from the same table entry, so one index serves both.
            aktuall = False
            ' The row is stored for the current standard. For example, GA 1 and row 5 write GA1Pos
            ' = 5.
            Reg.Schreiben(Key, "GA" & Reg.Lesen(Key, "GA").ToString & "Pos", G.SelectedIndex)
            ' Selecting the row raises L2_SelectionChanged. With aktuall False, that handler
            ' neither stores the row again nor sets G back.
            L2.Rows(G.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = G.SelectedIndex
            TiefenAK()
            aktuall = True
        End If
    End Sub
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        ' SelectionChanged also fires when the selection is cleared, so the row count is checked
        ' before SelectedRows(0) is read.
        If aktuall And L2.SelectedRows.Count > 0 Then
            aktuall = False
            Reg.Schreiben(Key, "GA" & Reg.Lesen(Key, "GA").ToString & "Pos", L2.SelectedRows(0).Index)
            ' This raises G_SelectedIndexChanged, which does nothing while aktuall is False.
            G.SelectedIndex = L2.SelectedRows(0).Index
            TiefenAK()
            aktuall = True
        End If
    End Sub
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        GewindeErstellen(0)
    End Sub
    '----------------------------------------------------------------------Werte
    Private Sub Gl_ValueChanged(sender As Object, e As EventArgs) Handles Gl.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Gl", Gl.Value)
    End Sub
    Private Sub GlM_Click(sender As Object, e As EventArgs) Handles GlM.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Gl)
    End Sub
    Private Sub Lg_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "Lg", Lg.Value)
            ' TiefenAK recomputes whichever depth LW does not choose. With LW 1, it recomputes Lg
            ' itself from Ls.
            TiefenAK()
        End If
    End Sub
    Private Sub LgM_Click(sender As Object, e As EventArgs) Handles LgM.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Lg)
    End Sub
    Private Sub Ls_ValueChanged(sender As Object, e As EventArgs) Handles Ls.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "Ls", Ls.Value)
            TiefenAK()
        End If
    End Sub
    Private Sub LsM_Click(sender As Object, e As EventArgs) Handles LsM.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Ls)
    End Sub
    Private Sub Lsw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lsw.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "Lsw", Lsw.Text)
            TiefenAK()
        End If
    End Sub
    Private Sub LgT_CheckedChanged(sender As Object, e As EventArgs) Handles LgT.CheckedChanged
        ' Only the newly checked button stores its choice: 0 takes the depth Lg, 1 the depth Ls.
        If aktuall And LgT.Checked Then
            ' Cleared before WahlAktive1 runs, so any change it makes to LgT or LsT does not
            ' re-enter these handlers.
            aktuall = False
            Reg.Schreiben(Key, "LW", 0)
            WahlAktive1(Reg.Lesen(Key, "Wahl1"))
            aktuall = True
        End If
    End Sub
    Private Sub LsT_CheckedChanged(sender As Object, e As EventArgs) Handles LsT.CheckedChanged
        If aktuall And LsT.Checked Then
            aktuall = False
            Reg.Schreiben(Key, "LW", 1)
            WahlAktive1(Reg.Lesen(Key, "Wahl1"))
            aktuall = True
        End If
    End Sub
    ''' <summary>
    ''' GewindeErstellen reads both depths: Lg to the end of the drilled cylinder and Ls to the
    ''' drill tip. They differ by the height of the tip over the core hole (D1 of the selected row)
    ''' at the tip angle Lsw, 0 at 180°. The depth not chosen by LW follows the other.
    ''' Example: core hole 8,376 and 120° give a tip of 2,41794, so Lg 12 gives Ls 14,41794.
    ''' </summary>
    Private Sub TiefenAK()
        Dim Kern, Winkel As Double
        ' Callers such as G_SelectedIndexChanged already hold aktuall False. Saving the flag and
        ' restoring it at the end keeps their state.
        Dim Aktuall1 As Boolean = aktuall
        ' The early exit comes before aktuall is cleared, so the flag is left untouched.
        If L2.SelectedRows.Count = 0 Then Exit Sub
        aktuall = False
        ' Kern is the D1 value of the selected row. It sets the height of the drill tip.
        Kern = L2.SelectedRows(0).Cells("L1_MutterKern").Value
        Winkel = Fu3D.WertAusListeLesen(Lsw)
        If CInt(Reg.Lesen(Key, "LW")) = 1 Then
            ' Lg is kept at 0 or above. For example, core 8,376 at 120° gives a tip of 2,41794, so
            ' Ls 2 would give Lg −0,41794, which becomes 0.
            Lg.Value = CDec(Math.Max(0, Fu3D.LängeBerechnen(1, Kern, Lg.Value, Ls.Value, Winkel)))
        Else
            ' Ls is capped at Ls.Maximum, because setting a NumericUpDown value above its Maximum
            ' throws ArgumentOutOfRangeException.
            Ls.Value = CDec(Math.Min(Ls.Maximum, Fu3D.LängeBerechnen(2, Kern, Lg.Value, Ls.Value, Winkel)))
        End If
        ' Both depths are stored here, because the ValueChanged handlers store nothing while
        ' aktuall is False.
        Reg.Schreiben(Key, "Lg", Lg.Value)
        Reg.Schreiben(Key, "Ls", Ls.Value)
        aktuall = Aktuall1
    End Sub
    '=========================================================
    Private Sub mM_CheckedChanged(sender As Object, e As EventArgs) Handles mM.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub
    Private Sub vZ_CheckedChanged(sender As Object, e As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub
    Private Sub mB_CheckedChanged(sender As Object, e As EventArgs) Handles mB.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mB", mB.Checked)
    End Sub
    Private Sub mH_CheckedChanged(sender As Object, e As EventArgs) Handles mH.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mH", mH.Checked)
    End Sub
    '----------------------------------------------------------------------Menü
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        ' The mode number follows the tooltips set in Load: 0 inserts once, 1 inserts repeatedly
        ' until Escape, and 2 replaces the chosen block.
        GewindeErstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        GewindeErstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        GewindeErstellen(2)
    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Checking the button does not raise Click, so Load's assignment of Checked stores
        ' nothing. Only a user click while the window is active is stored.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' This handler has no aktuall check. The stored TsFix also decides whether ESC_Click
        ' closes the window.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing moves the form. With aktuall False, that minimized position is not stored as
        ' the window's place.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("gewinde.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' Unlike ESC_Click, this closes even while mnuTsFix is checked. Form_Closed then calls
        ' Fenster.WennMöglichSchließen.
        Close()
    End Sub
End Class
End Namespace
