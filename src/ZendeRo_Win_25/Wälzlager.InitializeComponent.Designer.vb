Namespace ZendeRo_Win_25
Partial Class Wälzlager
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wälzlager))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.L = New System.Windows.Forms.TreeView()
        Me.PanelL1Wahl = New System.Windows.Forms.Panel()
        Me.KurzBez = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.Text_0 = New System.Windows.Forms.Label()
        Me.PaneleRiKuWahl = New System.Windows.Forms.Panel()
        Me.RiKuAusf_0 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_1 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_4 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_2 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_3 = New System.Windows.Forms.RadioButton()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.PanelEingabe = New System.Windows.Forms.Panel()
        Me.LS = New System.Windows.Forms.NumericUpDown()
        Me.mLS = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AnzahlKugellager = New System.Windows.Forms.Label()
        Me.NurGanzeSpalte = New System.Windows.Forms.CheckBox()
        Me.SuchEingabe = New System.Windows.Forms.TextBox()
        Me.FilterEin = New System.Windows.Forms.CheckBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.TimerEingabe = New System.Windows.Forms.Timer(Me.components)
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelL1Wahl.SuspendLayout()
        Me.PaneleRiKuWahl.SuspendLayout()
        Me.PanelEingabe.SuspendLayout()
        CType(Me.LS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.BrowserMGT)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.PanelL1Wahl)
        Me.SC1.Panel1.Controls.Add(Me.PaneleRiKuWahl)
        Me.SC1.Panel1.Controls.Add(Me.PanelEingabe)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.Panel1)
        Me.SC1.Size = New System.Drawing.Size(872, 415)
        Me.SC1.SplitterDistance = 388
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 40
        '
        'BrowserMGT
        '
        Me.BrowserMGT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowserMGT.BackColor = System.Drawing.Color.White
        Me.BrowserMGT.BackgroundImage = My.Resources.Resources.BrowserGrafik
        Me.BrowserMGT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BrowserMGT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowserMGT.FlatAppearance.BorderSize = 0
        Me.BrowserMGT.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BrowserMGT.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Highlight
        Me.BrowserMGT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BrowserMGT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BrowserMGT.Location = New System.Drawing.Point(340, 0)
        Me.BrowserMGT.Margin = New System.Windows.Forms.Padding(0)
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.Size = New System.Drawing.Size(32, 32)
        Me.BrowserMGT.TabIndex = 79
        Me.BrowserMGT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BrowserMGT.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.Indent = 5
        Me.L.ItemHeight = 64
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.Margin = New System.Windows.Forms.Padding(0)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(388, 290)
        Me.L.TabIndex = 34
        '
        'PanelL1Wahl
        '
        Me.PanelL1Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelL1Wahl.Controls.Add(Me.KurzBez)
        Me.PanelL1Wahl.Controls.Add(Me.L1)
        Me.PanelL1Wahl.Controls.Add(Me.Text_0)
        Me.PanelL1Wahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelL1Wahl.Location = New System.Drawing.Point(0, 290)
        Me.PanelL1Wahl.Name = "PanelL1Wahl"
        Me.PanelL1Wahl.Size = New System.Drawing.Size(388, 26)
        Me.PanelL1Wahl.TabIndex = 76
        '
        'KurzBez
        '
        Me.KurzBez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KurzBez.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.KurzBez.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KurzBez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KurzBez.Location = New System.Drawing.Point(131, 2)
        Me.KurzBez.Name = "KurzBez"
        Me.KurzBez.Size = New System.Drawing.Size(251, 22)
        Me.KurzBez.TabIndex = 40
        Me.KurzBez.Text = "KurzBez"
        Me.KurzBez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L1
        '
        Me.L1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.DropDownWidth = 150
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(34, 2)
        Me.L1.MaxDropDownItems = 30
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(91, 21)
        Me.L1.TabIndex = 8
        '
        'Text_0
        '
        Me.Text_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Text_0.Location = New System.Drawing.Point(6, 2)
        Me.Text_0.Name = "Text_0"
        Me.Text_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_0.Size = New System.Drawing.Size(376, 22)
        Me.Text_0.TabIndex = 33
        Me.Text_0.Text = "L1"
        Me.Text_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PaneleRiKuWahl
        '
        Me.PaneleRiKuWahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PaneleRiKuWahl.Controls.Add(Me.RiKuAusf_0)
        Me.PaneleRiKuWahl.Controls.Add(Me.RiKuAusf_1)
        Me.PaneleRiKuWahl.Controls.Add(Me.RiKuAusf_4)
        Me.PaneleRiKuWahl.Controls.Add(Me.RiKuAusf_2)
        Me.PaneleRiKuWahl.Controls.Add(Me.RiKuAusf_3)
        Me.PaneleRiKuWahl.Controls.Add(Me.Text_1)
        Me.PaneleRiKuWahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PaneleRiKuWahl.Location = New System.Drawing.Point(0, 316)
        Me.PaneleRiKuWahl.Name = "PaneleRiKuWahl"
        Me.PaneleRiKuWahl.Size = New System.Drawing.Size(388, 25)
        Me.PaneleRiKuWahl.TabIndex = 41
        '
        'RiKuAusf_0
        '
        Me.RiKuAusf_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_0.AutoSize = True
        Me.RiKuAusf_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_0.Location = New System.Drawing.Point(90, 4)
        Me.RiKuAusf_0.Name = "RiKuAusf_0"
        Me.RiKuAusf_0.Size = New System.Drawing.Size(58, 17)
        Me.RiKuAusf_0.TabIndex = 35
        Me.RiKuAusf_0.TabStop = True
        Me.RiKuAusf_0.Text = "ohne"
        Me.RiKuAusf_0.UseVisualStyleBackColor = False
        '
        'RiKuAusf_1
        '
        Me.RiKuAusf_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_1.AutoSize = True
        Me.RiKuAusf_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_1.Location = New System.Drawing.Point(152, 4)
        Me.RiKuAusf_1.Name = "RiKuAusf_1"
        Me.RiKuAusf_1.Size = New System.Drawing.Size(31, 17)
        Me.RiKuAusf_1.TabIndex = 36
        Me.RiKuAusf_1.TabStop = True
        Me.RiKuAusf_1.Text = "Z"
        Me.RiKuAusf_1.UseVisualStyleBackColor = False
        '
        'RiKuAusf_4
        '
        Me.RiKuAusf_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_4.AutoSize = True
        Me.RiKuAusf_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_4.Location = New System.Drawing.Point(284, 4)
        Me.RiKuAusf_4.Name = "RiKuAusf_4"
        Me.RiKuAusf_4.Size = New System.Drawing.Size(45, 17)
        Me.RiKuAusf_4.TabIndex = 39
        Me.RiKuAusf_4.TabStop = True
        Me.RiKuAusf_4.Text = "2RS"
        Me.RiKuAusf_4.UseVisualStyleBackColor = False
        '
        'RiKuAusf_2
        '
        Me.RiKuAusf_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_2.AutoSize = True
        Me.RiKuAusf_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_2.Location = New System.Drawing.Point(191, 4)
        Me.RiKuAusf_2.Name = "RiKuAusf_2"
        Me.RiKuAusf_2.Size = New System.Drawing.Size(37, 17)
        Me.RiKuAusf_2.TabIndex = 37
        Me.RiKuAusf_2.TabStop = True
        Me.RiKuAusf_2.Text = "2Z"
        Me.RiKuAusf_2.UseVisualStyleBackColor = False
        '
        'RiKuAusf_3
        '
        Me.RiKuAusf_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_3.AutoSize = True
        Me.RiKuAusf_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_3.Location = New System.Drawing.Point(238, 4)
        Me.RiKuAusf_3.Name = "RiKuAusf_3"
        Me.RiKuAusf_3.Size = New System.Drawing.Size(39, 17)
        Me.RiKuAusf_3.TabIndex = 38
        Me.RiKuAusf_3.TabStop = True
        Me.RiKuAusf_3.Text = "RS"
        Me.RiKuAusf_3.UseVisualStyleBackColor = False
        '
        'Text_1
        '
        Me.Text_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Text_1.Location = New System.Drawing.Point(6, 4)
        Me.Text_1.Name = "Text_1"
        Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_1.Size = New System.Drawing.Size(376, 17)
        Me.Text_1.TabIndex = 40
        Me.Text_1.Text = "Ausführung"
        Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelEingabe
        '
        Me.PanelEingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelEingabe.Controls.Add(Me.LS)
        Me.PanelEingabe.Controls.Add(Me.mLS)
        Me.PanelEingabe.Controls.Add(Me.mM)
        Me.PanelEingabe.Controls.Add(Me.vZ)
        Me.PanelEingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEingabe.Location = New System.Drawing.Point(0, 341)
        Me.PanelEingabe.Name = "PanelEingabe"
        Me.PanelEingabe.Size = New System.Drawing.Size(388, 74)
        Me.PanelEingabe.TabIndex = 42
        '
        'LS
        '
        Me.LS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LS.BackColor = System.Drawing.SystemColors.Window
        Me.LS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LS.DecimalPlaces = 4
        Me.LS.Enabled = False
        Me.LS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LS.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.LS.Location = New System.Drawing.Point(315, 50)
        Me.LS.Margin = New System.Windows.Forms.Padding(0)
        Me.LS.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.LS.Name = "LS"
        Me.LS.Size = New System.Drawing.Size(69, 16)
        Me.LS.TabIndex = 60
        Me.LS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'mLS
        '
        Me.mLS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mLS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mLS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mLS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mLS.Location = New System.Drawing.Point(6, 49)
        Me.mLS.Name = "mLS"
        Me.mLS.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mLS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mLS.Size = New System.Drawing.Size(304, 17)
        Me.mLS.TabIndex = 2
        Me.mLS.TabStop = False
        Me.mLS.Text = "mit Lagerspiel"
        Me.mLS.UseVisualStyleBackColor = False
        '
        'mM
        '
        Me.mM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mM.Location = New System.Drawing.Point(6, 6)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(376, 17)
        Me.mM.TabIndex = 0
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.vZ.Location = New System.Drawing.Point(6, 26)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(376, 17)
        Me.vZ.TabIndex = 1
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.GridColor = System.Drawing.SystemColors.ControlLight
        Me.L2.Location = New System.Drawing.Point(0, 182)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(481, 185)
        Me.L2.TabIndex = 38
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(481, 182)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 32
        Me.InfoBild.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.AnzahlKugellager)
        Me.Panel1.Controls.Add(Me.NurGanzeSpalte)
        Me.Panel1.Controls.Add(Me.SuchEingabe)
        Me.Panel1.Controls.Add(Me.FilterEin)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 367)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(481, 48)
        Me.Panel1.TabIndex = 96
        '
        'AnzahlKugellager
        '
        Me.AnzahlKugellager.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnzahlKugellager.BackColor = System.Drawing.Color.Transparent
        Me.AnzahlKugellager.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnzahlKugellager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzahlKugellager.Location = New System.Drawing.Point(428, 25)
        Me.AnzahlKugellager.Name = "AnzahlKugellager"
        Me.AnzahlKugellager.Size = New System.Drawing.Size(49, 15)
        Me.AnzahlKugellager.TabIndex = 95
        Me.AnzahlKugellager.Text = "?"
        Me.AnzahlKugellager.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NurGanzeSpalte
        '
        Me.NurGanzeSpalte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NurGanzeSpalte.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NurGanzeSpalte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NurGanzeSpalte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NurGanzeSpalte.Location = New System.Drawing.Point(25, 25)
        Me.NurGanzeSpalte.Margin = New System.Windows.Forms.Padding(1)
        Me.NurGanzeSpalte.Name = "NurGanzeSpalte"
        Me.NurGanzeSpalte.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NurGanzeSpalte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NurGanzeSpalte.Size = New System.Drawing.Size(403, 17)
        Me.NurGanzeSpalte.TabIndex = 25
        Me.NurGanzeSpalte.TabStop = False
        Me.NurGanzeSpalte.Text = "NurGanzeSpalte"
        Me.NurGanzeSpalte.UseVisualStyleBackColor = False
        '
        'SuchEingabe
        '
        Me.SuchEingabe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SuchEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuchEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuchEingabe.Location = New System.Drawing.Point(114, 6)
        Me.SuchEingabe.Name = "SuchEingabe"
        Me.SuchEingabe.Size = New System.Drawing.Size(363, 17)
        Me.SuchEingabe.TabIndex = 0
        '
        'FilterEin
        '
        Me.FilterEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FilterEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FilterEin.Location = New System.Drawing.Point(2, 6)
        Me.FilterEin.Margin = New System.Windows.Forms.Padding(1)
        Me.FilterEin.Name = "FilterEin"
        Me.FilterEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FilterEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FilterEin.Size = New System.Drawing.Size(382, 17)
        Me.FilterEin.TabIndex = 26
        Me.FilterEin.TabStop = False
        Me.FilterEin.Text = "FilterEin"
        Me.FilterEin.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_625_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_625_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_625_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_625_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_625_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_625_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_104_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07_104_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08_104_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09_104_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10_104_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11_104_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12_335_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13_335_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "14_335_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "15_335_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "16_335_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "17_335_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "18_335_6.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "19_2795J_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(20, "20_2795J_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(21, "21_2795J_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(22, "22_2795J_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(23, "23_2795J_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(24, "24_2795V_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(25, "25_2795V_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(26, "26_2795V_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(27, "27_2795V_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(28, "28_2795V_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(29, "28_2795V_5.gif")
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Location = New System.Drawing.Point(1, 416)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(872, 42)
        Me.mnuTS.TabIndex = 75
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
        'mnuTsOk2
        '
        Me.mnuTsOk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsOk2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOk2.Image = My.Resources.Resources.mnuTsOK2
        Me.mnuTsOk2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOk2.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOk2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOk2.Name = "mnuTsOk2"
        Me.mnuTsOk2.Size = New System.Drawing.Size(36, 38)
        '
        'TimerEingabe
        '
        Me.TimerEingabe.Interval = 1000
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 413)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(872, 3)
        Me.StatusPanele.TabIndex = 77
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 84
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Wälzlager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(874, 459)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wälzlager"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Wälzlager"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelL1Wahl.ResumeLayout(False)
        Me.PaneleRiKuWahl.ResumeLayout(False)
        Me.PaneleRiKuWahl.PerformLayout()
        Me.PanelEingabe.ResumeLayout(False)
        CType(Me.LS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
