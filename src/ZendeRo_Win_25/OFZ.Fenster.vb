' Windows form for surface-finish symbols. On load it seeds stored settings under Key, fills its
' combo boxes and tooltips with text from Sp, and restores the saved tab, selections and check
' boxes through the *AK helpers. The aktuall flag stays False until loading ends, so Move and
' tab-change events raised during setup are ignored. Afterwards, tab changes are written back to
' the settings, moves are passed to Fenster.Schieben, and ESC closes the form only when mnuTsFix
' is unchecked.
Imports System.ComponentModel

Imports ZendeRo_Win_25.Definitionen

Namespace ZendeRo_Win_25
Partial Friend Class OFZ
    Inherits System.Windows.Forms.Form

    Public WithEvents GenEin3 As ComboBox
    Public WithEvents GenEinAk2 As CheckBox
    Public WithEvents GenEinAk1 As CheckBox
    Public WithEvents GenEinAk4 As CheckBox
    Public WithEvents GenEinAk0 As CheckBox
    Public WithEvents GenEinAk3 As CheckBox
    Public WithEvents GenEin4 As ComboBox
    Public WithEvents mnuTMassStab As ToolStripButton
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton

    Private Sub OFZ_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The four size limits use Reg.Schreiben rather than Reg.Vorgabe, unlike every other entry
        ' in this block.
        Reg.Schreiben(Key, "Wmin", 450)
        Reg.Schreiben(Key, "Wmax", 645)
        Reg.Schreiben(Key, "Hmin", 380)
        Reg.Schreiben(Key, "Hmax", 400)
        Reg.Vorgabe(Key, "TAB", 0)
        Reg.Vorgabe(Key, "Wahl", "1|0|0|0|0|0|0|0|1|0|1|0|0")
        Reg.Vorgabe(Key, "W1", 0)
        Reg.Vorgabe(Key, "W2", 0)
        Reg.Vorgabe(Key, "W3", 0)
        Reg.Vorgabe(Key, "W4", 0)
        Reg.Vorgabe(Key, "TextHöhe", 0)
        Reg.Vorgabe(Key, "GenWahl", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "GenEin_0", "0,8")
        Reg.Vorgabe(Key, "GenEin_1", "1,6")
        Reg.Vorgabe(Key, "GenEin_2", "0,5")
        ' This default is the same text as the first item added to GenEin3 below.
        Reg.Vorgabe(Key, "GenEin_3", Sp.OFZ(15))
        Reg.Vorgabe(Key, "GenEin_4", "Rz6,3")
        Reg.Vorgabe(Key, "GenEinAK_0", 0)
        Reg.Vorgabe(Key, "GenEinAK_1", 0)
        Reg.Vorgabe(Key, "GenEinAK_2", 0)
        Reg.Vorgabe(Key, "GenEinAK_3", 0)
        Reg.Vorgabe(Key, "GenEinAK_4", 0)

        Text = Sp.OFZ(0) & Programm.Überschrift

        Tab1.ToolTipText = Sp.OFZ(10)
        Tab2.ToolTipText = Sp.OFZ(11)
        Tab3.ToolTipText = Sp.OFZ(12)
        Tab4.ToolTipText = Sp.OFZ(13)
        Tab5.ToolTipText = Sp.OFZ(14)

        GenEin3.Items.Add(Sp.OFZ(15))
        GenEin3.Items.Add(Sp.OFZ(16))
        GenEin3.Items.Add(Sp.OFZ(17))
        GenEin3.Items.Add(Sp.OFZ(18))
        GenEin3.Items.Add(Sp.OFZ(19))
        GenEin3.Items.Add(Sp.OFZ(20))
        GenEin3.Items.Add(Sp.OFZ(21))
        GenEin3.Items.Add(Sp.OFZ(22))
        GenEin3.Items.Add(Sp.OFZ(23))
        GenEin3.Items.Add(Sp.OFZ(24))
        GenEin3.Items.Add(Sp.OFZ(25))
        GenEin4.Items.Add("Rz")
        GenEin4.Items.Add("Rt")
        GenEin4.Items.Add("Ra")
        GenEin4.Items.Add("Rmax")
        ' Both combo boxes get their items before their stored texts are assigned.
        GenEin0.Text = Reg.Lesen(Key, "GenEin_0")
        GenEin1.Text = Reg.Lesen(Key, "GenEin_1")
        GenEin2.Text = Reg.Lesen(Key, "GenEin_2")
        GenEin3.Text = Reg.Lesen(Key, "GenEin_3")
        GenEin4.Text = Reg.Lesen(Key, "GenEin_4")

        ' The form is kept hidden while its controls are filled and restored.
        Visible = False

        ' Tooltips and the control box depend on the shared O_EI/mTT setting. When it is false,
        ' the TT component is deactivated and none of the tooltip texts below are assigned.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(GenEinAk0, Sp.OFZ(37))
            TT.SetToolTip(GenEinAk1, Sp.OFZ(38))
            TT.SetToolTip(GenEinAk2, Sp.OFZ(39))
            TT.SetToolTip(GenEinAk3, Sp.OFZ(40))
            TT.SetToolTip(GenEinAk4, Sp.OFZ(41))
            GenWahl0.ToolTipText = Sp.OFZ(10)
            GenWahl1.ToolTipText = Sp.OFZ(11)
            GenWahl2.ToolTipText = Sp.OFZ(12)
            Wahl_1_0.ToolTipText = Sp.OFZ(2)
            Wahl_1_1.ToolTipText = Sp.OFZ(3)
            Wahl_1_2.ToolTipText = Sp.OFZ(4)
            Wahl_1_3.ToolTipText = Sp.OFZ(5)
            Wahl_1_4.ToolTipText = Sp.OFZ(6)
            Wahl_1_5.ToolTipText = Sp.OFZ(7)
            Wahl_1_6.ToolTipText = Sp.OFZ(8)
            Wahl_1_7.ToolTipText = Sp.OFZ(9)
            Wahl_2_0.ToolTipText = Sp.OFZ(26)
            Wahl_2_1.ToolTipText = Sp.OFZ(27)
            Wahl_3_0.ToolTipText = Sp.OFZ(28)
            Wahl_3_1.ToolTipText = Sp.OFZ(29)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsOK0.ToolTipText = "Fügt das gewählte Oberflächenzeichen ein."
            mnuTsOK1.ToolTipText = "Fügt das gewählte Oberflächenzeichen mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch das gewählte Oberflächenzeichen."
            mnuTMassStab.ToolTipText = Sp.Mass(7) & vbCrLf & Sp.Mass(8)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        TabAK()
        ' Assigning SelectedIndex can raise SelectedIndexChanged. Because aktuall is still False,
        ' the handler neither writes TAB back nor calls TabAK a second time.
        Tab.SelectedIndex = Reg.Lesen(Key, "TAB")

        W1AK()
        W1.Cursor = Cursors.Hand
        W2AK()
        W2.Cursor = Cursors.Hand
        W3AK()
        W3.Cursor = Cursors.Hand
        W4AK()
        W4.Cursor = Cursors.Hand
        GenWahlAK()
        GenWahl.Cursor = Cursors.Hand
        WahlAK()
        Wahl.Cursor = Cursors.Hand

        ' The check boxes are restored from the settings before GenEingabeAK runs.
        GenEinAk0.Checked = Reg.Lesen(Key, "GenEinAK_0")
        GenEinAk1.Checked = Reg.Lesen(Key, "GenEinAK_1")
        GenEinAk2.Checked = Reg.Lesen(Key, "GenEinAK_2")
        GenEinAk3.Checked = Reg.Lesen(Key, "GenEinAK_3")
        GenEinAk4.Checked = Reg.Lesen(Key, "GenEinAK_4")
        GenEingabeAK()
        mnuTS.Cursor = Cursors.Hand
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' SC takes the scale that Fu.MassStab produces for the scale button.
        SC = Fu.MassStab(mnuTMassStab)
        Fenster.Anpassen(Me, Key, 1)

        ' This is set last, so Move and tab events raised before this point skip Fenster.Schieben
        ' and the settings write.
        aktuall = True
    End Sub
    Private Sub OFZ_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked

        Fu.HilfeDateiStart("oberflachenzeichen.htm")

    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' With mnuTsFix checked, ESC leaves the form open.
        If Not mnuTsFix.Checked Then Close()
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves that happen during loading are skipped until aktuall is True.
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Tab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab.SelectedIndexChanged
        If aktuall Then
            ' The new tab index is saved first, then TabAK refreshes for the selected tab.
            Reg.Schreiben(Key, "TAB", Tab.SelectedIndex)
            TabAK()
        End If
    End Sub


End Class
End Namespace
