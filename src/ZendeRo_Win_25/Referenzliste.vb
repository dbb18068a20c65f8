Namespace ZendeRo_Win_25
''' <summary>
''' Reference lists of part numbers (Fenster key "O_RE"): the program list TeileNummern.txt in
''' ProListeTeile and the customer list KundenNummern.txt in KuListeTeile. Listen.6.vb reads and
''' writes both grids by these column names; OnlineBibliothek reloads KuListeTeile after a
''' download with OB\Programm = "RE".
''' </summary>
Public Class Referenzliste
    Inherits LeeresFenster

    Public Const Key As String = "O_RE"
    Public WithEvents Tab As TabControl
    Friend WithEvents TabPro As TabPage
    Friend WithEvents TabKu As TabPage
    Public WithEvents ProListeTeile As DataGridView
    Public WithEvents KuListeTeile As DataGridView
    Public WithEvents mnuTsSpeichern As ToolStripButton
    Public WithEvents mnuTsOnlBib As ToolStripButton

    Public Sub New()
        MyBase.New(Key, Function() Sp.Ref(0), 640, 320)
        Tab = New TabControl()
        TabPro = New TabPage()
        TabKu = New TabPage()
        ProListeTeile = New DataGridView()
        KuListeTeile = New DataGridView()
        mnuTsSpeichern = New ToolStripButton()
        mnuTsOnlBib = New ToolStripButton()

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
        mnuTS.Items.Insert(0, mnuTsSpeichern)
        mnuTS.Items.Insert(1, mnuTsOnlBib)
    End Sub

    Protected Overrides Sub Füllen()
        ' Columns ProNorm1 to ProNorm5 hold the number of a part in the norms Sp.Ref(1) to Sp.Ref(5).
        For N As Short = 1 To 5
            ProListeTeile.Columns("ProNorm" & N).HeaderText = Sp.Ref(N)
        Next
        ' ProNorm0 names the norm a part is listed under.
        ProListeTeile.Columns("ProNorm0").HeaderText = "Norm"
        TabPro.Text = Sp.OB(1)
        TabKu.Text = Sp.OB(2)
        ProListeTeile.Columns("ProTeileNr").HeaderText = Sp.PosListe(16)
        KuListeTeile.Columns("KuTeileNr").HeaderText = Sp.PosListe(16)
        KuListeTeile.Columns("KuTeileMaß").HeaderText = Sp.PosListe(17)
        ProListeTeile.Columns("ProBezeichnung1").HeaderText = Sp.PosListe(3)
        ProListeTeile.Columns("ProBezeichnung2").HeaderText = Sp.PosListe(4)
        ' The customer columns KuZeichnungsNr (2) to KuPreisEinheit (13) are the part data of the
        ' same index in Sp.PosListe, as the Pos window names them; Bemerkung is its index 19.
        For N As Short = 2 To 13
            KuListeTeile.Columns(N).HeaderText = Sp.PosListe(N)
        Next
        KuListeTeile.Columns("KuBemerkung").HeaderText = Sp.PosListe(19)
        Listen.ProgrammRefListeLesen(ProListeTeile)
        Listen.KundenRefListeLesen(KuListeTeile)
        If Reg.Lesen("O_EI", "mTT") Then
            mnuTsOnlBib.ToolTipText = Sp.OB(0)
            mnuTsSpeichern.ToolTipText = Sp.Te(49)
        End If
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
