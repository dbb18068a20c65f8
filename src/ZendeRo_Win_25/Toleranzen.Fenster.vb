Namespace ZendeRo_Win_25
Partial Class Toleranzen

    ''' <summary>
    ''' Vorgaben schreiben und das Fenster aus dem Register füllen: Listenart (LW 0 = Abmaße,
    ''' 1 = Grenzmaße) mit den Spaltenköpfen der Toleranzliste, Nachkommastellen (LNK als
    ''' Format, "0.000" = 3 Stellen), die gewählte Funktion (Wahl 1 bis 8, Tag der Knöpfe in Wahl),
    ''' Menüzustand und Größe/Lage über Fenster.Anpassen.
    ''' </summary>
    Private Sub Toleranzen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 300)
        Reg.Vorgabe(Key, "Wmax", 655)
        Reg.Vorgabe(Key, "Hmin", 755)
        Reg.Vorgabe(Key, "Hmax", 755)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "LW", 0)
        Reg.Vorgabe(Key, "LNK", "0.000")
        Reg.Vorgabe(Key, "Farbe", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.Tol(0) & Programm.Überschrift
        Visible = False

        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        mnuTS.Cursor = Cursors.Hand

        ' Listenart und Nachkommastellen so anzeigen, wie ListeAK und ListenToleranzenInListeSchreiben
        ' sie aus dem Register lesen.
        LW1.Checked = (CInt(Reg.Lesen(Key, "LW")) = 0)
        LW2.Checked = (CInt(Reg.Lesen(Key, "LW")) = 1)
        Select Case CInt(Reg.Lesen(Key, "LW"))
            Case 0
                SP3.HeaderText = Sp.Tol(12)
                SP4.HeaderText = Sp.Tol(13)
            Case 1
                SP3.HeaderText = Sp.Tol(14)
                SP4.HeaderText = Sp.Tol(15)
        End Select
        SP2.HeaderText = Sp.Tol(57)
        Dim Stellen As Integer = CStr(Reg.Lesen(Key, "LNK")).Length - 2
        For Each NK As RadioButton In {Liste_NK_1, Liste_NK_2, Liste_NK_3, Liste_NK_4, Liste_NK_5}
            NK.Checked = (NK.Text = Stellen.ToString)
        Next
        For Each Knopf As ToolStripItem In Wahl.Items
            If TypeOf Knopf Is ToolStripButton Then
                CType(Knopf, ToolStripButton).Checked = (CStr(Knopf.Tag) = CStr(Reg.Lesen(Key, "Wahl")))
            End If
        Next
        For Each Knopf As ToolStripItem In WahlC.Items
            If TypeOf Knopf Is ToolStripButton Then CType(Knopf, ToolStripButton).Checked = (Knopf.Name = "WahlC" & CStr(Reg.Lesen(Key, "Farbe")))
        Next
        Fu.MassStab(mnuTMassStab)

        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub

    Private Sub Toleranzen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Erst nach dem Laden werden Verschieben und Größe gespeichert.
        aktuall = True
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Toleranzen_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeStarten()
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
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

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeStarten()
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ' Wahl 1 bis 8 wie Load und HilfeStarten sie lesen (Tag der Knöpfe); die Liste (7) zeigt
    ' die Toleranzen der Zeichnung.
    Private Sub Wahl_Click(sender As Object, e As EventArgs) Handles Wahl1.Click, Wahl2.Click, Wahl3.Click, Wahl4.Click, Wahl5.Click, Wahl6.Click, Wahl7.Click, Wahl8.Click
        Reg.Schreiben(Key, "Wahl", sender.Tag)
        For Each Knopf As ToolStripButton In Wahl.Items
            Knopf.Checked = (Knopf Is sender)
        Next
        If CStr(sender.Tag) = "7" Then ListeAK()
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click, Wahl1.DoubleClick, Wahl2.DoubleClick,
            Wahl3.DoubleClick, Wahl4.DoubleClick, Wahl5.DoubleClick, Wahl6.DoubleClick, Wahl7.DoubleClick, Wahl8.DoubleClick
        ' Wahl 1 bis 4 (oben-unten, nur oben, nur Mitte, nur unten): die Eingaben oben (Eingabe_0),
        ' Mitte (Eingabe_1) und unten (Eingabe_2) gestapelt wie die Toleranzen in Gewinde (\S oben^unten;),
        ' in der Farbe aus WahlC; so liest ListeAK die Toleranz im fünften Feld wieder.
        ' 5 entfernt die Toleranz, 7 schreibt die Liste als Tabelle in die Zeichnung.
        Dim Kopf As String = "\A1;{\H0.3x;\H2.367x;\C" & CStr(Reg.Lesen(Key, "Farbe")) & ";"
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1 : TextÄndern(Kopf & "\S" & Eingabe_0.Text & "^" & Eingabe_2.Text & ";}")
            Case 2 : TextÄndern(Kopf & "\S" & Eingabe_0.Text & "^;}")
            Case 3 : TextÄndern(Kopf & Eingabe_1.Text & "}")
            Case 4 : TextÄndern(Kopf & "\S^" & Eingabe_2.Text & ";}")
            Case 5 : TextÄndern("")
            Case 7 : ListeInDWG()
        End Select
    End Sub

    ' Listenart, Nachkommastellen und "nur ISO" ins Register, wie ListeAK sie liest, dann neu listen.
    Private Sub Liste_CheckedChanged(sender As Object, e As EventArgs) Handles LW1.CheckedChanged, LW2.CheckedChanged, nurIso.CheckedChanged,
            Liste_NK_1.CheckedChanged, Liste_NK_2.CheckedChanged, Liste_NK_3.CheckedChanged, Liste_NK_4.CheckedChanged, Liste_NK_5.CheckedChanged
        If Not aktuall OrElse (TypeOf sender Is RadioButton AndAlso Not CType(sender, RadioButton).Checked) Then Exit Sub
        If sender Is LW1 Or sender Is LW2 Then
            Reg.Schreiben(Key, "LW", If(LW2.Checked, 1, 0))
            SP3.HeaderText = Sp.Tol(If(LW2.Checked, 14, 12))
            SP4.HeaderText = Sp.Tol(If(LW2.Checked, 15, 13))
        ElseIf sender IsNot nurIso Then
            Reg.Schreiben(Key, "LNK", "0." & New String("0"c, CInt(CType(sender, RadioButton).Text)))
        End If
        ListeAK()
    End Sub

    ' Farbe 1 bis 8 der Toleranz (Bild Layer_F1 bis F8), nur ein Knopf gewählt.
    Private Sub WahlC_Click(sender As Object, e As EventArgs) Handles WahlC1.Click, WahlC2.Click, WahlC3.Click, WahlC4.Click,
            WahlC5.Click, WahlC6.Click, WahlC7.Click, WahlC8.Click
        Reg.Schreiben(Key, "Farbe", CInt(CStr(sender.Name).Substring(5)))
        For Each Knopf As ToolStripItem In WahlC.Items
            If TypeOf Knopf Is ToolStripButton Then CType(Knopf, ToolStripButton).Checked = (Knopf Is sender)
        Next
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        Bem.ToleranzListErstellen(L1, L2)
    End Sub

    Private Sub mnuTMassStab_Click(sender As Object, e As EventArgs) Handles mnuTMassStab.Click
        Fenster.Starten("O_MA", Key)
    End Sub

    ' Für dieses Fenster gibt es keine eigenen Videos: die der Übersicht.
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Übersicht.mnuStVideo.PerformClick()
    End Sub

End Class
End Namespace
