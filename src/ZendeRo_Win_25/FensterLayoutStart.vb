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

    Private Sub FensterLayoutStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Wiederherstellen = False
        Text = "Fensterlayout" & Programm.Überschrift
        Liste.Items.Clear()
        Liste.Items.AddRange(FixSchlüssel())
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
