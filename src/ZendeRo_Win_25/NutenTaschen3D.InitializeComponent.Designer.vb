Namespace ZendeRo_Win_25
Partial Class NutenTaschen3D
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NutenTaschen3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PanelTnut = New System.Windows.Forms.Panel()
        Me.TN_M8 = New System.Windows.Forms.Button()
        Me.TN_L = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TN_M7 = New System.Windows.Forms.Button()
        Me.TN_r2 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TN_M6 = New System.Windows.Forms.Button()
        Me.TN_r1 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TN_M4 = New System.Windows.Forms.Button()
        Me.TN_h = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TN_M5 = New System.Windows.Forms.Button()
        Me.TN_n = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TN_M3 = New System.Windows.Forms.Button()
        Me.TN_c = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TN_M1 = New System.Windows.Forms.Button()
        Me.TN_a = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TN_M2 = New System.Windows.Forms.Button()
        Me.TN_b = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PanelTaschen = New System.Windows.Forms.Panel()
        Me.T_M5 = New System.Windows.Forms.Button()
        Me.T_M4 = New System.Windows.Forms.Button()
        Me.T_M6 = New System.Windows.Forms.Button()
        Me.T_R = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_M3 = New System.Windows.Forms.Button()
        Me.T_T = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_F2 = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_F1 = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.T_M1 = New System.Windows.Forms.Button()
        Me.T_B = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_M2 = New System.Windows.Forms.Button()
        Me.T_L = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PanelNut = New System.Windows.Forms.Panel()
        Me.N_M6 = New System.Windows.Forms.Button()
        Me.N_M5 = New System.Windows.Forms.Button()
        Me.N_T = New System.Windows.Forms.NumericUpDown()
        Me.N_L2 = New System.Windows.Forms.NumericUpDown()
        Me.N_F2 = New System.Windows.Forms.NumericUpDown()
        Me.N_F1 = New System.Windows.Forms.NumericUpDown()
        Me.N_M4 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.N_M3 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.N_M1 = New System.Windows.Forms.Button()
        Me.N_B = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.N_M2 = New System.Windows.Forms.Button()
        Me.N_L1 = New System.Windows.Forms.NumericUpDown()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.InfoText = New System.Windows.Forms.TextBox()
        Me.PanelOpTNut = New System.Windows.Forms.Panel()
        Me.TNutInEingabe = New System.Windows.Forms.Button()
        Me.TN_Werte = New System.Windows.Forms.ComboBox()
        Me.TN_WerteT = New System.Windows.Forms.Label()
        Me.PanelOpNut = New System.Windows.Forms.Panel()
        Me.NutInEingabe = New System.Windows.Forms.Button()
        Me.N_Lmin = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.N_Art = New System.Windows.Forms.ComboBox()
        Me.N_L = New System.Windows.Forms.ComboBox()
        Me.N_Werte = New System.Windows.Forms.ComboBox()
        Me.N_LT = New System.Windows.Forms.Label()
        Me.N_WT3 = New System.Windows.Forms.RadioButton()
        Me.N_WT2 = New System.Windows.Forms.RadioButton()
        Me.N_WerteT = New System.Windows.Forms.Label()
        Me.N_WT1 = New System.Windows.Forms.RadioButton()
        Me.N_Lmax = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelOP = New System.Windows.Forms.Panel()
        Me.De = New System.Windows.Forms.NumericUpDown()
        Me.DezAnzeigeT = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelTnut.SuspendLayout()
        CType(Me.TN_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_r2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_r1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_h, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_n, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TN_b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTaschen.SuspendLayout()
        CType(Me.T_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNut.SuspendLayout()
        CType(Me.N_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpTNut.SuspendLayout()
        Me.PanelOpNut.SuspendLayout()
        Me.PanelOP.SuspendLayout()
        CType(Me.De, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(2, 2)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.PanelTnut)
        Me.SC1.Panel1.Controls.Add(Me.PanelTaschen)
        Me.SC1.Panel1.Controls.Add(Me.PanelNut)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.InfoText)
        Me.SC1.Panel2.Controls.Add(Me.PanelOpTNut)
        Me.SC1.Panel2.Controls.Add(Me.PanelOpNut)
        Me.SC1.Panel2.Controls.Add(Me.PanelOP)
        Me.SC1.Size = New System.Drawing.Size(565, 696)
        Me.SC1.SplitterDistance = 283
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'PanelTnut
        '
        Me.PanelTnut.Controls.Add(Me.TN_M8)
        Me.PanelTnut.Controls.Add(Me.TN_L)
        Me.PanelTnut.Controls.Add(Me.Label11)
        Me.PanelTnut.Controls.Add(Me.TN_M7)
        Me.PanelTnut.Controls.Add(Me.TN_r2)
        Me.PanelTnut.Controls.Add(Me.Label10)
        Me.PanelTnut.Controls.Add(Me.TN_M6)
        Me.PanelTnut.Controls.Add(Me.TN_r1)
        Me.PanelTnut.Controls.Add(Me.Label4)
        Me.PanelTnut.Controls.Add(Me.TN_M4)
        Me.PanelTnut.Controls.Add(Me.TN_h)
        Me.PanelTnut.Controls.Add(Me.Label6)
        Me.PanelTnut.Controls.Add(Me.TN_M5)
        Me.PanelTnut.Controls.Add(Me.TN_n)
        Me.PanelTnut.Controls.Add(Me.Label7)
        Me.PanelTnut.Controls.Add(Me.TN_M3)
        Me.PanelTnut.Controls.Add(Me.TN_c)
        Me.PanelTnut.Controls.Add(Me.Label5)
        Me.PanelTnut.Controls.Add(Me.TN_M1)
        Me.PanelTnut.Controls.Add(Me.TN_a)
        Me.PanelTnut.Controls.Add(Me.Label8)
        Me.PanelTnut.Controls.Add(Me.TN_M2)
        Me.PanelTnut.Controls.Add(Me.TN_b)
        Me.PanelTnut.Controls.Add(Me.Label9)
        Me.PanelTnut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelTnut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTnut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTnut.Location = New System.Drawing.Point(0, 400)
        Me.PanelTnut.Name = "PanelTnut"
        Me.PanelTnut.Size = New System.Drawing.Size(283, 231)
        Me.PanelTnut.TabIndex = 83
        '
        'TN_M8
        '
        Me.TN_M8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M8.BackgroundImage = CType(resources.GetObject("TN_M8.BackgroundImage"), System.Drawing.Image)
        Me.TN_M8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M8.Location = New System.Drawing.Point(260, 102)
        Me.TN_M8.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M8.Name = "TN_M8"
        Me.TN_M8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M8.Size = New System.Drawing.Size(16, 16)
        Me.TN_M8.TabIndex = 103
        Me.TN_M8.TabStop = False
        Me.TN_M8.UseVisualStyleBackColor = False
        '
        'TN_L
        '
        Me.TN_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_L.DecimalPlaces = 2
        Me.TN_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_L.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_L.Location = New System.Drawing.Point(67, 102)
        Me.TN_L.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_L.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.TN_L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_L.Name = "TN_L"
        Me.TN_L.Size = New System.Drawing.Size(178, 16)
        Me.TN_L.TabIndex = 102
        Me.TN_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Location = New System.Drawing.Point(6, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(271, 16)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "L"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M7
        '
        Me.TN_M7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M7.BackgroundImage = CType(resources.GetObject("TN_M7.BackgroundImage"), System.Drawing.Image)
        Me.TN_M7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M7.Location = New System.Drawing.Point(260, 174)
        Me.TN_M7.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M7.Name = "TN_M7"
        Me.TN_M7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M7.Size = New System.Drawing.Size(16, 16)
        Me.TN_M7.TabIndex = 100
        Me.TN_M7.TabStop = False
        Me.TN_M7.UseVisualStyleBackColor = False
        '
        'TN_r2
        '
        Me.TN_r2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_r2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_r2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_r2.DecimalPlaces = 2
        Me.TN_r2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_r2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_r2.Location = New System.Drawing.Point(66, 174)
        Me.TN_r2.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_r2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TN_r2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_r2.Name = "TN_r2"
        Me.TN_r2.Size = New System.Drawing.Size(178, 16)
        Me.TN_r2.TabIndex = 99
        Me.TN_r2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_r2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Location = New System.Drawing.Point(6, 174)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(271, 16)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "r2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M6
        '
        Me.TN_M6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M6.BackgroundImage = CType(resources.GetObject("TN_M6.BackgroundImage"), System.Drawing.Image)
        Me.TN_M6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M6.Location = New System.Drawing.Point(260, 150)
        Me.TN_M6.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M6.Name = "TN_M6"
        Me.TN_M6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M6.Size = New System.Drawing.Size(16, 16)
        Me.TN_M6.TabIndex = 97
        Me.TN_M6.TabStop = False
        Me.TN_M6.UseVisualStyleBackColor = False
        '
        'TN_r1
        '
        Me.TN_r1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_r1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_r1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_r1.DecimalPlaces = 2
        Me.TN_r1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_r1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_r1.Location = New System.Drawing.Point(66, 150)
        Me.TN_r1.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_r1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TN_r1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_r1.Name = "TN_r1"
        Me.TN_r1.Size = New System.Drawing.Size(178, 16)
        Me.TN_r1.TabIndex = 96
        Me.TN_r1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_r1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Location = New System.Drawing.Point(6, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(271, 16)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "r1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M4
        '
        Me.TN_M4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M4.BackgroundImage = CType(resources.GetObject("TN_M4.BackgroundImage"), System.Drawing.Image)
        Me.TN_M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M4.Location = New System.Drawing.Point(260, 80)
        Me.TN_M4.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M4.Name = "TN_M4"
        Me.TN_M4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M4.Size = New System.Drawing.Size(16, 16)
        Me.TN_M4.TabIndex = 93
        Me.TN_M4.TabStop = False
        Me.TN_M4.UseVisualStyleBackColor = False
        '
        'TN_h
        '
        Me.TN_h.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_h.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_h.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_h.DecimalPlaces = 2
        Me.TN_h.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_h.Location = New System.Drawing.Point(66, 78)
        Me.TN_h.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_h.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TN_h.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TN_h.Name = "TN_h"
        Me.TN_h.Size = New System.Drawing.Size(178, 16)
        Me.TN_h.TabIndex = 91
        Me.TN_h.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_h.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Location = New System.Drawing.Point(6, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(271, 16)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "h"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M5
        '
        Me.TN_M5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M5.BackgroundImage = CType(resources.GetObject("TN_M5.BackgroundImage"), System.Drawing.Image)
        Me.TN_M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M5.Location = New System.Drawing.Point(260, 126)
        Me.TN_M5.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M5.Name = "TN_M5"
        Me.TN_M5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M5.Size = New System.Drawing.Size(16, 16)
        Me.TN_M5.TabIndex = 94
        Me.TN_M5.TabStop = False
        Me.TN_M5.UseVisualStyleBackColor = False
        '
        'TN_n
        '
        Me.TN_n.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_n.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_n.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_n.DecimalPlaces = 2
        Me.TN_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_n.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_n.Location = New System.Drawing.Point(66, 126)
        Me.TN_n.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_n.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TN_n.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TN_n.Name = "TN_n"
        Me.TN_n.Size = New System.Drawing.Size(178, 16)
        Me.TN_n.TabIndex = 92
        Me.TN_n.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_n.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Location = New System.Drawing.Point(6, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(271, 16)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "n  x45°"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M3
        '
        Me.TN_M3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M3.BackgroundImage = CType(resources.GetObject("TN_M3.BackgroundImage"), System.Drawing.Image)
        Me.TN_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M3.Location = New System.Drawing.Point(260, 54)
        Me.TN_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M3.Name = "TN_M3"
        Me.TN_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M3.Size = New System.Drawing.Size(16, 16)
        Me.TN_M3.TabIndex = 88
        Me.TN_M3.TabStop = False
        Me.TN_M3.UseVisualStyleBackColor = False
        '
        'TN_c
        '
        Me.TN_c.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_c.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_c.DecimalPlaces = 2
        Me.TN_c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_c.Location = New System.Drawing.Point(67, 54)
        Me.TN_c.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_c.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TN_c.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TN_c.Name = "TN_c"
        Me.TN_c.Size = New System.Drawing.Size(178, 16)
        Me.TN_c.TabIndex = 87
        Me.TN_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_c.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Location = New System.Drawing.Point(6, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(271, 16)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "c"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M1
        '
        Me.TN_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M1.BackgroundImage = CType(resources.GetObject("TN_M1.BackgroundImage"), System.Drawing.Image)
        Me.TN_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M1.Location = New System.Drawing.Point(260, 6)
        Me.TN_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M1.Name = "TN_M1"
        Me.TN_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M1.Size = New System.Drawing.Size(16, 16)
        Me.TN_M1.TabIndex = 80
        Me.TN_M1.TabStop = False
        Me.TN_M1.UseVisualStyleBackColor = False
        '
        'TN_a
        '
        Me.TN_a.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_a.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_a.DecimalPlaces = 2
        Me.TN_a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_a.Location = New System.Drawing.Point(67, 6)
        Me.TN_a.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_a.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TN_a.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TN_a.Name = "TN_a"
        Me.TN_a.Size = New System.Drawing.Size(178, 16)
        Me.TN_a.TabIndex = 78
        Me.TN_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_a.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Location = New System.Drawing.Point(6, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(271, 16)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "a"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TN_M2
        '
        Me.TN_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_M2.BackgroundImage = CType(resources.GetObject("TN_M2.BackgroundImage"), System.Drawing.Image)
        Me.TN_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TN_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TN_M2.Location = New System.Drawing.Point(260, 30)
        Me.TN_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_M2.Name = "TN_M2"
        Me.TN_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_M2.Size = New System.Drawing.Size(16, 16)
        Me.TN_M2.TabIndex = 81
        Me.TN_M2.TabStop = False
        Me.TN_M2.UseVisualStyleBackColor = False
        '
        'TN_b
        '
        Me.TN_b.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_b.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TN_b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_b.DecimalPlaces = 2
        Me.TN_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TN_b.Location = New System.Drawing.Point(67, 30)
        Me.TN_b.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_b.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TN_b.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TN_b.Name = "TN_b"
        Me.TN_b.Size = New System.Drawing.Size(178, 16)
        Me.TN_b.TabIndex = 79
        Me.TN_b.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TN_b.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Location = New System.Drawing.Point(6, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(271, 16)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "b"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelTaschen
        '
        Me.PanelTaschen.Controls.Add(Me.T_M5)
        Me.PanelTaschen.Controls.Add(Me.T_M4)
        Me.PanelTaschen.Controls.Add(Me.T_M6)
        Me.PanelTaschen.Controls.Add(Me.T_R)
        Me.PanelTaschen.Controls.Add(Me.Label2)
        Me.PanelTaschen.Controls.Add(Me.T_M3)
        Me.PanelTaschen.Controls.Add(Me.T_T)
        Me.PanelTaschen.Controls.Add(Me.Label41)
        Me.PanelTaschen.Controls.Add(Me.T_F2)
        Me.PanelTaschen.Controls.Add(Me.Label42)
        Me.PanelTaschen.Controls.Add(Me.T_F1)
        Me.PanelTaschen.Controls.Add(Me.Label43)
        Me.PanelTaschen.Controls.Add(Me.T_M1)
        Me.PanelTaschen.Controls.Add(Me.T_B)
        Me.PanelTaschen.Controls.Add(Me.Label44)
        Me.PanelTaschen.Controls.Add(Me.T_M2)
        Me.PanelTaschen.Controls.Add(Me.T_L)
        Me.PanelTaschen.Controls.Add(Me.Label45)
        Me.PanelTaschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelTaschen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTaschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTaschen.Location = New System.Drawing.Point(0, 245)
        Me.PanelTaschen.Name = "PanelTaschen"
        Me.PanelTaschen.Size = New System.Drawing.Size(283, 155)
        Me.PanelTaschen.TabIndex = 82
        '
        'T_M5
        '
        Me.T_M5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M5.BackgroundImage = CType(resources.GetObject("T_M5.BackgroundImage"), System.Drawing.Image)
        Me.T_M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M5.Location = New System.Drawing.Point(260, 102)
        Me.T_M5.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M5.Name = "T_M5"
        Me.T_M5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M5.Size = New System.Drawing.Size(16, 16)
        Me.T_M5.TabIndex = 94
        Me.T_M5.TabStop = False
        Me.T_M5.UseVisualStyleBackColor = False
        '
        'T_M4
        '
        Me.T_M4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M4.BackgroundImage = CType(resources.GetObject("T_M4.BackgroundImage"), System.Drawing.Image)
        Me.T_M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M4.Location = New System.Drawing.Point(260, 76)
        Me.T_M4.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M4.Name = "T_M4"
        Me.T_M4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M4.Size = New System.Drawing.Size(16, 16)
        Me.T_M4.TabIndex = 93
        Me.T_M4.TabStop = False
        Me.T_M4.UseVisualStyleBackColor = False
        '
        'T_M6
        '
        Me.T_M6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M6.BackgroundImage = CType(resources.GetObject("T_M6.BackgroundImage"), System.Drawing.Image)
        Me.T_M6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M6.Location = New System.Drawing.Point(260, 126)
        Me.T_M6.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M6.Name = "T_M6"
        Me.T_M6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M6.Size = New System.Drawing.Size(16, 16)
        Me.T_M6.TabIndex = 91
        Me.T_M6.TabStop = False
        Me.T_M6.UseVisualStyleBackColor = False
        '
        'T_R
        '
        Me.T_R.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_R.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_R.DecimalPlaces = 2
        Me.T_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_R.Location = New System.Drawing.Point(67, 126)
        Me.T_R.Margin = New System.Windows.Forms.Padding(0)
        Me.T_R.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.T_R.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_R.Name = "T_R"
        Me.T_R.Size = New System.Drawing.Size(178, 16)
        Me.T_R.TabIndex = 90
        Me.T_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_R.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Location = New System.Drawing.Point(6, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(271, 16)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "R"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T_M3
        '
        Me.T_M3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M3.BackgroundImage = CType(resources.GetObject("T_M3.BackgroundImage"), System.Drawing.Image)
        Me.T_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M3.Location = New System.Drawing.Point(260, 54)
        Me.T_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M3.Name = "T_M3"
        Me.T_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M3.Size = New System.Drawing.Size(16, 16)
        Me.T_M3.TabIndex = 88
        Me.T_M3.TabStop = False
        Me.T_M3.UseVisualStyleBackColor = False
        '
        'T_T
        '
        Me.T_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_T.DecimalPlaces = 2
        Me.T_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_T.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_T.Location = New System.Drawing.Point(67, 54)
        Me.T_T.Margin = New System.Windows.Forms.Padding(0)
        Me.T_T.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.T_T.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_T.Name = "T_T"
        Me.T_T.Size = New System.Drawing.Size(178, 16)
        Me.T_T.TabIndex = 87
        Me.T_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_T.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label41
        '
        Me.Label41.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Location = New System.Drawing.Point(6, 54)
        Me.Label41.Name = "Label41"
        Me.Label41.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(271, 16)
        Me.Label41.TabIndex = 89
        Me.Label41.Text = "T"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T_F2
        '
        Me.T_F2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_F2.DecimalPlaces = 1
        Me.T_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_F2.Location = New System.Drawing.Point(67, 102)
        Me.T_F2.Margin = New System.Windows.Forms.Padding(0)
        Me.T_F2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.T_F2.Name = "T_F2"
        Me.T_F2.Size = New System.Drawing.Size(179, 16)
        Me.T_F2.TabIndex = 85
        Me.T_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label42
        '
        Me.Label42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Location = New System.Drawing.Point(6, 102)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(271, 16)
        Me.Label42.TabIndex = 86
        Me.Label42.Text = "F2  x45°"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T_F1
        '
        Me.T_F1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_F1.DecimalPlaces = 1
        Me.T_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_F1.Location = New System.Drawing.Point(67, 79)
        Me.T_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.T_F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.T_F1.Name = "T_F1"
        Me.T_F1.Size = New System.Drawing.Size(179, 16)
        Me.T_F1.TabIndex = 83
        Me.T_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label43
        '
        Me.Label43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Location = New System.Drawing.Point(6, 78)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(271, 16)
        Me.Label43.TabIndex = 84
        Me.Label43.Text = "F1  x45°"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T_M1
        '
        Me.T_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M1.BackgroundImage = CType(resources.GetObject("T_M1.BackgroundImage"), System.Drawing.Image)
        Me.T_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M1.Location = New System.Drawing.Point(260, 6)
        Me.T_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M1.Name = "T_M1"
        Me.T_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M1.Size = New System.Drawing.Size(16, 16)
        Me.T_M1.TabIndex = 80
        Me.T_M1.TabStop = False
        Me.T_M1.UseVisualStyleBackColor = False
        '
        'T_B
        '
        Me.T_B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_B.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_B.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_B.DecimalPlaces = 2
        Me.T_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_B.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_B.Location = New System.Drawing.Point(67, 6)
        Me.T_B.Margin = New System.Windows.Forms.Padding(0)
        Me.T_B.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.T_B.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_B.Name = "T_B"
        Me.T_B.Size = New System.Drawing.Size(178, 16)
        Me.T_B.TabIndex = 78
        Me.T_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_B.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label44
        '
        Me.Label44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Location = New System.Drawing.Point(6, 6)
        Me.Label44.Name = "Label44"
        Me.Label44.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(271, 16)
        Me.Label44.TabIndex = 77
        Me.Label44.Text = "B"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T_M2
        '
        Me.T_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M2.BackgroundImage = CType(resources.GetObject("T_M2.BackgroundImage"), System.Drawing.Image)
        Me.T_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M2.Location = New System.Drawing.Point(260, 30)
        Me.T_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M2.Name = "T_M2"
        Me.T_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M2.Size = New System.Drawing.Size(16, 16)
        Me.T_M2.TabIndex = 81
        Me.T_M2.TabStop = False
        Me.T_M2.UseVisualStyleBackColor = False
        '
        'T_L
        '
        Me.T_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_L.DecimalPlaces = 2
        Me.T_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_L.Location = New System.Drawing.Point(67, 30)
        Me.T_L.Margin = New System.Windows.Forms.Padding(0)
        Me.T_L.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.T_L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.T_L.Name = "T_L"
        Me.T_L.Size = New System.Drawing.Size(178, 16)
        Me.T_L.TabIndex = 79
        Me.T_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label45
        '
        Me.Label45.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Location = New System.Drawing.Point(6, 30)
        Me.Label45.Name = "Label45"
        Me.Label45.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(271, 16)
        Me.Label45.TabIndex = 82
        Me.Label45.Text = "L"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelNut
        '
        Me.PanelNut.Controls.Add(Me.N_M6)
        Me.PanelNut.Controls.Add(Me.N_M5)
        Me.PanelNut.Controls.Add(Me.N_T)
        Me.PanelNut.Controls.Add(Me.N_L2)
        Me.PanelNut.Controls.Add(Me.N_F2)
        Me.PanelNut.Controls.Add(Me.N_F1)
        Me.PanelNut.Controls.Add(Me.N_M4)
        Me.PanelNut.Controls.Add(Me.Label40)
        Me.PanelNut.Controls.Add(Me.N_M3)
        Me.PanelNut.Controls.Add(Me.Label39)
        Me.PanelNut.Controls.Add(Me.Label32)
        Me.PanelNut.Controls.Add(Me.Label36)
        Me.PanelNut.Controls.Add(Me.N_M1)
        Me.PanelNut.Controls.Add(Me.N_B)
        Me.PanelNut.Controls.Add(Me.Label37)
        Me.PanelNut.Controls.Add(Me.N_M2)
        Me.PanelNut.Controls.Add(Me.N_L1)
        Me.PanelNut.Controls.Add(Me.Label38)
        Me.PanelNut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNut.Location = New System.Drawing.Point(0, 90)
        Me.PanelNut.Name = "PanelNut"
        Me.PanelNut.Size = New System.Drawing.Size(283, 155)
        Me.PanelNut.TabIndex = 81
        '
        'N_M6
        '
        Me.N_M6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M6.BackgroundImage = CType(resources.GetObject("N_M6.BackgroundImage"), System.Drawing.Image)
        Me.N_M6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M6.Location = New System.Drawing.Point(260, 126)
        Me.N_M6.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M6.Name = "N_M6"
        Me.N_M6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M6.Size = New System.Drawing.Size(16, 16)
        Me.N_M6.TabIndex = 78
        Me.N_M6.TabStop = False
        Me.N_M6.UseVisualStyleBackColor = False
        '
        'N_M5
        '
        Me.N_M5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M5.BackgroundImage = CType(resources.GetObject("N_M5.BackgroundImage"), System.Drawing.Image)
        Me.N_M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M5.Location = New System.Drawing.Point(260, 102)
        Me.N_M5.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M5.Name = "N_M5"
        Me.N_M5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M5.Size = New System.Drawing.Size(16, 16)
        Me.N_M5.TabIndex = 77
        Me.N_M5.TabStop = False
        Me.N_M5.UseVisualStyleBackColor = False
        '
        'N_T
        '
        Me.N_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_T.DecimalPlaces = 2
        Me.N_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_T.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_T.Location = New System.Drawing.Point(67, 78)
        Me.N_T.Margin = New System.Windows.Forms.Padding(0)
        Me.N_T.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.N_T.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_T.Name = "N_T"
        Me.N_T.Size = New System.Drawing.Size(179, 16)
        Me.N_T.TabIndex = 74
        Me.N_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_T.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'N_L2
        '
        Me.N_L2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_L2.DecimalPlaces = 2
        Me.N_L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_L2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_L2.Location = New System.Drawing.Point(67, 54)
        Me.N_L2.Margin = New System.Windows.Forms.Padding(0)
        Me.N_L2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.N_L2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_L2.Name = "N_L2"
        Me.N_L2.Size = New System.Drawing.Size(179, 16)
        Me.N_L2.TabIndex = 71
        Me.N_L2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_L2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'N_F2
        '
        Me.N_F2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_F2.DecimalPlaces = 1
        Me.N_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_F2.Location = New System.Drawing.Point(67, 126)
        Me.N_F2.Margin = New System.Windows.Forms.Padding(0)
        Me.N_F2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N_F2.Name = "N_F2"
        Me.N_F2.Size = New System.Drawing.Size(179, 16)
        Me.N_F2.TabIndex = 69
        Me.N_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'N_F1
        '
        Me.N_F1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_F1.DecimalPlaces = 1
        Me.N_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_F1.Location = New System.Drawing.Point(66, 102)
        Me.N_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.N_F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N_F1.Name = "N_F1"
        Me.N_F1.Size = New System.Drawing.Size(180, 16)
        Me.N_F1.TabIndex = 67
        Me.N_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'N_M4
        '
        Me.N_M4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M4.BackgroundImage = CType(resources.GetObject("N_M4.BackgroundImage"), System.Drawing.Image)
        Me.N_M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M4.Location = New System.Drawing.Point(260, 78)
        Me.N_M4.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M4.Name = "N_M4"
        Me.N_M4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M4.Size = New System.Drawing.Size(16, 16)
        Me.N_M4.TabIndex = 75
        Me.N_M4.TabStop = False
        Me.N_M4.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Location = New System.Drawing.Point(5, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(271, 16)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "T"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N_M3
        '
        Me.N_M3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M3.BackgroundImage = CType(resources.GetObject("N_M3.BackgroundImage"), System.Drawing.Image)
        Me.N_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M3.Location = New System.Drawing.Point(260, 55)
        Me.N_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M3.Name = "N_M3"
        Me.N_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M3.Size = New System.Drawing.Size(16, 16)
        Me.N_M3.TabIndex = 72
        Me.N_M3.TabStop = False
        Me.N_M3.UseVisualStyleBackColor = False
        '
        'Label39
        '
        Me.Label39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Location = New System.Drawing.Point(5, 54)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(271, 16)
        Me.Label39.TabIndex = 73
        Me.Label39.Text = "L2"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Location = New System.Drawing.Point(7, 126)
        Me.Label32.Name = "Label32"
        Me.Label32.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(271, 16)
        Me.Label32.TabIndex = 70
        Me.Label32.Text = "F2  x45°"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Location = New System.Drawing.Point(7, 102)
        Me.Label36.Name = "Label36"
        Me.Label36.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(271, 16)
        Me.Label36.TabIndex = 68
        Me.Label36.Text = "F1  x45°"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N_M1
        '
        Me.N_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M1.BackgroundImage = CType(resources.GetObject("N_M1.BackgroundImage"), System.Drawing.Image)
        Me.N_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M1.Location = New System.Drawing.Point(260, 6)
        Me.N_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M1.Name = "N_M1"
        Me.N_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M1.Size = New System.Drawing.Size(16, 16)
        Me.N_M1.TabIndex = 64
        Me.N_M1.TabStop = False
        Me.N_M1.UseVisualStyleBackColor = False
        '
        'N_B
        '
        Me.N_B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_B.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_B.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_B.DecimalPlaces = 2
        Me.N_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_B.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_B.Location = New System.Drawing.Point(67, 6)
        Me.N_B.Margin = New System.Windows.Forms.Padding(0)
        Me.N_B.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.N_B.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_B.Name = "N_B"
        Me.N_B.Size = New System.Drawing.Size(179, 16)
        Me.N_B.TabIndex = 62
        Me.N_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_B.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Location = New System.Drawing.Point(6, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(271, 16)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "B"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N_M2
        '
        Me.N_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M2.BackgroundImage = CType(resources.GetObject("N_M2.BackgroundImage"), System.Drawing.Image)
        Me.N_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M2.Location = New System.Drawing.Point(260, 30)
        Me.N_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M2.Name = "N_M2"
        Me.N_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M2.Size = New System.Drawing.Size(16, 16)
        Me.N_M2.TabIndex = 65
        Me.N_M2.TabStop = False
        Me.N_M2.UseVisualStyleBackColor = False
        '
        'N_L1
        '
        Me.N_L1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_L1.DecimalPlaces = 2
        Me.N_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_L1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_L1.Location = New System.Drawing.Point(67, 30)
        Me.N_L1.Margin = New System.Windows.Forms.Padding(0)
        Me.N_L1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.N_L1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N_L1.Name = "N_L1"
        Me.N_L1.Size = New System.Drawing.Size(179, 16)
        Me.N_L1.TabIndex = 63
        Me.N_L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_L1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label38
        '
        Me.Label38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Location = New System.Drawing.Point(6, 30)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(271, 16)
        Me.Label38.TabIndex = 66
        Me.Label38.Text = "L1"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 645)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(271, 18)
        Me.Ha.TabIndex = 78
        Me.Ha.TabStop = False
        Me.Ha.Text = "Ha"
        Me.Ha.UseVisualStyleBackColor = False
        '
        'Ma
        '
        Me.Ma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ma.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ma.Location = New System.Drawing.Point(6, 669)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(271, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(283, 90)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources._3D_01_NutTaschen
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 80)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources._3D_02_NutTaschen
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources._3D_03_NutTaschen
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 80)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(279, 343)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'InfoText
        '
        Me.InfoText.BackColor = System.Drawing.Color.White
        Me.InfoText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.InfoText.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText.Location = New System.Drawing.Point(0, 343)
        Me.InfoText.Multiline = True
        Me.InfoText.Name = "InfoText"
        Me.InfoText.ReadOnly = True
        Me.InfoText.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.InfoText.Size = New System.Drawing.Size(279, 106)
        Me.InfoText.TabIndex = 49
        Me.InfoText.WordWrap = False
        '
        'PanelOpTNut
        '
        Me.PanelOpTNut.Controls.Add(Me.TNutInEingabe)
        Me.PanelOpTNut.Controls.Add(Me.TN_Werte)
        Me.PanelOpTNut.Controls.Add(Me.TN_WerteT)
        Me.PanelOpTNut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOpTNut.Location = New System.Drawing.Point(0, 449)
        Me.PanelOpTNut.Name = "PanelOpTNut"
        Me.PanelOpTNut.Size = New System.Drawing.Size(279, 69)
        Me.PanelOpTNut.TabIndex = 52
        '
        'TNutInEingabe
        '
        Me.TNutInEingabe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TNutInEingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TNutInEingabe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TNutInEingabe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TNutInEingabe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TNutInEingabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TNutInEingabe.Location = New System.Drawing.Point(7, 33)
        Me.TNutInEingabe.Margin = New System.Windows.Forms.Padding(0)
        Me.TNutInEingabe.Name = "TNutInEingabe"
        Me.TNutInEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TNutInEingabe.Size = New System.Drawing.Size(264, 25)
        Me.TNutInEingabe.TabIndex = 95
        Me.TNutInEingabe.TabStop = False
        Me.TNutInEingabe.Text = "TNutInEingabe"
        Me.TNutInEingabe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TNutInEingabe.UseVisualStyleBackColor = False
        '
        'TN_Werte
        '
        Me.TN_Werte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TN_Werte.BackColor = System.Drawing.SystemColors.Window
        Me.TN_Werte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TN_Werte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TN_Werte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TN_Werte.Items.AddRange(New Object() {"L1"})
        Me.TN_Werte.Location = New System.Drawing.Point(141, 6)
        Me.TN_Werte.Name = "TN_Werte"
        Me.TN_Werte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_Werte.Size = New System.Drawing.Size(130, 21)
        Me.TN_Werte.TabIndex = 87
        '
        'TN_WerteT
        '
        Me.TN_WerteT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TN_WerteT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TN_WerteT.Location = New System.Drawing.Point(6, 6)
        Me.TN_WerteT.Margin = New System.Windows.Forms.Padding(0)
        Me.TN_WerteT.Name = "TN_WerteT"
        Me.TN_WerteT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TN_WerteT.Size = New System.Drawing.Size(267, 21)
        Me.TN_WerteT.TabIndex = 88
        Me.TN_WerteT.Text = "TN_WerteT"
        Me.TN_WerteT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOpNut
        '
        Me.PanelOpNut.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOpNut.Controls.Add(Me.NutInEingabe)
        Me.PanelOpNut.Controls.Add(Me.N_Lmin)
        Me.PanelOpNut.Controls.Add(Me.Label1)
        Me.PanelOpNut.Controls.Add(Me.N_Art)
        Me.PanelOpNut.Controls.Add(Me.N_L)
        Me.PanelOpNut.Controls.Add(Me.N_Werte)
        Me.PanelOpNut.Controls.Add(Me.N_LT)
        Me.PanelOpNut.Controls.Add(Me.N_WT3)
        Me.PanelOpNut.Controls.Add(Me.N_WT2)
        Me.PanelOpNut.Controls.Add(Me.N_WerteT)
        Me.PanelOpNut.Controls.Add(Me.N_WT1)
        Me.PanelOpNut.Controls.Add(Me.N_Lmax)
        Me.PanelOpNut.Controls.Add(Me.Label3)
        Me.PanelOpNut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOpNut.Location = New System.Drawing.Point(0, 518)
        Me.PanelOpNut.Name = "PanelOpNut"
        Me.PanelOpNut.Size = New System.Drawing.Size(279, 150)
        Me.PanelOpNut.TabIndex = 50
        '
        'NutInEingabe
        '
        Me.NutInEingabe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NutInEingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NutInEingabe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NutInEingabe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NutInEingabe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NutInEingabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NutInEingabe.Location = New System.Drawing.Point(7, 116)
        Me.NutInEingabe.Margin = New System.Windows.Forms.Padding(0)
        Me.NutInEingabe.Name = "NutInEingabe"
        Me.NutInEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NutInEingabe.Size = New System.Drawing.Size(264, 25)
        Me.NutInEingabe.TabIndex = 94
        Me.NutInEingabe.TabStop = False
        Me.NutInEingabe.Text = "InEingabe"
        Me.NutInEingabe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NutInEingabe.UseVisualStyleBackColor = False
        '
        'N_Lmin
        '
        Me.N_Lmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_Lmin.Cursor = System.Windows.Forms.Cursors.Default
        Me.N_Lmin.Location = New System.Drawing.Point(41, 94)
        Me.N_Lmin.Margin = New System.Windows.Forms.Padding(0)
        Me.N_Lmin.Name = "N_Lmin"
        Me.N_Lmin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_Lmin.Size = New System.Drawing.Size(30, 15)
        Me.N_Lmin.TabIndex = 87
        Me.N_Lmin.Text = "N_Lmin"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Location = New System.Drawing.Point(6, 94)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(35, 15)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "Lmin:"
        '
        'N_Art
        '
        Me.N_Art.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_Art.BackColor = System.Drawing.SystemColors.Window
        Me.N_Art.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_Art.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.N_Art.DropDownWidth = 350
        Me.N_Art.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_Art.Items.AddRange(New Object() {"L1"})
        Me.N_Art.Location = New System.Drawing.Point(6, 6)
        Me.N_Art.Name = "N_Art"
        Me.N_Art.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_Art.Size = New System.Drawing.Size(267, 21)
        Me.N_Art.TabIndex = 83
        '
        'N_L
        '
        Me.N_L.BackColor = System.Drawing.SystemColors.Window
        Me.N_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.N_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_L.Items.AddRange(New Object() {"L1"})
        Me.N_L.Location = New System.Drawing.Point(60, 64)
        Me.N_L.Name = "N_L"
        Me.N_L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_L.Size = New System.Drawing.Size(79, 21)
        Me.N_L.TabIndex = 81
        '
        'N_Werte
        '
        Me.N_Werte.BackColor = System.Drawing.SystemColors.Window
        Me.N_Werte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_Werte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.N_Werte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_Werte.Items.AddRange(New Object() {"L1"})
        Me.N_Werte.Location = New System.Drawing.Point(59, 35)
        Me.N_Werte.Name = "N_Werte"
        Me.N_Werte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_Werte.Size = New System.Drawing.Size(80, 21)
        Me.N_Werte.TabIndex = 85
        '
        'N_LT
        '
        Me.N_LT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_LT.Cursor = System.Windows.Forms.Cursors.Default
        Me.N_LT.Location = New System.Drawing.Point(6, 64)
        Me.N_LT.Margin = New System.Windows.Forms.Padding(0)
        Me.N_LT.Name = "N_LT"
        Me.N_LT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_LT.Size = New System.Drawing.Size(133, 21)
        Me.N_LT.TabIndex = 82
        Me.N_LT.Text = "N_LT"
        Me.N_LT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N_WT3
        '
        Me.N_WT3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_WT3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_WT3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.N_WT3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_WT3.FlatAppearance.BorderSize = 0
        Me.N_WT3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_WT3.Location = New System.Drawing.Point(154, 85)
        Me.N_WT3.Margin = New System.Windows.Forms.Padding(0)
        Me.N_WT3.Name = "N_WT3"
        Me.N_WT3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.N_WT3.Size = New System.Drawing.Size(118, 17)
        Me.N_WT3.TabIndex = 91
        Me.N_WT3.Text = "N_WT3"
        Me.N_WT3.UseVisualStyleBackColor = False
        '
        'N_WT2
        '
        Me.N_WT2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_WT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_WT2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.N_WT2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_WT2.FlatAppearance.BorderSize = 0
        Me.N_WT2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_WT2.Location = New System.Drawing.Point(154, 60)
        Me.N_WT2.Margin = New System.Windows.Forms.Padding(0)
        Me.N_WT2.Name = "N_WT2"
        Me.N_WT2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.N_WT2.Size = New System.Drawing.Size(118, 17)
        Me.N_WT2.TabIndex = 90
        Me.N_WT2.Text = "N_WT2"
        Me.N_WT2.UseVisualStyleBackColor = False
        '
        'N_WerteT
        '
        Me.N_WerteT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_WerteT.Cursor = System.Windows.Forms.Cursors.Default
        Me.N_WerteT.Location = New System.Drawing.Point(6, 35)
        Me.N_WerteT.Margin = New System.Windows.Forms.Padding(0)
        Me.N_WerteT.Name = "N_WerteT"
        Me.N_WerteT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_WerteT.Size = New System.Drawing.Size(133, 21)
        Me.N_WerteT.TabIndex = 86
        Me.N_WerteT.Text = "N_WerteT"
        Me.N_WerteT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N_WT1
        '
        Me.N_WT1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_WT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_WT1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.N_WT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_WT1.FlatAppearance.BorderSize = 0
        Me.N_WT1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_WT1.Location = New System.Drawing.Point(154, 35)
        Me.N_WT1.Margin = New System.Windows.Forms.Padding(0)
        Me.N_WT1.Name = "N_WT1"
        Me.N_WT1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.N_WT1.Size = New System.Drawing.Size(118, 17)
        Me.N_WT1.TabIndex = 89
        Me.N_WT1.Text = "N_WT1"
        Me.N_WT1.UseVisualStyleBackColor = False
        '
        'N_Lmax
        '
        Me.N_Lmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_Lmax.Cursor = System.Windows.Forms.Cursors.Default
        Me.N_Lmax.Location = New System.Drawing.Point(109, 94)
        Me.N_Lmax.Margin = New System.Windows.Forms.Padding(0)
        Me.N_Lmax.Name = "N_Lmax"
        Me.N_Lmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_Lmax.Size = New System.Drawing.Size(30, 15)
        Me.N_Lmax.TabIndex = 88
        Me.N_Lmax.Text = "N_Lmax"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Location = New System.Drawing.Point(74, 94)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Lmax:"
        '
        'PanelOP
        '
        Me.PanelOP.Controls.Add(Me.De)
        Me.PanelOP.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOP.Location = New System.Drawing.Point(0, 668)
        Me.PanelOP.Name = "PanelOP"
        Me.PanelOP.Size = New System.Drawing.Size(279, 28)
        Me.PanelOP.TabIndex = 51
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(243, 6)
        Me.De.Margin = New System.Windows.Forms.Padding(0)
        Me.De.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.De.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.De.Name = "De"
        Me.De.Size = New System.Drawing.Size(32, 16)
        Me.De.TabIndex = 47
        Me.De.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.De.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DezAnzeigeT
        '
        Me.DezAnzeigeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DezAnzeigeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DezAnzeigeT.Cursor = System.Windows.Forms.Cursors.Default
        Me.DezAnzeigeT.Location = New System.Drawing.Point(4, 6)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(271, 16)
        Me.DezAnzeigeT.TabIndex = 46
        Me.DezAnzeigeT.Text = "D1"
        Me.DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Location = New System.Drawing.Point(2, 698)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(565, 42)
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
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(2, 695)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(565, 3)
        Me.Panel4.TabIndex = 84
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 153
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'NutenTaschen3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(569, 742)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NutenTaschen3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "NutenTaschen3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelTnut.ResumeLayout(False)
        CType(Me.TN_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_r2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_r1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_h, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_n, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TN_b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTaschen.ResumeLayout(False)
        CType(Me.T_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNut.ResumeLayout(False)
        CType(Me.N_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpTNut.ResumeLayout(False)
        Me.PanelOpNut.ResumeLayout(False)
        Me.PanelOP.ResumeLayout(False)
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
