' Prepares a form for inserting a profile or beam. On load, it passes a value for each setting
' under Key to Reg.Vorgabe and sets the captions from the Sp tables. It then configures the
' tooltips and control box according to a stored setting and restores the inputs, checkboxes and
' toolbar states with Reg.Lesen. Once the form has been shown, it fills the browser, gives L the
' focus and sets aktuall. ESC closes the form only while mnuTsFix is unchecked.
Option Strict Off
Option Explicit On
Imports System.ComponentModel

Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form

    Public WithEvents Messen_2 As System.Windows.Forms.Button
    Public WithEvents Messen_0 As System.Windows.Forms.Button
    Public WithEvents Messen_1 As System.Windows.Forms.Button
    Public WithEvents Messen_3 As System.Windows.Forms.Button
    Public WithEvents Messen_4 As System.Windows.Forms.Button
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton
    Public WithEvents iSch As System.Windows.Forms.CheckBox
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOk2 As System.Windows.Forms.ToolStripButton

    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Every key read back from Key later in this method (Ein_0 to Ein_4, TsErw, TsFix) goes
        ' through Reg.Vorgabe first, so these calls come before those reads.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 365)
        Reg.Vorgabe(Key, "Wmax", 700)
        Reg.Vorgabe(Key, "Hmin", 665)
        Reg.Vorgabe(Key, "Hmax", 665)
        Reg.Vorgabe(Key, "Ein_0", 20)
        Reg.Vorgabe(Key, "Ein_1", 10)
        Reg.Vorgabe(Key, "Ein_2", 30)
        Reg.Vorgabe(Key, "Ein_3", 25)
        Reg.Vorgabe(Key, "Ein_4", 5)
        Reg.Vorgabe(Key, "Lkey", "US0101")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' ReDim with upper bound 2 creates three elements, indices 0 to 2, and each is then set to
        ' 0.
        ReDim KorrekturDrehPunkt(2)
        KorrekturDrehPunkt(0) = 0
        KorrekturDrehPunkt(1) = 0
        KorrekturDrehPunkt(2) = 0

        Text = Sp.Pro(0) & Programm.Überschrift
        Text_6.Text = Sp.Pro(2)
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mB.Text = Sp.A(2)
        mH.Text = Sp.A(4)
        iSch.Text = Sp.A(7)

        Visible = False

        ' A true "mTT" value under "O_EI" turns on the control box and the tooltips and shows
        ' mnuStVideo. Otherwise, all three are turned off or hidden. All five Messen buttons share
        ' the same tooltip text, Sp.A(8).
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(Messen_0, Sp.A(8))
            TT.SetToolTip(Messen_1, Sp.A(8))
            TT.SetToolTip(Messen_2, Sp.A(8))
            TT.SetToolTip(Messen_3, Sp.A(8))
            TT.SetToolTip(Messen_4, Sp.A(8))
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsOK3.ToolTipText = Sp.Pro(32)

            TT.SetToolTip(BrowserMGT, Sp.A(108))

            ' These three tooltips are fixed German strings, while the others come from the Sp
            ' tables.
            mnuTsOK0.ToolTipText = "Fügt das gewählte Profil\Träger ein."
            mnuTsOK1.ToolTipText = "Fügt das gewählte Profil\Träger mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch das gewählte Profil\Träger."

            mnuTsOK4.ToolTipText = Sp.Pro(33)

            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuStVideo.Visible = True


        Else
            ControlBox = False
            TT.Active = False
            mnuStVideo.Visible = False

        End If


        ' With Option Strict Off, each value returned by Reg.Lesen is converted implicitly when it
        ' is assigned to Value.
        Eingabe_0.Value = Reg.Lesen(Key, "Ein_0")
        Eingabe_1.Value = Reg.Lesen(Key, "Ein_1")
        Eingabe_2.Value = Reg.Lesen(Key, "Ein_2")
        Eingabe_3.Value = Reg.Lesen(Key, "Ein_3")
        Eingabe_4.Value = Reg.Lesen(Key, "Ein_4")

        ' These checkbox states are read from the "O_EI" section rather than from Key.
        mM.Checked = Reg.Lesen("O_EI", "mM")
        vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mB.Checked = Reg.Lesen("O_EI", "mB")
        mH.Checked = Reg.Lesen("O_EI", "mH")
        iSch.Checked = Reg.Lesen("O_EI", "iSch")

        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' This runs after all inputs and checkboxes are restored, and before Fenster.Anpassen
        ' receives Key and 4.
        BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 45, BrowserMGT, True)

        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs in Shown rather than Load, so the browser fills after the form appears. L then gets
        ' focus, AnzeigeAK runs, and aktuall becomes True last.
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        aktuall = True
    End Sub

    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("profile.htm")
    End Sub


    Private Sub Form_Closed(ByVal eventSender As System.Object, ByVal eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While mnuTsFix is checked, the ESC click returns early and the form stays open.
        If mnuTsFix.Checked Then Exit Sub

        Me.Close()

    End Sub
End Class
End Namespace
