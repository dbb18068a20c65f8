Namespace ZendeRo_Win_25
''' <summary>
''' Reference lists of part numbers (Fenster key "O_RE"): the program list TeileNummern.txt in
''' ProListeTeile and the customer list KundenNummern.txt in KuListeTeile. Listen.6.vb reads and
''' writes both grids by these column names; OnlineBibliothek reloads KuListeTeile after a
''' download with OB\Programm = "RE".
''' </summary>
Public Class Referenzliste
    Inherits System.Windows.Forms.Form

    Public Const Key As String = "O_RE"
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
    Public WithEvents Tab As TabControl
    Friend WithEvents TabPro As TabPage
    Friend WithEvents TabKu As TabPage
    Public WithEvents ProListeTeile As DataGridView
    Public WithEvents KuListeTeile As DataGridView
    Public WithEvents mnuTsSpeichern As ToolStripButton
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
        Tab = New TabControl()
        TabPro = New TabPage()
        TabKu = New TabPage()
        ProListeTeile = New DataGridView()
        KuListeTeile = New DataGridView()
        mnuTsSpeichern = New ToolStripButton()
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

        ProListeTeile.Dock = DockStyle.Fill
        ProListeTeile.Name = "ProListeTeile"
        For Each Spalte As String In {"ProTeileNr", "ProNorm0", "ProNorm1", "ProNorm2", "ProNorm3", "ProNorm4", _
                "ProNorm5", "ProBezeichnung1", "ProBezeichnung2"}
            ProListeTeile.Columns.Add(Spalte, Spalte.Substring(3))
        Next
        KuListeTeile.Dock = DockStyle.Fill
        KuListeTeile.Name = "KuListeTeile"
        ' KundenRefListeLesen casts the cells of the three unit columns to DataGridViewComboBoxCell.
        For Each Spalte As String In {"KuTeileNr", "KuTeileMaß", "KuZeichnungsNr", "KuBezeichnung1", _
                "KuBezeichnung2", "KuStückzahl", "KuLänge", "KuBreite", "KuHöhe", _
                "KuLängenEinheit", "KuGewicht", "KuGewichtsEinheit", "KuPreis", _
                "KuPreisEinheit", "KuBemerkung"}
            If Spalte.EndsWith("Einheit") Then
                KuListeTeile.Columns.Add(New DataGridViewComboBoxColumn With {.Name = Spalte, .HeaderText = Spalte.Substring(2)})
            Else
                KuListeTeile.Columns.Add(Spalte, Spalte.Substring(2))
            End If
        Next
        TabPro.Controls.Add(ProListeTeile)
        TabPro.Text = "TeileNummern"
        TabKu.Controls.Add(KuListeTeile)
        TabKu.Text = "KundenNummern"
        Tab.Dock = DockStyle.Fill
        Tab.Name = "Tab"
        Tab.TabPages.AddRange(New TabPage() {TabPro, TabKu})
        SC1.Panel1.Controls.Add(Tab)

        mnuTsSpeichern.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsSpeichern.Image = My.Resources.Resources.mnuTsSpeichern
        mnuTsSpeichern.ImageTransparentColor = Color.White
        mnuTsSpeichern.Name = "mnuTsSpeichern"
        mnuTsOnlBib.DisplayStyle = ToolStripItemDisplayStyle.Image
        mnuTsOnlBib.Image = My.Resources.Resources.mnuTsOnlBib
        mnuTsOnlBib.ImageTransparentColor = Color.White
        mnuTsOnlBib.Name = "mnuTsOnlBib"

        mnuTS.AutoSize = False
        mnuTS.Dock = DockStyle.Bottom
        mnuTS.GripStyle = ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New ToolStripItem() {mnuTsSpeichern, mnuTsOnlBib, mnuTsAus, mnuTsMin, mnuTsFix})
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New Padding(2)
        mnuTS.RenderMode = ToolStripRenderMode.Professional
        mnuTS.Size = New Size(640, 42)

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
        ClientSize = New Size(640, 320)
        Controls.Add(ESC)
        Controls.Add(SC1)
        Controls.Add(mnuTS)
        FormBorderStyle = FensterArt
        MaximizeBox = False
        MinimizeBox = False
        Name = "Referenzliste"
        StartPosition = FormStartPosition.Manual
        Text = "Referenzliste"
        SC1.ResumeLayout(False)
        mnuTS.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 648)
        Reg.Vorgabe(Key, "Hmin", 350)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.Ref(0) & Programm.Überschrift
        ' Columns ProNorm1 to ProNorm5 hold the number of a part in the norms Sp.Ref(1) to Sp.Ref(5).
        For N As Short = 1 To 5
            ProListeTeile.Columns("ProNorm" & N).HeaderText = Sp.Ref(N)
        Next
        Listen.ProgrammRefListeLesen(ProListeTeile)
        Listen.KundenRefListeLesen(KuListeTeile)

        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsAus.ToolTipText = Sp.A(29)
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

    Private Sub mnuTsSpeichern_Click(sender As Object, e As EventArgs) Handles mnuTsSpeichern.Click
        Listen.ProgrammRefListeSchreiben(ProListeTeile)
        Listen.KundenRefListeSchreiben(KuListeTeile)
    End Sub

    Private Sub mnuTsOnlBib_Click(sender As Object, e As EventArgs) Handles mnuTsOnlBib.Click
        Reg.Schreiben("OB", "Programm", "RE")
        OnlineBibliothek.ShowDialog()
    End Sub

    ''' <summary>
    ''' A unit read from KundenNummern.txt that the unit column does not offer yet becomes one of its
    ''' choices, so the cell shows it and the next save writes it back.
    ''' </summary>
    Private Sub KuListeTeile_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles KuListeTeile.DataError
        Dim Spalte = TryCast(KuListeTeile.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
        Dim Wert As Object = KuListeTeile.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        If Spalte IsNot Nothing AndAlso Wert IsNot Nothing AndAlso Not Spalte.Items.Contains(Wert) Then Spalte.Items.Add(Wert)
        e.ThrowException = False
    End Sub
End Class
End Namespace
