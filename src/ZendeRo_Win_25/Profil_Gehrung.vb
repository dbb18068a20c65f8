Namespace ZendeRo_Win_25
''' <summary>
''' Mitre dialog of the profiles (Fenster key "M_PG"). Profile.8.vb shows it with ShowDialog when
''' a profile is replaced with a mitre (OK3) and, after OK, reads AKGehrung, WIUn and WiRi under
''' M_PG. Its caption is the tooltip of that button (Sp.Pro(32)).
''' </summary>
Public Class Profil_Gehrung
    Inherits System.Windows.Forms.Form

    Public Const Key As String = "M_PG"
    ''' <summary>
    ''' Set at the end of Load. Fenster.Anpassen clears it while it places the window, so the Move
    ''' handler stores no interim position.
    ''' </summary>
    Public aktuall As Boolean
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Fenster reads SC1, mnuTsFix, Key and aktuall late bound, so they are Public.
    ''' </summary>
    Public WithEvents SC1 As SplitContainer
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents ESC As Button
    Friend WithEvents TT As ToolTip
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents WIUn As NumericUpDown
    Friend WithEvents WIUnT As Label
    Public WithEvents WiRi0 As RadioButton
    Public WithEvents WiRi1 As RadioButton
    Public WithEvents WiRi2 As RadioButton
    Public WithEvents WiRi3 As RadioButton
    Public WithEvents WiRi4 As RadioButton

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Designer part, written in code. SC1 fills the window above the toolbar; its Panel2 stays
    ''' collapsed, because the window has no expanded view (Fenster.Anpassen collapses it too).
    ''' ESC is a zero-size CancelButton, so the Escape key reaches ESC_Click.
    ''' </summary>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        SC1 = New SplitContainer()
        mnuTS = New ToolStrip()
        mnuTsAus = New ToolStripButton()
        mnuTsMin = New ToolStripButton()
        mnuTsFix = New ToolStripButton()
        ESC = New Button()
        TT = New ToolTip(components)
        mnuTsOK0 = New ToolStripButton()
        WIUn = New NumericUpDown()
        WIUnT = New Label()
        WiRi0 = New RadioButton()
        WiRi1 = New RadioButton()
        WiRi2 = New RadioButton()
        WiRi3 = New RadioButton()
        WiRi4 = New RadioButton()
        SC1.SuspendLayout()
        mnuTS.SuspendLayout()
        SuspendLayout()

        SC1.Dock = DockStyle.Fill
        SC1.FixedPanel = FixedPanel.Panel1
        SC1.IsSplitterFixed = True
        SC1.Name = "SC1"
        SC1.Panel1.BackColor = Color.FromArgb(240, 240, 240)
        SC1.Panel2Collapsed = True

        WIUnT.AutoSize = True
        WIUnT.Location = New Point(10, 14)
        WIUnT.Name = "WIUnT"
        WIUnT.Text = "Winkel °"
        WIUn.DecimalPlaces = 1
        WIUn.Location = New Point(90, 10)
        WIUn.Maximum = 89.9D
        WIUn.Name = "WIUn"
        WIUn.Size = New Size(70, 20)
        ' Profile.8.vb (Tauschen Gehrung) reads the index of the checked button as WiRi: 0 keeps the
        ' part, 1 and 3 turn it about Y, 2 and 4 about X, each pair with opposite signs.
        WiRi0.AutoSize = True
        WiRi0.Location = New Point(10, 44)
        WiRi0.Name = "WiRi0"
        WiRi0.Text = "keine"
        WiRi1.AutoSize = True
        WiRi1.Location = New Point(66, 44)
        WiRi1.Name = "WiRi1"
        WiRi1.Text = "Y −"
        WiRi2.AutoSize = True
        WiRi2.Location = New Point(122, 44)
        WiRi2.Name = "WiRi2"
        WiRi2.Text = "X +"
        WiRi3.AutoSize = True
        WiRi3.Location = New Point(178, 44)
        WiRi3.Name = "WiRi3"
        WiRi3.Text = "Y +"
        WiRi4.AutoSize = True
        WiRi4.Location = New Point(234, 44)
        WiRi4.Name = "WiRi4"
        WiRi4.Text = "X −"
        SC1.Panel1.Controls.AddRange(New Control() {WIUnT, WIUn, WiRi0, WiRi1, WiRi2, WiRi3, WiRi4})

        mnuTsOK0.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOK0.Image = My.Resources.Resources.mnuGehrungEin
        mnuTsOK0.ImageScaling = ToolStripItemImageScaling.None
        mnuTsOK0.ImageTransparentColor = Color.White
        mnuTsOK0.Name = "mnuTsOK0"
        mnuTsOK0.Text = "OK"

        mnuTS.AutoSize = False
        mnuTS.Dock = DockStyle.Bottom
        mnuTS.GripStyle = ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New ToolStripItem() {mnuTsOK0, mnuTsAus, mnuTsMin, mnuTsFix})
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New Padding(2)
        mnuTS.RenderMode = ToolStripRenderMode.Professional
        mnuTS.Size = New Size(300, 42)

        mnuTsAus.Alignment = ToolStripItemAlignment.Right
        mnuTsAus.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        mnuTsAus.ImageTransparentColor = Color.White
        mnuTsAus.Name = "mnuTsAus"

        mnuTsMin.Alignment = ToolStripItemAlignment.Right
        mnuTsMin.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        mnuTsMin.ImageTransparentColor = Color.White
        mnuTsMin.Name = "mnuTsMin"

        mnuTsFix.Alignment = ToolStripItemAlignment.Right
        mnuTsFix.CheckOnClick = True
        mnuTsFix.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        mnuTsFix.ImageTransparentColor = Color.White
        mnuTsFix.Name = "mnuTsFix"

        ESC.DialogResult = DialogResult.Cancel
        ESC.Name = "ESC"
        ESC.Size = New Size(0, 0)
        ESC.TabStop = False

        TT.IsBalloon = True

        AutoScaleMode = AutoScaleMode.Font
        CancelButton = ESC
        ClientSize = New Size(300, 80)
        Controls.Add(ESC)
        Controls.Add(SC1)
        Controls.Add(mnuTS)
        FormBorderStyle = FensterArt
        MaximizeBox = False
        MinimizeBox = False
        Name = "Profil_Gehrung"
        StartPosition = FormStartPosition.Manual
        Text = "Profil_Gehrung"
        SC1.ResumeLayout(False)
        mnuTS.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 308)
        Reg.Vorgabe(Key, "Hmin", 110)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "WIUn", 45)
        Reg.Vorgabe(Key, "WiRi", 1)

        Text = Sp.Pro(32) & Programm.Überschrift
        WIUn.Value = CDec(Reg.Lesen(Key, "WIUn"))
        Richtungen()(CInt(Reg.Lesen(Key, "WiRi"))).Checked = True

        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        mnuTS.Cursor = Cursors.Hand

        Fenster.Anpassen(Me, Key, FensterArt)

        aktuall = True
    End Sub

    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Shown with ShowDialog it returns to Profile, which stays open.
        If Not Modal Then Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' Fenster.Schieben stores the new place under Key (L, T).
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    ''' <summary>
    ''' A pinned window (mnuTsFix checked) stays open on Escape.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If mnuTsFix.Checked = False Then Close()
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Cleared while minimizing so the Move events this causes are not passed to
        ' Fenster.Schieben.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

    Private Function Richtungen() As RadioButton()
        Return {WiRi0, WiRi1, WiRi2, WiRi3, WiRi4}
    End Function

    ''' <summary>
    ''' Writes the mitre for Profile.8.vb: WIUn the angle in degrees, WiRi the direction and
    ''' AKGehrung the text appended to the part's dimension (TP.Maß), empty when no mitre is chosen.
    ''' </summary>
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Dim Richtung As Integer = Array.FindIndex(Richtungen(), Function(R) R.Checked)
        Reg.Schreiben(Key, "WIUn", CDbl(WIUn.Value))
        Reg.Schreiben(Key, "WiRi", Richtung)
        Reg.Schreiben(Key, "AKGehrung", If(Richtung = 0, "", " Gehrung " & CDbl(WIUn.Value) & "°"))
        DialogResult = DialogResult.OK
        If Not Modal Then Close()
    End Sub
End Class
End Namespace
