Namespace ZendeRo_Win_25
''' <summary>
''' Asked at start when windows are pinned (O_EI\FixListe is not empty, Fenster.FixÖffnen). OK opens
''' the pinned windows of the list again, at their pinned places, and then the overview; Aus opens
''' only the overview, as FixÖffnen does when nothing is pinned. The windows are started once the
''' dialog has closed, because Fenster.Starten closes every open window that is not pinned.
''' </summary>
Public Class FensterLayoutStart
    Inherits System.Windows.Forms.Form

    Private Wiederherstellen As Boolean

    Private components As System.ComponentModel.IContainer
    Public WithEvents Info As Label
    Public WithEvents Liste As ListBox
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton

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
    ''' Designer part, written in code.
    ''' </summary>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Info = New Label()
        Liste = New ListBox()
        mnuTS = New ToolStrip()
        mnuTsOK0 = New ToolStripButton()
        mnuTsAus = New ToolStripButton()
        mnuTS.SuspendLayout()
        SuspendLayout()

        Info.AutoSize = True
        Info.Location = New Point(10, 10)
        Info.Name = "Info"
        Info.Text = "Fixierte Fenster wieder öffnen?"

        Liste.Location = New Point(10, 32)
        Liste.Name = "Liste"
        Liste.Size = New Size(240, 108)

        mnuTS.AutoSize = False
        mnuTS.Dock = DockStyle.Bottom
        mnuTS.GripStyle = ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New ToolStripItem() {mnuTsOK0, mnuTsAus})
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New Padding(2)
        mnuTS.RenderMode = ToolStripRenderMode.Professional
        mnuTS.Size = New Size(260, 42)

        mnuTsOK0.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        mnuTsOK0.ImageScaling = ToolStripItemImageScaling.None
        mnuTsOK0.ImageTransparentColor = Color.White
        mnuTsOK0.Name = "mnuTsOK0"
        mnuTsOK0.Text = "OK"

        mnuTsAus.Alignment = ToolStripItemAlignment.Right
        mnuTsAus.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        mnuTsAus.ImageTransparentColor = Color.White
        mnuTsAus.Name = "mnuTsAus"

        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(260, 192)
        Controls.AddRange(New Control() {Info, Liste, mnuTS})
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "FensterLayoutStart"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "FensterLayoutStart"
        TopMost = True
        mnuTS.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    ''' <summary>
    ''' The keys of the pinned windows, as Fenster.FixInListe stores them: "|Z_BO||M_MU|".
    ''' </summary>
    Private Shared Function FixSchlüssel() As String()
        Return CStr(Reg.Lesen("O_EI", "FixListe")).Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' The name of a window as the overview shows it (ÜbersichtEinstellen: the first text of the
    ''' window's section), by its key; M_PG and M_ZA_ZRA, opened from Profile and Zahnrad, by their
    ''' titles. A key without a name stays as it is.
    ''' </summary>
    Private Shared Function FensterName(Schlüssel As String) As String
        Dim Namen As New Dictionary(Of String, String) From {
            {"UE", Sp.Ues(0)}, {"Z_BO", Sp.Bo(0)}, {"Z_GE", Sp.Ge(0)}, {"Z_NU", Sp.Nu(0)}, {"Z_SE", Sp.Se(0)}, {"Z_EI", Sp.Eins(0)},
            {"Z_MI", Sp.Lin(0)}, {"Z_SR", Sp.SRA(0)}, {"Z_RA", Sp.Rad(0)}, {"Z_FA", Sp.Fas(0)},
            {"3_BO", Sp.BO3(0)}, {"3_GE", Sp.GE3(0)}, {"3_GZ", Sp.GZ3(0)}, {"3_NT", Sp.NT3(0)}, {"3_SE", Sp.SE3(0)}, {"3_EI", Sp.EI3(0)},
            {"3_TE", Sp.TE3(0)}, {"3_FS", Sp.FR3(0)}, {"3_RA", Sp.RA3(0)}, {"3_ZB", Sp.ZE3(0)}, {"3_BB", Sp.BB3(0)}, {"3_GC", Sp.GC3(0)},
            {"S_OF", Sp.OFZ(0)}, {"S_TE", Sp.Text(0)}, {"S_FL", Sp.FLT(0)}, {"S_SC", Sp.Schw(0)}, {"S_KS", Sp.Ka(0)}, {"S_FS", Sp.Fre(0)},
            {"S_RA", Sp.Rae(0)}, {"S_ZB", Sp.Zen(0)}, {"B_TB", Sp.BT(0)}, {"B_TO", Sp.Tol(0)}, {"B_TL", Sp.Tol(22)},
            {"M_SC", Sp.Sch(0)}, {"M_SSI", Sp.SSI(0)}, {"M_MU", Sp.Mu(0)}, {"M_SI", Sp.SI(0)}, {"M_SA", Sp.SA(0)}, {"M_SS", Sp.SS(0)},
            {"M_GS", Sp.GS(0)}, {"M_SR", Sp.SiRi(0)}, {"M_FE", Sp.Fed(0)}, {"M_PR", Sp.Pro(0)}, {"M_KU", Sp.Wälz(0)}, {"M_BZ", Sp.BZ(0)},
            {"M_ZA", Sp.ZA(0)}, {"M_PG", Sp.Pro(32)}, {"M_ZA_ZRA", Sp.ZAA(0)},
            {"V_NE", Sp.ND(0)}, {"V_RA", Sp.Ra(0)}, {"V_AN", Sp.An(0)}, {"V_OE", Sp.ZPv(0)}, {"V_DE", Sp.DE(0)},
            {"V_PO", Sp.PosER(0)}, {"V_ST", Sp.PosSt(0)}, {"P_BS", Sp.BuS(0)}, {"P_TE", Sp.Te(0)}, {"P_ER", Sp.ER(0)}, {"P_SV", Sp.SV(0)},
            {"P_CN", Sp.CNC(0)}, {"P_AL", Sp.ATT(0)}, {"P_DE", Sp.Des(0)}, {"P_BK", Sp.BKS(0)},
            {"O_LA", Sp.La(0)}, {"O_LS", Sp.LS(0)}, {"O_EI", Sp.EiSt(0)}, {"O_MA", Sp.Mass(0)}, {"O_RE", Sp.Ref(0)}, {"O_PE", Sp.PosEi(0)}}
        Return If(Namen.ContainsKey(Schlüssel), Namen(Schlüssel), Schlüssel)
    End Function

    Private Sub FensterLayoutStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Wiederherstellen = False
        Text = "Fensterlayout" & Programm.Überschrift
        Liste.Items.Clear()
        ' The list only shows the names; OK reopens the windows by the keys of FixSchlüssel.
        Liste.Items.AddRange(FixSchlüssel().Select(AddressOf FensterName).ToArray())
        mnuTS.Cursor = Cursors.Hand
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Wiederherstellen = True
        DialogResult = DialogResult.OK
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' A pinned window reads TsFix again in its Load and keeps its place; the overview comes last,
    ''' so its start leaves the pinned windows open.
    ''' </summary>
    Private Sub FensterLayoutStart_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Wiederherstellen Then
            For Each Schlüssel As String In FixSchlüssel()
                Fenster.Starten(Schlüssel, "")
            Next
        End If
        Fenster.Starten("UE", "")
    End Sub
End Class
End Namespace
