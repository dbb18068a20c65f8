Namespace ZendeRo_Win_25
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.mDIA = New System.Windows.Forms.ToolStrip()
        Me.mDIA_Einfügen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Erstellen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Zoom = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_VerschiebenEin = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_TooltipsEin = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.SLD = New System.Windows.Forms.TableLayoutPanel()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.PB2 = New System.Windows.Forms.PictureBox()
        Me.PB3 = New System.Windows.Forms.PictureBox()
        Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.PB5 = New System.Windows.Forms.PictureBox()
        Me.PB6 = New System.Windows.Forms.PictureBox()
        Me.PB7 = New System.Windows.Forms.PictureBox()
        Me.PB8 = New System.Windows.Forms.PictureBox()
        Me.PB9 = New System.Windows.Forms.PictureBox()
        Me.PB10 = New System.Windows.Forms.PictureBox()
        Me.PB11 = New System.Windows.Forms.PictureBox()
        Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB13 = New System.Windows.Forms.PictureBox()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.PB15 = New System.Windows.Forms.PictureBox()
        Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.PB17 = New System.Windows.Forms.PictureBox()
        Me.PB18 = New System.Windows.Forms.PictureBox()
        Me.PB19 = New System.Windows.Forms.PictureBox()
        Me.PB20 = New System.Windows.Forms.PictureBox()
        Me.PB21 = New System.Windows.Forms.PictureBox()
        Me.PB22 = New System.Windows.Forms.PictureBox()
        Me.PB23 = New System.Windows.Forms.PictureBox()
        Me.PB24 = New System.Windows.Forms.PictureBox()
        Me.PB25 = New System.Windows.Forms.PictureBox()
        Me.PB26 = New System.Windows.Forms.PictureBox()
        Me.PB27 = New System.Windows.Forms.PictureBox()
        Me.PB28 = New System.Windows.Forms.PictureBox()
        Me.PB29 = New System.Windows.Forms.PictureBox()
        Me.PB30 = New System.Windows.Forms.PictureBox()
        Me.PB31 = New System.Windows.Forms.PictureBox()
        Me.PB32 = New System.Windows.Forms.PictureBox()
        Me.PB33 = New System.Windows.Forms.PictureBox()
        Me.PB34 = New System.Windows.Forms.PictureBox()
        Me.PB35 = New System.Windows.Forms.PictureBox()
        Me.PB36 = New System.Windows.Forms.PictureBox()
        Me.PB37 = New System.Windows.Forms.PictureBox()
        Me.PB38 = New System.Windows.Forms.PictureBox()
        Me.PB39 = New System.Windows.Forms.PictureBox()
        Me.PB40 = New System.Windows.Forms.PictureBox()
        Me.PB41 = New System.Windows.Forms.PictureBox()
        Me.PB42 = New System.Windows.Forms.PictureBox()
        Me.PB43 = New System.Windows.Forms.PictureBox()
        Me.PB44 = New System.Windows.Forms.PictureBox()
        Me.PB45 = New System.Windows.Forms.PictureBox()
        Me.PB46 = New System.Windows.Forms.PictureBox()
        Me.PB47 = New System.Windows.Forms.PictureBox()
        Me.PB48 = New System.Windows.Forms.PictureBox()
        Me.PB49 = New System.Windows.Forms.PictureBox()
        Me.PB50 = New System.Windows.Forms.PictureBox()
        Me.PB51 = New System.Windows.Forms.PictureBox()
        Me.PB52 = New System.Windows.Forms.PictureBox()
        Me.PB53 = New System.Windows.Forms.PictureBox()
        Me.PB54 = New System.Windows.Forms.PictureBox()
        Me.PB55 = New System.Windows.Forms.PictureBox()
        Me.PB56 = New System.Windows.Forms.PictureBox()
        Me.PB57 = New System.Windows.Forms.PictureBox()
        Me.PB58 = New System.Windows.Forms.PictureBox()
        Me.PB59 = New System.Windows.Forms.PictureBox()
        Me.PB60 = New System.Windows.Forms.PictureBox()
        Me.PB61 = New System.Windows.Forms.PictureBox()
        Me.PB62 = New System.Windows.Forms.PictureBox()
        Me.PB63 = New System.Windows.Forms.PictureBox()
        Me.PB64 = New System.Windows.Forms.PictureBox()
        Me.SLD_InfoText = New System.Windows.Forms.Label()
        Me.PanelSvl = New System.Windows.Forms.Panel()
        Me.mSVL = New System.Windows.Forms.ToolStrip()
        Me.mSVL_BibLad = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Hinzu = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Aktuell = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Auf = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.SVL = New System.Windows.Forms.DataGridView()
        Me.SVL_Bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVL_Pfad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVL_SNgewählt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelSvn = New System.Windows.Forms.Panel()
        Me.mSNL = New System.Windows.Forms.ToolStrip()
        Me.mSNL_NeueSeite = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Auf = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.SNL = New System.Windows.Forms.DataGridView()
        Me.SNL_SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SNL_SP2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SNL_SP3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SNL_SP4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SNL_SP5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SNL_SP6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SNL_SP7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SNL_SP8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEin = New System.Windows.Forms.Panel()
        Me.mEin = New System.Windows.Forms.ToolStrip()
        Me.mnuTe_Auf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeHilfe = New System.Windows.Forms.ToolStripButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PanelT1 = New System.Windows.Forms.Panel()
        Me.ET_ZeichnungNr = New System.Windows.Forms.Label()
        Me.E_ZeichnungNr = New System.Windows.Forms.TextBox()
        Me.ET_ZeichnungNrB = New System.Windows.Forms.Button()
        Me.PanelT2 = New System.Windows.Forms.Panel()
        Me.ET_Bezeichnung1 = New System.Windows.Forms.Label()
        Me.E_Bezeichnung1 = New System.Windows.Forms.TextBox()
        Me.ET_Bezeichnung2 = New System.Windows.Forms.Label()
        Me.E_Bezeichnung2 = New System.Windows.Forms.TextBox()
        Me.PanelT3 = New System.Windows.Forms.Panel()
        Me.ET_TeileMaß = New System.Windows.Forms.Label()
        Me.E_TeileMaß = New System.Windows.Forms.TextBox()
        Me.ET_Länge = New System.Windows.Forms.Label()
        Me.E_Länge = New System.Windows.Forms.NumericUpDown()
        Me.ET_Breite = New System.Windows.Forms.Label()
        Me.E_Breite = New System.Windows.Forms.NumericUpDown()
        Me.ET_Höhe = New System.Windows.Forms.Label()
        Me.E_Höhe = New System.Windows.Forms.NumericUpDown()
        Me.PanelT4 = New System.Windows.Forms.Panel()
        Me.E_URLT = New System.Windows.Forms.Label()
        Me.E_URL = New System.Windows.Forms.TextBox()
        Me.E_URLB = New System.Windows.Forms.Button()
        Me.E_IT = New System.Windows.Forms.Label()
        Me.E_I = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSVL = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuTsSNL = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SVL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SNL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Länge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Breite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Höhe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mDIA.SuspendLayout()
        Me.SLD.SuspendLayout()
        Me.PanelSvl.SuspendLayout()
        Me.mSVL.SuspendLayout()
        Me.PanelSvn.SuspendLayout()
        Me.mSNL.SuspendLayout()
        Me.PanelEin.SuspendLayout()
        Me.mEin.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelT1.SuspendLayout()
        Me.PanelT2.SuspendLayout()
        Me.PanelT3.SuspendLayout()
        Me.PanelT4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.SLD)
        Me.SC1.Panel1.Controls.Add(Me.SLD_InfoText)
        Me.SC1.Panel1.Controls.Add(Me.mDIA)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.PanelSvn)
        Me.SC1.Panel2.Controls.Add(Me.PanelSvl)
        Me.SC1.Panel2.Controls.Add(Me.PanelEin)
        Me.SC1.Size = New System.Drawing.Size(898, 555)
        Me.SC1.SplitterDistance = 620
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 0
        '
        'mDIA
        '
        Me.mDIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mDIA.Dock = System.Windows.Forms.DockStyle.Top
        Me.mDIA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mDIA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mDIA_Einfügen, Me.mDIA_Öffnen, Me.mDIA_Erstellen, Me.mDIA_Löschen, Me.mDIA_Zoom, Me.mDIA_VerschiebenEin, Me.mDIA_TooltipsEin, Me.mDIA_Hilfe})
        Me.mDIA.Location = New System.Drawing.Point(0, 0)
        Me.mDIA.Name = "mDIA"
        Me.mDIA.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mDIA.Size = New System.Drawing.Size(620, 25)
        Me.mDIA.TabIndex = 0
        '
        'mDIA_Einfügen
        '
        Me.mDIA_Einfügen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Einfügen.Image = My.Resources.Resources.BV_Einfügen
        Me.mDIA_Einfügen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Einfügen.Name = "mDIA_Einfügen"
        Me.mDIA_Einfügen.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_Öffnen
        '
        Me.mDIA_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Öffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mDIA_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Öffnen.Name = "mDIA_Öffnen"
        Me.mDIA_Öffnen.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_Erstellen
        '
        Me.mDIA_Erstellen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Erstellen.Image = My.Resources.Resources.mnuCM_erstellen
        Me.mDIA_Erstellen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Erstellen.Name = "mDIA_Erstellen"
        Me.mDIA_Erstellen.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_Löschen
        '
        Me.mDIA_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Löschen.Image = My.Resources.Resources.BV_löschen
        Me.mDIA_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Löschen.Name = "mDIA_Löschen"
        Me.mDIA_Löschen.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_Zoom
        '
        Me.mDIA_Zoom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Zoom.Image = My.Resources.Resources.BV_Zoom
        Me.mDIA_Zoom.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Zoom.Name = "mDIA_Zoom"
        Me.mDIA_Zoom.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_VerschiebenEin
        '
        Me.mDIA_VerschiebenEin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_VerschiebenEin.Image = My.Resources.Resources.mnuTsPfeil
        Me.mDIA_VerschiebenEin.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_VerschiebenEin.Name = "mDIA_VerschiebenEin"
        Me.mDIA_VerschiebenEin.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_TooltipsEin
        '
        Me.mDIA_TooltipsEin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_TooltipsEin.Image = My.Resources.Resources.mnu_Tooltipl
        Me.mDIA_TooltipsEin.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_TooltipsEin.Name = "mDIA_TooltipsEin"
        Me.mDIA_TooltipsEin.Size = New System.Drawing.Size(23, 22)
        '
        'mDIA_Hilfe
        '
        Me.mDIA_Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mDIA_Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Hilfe.Name = "mDIA_Hilfe"
        Me.mDIA_Hilfe.Size = New System.Drawing.Size(23, 22)
        Me.mDIA_VerschiebenEin.CheckOnClick = True
        Me.mDIA_TooltipsEin.CheckOnClick = True
        Me.mDIA_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        '
        'SLD
        '
        Me.SLD.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SLD.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.SLD.ColumnCount = 8
        Me.SLD.RowCount = 8
        For Spalte As Integer = 0 To 7
            Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
            Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Next
        Me.SLD.Controls.Add(Me.PB1, 0, 0)
        Me.SLD.Controls.Add(Me.PB2, 1, 0)
        Me.SLD.Controls.Add(Me.PB3, 2, 0)
        Me.SLD.Controls.Add(Me.PB4, 3, 0)
        Me.SLD.Controls.Add(Me.PB5, 4, 0)
        Me.SLD.Controls.Add(Me.PB6, 5, 0)
        Me.SLD.Controls.Add(Me.PB7, 6, 0)
        Me.SLD.Controls.Add(Me.PB8, 7, 0)
        Me.SLD.Controls.Add(Me.PB9, 0, 1)
        Me.SLD.Controls.Add(Me.PB10, 1, 1)
        Me.SLD.Controls.Add(Me.PB11, 2, 1)
        Me.SLD.Controls.Add(Me.PB12, 3, 1)
        Me.SLD.Controls.Add(Me.PB13, 4, 1)
        Me.SLD.Controls.Add(Me.PB14, 5, 1)
        Me.SLD.Controls.Add(Me.PB15, 6, 1)
        Me.SLD.Controls.Add(Me.PB16, 7, 1)
        Me.SLD.Controls.Add(Me.PB17, 0, 2)
        Me.SLD.Controls.Add(Me.PB18, 1, 2)
        Me.SLD.Controls.Add(Me.PB19, 2, 2)
        Me.SLD.Controls.Add(Me.PB20, 3, 2)
        Me.SLD.Controls.Add(Me.PB21, 4, 2)
        Me.SLD.Controls.Add(Me.PB22, 5, 2)
        Me.SLD.Controls.Add(Me.PB23, 6, 2)
        Me.SLD.Controls.Add(Me.PB24, 7, 2)
        Me.SLD.Controls.Add(Me.PB25, 0, 3)
        Me.SLD.Controls.Add(Me.PB26, 1, 3)
        Me.SLD.Controls.Add(Me.PB27, 2, 3)
        Me.SLD.Controls.Add(Me.PB28, 3, 3)
        Me.SLD.Controls.Add(Me.PB29, 4, 3)
        Me.SLD.Controls.Add(Me.PB30, 5, 3)
        Me.SLD.Controls.Add(Me.PB31, 6, 3)
        Me.SLD.Controls.Add(Me.PB32, 7, 3)
        Me.SLD.Controls.Add(Me.PB33, 0, 4)
        Me.SLD.Controls.Add(Me.PB34, 1, 4)
        Me.SLD.Controls.Add(Me.PB35, 2, 4)
        Me.SLD.Controls.Add(Me.PB36, 3, 4)
        Me.SLD.Controls.Add(Me.PB37, 4, 4)
        Me.SLD.Controls.Add(Me.PB38, 5, 4)
        Me.SLD.Controls.Add(Me.PB39, 6, 4)
        Me.SLD.Controls.Add(Me.PB40, 7, 4)
        Me.SLD.Controls.Add(Me.PB41, 0, 5)
        Me.SLD.Controls.Add(Me.PB42, 1, 5)
        Me.SLD.Controls.Add(Me.PB43, 2, 5)
        Me.SLD.Controls.Add(Me.PB44, 3, 5)
        Me.SLD.Controls.Add(Me.PB45, 4, 5)
        Me.SLD.Controls.Add(Me.PB46, 5, 5)
        Me.SLD.Controls.Add(Me.PB47, 6, 5)
        Me.SLD.Controls.Add(Me.PB48, 7, 5)
        Me.SLD.Controls.Add(Me.PB49, 0, 6)
        Me.SLD.Controls.Add(Me.PB50, 1, 6)
        Me.SLD.Controls.Add(Me.PB51, 2, 6)
        Me.SLD.Controls.Add(Me.PB52, 3, 6)
        Me.SLD.Controls.Add(Me.PB53, 4, 6)
        Me.SLD.Controls.Add(Me.PB54, 5, 6)
        Me.SLD.Controls.Add(Me.PB55, 6, 6)
        Me.SLD.Controls.Add(Me.PB56, 7, 6)
        Me.SLD.Controls.Add(Me.PB57, 0, 7)
        Me.SLD.Controls.Add(Me.PB58, 1, 7)
        Me.SLD.Controls.Add(Me.PB59, 2, 7)
        Me.SLD.Controls.Add(Me.PB60, 3, 7)
        Me.SLD.Controls.Add(Me.PB61, 4, 7)
        Me.SLD.Controls.Add(Me.PB62, 5, 7)
        Me.SLD.Controls.Add(Me.PB63, 6, 7)
        Me.SLD.Controls.Add(Me.PB64, 7, 7)
        Me.SLD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SLD.Location = New System.Drawing.Point(0, 25)
        Me.SLD.Margin = New System.Windows.Forms.Padding(0)
        Me.SLD.Name = "SLD"
        Me.SLD.Size = New System.Drawing.Size(620, 510)
        Me.SLD.TabIndex = 1
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.Black
        Me.PB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB1.Margin = New System.Windows.Forms.Padding(0)
        Me.PB1.Name = "PB1"
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB1.TabStop = False
        Me.PB1.Tag = "1"
        '
        'PB2
        '
        Me.PB2.BackColor = System.Drawing.Color.Black
        Me.PB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB2.Margin = New System.Windows.Forms.Padding(0)
        Me.PB2.Name = "PB2"
        Me.PB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB2.TabStop = False
        Me.PB2.Tag = "2"
        '
        'PB3
        '
        Me.PB3.BackColor = System.Drawing.Color.Black
        Me.PB3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB3.Margin = New System.Windows.Forms.Padding(0)
        Me.PB3.Name = "PB3"
        Me.PB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB3.TabStop = False
        Me.PB3.Tag = "3"
        '
        'PB4
        '
        Me.PB4.BackColor = System.Drawing.Color.Black
        Me.PB4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB4.Margin = New System.Windows.Forms.Padding(0)
        Me.PB4.Name = "PB4"
        Me.PB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB4.TabStop = False
        Me.PB4.Tag = "4"
        '
        'PB5
        '
        Me.PB5.BackColor = System.Drawing.Color.Black
        Me.PB5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB5.Margin = New System.Windows.Forms.Padding(0)
        Me.PB5.Name = "PB5"
        Me.PB5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB5.TabStop = False
        Me.PB5.Tag = "5"
        '
        'PB6
        '
        Me.PB6.BackColor = System.Drawing.Color.Black
        Me.PB6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB6.Margin = New System.Windows.Forms.Padding(0)
        Me.PB6.Name = "PB6"
        Me.PB6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB6.TabStop = False
        Me.PB6.Tag = "6"
        '
        'PB7
        '
        Me.PB7.BackColor = System.Drawing.Color.Black
        Me.PB7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB7.Margin = New System.Windows.Forms.Padding(0)
        Me.PB7.Name = "PB7"
        Me.PB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB7.TabStop = False
        Me.PB7.Tag = "7"
        '
        'PB8
        '
        Me.PB8.BackColor = System.Drawing.Color.Black
        Me.PB8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB8.Margin = New System.Windows.Forms.Padding(0)
        Me.PB8.Name = "PB8"
        Me.PB8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB8.TabStop = False
        Me.PB8.Tag = "8"
        '
        'PB9
        '
        Me.PB9.BackColor = System.Drawing.Color.Black
        Me.PB9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB9.Margin = New System.Windows.Forms.Padding(0)
        Me.PB9.Name = "PB9"
        Me.PB9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB9.TabStop = False
        Me.PB9.Tag = "9"
        '
        'PB10
        '
        Me.PB10.BackColor = System.Drawing.Color.Black
        Me.PB10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB10.Margin = New System.Windows.Forms.Padding(0)
        Me.PB10.Name = "PB10"
        Me.PB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB10.TabStop = False
        Me.PB10.Tag = "10"
        '
        'PB11
        '
        Me.PB11.BackColor = System.Drawing.Color.Black
        Me.PB11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB11.Margin = New System.Windows.Forms.Padding(0)
        Me.PB11.Name = "PB11"
        Me.PB11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB11.TabStop = False
        Me.PB11.Tag = "11"
        '
        'PB12
        '
        Me.PB12.BackColor = System.Drawing.Color.Black
        Me.PB12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB12.Margin = New System.Windows.Forms.Padding(0)
        Me.PB12.Name = "PB12"
        Me.PB12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB12.TabStop = False
        Me.PB12.Tag = "12"
        '
        'PB13
        '
        Me.PB13.BackColor = System.Drawing.Color.Black
        Me.PB13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB13.Margin = New System.Windows.Forms.Padding(0)
        Me.PB13.Name = "PB13"
        Me.PB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB13.TabStop = False
        Me.PB13.Tag = "13"
        '
        'PB14
        '
        Me.PB14.BackColor = System.Drawing.Color.Black
        Me.PB14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB14.Margin = New System.Windows.Forms.Padding(0)
        Me.PB14.Name = "PB14"
        Me.PB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB14.TabStop = False
        Me.PB14.Tag = "14"
        '
        'PB15
        '
        Me.PB15.BackColor = System.Drawing.Color.Black
        Me.PB15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB15.Margin = New System.Windows.Forms.Padding(0)
        Me.PB15.Name = "PB15"
        Me.PB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB15.TabStop = False
        Me.PB15.Tag = "15"
        '
        'PB16
        '
        Me.PB16.BackColor = System.Drawing.Color.Black
        Me.PB16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB16.Margin = New System.Windows.Forms.Padding(0)
        Me.PB16.Name = "PB16"
        Me.PB16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB16.TabStop = False
        Me.PB16.Tag = "16"
        '
        'PB17
        '
        Me.PB17.BackColor = System.Drawing.Color.Black
        Me.PB17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB17.Margin = New System.Windows.Forms.Padding(0)
        Me.PB17.Name = "PB17"
        Me.PB17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB17.TabStop = False
        Me.PB17.Tag = "17"
        '
        'PB18
        '
        Me.PB18.BackColor = System.Drawing.Color.Black
        Me.PB18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB18.Margin = New System.Windows.Forms.Padding(0)
        Me.PB18.Name = "PB18"
        Me.PB18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB18.TabStop = False
        Me.PB18.Tag = "18"
        '
        'PB19
        '
        Me.PB19.BackColor = System.Drawing.Color.Black
        Me.PB19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB19.Margin = New System.Windows.Forms.Padding(0)
        Me.PB19.Name = "PB19"
        Me.PB19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB19.TabStop = False
        Me.PB19.Tag = "19"
        '
        'PB20
        '
        Me.PB20.BackColor = System.Drawing.Color.Black
        Me.PB20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB20.Margin = New System.Windows.Forms.Padding(0)
        Me.PB20.Name = "PB20"
        Me.PB20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB20.TabStop = False
        Me.PB20.Tag = "20"
        '
        'PB21
        '
        Me.PB21.BackColor = System.Drawing.Color.Black
        Me.PB21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB21.Margin = New System.Windows.Forms.Padding(0)
        Me.PB21.Name = "PB21"
        Me.PB21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB21.TabStop = False
        Me.PB21.Tag = "21"
        '
        'PB22
        '
        Me.PB22.BackColor = System.Drawing.Color.Black
        Me.PB22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB22.Margin = New System.Windows.Forms.Padding(0)
        Me.PB22.Name = "PB22"
        Me.PB22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB22.TabStop = False
        Me.PB22.Tag = "22"
        '
        'PB23
        '
        Me.PB23.BackColor = System.Drawing.Color.Black
        Me.PB23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB23.Margin = New System.Windows.Forms.Padding(0)
        Me.PB23.Name = "PB23"
        Me.PB23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB23.TabStop = False
        Me.PB23.Tag = "23"
        '
        'PB24
        '
        Me.PB24.BackColor = System.Drawing.Color.Black
        Me.PB24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB24.Margin = New System.Windows.Forms.Padding(0)
        Me.PB24.Name = "PB24"
        Me.PB24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB24.TabStop = False
        Me.PB24.Tag = "24"
        '
        'PB25
        '
        Me.PB25.BackColor = System.Drawing.Color.Black
        Me.PB25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB25.Margin = New System.Windows.Forms.Padding(0)
        Me.PB25.Name = "PB25"
        Me.PB25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB25.TabStop = False
        Me.PB25.Tag = "25"
        '
        'PB26
        '
        Me.PB26.BackColor = System.Drawing.Color.Black
        Me.PB26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB26.Margin = New System.Windows.Forms.Padding(0)
        Me.PB26.Name = "PB26"
        Me.PB26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB26.TabStop = False
        Me.PB26.Tag = "26"
        '
        'PB27
        '
        Me.PB27.BackColor = System.Drawing.Color.Black
        Me.PB27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB27.Margin = New System.Windows.Forms.Padding(0)
        Me.PB27.Name = "PB27"
        Me.PB27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB27.TabStop = False
        Me.PB27.Tag = "27"
        '
        'PB28
        '
        Me.PB28.BackColor = System.Drawing.Color.Black
        Me.PB28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB28.Margin = New System.Windows.Forms.Padding(0)
        Me.PB28.Name = "PB28"
        Me.PB28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB28.TabStop = False
        Me.PB28.Tag = "28"
        '
        'PB29
        '
        Me.PB29.BackColor = System.Drawing.Color.Black
        Me.PB29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB29.Margin = New System.Windows.Forms.Padding(0)
        Me.PB29.Name = "PB29"
        Me.PB29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB29.TabStop = False
        Me.PB29.Tag = "29"
        '
        'PB30
        '
        Me.PB30.BackColor = System.Drawing.Color.Black
        Me.PB30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB30.Margin = New System.Windows.Forms.Padding(0)
        Me.PB30.Name = "PB30"
        Me.PB30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB30.TabStop = False
        Me.PB30.Tag = "30"
        '
        'PB31
        '
        Me.PB31.BackColor = System.Drawing.Color.Black
        Me.PB31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB31.Margin = New System.Windows.Forms.Padding(0)
        Me.PB31.Name = "PB31"
        Me.PB31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB31.TabStop = False
        Me.PB31.Tag = "31"
        '
        'PB32
        '
        Me.PB32.BackColor = System.Drawing.Color.Black
        Me.PB32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB32.Margin = New System.Windows.Forms.Padding(0)
        Me.PB32.Name = "PB32"
        Me.PB32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB32.TabStop = False
        Me.PB32.Tag = "32"
        '
        'PB33
        '
        Me.PB33.BackColor = System.Drawing.Color.Black
        Me.PB33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB33.Margin = New System.Windows.Forms.Padding(0)
        Me.PB33.Name = "PB33"
        Me.PB33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB33.TabStop = False
        Me.PB33.Tag = "33"
        '
        'PB34
        '
        Me.PB34.BackColor = System.Drawing.Color.Black
        Me.PB34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB34.Margin = New System.Windows.Forms.Padding(0)
        Me.PB34.Name = "PB34"
        Me.PB34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB34.TabStop = False
        Me.PB34.Tag = "34"
        '
        'PB35
        '
        Me.PB35.BackColor = System.Drawing.Color.Black
        Me.PB35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB35.Margin = New System.Windows.Forms.Padding(0)
        Me.PB35.Name = "PB35"
        Me.PB35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB35.TabStop = False
        Me.PB35.Tag = "35"
        '
        'PB36
        '
        Me.PB36.BackColor = System.Drawing.Color.Black
        Me.PB36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB36.Margin = New System.Windows.Forms.Padding(0)
        Me.PB36.Name = "PB36"
        Me.PB36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB36.TabStop = False
        Me.PB36.Tag = "36"
        '
        'PB37
        '
        Me.PB37.BackColor = System.Drawing.Color.Black
        Me.PB37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB37.Margin = New System.Windows.Forms.Padding(0)
        Me.PB37.Name = "PB37"
        Me.PB37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB37.TabStop = False
        Me.PB37.Tag = "37"
        '
        'PB38
        '
        Me.PB38.BackColor = System.Drawing.Color.Black
        Me.PB38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB38.Margin = New System.Windows.Forms.Padding(0)
        Me.PB38.Name = "PB38"
        Me.PB38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB38.TabStop = False
        Me.PB38.Tag = "38"
        '
        'PB39
        '
        Me.PB39.BackColor = System.Drawing.Color.Black
        Me.PB39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB39.Margin = New System.Windows.Forms.Padding(0)
        Me.PB39.Name = "PB39"
        Me.PB39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB39.TabStop = False
        Me.PB39.Tag = "39"
        '
        'PB40
        '
        Me.PB40.BackColor = System.Drawing.Color.Black
        Me.PB40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB40.Margin = New System.Windows.Forms.Padding(0)
        Me.PB40.Name = "PB40"
        Me.PB40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB40.TabStop = False
        Me.PB40.Tag = "40"
        '
        'PB41
        '
        Me.PB41.BackColor = System.Drawing.Color.Black
        Me.PB41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB41.Margin = New System.Windows.Forms.Padding(0)
        Me.PB41.Name = "PB41"
        Me.PB41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB41.TabStop = False
        Me.PB41.Tag = "41"
        '
        'PB42
        '
        Me.PB42.BackColor = System.Drawing.Color.Black
        Me.PB42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB42.Margin = New System.Windows.Forms.Padding(0)
        Me.PB42.Name = "PB42"
        Me.PB42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB42.TabStop = False
        Me.PB42.Tag = "42"
        '
        'PB43
        '
        Me.PB43.BackColor = System.Drawing.Color.Black
        Me.PB43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB43.Margin = New System.Windows.Forms.Padding(0)
        Me.PB43.Name = "PB43"
        Me.PB43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB43.TabStop = False
        Me.PB43.Tag = "43"
        '
        'PB44
        '
        Me.PB44.BackColor = System.Drawing.Color.Black
        Me.PB44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB44.Margin = New System.Windows.Forms.Padding(0)
        Me.PB44.Name = "PB44"
        Me.PB44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB44.TabStop = False
        Me.PB44.Tag = "44"
        '
        'PB45
        '
        Me.PB45.BackColor = System.Drawing.Color.Black
        Me.PB45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB45.Margin = New System.Windows.Forms.Padding(0)
        Me.PB45.Name = "PB45"
        Me.PB45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB45.TabStop = False
        Me.PB45.Tag = "45"
        '
        'PB46
        '
        Me.PB46.BackColor = System.Drawing.Color.Black
        Me.PB46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB46.Margin = New System.Windows.Forms.Padding(0)
        Me.PB46.Name = "PB46"
        Me.PB46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB46.TabStop = False
        Me.PB46.Tag = "46"
        '
        'PB47
        '
        Me.PB47.BackColor = System.Drawing.Color.Black
        Me.PB47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB47.Margin = New System.Windows.Forms.Padding(0)
        Me.PB47.Name = "PB47"
        Me.PB47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB47.TabStop = False
        Me.PB47.Tag = "47"
        '
        'PB48
        '
        Me.PB48.BackColor = System.Drawing.Color.Black
        Me.PB48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB48.Margin = New System.Windows.Forms.Padding(0)
        Me.PB48.Name = "PB48"
        Me.PB48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB48.TabStop = False
        Me.PB48.Tag = "48"
        '
        'PB49
        '
        Me.PB49.BackColor = System.Drawing.Color.Black
        Me.PB49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB49.Margin = New System.Windows.Forms.Padding(0)
        Me.PB49.Name = "PB49"
        Me.PB49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB49.TabStop = False
        Me.PB49.Tag = "49"
        '
        'PB50
        '
        Me.PB50.BackColor = System.Drawing.Color.Black
        Me.PB50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB50.Margin = New System.Windows.Forms.Padding(0)
        Me.PB50.Name = "PB50"
        Me.PB50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB50.TabStop = False
        Me.PB50.Tag = "50"
        '
        'PB51
        '
        Me.PB51.BackColor = System.Drawing.Color.Black
        Me.PB51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB51.Margin = New System.Windows.Forms.Padding(0)
        Me.PB51.Name = "PB51"
        Me.PB51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB51.TabStop = False
        Me.PB51.Tag = "51"
        '
        'PB52
        '
        Me.PB52.BackColor = System.Drawing.Color.Black
        Me.PB52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB52.Margin = New System.Windows.Forms.Padding(0)
        Me.PB52.Name = "PB52"
        Me.PB52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB52.TabStop = False
        Me.PB52.Tag = "52"
        '
        'PB53
        '
        Me.PB53.BackColor = System.Drawing.Color.Black
        Me.PB53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB53.Margin = New System.Windows.Forms.Padding(0)
        Me.PB53.Name = "PB53"
        Me.PB53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB53.TabStop = False
        Me.PB53.Tag = "53"
        '
        'PB54
        '
        Me.PB54.BackColor = System.Drawing.Color.Black
        Me.PB54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB54.Margin = New System.Windows.Forms.Padding(0)
        Me.PB54.Name = "PB54"
        Me.PB54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB54.TabStop = False
        Me.PB54.Tag = "54"
        '
        'PB55
        '
        Me.PB55.BackColor = System.Drawing.Color.Black
        Me.PB55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB55.Margin = New System.Windows.Forms.Padding(0)
        Me.PB55.Name = "PB55"
        Me.PB55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB55.TabStop = False
        Me.PB55.Tag = "55"
        '
        'PB56
        '
        Me.PB56.BackColor = System.Drawing.Color.Black
        Me.PB56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB56.Margin = New System.Windows.Forms.Padding(0)
        Me.PB56.Name = "PB56"
        Me.PB56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB56.TabStop = False
        Me.PB56.Tag = "56"
        '
        'PB57
        '
        Me.PB57.BackColor = System.Drawing.Color.Black
        Me.PB57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB57.Margin = New System.Windows.Forms.Padding(0)
        Me.PB57.Name = "PB57"
        Me.PB57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB57.TabStop = False
        Me.PB57.Tag = "57"
        '
        'PB58
        '
        Me.PB58.BackColor = System.Drawing.Color.Black
        Me.PB58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB58.Margin = New System.Windows.Forms.Padding(0)
        Me.PB58.Name = "PB58"
        Me.PB58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB58.TabStop = False
        Me.PB58.Tag = "58"
        '
        'PB59
        '
        Me.PB59.BackColor = System.Drawing.Color.Black
        Me.PB59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB59.Margin = New System.Windows.Forms.Padding(0)
        Me.PB59.Name = "PB59"
        Me.PB59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB59.TabStop = False
        Me.PB59.Tag = "59"
        '
        'PB60
        '
        Me.PB60.BackColor = System.Drawing.Color.Black
        Me.PB60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB60.Margin = New System.Windows.Forms.Padding(0)
        Me.PB60.Name = "PB60"
        Me.PB60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB60.TabStop = False
        Me.PB60.Tag = "60"
        '
        'PB61
        '
        Me.PB61.BackColor = System.Drawing.Color.Black
        Me.PB61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB61.Margin = New System.Windows.Forms.Padding(0)
        Me.PB61.Name = "PB61"
        Me.PB61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB61.TabStop = False
        Me.PB61.Tag = "61"
        '
        'PB62
        '
        Me.PB62.BackColor = System.Drawing.Color.Black
        Me.PB62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB62.Margin = New System.Windows.Forms.Padding(0)
        Me.PB62.Name = "PB62"
        Me.PB62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB62.TabStop = False
        Me.PB62.Tag = "62"
        '
        'PB63
        '
        Me.PB63.BackColor = System.Drawing.Color.Black
        Me.PB63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB63.Margin = New System.Windows.Forms.Padding(0)
        Me.PB63.Name = "PB63"
        Me.PB63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB63.TabStop = False
        Me.PB63.Tag = "63"
        '
        'PB64
        '
        Me.PB64.BackColor = System.Drawing.Color.Black
        Me.PB64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB64.Margin = New System.Windows.Forms.Padding(0)
        Me.PB64.Name = "PB64"
        Me.PB64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB64.TabStop = False
        Me.PB64.Tag = "64"
        '
        'SLD_InfoText
        '
        Me.SLD_InfoText.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SLD_InfoText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SLD_InfoText.Location = New System.Drawing.Point(0, 535)
        Me.SLD_InfoText.Name = "SLD_InfoText"
        Me.SLD_InfoText.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SLD_InfoText.Size = New System.Drawing.Size(620, 20)
        Me.SLD_InfoText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSvl
        '
        Me.PanelSvl.Controls.Add(Me.SVL)
        Me.PanelSvl.Controls.Add(Me.mSVL)
        Me.PanelSvl.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSvl.Location = New System.Drawing.Point(0, 0)
        Me.PanelSvl.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSvl.Name = "PanelSvl"
        Me.PanelSvl.Size = New System.Drawing.Size(275, 140)
        Me.PanelSvl.TabIndex = 0
        '
        'mSVL
        '
        Me.mSVL.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mSVL.Dock = System.Windows.Forms.DockStyle.Top
        Me.mSVL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mSVL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSVL_BibLad, Me.mSVL_Hinzu, Me.mSVL_Löschen, Me.mSVL_Aktuell, Me.mSVL_Öffnen, Me.mSVL_Auf, Me.mSVL_Hilfe})
        Me.mSVL.Location = New System.Drawing.Point(0, 0)
        Me.mSVL.Name = "mSVL"
        Me.mSVL.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mSVL.Size = New System.Drawing.Size(275, 25)
        Me.mSVL.TabIndex = 0
        '
        'mSVL_BibLad
        '
        Me.mSVL_BibLad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_BibLad.Image = My.Resources.Resources.mnuTsOnlBib
        Me.mSVL_BibLad.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_BibLad.Name = "mSVL_BibLad"
        Me.mSVL_BibLad.Size = New System.Drawing.Size(23, 22)
        '
        'mSVL_Hinzu
        '
        Me.mSVL_Hinzu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Hinzu.Image = My.Resources.Resources.mnuTsAnlegen
        Me.mSVL_Hinzu.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Hinzu.Name = "mSVL_Hinzu"
        Me.mSVL_Hinzu.Size = New System.Drawing.Size(23, 22)
        '
        'mSVL_Löschen
        '
        Me.mSVL_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Löschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mSVL_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Löschen.Name = "mSVL_Löschen"
        Me.mSVL_Löschen.Size = New System.Drawing.Size(23, 22)
        '
        'mSVL_Aktuell
        '
        Me.mSVL_Aktuell.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Aktuell.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.mSVL_Aktuell.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Aktuell.Name = "mSVL_Aktuell"
        Me.mSVL_Aktuell.Size = New System.Drawing.Size(23, 22)
        '
        'mSVL_Öffnen
        '
        Me.mSVL_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Öffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mSVL_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Öffnen.Name = "mSVL_Öffnen"
        Me.mSVL_Öffnen.Size = New System.Drawing.Size(23, 22)
        '
        'mSVL_Auf
        '
        Me.mSVL_Auf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Auf.Image = My.Resources.Resources.mnuTsGroß
        Me.mSVL_Auf.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Auf.Name = "mSVL_Auf"
        Me.mSVL_Auf.Size = New System.Drawing.Size(23, 22)
        '
        'mSVL_Hilfe
        '
        Me.mSVL_Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mSVL_Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Hilfe.Name = "mSVL_Hilfe"
        Me.mSVL_Hilfe.Size = New System.Drawing.Size(23, 22)
        Me.mSVL_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSVL_Auf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        '
        'SVL
        '
        Me.SVL.AllowUserToAddRows = False
        Me.SVL.AllowUserToDeleteRows = False
        Me.SVL.AllowUserToResizeRows = False
        Me.SVL.BackgroundColor = System.Drawing.Color.White
        Me.SVL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SVL.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.SVL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SVL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SVL_Bezeichnung, Me.SVL_Pfad, Me.SVL_SNgewählt})
        Me.SVL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SVL.Location = New System.Drawing.Point(0, 25)
        Me.SVL.MultiSelect = False
        Me.SVL.Name = "SVL"
        Me.SVL.RowHeadersVisible = False
        Me.SVL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SVL.Size = New System.Drawing.Size(275, 100)
        Me.SVL.TabIndex = 1
        '
        'SVL_Bezeichnung
        '
        Me.SVL_Bezeichnung.HeaderText = "Serie"
        Me.SVL_Bezeichnung.Name = "SVL_Bezeichnung"
        Me.SVL_Bezeichnung.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SVL_Pfad
        '
        Me.SVL_Pfad.HeaderText = "Pfad"
        Me.SVL_Pfad.Name = "SVL_Pfad"
        Me.SVL_Pfad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SVL_SNgewählt
        '
        Me.SVL_SNgewählt.HeaderText = "Seite"
        Me.SVL_SNgewählt.Name = "SVL_SNgewählt"
        Me.SVL_SNgewählt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SVL.ReadOnly = True
        '
        'PanelSvn
        '
        Me.PanelSvn.Controls.Add(Me.SNL)
        Me.PanelSvn.Controls.Add(Me.mSNL)
        Me.PanelSvn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSvn.Location = New System.Drawing.Point(0, 140)
        Me.PanelSvn.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSvn.Name = "PanelSvn"
        Me.PanelSvn.Size = New System.Drawing.Size(275, 155)
        Me.PanelSvn.TabIndex = 0
        '
        'mSNL
        '
        Me.mSNL.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mSNL.Dock = System.Windows.Forms.DockStyle.Top
        Me.mSNL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mSNL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSNL_NeueSeite, Me.mSNL_Umbenennen, Me.mSNL_Löschen, Me.mSNL_Auf, Me.mSNL_Hilfe})
        Me.mSNL.Location = New System.Drawing.Point(0, 0)
        Me.mSNL.Name = "mSNL"
        Me.mSNL.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mSNL.Size = New System.Drawing.Size(275, 25)
        Me.mSNL.TabIndex = 0
        '
        'mSNL_NeueSeite
        '
        Me.mSNL_NeueSeite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_NeueSeite.Image = My.Resources.Resources.BV_Neu
        Me.mSNL_NeueSeite.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_NeueSeite.Name = "mSNL_NeueSeite"
        Me.mSNL_NeueSeite.Size = New System.Drawing.Size(23, 22)
        '
        'mSNL_Umbenennen
        '
        Me.mSNL_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_Umbenennen.Image = My.Resources.Resources.mnuTsUmbenennen
        Me.mSNL_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_Umbenennen.Name = "mSNL_Umbenennen"
        Me.mSNL_Umbenennen.Size = New System.Drawing.Size(23, 22)
        '
        'mSNL_Löschen
        '
        Me.mSNL_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_Löschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mSNL_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_Löschen.Name = "mSNL_Löschen"
        Me.mSNL_Löschen.Size = New System.Drawing.Size(23, 22)
        '
        'mSNL_Auf
        '
        Me.mSNL_Auf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_Auf.Image = My.Resources.Resources.mnuTsErw1
        Me.mSNL_Auf.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_Auf.Name = "mSNL_Auf"
        Me.mSNL_Auf.Size = New System.Drawing.Size(23, 22)
        '
        'mSNL_Hilfe
        '
        Me.mSNL_Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mSNL_Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_Hilfe.Name = "mSNL_Hilfe"
        Me.mSNL_Hilfe.Size = New System.Drawing.Size(23, 22)
        Me.mSNL_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSNL_Auf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        '
        'SNL
        '
        Me.SNL.AllowUserToAddRows = False
        Me.SNL.AllowUserToDeleteRows = False
        Me.SNL.AllowUserToResizeRows = False
        Me.SNL.BackgroundColor = System.Drawing.Color.White
        Me.SNL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SNL.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.SNL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SNL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNL_SP1, Me.SNL_SP2, Me.SNL_SP3, Me.SNL_SP4, Me.SNL_SP5, Me.SNL_SP6, Me.SNL_SP7, Me.SNL_SP8})
        Me.SNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SNL.Location = New System.Drawing.Point(0, 25)
        Me.SNL.MultiSelect = False
        Me.SNL.Name = "SNL"
        Me.SNL.RowHeadersVisible = False
        Me.SNL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SNL.Size = New System.Drawing.Size(275, 100)
        Me.SNL.TabIndex = 1
        '
        'SNL_SP1
        '
        Me.SNL_SP1.HeaderText = "Seite"
        Me.SNL_SP1.Name = "SNL_SP1"
        Me.SNL_SP1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP2
        '
        Me.SNL_SP2.HeaderText = "Art"
        Me.SNL_SP2.Name = "SNL_SP2"
        Me.SNL_SP2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP3
        '
        Me.SNL_SP3.HeaderText = "Spalten"
        Me.SNL_SP3.Name = "SNL_SP3"
        Me.SNL_SP3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP4
        '
        Me.SNL_SP4.HeaderText = "Hintergrund"
        Me.SNL_SP4.Name = "SNL_SP4"
        Me.SNL_SP4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP5
        '
        Me.SNL_SP5.HeaderText = "SP5"
        Me.SNL_SP5.Name = "SNL_SP5"
        Me.SNL_SP5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP6
        '
        Me.SNL_SP6.HeaderText = "SP6"
        Me.SNL_SP6.Name = "SNL_SP6"
        Me.SNL_SP6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP7
        '
        Me.SNL_SP7.HeaderText = "SP7"
        Me.SNL_SP7.Name = "SNL_SP7"
        Me.SNL_SP7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SNL_SP8
        '
        Me.SNL_SP8.HeaderText = "SP8"
        Me.SNL_SP8.Name = "SNL_SP8"
        Me.SNL_SP8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SNL.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        '
        'PanelEin
        '
        Me.PanelEin.Controls.Add(Me.Panel6)
        Me.PanelEin.Controls.Add(Me.PanelT4)
        Me.PanelEin.Controls.Add(Me.PanelT3)
        Me.PanelEin.Controls.Add(Me.PanelT2)
        Me.PanelEin.Controls.Add(Me.PanelT1)
        Me.PanelEin.Controls.Add(Me.Panel5)
        Me.PanelEin.Controls.Add(Me.mEin)
        Me.PanelEin.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEin.Location = New System.Drawing.Point(0, 295)
        Me.PanelEin.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEin.Name = "PanelEin"
        Me.PanelEin.Size = New System.Drawing.Size(275, 260)
        Me.PanelEin.TabIndex = 0
        '
        'mEin
        '
        Me.mEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mEin.Dock = System.Windows.Forms.DockStyle.Top
        Me.mEin.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mEin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTe_Auf, Me.mnuTeHilfe})
        Me.mEin.Location = New System.Drawing.Point(0, 0)
        Me.mEin.Name = "mEin"
        Me.mEin.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mEin.Size = New System.Drawing.Size(275, 25)
        Me.mEin.TabIndex = 0
        '
        'mnuTe_Auf
        '
        Me.mnuTe_Auf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTe_Auf.Image = My.Resources.Resources.mnuTsGroß
        Me.mnuTe_Auf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTe_Auf.Name = "mnuTe_Auf"
        Me.mnuTe_Auf.Size = New System.Drawing.Size(23, 22)
        '
        'mnuTeHilfe
        '
        Me.mnuTeHilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTeHilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTeHilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTeHilfe.Name = "mnuTeHilfe"
        Me.mnuTeHilfe.Size = New System.Drawing.Size(23, 22)
        Me.mnuTeHilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTe_Auf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 25)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(275, 5)
        Me.Panel5.TabIndex = 0
        '
        'PanelT1
        '
        Me.PanelT1.Controls.Add(Me.ET_ZeichnungNr)
        Me.PanelT1.Controls.Add(Me.E_ZeichnungNr)
        Me.PanelT1.Controls.Add(Me.ET_ZeichnungNrB)
        Me.PanelT1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelT1.Location = New System.Drawing.Point(0, 30)
        Me.PanelT1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelT1.Name = "PanelT1"
        Me.PanelT1.Size = New System.Drawing.Size(275, 26)
        Me.PanelT1.TabIndex = 0
        '
        'PanelT2
        '
        Me.PanelT2.Controls.Add(Me.ET_Bezeichnung1)
        Me.PanelT2.Controls.Add(Me.E_Bezeichnung1)
        Me.PanelT2.Controls.Add(Me.ET_Bezeichnung2)
        Me.PanelT2.Controls.Add(Me.E_Bezeichnung2)
        Me.PanelT2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelT2.Location = New System.Drawing.Point(0, 56)
        Me.PanelT2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelT2.Name = "PanelT2"
        Me.PanelT2.Size = New System.Drawing.Size(275, 52)
        Me.PanelT2.TabIndex = 0
        '
        'PanelT3
        '
        Me.PanelT3.Controls.Add(Me.ET_TeileMaß)
        Me.PanelT3.Controls.Add(Me.E_TeileMaß)
        Me.PanelT3.Controls.Add(Me.ET_Länge)
        Me.PanelT3.Controls.Add(Me.E_Länge)
        Me.PanelT3.Controls.Add(Me.ET_Breite)
        Me.PanelT3.Controls.Add(Me.E_Breite)
        Me.PanelT3.Controls.Add(Me.ET_Höhe)
        Me.PanelT3.Controls.Add(Me.E_Höhe)
        Me.PanelT3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelT3.Location = New System.Drawing.Point(0, 108)
        Me.PanelT3.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelT3.Name = "PanelT3"
        Me.PanelT3.Size = New System.Drawing.Size(275, 104)
        Me.PanelT3.TabIndex = 0
        '
        'PanelT4
        '
        Me.PanelT4.Controls.Add(Me.E_URLT)
        Me.PanelT4.Controls.Add(Me.E_URL)
        Me.PanelT4.Controls.Add(Me.E_URLB)
        Me.PanelT4.Controls.Add(Me.E_IT)
        Me.PanelT4.Controls.Add(Me.E_I)
        Me.PanelT4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelT4.Location = New System.Drawing.Point(0, 212)
        Me.PanelT4.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelT4.Name = "PanelT4"
        Me.PanelT4.Size = New System.Drawing.Size(275, 44)
        Me.PanelT4.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 256)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(275, 4)
        Me.Panel6.TabIndex = 0
        '
        'ET_ZeichnungNr
        '
        Me.ET_ZeichnungNr.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_ZeichnungNr.Location = New System.Drawing.Point(4, 4)
        Me.ET_ZeichnungNr.Name = "ET_ZeichnungNr"
        Me.ET_ZeichnungNr.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_ZeichnungNr.Size = New System.Drawing.Size(90, 18)
        Me.ET_ZeichnungNr.Text = "Zeichnung-Nr."
        Me.ET_ZeichnungNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_ZeichnungNr
        '
        Me.E_ZeichnungNr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_ZeichnungNr.Location = New System.Drawing.Point(96, 4)
        Me.E_ZeichnungNr.Name = "E_ZeichnungNr"
        Me.E_ZeichnungNr.Size = New System.Drawing.Size(148, 18)
        '
        'ET_ZeichnungNrB
        '
        Me.ET_ZeichnungNrB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ET_ZeichnungNrB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_ZeichnungNrB.Location = New System.Drawing.Point(248, 4)
        Me.ET_ZeichnungNrB.Margin = New System.Windows.Forms.Padding(0)
        Me.ET_ZeichnungNrB.Name = "ET_ZeichnungNrB"
        Me.ET_ZeichnungNrB.Size = New System.Drawing.Size(22, 18)
        Me.ET_ZeichnungNrB.TabStop = False
        Me.ET_ZeichnungNrB.Text = "..."
        Me.ET_ZeichnungNrB.UseVisualStyleBackColor = False
        '
        'ET_Bezeichnung1
        '
        Me.ET_Bezeichnung1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Bezeichnung1.Location = New System.Drawing.Point(4, 4)
        Me.ET_Bezeichnung1.Name = "ET_Bezeichnung1"
        Me.ET_Bezeichnung1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_Bezeichnung1.Size = New System.Drawing.Size(90, 18)
        Me.ET_Bezeichnung1.Text = "Benennung 1"
        Me.ET_Bezeichnung1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Bezeichnung1
        '
        Me.E_Bezeichnung1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Bezeichnung1.Location = New System.Drawing.Point(96, 4)
        Me.E_Bezeichnung1.Name = "E_Bezeichnung1"
        Me.E_Bezeichnung1.Size = New System.Drawing.Size(174, 18)
        '
        'ET_Bezeichnung2
        '
        Me.ET_Bezeichnung2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Bezeichnung2.Location = New System.Drawing.Point(4, 28)
        Me.ET_Bezeichnung2.Name = "ET_Bezeichnung2"
        Me.ET_Bezeichnung2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_Bezeichnung2.Size = New System.Drawing.Size(90, 18)
        Me.ET_Bezeichnung2.Text = "Benennung 2"
        Me.ET_Bezeichnung2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Bezeichnung2
        '
        Me.E_Bezeichnung2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Bezeichnung2.Location = New System.Drawing.Point(96, 28)
        Me.E_Bezeichnung2.Name = "E_Bezeichnung2"
        Me.E_Bezeichnung2.Size = New System.Drawing.Size(174, 18)
        '
        'ET_TeileMaß
        '
        Me.ET_TeileMaß.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_TeileMaß.Location = New System.Drawing.Point(4, 4)
        Me.ET_TeileMaß.Name = "ET_TeileMaß"
        Me.ET_TeileMaß.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_TeileMaß.Size = New System.Drawing.Size(90, 18)
        Me.ET_TeileMaß.Text = "Teilemaß"
        Me.ET_TeileMaß.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_TeileMaß
        '
        Me.E_TeileMaß.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_TeileMaß.Location = New System.Drawing.Point(96, 4)
        Me.E_TeileMaß.Name = "E_TeileMaß"
        Me.E_TeileMaß.Size = New System.Drawing.Size(174, 18)
        '
        'ET_Länge
        '
        Me.ET_Länge.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Länge.Location = New System.Drawing.Point(4, 28)
        Me.ET_Länge.Name = "ET_Länge"
        Me.ET_Länge.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_Länge.Size = New System.Drawing.Size(90, 18)
        Me.ET_Länge.Text = "Länge"
        Me.ET_Länge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Länge
        '
        Me.E_Länge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Länge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Länge.DecimalPlaces = 3
        Me.E_Länge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Länge.Location = New System.Drawing.Point(96, 28)
        Me.E_Länge.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Länge.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_Länge.Name = "E_Länge"
        Me.E_Länge.Size = New System.Drawing.Size(174, 18)
        Me.E_Länge.TabIndex = 1
        Me.E_Länge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_Breite
        '
        Me.ET_Breite.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Breite.Location = New System.Drawing.Point(4, 52)
        Me.ET_Breite.Name = "ET_Breite"
        Me.ET_Breite.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_Breite.Size = New System.Drawing.Size(90, 18)
        Me.ET_Breite.Text = "Breite"
        Me.ET_Breite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Breite
        '
        Me.E_Breite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Breite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Breite.DecimalPlaces = 3
        Me.E_Breite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Breite.Location = New System.Drawing.Point(96, 52)
        Me.E_Breite.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Breite.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_Breite.Name = "E_Breite"
        Me.E_Breite.Size = New System.Drawing.Size(174, 18)
        Me.E_Breite.TabIndex = 2
        Me.E_Breite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_Höhe
        '
        Me.ET_Höhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Höhe.Location = New System.Drawing.Point(4, 76)
        Me.ET_Höhe.Name = "ET_Höhe"
        Me.ET_Höhe.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ET_Höhe.Size = New System.Drawing.Size(90, 18)
        Me.ET_Höhe.Text = "Höhe"
        Me.ET_Höhe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Höhe
        '
        Me.E_Höhe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Höhe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Höhe.DecimalPlaces = 3
        Me.E_Höhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Höhe.Location = New System.Drawing.Point(96, 76)
        Me.E_Höhe.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Höhe.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_Höhe.Name = "E_Höhe"
        Me.E_Höhe.Size = New System.Drawing.Size(174, 18)
        Me.E_Höhe.TabIndex = 3
        Me.E_Höhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_URLT
        '
        Me.E_URLT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_URLT.Location = New System.Drawing.Point(4, 2)
        Me.E_URLT.Name = "E_URLT"
        Me.E_URLT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_URLT.Size = New System.Drawing.Size(90, 18)
        Me.E_URLT.Text = "URL"
        Me.E_URLT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_URL
        '
        Me.E_URL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_URL.Location = New System.Drawing.Point(96, 2)
        Me.E_URL.Name = "E_URL"
        Me.E_URL.Size = New System.Drawing.Size(148, 18)
        '
        'E_URLB
        '
        Me.E_URLB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_URLB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_URLB.Location = New System.Drawing.Point(248, 2)
        Me.E_URLB.Margin = New System.Windows.Forms.Padding(0)
        Me.E_URLB.Name = "E_URLB"
        Me.E_URLB.Size = New System.Drawing.Size(22, 18)
        Me.E_URLB.TabStop = False
        Me.E_URLB.Text = "..."
        Me.E_URLB.UseVisualStyleBackColor = False
        '
        'E_IT
        '
        Me.E_IT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_IT.Location = New System.Drawing.Point(4, 24)
        Me.E_IT.Name = "E_IT"
        Me.E_IT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_IT.Size = New System.Drawing.Size(90, 18)
        Me.E_IT.Text = "Info"
        Me.E_IT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_I
        '
        Me.E_I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_I.Location = New System.Drawing.Point(96, 24)
        Me.E_I.Name = "E_I"
        Me.E_I.Size = New System.Drawing.Size(174, 18)
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsSVL, Me.mnuTsSNL, Me.mnuTsFehler, Me.mnuTsFix, Me.mnuTsErw, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 559)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(898, 42)
        Me.mnuTS.TabIndex = 80
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        Me.mnuTsOK0.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = My.Resources.Resources.mnuTsOK1
        Me.mnuTsOK1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsSVL
        '
        Me.mnuTsSVL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTsSVL.Margin = New System.Windows.Forms.Padding(10, 8, 0, 8)
        Me.mnuTsSVL.Name = "mnuTsSVL"
        Me.mnuTsSVL.Size = New System.Drawing.Size(140, 23)
        '
        'mnuTsSNL
        '
        Me.mnuTsSNL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTsSNL.Margin = New System.Windows.Forms.Padding(10, 8, 0, 8)
        Me.mnuTsSNL.Name = "mnuTsSNL"
        Me.mnuTsSNL.Size = New System.Drawing.Size(140, 23)
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(0, 38)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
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
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 28)
        '
        'mnuStVideo
        '
        Me.mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuStVideo.Image = My.Resources.Resources.mnuStVideo
        Me.mnuStVideo.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStVideo.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuStVideo.Name = "mnuStVideo"
        Me.mnuStVideo.Size = New System.Drawing.Size(23, 28)
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(1, 556)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 3)
        Me.Panel1.TabIndex = 82
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 83
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'BuS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(900, 602)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BuS"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "BuS"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel1.PerformLayout()
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SVL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SNL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Länge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Breite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Höhe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mDIA.ResumeLayout(False)
        Me.mDIA.PerformLayout()
        Me.SLD.ResumeLayout(False)
        Me.SLD.PerformLayout()
        Me.PanelSvl.ResumeLayout(False)
        Me.PanelSvl.PerformLayout()
        Me.mSVL.ResumeLayout(False)
        Me.mSVL.PerformLayout()
        Me.PanelSvn.ResumeLayout(False)
        Me.PanelSvn.PerformLayout()
        Me.mSNL.ResumeLayout(False)
        Me.mSNL.PerformLayout()
        Me.PanelEin.ResumeLayout(False)
        Me.PanelEin.PerformLayout()
        Me.mEin.ResumeLayout(False)
        Me.mEin.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelT1.ResumeLayout(False)
        Me.PanelT1.PerformLayout()
        Me.PanelT2.ResumeLayout(False)
        Me.PanelT2.PerformLayout()
        Me.PanelT3.ResumeLayout(False)
        Me.PanelT3.PerformLayout()
        Me.PanelT4.ResumeLayout(False)
        Me.PanelT4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
