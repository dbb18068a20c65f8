Namespace ZendeRo_Win_25
Partial Friend Class Einstellungen

    ''' <summary>
    ''' Füllt die Karten aus dem Register (die Vorgaben schreibt Fu.Init): Sprache und Tooltips,
    ''' CAD-Werkzeugkästen, Textstil und Layer-Seitennamen (O_LS), Variablen MlÜs/AbBemBem/AbVollBem,
    ''' Fensterverhalten (Vorgabe FensterVorgabe 0 bis 2 über Fenster.Vorgabe, die auch Position,
    ''' Vordergrund und Magnet anzeigt), die installierte und die zuletzt geprüfte verfügbare Version;
    ''' dann Fenster.Anpassen.
    ''' </summary>
    Private Sub Einstellungen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 540)
        Reg.Vorgabe(Key, "Wmax", 540)
        Reg.Vorgabe(Key, "Hmin", 500)
        Reg.Vorgabe(Key, "Hmax", 500)
        Reg.Vorgabe(Key, "FensterVorgabe", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.EiSt(0) & Programm.Überschrift
        Visible = False

        Tooltipps()
        mnuTS.Cursor = Cursors.Hand

        ' Sprache
        Sprache_D.Text = Sp.Sprache(0)
        Sprache_E.Text = Sp.Sprache(1)
        Sprache_D.Checked = (Sp.Nr = 0)
        Sprache_E.Checked = (Sp.Nr = 1)
        Sprache_TT.Checked = CBool(Reg.Lesen(Key, "mTT"))

        ' CAD
        CAD_EinstellungenMenüWerkzeug.Checked = CBool(Reg.Lesen(Key, "CAD_WKon"))
        CAD_FontfileListe.Text = CStr(Reg.Lesen(Key, "FileFont"))
        ' Die Layerseiten sind zweistellige Nummern (Vorgaben 01 bis 08 aus Fu.Init).
        For Each Liste As ComboBox In {CAD_LSN_NZ_L, CAD_LSN_ZE_L, CAD_LSN_ME_L, CAD_LSN_RS_L, CAD_LSN_PN_L, CAD_LSN_SY_L, CAD_LSN_3E_L}
            Liste.Items.AddRange(Enumerable.Range(1, 99).Select(Function(Seite) Seite.ToString("00")).ToArray)
        Next
        CAD_LSN_NZ_L.Text = CStr(Reg.Lesen("O_LS", "NZ"))
        CAD_LSN_ZE_L.Text = CStr(Reg.Lesen("O_LS", "ZE"))
        CAD_LSN_ME_L.Text = CStr(Reg.Lesen("O_LS", "ME"))
        CAD_LSN_RS_L.Text = CStr(Reg.Lesen("O_LS", "RS"))
        CAD_LSN_PN_L.Text = CStr(Reg.Lesen("O_LS", "PN"))
        CAD_LSN_SY_L.Text = CStr(Reg.Lesen("O_LS", "SY"))
        CAD_LSN_3E_L.Text = CStr(Reg.Lesen("O_LS", "3E"))

        ' Ein Wert außerhalb des Bereichs eines Feldes lässt dessen Vorgabe aus dem Designer stehen.
        Try
            CAD_TS_H.Value = CDec(Reg.Lesen(Key, "FontHeight"))
        Catch ex As Exception
        End Try
        Try
            VaMlÜs.Value = CDec(Reg.Lesen(Key, "MlÜs"))
        Catch ex As Exception
        End Try
        Try
            VaAbBemBem.Value = CDec(Reg.Lesen(Key, "AbBemBem"))
        Catch ex As Exception
        End Try
        Try
            VaAbVollBem.Value = CDec(Reg.Lesen(Key, "AbVollBem"))
        Catch ex As Exception
        End Try

        ' Fenster
        Dim Vorgabe As Short = CShort(Reg.Lesen(Key, "FensterVorgabe"))
        For Each Knopf As RadioButton In {FensterVorgabe_0, FensterVorgabe_1, FensterVorgabe_2}
            Knopf.Checked = (CStr(Knopf.Tag) = Vorgabe.ToString)
        Next
        Fenster.Vorgabe(Vorgabe)

        ' Update
        UpdateIV.Text = My.Application.Info.Version.ToString
        UpdateVV.Text = CStr(Reg.Lesen(Key, "UpdateVV"))
        UpdateBeschreibung.Text = CStr(Reg.Lesen(Key, "UpdateBeschreibung"))

        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub

    ''' <summary>
    ''' Tooltips nach O_EI\mTT: ein mit Hilfeknopf und Texten der Menüknöpfe, aus ohne beides.
    ''' </summary>
    Private Sub Tooltipps()
        If CBool(Reg.Lesen(Key, "mTT")) Then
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
    End Sub

    Private Sub Einstellungen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        aktuall = True
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

    Private Sub Einstellungen_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("einstellungen.html")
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
        Fu.HilfeDateiStart("einstellungen.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Tooltips ein/aus (O_EI\mTT, von jedem Fenster beim Laden gelesen), hier sofort wirksam.
    ''' </summary>
    Private Sub Sprache_TT_CheckedChanged(sender As Object, e As EventArgs) Handles Sprache_TT.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "mTT", Sprache_TT.Checked)
            Tooltipps()
        End If
    End Sub

    ''' <summary> Werkzeugkästen beim Einlesen des Menüs einschalten (O_EI\CAD_WKon). </summary>
    Private Sub CAD_EinstellungenMenüWerkzeug_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_EinstellungenMenüWerkzeug.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "CAD_WKon", CAD_EinstellungenMenüWerkzeug.Checked)
    End Sub

    ''' <summary> Vordergrund und Magnet; der Schalter heißt wie sein Wert (O_EI\FensterIO, FensterMagnet). </summary>
    Private Sub Fenster_CheckedChanged(sender As Object, e As EventArgs) Handles FensterIO.CheckedChanged, FensterMagnet.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, sender.Name, sender.Checked)
    End Sub

    ''' <summary> Schriftdatei des Textstils (O_EI\FileFont). </summary>
    Private Sub CAD_FontfileListe_TextChanged(sender As Object, e As EventArgs) Handles CAD_FontfileListe.TextChanged
        If aktuall Then Reg.Schreiben(Key, "FileFont", CAD_FontfileListe.Text)
    End Sub

    ''' <summary> Layerseite je Gruppe: CAD_LSN_NZ_L schreibt O_LS\NZ usw. </summary>
    Private Sub CAD_LSN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_NZ_L.SelectedIndexChanged, CAD_LSN_ZE_L.SelectedIndexChanged,
            CAD_LSN_ME_L.SelectedIndexChanged, CAD_LSN_RS_L.SelectedIndexChanged, CAD_LSN_PN_L.SelectedIndexChanged, CAD_LSN_SY_L.SelectedIndexChanged, CAD_LSN_3E_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("O_LS", sender.Name.Split("_"c)(2), sender.Text)
    End Sub

    ''' <summary> Schrifthöhe des Textstils (O_EI\FontHeight). </summary>
    Private Sub CAD_TS_H_ValueChanged(sender As Object, e As EventArgs) Handles CAD_TS_H.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "FontHeight", CAD_TS_H.Value)
    End Sub

    ''' <summary> Variablen: VaMlÜs schreibt O_EI\MlÜs, VaAbBemBem AbBemBem, VaAbVollBem AbVollBem. </summary>
    Private Sub Va_ValueChanged(sender As Object, e As EventArgs) Handles VaMlÜs.ValueChanged, VaAbBemBem.ValueChanged, VaAbVollBem.ValueChanged
        If aktuall Then Reg.Schreiben(Key, sender.Name.Substring(2), sender.Value)
    End Sub

    ''' <summary>
    ''' Fenstervorgabe 0 bis 2 (Tag) nach O_EI\FensterVorgabe; Fenster.Vorgabe setzt Position,
    ''' Vordergrund und Magnet der Vorgabe und sperrt oder gibt sie frei.
    ''' </summary>
    Private Sub FensterVorgabe_CheckedChanged(sender As Object, e As EventArgs) Handles FensterVorgabe_0.CheckedChanged, FensterVorgabe_1.CheckedChanged, FensterVorgabe_2.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "FensterVorgabe", CShort(sender.Tag))
            Fenster.Vorgabe(CShort(sender.Tag))
        End If
    End Sub

    ''' <summary>
    ''' Fensterposition 0 bis 10 (Tag; FensterP_0 ohne Tag = 0) nach O_EI\FensterPos; Fenster.Anpassen
    ''' setzt dieses Fenster gleich dorthin, die übrigen beim nächsten Öffnen.
    ''' </summary>
    Private Sub FensterP_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_0.CheckedChanged, FensterP_1.CheckedChanged,
            FensterP_2.CheckedChanged, FensterP_3.CheckedChanged, FensterP_4.CheckedChanged, FensterP_5.CheckedChanged, FensterP_6.CheckedChanged,
            FensterP_7.CheckedChanged, FensterP_8.CheckedChanged, FensterP_9.CheckedChanged, FensterP_10.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "FensterPos", CShort(Val(CStr(sender.Tag))))
            Fenster.Anpassen(Me, Key, FensterArt)
        End If
    End Sub

    ''' <summary> Alle Programm-Einstellungen löschen (fragt vorher; die Lizenz bleibt auf Wunsch). </summary>
    Private Sub VaRegZurück_Click(sender As Object, e As EventArgs) Handles VaRegZurück.Click
        Reg.RegLösAll()
    End Sub

    ''' <summary>
    ''' Wie beim Start (PmStart): prüft im Hintergrund, meldet eine neuere Version und schreibt
    ''' UpdateVV/UpdateBeschreibung, die diese Seite beim nächsten Öffnen zeigt.
    ''' </summary>
    Private Sub UpdatePrüfenEinmal_Click(sender As Object, e As EventArgs) Handles UpdatePrüfenEinmal.Click
        Updaten.Prüfen()
    End Sub

    ''' <summary> Menü in BricsCAD neu einlesen, etwa nach geänderten Werkzeugkästen (O_EI\CAD_WKon). </summary>
    Private Sub CAD_EinstellungenMenüEinlesen_Click(sender As Object, e As EventArgs) Handles CAD_EinstellungenMenüEinlesen.Click
        If CAD.Start(False, False, Me) Then CAD.MenüGruppeVorhanden(True) : CAD.MenüErstellen()
    End Sub

    ''' <summary> Die Standard-Einstellungen von BricsCAD setzen (braucht eine offene Zeichnung). </summary>
    Private Sub CAD_StandardEinstellungenSetzen_Click(sender As Object, e As EventArgs) Handles CAD_StandardEinstellungenSetzen.Click
        If CAD.Start(False, True, Me) Then CAD.StandardEinstellungenSetzen()
    End Sub

End Class
End Namespace
