' Drives a window for choosing a compression or tension spring in one of six variants, with wire
' diameter, mean diameter, length and number of coils entered by hand, measured in the CAD drawing
' or copied from a list row. Every setting is kept through Reg under the form's Key, while the
' options mM, vZ, mB, mH and iSch share the O_EI section. The flag aktuall stays False through
' Load and becomes True only after Shown has read the list, so change handlers do nothing while
' controls are being filled. The validators also clear it while they correct values, so their own
' assignments don't re-enter them. WahlAktive switches between the compression panel DF and the
' tension panel ZF, and rereads the list only when the spring kind D or Z changes.
Imports System.ComponentModel
Namespace ZendeRo_Win_25
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code "

    Public WithEvents FilterEin As System.Windows.Forms.CheckBox
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOk2 As System.Windows.Forms.ToolStripButton
#End Region

    Private Sub Federn_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim mmx As Array
        Dim n, WahlNr, TypA As Short

        ' Variants 3 and 4 are offered only when ProgArtWahl is 1 or 2; any other value leaves
        ' their enabled state as it is.
        Select Case Programm.ProgArtWahl
            Case 0 '"Die Druck- und ZugfederArt
                WahlA3.Enabled = False : WahlA4.Enabled = False
            Case 1, 2
                WahlA3.Enabled = True : WahlA4.Enabled = True
        End Select

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The four window size limits are written on every load, replacing whatever was stored
        ' under these names.
        Reg.Schreiben(Key, "Wmin", 300)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 520)
        Reg.Schreiben(Key, "Hmax", 600)

        Reg.Vorgabe(Key, "WahlA", 1)
        ' Wire diameters are kept as text with a decimal comma, the same form as the combo entries
        ' below, while the other sizes are numeric.
        Reg.Vorgabe(Key, "D_d", "1,00")
        Reg.Vorgabe(Key, "D_Dm", 10)
        Reg.Vorgabe(Key, "D_Lg", 20)
        Reg.Vorgabe(Key, "D_n", "5")
        Reg.Vorgabe(Key, "Z_d", "1,00")
        Reg.Vorgabe(Key, "Z_Dm", 10)
        Reg.Vorgabe(Key, "Z_Lg", 40)
        Reg.Vorgabe(Key, "Z_n", "4")
        Reg.Vorgabe(Key, "Z_G", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        TypA = CShort(Int(Reg.Lesen(Key, "WahlA")))
        Reg.Vorgabe(Key, "FilterEin", 0)

        Reg.Vorgabe(Key, "NGZ", False)

        Reg.Vorgabe(Key, "SuchEingabe", "?")

        '--------------------------------------------------------------------------------
        Text = Fed(0) & Programm.Überschrift
        mM.Text = A(1)
        vZ.Text = A(0)
        mB.Text = A(2)
        mH.Text = A(4)
        iSch.Text = A(7)
        FilterEin.Text = Wälz(16)
        SuchEingabe.Text = Reg.Lesen(Key, "SuchEingabe")

        'Alle Konstruktionselement Forms sind versteckt und werden über die Liste aufgerufen
        Visible = False
        '---------------------------------------------------------------------------------------------------
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            WahlA1.ToolTipText = Fed(1)
            WahlA2.ToolTipText = Fed(2)
            WahlA3.ToolTipText = Fed(3)
            WahlA4.ToolTipText = Fed(4)
            WahlA5.ToolTipText = Fed(7)
            WahlA6.ToolTipText = Fed(8)
            TT.SetToolTip(D_md, A(8))
            TT.SetToolTip(D_mL, A(8))
            TT.SetToolTip(D_n, Fed(5))
            TT.SetToolTip(Z_n, Fed(5))
            TT.SetToolTip(InfoBild, A(67))
            mnuTsOK0.ToolTipText = "Fügt die gewählte Feder ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte Feder mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Feder."

            mnuTsErw.ToolTipText = A(25)
            mnuTsFix.ToolTipText = A(26)
            mnuTsMin.ToolTipText = A(27)
            mnuTsHilf.ToolTipText = A(28)
            mnuTsAus.ToolTipText = A(29)

            TT.SetToolTip(InfoBild, A(67))
        Else
            'Kein Formular "X" und Fixieren der Werkzeugleiste
            ControlBox = False
            TT.Active = False
        End If
        '---------------------------------------------------------------------------------------------------
        mmx = "0,10|0,12|0,16|0,20|0,25|0,30|0,32|0,40|0,50|0,55|0,60|0,63|0,70|0,75|0,80|0,90|1,00|1,10|1,20|1,25|1,30|1,40|1,50|1,60|1,75|1,80|2,00|2,20|2,25|2,30|2,35|2,40|2,50|2,70|2,80|2,90|3,00|3,10|3,20|3,30|3,60|4,00|4,50|5,00|5,50|5,80|6,00|6,30|6,50|7,00|8,00|9,00|10,00|11,00|12,00|14,00|15,00|16,00|18,00|20,00".Split(CChar("|"))
        ' Tension springs offer their own, shorter set of wire diameters.
        Dim DirektorZug As Array = "0,20|0,25|0,32|0,36|0,40|0,45|0,50|0,55|0,63|0,70|0,80|0,90|1,00|1,10|1,25|1,30|1,40|1,50|1,60|1,80|2,00|2,20|2,50|2,80|3,00|3,20|3,60|4,00|4,50".Split(CChar("|"))

        WahlA.Cursor = Cursors.Hand
        mM.Checked = Reg.Lesen("O_EI", "mM")
        vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mB.Checked = Reg.Lesen("O_EI", "mB")
        mH.Checked = Reg.Lesen("O_EI", "mH")
        iSch.Checked = Reg.Lesen("O_EI", "iSch")

        NurGanzeSpalte.Text = Wälz(15)
        '----------------------------------------------------Druckfeder
        For n = 0 To mmx.Length - 1
            D_d.Items.Add(mmx(n))
        Next n
        ' Restoring values here raises the change handlers, but aktuall is still False, so nothing
        ' is validated or saved until the form is shown.
        D_d.Text = Reg.Lesen(Key, "D_d")
        D_Dm.Value = Reg.Lesen(Key, "D_Dm")
        D_Lg.Value = Reg.Lesen(Key, "D_Lg")
        D_n.Value = Reg.Lesen(Key, "D_n")
        '-----------------------------------------------------Zugfeder
        For n = 0 To DirektorZug.Length - 1
            Z_d.Items.Add(DirektorZug(n))
        Next n
        Z_d.Text = Reg.Lesen(Key, "Z_d")
        Z_Dm.Value = Reg.Lesen(Key, "Z_Dm")
        Z_Lg.Value = Reg.Lesen(Key, "Z_Lg")
        Z_n.Value = Reg.Lesen(Key, "Z_n")

        FilterEin.Checked = Reg.Lesen(Key, "FilterEin")
        NurGanzeSpalte.Checked = Reg.Lesen(Key, "NGZ")

        WahlNr = CShort(Reg.Lesen(Key, "WahlA"))
        ' WahlAktive unchecks every variant item, so the matching one is checked again below; the
        ' list isn't read here because aktuall is still False.
        WahlAktive(WahlNr)
        If WahlNr = 1 Then WahlA1.Checked = True
        If WahlNr = 2 Then WahlA2.Checked = True
        If WahlNr = 3 Then WahlA3.Checked = True
        If WahlNr = 4 Then WahlA4.Checked = True
        If WahlNr = 4 Then WahlA4.Checked = True
        If WahlNr = 5 Then WahlA5.Checked = True
        If WahlNr = 6 Then WahlA6.Checked = True

        FederAnzeigeGragAK()

        mM.Checked = Reg.Lesen("O_EI", "mM") : vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mB.Checked = Reg.Lesen("O_EI", "mB") : mH.Checked = Reg.Lesen("O_EI", "mH")
        iSch.Checked = Reg.Lesen("O_EI", "iSch")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fenster.Anpassen(Me, Key, 1)


    End Sub

    Private Sub Federn_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The list is read before aktuall becomes True, so selection events raised while it fills
        ' don't overwrite the stored row position.
        FederListeeinLesen()
        aktuall = True
    End Sub

    Private Sub Federn_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("federn.htm")
    End Sub

    Private Sub Form_Closed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ESC.Click
        ' With the toolbar fixed (TsFix), the ESC button doesn't close the window.
        If mnuTsFix.Checked Then Exit Sub
        Close()
    End Sub
    '----------------------------------------------------- Fenster Movement
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves during startup are ignored; after Shown each move goes to Fenster.Schieben.
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click

        Dim x1 As String = CStr(InfoBild.Tag)
        Fu.ZoomBildAnzeigen(x1, InfoBild.BackColor, Nothing)
    End Sub
    '======Druckfeder===================================================================
    '------------------------------------------------------------Eingabe Messen und Werte prüfen
    Private Sub D_d_SelectedValueChanged(sender As Object, e As EventArgs) Handles D_d.SelectedValueChanged
        If aktuall Then DruckEingabePrüfen()
    End Sub
    Private Sub D_Dm_ValueChanged(sender As Object, e As EventArgs) Handles D_Dm.ValueChanged
        If aktuall Then DruckEingabePrüfen()
    End Sub
    Private Sub D_Lg_ValueChanged(sender As Object, e As EventArgs) Handles D_Lg.ValueChanged
        If aktuall Then DruckEingabePrüfen()
    End Sub
    Private Sub D_n_ValueChanged(sender As Object, e As EventArgs) Handles D_n.ValueChanged
        If aktuall Then DruckEingabePrüfen()
    End Sub
    ''' <summary>
    ''' Enforces the compression spring limits in order: mean diameter at least 3 × d, length at
    ''' least 4 × d, coils at most Fix(length / d) − 1, saving each value. Each check uses the
    ''' values just corrected before it. Example: d = 1,00, Dm = 2, length = 3, n = 5 gives Dm = 3
    ''' and length = 4; then Fix(4 / 1) = 4, so n becomes 3.
    ''' </summary>
    Private Sub DruckEingabePrüfen()
        Dim d, dm, Länge, Feder_Länge, Windungen As Single
        Dim Aktuall1 As Boolean = aktuall
        ' Cleared so that the corrections below, which raise ValueChanged again, don't recurse
        ' into this method; the earlier state is restored at the end, also after an error.
        aktuall = False
        '----------------------------------------------
        Try
        d = CSng(D_d.Text)
        ' Saved with two decimals in the current culture's number format.
        Reg.Schreiben(Key, "D_d", String.Format("{0:N2}", d))
        dm = CSng(D_Dm.Value)
        If d * 3 > dm Then D_Dm.Value = CDec(d * 3)
        Reg.Schreiben(Key, "D_Dm", D_Dm.Value)
        '----------------------------------------------
        Länge = CSng(D_Lg.Value)
        Feder_Länge = d * 4
        If Feder_Länge > Länge Then D_Lg.Value = CDec(d * 4)
        Reg.Schreiben(Key, "D_Lg", D_Lg.Value)
        '----------------------------------------------
        Windungen = Fix(CSng(D_Lg.Value) / d)
        If Windungen - 1 < D_n.Value Then D_n.Value = CDec(Windungen - 1)
        ' Fix drops any fraction, so the coil count is stored as a whole number.
        Reg.Schreiben(Key, "D_n", Fix(D_n.Value))
        Catch ex As Exception
            ' Reached when the diameter text isn't a number or a corrected value falls outside a
            ' NumericUpDown's Minimum..Maximum range; values saved before the error stay stored.
            MsgBox("Überlauf: Korregieren Sie die Eingabe!", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, Me.Text)
        End Try
        aktuall = Aktuall1
    End Sub
    Private Sub D_md_Click(sender As Object, e As EventArgs) Handles D_md.Click
        ' Measuring works only once the form is active.
        If Not aktuall Then Exit Sub
        CAD.Eingabe_Messen(Me, D_Dm)
        Reg.Schreiben(Key, "D_Dm", D_Dm.Value)
        DruckEingabePrüfen()
    End Sub
    Private Sub D_mL_Click(sender As Object, e As EventArgs) Handles D_mL.Click
        If Not aktuall Then Exit Sub
        CAD.Eingabe_Messen(Me, D_Lg)
        Reg.Schreiben(Key, "D_Lg", D_Lg.Value)
        DruckEingabePrüfen()
    End Sub
    '================ Zugfeder=============================== Eingabe messsen und werte prüfen
    Private Sub Z_d_SelectedValueChanged(sender As Object, e As EventArgs) Handles Z_d.SelectedValueChanged
        If aktuall Then ZugEingabePrüfen()
    End Sub
    Private Sub Z_Dm_ValueChanged(sender As Object, e As EventArgs) Handles Z_Dm.ValueChanged
        If aktuall Then ZugEingabePrüfen()
    End Sub
    Private Sub Z_Lg_ValueChanged(sender As Object, e As EventArgs) Handles Z_Lg.ValueChanged
        If aktuall Then ZugEingabePrüfen()
    End Sub
    Private Sub Z_n_SelectedValueChanged(sender As Object, e As EventArgs) Handles Z_n.ValueChanged
        If aktuall Then ZugEingabePrüfen(True)
    End Sub

    ''' <summary>
    ''' Enforces the tension spring limits: mean diameter at least 3 × d, length at least 2 × Dm +
    ''' d, and length matching 2 × Dm + d × (n − 1). With LängePrüfen, passed when the coil count
    ''' changed, a short length grows to fit the coils; otherwise the coil count shrinks to fit the
    ''' length. Example: d = 1, Dm = 10, n = 4 needs 23; with length 22 and LängePrüfen the length
    ''' becomes 23, without it n becomes Fix((22 − 20) / 1) + 1 = 3.
    ''' </summary>
    Private Sub ZugEingabePrüfen(Optional LängePrüfen As Boolean = False)
        Dim d, dm, Feder_Länge, Windungen As Single
        Dim Aktuall1 As Boolean = aktuall
        aktuall = False
        Try
            '----------------------------------------------------------Durchmesser
            d = CSng(Z_d.Text)
            ' Z_d is saved before any check, while Dm, length and coils are saved only after all
            ' checks pass.
            Reg.Schreiben(Key, "Z_d", String.Format("{0:N2}", d))
            dm = CSng(Z_Dm.Value)
            If d * 3 > dm Then Z_Dm.Value = CDec(d * 3)
            '-----------------------------------------------------------Feder Länge
            Feder_Länge = CSng(CDbl(Z_Dm.Value * 2) + Z_d.Text)
            If Feder_Länge > Z_Lg.Value Then Z_Lg.Value = Feder_Länge
            '-----------------------------------------------------------Windungen
            Feder_Länge = CSng(CType(Z_Dm.Value * 2, Double) + CDbl(Z_d.Text * CDbl(Z_n.Value - 1)))
            If LängePrüfen Then
                If CSng(Z_Lg.Value) < Feder_Länge Then Z_Lg.Value = Feder_Länge
            Else
                ' A result of zero or less means the length can't hold the current coils.
                Windungen = CSng(Z_Lg.Value) - Feder_Länge
                '----------------------------------------------------------Windungen
                If Windungen <= 0 Then
                    ' Solves 2 × Dm + d × (n − 1) ≤ length for n and takes the largest whole n; at
                    ' equal length n stays the same.
                    Z_n.Value = CDec(Fix(CDbl(Z_Lg.Value - Z_Dm.Value * 2) / Z_d.Text) + 1)
                End If
            End If
            Reg.Schreiben(Key, "Z_Dm", Z_Dm.Value)
            Reg.Schreiben(Key, "Z_Lg", Z_Lg.Value)
            Reg.Schreiben(Key, "Z_n", Z_n.Value)
        Catch ex As Exception
            MsgBox("Überlauf: Korregieren Sie die Eingabe!", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, Me.Text)
        End Try
        aktuall = Aktuall1
    End Sub
    Private Sub Z_md_Click(sender As Object, e As EventArgs) Handles Z_md.Click
        ' Runs without an aktuall check; the measured mean diameter is saved, then validated,
        ' which may still change it.
        CAD.Eingabe_Messen(Me, Z_Dm)
        Reg.Schreiben(Key, "Z_Dm", Z_Dm.Value)
        ZugEingabePrüfen()
    End Sub

    Private Sub Z_G0_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G0.CheckedChanged
        ' Both the button being unchecked and the one being checked raise CheckedChanged; only the
        ' checked one acts. The orientation is stored as index 0 to 3 for the buttons Z_G0, Z_G90,
        ' Z_G180 and Z_G270, not in degrees.
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 0)
            FederAnzeigeGragAK()
        End If
    End Sub

    Private Sub Z_G90_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G90.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 1)
            FederAnzeigeGragAK()
        End If
    End Sub

    Private Sub Z_G180_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G180.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 2)
            FederAnzeigeGragAK()
        End If
    End Sub

    Private Sub Z_G270_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G270.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 3)
            FederAnzeigeGragAK()
        End If
    End Sub
    '----------------------------------------------------------Wahl rot link  ModulAuswahlMenue
    Private Sub WahlA_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles WahlA.MouseDoubleClick
        Erstellen(0)
    End Sub
    '----------------------------------------------------------------------Menü Wahl Feder
    Private Sub WahlA_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles WahlA.ItemClicked
        ' The clicked item's Tag carries the variant number and is converted to Short for
        ' WahlAktive.
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' nr must be 1 to 6, because DmLg is assigned only for those and the Enabled lines below read
    ''' it. Variants 3 and 4 get a two-element False array that disables mH, vZ and iSch; only
    ''' variant 5 enables iSch.
    ''' </summary>
    Private Sub WahlAktive(nr As Short)
        WahlA1.Checked = False : WahlA2.Checked = False : WahlA3.Checked = False
        WahlA4.Checked = False : WahlA5.Checked = False : WahlA6.Checked = False
        Reg.Schreiben(Key, "WahlA", nr)
        Dim DmLg() As Boolean
        Select Case nr
            Case 1 : DmLg = {True, False}
            Case 2 : DmLg = {True, False}
            Case 3 : ReDim DmLg(1)
            Case 4 : ReDim DmLg(1)
            Case 5 : DmLg = {True, True}
            Case 6 : DmLg = {True, False}
        End Select
        mH.Enabled = DmLg(0)
        vZ.Enabled = DmLg(0)
        iSch.Enabled = DmLg(1)

        Select Case nr
            Case 1
                DF.Visible = True : ZF.Visible = False
                Fu.BildAnzeigen("FedernDruck_01.png", InfoBild, True, False)
                ' The list is reread only after startup and only when switching kinds: variants 1,
                ' 3 and 5 share the D list, and 2, 4 and 6 the Z list.
                If aktuall And ListeFederArtEingelesen <> "D" Then FederListeeinLesen()
                ListeFederArtEingelesen = "D"
            Case 3, 5
                DF.Visible = True : ZF.Visible = False
                Fu.BildAnzeigen("FedernDruck_02.wmf", InfoBild, True, False)
                If aktuall And ListeFederArtEingelesen <> "D" Then FederListeeinLesen()
                ListeFederArtEingelesen = "D"
            Case 2
                DF.Visible = False : ZF.Visible = True
                Fu.BildAnzeigen("FedernZug_01.wmf", InfoBild, True, False)
                If aktuall And ListeFederArtEingelesen <> "Z" Then FederListeeinLesen()
                ListeFederArtEingelesen = "Z"
            Case 4, 6
                DF.Visible = False : ZF.Visible = True
                Fu.BildAnzeigen("FedernZug_02.wmf", InfoBild, True, False)
                If aktuall And ListeFederArtEingelesen <> "Z" Then FederListeeinLesen()
                ListeFederArtEingelesen = "Z"
        End Select
    End Sub
    '=========================================================
    Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged
        ' These options are stored in the shared O_EI section, not under this form's Key.
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub
    Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub
    Private Sub mB_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mB.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mB", mB.Checked)
    End Sub
    Private Sub mH_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mH.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mH", mH.Checked)
    End Sub
    Private Sub iSch_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles iSch.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "iSch", iSch.Checked)
    End Sub

    Private Sub FilterEin_CheckedChanged(sender As Object, e As EventArgs) Handles FilterEin.CheckedChanged
        If aktuall = False Then Exit Sub
        ' The filter state is saved before the list is reread.
        Reg.Schreiben(Key, "FilterEin", FilterEin.Checked)
        FederListeeinLesen()
    End Sub


    Private Sub SuchEingabe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SuchEingabe.KeyPress
        ' Only Enter (character 13) applies the search text; the timer is stopped before the text
        ' is saved and the list reread.
        If e.KeyChar <> Chr(13) Then Exit Sub
        TimerEingabe.Stop()
        Reg.Schreiben(Key, "SuchEingabe", SuchEingabe.Text)
        FederListeeinLesen()
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        If L1.SelectedRows.Count = 0 Then Exit Sub

        ' The row index is stored per spring kind, as L1Pos_D or L1Pos_Z, so each list keeps its
        ' own position.
        If aktuall Then Reg.Schreiben(Key, "L1Pos_" & ListeFederArtEingelesen.ToString, L1.SelectedRows(0).Index)

    End Sub

    ''' <summary>
    ''' Copies the selected row into the inputs: for D, cells 1 to 4 hold d, Dm, length and coils;
    ''' for Z, cells 1, 2, 4 and 5 hold d, Dm, coils and length, and cell 3 the angle. Each
    ''' assignment raises its control's change handler, so validation runs after every field with
    ''' the values set so far.
    ''' </summary>
    Private Sub L1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L1.MouseDoubleClick
        Dim Rz As DataGridViewRow
        If L1.SelectedRows.Count = 0 Then Exit Sub
        Rz = L1.SelectedRows(0)
        Select Case ListeFederArtEingelesen
            Case "D"
                D_d.Text = CStr(Rz.Cells(1).Value.ToString.Trim)
                D_Dm.Value = CDec(Rz.Cells(2).Value)
                D_Lg.Value = CDec(Rz.Cells(3).Value)
                D_n.Value = CDec(Rz.Cells(4).Value)

            Case "Z"
                Z_d.Text = Rz.Cells(1).Value
                Z_Dm.Value = CDec(Rz.Cells(2).Value)
                ' The coil count is truncated and set before the length, so ZugEingabePrüfen(True)
                ' may first lengthen the old length before the row's length is applied.
                Z_n.Value = CDec(Fix(Rz.Cells(4).Value))
                Z_Lg.Value = CDec(Fu.StringInDouble(Rz.Cells(5).Value))
                ' Angle text other than 0, 90, 180 or 270 leaves the current orientation
                ' unchanged.
                Select Case Rz.Cells(3).Value.ToString
                    Case "0" : Z_G0.Checked = True
                    Case "90" : Z_G90.Checked = True
                    Case "180" : Z_G180.Checked = True
                    Case "270" : Z_G270.Checked = True
                End Select
        End Select
    End Sub
End Class
End Namespace
