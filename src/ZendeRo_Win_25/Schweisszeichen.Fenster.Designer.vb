Namespace ZendeRo_Win_25
Partial Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Schweisszeichen))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.W2 = New System.Windows.Forms.Panel()
        Me.WahlE = New System.Windows.Forms.ToolStrip()
        Me.WahlEu = New System.Windows.Forms.ToolStripSplitButton()
        Me.WahlEu0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlEu1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Eingabe_4 = New System.Windows.Forms.TextBox()
        Me.L7 = New System.Windows.Forms.ComboBox()
        Me.L6 = New System.Windows.Forms.ComboBox()
        Me.OP_1 = New System.Windows.Forms.CheckBox()
        Me.EingabeText_1 = New System.Windows.Forms.Label()
        Me.EingabeText_0 = New System.Windows.Forms.Label()
        Me.Eingabe_0 = New System.Windows.Forms.NumericUpDown()
        Me.Eingabe_1 = New System.Windows.Forms.NumericUpDown()
        Me.Eingabe_2 = New System.Windows.Forms.NumericUpDown()
        Me.EingabeText_2 = New System.Windows.Forms.Label()
        Me.OP_2 = New System.Windows.Forms.CheckBox()
        Me.OP_5 = New System.Windows.Forms.CheckBox()
        Me.Eingabe_5 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_5 = New System.Windows.Forms.Button()
        Me.EingabeText_5 = New System.Windows.Forms.Label()
        Me.L8 = New System.Windows.Forms.ComboBox()
        Me.LiText_8 = New System.Windows.Forms.Label()
        Me.Wahl3Eingabe = New System.Windows.Forms.Panel()
        Me.Wahl12Eingabe = New System.Windows.Forms.Panel()
        Me.OptionenPanel = New System.Windows.Forms.Panel()
        Me.Wahl4Eingabe = New System.Windows.Forms.Panel()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.Messen_9 = New System.Windows.Forms.Button()
        Me.ElementWählen = New System.Windows.Forms.Button()
        Me.Eingabe_10 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_8 = New System.Windows.Forms.Button()
        Me.OP_7 = New System.Windows.Forms.CheckBox()
        Me.Eingabe_9 = New System.Windows.Forms.NumericUpDown()
        Me.AnzeigeText = New System.Windows.Forms.Label()
        Me.Eingabe_6 = New System.Windows.Forms.NumericUpDown()
        Me.Eingabe_8 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_7 = New System.Windows.Forms.Button()
        Me.L9 = New System.Windows.Forms.ComboBox()
        Me.Eingabe_7 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_6 = New System.Windows.Forms.Button()
        Me.EingabeText_9 = New System.Windows.Forms.Label()
        Me.EingabeText_6 = New System.Windows.Forms.Label()
        Me.EingabeText_8 = New System.Windows.Forms.Label()
        Me.LiText_9 = New System.Windows.Forms.Label()
        Me.EingabeText_7 = New System.Windows.Forms.Label()
        Me.EingabeText_10 = New System.Windows.Forms.Label()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.W = New System.Windows.Forms.TabControl()
        Me.Wahl1 = New System.Windows.Forms.TabPage()
        Me.SonstigesBild = New System.Windows.Forms.Panel()
        Me.W1 = New System.Windows.Forms.Panel()
        Me.Eingabe_3 = New System.Windows.Forms.TextBox()
        Me.OP_3 = New System.Windows.Forms.CheckBox()
        Me.OP_4 = New System.Windows.Forms.CheckBox()
        Me.WahlD = New System.Windows.Forms.ToolStrip()
        Me.WahlDu = New System.Windows.Forms.ToolStripSplitButton()
        Me.WahlDu0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDu1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDu2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDu3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDu5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDu4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDo = New System.Windows.Forms.ToolStripSplitButton()
        Me.WahlDo0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDo1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDo2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDo3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlDo4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlC = New System.Windows.Forms.ToolStrip()
        Me.WahlCo = New System.Windows.Forms.ToolStripSplitButton()
        Me.WahlCo0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCo1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCo2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCo3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCo4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCu = New System.Windows.Forms.ToolStripSplitButton()
        Me.WahlCu0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCu1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCu2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCu3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCu4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WahlCu5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.L5 = New System.Windows.Forms.ComboBox()
        Me.L4 = New System.Windows.Forms.ComboBox()
        Me.L3 = New System.Windows.Forms.ComboBox()
        Me.L0 = New System.Windows.Forms.ComboBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.L2 = New System.Windows.Forms.ComboBox()
        Me.Wahl2 = New System.Windows.Forms.TabPage()
        Me.Wahl3 = New System.Windows.Forms.TabPage()
        Me.W3 = New System.Windows.Forms.ToolStrip()
        Me.WahlF0 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF3 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF6 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF18 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF9 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF12 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF21 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF15 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF1 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF4 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF7 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF19 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF10 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF13 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF22 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF16 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF2 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF5 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF8 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF20 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF11 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF14 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF23 = New System.Windows.Forms.ToolStripButton()
        Me.WahlF17 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.TabPage()
        Me.W4 = New System.Windows.Forms.ToolStrip()
        Me.WahlG2 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG0 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG1 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG3 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG5 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG4 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG6 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG7 = New System.Windows.Forms.ToolStripButton()
        Me.WahlG8 = New System.Windows.Forms.ToolStripButton()
        Me.TabImage = New System.Windows.Forms.ImageList(Me.components)
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.W2.SuspendLayout()
        Me.WahlE.SuspendLayout()
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl3Eingabe.SuspendLayout()
        Me.Wahl12Eingabe.SuspendLayout()
        Me.OptionenPanel.SuspendLayout()
        Me.Wahl4Eingabe.SuspendLayout()
        CType(Me.Eingabe_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.W.SuspendLayout()
        Me.Wahl1.SuspendLayout()
        Me.SonstigesBild.SuspendLayout()
        Me.W1.SuspendLayout()
        Me.WahlD.SuspendLayout()
        Me.WahlC.SuspendLayout()
        Me.Wahl2.SuspendLayout()
        Me.Wahl3.SuspendLayout()
        Me.W3.SuspendLayout()
        Me.Wahl4.SuspendLayout()
        Me.W4.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'W2
        '
        Me.W2.BackColor = System.Drawing.Color.Transparent
        Me.W2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.W2.Controls.Add(Me.WahlE)
        Me.W2.Controls.Add(Me.Eingabe_4)
        Me.W2.Controls.Add(Me.L7)
        Me.W2.Controls.Add(Me.L6)
        Me.W2.Cursor = System.Windows.Forms.Cursors.Default
        Me.W2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.W2.Location = New System.Drawing.Point(0, 0)
        Me.W2.Margin = New System.Windows.Forms.Padding(0)
        Me.W2.Name = "W2"
        Me.W2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W2.Size = New System.Drawing.Size(392, 137)
        Me.W2.TabIndex = 15
        Me.W2.TabStop = True
        '
        'WahlE
        '
        Me.WahlE.AutoSize = False
        Me.WahlE.BackColor = System.Drawing.Color.Transparent
        Me.WahlE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WahlE.Dock = System.Windows.Forms.DockStyle.None
        Me.WahlE.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlEu})
        Me.WahlE.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlE.Location = New System.Drawing.Point(90, 52)
        Me.WahlE.Name = "WahlE"
        Me.WahlE.Size = New System.Drawing.Size(43, 31)
        Me.WahlE.TabIndex = 46
        Me.WahlE.Text = "ToolStrip1"
        Me.WahlE.Visible = False
        '
        'WahlEu
        '
        Me.WahlEu.BackColor = System.Drawing.Color.Transparent
        Me.WahlEu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlEu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlEu0, Me.WahlEu1})
        Me.WahlEu.Image = My.Resources.Resources.Schweiss_W3_01
        Me.WahlEu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlEu.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.WahlEu.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlEu.Name = "WahlEu"
        Me.WahlEu.Size = New System.Drawing.Size(40, 28)
        Me.WahlEu.Text = "WahlEu"
        '
        'WahlEu0
        '
        Me.WahlEu0.BackColor = System.Drawing.Color.Transparent
        Me.WahlEu0.Image = My.Resources.Resources.Schweiss_W5_01
        Me.WahlEu0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlEu0.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlEu0.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlEu0.Name = "WahlEu0"
        Me.WahlEu0.Size = New System.Drawing.Size(128, 30)
        Me.WahlEu0.Tag = "0"
        Me.WahlEu0.Text = "WahlEu0"
        '
        'WahlEu1
        '
        Me.WahlEu1.BackColor = System.Drawing.Color.Transparent
        Me.WahlEu1.Image = My.Resources.Resources.Schweiss_W5_02
        Me.WahlEu1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlEu1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlEu1.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlEu1.Name = "WahlEu1"
        Me.WahlEu1.Size = New System.Drawing.Size(128, 30)
        Me.WahlEu1.Tag = "1"
        Me.WahlEu1.Text = "WahlEu1"
        '
        'Eingabe_4
        '
        Me.Eingabe_4.BackColor = System.Drawing.Color.White
        Me.Eingabe_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_4.Location = New System.Drawing.Point(294, 61)
        Me.Eingabe_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_4.Name = "Eingabe_4"
        Me.Eingabe_4.Size = New System.Drawing.Size(62, 13)
        Me.Eingabe_4.TabIndex = 45
        Me.Eingabe_4.Text = "Eingabe_4"
        '
        'L7
        '
        Me.L7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L7.Location = New System.Drawing.Point(136, 39)
        Me.L7.Name = "L7"
        Me.L7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L7.Size = New System.Drawing.Size(140, 21)
        Me.L7.TabIndex = 17
        Me.L7.Text = "L7"
        '
        'L6
        '
        Me.L6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L6.Location = New System.Drawing.Point(45, 39)
        Me.L6.Name = "L6"
        Me.L6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L6.Size = New System.Drawing.Size(42, 21)
        Me.L6.TabIndex = 16
        Me.L6.Text = "L6"
        '
        'OP_1
        '
        Me.OP_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_1.Location = New System.Drawing.Point(14, 43)
        Me.OP_1.Name = "OP_1"
        Me.OP_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_1.Size = New System.Drawing.Size(368, 17)
        Me.OP_1.TabIndex = 34
        Me.OP_1.TabStop = False
        Me.OP_1.Text = "OP1"
        Me.OP_1.UseVisualStyleBackColor = False
        '
        'EingabeText_1
        '
        Me.EingabeText_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeText_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_1.Location = New System.Drawing.Point(12, 34)
        Me.EingabeText_1.Name = "EingabeText_1"
        Me.EingabeText_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_1.Size = New System.Drawing.Size(402, 17)
        Me.EingabeText_1.TabIndex = 38
        Me.EingabeText_1.Text = "EingabeText_1"
        '
        'EingabeText_0
        '
        Me.EingabeText_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeText_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_0.Location = New System.Drawing.Point(12, 11)
        Me.EingabeText_0.Name = "EingabeText_0"
        Me.EingabeText_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_0.Size = New System.Drawing.Size(402, 17)
        Me.EingabeText_0.TabIndex = 36
        Me.EingabeText_0.Text = "EingabeText_0"
        '
        'Eingabe_0
        '
        Me.Eingabe_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_0.DecimalPlaces = 1
        Me.Eingabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_0.Location = New System.Drawing.Point(362, 10)
        Me.Eingabe_0.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_0.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Eingabe_0.Name = "Eingabe_0"
        Me.Eingabe_0.Size = New System.Drawing.Size(52, 16)
        Me.Eingabe_0.TabIndex = 40
        Me.Eingabe_0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Eingabe_1
        '
        Me.Eingabe_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_1.DecimalPlaces = 1
        Me.Eingabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_1.Location = New System.Drawing.Point(362, 33)
        Me.Eingabe_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Eingabe_1.Name = "Eingabe_1"
        Me.Eingabe_1.Size = New System.Drawing.Size(52, 16)
        Me.Eingabe_1.TabIndex = 41
        Me.Eingabe_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Eingabe_2
        '
        Me.Eingabe_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_2.DecimalPlaces = 1
        Me.Eingabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Eingabe_2.Location = New System.Drawing.Point(362, 55)
        Me.Eingabe_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Eingabe_2.Name = "Eingabe_2"
        Me.Eingabe_2.Size = New System.Drawing.Size(52, 16)
        Me.Eingabe_2.TabIndex = 43
        Me.Eingabe_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EingabeText_2
        '
        Me.EingabeText_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeText_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_2.Location = New System.Drawing.Point(12, 57)
        Me.EingabeText_2.Name = "EingabeText_2"
        Me.EingabeText_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_2.Size = New System.Drawing.Size(402, 17)
        Me.EingabeText_2.TabIndex = 42
        Me.EingabeText_2.Text = "EingabeText_2"
        '
        'OP_2
        '
        Me.OP_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_2.Location = New System.Drawing.Point(14, 18)
        Me.OP_2.Name = "OP_2"
        Me.OP_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_2.Size = New System.Drawing.Size(367, 17)
        Me.OP_2.TabIndex = 42
        Me.OP_2.TabStop = False
        Me.OP_2.Text = "OP2"
        Me.OP_2.UseVisualStyleBackColor = False
        '
        'OP_5
        '
        Me.OP_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_5.Location = New System.Drawing.Point(14, 68)
        Me.OP_5.Name = "OP_5"
        Me.OP_5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_5.Size = New System.Drawing.Size(368, 17)
        Me.OP_5.TabIndex = 44
        Me.OP_5.TabStop = False
        Me.OP_5.Text = "OP5"
        Me.OP_5.UseVisualStyleBackColor = False
        '
        'Eingabe_5
        '
        Me.Eingabe_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_5.DecimalPlaces = 2
        Me.Eingabe_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_5.Location = New System.Drawing.Point(48, 70)
        Me.Eingabe_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_5.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_5.Name = "Eingabe_5"
        Me.Eingabe_5.Size = New System.Drawing.Size(56, 16)
        Me.Eingabe_5.TabIndex = 53
        Me.Eingabe_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Eingabe_5.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Messen_5
        '
        Me.Messen_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Messen_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_5.FlatAppearance.BorderSize = 0
        Me.Messen_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_5.Location = New System.Drawing.Point(115, 68)
        Me.Messen_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_5.Name = "Messen_5"
        Me.Messen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_5.Size = New System.Drawing.Size(17, 21)
        Me.Messen_5.TabIndex = 52
        Me.Messen_5.TabStop = False
        Me.Messen_5.Text = "?"
        Me.Messen_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_5.UseVisualStyleBackColor = False
        '
        'EingabeText_5
        '
        Me.EingabeText_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_5.Location = New System.Drawing.Point(12, 68)
        Me.EingabeText_5.Name = "EingabeText_5"
        Me.EingabeText_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_5.Size = New System.Drawing.Size(119, 21)
        Me.EingabeText_5.TabIndex = 51
        Me.EingabeText_5.Text = "s"
        '
        'L8
        '
        Me.L8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L8.Location = New System.Drawing.Point(51, 40)
        Me.L8.Name = "L8"
        Me.L8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L8.Size = New System.Drawing.Size(80, 21)
        Me.L8.TabIndex = 42
        Me.L8.Text = "L8"
        '
        'LiText_8
        '
        Me.LiText_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LiText_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LiText_8.Location = New System.Drawing.Point(12, 40)
        Me.LiText_8.Name = "LiText_8"
        Me.LiText_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LiText_8.Size = New System.Drawing.Size(119, 21)
        Me.LiText_8.TabIndex = 54
        Me.LiText_8.Text = "a"
        '
        'Wahl3Eingabe
        '
        Me.Wahl3Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl3Eingabe.Controls.Add(Me.L8)
        Me.Wahl3Eingabe.Controls.Add(Me.Eingabe_5)
        Me.Wahl3Eingabe.Controls.Add(Me.LiText_8)
        Me.Wahl3Eingabe.Controls.Add(Me.Messen_5)
        Me.Wahl3Eingabe.Controls.Add(Me.EingabeText_5)
        Me.Wahl3Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Wahl3Eingabe.Location = New System.Drawing.Point(0, 325)
        Me.Wahl3Eingabe.Margin = New System.Windows.Forms.Padding(10)
        Me.Wahl3Eingabe.Name = "Wahl3Eingabe"
        Me.Wahl3Eingabe.Size = New System.Drawing.Size(400, 99)
        Me.Wahl3Eingabe.TabIndex = 56
        '
        'Wahl12Eingabe
        '
        Me.Wahl12Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl12Eingabe.Controls.Add(Me.OP_2)
        Me.Wahl12Eingabe.Controls.Add(Me.OP_1)
        Me.Wahl12Eingabe.Controls.Add(Me.OP_5)
        Me.Wahl12Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Wahl12Eingabe.Location = New System.Drawing.Point(0, 230)
        Me.Wahl12Eingabe.Margin = New System.Windows.Forms.Padding(10)
        Me.Wahl12Eingabe.Name = "Wahl12Eingabe"
        Me.Wahl12Eingabe.Size = New System.Drawing.Size(400, 95)
        Me.Wahl12Eingabe.TabIndex = 57
        '
        'OptionenPanel
        '
        Me.OptionenPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.OptionenPanel.Controls.Add(Me.Eingabe_0)
        Me.OptionenPanel.Controls.Add(Me.Eingabe_1)
        Me.OptionenPanel.Controls.Add(Me.Eingabe_2)
        Me.OptionenPanel.Controls.Add(Me.EingabeText_0)
        Me.OptionenPanel.Controls.Add(Me.EingabeText_1)
        Me.OptionenPanel.Controls.Add(Me.EingabeText_2)
        Me.OptionenPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OptionenPanel.Location = New System.Drawing.Point(0, 509)
        Me.OptionenPanel.Name = "OptionenPanel"
        Me.OptionenPanel.Size = New System.Drawing.Size(426, 78)
        Me.OptionenPanel.TabIndex = 58
        '
        'Wahl4Eingabe
        '
        Me.Wahl4Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl4Eingabe.Controls.Add(Me.mB)
        Me.Wahl4Eingabe.Controls.Add(Me.Messen_9)
        Me.Wahl4Eingabe.Controls.Add(Me.ElementWählen)
        Me.Wahl4Eingabe.Controls.Add(Me.Eingabe_10)
        Me.Wahl4Eingabe.Controls.Add(Me.Messen_8)
        Me.Wahl4Eingabe.Controls.Add(Me.OP_7)
        Me.Wahl4Eingabe.Controls.Add(Me.Eingabe_9)
        Me.Wahl4Eingabe.Controls.Add(Me.AnzeigeText)
        Me.Wahl4Eingabe.Controls.Add(Me.Eingabe_6)
        Me.Wahl4Eingabe.Controls.Add(Me.Eingabe_8)
        Me.Wahl4Eingabe.Controls.Add(Me.Messen_7)
        Me.Wahl4Eingabe.Controls.Add(Me.L9)
        Me.Wahl4Eingabe.Controls.Add(Me.Eingabe_7)
        Me.Wahl4Eingabe.Controls.Add(Me.Messen_6)
        Me.Wahl4Eingabe.Controls.Add(Me.EingabeText_9)
        Me.Wahl4Eingabe.Controls.Add(Me.EingabeText_6)
        Me.Wahl4Eingabe.Controls.Add(Me.EingabeText_8)
        Me.Wahl4Eingabe.Controls.Add(Me.LiText_9)
        Me.Wahl4Eingabe.Controls.Add(Me.EingabeText_7)
        Me.Wahl4Eingabe.Controls.Add(Me.EingabeText_10)
        Me.Wahl4Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Wahl4Eingabe.Location = New System.Drawing.Point(0, 424)
        Me.Wahl4Eingabe.Name = "Wahl4Eingabe"
        Me.Wahl4Eingabe.Size = New System.Drawing.Size(400, 163)
        Me.Wahl4Eingabe.TabIndex = 60
        '
        'mB
        '
        Me.mB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mB.Location = New System.Drawing.Point(141, 28)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(241, 17)
        Me.mB.TabIndex = 73
        Me.mB.TabStop = False
        Me.mB.Text = "Bemaßung"
        Me.mB.UseVisualStyleBackColor = False
        '
        'Messen_9
        '
        Me.Messen_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Messen_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_9.FlatAppearance.BorderSize = 0
        Me.Messen_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_9.Location = New System.Drawing.Point(109, 136)
        Me.Messen_9.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_9.Name = "Messen_9"
        Me.Messen_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_9.Size = New System.Drawing.Size(17, 21)
        Me.Messen_9.TabIndex = 72
        Me.Messen_9.TabStop = False
        Me.Messen_9.Text = "?"
        Me.Messen_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_9.UseVisualStyleBackColor = False
        '
        'ElementWählen
        '
        Me.ElementWählen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ElementWählen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ElementWählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ElementWählen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ElementWählen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElementWählen.Location = New System.Drawing.Point(141, 127)
        Me.ElementWählen.Name = "ElementWählen"
        Me.ElementWählen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ElementWählen.Size = New System.Drawing.Size(241, 24)
        Me.ElementWählen.TabIndex = 61
        Me.ElementWählen.Text = "Länge übernehmen"
        Me.ElementWählen.UseVisualStyleBackColor = False
        '
        'Eingabe_10
        '
        Me.Eingabe_10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_10.DecimalPlaces = 2
        Me.Eingabe_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_10.InterceptArrowKeys = False
        Me.Eingabe_10.Location = New System.Drawing.Point(26, 136)
        Me.Eingabe_10.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_10.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.Eingabe_10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe_10.Name = "Eingabe_10"
        Me.Eingabe_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Eingabe_10.Size = New System.Drawing.Size(70, 16)
        Me.Eingabe_10.TabIndex = 71
        Me.Eingabe_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Eingabe_10.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Messen_8
        '
        Me.Messen_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Messen_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_8.FlatAppearance.BorderSize = 0
        Me.Messen_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_8.Location = New System.Drawing.Point(109, 112)
        Me.Messen_8.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_8.Name = "Messen_8"
        Me.Messen_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_8.Size = New System.Drawing.Size(17, 21)
        Me.Messen_8.TabIndex = 69
        Me.Messen_8.TabStop = False
        Me.Messen_8.Text = "?"
        Me.Messen_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_8.UseVisualStyleBackColor = False
        '
        'OP_7
        '
        Me.OP_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_7.Location = New System.Drawing.Point(141, 5)
        Me.OP_7.Name = "OP_7"
        Me.OP_7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_7.Size = New System.Drawing.Size(241, 17)
        Me.OP_7.TabIndex = 68
        Me.OP_7.TabStop = False
        Me.OP_7.Text = "Naht versetzt"
        Me.OP_7.UseVisualStyleBackColor = False
        '
        'Eingabe_9
        '
        Me.Eingabe_9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_9.DecimalPlaces = 2
        Me.Eingabe_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_9.Location = New System.Drawing.Point(26, 111)
        Me.Eingabe_9.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_9.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.Eingabe_9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe_9.Name = "Eingabe_9"
        Me.Eingabe_9.Size = New System.Drawing.Size(70, 16)
        Me.Eingabe_9.TabIndex = 63
        Me.Eingabe_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Eingabe_9.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'AnzeigeText
        '
        Me.AnzeigeText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnzeigeText.BackColor = System.Drawing.Color.Transparent
        Me.AnzeigeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.AnzeigeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeText.ForeColor = System.Drawing.Color.Red
        Me.AnzeigeText.Location = New System.Drawing.Point(140, 50)
        Me.AnzeigeText.Margin = New System.Windows.Forms.Padding(2)
        Me.AnzeigeText.Name = "AnzeigeText"
        Me.AnzeigeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnzeigeText.Size = New System.Drawing.Size(240, 73)
        Me.AnzeigeText.TabIndex = 60
        Me.AnzeigeText.Text = "AnzeigeText"
        Me.AnzeigeText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eingabe_6
        '
        Me.Eingabe_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_6.Location = New System.Drawing.Point(26, 35)
        Me.Eingabe_6.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe_6.Name = "Eingabe_6"
        Me.Eingabe_6.Size = New System.Drawing.Size(70, 16)
        Me.Eingabe_6.TabIndex = 59
        Me.Eingabe_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Eingabe_6.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Eingabe_8
        '
        Me.Eingabe_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_8.DecimalPlaces = 2
        Me.Eingabe_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_8.Location = New System.Drawing.Point(26, 85)
        Me.Eingabe_8.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_8.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.Eingabe_8.Minimum = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.Eingabe_8.Name = "Eingabe_8"
        Me.Eingabe_8.Size = New System.Drawing.Size(70, 16)
        Me.Eingabe_8.TabIndex = 57
        Me.Eingabe_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Eingabe_8.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Messen_7
        '
        Me.Messen_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Messen_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_7.FlatAppearance.BorderSize = 0
        Me.Messen_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_7.Location = New System.Drawing.Point(109, 85)
        Me.Messen_7.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_7.Name = "Messen_7"
        Me.Messen_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_7.Size = New System.Drawing.Size(17, 21)
        Me.Messen_7.TabIndex = 56
        Me.Messen_7.TabStop = False
        Me.Messen_7.Text = "?"
        Me.Messen_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_7.UseVisualStyleBackColor = False
        '
        'L9
        '
        Me.L9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L9.Location = New System.Drawing.Point(26, 5)
        Me.L9.Name = "L9"
        Me.L9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L9.Size = New System.Drawing.Size(100, 21)
        Me.L9.TabIndex = 42
        Me.L9.Text = "L9"
        '
        'Eingabe_7
        '
        Me.Eingabe_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_7.DecimalPlaces = 2
        Me.Eingabe_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_7.Location = New System.Drawing.Point(26, 60)
        Me.Eingabe_7.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_7.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.Eingabe_7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe_7.Name = "Eingabe_7"
        Me.Eingabe_7.Size = New System.Drawing.Size(70, 16)
        Me.Eingabe_7.TabIndex = 53
        Me.Eingabe_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Eingabe_7.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Messen_6
        '
        Me.Messen_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Messen_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_6.FlatAppearance.BorderSize = 0
        Me.Messen_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_6.Location = New System.Drawing.Point(109, 60)
        Me.Messen_6.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_6.Name = "Messen_6"
        Me.Messen_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_6.Size = New System.Drawing.Size(17, 21)
        Me.Messen_6.TabIndex = 52
        Me.Messen_6.TabStop = False
        Me.Messen_6.Text = "?"
        Me.Messen_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_6.UseVisualStyleBackColor = False
        '
        'EingabeText_9
        '
        Me.EingabeText_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_9.Location = New System.Drawing.Point(6, 110)
        Me.EingabeText_9.Margin = New System.Windows.Forms.Padding(2)
        Me.EingabeText_9.Name = "EingabeText_9"
        Me.EingabeText_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_9.Size = New System.Drawing.Size(120, 16)
        Me.EingabeText_9.TabIndex = 62
        Me.EingabeText_9.Text = "r"
        '
        'EingabeText_6
        '
        Me.EingabeText_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_6.Location = New System.Drawing.Point(7, 35)
        Me.EingabeText_6.Margin = New System.Windows.Forms.Padding(2)
        Me.EingabeText_6.Name = "EingabeText_6"
        Me.EingabeText_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_6.Size = New System.Drawing.Size(119, 16)
        Me.EingabeText_6.TabIndex = 58
        Me.EingabeText_6.Text = "n"
        '
        'EingabeText_8
        '
        Me.EingabeText_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_8.Location = New System.Drawing.Point(6, 85)
        Me.EingabeText_8.Margin = New System.Windows.Forms.Padding(2)
        Me.EingabeText_8.Name = "EingabeText_8"
        Me.EingabeText_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_8.Size = New System.Drawing.Size(122, 16)
        Me.EingabeText_8.TabIndex = 55
        Me.EingabeText_8.Text = "e"
        '
        'LiText_9
        '
        Me.LiText_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LiText_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LiText_9.Location = New System.Drawing.Point(8, 6)
        Me.LiText_9.Margin = New System.Windows.Forms.Padding(2)
        Me.LiText_9.Name = "LiText_9"
        Me.LiText_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LiText_9.Size = New System.Drawing.Size(118, 21)
        Me.LiText_9.TabIndex = 54
        Me.LiText_9.Text = "a"
        '
        'EingabeText_7
        '
        Me.EingabeText_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_7.Location = New System.Drawing.Point(7, 60)
        Me.EingabeText_7.Margin = New System.Windows.Forms.Padding(2)
        Me.EingabeText_7.Name = "EingabeText_7"
        Me.EingabeText_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_7.Size = New System.Drawing.Size(120, 16)
        Me.EingabeText_7.TabIndex = 51
        Me.EingabeText_7.Text = "l"
        '
        'EingabeText_10
        '
        Me.EingabeText_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_10.Location = New System.Drawing.Point(6, 135)
        Me.EingabeText_10.Margin = New System.Windows.Forms.Padding(2)
        Me.EingabeText_10.Name = "EingabeText_10"
        Me.EingabeText_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_10.Size = New System.Drawing.Size(120, 16)
        Me.EingabeText_10.TabIndex = 70
        Me.EingabeText_10.Text = "lg"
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
        Me.SC1.Panel1.Controls.Add(Me.Wahl12Eingabe)
        Me.SC1.Panel1.Controls.Add(Me.Wahl3Eingabe)
        Me.SC1.Panel1.Controls.Add(Me.Wahl4Eingabe)
        Me.SC1.Panel1.Controls.Add(Me.W)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.OptionenPanel)
        Me.SC1.Size = New System.Drawing.Size(829, 587)
        Me.SC1.SplitterDistance = 400
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'W
        '
        Me.W.Controls.Add(Me.Wahl1)
        Me.W.Controls.Add(Me.Wahl2)
        Me.W.Controls.Add(Me.Wahl3)
        Me.W.Controls.Add(Me.Wahl4)
        Me.W.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W.Dock = System.Windows.Forms.DockStyle.Top
        Me.W.ImageList = Me.TabImage
        Me.W.ItemSize = New System.Drawing.Size(90, 55)
        Me.W.Location = New System.Drawing.Point(0, 0)
        Me.W.Margin = New System.Windows.Forms.Padding(0)
        Me.W.Name = "W"
        Me.W.Padding = New System.Drawing.Point(0, 5)
        Me.W.SelectedIndex = 0
        Me.W.ShowToolTips = True
        Me.W.Size = New System.Drawing.Size(400, 200)
        Me.W.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.W.TabIndex = 59
        '
        'Wahl1
        '
        Me.Wahl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl1.Controls.Add(Me.SonstigesBild)
        Me.Wahl1.ImageIndex = 0
        Me.Wahl1.Location = New System.Drawing.Point(4, 59)
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(392, 137)
        Me.Wahl1.TabIndex = 0
        Me.Wahl1.UseVisualStyleBackColor = True
        '
        'SonstigesBild
        '
        Me.SonstigesBild.BackColor = System.Drawing.Color.Transparent
        Me.SonstigesBild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SonstigesBild.Controls.Add(Me.W1)
        Me.SonstigesBild.Cursor = System.Windows.Forms.Cursors.Default
        Me.SonstigesBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SonstigesBild.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SonstigesBild.Location = New System.Drawing.Point(0, 0)
        Me.SonstigesBild.Name = "SonstigesBild"
        Me.SonstigesBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SonstigesBild.Size = New System.Drawing.Size(392, 137)
        Me.SonstigesBild.TabIndex = 8
        Me.SonstigesBild.TabStop = True
        '
        'W1
        '
        Me.W1.BackColor = System.Drawing.Color.Transparent
        Me.W1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.W1.Controls.Add(Me.Eingabe_3)
        Me.W1.Controls.Add(Me.OP_3)
        Me.W1.Controls.Add(Me.OP_4)
        Me.W1.Controls.Add(Me.WahlD)
        Me.W1.Controls.Add(Me.WahlC)
        Me.W1.Controls.Add(Me.L5)
        Me.W1.Controls.Add(Me.L4)
        Me.W1.Controls.Add(Me.L3)
        Me.W1.Controls.Add(Me.L0)
        Me.W1.Controls.Add(Me.L1)
        Me.W1.Controls.Add(Me.L2)
        Me.W1.Cursor = System.Windows.Forms.Cursors.Default
        Me.W1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.W1.Location = New System.Drawing.Point(0, 0)
        Me.W1.Name = "W1"
        Me.W1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W1.Size = New System.Drawing.Size(392, 137)
        Me.W1.TabIndex = 46
        Me.W1.TabStop = True
        '
        'Eingabe_3
        '
        Me.Eingabe_3.BackColor = System.Drawing.Color.White
        Me.Eingabe_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_3.Location = New System.Drawing.Point(294, 60)
        Me.Eingabe_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_3.Name = "Eingabe_3"
        Me.Eingabe_3.Size = New System.Drawing.Size(62, 13)
        Me.Eingabe_3.TabIndex = 44
        Me.Eingabe_3.Text = "TextBox1"
        '
        'OP_3
        '
        Me.OP_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.OP_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_3.Location = New System.Drawing.Point(196, 0)
        Me.OP_3.Name = "OP_3"
        Me.OP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_3.Size = New System.Drawing.Size(180, 17)
        Me.OP_3.TabIndex = 42
        Me.OP_3.TabStop = False
        Me.OP_3.Text = "OP_3"
        Me.OP_3.UseVisualStyleBackColor = False
        '
        'OP_4
        '
        Me.OP_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.OP_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_4.Location = New System.Drawing.Point(196, 115)
        Me.OP_4.Name = "OP_4"
        Me.OP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_4.Size = New System.Drawing.Size(180, 17)
        Me.OP_4.TabIndex = 43
        Me.OP_4.TabStop = False
        Me.OP_4.Text = "OP_4"
        Me.OP_4.UseVisualStyleBackColor = False
        '
        'WahlD
        '
        Me.WahlD.AutoSize = False
        Me.WahlD.BackColor = System.Drawing.Color.Transparent
        Me.WahlD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WahlD.Dock = System.Windows.Forms.DockStyle.None
        Me.WahlD.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlDu, Me.WahlDo})
        Me.WahlD.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlD.Location = New System.Drawing.Point(90, 68)
        Me.WahlD.Name = "WahlD"
        Me.WahlD.Size = New System.Drawing.Size(43, 46)
        Me.WahlD.TabIndex = 41
        Me.WahlD.Text = "ToolStrip1"
        '
        'WahlDu
        '
        Me.WahlDu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlDu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlDu0, Me.WahlDu1, Me.WahlDu2, Me.WahlDu3, Me.WahlDu5, Me.WahlDu4})
        Me.WahlDu.Image = My.Resources.Resources.Schweiss_W4_01
        Me.WahlDu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.WahlDu.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu.Name = "WahlDu"
        Me.WahlDu.Size = New System.Drawing.Size(40, 28)
        Me.WahlDu.Text = "WahlCu"
        '
        'WahlDu0
        '
        Me.WahlDu0.BackColor = System.Drawing.Color.Transparent
        Me.WahlDu0.Image = My.Resources.Resources.Schweiss_W4_01
        Me.WahlDu0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu0.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlDu0.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu0.Name = "WahlDu0"
        Me.WahlDu0.Size = New System.Drawing.Size(130, 30)
        Me.WahlDu0.Tag = "0"
        Me.WahlDu0.Text = "WahlDu0"
        '
        'WahlDu1
        '
        Me.WahlDu1.BackColor = System.Drawing.Color.Transparent
        Me.WahlDu1.Image = My.Resources.Resources.Schweiss_W4_02
        Me.WahlDu1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlDu1.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu1.Name = "WahlDu1"
        Me.WahlDu1.Size = New System.Drawing.Size(130, 30)
        Me.WahlDu1.Tag = "1"
        Me.WahlDu1.Text = "WahlDu1"
        '
        'WahlDu2
        '
        Me.WahlDu2.BackColor = System.Drawing.Color.Transparent
        Me.WahlDu2.Image = My.Resources.Resources.Schweiss_W4_03
        Me.WahlDu2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlDu2.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu2.Name = "WahlDu2"
        Me.WahlDu2.Size = New System.Drawing.Size(130, 30)
        Me.WahlDu2.Tag = "2"
        Me.WahlDu2.Text = "WahlDu2"
        '
        'WahlDu3
        '
        Me.WahlDu3.BackColor = System.Drawing.Color.Transparent
        Me.WahlDu3.Image = My.Resources.Resources.Schweiss_W4_04
        Me.WahlDu3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlDu3.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu3.Name = "WahlDu3"
        Me.WahlDu3.Size = New System.Drawing.Size(130, 30)
        Me.WahlDu3.Tag = "3"
        Me.WahlDu3.Text = "WahlDu3"
        '
        'WahlDu5
        '
        Me.WahlDu5.BackColor = System.Drawing.Color.Transparent
        Me.WahlDu5.Image = My.Resources.Resources.Schweiss_W4_06
        Me.WahlDu5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlDu5.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu5.Name = "WahlDu5"
        Me.WahlDu5.Size = New System.Drawing.Size(130, 30)
        Me.WahlDu5.Tag = "5"
        Me.WahlDu5.Text = "WahlDu5"
        '
        'WahlDu4
        '
        Me.WahlDu4.BackColor = System.Drawing.Color.Transparent
        Me.WahlDu4.Image = My.Resources.Resources.Schweiss_W4_05
        Me.WahlDu4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDu4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlDu4.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDu4.Name = "WahlDu4"
        Me.WahlDu4.Size = New System.Drawing.Size(130, 30)
        Me.WahlDu4.Tag = "4"
        Me.WahlDu4.Text = "WahlDu4"
        '
        'WahlDo
        '
        Me.WahlDo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlDo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlDo0, Me.WahlDo1, Me.WahlDo2, Me.WahlDo3, Me.WahlDo4})
        Me.WahlDo.Image = My.Resources.Resources.Schweiss_W2_01
        Me.WahlDo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDo.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.WahlDo.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDo.Name = "WahlDo"
        Me.WahlDo.Size = New System.Drawing.Size(38, 15)
        Me.WahlDo.Text = "WahlCo"
        '
        'WahlDo0
        '
        Me.WahlDo0.BackColor = System.Drawing.Color.Transparent
        Me.WahlDo0.Image = My.Resources.Resources.Schweiss_W2_01
        Me.WahlDo0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDo0.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDo0.Name = "WahlDo0"
        Me.WahlDo0.Size = New System.Drawing.Size(128, 22)
        Me.WahlDo0.Tag = "0"
        Me.WahlDo0.Text = "WahlDo0"
        '
        'WahlDo1
        '
        Me.WahlDo1.BackColor = System.Drawing.Color.Transparent
        Me.WahlDo1.Image = My.Resources.Resources.Schweiss_W2_02
        Me.WahlDo1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDo1.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDo1.Name = "WahlDo1"
        Me.WahlDo1.Size = New System.Drawing.Size(128, 22)
        Me.WahlDo1.Tag = "1"
        Me.WahlDo1.Text = "WahlDo1"
        '
        'WahlDo2
        '
        Me.WahlDo2.BackColor = System.Drawing.Color.Transparent
        Me.WahlDo2.Image = My.Resources.Resources.Schweiss_W2_03
        Me.WahlDo2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDo2.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDo2.Name = "WahlDo2"
        Me.WahlDo2.Size = New System.Drawing.Size(128, 22)
        Me.WahlDo2.Tag = "2"
        Me.WahlDo2.Text = "WahlDo2"
        '
        'WahlDo3
        '
        Me.WahlDo3.BackColor = System.Drawing.Color.Transparent
        Me.WahlDo3.Image = My.Resources.Resources.Schweiss_W2_04
        Me.WahlDo3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDo3.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDo3.Name = "WahlDo3"
        Me.WahlDo3.Size = New System.Drawing.Size(128, 22)
        Me.WahlDo3.Tag = "3"
        Me.WahlDo3.Text = "WahlDo3"
        '
        'WahlDo4
        '
        Me.WahlDo4.BackColor = System.Drawing.Color.Transparent
        Me.WahlDo4.Image = My.Resources.Resources.Schweiss_W2_05
        Me.WahlDo4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlDo4.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlDo4.Name = "WahlDo4"
        Me.WahlDo4.Size = New System.Drawing.Size(128, 22)
        Me.WahlDo4.Tag = "4"
        Me.WahlDo4.Text = "WahlDo4"
        '
        'WahlC
        '
        Me.WahlC.AutoSize = False
        Me.WahlC.BackColor = System.Drawing.Color.Transparent
        Me.WahlC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WahlC.Dock = System.Windows.Forms.DockStyle.None
        Me.WahlC.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlCo, Me.WahlCu})
        Me.WahlC.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlC.Location = New System.Drawing.Point(90, 18)
        Me.WahlC.Name = "WahlC"
        Me.WahlC.Size = New System.Drawing.Size(43, 46)
        Me.WahlC.TabIndex = 40
        '
        'WahlCo
        '
        Me.WahlCo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlCo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlCo0, Me.WahlCo1, Me.WahlCo2, Me.WahlCo3, Me.WahlCo4})
        Me.WahlCo.Image = My.Resources.Resources.Schweiss_W2_01
        Me.WahlCo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCo.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.WahlCo.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCo.Name = "WahlCo"
        Me.WahlCo.Size = New System.Drawing.Size(38, 15)
        Me.WahlCo.Text = "WahlCo"
        '
        'WahlCo0
        '
        Me.WahlCo0.BackColor = System.Drawing.Color.Transparent
        Me.WahlCo0.Image = My.Resources.Resources.Schweiss_W2_01
        Me.WahlCo0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCo0.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCo0.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCo0.Name = "WahlCo0"
        Me.WahlCo0.Size = New System.Drawing.Size(128, 22)
        Me.WahlCo0.Tag = "0"
        Me.WahlCo0.Text = "WahlCo0"
        '
        'WahlCo1
        '
        Me.WahlCo1.BackColor = System.Drawing.Color.Transparent
        Me.WahlCo1.Image = My.Resources.Resources.Schweiss_W2_02
        Me.WahlCo1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCo1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCo1.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCo1.Name = "WahlCo1"
        Me.WahlCo1.Size = New System.Drawing.Size(128, 22)
        Me.WahlCo1.Tag = "1"
        Me.WahlCo1.Text = "WahlCo1"
        '
        'WahlCo2
        '
        Me.WahlCo2.BackColor = System.Drawing.Color.Transparent
        Me.WahlCo2.Image = My.Resources.Resources.Schweiss_W2_03
        Me.WahlCo2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCo2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCo2.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCo2.Name = "WahlCo2"
        Me.WahlCo2.Size = New System.Drawing.Size(128, 22)
        Me.WahlCo2.Tag = "2"
        Me.WahlCo2.Text = "WahlCo2"
        '
        'WahlCo3
        '
        Me.WahlCo3.BackColor = System.Drawing.Color.Transparent
        Me.WahlCo3.Image = My.Resources.Resources.Schweiss_W2_04
        Me.WahlCo3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCo3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCo3.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCo3.Name = "WahlCo3"
        Me.WahlCo3.Size = New System.Drawing.Size(128, 22)
        Me.WahlCo3.Tag = "3"
        Me.WahlCo3.Text = "WahlCo3"
        '
        'WahlCo4
        '
        Me.WahlCo4.BackColor = System.Drawing.Color.Transparent
        Me.WahlCo4.Image = My.Resources.Resources.Schweiss_W2_05
        Me.WahlCo4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCo4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCo4.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCo4.Name = "WahlCo4"
        Me.WahlCo4.Size = New System.Drawing.Size(128, 22)
        Me.WahlCo4.Tag = "4"
        Me.WahlCo4.Text = "WahlCo4"
        '
        'WahlCu
        '
        Me.WahlCu.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlCu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlCu0, Me.WahlCu1, Me.WahlCu2, Me.WahlCu3, Me.WahlCu4, Me.WahlCu5})
        Me.WahlCu.Image = My.Resources.Resources.Schweiss_W3_01
        Me.WahlCu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu.Name = "WahlCu"
        Me.WahlCu.Size = New System.Drawing.Size(40, 28)
        Me.WahlCu.Text = "WahlCu"
        '
        'WahlCu0
        '
        Me.WahlCu0.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu0.Image = My.Resources.Resources.Schweiss_W3_01
        Me.WahlCu0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu0.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCu0.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu0.Name = "WahlCu0"
        Me.WahlCu0.Size = New System.Drawing.Size(130, 30)
        Me.WahlCu0.Tag = "0"
        Me.WahlCu0.Text = "WahlCu0"
        '
        'WahlCu1
        '
        Me.WahlCu1.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu1.Image = My.Resources.Resources.Schweiss_W3_02
        Me.WahlCu1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCu1.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu1.Name = "WahlCu1"
        Me.WahlCu1.Size = New System.Drawing.Size(130, 30)
        Me.WahlCu1.Tag = "1"
        Me.WahlCu1.Text = "WahlCu1"
        '
        'WahlCu2
        '
        Me.WahlCu2.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu2.Image = My.Resources.Resources.Schweiss_W3_03
        Me.WahlCu2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCu2.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu2.Name = "WahlCu2"
        Me.WahlCu2.Size = New System.Drawing.Size(130, 30)
        Me.WahlCu2.Tag = "2"
        Me.WahlCu2.Text = "WahlCu2"
        '
        'WahlCu3
        '
        Me.WahlCu3.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu3.Image = My.Resources.Resources.Schweiss_W3_04
        Me.WahlCu3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCu3.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu3.Name = "WahlCu3"
        Me.WahlCu3.Size = New System.Drawing.Size(130, 30)
        Me.WahlCu3.Tag = "3"
        Me.WahlCu3.Text = "WahlCu3"
        '
        'WahlCu4
        '
        Me.WahlCu4.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu4.Image = My.Resources.Resources.Schweiss_W3_05
        Me.WahlCu4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCu4.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu4.Name = "WahlCu4"
        Me.WahlCu4.Size = New System.Drawing.Size(130, 30)
        Me.WahlCu4.Tag = "4"
        Me.WahlCu4.Text = "WahlCu4"
        '
        'WahlCu5
        '
        Me.WahlCu5.BackColor = System.Drawing.Color.Transparent
        Me.WahlCu5.Image = My.Resources.Resources.Schweiss_W4_06
        Me.WahlCu5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlCu5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlCu5.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlCu5.Name = "WahlCu5"
        Me.WahlCu5.Size = New System.Drawing.Size(130, 30)
        Me.WahlCu5.Tag = "5"
        Me.WahlCu5.Text = "WahlCu5"
        '
        'L5
        '
        Me.L5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L5.DropDownWidth = 50
        Me.L5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L5.Location = New System.Drawing.Point(226, 72)
        Me.L5.Name = "L5"
        Me.L5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L5.Size = New System.Drawing.Size(55, 21)
        Me.L5.TabIndex = 31
        Me.L5.Text = "L5"
        '
        'L4
        '
        Me.L4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L4.DropDownWidth = 100
        Me.L4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L4.Location = New System.Drawing.Point(136, 72)
        Me.L4.Name = "L4"
        Me.L4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L4.Size = New System.Drawing.Size(80, 21)
        Me.L4.TabIndex = 30
        Me.L4.Text = "L4"
        '
        'L3
        '
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L3.Location = New System.Drawing.Point(40, 72)
        Me.L3.Name = "L3"
        Me.L3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L3.Size = New System.Drawing.Size(50, 21)
        Me.L3.TabIndex = 29
        Me.L3.Text = "L3"
        '
        'L0
        '
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L0.Location = New System.Drawing.Point(40, 37)
        Me.L0.Name = "L0"
        Me.L0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L0.Size = New System.Drawing.Size(50, 21)
        Me.L0.TabIndex = 11
        Me.L0.Text = "L0"
        '
        'L1
        '
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownWidth = 100
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Location = New System.Drawing.Point(136, 37)
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(80, 21)
        Me.L1.TabIndex = 10
        Me.L1.Text = "L1"
        '
        'L2
        '
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.DropDownWidth = 50
        Me.L2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L2.Location = New System.Drawing.Point(226, 37)
        Me.L2.Name = "L2"
        Me.L2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2.Size = New System.Drawing.Size(55, 21)
        Me.L2.TabIndex = 9
        Me.L2.Text = "L2"
        '
        'Wahl2
        '
        Me.Wahl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl2.Controls.Add(Me.W2)
        Me.Wahl2.ImageIndex = 2
        Me.Wahl2.Location = New System.Drawing.Point(4, 59)
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(392, 137)
        Me.Wahl2.TabIndex = 2
        Me.Wahl2.UseVisualStyleBackColor = True
        '
        'Wahl3
        '
        Me.Wahl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl3.Controls.Add(Me.W3)
        Me.Wahl3.ImageIndex = 4
        Me.Wahl3.Location = New System.Drawing.Point(4, 59)
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(392, 137)
        Me.Wahl3.TabIndex = 3
        Me.Wahl3.UseVisualStyleBackColor = True
        '
        'W3
        '
        Me.W3.AutoSize = False
        Me.W3.BackColor = System.Drawing.Color.Transparent
        Me.W3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.W3.ImageScalingSize = New System.Drawing.Size(35, 40)
        Me.W3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlF0, Me.WahlF3, Me.WahlF6, Me.WahlF18, Me.WahlF9, Me.WahlF12, Me.WahlF21, Me.WahlF15, Me.WahlF1, Me.WahlF4, Me.WahlF7, Me.WahlF19, Me.WahlF10, Me.WahlF13, Me.WahlF22, Me.WahlF16, Me.WahlF2, Me.WahlF5, Me.WahlF8, Me.WahlF20, Me.WahlF11, Me.WahlF14, Me.WahlF23, Me.WahlF17})
        Me.W3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W3.Location = New System.Drawing.Point(0, 0)
        Me.W3.Margin = New System.Windows.Forms.Padding(7, 0, 0, 0)
        Me.W3.Name = "W3"
        Me.W3.Padding = New System.Windows.Forms.Padding(0)
        Me.W3.Size = New System.Drawing.Size(392, 137)
        Me.W3.TabIndex = 63
        '
        'WahlF0
        '
        Me.WahlF0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF0.DoubleClickEnabled = True
        Me.WahlF0.Image = My.Resources.Resources.Schweiss_W6_01
        Me.WahlF0.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF0.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF0.Name = "WahlF0"
        Me.WahlF0.Size = New System.Drawing.Size(39, 44)
        Me.WahlF0.Tag = "0"
        '
        'WahlF3
        '
        Me.WahlF3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF3.DoubleClickEnabled = True
        Me.WahlF3.Image = My.Resources.Resources.Schweiss_W6_04
        Me.WahlF3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF3.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF3.Name = "WahlF3"
        Me.WahlF3.Size = New System.Drawing.Size(39, 44)
        Me.WahlF3.Tag = "1"
        '
        'WahlF6
        '
        Me.WahlF6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF6.DoubleClickEnabled = True
        Me.WahlF6.Image = My.Resources.Resources.Schweiss_W6_07
        Me.WahlF6.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF6.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF6.Name = "WahlF6"
        Me.WahlF6.Size = New System.Drawing.Size(39, 44)
        Me.WahlF6.Tag = "2"
        '
        'WahlF18
        '
        Me.WahlF18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF18.DoubleClickEnabled = True
        Me.WahlF18.Image = My.Resources.Resources.Schweiss_W6_07a
        Me.WahlF18.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF18.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF18.Name = "WahlF18"
        Me.WahlF18.Size = New System.Drawing.Size(39, 44)
        Me.WahlF18.Tag = "3"
        '
        'WahlF9
        '
        Me.WahlF9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF9.DoubleClickEnabled = True
        Me.WahlF9.Image = My.Resources.Resources.Schweiss_W6_10
        Me.WahlF9.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF9.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF9.Name = "WahlF9"
        Me.WahlF9.Size = New System.Drawing.Size(39, 44)
        Me.WahlF9.Tag = "4"
        '
        'WahlF12
        '
        Me.WahlF12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF12.DoubleClickEnabled = True
        Me.WahlF12.Image = My.Resources.Resources.Schweiss_W6_13
        Me.WahlF12.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF12.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF12.Name = "WahlF12"
        Me.WahlF12.Size = New System.Drawing.Size(39, 44)
        Me.WahlF12.Tag = "5"
        '
        'WahlF21
        '
        Me.WahlF21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF21.DoubleClickEnabled = True
        Me.WahlF21.Image = My.Resources.Resources.Schweiss_W6_13a
        Me.WahlF21.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF21.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF21.Name = "WahlF21"
        Me.WahlF21.Size = New System.Drawing.Size(39, 44)
        Me.WahlF21.Tag = "6"
        '
        'WahlF15
        '
        Me.WahlF15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF15.DoubleClickEnabled = True
        Me.WahlF15.Image = My.Resources.Resources.Schweiss_W6_16
        Me.WahlF15.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF15.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF15.Name = "WahlF15"
        Me.WahlF15.Size = New System.Drawing.Size(39, 44)
        Me.WahlF15.Tag = "7"
        '
        'WahlF1
        '
        Me.WahlF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF1.DoubleClickEnabled = True
        Me.WahlF1.Image = My.Resources.Resources.Schweiss_W6_02
        Me.WahlF1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF1.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF1.Name = "WahlF1"
        Me.WahlF1.Size = New System.Drawing.Size(39, 44)
        Me.WahlF1.Tag = "8"
        '
        'WahlF4
        '
        Me.WahlF4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF4.DoubleClickEnabled = True
        Me.WahlF4.Image = My.Resources.Resources.Schweiss_W6_05
        Me.WahlF4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF4.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF4.Name = "WahlF4"
        Me.WahlF4.Size = New System.Drawing.Size(39, 44)
        Me.WahlF4.Tag = "9"
        '
        'WahlF7
        '
        Me.WahlF7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF7.DoubleClickEnabled = True
        Me.WahlF7.Image = My.Resources.Resources.Schweiss_W6_08
        Me.WahlF7.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF7.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF7.Name = "WahlF7"
        Me.WahlF7.Size = New System.Drawing.Size(39, 44)
        Me.WahlF7.Tag = "10"
        '
        'WahlF19
        '
        Me.WahlF19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF19.DoubleClickEnabled = True
        Me.WahlF19.Image = My.Resources.Resources.Schweiss_W6_08a
        Me.WahlF19.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF19.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF19.Name = "WahlF19"
        Me.WahlF19.Size = New System.Drawing.Size(39, 44)
        Me.WahlF19.Tag = "11"
        '
        'WahlF10
        '
        Me.WahlF10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF10.DoubleClickEnabled = True
        Me.WahlF10.Image = My.Resources.Resources.Schweiss_W6_11
        Me.WahlF10.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF10.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF10.Name = "WahlF10"
        Me.WahlF10.Size = New System.Drawing.Size(39, 44)
        Me.WahlF10.Tag = "12"
        '
        'WahlF13
        '
        Me.WahlF13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF13.DoubleClickEnabled = True
        Me.WahlF13.Image = My.Resources.Resources.Schweiss_W6_14
        Me.WahlF13.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF13.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF13.Name = "WahlF13"
        Me.WahlF13.Size = New System.Drawing.Size(39, 44)
        Me.WahlF13.Tag = "13"
        '
        'WahlF22
        '
        Me.WahlF22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF22.DoubleClickEnabled = True
        Me.WahlF22.Image = My.Resources.Resources.Schweiss_W6_14a
        Me.WahlF22.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF22.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF22.Name = "WahlF22"
        Me.WahlF22.Size = New System.Drawing.Size(39, 44)
        Me.WahlF22.Tag = "14"
        '
        'WahlF16
        '
        Me.WahlF16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF16.DoubleClickEnabled = True
        Me.WahlF16.Image = My.Resources.Resources.Schweiss_W6_17
        Me.WahlF16.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF16.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF16.Name = "WahlF16"
        Me.WahlF16.Size = New System.Drawing.Size(39, 44)
        Me.WahlF16.Tag = "15"
        '
        'WahlF2
        '
        Me.WahlF2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF2.DoubleClickEnabled = True
        Me.WahlF2.Image = My.Resources.Resources.Schweiss_W6_03
        Me.WahlF2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF2.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF2.Name = "WahlF2"
        Me.WahlF2.Size = New System.Drawing.Size(39, 44)
        Me.WahlF2.Tag = "16"
        '
        'WahlF5
        '
        Me.WahlF5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF5.DoubleClickEnabled = True
        Me.WahlF5.Image = My.Resources.Resources.Schweiss_W6_06
        Me.WahlF5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF5.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF5.Name = "WahlF5"
        Me.WahlF5.Size = New System.Drawing.Size(39, 44)
        Me.WahlF5.Tag = "17"
        '
        'WahlF8
        '
        Me.WahlF8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF8.DoubleClickEnabled = True
        Me.WahlF8.Image = My.Resources.Resources.Schweiss_W6_09
        Me.WahlF8.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF8.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF8.Name = "WahlF8"
        Me.WahlF8.Size = New System.Drawing.Size(39, 44)
        Me.WahlF8.Tag = "18"
        '
        'WahlF20
        '
        Me.WahlF20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF20.DoubleClickEnabled = True
        Me.WahlF20.Image = My.Resources.Resources.Schweiss_W6_09a
        Me.WahlF20.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF20.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF20.Name = "WahlF20"
        Me.WahlF20.Size = New System.Drawing.Size(39, 44)
        Me.WahlF20.Tag = "19"
        '
        'WahlF11
        '
        Me.WahlF11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF11.DoubleClickEnabled = True
        Me.WahlF11.Image = My.Resources.Resources.Schweiss_W6_12
        Me.WahlF11.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF11.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF11.Name = "WahlF11"
        Me.WahlF11.Size = New System.Drawing.Size(39, 44)
        Me.WahlF11.Tag = "20"
        '
        'WahlF14
        '
        Me.WahlF14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF14.DoubleClickEnabled = True
        Me.WahlF14.Image = My.Resources.Resources.Schweiss_W6_15
        Me.WahlF14.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF14.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF14.Name = "WahlF14"
        Me.WahlF14.Size = New System.Drawing.Size(39, 44)
        Me.WahlF14.Tag = "21"
        '
        'WahlF23
        '
        Me.WahlF23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF23.DoubleClickEnabled = True
        Me.WahlF23.Image = My.Resources.Resources.Schweiss_W6_15a
        Me.WahlF23.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF23.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF23.Name = "WahlF23"
        Me.WahlF23.Size = New System.Drawing.Size(39, 44)
        Me.WahlF23.Tag = "22"
        '
        'WahlF17
        '
        Me.WahlF17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlF17.DoubleClickEnabled = True
        Me.WahlF17.Image = My.Resources.Resources.Schweiss_W6_18
        Me.WahlF17.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlF17.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WahlF17.Name = "WahlF17"
        Me.WahlF17.Size = New System.Drawing.Size(39, 44)
        Me.WahlF17.Tag = "23"
        '
        'Wahl4
        '
        Me.Wahl4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl4.Controls.Add(Me.W4)
        Me.Wahl4.ImageIndex = 6
        Me.Wahl4.Location = New System.Drawing.Point(4, 59)
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(392, 137)
        Me.Wahl4.TabIndex = 4
        Me.Wahl4.UseVisualStyleBackColor = True
        '
        'W4
        '
        Me.W4.AutoSize = False
        Me.W4.BackColor = System.Drawing.Color.Transparent
        Me.W4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.W4.ImageScalingSize = New System.Drawing.Size(90, 35)
        Me.W4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlG2, Me.WahlG0, Me.WahlG1, Me.WahlG3, Me.WahlG5, Me.WahlG4, Me.WahlG6, Me.WahlG7, Me.WahlG8})
        Me.W4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W4.Location = New System.Drawing.Point(0, 0)
        Me.W4.Name = "W4"
        Me.W4.Padding = New System.Windows.Forms.Padding(0)
        Me.W4.Size = New System.Drawing.Size(392, 137)
        Me.W4.TabIndex = 64
        '
        'WahlG2
        '
        Me.WahlG2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG2.DoubleClickEnabled = True
        Me.WahlG2.Image = My.Resources.Resources.Schweiss_Drauf_03
        Me.WahlG2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG2.Margin = New System.Windows.Forms.Padding(21, 4, 0, 0)
        Me.WahlG2.Name = "WahlG2"
        Me.WahlG2.Size = New System.Drawing.Size(94, 39)
        Me.WahlG2.Tag = "0"
        '
        'WahlG0
        '
        Me.WahlG0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG0.DoubleClickEnabled = True
        Me.WahlG0.Image = My.Resources.Resources.Schweiss_Drauf_01
        Me.WahlG0.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG0.Margin = New System.Windows.Forms.Padding(21, 4, 0, 0)
        Me.WahlG0.Name = "WahlG0"
        Me.WahlG0.Size = New System.Drawing.Size(94, 39)
        Me.WahlG0.Tag = "1"
        '
        'WahlG1
        '
        Me.WahlG1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG1.DoubleClickEnabled = True
        Me.WahlG1.Image = My.Resources.Resources.Schweiss_Drauf_02
        Me.WahlG1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG1.Margin = New System.Windows.Forms.Padding(21, 4, 0, 0)
        Me.WahlG1.Name = "WahlG1"
        Me.WahlG1.Size = New System.Drawing.Size(94, 39)
        Me.WahlG1.Tag = "2"
        '
        'WahlG3
        '
        Me.WahlG3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG3.DoubleClickEnabled = True
        Me.WahlG3.Image = My.Resources.Resources.Schweiss_Drauf_04
        Me.WahlG3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG3.Margin = New System.Windows.Forms.Padding(21, 3, 0, 0)
        Me.WahlG3.Name = "WahlG3"
        Me.WahlG3.Size = New System.Drawing.Size(94, 39)
        Me.WahlG3.Tag = "3"
        '
        'WahlG5
        '
        Me.WahlG5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG5.DoubleClickEnabled = True
        Me.WahlG5.Image = My.Resources.Resources.Schweiss_Drauf_06
        Me.WahlG5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG5.Margin = New System.Windows.Forms.Padding(21, 3, 0, 0)
        Me.WahlG5.Name = "WahlG5"
        Me.WahlG5.Size = New System.Drawing.Size(94, 39)
        Me.WahlG5.Tag = "4"
        '
        'WahlG4
        '
        Me.WahlG4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG4.DoubleClickEnabled = True
        Me.WahlG4.Image = My.Resources.Resources.Schweiss_Drauf_05
        Me.WahlG4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG4.Margin = New System.Windows.Forms.Padding(21, 3, 0, 0)
        Me.WahlG4.Name = "WahlG4"
        Me.WahlG4.Size = New System.Drawing.Size(94, 39)
        Me.WahlG4.Tag = "5"
        '
        'WahlG6
        '
        Me.WahlG6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG6.DoubleClickEnabled = True
        Me.WahlG6.Image = My.Resources.Resources.Schweiss_Drauf_07
        Me.WahlG6.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG6.Margin = New System.Windows.Forms.Padding(21, 3, 0, 0)
        Me.WahlG6.Name = "WahlG6"
        Me.WahlG6.Size = New System.Drawing.Size(94, 39)
        Me.WahlG6.Tag = "6"
        '
        'WahlG7
        '
        Me.WahlG7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG7.DoubleClickEnabled = True
        Me.WahlG7.Image = My.Resources.Resources.Schweiss_Drauf_08
        Me.WahlG7.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG7.Margin = New System.Windows.Forms.Padding(21, 3, 0, 0)
        Me.WahlG7.Name = "WahlG7"
        Me.WahlG7.Size = New System.Drawing.Size(94, 39)
        Me.WahlG7.Tag = "7"
        '
        'WahlG8
        '
        Me.WahlG8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlG8.DoubleClickEnabled = True
        Me.WahlG8.Image = My.Resources.Resources.Schweiss_Drauf_09
        Me.WahlG8.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlG8.Margin = New System.Windows.Forms.Padding(21, 3, 0, 0)
        Me.WahlG8.Name = "WahlG8"
        Me.WahlG8.Size = New System.Drawing.Size(94, 39)
        Me.WahlG8.Tag = "8"
        '
        'TabImage
        '
        Me.TabImage.ImageStream = CType(resources.GetObject("TabImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImage.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImage.Images.SetKeyName(0, "Schweiss_W1_01.gif")
        Me.TabImage.Images.SetKeyName(1, "Schweiss_W1_01a.gif")
        Me.TabImage.Images.SetKeyName(2, "Schweiss_W1_02.gif")
        Me.TabImage.Images.SetKeyName(3, "Schweiss_W1_02a.gif")
        Me.TabImage.Images.SetKeyName(4, "Schweiss_W1_03.gif")
        Me.TabImage.Images.SetKeyName(5, "Schweiss_W1_03a.gif")
        Me.TabImage.Images.SetKeyName(6, "Schweiss_W1_04.gif")
        Me.TabImage.Images.SetKeyName(7, "Schweiss_W1_04a.gif")
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(426, 509)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 7
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTsErw, Me.mnuTMassStab})
        Me.mnuTS.Location = New System.Drawing.Point(1, 588)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(829, 42)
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
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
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
        'mnuTMassStab
        '
        Me.mnuTMassStab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTMassStab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTMassStab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTMassStab.Image = CType(resources.GetObject("mnuTMassStab.Image"), System.Drawing.Image)
        Me.mnuTMassStab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTMassStab.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
        Me.mnuTMassStab.Name = "mnuTMassStab"
        Me.mnuTMassStab.Size = New System.Drawing.Size(106, 28)
        Me.mnuTMassStab.Text = "mnuTMassStab"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.Schweiss_W3_01
        Me.ToolStripSplitButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripSplitButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(40, 28)
        Me.ToolStripSplitButton1.Text = "WahlEu"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.Schweiss_W5_01
        Me.ToolStripMenuItem5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem5.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripMenuItem5.Text = "WahlEu1"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.Schweiss_W5_02
        Me.ToolStripMenuItem6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem6.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem6.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripMenuItem6.Text = "WahlEu2"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem24.Image = My.Resources.Resources.Schweiss_W5_02
        Me.ToolStripMenuItem24.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem24.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem24.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(160, 30)
        Me.ToolStripMenuItem24.Tag = "1"
        Me.ToolStripMenuItem24.Text = "WahlEu1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.Schweiss_W5_01
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripMenuItem1.Text = "WahlEu1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.Schweiss_W5_02
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem2.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripMenuItem2.Text = "WahlEu2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.Schweiss_W5_01
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripMenuItem3.Text = "WahlEu1"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.Schweiss_W5_02
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem4.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripMenuItem4.Text = "WahlEu2"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(1, 585)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(829, 3)
        Me.Panel5.TabIndex = 83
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
        'Schweisszeichen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(831, 631)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Schweisszeichen"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Schweisszeichen"
        Me.W2.ResumeLayout(False)
        Me.W2.PerformLayout()
        Me.WahlE.ResumeLayout(False)
        Me.WahlE.PerformLayout()
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl3Eingabe.ResumeLayout(False)
        Me.Wahl12Eingabe.ResumeLayout(False)
        Me.OptionenPanel.ResumeLayout(False)
        Me.Wahl4Eingabe.ResumeLayout(False)
        CType(Me.Eingabe_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.W.ResumeLayout(False)
        Me.Wahl1.ResumeLayout(False)
        Me.SonstigesBild.ResumeLayout(False)
        Me.W1.ResumeLayout(False)
        Me.W1.PerformLayout()
        Me.WahlD.ResumeLayout(False)
        Me.WahlD.PerformLayout()
        Me.WahlC.ResumeLayout(False)
        Me.WahlC.PerformLayout()
        Me.Wahl2.ResumeLayout(False)
        Me.Wahl3.ResumeLayout(False)
        Me.W3.ResumeLayout(False)
        Me.W3.PerformLayout()
        Me.Wahl4.ResumeLayout(False)
        Me.W4.ResumeLayout(False)
        Me.W4.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
