' Collects the dimensions of an Einstich in one of two variants, either from a row of a loaded
' dimension table or from typed or measured values, and builds it as a 3D solid in the CAD
' drawing. Every setting is kept through Reg under Key, or under "O_EI" for the shared display
' options. Value keys carry the current "W" as a suffix, so switching variants brings back that
' variant's last values. The aktuall flag gates the event handlers: code that sets controls itself
' clears it first, so the change events it causes neither write to Reg nor re-validate. Erstellen
' asks Einstich for the geometry and the data string, then passes both to Fu3D.erstellenEnde.
Namespace ZendeRo_Win_25
Public Class Einstich3D

    ''' <summary>
    ''' Every Reg call made with Key stays inside this form's own settings; the display options
    ''' shared through "O_EI" are read and written separately.
    ''' </summary>
    Public Const Key As String = "3_EI"        ' Registrierungsschlüssel

    ''' <summary>
    ''' Holds the currently selected dimension table. EinsichListeEinlesen fills DatenZeile by
    ''' splitting Daten into rows. InListe and InEingabe_Click then split the row at L.SelectedIndex
    ''' on "|", where field 0 is the label shown in L.
    ''' </summary>
    Private EinstichListe As Definitionen.LiEinstich

    ''' <summary>
    ''' Starts False, and Load sets it True only at its end, so no handler writes to Reg while the
    ''' form is being filled.
    ''' </summary>
    Public aktuall As Boolean   ' zeigt an, ob Daten aktuell geladen wurden

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle


    Private Sub Einstich3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)


        ' The window size limits go through Reg.Schreiben, unlike the surrounding Reg.Vorgabe
        ' calls; Fenster.Anpassen later receives this same Key.
        Reg.Schreiben(Key, "Wmin", 300)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 410)
        Reg.Schreiben(Key, "Hmax", 500)

        ' "W" selects the variant. Only 1 and 2 are handled anywhere in this class, by WahlAktive,
        ' EingabeÜberprüfen, Einstich and EinsichListeEinlesen.
        Reg.Vorgabe(Key, "W", 1)

        ' W471 (0 to 3) picks the table for variant 1 and W472 (0 or 1) the table for variant 2.
        Reg.Vorgabe(Key, "W471", 0)
        Reg.Vorgabe(Key, "W472", 0)

        ' Lpos_<W>_<table index> remembers the selected row separately for each of the six tables,
        ' so switching tables restores that table's own row.
        Reg.Vorgabe(Key, "Lpos_1_0", 5)
        Reg.Vorgabe(Key, "Lpos_1_1", 5)
        Reg.Vorgabe(Key, "Lpos_2_0", 5)
        Reg.Vorgabe(Key, "Lpos_2_1", 5)
        Reg.Vorgabe(Key, "Lpos_2_2", 5)
        Reg.Vorgabe(Key, "Lpos_2_3", 5)
        Reg.Vorgabe(Key, "Lpos_2_4", 5)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' The suffix _1 or _2 matches "W". The defaults follow the ordering rule that
        ' EingabeÜberprüfen enforces: d2 is less than d1 for variant 1 (8 under 10) and greater
        ' than d1 for variant 2 (10 over 6.5).
        Reg.Vorgabe(Key, "d1_1", 10.0)
        Reg.Vorgabe(Key, "d2_1", 8.0)
        Reg.Vorgabe(Key, "m_1", 0.9)
        Reg.Vorgabe(Key, "n_1", 0.6)
        Reg.Vorgabe(Key, "F1_1", 0.1)
        Reg.Vorgabe(Key, "F2_1", 0.1)

        Reg.Vorgabe(Key, "d1_2", 6.5)
        Reg.Vorgabe(Key, "d2_2", 10.0)
        Reg.Vorgabe(Key, "m_2", 2.0)
        Reg.Vorgabe(Key, "n_2", 0.5)
        Reg.Vorgabe(Key, "F1_2", 0.1)
        Reg.Vorgabe(Key, "F2_2", 0.1)

        ' Konstante Bezeichnungen einsetzen

        Text = Sp.EI3(0) & Definitionen.Programm.Überschrift

        E_W_471_1.Text = Sp.Eins(6)
        E_W_471_2.Text = Sp.Eins(7)
        E_W_471_3.Text = Sp.Eins(8)
        E_W_471_4.Text = Sp.Eins(9)
        E_W_472_1.Text = Sp.EI3(3)
        E_W_472_2.Text = Sp.Eins(10)

        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)

        LT.Text = Sp.EI3(9)
        InEingabe.Text = Sp.EI3(10)
        DezAnzeigeT.Text = Sp.AL3(4)


        Visible = False
        ' The shared option mTT turns both the control box and the hint texts on; without it both
        ' stay off.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.EI3(1)
            Wahl2.ToolTipText = Sp.EI3(2)
            TT.SetToolTip(E_d2, Sp.EI3(4))
            TT.SetToolTip(E_m, Sp.EI3(5))
            TT.SetToolTip(E_n, Sp.EI3(6))
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuTsErw.ToolTipText = Sp.A(25)      ' Vergrösserung Formular
            mnuTsFix.ToolTipText = Sp.A(26)      ' Fixieren des Formulars
            mnuTsOK0.ToolTipText = "Fügt den gewählten 3D² Einstich in den Festkörper ein."
            mnuTsOK1.ToolTipText = "Fügt den gewählten 3D² Einstich in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch den gewählten 3D² Einstich."
            mnuTsMin.ToolTipText = Sp.A(27)      ' verkleinern in Minidialog
            mnuTsHilf.ToolTipText = Sp.A(28)

            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        ' Werte aus Registrierungsdatei laden

        Wahl.Cursor = Cursors.Hand

        ' WahlAktive stores W first, because the two loaders that follow both read the variant
        ' from Reg. aktuall is still False here, so the value changes they cause are not validated
        ' or written back.
        WahlAktive(Reg.Lesen(Key, "W"))
        VonRegInEingabeSchreiben()
        EinsichListeEinlesen()

        ' Checking a button here does not write W471, because its handler requires aktuall. A
        ' stored value outside 0 to 3 leaves no button checked.
        Select Case CInt(Reg.Lesen(Key, "W471"))
            Case 0
                E_W_471_1.Checked = True
            Case 1
                E_W_471_2.Checked = True
            Case 2
                E_W_471_3.Checked = True
            Case 3
                E_W_471_4.Checked = True
        End Select

        Select Case CInt(Reg.Lesen(Key, "W472"))
            Case 0
                E_W_472_1.Checked = True
            Case 1
                E_W_472_2.Checked = True
        End Select

        Ha.Checked = CBool(Reg.Lesen("O_EI", "Ha3D"))
        Ma.Checked = CBool(Reg.Lesen("O_EI", "Ma3D"))
        De.Value = Reg.Lesen("O_EI", "De3D")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' Applies the stored Ha and Ma states once; later toggles are handled by their
        ' CheckedChanged handlers.
        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)

        DezimalstellenAnzeigeEinstellen()
        Fenster.Anpassen(Me, Key, 1)
        ' Set last, so that move and value events raised by Fenster.Anpassen and the loaders above
        ' are ignored.
        aktuall = True
    End Sub

    Private Sub Einstich3D_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' Opens the same help page as mnuTsHilf.
        HilfeDateiStart("3d2_einstiche.html")
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        Fenster.WennMöglichSchließen(Me)

    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While the form is fixed through mnuTsFix, ESC does not close it.
        If Not mnuTsFix.Checked Then
            Close()
        End If

    End Sub

    Private Sub Einstich3D_InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves are forwarded only after loading, and not while mnuTsMin minimizes the form,
        ' because that code clears aktuall around the state change.
        If Me.aktuall Then
            Fenster.Schieben(Me)
        End If
    End Sub

    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged

        If Me.aktuall Then
            ' Stored under "O_EI" rather than Key, next to the other shared options Ha3D, Ma3D and
            ' De3D.
            Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
            Fu3D.HilfslinieEinAus(Ha)
        End If

    End Sub

    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged


        If Me.aktuall Then
            Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
            Fu3D.MittellinieEinAus(Ma)
        End If

    End Sub

    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            ' DezimalstellenAnzeigeEinstellen reads the decimals back from Reg rather than from
            ' De, so this write must come first.
            Reg.Schreiben("O_EI", "De3D", De.Value)
            DezimalstellenAnzeigeEinstellen()
        End If
    End Sub

    Private Sub W_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Wahl.DoubleClick
        ' A double click builds with the default WieErstellen of 0, the same as mnuTsOK0.
        Erstellen()

    End Sub

    Private Sub W_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' The clicked item's Tag carries the variant number (1 or 2). WahlAktive stores it before
        ' the table and the values are reloaded for it.
        WahlAktive(e.ClickedItem.Tag)
        EinsichListeEinlesen()
        VonRegInEingabeSchreiben()    'aus Register  für Schreibform

    End Sub

    ''' <summary>
    ''' Sets the checked state and the panel of both variants from one flag array. W values other
    ''' than 1 and 2 leave both variants unchecked and both panels hidden, yet W is still stored.
    ''' aktuall is saved and restored, so this works both during Load, when it is False, and later,
    ''' when it is True.
    ''' </summary>
    Private Sub WahlAktive(ByVal W As Int16)
        Dim aktuallAlt As Boolean
        Dim Beta(1) As Boolean
        aktuallAlt = aktuall
        aktuall = False
        Select Case W
            Case 1
                Beta(0) = True
                BildAnzeigen("EinstichAussen3D.wmf", InfoBild, True, False)
            Case 2
                Beta(1) = True
                BildAnzeigen("EinstichInnen3D.wmf", InfoBild, True, False)
        End Select
        Wahl1.Checked = Beta(0)
        Panel471.Visible = Beta(0)

        Wahl2.Checked = Beta(1)
        Panel472.Visible = Beta(1)

        Reg.Schreiben(Key, "W", W)
        aktuall = aktuallAlt
    End Sub

    Private Sub E_ValueChanged(sender As Object, e As EventArgs) Handles E_d1.ValueChanged,
             E_d2.ValueChanged,
             E_m.ValueChanged,
             E_n.ValueChanged,
             E_F1.ValueChanged,
             E_F2.ValueChanged


        ' The field that changed decides which diameter gives way: an edited d1 corrects d2, an
        ' edited d2 corrects d1, and the other fields only clamp the chamfers. Afterwards all six
        ' values are stored for the current W.
        If Me.aktuall Then
            Dim W As String = Reg.Lesen(Key, "W")
            Select Case sender.name.ToString
                Case "E_d1"
                    EingabeÜberprüfen("d1")
                Case "E_d2"
                    EingabeÜberprüfen("d2")
                Case Else
                    EingabeÜberprüfen()
            End Select
            VonEingabeinRegSchreiben()
        End If

    End Sub

    Private Sub Messen_0_Click(sender As Object, e As EventArgs) Handles Messen_0.Click
        ' Measuring runs only after loading; the target input is passed so the measured value
        ' lands in it.
        If Me.aktuall Then CAD.Eingabe_Messen(Me, E_d1)
    End Sub

    Private Sub Messen_1_Click(sender As Object, e As EventArgs) Handles Messen_1.Click
        If Me.aktuall Then CAD.Eingabe_Messen(Me, E_d2)
    End Sub

    Private Sub Messen_2_Click(sender As Object, e As EventArgs) Handles Messen_2.Click
        If Me.aktuall Then CAD.Eingabe_Messen(Me, E_m)
    End Sub

    Private Sub Messen_3_Click(sender As Object, e As EventArgs) Handles Messen_3.Click
        If Me.aktuall Then CAD.Eingabe_Messen(Me, E_n)
    End Sub

    Private Sub Messen_4_Click(sender As Object, e As EventArgs) Handles Messen_4.Click
        If Me.aktuall Then CAD.Eingabe_Messen(Me, E_F1)
    End Sub

    Private Sub Messen_5_Click(sender As Object, e As EventArgs) Handles Messen_5.Click
        If Me.aktuall Then CAD.Eingabe_Messen(Me, E_F2)
    End Sub

    ''' <summary>
    ''' Keeps the diameters in order for the variant and limits both chamfers. For W=1, d2 must stay
    ''' below d1: with d1=10 and d2 set to 10 from "d2", d1 becomes 10.1; with d2=8 and d1 set to 8
    ''' from "d1", d2 becomes 7.9. For W=2 the rule is reversed, with d2 kept above d1 by 0.1. An
    ''' empty von only applies the chamfer limit.
    ''' </summary>
    Public Sub EingabeÜberprüfen(Optional von As String = "")
        ' Cleared so that the value assignments below do not re-enter E_ValueChanged.
        aktuall = False

        Dim _d1 As Double = E_d1.Value
        Dim _d2 As Double = E_d2.Value
        Dim _m As Double = E_m.Value
        Dim _n As Double = E_n.Value

        Select Case CShort(Reg.Lesen(Key, "W"))

            Case 1
                Select Case von
                    Case "d1"
                        If _d2 >= _d1 Then
                            _d2 = _d1 - 0.1
                        End If

                    Case "d2"
                        If _d2 >= _d1 Then
                            _d1 = _d2 + 0.1
                        End If
                End Select

            Case 2
                Select Case von
                    Case "d1"
                        If _d2 <= _d1 Then
                            _d2 = _d1 + 0.1
                        End If

                    Case "d2"
                        If _d2 <= _d1 Then
                            _d1 = _d2 - 0.1
                        End If
                End Select

        End Select

        ' The limit uses the already corrected diameters. Example: d1=10, d2=8 gives 1.0, so an F1
        ' of 0.1 stays, while an F1 of 2 becomes 1.0. F2 uses the same limit.
        Dim _F1max As Double = Math.Abs(_d1 - _d2) / 2
        If CDbl(E_F1.Value) > _F1max Then
            E_F1.Value = _F1max
        End If
        If CDbl(E_F2.Value) > _F1max Then
            E_F2.Value = _F1max
        End If
        ' If assigning the corrected diameter throws, the field's text is shown red instead of in
        ' WindowText.
        Try
            E_d1.Value = _d1
            E_d1.ForeColor = Color.FromName("WindowText")
        Catch ex As Exception
            E_d1.ForeColor = Color.Red
        End Try
        Try
            E_d2.Value = _d2
            E_d2.ForeColor = Color.FromName("WindowText")
        Catch ex As Exception
            E_d2.ForeColor = Color.Red
        End Try

        aktuall = True

    End Sub

    Private Sub L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L.SelectedIndexChanged

        ' Example: W=2 with W472=1 stores the index under "Lpos_2_1".
        If Me.aktuall Then
            Dim W As Int16 = Reg.Lesen(Key, "W")
            Dim m As String = "Lpos_" & Reg.Lesen(Key, "W").ToString & "_"
            Select Case W
                Case 1
                    m &= Reg.Lesen(Key, "W471").ToString
                Case 2
                    m &= Reg.Lesen(Key, "W472").ToString
            End Select
            Reg.Schreiben(Key, m, L.SelectedIndex)

        End If
        ' Runs outside the aktuall check, so the info text also refreshes when
        ' EinsichListeEinlesen sets the index during loading, even though nothing is stored then.
        InListe()
    End Sub


    Private Sub InfoBild2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild2.Click
        ZoomBildAnzeigen(InfoBild2.Tag, InfoBild2.BackColor, Nothing)
    End Sub

    Private Sub E_W_472_1_CheckedChanged(sender As Object, e As EventArgs) Handles E_W_472_1.CheckedChanged

        ' Both buttons of the group raise CheckedChanged; only the one that became checked stores
        ' its index and reloads the table.
        If Me.aktuall And E_W_472_1.Checked Then
            Reg.Schreiben(Key, "W472", 0)
            EinsichListeEinlesen()
        End If
    End Sub

    Private Sub E_W_472_2_CheckedChanged(sender As Object, e As EventArgs) Handles E_W_472_2.CheckedChanged
        If Me.aktuall And E_W_472_2.Checked Then
            Reg.Schreiben(Key, "W472", 1)
            EinsichListeEinlesen()
        End If
    End Sub

    Private Sub E_W_471_1_CheckedChanged(sender As Object, e As EventArgs) Handles E_W_471_1.CheckedChanged
        If Me.aktuall And E_W_471_1.Checked Then
            Reg.Schreiben(Key, "W471", 0)
            EinsichListeEinlesen()
        End If
    End Sub

    Private Sub E_W_471_2_CheckedChanged(sender As Object, e As EventArgs) Handles E_W_471_2.CheckedChanged
        If Me.aktuall And E_W_471_2.Checked Then
            Reg.Schreiben(Key, "W471", 1)
            EinsichListeEinlesen()
        End If
    End Sub

    Private Sub E_W_471_3_CheckedChanged(sender As Object, e As EventArgs) Handles E_W_471_3.CheckedChanged
        If Me.aktuall And E_W_471_3.Checked Then
            Reg.Schreiben(Key, "W471", 2)
            EinsichListeEinlesen()
        End If
    End Sub

    Private Sub E_W_471_4_CheckedChanged(sender As Object, e As EventArgs) Handles E_W_471_4.CheckedChanged
        If Me.aktuall And E_W_471_4.Checked Then
            Reg.Schreiben(Key, "W471", 3)
            EinsichListeEinlesen()
        End If
    End Sub


    ''' <summary>
    ''' Builds the info text for the selected row. Each " / " in Beschreibung becomes a line break,
    ''' and then four lines pair a header with the row's matching field. Each header is padded with
    ''' dots to six characters, so "d1" with value 10 shows as "  d1....: 10". Both the header and
    ''' the row need at least four "|" fields.
    ''' </summary>
    Private Sub InListe()

        Dim i As Int16, S As String
        i = L.SelectedIndex
        Dim einzel As Array = EinstichListe.DatenZeile(i).ToString.Split("|")
        Dim K As Array = EinstichListe.Überschrift.ToString.Split("|")
        S = EinstichListe.Beschreibung.Replace(" / ", vbCrLf) & vbCrLf &
            "  " & K(0).ToString.PadRight(6, ".") & ": " & einzel(0).ToString.Trim & vbCrLf &
            "  " & K(1).ToString.PadRight(6, ".") & ": " & einzel(1).ToString.Trim & vbCrLf &
            "  " & K(2).ToString.PadRight(6, ".") & ": " & einzel(2).ToString.Trim & vbCrLf &
            "  " & K(3).ToString.PadRight(6, ".") & ": " & einzel(3).ToString.Trim

        InfoText.Text = S
    End Sub

    ''' <summary>
    ''' Copies the first four fields of the selected row into d1, d2, m and n, converting from text;
    ''' F1 and F2 keep their values. aktuall is cleared, so EingabeÜberprüfen does not run on these
    ''' values; they are then stored for the current W.
    ''' </summary>
    Private Sub InEingabe_Click(sender As Object, e As EventArgs) Handles InEingabe.Click
        Dim i As Int16
        i = L.SelectedIndex
        aktuall = False

        Dim einzel As Array = EinstichListe.DatenZeile(i).ToString.Split("|")

        E_d1.Value = einzel(0).ToString.Trim
        E_d2.Value = einzel(1).ToString.Trim
        E_m.Value = einzel(2).ToString.Trim
        E_n.Value = einzel(3).ToString.Trim
        VonEingabeinRegSchreiben()
        aktuall = True
    End Sub


    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        ' The number 0, 1 or 2 reaches Fu3D.erstellenEnde as WieErstellen; the tooltips set in
        ' Load describe these as insert once, insert repeatedly and replace the chosen block.
        Erstellen(0)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub

    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)

    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' The option is stored first because Fenster.Anpassen is handed only the Key.
        If Me.aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If

    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this applies without an aktuall check.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around minimizing, so the resulting Move event is not forwarded to
        ' Fenster.Schieben.
        Me.aktuall = False
        WindowState = FormWindowState.Minimized
        Me.aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("3d2_einstiche.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    Private Sub VonRegInEingabeSchreiben()

        ' W is the text suffix; for example, "2" reads d1_2 through F2_2. aktuall is saved and
        ' restored so the six assignments do not trigger validation or write-back.
        Dim W As String = Reg.Lesen(Key, "W")
        Dim X As Boolean = aktuall
        aktuall = False

        E_d1.Value = Reg.Lesen(Key, "d1_" & W)
        E_d2.Value = Reg.Lesen(Key, "d2_" & W)
        E_m.Value = Reg.Lesen(Key, "m_" & W)
        E_n.Value = Reg.Lesen(Key, "n_" & W)
        E_F1.Value = Reg.Lesen(Key, "F1_" & W)
        E_F2.Value = Reg.Lesen(Key, "F2_" & W)
        aktuall = X

    End Sub
    Private Sub VonEingabeinRegSchreiben()

        ' Writes without an aktuall check; it is called only after the inputs have been validated
        ' or deliberately filled.
        Dim W As String = Reg.Lesen(Key, "W")

        Reg.Schreiben(Key, "d1_" & W, E_d1.Value)
        Reg.Schreiben(Key, "d2_" & W, E_d2.Value)
        Reg.Schreiben(Key, "m_" & W, E_m.Value)
        Reg.Schreiben(Key, "n_" & W, E_n.Value)
        Reg.Schreiben(Key, "F1_" & W, E_F1.Value)
        Reg.Schreiben(Key, "F2_" & W, E_F2.Value)

    End Sub
    Public Sub DezimalstellenAnzeigeEinstellen()

        ' The same value is applied to all six inputs, so they always show the same number of
        ' decimals.
        Dim dezimal As Decimal = Reg.Lesen("O_EI", "De3D")

        E_d1.DecimalPlaces = dezimal
        E_d2.DecimalPlaces = dezimal
        E_m.DecimalPlaces = dezimal
        E_n.DecimalPlaces = dezimal
        E_F1.DecimalPlaces = dezimal
        E_F2.DecimalPlaces = dezimal
    End Sub
    Private Sub Erstellen(Optional WieErstellen As Int16 = 0)

        ' The variant is read once and selects the Art code passed to Einstich: "E1" for 1 and
        ' "E2" for 2. Any other W leaves S empty.
        Dim W As Int16 = CInt(Reg.Lesen(Key, "W"))

        Dim S As String = ""
        Dim I As Int32 = Fu3D.ErstellenStart(Me, mnuTsFix)
        If I <> -1 Then
            ' MlÜs from the shared options is the length the axis line in Einstich extends beyond
            ' each end of the solid.
            Dim MUb As Double = Reg.Lesen("O_EI", "MlÜs")

            Select Case W
                Case 1
                    S = Einstich(MUb, "E1")
                Case 2
                    S = Einstich(MUb, "E2")
            End Select

            ' Both CAD parameters are set after the geometry is built and just before the result
            ' is handed on.
            CAD.ParameterSet("OSMODE", 0)
            CAD.ParameterSet("3DOSMODE", 8)
            Fu3D.erstellenEnde(Me, WieErstellen, S, I)
        End If


    End Sub

    Private Sub EinsichListeEinlesen()

        ' Daten aus der Liste in einem Array EinstichenListe auslesen und dazugehörende Bilder laden. 

        Dim aktuallAlt As Boolean = aktuall
        ' Cleared so that clearing L and setting its index do not store a row position and do not
        ' retrigger the radio handlers.
        aktuall = False

        Dim Nummer, W As Int16
        Dim Pos As String

        W = Reg.Lesen(Key, "W")
        ' Builds the same Lpos key as L_SelectedIndexChanged, for example "Lpos_1_3" for W=1 with
        ' W471=3.
        Pos = "Lpos_" & Reg.Lesen(Key, "W").ToString & "_"
        Select Case W
            Case 1
                Pos &= Reg.Lesen(Key, "W471").ToString
                Select Case CInt(Reg.Lesen(Key, "W471"))
                    Case 0
                        EinstichListe = EinstichListen("DIN471")
                        BildAnzeigen("3D_O_DIN471.wmf", InfoBild2, True, False)
                    Case 1
                        EinstichListe = EinstichListen("DIN471-S")
                        BildAnzeigen("3D_O_DIN471-S.wmf", InfoBild2, True, False)
                    Case 2
                        EinstichListe = EinstichListen("DIN471-S06")
                        BildAnzeigen("3D_O_DIN471-S06.wmf", InfoBild2, True, False)
                    Case 3
                        EinstichListe = EinstichListen("DIN471-S30")
                        BildAnzeigen("3D_O_DIN471-S30.wmf", InfoBild2, True, False)
                End Select
                ' The hint on E_d1 differs per variant.
                TT.SetToolTip(E_d1, Sp.EI3(7))

            Case 2
                Pos &= Reg.Lesen(Key, "W472").ToString
                Select Case CInt(Reg.Lesen(Key, "W472"))
                    Case 0
                        EinstichListe = EinstichListen("DIN472")
                        BildAnzeigen("3D_O_DIN472.wmf", InfoBild2, True, False)
                    Case 1
                        EinstichListe = EinstichListen("DIN472-S")
                        BildAnzeigen("3D_O_DIN472-S.wmf", InfoBild2, True, False)

                End Select

                TT.SetToolTip(E_d1, Sp.EI3(8))


        End Select

        ' Rows in Daten are separated by "♪"; each row's fields are separated by "|".
        EinstichListe.DatenZeile = EinstichListe.Daten.Split("♪")

        L.Items.Clear()
        For Nummer = 0 To EinstichListe.DatenZeile.Length - 1
            Dim einzel As Array = EinstichListe.DatenZeile(Nummer).ToString.Split("|")
            ' ersten Wert als Bezeichnung in die Liste eines Comboboxes eingtragen
            L.Items.Add(einzel(0))
        Next
        ' Setting the index raises L_SelectedIndexChanged, which, with aktuall False, only
        ' refreshes the info text via InListe.
        L.SelectedIndex = Reg.Lesen(Key, Pos)

        aktuall = aktuallAlt
    End Sub


    ''' <summary>
    ''' Builds the solid from the current inputs and returns the StrXdata string. In Punkt, columns
    ''' 0 to 2 hold a point, with column 2 varied along the axis, and column 3 holds a half
    ''' diameter. Each point is used as a region or circle by AddRegion and AddCircle.
    ''' </summary>
    Private Function Einstich(ByVal MUb As Double, ByVal Art As String) As String
        Dim Winkel As Double
        Dim d_1 As Double
        Dim d_1h As Double
        Dim d_2 As Double
        Dim d_2h As Double
        Dim m As Double
        Dim n As Double
        Dim F2 As Double
        Dim F1 As Double
        Dim Punkt(11, 3) As Double
        Dim ERG As String

        CAD.StatusAnzeige(Sp.EI3(0), False, True)
        Winkel = GradInBogenmass(45)

        d_1 = E_d1.Value
        d_1h = d_1 / 2
        d_2 = E_d2.Value
        d_2h = d_2 / 2
        m = E_m.Value
        n = E_n.Value
        F1 = E_F1.Value
        F2 = E_F2.Value


        Dim Eins As Object = Nothing
        Dim EinsS As Object
        Dim EinsSpitze As Object

        ERG = Nothing

        ' Variant 1 carves the solid by subtraction and variant 2 builds it by union; the chamfer
        ' tapers have opposite signs in the two variants.
        Select Case CInt(Reg.Lesen(Key, "W"))
            Case 1
                Punkt(0, 0) = 0
                Punkt(0, 1) = 0
                Punkt(0, 2) = 0

                Punkt(1, 0) = Punkt(0, 0)
                Punkt(1, 1) = Punkt(0, 1)
                Punkt(1, 2) = Punkt(0, 2)
                Punkt(1, 3) = d_1h + 1

                Punkt(2, 0) = Punkt(0, 0)
                Punkt(2, 1) = Punkt(0, 1)
                Punkt(2, 2) = Punkt(0, 2)
                Punkt(2, 3) = d_2h

                Punkt(3, 0) = Punkt(0, 0)
                Punkt(3, 1) = Punkt(0, 1)
                Punkt(3, 2) = Punkt(0, 2)
                Punkt(3, 3) = d_1h

                Punkt(4, 0) = Punkt(0, 0)
                Punkt(4, 1) = Punkt(0, 1)
                Punkt(4, 2) = Punkt(2, 2) - n
                Punkt(4, 3) = d_1h - F2

                Punkt(5, 0) = Punkt(0, 0)
                Punkt(5, 1) = Punkt(0, 1)
                Punkt(5, 2) = Punkt(2, 2) - n - m
                Punkt(5, 3) = d_1h - F1

                Punkt(6, 0) = Punkt(0, 0)
                Punkt(6, 1) = Punkt(0, 1)
                Punkt(6, 2) = Punkt(0, 2) + MUb

                Punkt(7, 0) = Punkt(0, 0)
                Punkt(7, 1) = Punkt(0, 1)
                Punkt(7, 2) = Punkt(0, 2) - n - m - F1 - MUb

                Punkt(8, 0) = Punkt(0, 0)
                Punkt(8, 1) = Punkt(0, 1)
                Punkt(8, 2) = Punkt(0, 2) - n + F2
                Punkt(8, 3) = d_1h

                Punkt(9, 0) = Punkt(0, 0)
                Punkt(9, 1) = Punkt(0, 1)
                Punkt(9, 2) = Punkt(0, 2) - n
                Punkt(9, 3) = d_2h

                Punkt(10, 0) = Punkt(0, 0)
                Punkt(10, 1) = Punkt(0, 1)
                Punkt(10, 2) = Punkt(0, 2) - n - m
                Punkt(10, 3) = d_2h

                Punkt(11, 0) = Punkt(0, 0)
                Punkt(11, 1) = Punkt(0, 1)
                Punkt(11, 2) = Punkt(0, 2) - n - m - F1
                Punkt(11, 3) = d_1h

                ' Example: d1=10, d2=8, n=0.6, m=0.9 and F1=0.1 give radii of 6 and 4, each
                ' extruded by -1.6. Subtracting the inner cylinder leaves a ring between radius 4
                ' and radius 6.
                Eins = CAD.AddExtruded(CAD.AddRegion(Punkt, 1, 1), -n - m - F1, 0)

                EinsSpitze = CAD.AddExtruded(CAD.AddRegion(Punkt, 2, 2), -n - m - F1, 0)
                Eins = CAD.Subtraction3D(Eins, EinsSpitze)

                'Bohrung
                If n > 0 Then
                    ' With n above zero, a radius-d_1h cylinder of depth n-F2 is removed from the
                    ' start of the ring.
                    EinsSpitze = CAD.AddExtruded(CAD.AddRegion(Punkt, 3, 3), -n + F2, 0)
                    Eins = CAD.Subtraction3D(Eins, EinsSpitze)
                End If
                ' Fase 45° am Teil d_2h
                If F1 <> 0 Then
                    ' The chamfer cut at the far end starts at depth n+m with a radius of d_1h-F1,
                    ' extruded by -F1 with a 45° taper.
                    EinsSpitze = CAD.AddExtruded(CAD.AddRegion(Punkt, 5, 5), -F1, -Winkel)
                    Eins = CAD.Subtraction3D(Eins, EinsSpitze)
                End If
                ' Fase 45° am Teil d_1h
                If F2 <> 0 Then
                    EinsSpitze = CAD.AddExtruded(CAD.AddRegion(Punkt, 4, 4), F2, -Winkel)
                    Eins = CAD.Subtraction3D(Eins, EinsSpitze)
                End If
                'nur zur Information
                Layer.NummerSeiteErstellenSetzen(5, "3E", False, True, True)
                ' The axis line runs from +MUb to -(n+m+F1)-MUb. With the example values and
                ' MUb=2, that is from 2 to -3.6.
                CAD.AddLine(Punkt, 6, 7, 0, 0)
                Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)

                CAD.AddCircle(Punkt, 8)
                If F2 <> 0 Then CAD.AddCircle(Punkt, 9)
                ' Point 9 is reused after its first circle, at radius d_2h, to draw a second
                ' circle at radius d_1h-F2 at the same depth. Point 10 is reused the same way with
                ' d_1h-F1.
                Punkt(9, 3) = d_1h - F2
                CAD.AddCircle(Punkt, 9)
                If F2 <> 0 Then CAD.AddCircle(Punkt, 10)
                Punkt(10, 3) = d_1h - F1
                CAD.AddCircle(Punkt, 10)
                CAD.AddCircle(Punkt, 11)
                ' The finished solid goes on layer BIM_SUBTRACT.
                Eins.Layer = "BIM_SUBTRACT"
                ' The label is built as "ø" d1 "x" "ø" d2 "x" m, for example "ø10xø8x0.9". The six
                ' named values are followed by nine empty slots, each carrying -1.0.
                ERG = StrXdata(Art, Sp.EI3(11), "ø" & d_1.ToString & "x" & "ø" & d_2.ToString & "x" & m.ToString,
                               "", "d1", d_1, "d2", d_2, "m", m, "n", n, "F1", F1, "F2", F2,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0)
            Case 2
                Punkt(0, 0) = 0
                Punkt(0, 1) = 0
                Punkt(0, 2) = 0

                Punkt(1, 0) = Punkt(0, 0)
                Punkt(1, 1) = Punkt(0, 1)
                Punkt(1, 2) = Punkt(0, 2)
                Punkt(1, 3) = d_1h

                Punkt(2, 0) = Punkt(0, 0)
                Punkt(2, 1) = Punkt(0, 1)
                Punkt(2, 2) = Punkt(0, 2) - n
                Punkt(2, 3) = d_2h

                Punkt(3, 0) = Punkt(0, 0)
                Punkt(3, 1) = Punkt(0, 1)
                Punkt(3, 2) = Punkt(0, 2) - n - m
                Punkt(3, 3) = d_1h + F1

                Punkt(4, 0) = Punkt(0, 0)
                Punkt(4, 1) = Punkt(0, 1)
                Punkt(4, 2) = Punkt(0, 2) - n
                Punkt(4, 3) = d_1h + F2

                Punkt(6, 0) = Punkt(0, 0)
                Punkt(6, 1) = Punkt(0, 1)
                Punkt(6, 2) = Punkt(0, 2) + MUb

                Punkt(7, 0) = Punkt(0, 0)
                Punkt(7, 1) = Punkt(0, 1)
                Punkt(7, 2) = Punkt(0, 2) - n - m - F1 - MUb

                Punkt(8, 0) = Punkt(0, 0)
                Punkt(8, 1) = Punkt(0, 1)
                Punkt(8, 2) = Punkt(0, 2) - n
                Punkt(8, 3) = d_2h

                Punkt(9, 0) = Punkt(0, 0)
                Punkt(9, 1) = Punkt(0, 1)
                Punkt(9, 2) = Punkt(0, 2) - n - m
                Punkt(9, 3) = d_2h

                Punkt(10, 0) = Punkt(0, 0)
                Punkt(10, 1) = Punkt(0, 1)
                Punkt(10, 2) = Punkt(8, 2) + F2
                Punkt(10, 3) = d_1h

                Punkt(11, 0) = Punkt(0, 0)
                Punkt(11, 1) = Punkt(0, 1)
                Punkt(11, 2) = Punkt(9, 2) - F1
                Punkt(11, 3) = d_1h

                ' The base is a radius-d_2h disc starting at depth n with thickness m; with n
                ' above zero, a radius-d_1h disc of depth n is united in front of it.
                Eins = CAD.AddExtruded(CAD.AddRegion(Punkt, 2, 2), -m, 0)

                'Flansch
                If n > 0 Then
                    EinsS = CAD.AddExtruded(CAD.AddRegion(Punkt, 1, 1), -n, 0)
                    Eins = CAD.Union3D(Eins, EinsS)
                End If
                ' Fase 45° am Teil d_2h
                If F1 <> 0 Then
                    ' The chamfer solids start at radii d_1h+F1 and d_1h+F2 and are united with a
                    ' positive 45° taper.
                    EinsS = CAD.AddExtruded(CAD.AddRegion(Punkt, 3, 3), -F1, Winkel)
                    Eins = CAD.Union3D(Eins, EinsS)
                End If
                ' Fase 45° am Teil d_1h
                If F2 <> 0 Then
                    EinsS = CAD.AddExtruded(CAD.AddRegion(Punkt, 4, 4), F2, Winkel)
                    Eins = CAD.Union3D(Eins, EinsS)
                End If
                'nur zur Information
                Layer.NummerSeiteErstellenSetzen(5, "3E", False, True, True)
                CAD.AddLine(Punkt, 6, 7, 0, 0)

                Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)
                CAD.AddCircle(Punkt, 8)
                CAD.AddCircle(Punkt, 9)
                ' Points 8 and 9 first give circles at radius d_2h and are then reused at radii
                ' d_1h+F2 and d_1h+F1.
                Punkt(8, 3) = d_1h + F2
                CAD.AddCircle(Punkt, 8)
                Punkt(9, 3) = d_1h + F1
                CAD.AddCircle(Punkt, 9)
                If F2 <> 0 Then CAD.AddCircle(Punkt, 10)
                If F1 <> 0 Then CAD.AddCircle(Punkt, 11)
                Eins.Layer = "BIM_SUBTRACT"
                ERG = StrXdata(Art, Sp.EI3(12), "ø" & d_1.ToString & "x" & "ø" & d_2.ToString & "x" & m.ToString, "",
                               "d1", d_1, "d2", d_2, "m", m, "n", n, "F1", F1, "F2", F2,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0,
                               "", -1.0)

        End Select

        Einstich = ERG
    End Function
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, Wahl.MouseMove,
            Wahl1.MouseMove, Wahl2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
            mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, L.MouseMove

        ' Mouse movement over the form, its menus or L passes the current focus state to
        ' Fenster.InVordergrund.
        Fenster.InVordergrund(Me, ContainsFocus)

    End Sub

End Class
End Namespace
