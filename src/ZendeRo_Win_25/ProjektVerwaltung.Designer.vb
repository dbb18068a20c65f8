Namespace ZendeRo_Win_25
Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjektVerwaltung))
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.SC3 = New System.Windows.Forms.SplitContainer()
        Me.VorSchauBild = New System.Windows.Forms.PictureBox()
        Me.VSB_TS = New System.Windows.Forms.ToolStrip()
        Me.TS_VSB_Erstellen = New System.Windows.Forms.ToolStripButton()
        Me.TS_VSB_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.L0 = New System.Windows.Forms.TreeView()
        Me.L0_Ts1 = New System.Windows.Forms.ToolStrip()
        Me.L0_Ts_NeuesProjekt = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_NeueProjektEbene = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts2 = New System.Windows.Forms.ToolStrip()
        Me.L0_Ts_Download = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_ProjektPfadHinzu = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_ProjektPfadEntfernen = New System.Windows.Forms.ToolStripButton()
        Me.L0_TS_SP01 = New System.Windows.Forms.ToolStripSplitButton()
        Me.L0_Ts_Liste = New System.Windows.Forms.ToolStripDropDownButton()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.L1_S = New System.Windows.Forms.DataGridViewImageColumn()
        Me.L1_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_DateiNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadZeichnungsNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadErstellerNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadErstellDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadWaermebehandlung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadOberflaeche = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadMassstab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadWerkstoff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadGewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_Bemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_Ts = New System.Windows.Forms.ToolStrip()
        Me.L1_Ts_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Schließen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Edit = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_KonstruktionsElementAktualisieren = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_DWT = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Kopieren = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Anlegen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_BaugruppeAnlegen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Einfügen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_KonstruktionsElementHinzu = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Lösen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_3dDruck = New System.Windows.Forms.ToolStripButton()
        Me.L1_SuchenAb = New System.Windows.Forms.ToolStripButton()
        Me.L1_SuchenAuf = New System.Windows.Forms.ToolStripButton()
        Me.L1_SuchListe = New System.Windows.Forms.ToolStripComboBox()
        Me.L1_CMS_NurAktiveAnzeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.OP_AlleSpaltenEin = New System.Windows.Forms.Button()
        Me.OP_Einstellungen = New System.Windows.Forms.Button()
        Me.OP_ProjektPfadÖffnen = New System.Windows.Forms.Button()
        Me.XDWGFADECTL = New System.Windows.Forms.TrackBar()
        Me.OP_Programm_3dDruckerPfad = New System.Windows.Forms.TextBox()
        Me.XDWGFADECTL_text = New System.Windows.Forms.Label()
        Me.OP_DatenBankNeu = New System.Windows.Forms.Button()
        Me.OP_Programm_3dDruckerV = New System.Windows.Forms.Button()
        Me.OP_BildEin = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OP_Programm_3dDruckerT = New System.Windows.Forms.Label()
        Me.OP_VerzeichnissEin = New System.Windows.Forms.CheckBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsStartBcad = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.FSW_DWL = New System.IO.FileSystemWatcher()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.FSW_L0 = New System.IO.FileSystemWatcher()
        Me.FSW_DWG = New System.IO.FileSystemWatcher()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.FSW_WMF = New System.IO.FileSystemWatcher()
        Me.Download = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC3.Panel1.SuspendLayout()
        Me.SC3.Panel2.SuspendLayout()
        Me.SC3.SuspendLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VSB_TS.SuspendLayout()
        Me.L0_Ts1.SuspendLayout()
        Me.L0_Ts2.SuspendLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.L1_Ts.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.XDWGFADECTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.FSW_DWL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FSW_L0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FSW_DWG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FSW_WMF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SC2
        '
        Me.SC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.Controls.Add(Me.SC3)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.BackColor = System.Drawing.Color.White
        Me.SC2.Panel2.Controls.Add(Me.L1)
        Me.SC2.Panel2.Controls.Add(Me.L1_Ts)
        Me.SC2.Size = New System.Drawing.Size(832, 500)
        Me.SC2.SplitterDistance = 251
        Me.SC2.SplitterWidth = 3
        Me.SC2.TabIndex = 53
        '
        'SC3
        '
        Me.SC3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC3.Location = New System.Drawing.Point(0, 0)
        Me.SC3.Name = "SC3"
        Me.SC3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC3.Panel1
        '
        Me.SC3.Panel1.BackColor = System.Drawing.Color.White
        Me.SC3.Panel1.Controls.Add(Me.VorSchauBild)
        Me.SC3.Panel1.Controls.Add(Me.VSB_TS)
        '
        'SC3.Panel2
        '
        Me.SC3.Panel2.Controls.Add(Me.L0)
        Me.SC3.Panel2.Controls.Add(Me.L0_Ts1)
        Me.SC3.Panel2.Controls.Add(Me.L0_Ts2)
        Me.SC3.Size = New System.Drawing.Size(251, 500)
        Me.SC3.SplitterDistance = 300
        Me.SC3.SplitterWidth = 3
        Me.SC3.TabIndex = 79
        '
        'VorSchauBild
        '
        Me.VorSchauBild.BackColor = System.Drawing.Color.White
        Me.VorSchauBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorSchauBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VorSchauBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VorSchauBild.Location = New System.Drawing.Point(0, 0)
        Me.VorSchauBild.Margin = New System.Windows.Forms.Padding(5)
        Me.VorSchauBild.Name = "VorSchauBild"
        Me.VorSchauBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VorSchauBild.Size = New System.Drawing.Size(251, 264)
        Me.VorSchauBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VorSchauBild.TabIndex = 78
        Me.VorSchauBild.TabStop = False
        '
        'VSB_TS
        '
        Me.VSB_TS.AllowMerge = False
        Me.VSB_TS.AutoSize = False
        Me.VSB_TS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VSB_TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.VSB_TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.VSB_TS.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.VSB_TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_VSB_Erstellen, Me.TS_VSB_Löschen})
        Me.VSB_TS.Location = New System.Drawing.Point(0, 264)
        Me.VSB_TS.Name = "VSB_TS"
        Me.VSB_TS.Padding = New System.Windows.Forms.Padding(0)
        Me.VSB_TS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.VSB_TS.Size = New System.Drawing.Size(251, 36)
        Me.VSB_TS.Stretch = True
        Me.VSB_TS.TabIndex = 79
        '
        'TS_VSB_Erstellen
        '
        Me.TS_VSB_Erstellen.AutoSize = False
        Me.TS_VSB_Erstellen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TS_VSB_Erstellen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_VSB_Erstellen.Image = CType(resources.GetObject("TS_VSB_Erstellen.Image"), System.Drawing.Image)
        Me.TS_VSB_Erstellen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_VSB_Erstellen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_VSB_Erstellen.Margin = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.TS_VSB_Erstellen.Name = "TS_VSB_Erstellen"
        Me.TS_VSB_Erstellen.Size = New System.Drawing.Size(36, 36)
        Me.TS_VSB_Erstellen.Text = "L0_Ts_Download"
        '
        'TS_VSB_Löschen
        '
        Me.TS_VSB_Löschen.AutoSize = False
        Me.TS_VSB_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_VSB_Löschen.Image = CType(resources.GetObject("TS_VSB_Löschen.Image"), System.Drawing.Image)
        Me.TS_VSB_Löschen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_VSB_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_VSB_Löschen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TS_VSB_Löschen.Name = "TS_VSB_Löschen"
        Me.TS_VSB_Löschen.Size = New System.Drawing.Size(36, 36)
        Me.TS_VSB_Löschen.Text = "L0_Ts_Löschen"
        '
        'L0
        '
        Me.L0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0.FullRowSelect = True
        Me.L0.HideSelection = False
        Me.L0.Indent = 5
        Me.L0.ItemHeight = 18
        Me.L0.LineColor = System.Drawing.Color.Silver
        Me.L0.Location = New System.Drawing.Point(0, 71)
        Me.L0.Margin = New System.Windows.Forms.Padding(0)
        Me.L0.Name = "L0"
        Me.L0.Size = New System.Drawing.Size(251, 86)
        Me.L0.TabIndex = 54
        '
        'L0_Ts1
        '
        Me.L0_Ts1.AllowMerge = False
        Me.L0_Ts1.AutoSize = False
        Me.L0_Ts1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L0_Ts1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.L0_Ts1.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.L0_Ts1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L0_Ts_NeuesProjekt, Me.L0_Ts_NeueProjektEbene, Me.L0_Ts_Umbenennen, Me.L0_Ts_Löschen})
        Me.L0_Ts1.Location = New System.Drawing.Point(0, 157)
        Me.L0_Ts1.Name = "L0_Ts1"
        Me.L0_Ts1.Padding = New System.Windows.Forms.Padding(0)
        Me.L0_Ts1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.L0_Ts1.Size = New System.Drawing.Size(251, 40)
        Me.L0_Ts1.Stretch = True
        Me.L0_Ts1.TabIndex = 78
        '
        'L0_Ts_NeuesProjekt
        '
        Me.L0_Ts_NeuesProjekt.AutoSize = False
        Me.L0_Ts_NeuesProjekt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_NeuesProjekt.Image = CType(resources.GetObject("L0_Ts_NeuesProjekt.Image"), System.Drawing.Image)
        Me.L0_Ts_NeuesProjekt.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_NeuesProjekt.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_NeuesProjekt.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L0_Ts_NeuesProjekt.Name = "L0_Ts_NeuesProjekt"
        Me.L0_Ts_NeuesProjekt.Size = New System.Drawing.Size(36, 36)
        '
        'L0_Ts_NeueProjektEbene
        '
        Me.L0_Ts_NeueProjektEbene.AutoSize = False
        Me.L0_Ts_NeueProjektEbene.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_NeueProjektEbene.Image = CType(resources.GetObject("L0_Ts_NeueProjektEbene.Image"), System.Drawing.Image)
        Me.L0_Ts_NeueProjektEbene.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_NeueProjektEbene.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_NeueProjektEbene.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L0_Ts_NeueProjektEbene.Name = "L0_Ts_NeueProjektEbene"
        Me.L0_Ts_NeueProjektEbene.Size = New System.Drawing.Size(36, 36)
        '
        'L0_Ts_Umbenennen
        '
        Me.L0_Ts_Umbenennen.AutoSize = False
        Me.L0_Ts_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Umbenennen.Image = CType(resources.GetObject("L0_Ts_Umbenennen.Image"), System.Drawing.Image)
        Me.L0_Ts_Umbenennen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Umbenennen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L0_Ts_Umbenennen.Name = "L0_Ts_Umbenennen"
        Me.L0_Ts_Umbenennen.Size = New System.Drawing.Size(36, 36)
        '
        'L0_Ts_Löschen
        '
        Me.L0_Ts_Löschen.AutoSize = False
        Me.L0_Ts_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Löschen.Image = CType(resources.GetObject("L0_Ts_Löschen.Image"), System.Drawing.Image)
        Me.L0_Ts_Löschen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Löschen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L0_Ts_Löschen.Name = "L0_Ts_Löschen"
        Me.L0_Ts_Löschen.Size = New System.Drawing.Size(36, 36)
        '
        'L0_Ts2
        '
        Me.L0_Ts2.AllowMerge = False
        Me.L0_Ts2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.L0_Ts2.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.L0_Ts2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L0_Ts_Download, Me.L0_Ts_ProjektPfadHinzu, Me.L0_Ts_ProjektPfadEntfernen, Me.L0_TS_SP01, Me.L0_Ts_Liste})
        Me.L0_Ts2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.L0_Ts2.Location = New System.Drawing.Point(0, 0)
        Me.L0_Ts2.Name = "L0_Ts2"
        Me.L0_Ts2.Padding = New System.Windows.Forms.Padding(0)
        Me.L0_Ts2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.L0_Ts2.Size = New System.Drawing.Size(251, 71)
        Me.L0_Ts2.Stretch = True
        Me.L0_Ts2.TabIndex = 79
        '
        'L0_Ts_Download
        '
        Me.L0_Ts_Download.AutoSize = False
        Me.L0_Ts_Download.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts_Download.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Download.Image = CType(resources.GetObject("L0_Ts_Download.Image"), System.Drawing.Image)
        Me.L0_Ts_Download.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_Download.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Download.Margin = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.L0_Ts_Download.Name = "L0_Ts_Download"
        Me.L0_Ts_Download.Size = New System.Drawing.Size(36, 36)
        '
        'L0_Ts_ProjektPfadHinzu
        '
        Me.L0_Ts_ProjektPfadHinzu.AutoSize = False
        Me.L0_Ts_ProjektPfadHinzu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_ProjektPfadHinzu.Image = My.Resources.Resources.mnuPV_Hinzu
        Me.L0_Ts_ProjektPfadHinzu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_ProjektPfadHinzu.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_ProjektPfadHinzu.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L0_Ts_ProjektPfadHinzu.Name = "L0_Ts_ProjektPfadHinzu"
        Me.L0_Ts_ProjektPfadHinzu.Size = New System.Drawing.Size(36, 36)
        '
        'L0_Ts_ProjektPfadEntfernen
        '
        Me.L0_Ts_ProjektPfadEntfernen.AutoSize = False
        Me.L0_Ts_ProjektPfadEntfernen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_ProjektPfadEntfernen.Image = My.Resources.Resources.mnuPV_Entfernen
        Me.L0_Ts_ProjektPfadEntfernen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L0_Ts_ProjektPfadEntfernen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_ProjektPfadEntfernen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L0_Ts_ProjektPfadEntfernen.Name = "L0_Ts_ProjektPfadEntfernen"
        Me.L0_Ts_ProjektPfadEntfernen.Size = New System.Drawing.Size(36, 36)
        '
        'L0_TS_SP01
        '
        Me.L0_TS_SP01.AutoSize = False
        Me.L0_TS_SP01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.L0_TS_SP01.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L0_TS_SP01.Image = CType(resources.GetObject("L0_TS_SP01.Image"), System.Drawing.Image)
        Me.L0_TS_SP01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.L0_TS_SP01.Name = "L0_TS_SP01"
        Me.L0_TS_SP01.Size = New System.Drawing.Size(1000, 0)
        Me.L0_TS_SP01.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'L0_Ts_Liste
        '
        Me.L0_Ts_Liste.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.L0_Ts_Liste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L0_Ts_Liste.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L0_Ts_Liste.Image = CType(resources.GetObject("L0_Ts_Liste.Image"), System.Drawing.Image)
        Me.L0_Ts_Liste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.L0_Ts_Liste.Margin = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.L0_Ts_Liste.Name = "L0_Ts_Liste"
        Me.L0_Ts_Liste.Size = New System.Drawing.Size(83, 21)
        Me.L0_Ts_Liste.Text = "Projekte"
        Me.L0_Ts_Liste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L0_Ts_Liste.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToOrderColumns = True
        Me.L1.AllowUserToResizeColumns = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L1_S, Me.L1_Index, Me.L1_DateiNamen, Me.L1_CadBezeichnung1, Me.L1_CadBezeichnung2, Me.L1_CadZeichnungsNamen, Me.L1_CadErstellerNamen, Me.L1_CadErstellDatum, Me.L1_CadWaermebehandlung, Me.L1_CadOberflaeche, Me.L1_CadMassstab, Me.L1_CadWerkstoff, Me.L1_CadGewicht, Me.L1_Bemerkung})
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.L1.GridColor = System.Drawing.SystemColors.ControlLight
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Margin = New System.Windows.Forms.Padding(2)
        Me.L1.Name = "L1"
        Me.L1.ReadOnly = True
        Me.L1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.RowHeadersDefaultCellStyle = DataGridViewCellStyle93
        Me.L1.RowHeadersVisible = False
        Me.L1.RowHeadersWidth = 45
        Me.L1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.ShowCellErrors = False
        Me.L1.ShowEditingIcon = False
        Me.L1.ShowRowErrors = False
        Me.L1.Size = New System.Drawing.Size(578, 460)
        Me.L1.TabIndex = 48
        '
        'L1_S
        '
        Me.L1_S.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle94.NullValue = Nothing
        Me.L1_S.DefaultCellStyle = DataGridViewCellStyle94
        Me.L1_S.FillWeight = 22.0!
        Me.L1_S.Frozen = True
        Me.L1_S.HeaderText = ""
        Me.L1_S.Image = CType(resources.GetObject("L1_S.Image"), System.Drawing.Image)
        Me.L1_S.MinimumWidth = 25
        Me.L1_S.Name = "L1_S"
        Me.L1_S.ReadOnly = True
        Me.L1_S.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L1_S.Width = 25
        '
        'L1_Index
        '
        Me.L1_Index.HeaderText = "Index"
        Me.L1_Index.Name = "L1_Index"
        Me.L1_Index.ReadOnly = True
        Me.L1_Index.Visible = False
        '
        'L1_DateiNamen
        '
        Me.L1_DateiNamen.HeaderText = "Dateiname"
        Me.L1_DateiNamen.Name = "L1_DateiNamen"
        Me.L1_DateiNamen.ReadOnly = True
        Me.L1_DateiNamen.Width = 109
        '
        'L1_CadBezeichnung1
        '
        Me.L1_CadBezeichnung1.HeaderText = "Bezeichnung 1"
        Me.L1_CadBezeichnung1.Name = "L1_CadBezeichnung1"
        Me.L1_CadBezeichnung1.ReadOnly = True
        Me.L1_CadBezeichnung1.Width = 137
        '
        'L1_CadBezeichnung2
        '
        Me.L1_CadBezeichnung2.HeaderText = "Bezeichnung 2"
        Me.L1_CadBezeichnung2.Name = "L1_CadBezeichnung2"
        Me.L1_CadBezeichnung2.ReadOnly = True
        Me.L1_CadBezeichnung2.Width = 137
        '
        'L1_CadZeichnungsNamen
        '
        Me.L1_CadZeichnungsNamen.HeaderText = "Zeichnungsname"
        Me.L1_CadZeichnungsNamen.Name = "L1_CadZeichnungsNamen"
        Me.L1_CadZeichnungsNamen.ReadOnly = True
        Me.L1_CadZeichnungsNamen.Width = 159
        '
        'L1_CadErstellerNamen
        '
        Me.L1_CadErstellerNamen.HeaderText = "Ersteller"
        Me.L1_CadErstellerNamen.Name = "L1_CadErstellerNamen"
        Me.L1_CadErstellerNamen.ReadOnly = True
        Me.L1_CadErstellerNamen.Width = 140
        '
        'L1_CadErstellDatum
        '
        Me.L1_CadErstellDatum.HeaderText = "Erstellt am"
        Me.L1_CadErstellDatum.Name = "L1_CadErstellDatum"
        Me.L1_CadErstellDatum.ReadOnly = True
        Me.L1_CadErstellDatum.Width = 128
        '
        'L1_CadWaermebehandlung
        '
        Me.L1_CadWaermebehandlung.HeaderText = "Wärmebehandlung"
        Me.L1_CadWaermebehandlung.Name = "L1_CadWaermebehandlung"
        Me.L1_CadWaermebehandlung.ReadOnly = True
        Me.L1_CadWaermebehandlung.Width = 165
        '
        'L1_CadOberflaeche
        '
        Me.L1_CadOberflaeche.HeaderText = "Oberfläche"
        Me.L1_CadOberflaeche.Name = "L1_CadOberflaeche"
        Me.L1_CadOberflaeche.ReadOnly = True
        Me.L1_CadOberflaeche.Width = 127
        '
        'L1_CadMassstab
        '
        Me.L1_CadMassstab.HeaderText = "Maßstab"
        Me.L1_CadMassstab.Name = "L1_CadMassstab"
        Me.L1_CadMassstab.ReadOnly = True
        Me.L1_CadMassstab.Width = 114
        '
        'L1_CadWerkstoff
        '
        Me.L1_CadWerkstoff.HeaderText = "Werkstoff"
        Me.L1_CadWerkstoff.Name = "L1_CadWerkstoff"
        Me.L1_CadWerkstoff.ReadOnly = True
        Me.L1_CadWerkstoff.Width = 115
        '
        'L1_CadGewicht
        '
        Me.L1_CadGewicht.HeaderText = "Gewicht"
        Me.L1_CadGewicht.Name = "L1_CadGewicht"
        Me.L1_CadGewicht.ReadOnly = True
        Me.L1_CadGewicht.Width = 108
        '
        'L1_Bemerkung
        '
        Me.L1_Bemerkung.HeaderText = "Bemerkung"
        Me.L1_Bemerkung.Name = "L1_Bemerkung"
        Me.L1_Bemerkung.ReadOnly = True
        Me.L1_Bemerkung.Width = 104
        '
        'L1_Ts
        '
        Me.L1_Ts.AllowMerge = False
        Me.L1_Ts.AutoSize = False
        Me.L1_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L1_Ts.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L1_Ts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.L1_Ts.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.L1_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_Ts_Öffnen, Me.L1_Ts_Schließen, Me.L1_Ts_Löschen, Me.L1_Ts_Umbenennen, Me.L1_Ts_Edit, Me.L1_Ts_KonstruktionsElementAktualisieren, Me.L1_Ts_DWT, Me.L1_Ts_Kopieren, Me.L1_Ts_Anlegen, Me.L1_Ts_BaugruppeAnlegen, Me.L1_Ts_Einfügen, Me.L1_Ts_KonstruktionsElementHinzu, Me.L1_Ts_Lösen, Me.L1_Ts_3dDruck, Me.L1_SuchenAb, Me.L1_SuchenAuf, Me.L1_SuchListe})
        Me.L1_Ts.Location = New System.Drawing.Point(0, 460)
        Me.L1_Ts.Name = "L1_Ts"
        Me.L1_Ts.Padding = New System.Windows.Forms.Padding(0)
        Me.L1_Ts.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.L1_Ts.Size = New System.Drawing.Size(578, 40)
        Me.L1_Ts.Stretch = True
        Me.L1_Ts.TabIndex = 79
        '
        'L1_Ts_Öffnen
        '
        Me.L1_Ts_Öffnen.AutoSize = False
        Me.L1_Ts_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Öffnen.Image = CType(resources.GetObject("L1_Ts_Öffnen.Image"), System.Drawing.Image)
        Me.L1_Ts_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Öffnen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_Öffnen.Name = "L1_Ts_Öffnen"
        Me.L1_Ts_Öffnen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Schließen
        '
        Me.L1_Ts_Schließen.AutoSize = False
        Me.L1_Ts_Schließen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Schließen.Image = CType(resources.GetObject("L1_Ts_Schließen.Image"), System.Drawing.Image)
        Me.L1_Ts_Schließen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Schließen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Schließen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_Schließen.Name = "L1_Ts_Schließen"
        Me.L1_Ts_Schließen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Löschen
        '
        Me.L1_Ts_Löschen.AutoSize = False
        Me.L1_Ts_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Löschen.Image = CType(resources.GetObject("L1_Ts_Löschen.Image"), System.Drawing.Image)
        Me.L1_Ts_Löschen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Löschen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_Löschen.Name = "L1_Ts_Löschen"
        Me.L1_Ts_Löschen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Umbenennen
        '
        Me.L1_Ts_Umbenennen.AutoSize = False
        Me.L1_Ts_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Umbenennen.Image = CType(resources.GetObject("L1_Ts_Umbenennen.Image"), System.Drawing.Image)
        Me.L1_Ts_Umbenennen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Umbenennen.Margin = New System.Windows.Forms.Padding(20, 2, 0, 2)
        Me.L1_Ts_Umbenennen.Name = "L1_Ts_Umbenennen"
        Me.L1_Ts_Umbenennen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Edit
        '
        Me.L1_Ts_Edit.AutoSize = False
        Me.L1_Ts_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Edit.Image = CType(resources.GetObject("L1_Ts_Edit.Image"), System.Drawing.Image)
        Me.L1_Ts_Edit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Edit.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Edit.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_Edit.Name = "L1_Ts_Edit"
        Me.L1_Ts_Edit.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_KonstruktionsElementAktualisieren
        '
        Me.L1_Ts_KonstruktionsElementAktualisieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_KonstruktionsElementAktualisieren.Image = CType(resources.GetObject("L1_Ts_KonstruktionsElementAktualisieren.Image"), System.Drawing.Image)
        Me.L1_Ts_KonstruktionsElementAktualisieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_KonstruktionsElementAktualisieren.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_KonstruktionsElementAktualisieren.Name = "L1_Ts_KonstruktionsElementAktualisieren"
        Me.L1_Ts_KonstruktionsElementAktualisieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.L1_Ts_KonstruktionsElementAktualisieren.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_DWT
        '
        Me.L1_Ts_DWT.AutoSize = False
        Me.L1_Ts_DWT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_DWT.Image = CType(resources.GetObject("L1_Ts_DWT.Image"), System.Drawing.Image)
        Me.L1_Ts_DWT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_DWT.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_DWT.Margin = New System.Windows.Forms.Padding(20, 2, 0, 2)
        Me.L1_Ts_DWT.Name = "L1_Ts_DWT"
        Me.L1_Ts_DWT.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Kopieren
        '
        Me.L1_Ts_Kopieren.AutoSize = False
        Me.L1_Ts_Kopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Kopieren.Image = CType(resources.GetObject("L1_Ts_Kopieren.Image"), System.Drawing.Image)
        Me.L1_Ts_Kopieren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Kopieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Kopieren.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_Kopieren.Name = "L1_Ts_Kopieren"
        Me.L1_Ts_Kopieren.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Anlegen
        '
        Me.L1_Ts_Anlegen.AutoSize = False
        Me.L1_Ts_Anlegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Anlegen.Image = CType(resources.GetObject("L1_Ts_Anlegen.Image"), System.Drawing.Image)
        Me.L1_Ts_Anlegen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Anlegen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Anlegen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_Anlegen.Name = "L1_Ts_Anlegen"
        Me.L1_Ts_Anlegen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_BaugruppeAnlegen
        '
        Me.L1_Ts_BaugruppeAnlegen.AutoSize = False
        Me.L1_Ts_BaugruppeAnlegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_BaugruppeAnlegen.Image = CType(resources.GetObject("L1_Ts_BaugruppeAnlegen.Image"), System.Drawing.Image)
        Me.L1_Ts_BaugruppeAnlegen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_BaugruppeAnlegen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_BaugruppeAnlegen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_BaugruppeAnlegen.Name = "L1_Ts_BaugruppeAnlegen"
        Me.L1_Ts_BaugruppeAnlegen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Einfügen
        '
        Me.L1_Ts_Einfügen.AutoSize = False
        Me.L1_Ts_Einfügen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Einfügen.Image = CType(resources.GetObject("L1_Ts_Einfügen.Image"), System.Drawing.Image)
        Me.L1_Ts_Einfügen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Einfügen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Einfügen.Margin = New System.Windows.Forms.Padding(20, 2, 0, 2)
        Me.L1_Ts_Einfügen.Name = "L1_Ts_Einfügen"
        Me.L1_Ts_Einfügen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_KonstruktionsElementHinzu
        '
        Me.L1_Ts_KonstruktionsElementHinzu.AutoSize = False
        Me.L1_Ts_KonstruktionsElementHinzu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_KonstruktionsElementHinzu.Image = My.Resources.Resources.mnuPV_KonHinzu
        Me.L1_Ts_KonstruktionsElementHinzu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_KonstruktionsElementHinzu.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_KonstruktionsElementHinzu.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_Ts_KonstruktionsElementHinzu.Name = "L1_Ts_KonstruktionsElementHinzu"
        Me.L1_Ts_KonstruktionsElementHinzu.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_Lösen
        '
        Me.L1_Ts_Lösen.AutoSize = False
        Me.L1_Ts_Lösen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Lösen.Image = My.Resources.Resources.mnuPV_KonAuflöß
        Me.L1_Ts_Lösen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_Ts_Lösen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Lösen.Margin = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.L1_Ts_Lösen.Name = "L1_Ts_Lösen"
        Me.L1_Ts_Lösen.Size = New System.Drawing.Size(36, 36)
        '
        'L1_Ts_3dDruck
        '
        Me.L1_Ts_3dDruck.AutoSize = False
        Me.L1_Ts_3dDruck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_3dDruck.Image = CType(resources.GetObject("L1_Ts_3dDruck.Image"), System.Drawing.Image)
        Me.L1_Ts_3dDruck.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_3dDruck.Margin = New System.Windows.Forms.Padding(20, 2, 0, 2)
        Me.L1_Ts_3dDruck.Name = "L1_Ts_3dDruck"
        Me.L1_Ts_3dDruck.Size = New System.Drawing.Size(36, 36)
        '
        'L1_SuchenAb
        '
        Me.L1_SuchenAb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_SuchenAb.Image = CType(resources.GetObject("L1_SuchenAb.Image"), System.Drawing.Image)
        Me.L1_SuchenAb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_SuchenAb.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_SuchenAb.Margin = New System.Windows.Forms.Padding(20, 2, 0, 2)
        Me.L1_SuchenAb.Name = "L1_SuchenAb"
        Me.L1_SuchenAb.Size = New System.Drawing.Size(28, 28)
        '
        'L1_SuchenAuf
        '
        Me.L1_SuchenAuf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_SuchenAuf.Image = CType(resources.GetObject("L1_SuchenAuf.Image"), System.Drawing.Image)
        Me.L1_SuchenAuf.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.L1_SuchenAuf.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_SuchenAuf.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_SuchenAuf.Name = "L1_SuchenAuf"
        Me.L1_SuchenAuf.Size = New System.Drawing.Size(28, 28)
        '
        'L1_SuchListe
        '
        Me.L1_SuchListe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1_SuchListe.Items.AddRange(New Object() {"a", "c", "X"})
        Me.L1_SuchListe.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.L1_SuchListe.Name = "L1_SuchListe"
        Me.L1_SuchListe.Size = New System.Drawing.Size(121, 23)
        '
        'L1_CMS_NurAktiveAnzeigen
        '
        Me.L1_CMS_NurAktiveAnzeigen.Name = "L1_CMS_NurAktiveAnzeigen"
        Me.L1_CMS_NurAktiveAnzeigen.Size = New System.Drawing.Size(223, 22)
        Me.L1_CMS_NurAktiveAnzeigen.Text = "Nur aktive Zeichnungen anzeigen"
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.SC2)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.OP_AlleSpaltenEin)
        Me.SC1.Panel2.Controls.Add(Me.OP_Einstellungen)
        Me.SC1.Panel2.Controls.Add(Me.OP_ProjektPfadÖffnen)
        Me.SC1.Panel2.Controls.Add(Me.XDWGFADECTL)
        Me.SC1.Panel2.Controls.Add(Me.OP_Programm_3dDruckerPfad)
        Me.SC1.Panel2.Controls.Add(Me.XDWGFADECTL_text)
        Me.SC1.Panel2.Controls.Add(Me.OP_DatenBankNeu)
        Me.SC1.Panel2.Controls.Add(Me.OP_Programm_3dDruckerV)
        Me.SC1.Panel2.Controls.Add(Me.OP_BildEin)
        Me.SC1.Panel2.Controls.Add(Me.Label1)
        Me.SC1.Panel2.Controls.Add(Me.OP_Programm_3dDruckerT)
        Me.SC1.Panel2.Controls.Add(Me.OP_VerzeichnissEin)
        Me.SC1.Size = New System.Drawing.Size(1188, 500)
        Me.SC1.SplitterDistance = 832
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 62
        '
        'OP_AlleSpaltenEin
        '
        Me.OP_AlleSpaltenEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_AlleSpaltenEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_AlleSpaltenEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_AlleSpaltenEin.Location = New System.Drawing.Point(7, 211)
        Me.OP_AlleSpaltenEin.Name = "OP_AlleSpaltenEin"
        Me.OP_AlleSpaltenEin.Size = New System.Drawing.Size(338, 23)
        Me.OP_AlleSpaltenEin.TabIndex = 131
        Me.OP_AlleSpaltenEin.Text = "Alle Spalten einblenden"
        '
        'OP_Einstellungen
        '
        Me.OP_Einstellungen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Einstellungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_Einstellungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_Einstellungen.Location = New System.Drawing.Point(7, 240)
        Me.OP_Einstellungen.Name = "OP_Einstellungen"
        Me.OP_Einstellungen.Size = New System.Drawing.Size(338, 23)
        Me.OP_Einstellungen.TabIndex = 130
        Me.OP_Einstellungen.Text = "Einstellungen"
        '
        'OP_ProjektPfadÖffnen
        '
        Me.OP_ProjektPfadÖffnen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_ProjektPfadÖffnen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_ProjektPfadÖffnen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_ProjektPfadÖffnen.Image = CType(resources.GetObject("OP_ProjektPfadÖffnen.Image"), System.Drawing.Image)
        Me.OP_ProjektPfadÖffnen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_ProjektPfadÖffnen.Location = New System.Drawing.Point(7, 460)
        Me.OP_ProjektPfadÖffnen.Name = "OP_ProjektPfadÖffnen"
        Me.OP_ProjektPfadÖffnen.Size = New System.Drawing.Size(338, 30)
        Me.OP_ProjektPfadÖffnen.TabIndex = 129
        Me.OP_ProjektPfadÖffnen.Text = "Projektverzeichnis öffnen"
        '
        'XDWGFADECTL
        '
        Me.XDWGFADECTL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XDWGFADECTL.AutoSize = False
        Me.XDWGFADECTL.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.XDWGFADECTL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XDWGFADECTL.Location = New System.Drawing.Point(10, 398)
        Me.XDWGFADECTL.Maximum = 90
        Me.XDWGFADECTL.Name = "XDWGFADECTL"
        Me.XDWGFADECTL.Size = New System.Drawing.Size(338, 25)
        Me.XDWGFADECTL.SmallChange = 10
        Me.XDWGFADECTL.TabIndex = 0
        Me.XDWGFADECTL.TickFrequency = 5
        '
        'OP_Programm_3dDruckerPfad
        '
        Me.OP_Programm_3dDruckerPfad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Programm_3dDruckerPfad.BackColor = System.Drawing.Color.White
        Me.OP_Programm_3dDruckerPfad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OP_Programm_3dDruckerPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_Programm_3dDruckerPfad.Location = New System.Drawing.Point(8, 349)
        Me.OP_Programm_3dDruckerPfad.Name = "OP_Programm_3dDruckerPfad"
        Me.OP_Programm_3dDruckerPfad.ReadOnly = True
        Me.OP_Programm_3dDruckerPfad.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.OP_Programm_3dDruckerPfad.Size = New System.Drawing.Size(338, 15)
        Me.OP_Programm_3dDruckerPfad.TabIndex = 129
        Me.OP_Programm_3dDruckerPfad.WordWrap = False
        '
        'XDWGFADECTL_text
        '
        Me.XDWGFADECTL_text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XDWGFADECTL_text.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.XDWGFADECTL_text.Location = New System.Drawing.Point(10, 374)
        Me.XDWGFADECTL_text.Name = "XDWGFADECTL_text"
        Me.XDWGFADECTL_text.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.XDWGFADECTL_text.Size = New System.Drawing.Size(338, 20)
        Me.XDWGFADECTL_text.TabIndex = 1
        Me.XDWGFADECTL_text.Text = "XDWGFADECTL_text"
        Me.XDWGFADECTL_text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OP_DatenBankNeu
        '
        Me.OP_DatenBankNeu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_DatenBankNeu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_DatenBankNeu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_DatenBankNeu.Location = New System.Drawing.Point(7, 431)
        Me.OP_DatenBankNeu.Name = "OP_DatenBankNeu"
        Me.OP_DatenBankNeu.Size = New System.Drawing.Size(338, 23)
        Me.OP_DatenBankNeu.TabIndex = 111
        Me.OP_DatenBankNeu.Text = "Datenbank neu schreiben"
        '
        'OP_Programm_3dDruckerV
        '
        Me.OP_Programm_3dDruckerV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Programm_3dDruckerV.BackgroundImage = CType(resources.GetObject("OP_Programm_3dDruckerV.BackgroundImage"), System.Drawing.Image)
        Me.OP_Programm_3dDruckerV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OP_Programm_3dDruckerV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_Programm_3dDruckerV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_Programm_3dDruckerV.Location = New System.Drawing.Point(325, 326)
        Me.OP_Programm_3dDruckerV.Name = "OP_Programm_3dDruckerV"
        Me.OP_Programm_3dDruckerV.Size = New System.Drawing.Size(19, 20)
        Me.OP_Programm_3dDruckerV.TabIndex = 128
        '
        'OP_BildEin
        '
        Me.OP_BildEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_BildEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_BildEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_BildEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_BildEin.Location = New System.Drawing.Point(7, 271)
        Me.OP_BildEin.Margin = New System.Windows.Forms.Padding(1)
        Me.OP_BildEin.Name = "OP_BildEin"
        Me.OP_BildEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_BildEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_BildEin.Size = New System.Drawing.Size(338, 20)
        Me.OP_BildEin.TabIndex = 100
        Me.OP_BildEin.TabStop = False
        Me.OP_BildEin.Text = "Vorschaubild anzeigen"
        Me.OP_BildEin.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(96, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 102
        '
        'OP_Programm_3dDruckerT
        '
        Me.OP_Programm_3dDruckerT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Programm_3dDruckerT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_Programm_3dDruckerT.Location = New System.Drawing.Point(7, 325)
        Me.OP_Programm_3dDruckerT.Name = "OP_Programm_3dDruckerT"
        Me.OP_Programm_3dDruckerT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_Programm_3dDruckerT.Size = New System.Drawing.Size(338, 20)
        Me.OP_Programm_3dDruckerT.TabIndex = 107
        Me.OP_Programm_3dDruckerT.Text = "Programm für den 3D-Drucker"
        Me.OP_Programm_3dDruckerT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OP_VerzeichnissEin
        '
        Me.OP_VerzeichnissEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_VerzeichnissEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_VerzeichnissEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_VerzeichnissEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_VerzeichnissEin.Location = New System.Drawing.Point(7, 297)
        Me.OP_VerzeichnissEin.Margin = New System.Windows.Forms.Padding(1)
        Me.OP_VerzeichnissEin.Name = "OP_VerzeichnissEin"
        Me.OP_VerzeichnissEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_VerzeichnissEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_VerzeichnissEin.Size = New System.Drawing.Size(338, 20)
        Me.OP_VerzeichnissEin.TabIndex = 101
        Me.OP_VerzeichnissEin.TabStop = False
        Me.OP_VerzeichnissEin.Text = "Verzeichnisse anzeigen"
        Me.OP_VerzeichnissEin.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsStartBcad, Me.mnuTsFehler, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 501)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(1188, 42)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 76
        '
        'mnuTsStartBcad
        '
        Me.mnuTsStartBcad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsStartBcad.Image = CType(resources.GetObject("mnuTsStartBcad.Image"), System.Drawing.Image)
        Me.mnuTsStartBcad.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsStartBcad.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsStartBcad.Name = "mnuTsStartBcad"
        Me.mnuTsStartBcad.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.BackColor = System.Drawing.Color.White
        Me.mnuTsFehler.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
        Me.mnuTsFehler.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(80, 28)
        Me.mnuTsFehler.Text = ""
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = CType(resources.GetObject("mnuTsMin.Image"), System.Drawing.Image)
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = CType(resources.GetObject("mnuTsFix.Image"), System.Drawing.Image)
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = CType(resources.GetObject("mnuTsErw.Image"), System.Drawing.Image)
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 28)
        '
        'FSW_DWL
        '
        Me.FSW_DWL.EnableRaisingEvents = True
        Me.FSW_DWL.Filter = "*.DWL"
        Me.FSW_DWL.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.FSW_DWL.SynchronizingObject = Me
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle95.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle95.NullValue = Nothing
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle95
        Me.DataGridViewImageColumn1.FillWeight = 22.0!
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.MinimumWidth = 25
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn1.Width = 25
        '
        'OFD
        '
        Me.OFD.FileName = "OPD"
        '
        'FSW_L0
        '
        Me.FSW_L0.EnableRaisingEvents = True
        Me.FSW_L0.NotifyFilter = System.IO.NotifyFilters.DirectoryName
        Me.FSW_L0.SynchronizingObject = Me
        '
        'FSW_DWG
        '
        Me.FSW_DWG.EnableRaisingEvents = True
        Me.FSW_DWG.Filter = "*.DWG"
        Me.FSW_DWG.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.FSW_DWG.SynchronizingObject = Me
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(1, 498)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1188, 3)
        Me.Panel3.TabIndex = 84
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 86
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'FSW_WMF
        '
        Me.FSW_WMF.EnableRaisingEvents = True
        Me.FSW_WMF.Filter = "*.WMF"
        Me.FSW_WMF.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.FSW_WMF.SynchronizingObject = Me
        '
        'Download
        '
        Me.Download.Name = "Download"
        Me.Download.Size = New System.Drawing.Size(128, 22)
        Me.Download.Text = "Download"
        '
        'mnuStVideo
        '
        Me.mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuStVideo.Image = My.Resources.Resources.mnuStVideo
        Me.mnuStVideo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuStVideo.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStVideo.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuStVideo.Name = "mnuStVideo"
        Me.mnuStVideo.Size = New System.Drawing.Size(52, 38)
        '
        'ProjektVerwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(1190, 544)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 300)
        Me.Name = "ProjektVerwaltung"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Projekt_Verwaltung"
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        Me.SC3.Panel1.ResumeLayout(False)
        Me.SC3.Panel2.ResumeLayout(False)
        Me.SC3.Panel2.PerformLayout()
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC3.ResumeLayout(False)
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VSB_TS.ResumeLayout(False)
        Me.VSB_TS.PerformLayout()
        Me.L0_Ts1.ResumeLayout(False)
        Me.L0_Ts1.PerformLayout()
        Me.L0_Ts2.ResumeLayout(False)
        Me.L0_Ts2.PerformLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.L1_Ts.ResumeLayout(False)
        Me.L1_Ts.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.XDWGFADECTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        CType(Me.FSW_DWL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FSW_L0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FSW_DWG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FSW_WMF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
