Namespace ZendeRo_Win_25
''' <summary>
''' The frame of the windows whose own work the program does not hold yet (Bohrungen, Senkungen,
''' ...): each opens with its Fenster key, is placed and closes like the other windows and does
''' no more. A window passes its key and its caption, a text of the language file. Windows with
''' their own content (Referenzliste, TaEm, Profil_Gehrung) also pass their size, add their
''' controls to SC1.Panel1 and their buttons to mnuTS, and fill them in Füllen.
''' </summary>
Public Class LeeresFenster
    Inherits System.Windows.Forms.Form

    Private ReadOnly FensterKey As String
    Private ReadOnly Titel As Func(Of String)
    Private ReadOnly Größe As Size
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

    Protected Sub New(Key As String, Titel As Func(Of String), Optional Breite As Integer = 300, Optional Höhe As Integer = 120)
        FensterKey = Key
        Me.Titel = Titel
        Größe = New Size(Breite, Höhe)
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
        SC1.SuspendLayout()
        mnuTS.SuspendLayout()
        SuspendLayout()

        SC1.Dock = DockStyle.Fill
        SC1.FixedPanel = FixedPanel.Panel1
        SC1.IsSplitterFixed = True
        SC1.Name = "SC1"
        SC1.Panel1.BackColor = Color.FromArgb(240, 240, 240)
        SC1.Panel2Collapsed = True

        mnuTS.AutoSize = False
        mnuTS.Dock = DockStyle.Bottom
        mnuTS.GripStyle = ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New ToolStripItem() {mnuTsAus, mnuTsMin, mnuTsFix})
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New Padding(2)
        mnuTS.RenderMode = ToolStripRenderMode.Professional
        mnuTS.Size = New Size(Größe.Width, 42)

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
        ClientSize = Größe
        Controls.Add(ESC)
        Controls.Add(SC1)
        Controls.Add(mnuTS)
        FormBorderStyle = FensterArt
        MaximizeBox = False
        MinimizeBox = False
        Name = Me.GetType().Name
        StartPosition = FormStartPosition.Manual
        Text = Me.GetType().Name
        SC1.ResumeLayout(False)
        mnuTS.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(FensterKey, "L", 0)
        Reg.Vorgabe(FensterKey, "T", 0)
        Reg.Vorgabe(FensterKey, "Wmin", Größe.Width + 8)
        Reg.Vorgabe(FensterKey, "Hmin", Größe.Height + 30)
        Reg.Vorgabe(FensterKey, "TsFix", False)

        Text = Titel() & Programm.Überschrift
        Füllen()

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
        mnuTsFix.Checked = Reg.Lesen(FensterKey, "TsFix")
        mnuTS.Cursor = Cursors.Hand

        Fenster.Anpassen(Me, FensterKey, FensterArt)

        aktuall = True
    End Sub

    ''' <summary>
    ''' Fills the window's own content while Load runs, before the window is placed.
    ''' </summary>
    Protected Overridable Sub Füllen()
    End Sub

    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Shown with ShowDialog (Profil_Gehrung) it returns to its caller, which stays open.
        If Not Modal Then Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' Fenster.Schieben stores the new place under the window's key (L, T).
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
        Reg.Schreiben(FensterKey, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, FensterKey, FensterArt)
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
End Class
End Namespace
