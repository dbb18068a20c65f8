Namespace ZendeRo_Win_25
''' <summary>
''' Tablet emulator (Fenster key "P_TE"). The tablet itself is not in the program yet; the window
''' holds the tablet menus (the *.MNU files in Pfad\Vorlagen, where the online library puts the
''' TE downloads), lists them in B and opens their editor mnuEditor, which reads Menü, TopMost,
''' DatenEinlesen, EditMenü and B. The active menu is stored as TaEm\MENUNamen.
''' </summary>
Public Class TaEm
    Inherits System.Windows.Forms.Form

    Public Const Key As String = "P_TE"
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

    Public Structure MenüDatei
        Public Namen As String
        Public TextPfad As String
    End Structure

    Public Structure MenüDateien
        ''' <summary>
        ''' Anzahl is kept apart from the array length; with no menu Datei still holds one empty entry.
        ''' </summary>
        Public Datei() As MenüDatei
        Public Anzahl As Short
        Public aktiv As Short
    End Structure

    ''' <summary>
    ''' Menü.Datei(Menü.aktiv) is the menu file that mnuEditor edits.
    ''' </summary>
    Public Menü As MenüDateien
    Public WithEvents B As ListBox
    Public WithEvents mnuTsEditor As ToolStripButton
    Public WithEvents mnuTsOnlBib As ToolStripButton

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
        B = New ListBox()
        mnuTsEditor = New ToolStripButton()
        mnuTsOnlBib = New ToolStripButton()
        SC1.SuspendLayout()
        mnuTS.SuspendLayout()
        SuspendLayout()

        SC1.Dock = DockStyle.Fill
        SC1.FixedPanel = FixedPanel.Panel1
        SC1.IsSplitterFixed = True
        SC1.Name = "SC1"
        SC1.Panel1.BackColor = Color.FromArgb(240, 240, 240)
        SC1.Panel2Collapsed = True

        ' Owner drawn, so B.Refresh shows a new Menü.aktiv in bold.
        B.Dock = DockStyle.Fill
        B.DrawMode = DrawMode.OwnerDrawFixed
        B.IntegralHeight = False
        B.Name = "B"
        SC1.Panel1.Controls.Add(B)

        mnuTsEditor.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsEditor.Image = My.Resources.Resources.mnuTsEditor
        mnuTsEditor.ImageTransparentColor = Color.White
        mnuTsEditor.Name = "mnuTsEditor"
        mnuTsOnlBib.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOnlBib.Image = My.Resources.Resources.mnuTsOnlBib
        mnuTsOnlBib.ImageTransparentColor = Color.White
        mnuTsOnlBib.Name = "mnuTsOnlBib"

        mnuTS.AutoSize = False
        mnuTS.Dock = DockStyle.Bottom
        mnuTS.GripStyle = ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New ToolStripItem() {mnuTsEditor, mnuTsOnlBib, mnuTsAus, mnuTsMin, mnuTsFix})
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New Padding(2)
        mnuTS.RenderMode = ToolStripRenderMode.Professional
        mnuTS.Size = New Size(260, 42)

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
        ClientSize = New Size(260, 260)
        Controls.Add(ESC)
        Controls.Add(SC1)
        Controls.Add(mnuTS)
        FormBorderStyle = FensterArt
        MaximizeBox = False
        MinimizeBox = False
        Name = "TaEm"
        StartPosition = FormStartPosition.Manual
        Text = "TaEm"
        SC1.ResumeLayout(False)
        mnuTS.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 268)
        Reg.Vorgabe(Key, "Hmin", 290)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.Te(0) & Programm.Überschrift
        DatenEinlesen()
        EditMenü(True)

        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuTsEditor.ToolTipText = Sp.Te(48)
            mnuTsOnlBib.ToolTipText = Sp.OB(0)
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
        Fenster.WennMöglichSchließen(Me)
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

    ''' <summary>
    ''' Reads the menu files anew (any *.MNU in Pfad\Vorlagen, sorted by name) and makes the one
    ''' named TaEm\MENUNamen active, else the first.
    ''' </summary>
    Public Sub DatenEinlesen()
        Dim Pfad As String = CStr(Reg.Lesen("Pfad", "Vorlagen"))
        Dim AktivNamen As String = CStr(Reg.Lesen("TaEm", "MENUNamen"))
        Dim Dateien As New List(Of String)
        If Pfad <> "" AndAlso IO.Directory.Exists(Pfad) Then
            For Each Datei As String In IO.Directory.GetFiles(Pfad)
                If IO.Path.GetExtension(Datei).ToUpper = ".MNU" Then Dateien.Add(Datei)
            Next
        End If
        Dateien.Sort()

        Menü.Anzahl = Dateien.Count
        Menü.aktiv = 0
        ReDim Menü.Datei(Math.Max(Dateien.Count - 1, 0))
        B.Items.Clear()
        For i As Short = 0 To Menü.Anzahl - 1
            Menü.Datei(i).TextPfad = Dateien(i)
            Menü.Datei(i).Namen = IO.Path.GetFileNameWithoutExtension(Dateien(i))
            If Menü.Datei(i).Namen = AktivNamen Then Menü.aktiv = i
            B.Items.Add(Menü.Datei(i).Namen)
        Next
    End Sub

    ''' <summary>
    ''' False while mnuEditor edits Menü.Datei(aktiv): the list and the editor button are locked,
    ''' so the file being edited stays the active one. mnuEditor frees them with True when it closes.
    ''' </summary>
    Public Sub EditMenü(Frei As Boolean)
        B.Enabled = Frei
        mnuTsEditor.Enabled = Frei And Menü.Anzahl > 0
        B.Refresh()
    End Sub

    Private Sub mnuTsEditor_Click(sender As Object, e As EventArgs) Handles mnuTsEditor.Click
        EditMenü(False)
        mnuEditor.Show()
    End Sub

    Private Sub mnuTsOnlBib_Click(sender As Object, e As EventArgs) Handles mnuTsOnlBib.Click
        Reg.Schreiben("OB", "Programm", "TE")
        OnlineBibliothek.ShowDialog()
        DatenEinlesen()
        B.Refresh()
    End Sub

    Private Sub B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles B.SelectedIndexChanged
        If aktuall And B.SelectedIndex >= 0 Then
            Menü.aktiv = B.SelectedIndex
            Reg.Schreiben("TaEm", "MENUNamen", Menü.Datei(Menü.aktiv).Namen)
            B.Refresh()
        End If
    End Sub

    Private Sub B_DrawItem(sender As Object, e As DrawItemEventArgs) Handles B.DrawItem
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        Using Schrift As New Font(e.Font, If(e.Index = Menü.aktiv, FontStyle.Bold, FontStyle.Regular))
            TextRenderer.DrawText(e.Graphics, B.Items(e.Index).ToString, Schrift, e.Bounds, e.ForeColor, TextFormatFlags.Left)
        End Using
    End Sub
End Class
End Namespace
