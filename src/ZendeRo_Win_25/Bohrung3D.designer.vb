Namespace ZendeRo_Win_25
Partial Class Bohrung3D
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bohrung3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.PanelBohrung4 = New System.Windows.Forms.Panel()
        Me.B4_W2 = New System.Windows.Forms.ComboBox()
        Me.Sw2T = New System.Windows.Forms.Label()
        Me.B4_L3 = New System.Windows.Forms.NumericUpDown()
        Me.B4_F1 = New System.Windows.Forms.NumericUpDown()
        Me.B4_M6 = New System.Windows.Forms.Button()
        Me.B4_M4 = New System.Windows.Forms.Button()
        Me.B4_M5 = New System.Windows.Forms.Button()
        Me.B4_M1 = New System.Windows.Forms.Button()
        Me.B4_L4 = New System.Windows.Forms.NumericUpDown()
        Me.B4_D2 = New System.Windows.Forms.NumericUpDown()
        Me.B4_D1 = New System.Windows.Forms.NumericUpDown()
        Me.L4T = New System.Windows.Forms.Label()
        Me.L3T = New System.Windows.Forms.Label()
        Me.B4_M2 = New System.Windows.Forms.Button()
        Me.D2T = New System.Windows.Forms.Label()
        Me.B4_L2 = New System.Windows.Forms.NumericUpDown()
        Me.B4_M3 = New System.Windows.Forms.Button()
        Me.B4_W1 = New System.Windows.Forms.ComboBox()
        Me.B4_L1 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.D1T = New System.Windows.Forms.Label()
        Me.L1T = New System.Windows.Forms.Label()
        Me.Sw1T = New System.Windows.Forms.Label()
        Me.L2T = New System.Windows.Forms.Label()
        Me.PanelBohrung3 = New System.Windows.Forms.Panel()
        Me.B3_F2 = New System.Windows.Forms.NumericUpDown()
        Me.B3_F1 = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.B3_L3 = New System.Windows.Forms.NumericUpDown()
        Me.B3_M4 = New System.Windows.Forms.Button()
        Me.B3_M5 = New System.Windows.Forms.Button()
        Me.B3_M1 = New System.Windows.Forms.Button()
        Me.B3_D2 = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.B3_D1 = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.B3_M2 = New System.Windows.Forms.Button()
        Me.B3_L2 = New System.Windows.Forms.NumericUpDown()
        Me.B3_M3 = New System.Windows.Forms.Button()
        Me.B3_W1 = New System.Windows.Forms.ComboBox()
        Me.B3_L1 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PanelBohrung2 = New System.Windows.Forms.Panel()
        Me.B2_F1 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.B2_M1 = New System.Windows.Forms.Button()
        Me.B2_D1 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.B2_M2 = New System.Windows.Forms.Button()
        Me.B2_L2 = New System.Windows.Forms.NumericUpDown()
        Me.B2_W1 = New System.Windows.Forms.ComboBox()
        Me.B2_L1 = New System.Windows.Forms.NumericUpDown()
        Me.B2_M3 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PanelBohrung1 = New System.Windows.Forms.Panel()
        Me.B1_F2 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.B1_F1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.B1_M1 = New System.Windows.Forms.Button()
        Me.B1_D1 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B1_M2 = New System.Windows.Forms.Button()
        Me.B1_L1 = New System.Windows.Forms.NumericUpDown()
        Me.B1_L1T = New System.Windows.Forms.Label()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.PanelOp = New System.Windows.Forms.Panel()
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
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelBohrung4.SuspendLayout()
        CType(Me.B4_L3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4_L4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4_D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4_D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4_L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4_L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBohrung3.SuspendLayout()
        CType(Me.B3_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3_L3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3_D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3_D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3_L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3_L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBohrung2.SuspendLayout()
        CType(Me.B2_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B2_D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B2_L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B2_L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBohrung1.SuspendLayout()
        CType(Me.B1_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B1_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B1_D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B1_L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOp.SuspendLayout()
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
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.PanelBohrung4)
        Me.SC1.Panel1.Controls.Add(Me.PanelBohrung3)
        Me.SC1.Panel1.Controls.Add(Me.PanelBohrung2)
        Me.SC1.Panel1.Controls.Add(Me.PanelBohrung1)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(695, 459)
        Me.SC1.SplitterDistance = 360
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 76
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 411)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(348, 18)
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
        Me.Ma.Location = New System.Drawing.Point(6, 433)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(348, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'PanelBohrung4
        '
        Me.PanelBohrung4.Controls.Add(Me.B4_W2)
        Me.PanelBohrung4.Controls.Add(Me.Sw2T)
        Me.PanelBohrung4.Controls.Add(Me.B4_L3)
        Me.PanelBohrung4.Controls.Add(Me.B4_F1)
        Me.PanelBohrung4.Controls.Add(Me.B4_M6)
        Me.PanelBohrung4.Controls.Add(Me.B4_M4)
        Me.PanelBohrung4.Controls.Add(Me.B4_M5)
        Me.PanelBohrung4.Controls.Add(Me.B4_M1)
        Me.PanelBohrung4.Controls.Add(Me.B4_L4)
        Me.PanelBohrung4.Controls.Add(Me.B4_D2)
        Me.PanelBohrung4.Controls.Add(Me.B4_D1)
        Me.PanelBohrung4.Controls.Add(Me.L4T)
        Me.PanelBohrung4.Controls.Add(Me.L3T)
        Me.PanelBohrung4.Controls.Add(Me.B4_M2)
        Me.PanelBohrung4.Controls.Add(Me.D2T)
        Me.PanelBohrung4.Controls.Add(Me.B4_L2)
        Me.PanelBohrung4.Controls.Add(Me.B4_M3)
        Me.PanelBohrung4.Controls.Add(Me.B4_W1)
        Me.PanelBohrung4.Controls.Add(Me.B4_L1)
        Me.PanelBohrung4.Controls.Add(Me.Label13)
        Me.PanelBohrung4.Controls.Add(Me.D1T)
        Me.PanelBohrung4.Controls.Add(Me.L1T)
        Me.PanelBohrung4.Controls.Add(Me.Sw1T)
        Me.PanelBohrung4.Controls.Add(Me.L2T)
        Me.PanelBohrung4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBohrung4.Location = New System.Drawing.Point(0, 269)
        Me.PanelBohrung4.Name = "PanelBohrung4"
        Me.PanelBohrung4.Size = New System.Drawing.Size(360, 133)
        Me.PanelBohrung4.TabIndex = 66
        '
        'B4_W2
        '
        Me.B4_W2.BackColor = System.Drawing.SystemColors.Window
        Me.B4_W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_W2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.B4_W2.DropDownWidth = 230
        Me.B4_W2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_W2.Location = New System.Drawing.Point(242, 79)
        Me.B4_W2.MaxDropDownItems = 20
        Me.B4_W2.Name = "B4_W2"
        Me.B4_W2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_W2.Size = New System.Drawing.Size(101, 21)
        Me.B4_W2.TabIndex = 64
        '
        'Sw2T
        '
        Me.Sw2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sw2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sw2T.Location = New System.Drawing.Point(192, 79)
        Me.Sw2T.Name = "Sw2T"
        Me.Sw2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sw2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sw2T.Size = New System.Drawing.Size(151, 21)
        Me.Sw2T.TabIndex = 63
        Me.Sw2T.Text = "Sw2"
        Me.Sw2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B4_L3
        '
        Me.B4_L3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_L3.DecimalPlaces = 2
        Me.B4_L3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_L3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L3.Location = New System.Drawing.Point(242, 30)
        Me.B4_L3.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_L3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B4_L3.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L3.Name = "B4_L3"
        Me.B4_L3.Size = New System.Drawing.Size(72, 16)
        Me.B4_L3.TabIndex = 43
        Me.B4_L3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_L3.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'B4_F1
        '
        Me.B4_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_F1.DecimalPlaces = 1
        Me.B4_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_F1.Location = New System.Drawing.Point(56, 108)
        Me.B4_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.B4_F1.Name = "B4_F1"
        Me.B4_F1.Size = New System.Drawing.Size(64, 16)
        Me.B4_F1.TabIndex = 61
        Me.B4_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'B4_M6
        '
        Me.B4_M6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B4_M6.BackgroundImage = CType(resources.GetObject("B4_M6.BackgroundImage"), System.Drawing.Image)
        Me.B4_M6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B4_M6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_M6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_M6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B4_M6.Location = New System.Drawing.Point(326, 54)
        Me.B4_M6.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_M6.Name = "B4_M6"
        Me.B4_M6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_M6.Size = New System.Drawing.Size(16, 16)
        Me.B4_M6.TabIndex = 55
        Me.B4_M6.TabStop = False
        Me.B4_M6.UseVisualStyleBackColor = False
        '
        'B4_M4
        '
        Me.B4_M4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B4_M4.BackgroundImage = CType(resources.GetObject("B4_M4.BackgroundImage"), System.Drawing.Image)
        Me.B4_M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B4_M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_M4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_M4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B4_M4.Location = New System.Drawing.Point(326, 4)
        Me.B4_M4.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_M4.Name = "B4_M4"
        Me.B4_M4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_M4.Size = New System.Drawing.Size(16, 16)
        Me.B4_M4.TabIndex = 51
        Me.B4_M4.TabStop = False
        Me.B4_M4.UseVisualStyleBackColor = False
        '
        'B4_M5
        '
        Me.B4_M5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B4_M5.BackgroundImage = CType(resources.GetObject("B4_M5.BackgroundImage"), System.Drawing.Image)
        Me.B4_M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B4_M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_M5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_M5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B4_M5.Location = New System.Drawing.Point(326, 30)
        Me.B4_M5.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_M5.Name = "B4_M5"
        Me.B4_M5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_M5.Size = New System.Drawing.Size(16, 16)
        Me.B4_M5.TabIndex = 52
        Me.B4_M5.TabStop = False
        Me.B4_M5.UseVisualStyleBackColor = False
        '
        'B4_M1
        '
        Me.B4_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B4_M1.BackgroundImage = CType(resources.GetObject("B4_M1.BackgroundImage"), System.Drawing.Image)
        Me.B4_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B4_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B4_M1.Location = New System.Drawing.Point(140, 6)
        Me.B4_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_M1.Name = "B4_M1"
        Me.B4_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_M1.Size = New System.Drawing.Size(16, 16)
        Me.B4_M1.TabIndex = 47
        Me.B4_M1.TabStop = False
        Me.B4_M1.UseVisualStyleBackColor = False
        '
        'B4_L4
        '
        Me.B4_L4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_L4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_L4.DecimalPlaces = 2
        Me.B4_L4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_L4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L4.Location = New System.Drawing.Point(242, 54)
        Me.B4_L4.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_L4.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B4_L4.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L4.Name = "B4_L4"
        Me.B4_L4.Size = New System.Drawing.Size(72, 16)
        Me.B4_L4.TabIndex = 54
        Me.B4_L4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_L4.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'B4_D2
        '
        Me.B4_D2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_D2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_D2.DecimalPlaces = 2
        Me.B4_D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_D2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_D2.Location = New System.Drawing.Point(242, 6)
        Me.B4_D2.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_D2.Maximum = New Decimal(New Integer() {9998, 0, 0, 0})
        Me.B4_D2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_D2.Name = "B4_D2"
        Me.B4_D2.Size = New System.Drawing.Size(72, 16)
        Me.B4_D2.TabIndex = 38
        Me.B4_D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_D2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'B4_D1
        '
        Me.B4_D1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_D1.DecimalPlaces = 2
        Me.B4_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_D1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_D1.Location = New System.Drawing.Point(56, 6)
        Me.B4_D1.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_D1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.B4_D1.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.B4_D1.Name = "B4_D1"
        Me.B4_D1.Size = New System.Drawing.Size(72, 16)
        Me.B4_D1.TabIndex = 21
        Me.B4_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_D1.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'L4T
        '
        Me.L4T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L4T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L4T.Location = New System.Drawing.Point(192, 54)
        Me.L4T.Name = "L4T"
        Me.L4T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L4T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L4T.Size = New System.Drawing.Size(151, 16)
        Me.L4T.TabIndex = 59
        Me.L4T.Text = "L4"
        Me.L4T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L3T
        '
        Me.L3T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L3T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L3T.Location = New System.Drawing.Point(192, 30)
        Me.L3T.Name = "L3T"
        Me.L3T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L3T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L3T.Size = New System.Drawing.Size(151, 16)
        Me.L3T.TabIndex = 58
        Me.L3T.Text = "L3"
        Me.L3T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B4_M2
        '
        Me.B4_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B4_M2.BackgroundImage = CType(resources.GetObject("B4_M2.BackgroundImage"), System.Drawing.Image)
        Me.B4_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B4_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B4_M2.Location = New System.Drawing.Point(140, 30)
        Me.B4_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_M2.Name = "B4_M2"
        Me.B4_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_M2.Size = New System.Drawing.Size(16, 16)
        Me.B4_M2.TabIndex = 49
        Me.B4_M2.TabStop = False
        Me.B4_M2.UseVisualStyleBackColor = False
        '
        'D2T
        '
        Me.D2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2T.Location = New System.Drawing.Point(192, 6)
        Me.D2T.Name = "D2T"
        Me.D2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D2T.Size = New System.Drawing.Size(151, 16)
        Me.D2T.TabIndex = 36
        Me.D2T.Text = "D2"
        Me.D2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B4_L2
        '
        Me.B4_L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_L2.DecimalPlaces = 2
        Me.B4_L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_L2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L2.Location = New System.Drawing.Point(56, 54)
        Me.B4_L2.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_L2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B4_L2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L2.Name = "B4_L2"
        Me.B4_L2.Size = New System.Drawing.Size(72, 16)
        Me.B4_L2.TabIndex = 40
        Me.B4_L2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_L2.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'B4_M3
        '
        Me.B4_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B4_M3.BackgroundImage = CType(resources.GetObject("B4_M3.BackgroundImage"), System.Drawing.Image)
        Me.B4_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B4_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B4_M3.Location = New System.Drawing.Point(140, 54)
        Me.B4_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_M3.Name = "B4_M3"
        Me.B4_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_M3.Size = New System.Drawing.Size(16, 16)
        Me.B4_M3.TabIndex = 50
        Me.B4_M3.TabStop = False
        Me.B4_M3.UseVisualStyleBackColor = False
        '
        'B4_W1
        '
        Me.B4_W1.BackColor = System.Drawing.SystemColors.Window
        Me.B4_W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_W1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.B4_W1.DropDownWidth = 230
        Me.B4_W1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4_W1.Items.AddRange(New Object() {"118"})
        Me.B4_W1.Location = New System.Drawing.Point(56, 79)
        Me.B4_W1.MaxDropDownItems = 20
        Me.B4_W1.Name = "B4_W1"
        Me.B4_W1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B4_W1.Size = New System.Drawing.Size(101, 21)
        Me.B4_W1.TabIndex = 35
        '
        'B4_L1
        '
        Me.B4_L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B4_L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B4_L1.DecimalPlaces = 2
        Me.B4_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4_L1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L1.Location = New System.Drawing.Point(56, 30)
        Me.B4_L1.Margin = New System.Windows.Forms.Padding(0)
        Me.B4_L1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B4_L1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B4_L1.Name = "B4_L1"
        Me.B4_L1.Size = New System.Drawing.Size(72, 16)
        Me.B4_L1.TabIndex = 22
        Me.B4_L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B4_L1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Location = New System.Drawing.Point(6, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(151, 16)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "F1                                   x45°"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D1T
        '
        Me.D1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1T.Location = New System.Drawing.Point(6, 6)
        Me.D1T.Name = "D1T"
        Me.D1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D1T.Size = New System.Drawing.Size(151, 16)
        Me.D1T.TabIndex = 6
        Me.D1T.Text = "D1"
        Me.D1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L1T
        '
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Location = New System.Drawing.Point(6, 30)
        Me.L1T.Name = "L1T"
        Me.L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1T.Size = New System.Drawing.Size(151, 16)
        Me.L1T.TabIndex = 56
        Me.L1T.Text = "L1"
        Me.L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sw1T
        '
        Me.Sw1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sw1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sw1T.Location = New System.Drawing.Point(6, 79)
        Me.Sw1T.Name = "Sw1T"
        Me.Sw1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sw1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sw1T.Size = New System.Drawing.Size(151, 21)
        Me.Sw1T.TabIndex = 34
        Me.Sw1T.Text = "Sw1"
        Me.Sw1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L2T
        '
        Me.L2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L2T.Location = New System.Drawing.Point(6, 54)
        Me.L2T.Name = "L2T"
        Me.L2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2T.Size = New System.Drawing.Size(151, 16)
        Me.L2T.TabIndex = 57
        Me.L2T.Text = "L2"
        Me.L2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBohrung3
        '
        Me.PanelBohrung3.Controls.Add(Me.B3_F2)
        Me.PanelBohrung3.Controls.Add(Me.B3_F1)
        Me.PanelBohrung3.Controls.Add(Me.Label35)
        Me.PanelBohrung3.Controls.Add(Me.B3_L3)
        Me.PanelBohrung3.Controls.Add(Me.B3_M4)
        Me.PanelBohrung3.Controls.Add(Me.B3_M5)
        Me.PanelBohrung3.Controls.Add(Me.B3_M1)
        Me.PanelBohrung3.Controls.Add(Me.B3_D2)
        Me.PanelBohrung3.Controls.Add(Me.Label33)
        Me.PanelBohrung3.Controls.Add(Me.B3_D1)
        Me.PanelBohrung3.Controls.Add(Me.Label34)
        Me.PanelBohrung3.Controls.Add(Me.B3_M2)
        Me.PanelBohrung3.Controls.Add(Me.B3_L2)
        Me.PanelBohrung3.Controls.Add(Me.B3_M3)
        Me.PanelBohrung3.Controls.Add(Me.B3_W1)
        Me.PanelBohrung3.Controls.Add(Me.B3_L1)
        Me.PanelBohrung3.Controls.Add(Me.Label27)
        Me.PanelBohrung3.Controls.Add(Me.Label28)
        Me.PanelBohrung3.Controls.Add(Me.Label31)
        Me.PanelBohrung3.Controls.Add(Me.Label30)
        Me.PanelBohrung3.Controls.Add(Me.Label29)
        Me.PanelBohrung3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBohrung3.Location = New System.Drawing.Point(0, 139)
        Me.PanelBohrung3.Name = "PanelBohrung3"
        Me.PanelBohrung3.Size = New System.Drawing.Size(360, 130)
        Me.PanelBohrung3.TabIndex = 79
        '
        'B3_F2
        '
        Me.B3_F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_F2.DecimalPlaces = 1
        Me.B3_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_F2.Location = New System.Drawing.Point(242, 110)
        Me.B3_F2.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_F2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.B3_F2.Name = "B3_F2"
        Me.B3_F2.Size = New System.Drawing.Size(64, 16)
        Me.B3_F2.TabIndex = 63
        Me.B3_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'B3_F1
        '
        Me.B3_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_F1.DecimalPlaces = 1
        Me.B3_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_F1.Location = New System.Drawing.Point(56, 108)
        Me.B3_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.B3_F1.Name = "B3_F1"
        Me.B3_F1.Size = New System.Drawing.Size(64, 16)
        Me.B3_F1.TabIndex = 61
        Me.B3_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Location = New System.Drawing.Point(192, 109)
        Me.Label35.Name = "Label35"
        Me.Label35.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(151, 16)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "F2                                   x45°"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B3_L3
        '
        Me.B3_L3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_L3.DecimalPlaces = 2
        Me.B3_L3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_L3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_L3.Location = New System.Drawing.Point(242, 31)
        Me.B3_L3.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_L3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B3_L3.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_L3.Name = "B3_L3"
        Me.B3_L3.Size = New System.Drawing.Size(72, 16)
        Me.B3_L3.TabIndex = 43
        Me.B3_L3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_L3.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'B3_M4
        '
        Me.B3_M4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B3_M4.BackgroundImage = CType(resources.GetObject("B3_M4.BackgroundImage"), System.Drawing.Image)
        Me.B3_M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B3_M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_M4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3_M4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3_M4.Location = New System.Drawing.Point(326, 7)
        Me.B3_M4.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_M4.Name = "B3_M4"
        Me.B3_M4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3_M4.Size = New System.Drawing.Size(16, 16)
        Me.B3_M4.TabIndex = 51
        Me.B3_M4.TabStop = False
        Me.B3_M4.UseVisualStyleBackColor = False
        '
        'B3_M5
        '
        Me.B3_M5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B3_M5.BackgroundImage = CType(resources.GetObject("B3_M5.BackgroundImage"), System.Drawing.Image)
        Me.B3_M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B3_M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_M5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3_M5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3_M5.Location = New System.Drawing.Point(326, 31)
        Me.B3_M5.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_M5.Name = "B3_M5"
        Me.B3_M5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3_M5.Size = New System.Drawing.Size(16, 16)
        Me.B3_M5.TabIndex = 52
        Me.B3_M5.TabStop = False
        Me.B3_M5.UseVisualStyleBackColor = False
        '
        'B3_M1
        '
        Me.B3_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B3_M1.BackgroundImage = CType(resources.GetObject("B3_M1.BackgroundImage"), System.Drawing.Image)
        Me.B3_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B3_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3_M1.Location = New System.Drawing.Point(140, 6)
        Me.B3_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_M1.Name = "B3_M1"
        Me.B3_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3_M1.Size = New System.Drawing.Size(16, 16)
        Me.B3_M1.TabIndex = 47
        Me.B3_M1.TabStop = False
        Me.B3_M1.UseVisualStyleBackColor = False
        '
        'B3_D2
        '
        Me.B3_D2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_D2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_D2.DecimalPlaces = 2
        Me.B3_D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_D2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_D2.Location = New System.Drawing.Point(242, 7)
        Me.B3_D2.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_D2.Maximum = New Decimal(New Integer() {9998, 0, 0, 0})
        Me.B3_D2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_D2.Name = "B3_D2"
        Me.B3_D2.Size = New System.Drawing.Size(72, 16)
        Me.B3_D2.TabIndex = 38
        Me.B3_D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_D2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Location = New System.Drawing.Point(192, 31)
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(151, 16)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "L3"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B3_D1
        '
        Me.B3_D1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_D1.DecimalPlaces = 2
        Me.B3_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_D1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_D1.Location = New System.Drawing.Point(56, 6)
        Me.B3_D1.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_D1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.B3_D1.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.B3_D1.Name = "B3_D1"
        Me.B3_D1.Size = New System.Drawing.Size(72, 16)
        Me.B3_D1.TabIndex = 21
        Me.B3_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_D1.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Location = New System.Drawing.Point(192, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(151, 16)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "D2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B3_M2
        '
        Me.B3_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B3_M2.BackgroundImage = CType(resources.GetObject("B3_M2.BackgroundImage"), System.Drawing.Image)
        Me.B3_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B3_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3_M2.Location = New System.Drawing.Point(140, 30)
        Me.B3_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_M2.Name = "B3_M2"
        Me.B3_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3_M2.Size = New System.Drawing.Size(16, 16)
        Me.B3_M2.TabIndex = 49
        Me.B3_M2.TabStop = False
        Me.B3_M2.UseVisualStyleBackColor = False
        '
        'B3_L2
        '
        Me.B3_L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_L2.DecimalPlaces = 2
        Me.B3_L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_L2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_L2.Location = New System.Drawing.Point(56, 54)
        Me.B3_L2.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_L2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B3_L2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_L2.Name = "B3_L2"
        Me.B3_L2.Size = New System.Drawing.Size(72, 16)
        Me.B3_L2.TabIndex = 40
        Me.B3_L2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_L2.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'B3_M3
        '
        Me.B3_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B3_M3.BackgroundImage = CType(resources.GetObject("B3_M3.BackgroundImage"), System.Drawing.Image)
        Me.B3_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B3_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3_M3.Location = New System.Drawing.Point(140, 54)
        Me.B3_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_M3.Name = "B3_M3"
        Me.B3_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3_M3.Size = New System.Drawing.Size(16, 16)
        Me.B3_M3.TabIndex = 50
        Me.B3_M3.TabStop = False
        Me.B3_M3.UseVisualStyleBackColor = False
        '
        'B3_W1
        '
        Me.B3_W1.BackColor = System.Drawing.SystemColors.Window
        Me.B3_W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_W1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.B3_W1.DropDownWidth = 230
        Me.B3_W1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3_W1.Items.AddRange(New Object() {"118"})
        Me.B3_W1.Location = New System.Drawing.Point(56, 79)
        Me.B3_W1.MaxDropDownItems = 20
        Me.B3_W1.Name = "B3_W1"
        Me.B3_W1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3_W1.Size = New System.Drawing.Size(101, 21)
        Me.B3_W1.TabIndex = 35
        '
        'B3_L1
        '
        Me.B3_L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B3_L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B3_L1.DecimalPlaces = 2
        Me.B3_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3_L1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_L1.Location = New System.Drawing.Point(56, 30)
        Me.B3_L1.Margin = New System.Windows.Forms.Padding(0)
        Me.B3_L1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B3_L1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B3_L1.Name = "B3_L1"
        Me.B3_L1.Size = New System.Drawing.Size(72, 16)
        Me.B3_L1.TabIndex = 22
        Me.B3_L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B3_L1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Location = New System.Drawing.Point(6, 108)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(151, 16)
        Me.Label27.TabIndex = 62
        Me.Label27.Text = "F1                                   x45°"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Location = New System.Drawing.Point(6, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(151, 16)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "D1"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Location = New System.Drawing.Point(6, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(151, 16)
        Me.Label31.TabIndex = 56
        Me.Label31.Text = "L1"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Location = New System.Drawing.Point(6, 79)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(151, 21)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "Sw1"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Location = New System.Drawing.Point(6, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(151, 16)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "L2"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBohrung2
        '
        Me.PanelBohrung2.Controls.Add(Me.B2_F1)
        Me.PanelBohrung2.Controls.Add(Me.Label12)
        Me.PanelBohrung2.Controls.Add(Me.B2_M1)
        Me.PanelBohrung2.Controls.Add(Me.B2_D1)
        Me.PanelBohrung2.Controls.Add(Me.Label16)
        Me.PanelBohrung2.Controls.Add(Me.B2_M2)
        Me.PanelBohrung2.Controls.Add(Me.B2_L2)
        Me.PanelBohrung2.Controls.Add(Me.B2_W1)
        Me.PanelBohrung2.Controls.Add(Me.B2_L1)
        Me.PanelBohrung2.Controls.Add(Me.B2_M3)
        Me.PanelBohrung2.Controls.Add(Me.Label18)
        Me.PanelBohrung2.Controls.Add(Me.Label17)
        Me.PanelBohrung2.Controls.Add(Me.Label19)
        Me.PanelBohrung2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBohrung2.Location = New System.Drawing.Point(0, 115)
        Me.PanelBohrung2.Name = "PanelBohrung2"
        Me.PanelBohrung2.Size = New System.Drawing.Size(360, 24)
        Me.PanelBohrung2.TabIndex = 75
        '
        'B2_F1
        '
        Me.B2_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B2_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_F1.DecimalPlaces = 1
        Me.B2_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B2_F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_F1.Location = New System.Drawing.Point(56, 108)
        Me.B2_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.B2_F1.Name = "B2_F1"
        Me.B2_F1.Size = New System.Drawing.Size(64, 16)
        Me.B2_F1.TabIndex = 59
        Me.B2_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B2_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Location = New System.Drawing.Point(6, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(151, 16)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "F1                                   x45°"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B2_M1
        '
        Me.B2_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B2_M1.BackgroundImage = CType(resources.GetObject("B2_M1.BackgroundImage"), System.Drawing.Image)
        Me.B2_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B2_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B2_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B2_M1.Location = New System.Drawing.Point(140, 6)
        Me.B2_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_M1.Name = "B2_M1"
        Me.B2_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B2_M1.Size = New System.Drawing.Size(16, 17)
        Me.B2_M1.TabIndex = 47
        Me.B2_M1.TabStop = False
        Me.B2_M1.UseVisualStyleBackColor = False
        '
        'B2_D1
        '
        Me.B2_D1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B2_D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_D1.DecimalPlaces = 2
        Me.B2_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B2_D1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_D1.Location = New System.Drawing.Point(56, 6)
        Me.B2_D1.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_D1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.B2_D1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_D1.Name = "B2_D1"
        Me.B2_D1.Size = New System.Drawing.Size(72, 16)
        Me.B2_D1.TabIndex = 21
        Me.B2_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B2_D1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Location = New System.Drawing.Point(6, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(151, 16)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "D1"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B2_M2
        '
        Me.B2_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B2_M2.BackgroundImage = CType(resources.GetObject("B2_M2.BackgroundImage"), System.Drawing.Image)
        Me.B2_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B2_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B2_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B2_M2.Location = New System.Drawing.Point(140, 30)
        Me.B2_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_M2.Name = "B2_M2"
        Me.B2_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B2_M2.Size = New System.Drawing.Size(16, 17)
        Me.B2_M2.TabIndex = 49
        Me.B2_M2.TabStop = False
        Me.B2_M2.UseVisualStyleBackColor = False
        '
        'B2_L2
        '
        Me.B2_L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B2_L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_L2.DecimalPlaces = 2
        Me.B2_L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B2_L2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_L2.Location = New System.Drawing.Point(56, 55)
        Me.B2_L2.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_L2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B2_L2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_L2.Name = "B2_L2"
        Me.B2_L2.Size = New System.Drawing.Size(72, 16)
        Me.B2_L2.TabIndex = 40
        Me.B2_L2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B2_L2.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'B2_W1
        '
        Me.B2_W1.BackColor = System.Drawing.SystemColors.Window
        Me.B2_W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_W1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.B2_W1.DropDownWidth = 230
        Me.B2_W1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B2_W1.Items.AddRange(New Object() {"118"})
        Me.B2_W1.Location = New System.Drawing.Point(56, 79)
        Me.B2_W1.MaxDropDownItems = 10
        Me.B2_W1.Name = "B2_W1"
        Me.B2_W1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B2_W1.Size = New System.Drawing.Size(101, 21)
        Me.B2_W1.TabIndex = 35
        '
        'B2_L1
        '
        Me.B2_L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B2_L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_L1.DecimalPlaces = 2
        Me.B2_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B2_L1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_L1.Location = New System.Drawing.Point(56, 30)
        Me.B2_L1.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_L1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B2_L1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B2_L1.Name = "B2_L1"
        Me.B2_L1.Size = New System.Drawing.Size(72, 16)
        Me.B2_L1.TabIndex = 22
        Me.B2_L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B2_L1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'B2_M3
        '
        Me.B2_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B2_M3.BackgroundImage = CType(resources.GetObject("B2_M3.BackgroundImage"), System.Drawing.Image)
        Me.B2_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B2_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B2_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B2_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B2_M3.Location = New System.Drawing.Point(140, 54)
        Me.B2_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.B2_M3.Name = "B2_M3"
        Me.B2_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B2_M3.Size = New System.Drawing.Size(16, 17)
        Me.B2_M3.TabIndex = 50
        Me.B2_M3.TabStop = False
        Me.B2_M3.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Location = New System.Drawing.Point(6, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(151, 21)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Sw1"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Location = New System.Drawing.Point(6, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(151, 17)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "L2"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Location = New System.Drawing.Point(6, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(151, 16)
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "L1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBohrung1
        '
        Me.PanelBohrung1.Controls.Add(Me.B1_F2)
        Me.PanelBohrung1.Controls.Add(Me.Label10)
        Me.PanelBohrung1.Controls.Add(Me.B1_F1)
        Me.PanelBohrung1.Controls.Add(Me.Label5)
        Me.PanelBohrung1.Controls.Add(Me.B1_M1)
        Me.PanelBohrung1.Controls.Add(Me.B1_D1)
        Me.PanelBohrung1.Controls.Add(Me.Label8)
        Me.PanelBohrung1.Controls.Add(Me.B1_M2)
        Me.PanelBohrung1.Controls.Add(Me.B1_L1)
        Me.PanelBohrung1.Controls.Add(Me.B1_L1T)
        Me.PanelBohrung1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBohrung1.Location = New System.Drawing.Point(0, 90)
        Me.PanelBohrung1.Name = "PanelBohrung1"
        Me.PanelBohrung1.Size = New System.Drawing.Size(360, 25)
        Me.PanelBohrung1.TabIndex = 74
        '
        'B1_F2
        '
        Me.B1_F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B1_F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B1_F2.DecimalPlaces = 1
        Me.B1_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B1_F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B1_F2.Location = New System.Drawing.Point(56, 79)
        Me.B1_F2.Margin = New System.Windows.Forms.Padding(0)
        Me.B1_F2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.B1_F2.Name = "B1_F2"
        Me.B1_F2.Size = New System.Drawing.Size(64, 16)
        Me.B1_F2.TabIndex = 59
        Me.B1_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B1_F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Location = New System.Drawing.Point(6, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(151, 16)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "F2                                   x45°"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B1_F1
        '
        Me.B1_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B1_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B1_F1.DecimalPlaces = 1
        Me.B1_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B1_F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B1_F1.Location = New System.Drawing.Point(56, 54)
        Me.B1_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.B1_F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.B1_F1.Name = "B1_F1"
        Me.B1_F1.Size = New System.Drawing.Size(64, 16)
        Me.B1_F1.TabIndex = 57
        Me.B1_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B1_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Location = New System.Drawing.Point(6, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(151, 16)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "F1                                   x45°"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B1_M1
        '
        Me.B1_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B1_M1.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.B1_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B1_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B1_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B1_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B1_M1.Location = New System.Drawing.Point(140, 5)
        Me.B1_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.B1_M1.Name = "B1_M1"
        Me.B1_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B1_M1.Size = New System.Drawing.Size(16, 16)
        Me.B1_M1.TabIndex = 47
        Me.B1_M1.TabStop = False
        Me.B1_M1.UseVisualStyleBackColor = False
        '
        'B1_D1
        '
        Me.B1_D1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B1_D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B1_D1.DecimalPlaces = 2
        Me.B1_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B1_D1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B1_D1.Location = New System.Drawing.Point(56, 6)
        Me.B1_D1.Margin = New System.Windows.Forms.Padding(0)
        Me.B1_D1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.B1_D1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B1_D1.Name = "B1_D1"
        Me.B1_D1.Size = New System.Drawing.Size(72, 16)
        Me.B1_D1.TabIndex = 21
        Me.B1_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B1_D1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Location = New System.Drawing.Point(6, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(151, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "D1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B1_M2
        '
        Me.B1_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B1_M2.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.B1_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B1_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B1_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B1_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B1_M2.Location = New System.Drawing.Point(140, 29)
        Me.B1_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.B1_M2.Name = "B1_M2"
        Me.B1_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B1_M2.Size = New System.Drawing.Size(16, 16)
        Me.B1_M2.TabIndex = 49
        Me.B1_M2.TabStop = False
        Me.B1_M2.UseVisualStyleBackColor = False
        '
        'B1_L1
        '
        Me.B1_L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B1_L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B1_L1.DecimalPlaces = 2
        Me.B1_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B1_L1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B1_L1.Location = New System.Drawing.Point(56, 30)
        Me.B1_L1.Margin = New System.Windows.Forms.Padding(0)
        Me.B1_L1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.B1_L1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B1_L1.Name = "B1_L1"
        Me.B1_L1.Size = New System.Drawing.Size(72, 16)
        Me.B1_L1.TabIndex = 22
        Me.B1_L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B1_L1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'B1_L1T
        '
        Me.B1_L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B1_L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.B1_L1T.Location = New System.Drawing.Point(6, 30)
        Me.B1_L1T.Name = "B1_L1T"
        Me.B1_L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.B1_L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B1_L1T.Size = New System.Drawing.Size(151, 16)
        Me.B1_L1T.TabIndex = 56
        Me.B1_L1T.Text = "L1"
        Me.B1_L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(360, 90)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources._3D_01_Bohrung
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
        Me.Wahl2.Image = My.Resources.Resources._3D_02_Bohrung
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(5)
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
        Me.Wahl3.Image = My.Resources.Resources._3D_03_Bohrung
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 80)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources._3D_04_Bohrung
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(80, 80)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.InfoBild.Size = New System.Drawing.Size(332, 431)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'PanelOp
        '
        Me.PanelOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOp.Controls.Add(Me.De)
        Me.PanelOp.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOp.Location = New System.Drawing.Point(0, 431)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(332, 28)
        Me.PanelOp.TabIndex = 48
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(293, 6)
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
        Me.DezAnzeigeT.Location = New System.Drawing.Point(6, 6)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(320, 16)
        Me.DezAnzeigeT.TabIndex = 46
        Me.DezAnzeigeT.Text = "DezAnzeigeT"
        Me.DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 460)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(695, 42)
        Me.mnuTS.TabIndex = 77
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
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(1, 457)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 3)
        Me.Panel1.TabIndex = 85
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
        'Bohrung3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(697, 503)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bohrung3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Bohrung3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelBohrung4.ResumeLayout(False)
        CType(Me.B4_L3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_L4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBohrung3.ResumeLayout(False)
        CType(Me.B3_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_L3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBohrung2.ResumeLayout(False)
        CType(Me.B2_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2_D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2_L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2_L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBohrung1.ResumeLayout(False)
        CType(Me.B1_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1_D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1_L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOp.ResumeLayout(False)
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
