Namespace ZendeRo_Win_25
Partial Class OFZ
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OFZ))
        Me.SC1 = New System.Windows.Forms.SplitContainer
        Me.Tab = New System.Windows.Forms.TabControl
        Me.Tab1 = New System.Windows.Forms.TabPage
        Me.W1 = New System.Windows.Forms.ToolStrip
        Me.W1_0 = New System.Windows.Forms.ToolStripButton
        Me.W1_1 = New System.Windows.Forms.ToolStripButton
        Me.W1_2 = New System.Windows.Forms.ToolStripButton
        Me.W1_4 = New System.Windows.Forms.ToolStripButton
        Me.W1_3 = New System.Windows.Forms.ToolStripButton
        Me.W1_6 = New System.Windows.Forms.ToolStripButton
        Me.W1_5 = New System.Windows.Forms.ToolStripButton
        Me.W1_7 = New System.Windows.Forms.ToolStripButton
        Me.W1_8 = New System.Windows.Forms.ToolStripButton
        Me.W1_9 = New System.Windows.Forms.ToolStripButton
        Me.W1_10 = New System.Windows.Forms.ToolStripButton
        Me.W1_11 = New System.Windows.Forms.ToolStripButton
        Me.Tab2 = New System.Windows.Forms.TabPage
        Me.W2 = New System.Windows.Forms.ToolStrip
        Me.W2_0 = New System.Windows.Forms.ToolStripButton
        Me.W2_1 = New System.Windows.Forms.ToolStripButton
        Me.W2_2 = New System.Windows.Forms.ToolStripButton
        Me.W2_3 = New System.Windows.Forms.ToolStripButton
        Me.W2_4 = New System.Windows.Forms.ToolStripButton
        Me.W2_5 = New System.Windows.Forms.ToolStripButton
        Me.W2_6 = New System.Windows.Forms.ToolStripButton
        Me.W2_7 = New System.Windows.Forms.ToolStripButton
        Me.W2_8 = New System.Windows.Forms.ToolStripButton
        Me.W2_9 = New System.Windows.Forms.ToolStripButton
        Me.W2_10 = New System.Windows.Forms.ToolStripButton
        Me.W2_11 = New System.Windows.Forms.ToolStripButton
        Me.Tab3 = New System.Windows.Forms.TabPage
        Me.W3 = New System.Windows.Forms.ToolStrip
        Me.W3_0 = New System.Windows.Forms.ToolStripButton
        Me.W3_1 = New System.Windows.Forms.ToolStripButton
        Me.W3_2 = New System.Windows.Forms.ToolStripButton
        Me.W3_3 = New System.Windows.Forms.ToolStripButton
        Me.W3_4 = New System.Windows.Forms.ToolStripButton
        Me.W3_5 = New System.Windows.Forms.ToolStripButton
        Me.W3_6 = New System.Windows.Forms.ToolStripButton
        Me.W3_7 = New System.Windows.Forms.ToolStripButton
        Me.W3_8 = New System.Windows.Forms.ToolStripButton
        Me.W3_9 = New System.Windows.Forms.ToolStripButton
        Me.W3_11 = New System.Windows.Forms.ToolStripButton
        Me.W3_10 = New System.Windows.Forms.ToolStripButton
        Me.Tab4 = New System.Windows.Forms.TabPage
        Me.W4 = New System.Windows.Forms.ToolStrip
        Me.W4_0 = New System.Windows.Forms.ToolStripButton
        Me.W4_1 = New System.Windows.Forms.ToolStripButton
        Me.W4_2 = New System.Windows.Forms.ToolStripButton
        Me.W4_3 = New System.Windows.Forms.ToolStripButton
        Me.W4_4 = New System.Windows.Forms.ToolStripButton
        Me.W4_5 = New System.Windows.Forms.ToolStripButton
        Me.W4_6 = New System.Windows.Forms.ToolStripButton
        Me.W4_7 = New System.Windows.Forms.ToolStripButton
        Me.W4_8 = New System.Windows.Forms.ToolStripButton
        Me.Tab5 = New System.Windows.Forms.TabPage
        Me.GenEin4 = New System.Windows.Forms.ComboBox
        Me.GenEin0 = New System.Windows.Forms.TextBox
        Me.GenEin1 = New System.Windows.Forms.TextBox
        Me.GenEin2 = New System.Windows.Forms.TextBox
        Me.GenEinAk2 = New System.Windows.Forms.CheckBox
        Me.GenEinAk1 = New System.Windows.Forms.CheckBox
        Me.GenEinAk4 = New System.Windows.Forms.CheckBox
        Me.GenEinAk0 = New System.Windows.Forms.CheckBox
        Me.GenEin3 = New System.Windows.Forms.ComboBox
        Me.GenEinAk3 = New System.Windows.Forms.CheckBox
        Me.GenWahl = New System.Windows.Forms.ToolStrip
        Me.GenWahl0 = New System.Windows.Forms.ToolStripButton
        Me.GenWahl1 = New System.Windows.Forms.ToolStripButton
        Me.GenWahl2 = New System.Windows.Forms.ToolStripButton
        Me.GenBild = New System.Windows.Forms.PictureBox
        Me.OFZTAB_IMAGELISTE = New System.Windows.Forms.ImageList(Me.components)
        Me.Wahl = New System.Windows.Forms.ToolStrip
        Me.Wahl_1_0 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_1 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_2 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_3 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_4 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_5 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_6 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_1_7 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_2_0 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_2_1 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_3_0 = New System.Windows.Forms.ToolStripButton
        Me.Wahl_3_1 = New System.Windows.Forms.ToolStripButton
        Me.mnuTS = New System.Windows.Forms.ToolStrip
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusPanele = New System.Windows.Forms.Panel
        Me.ESC = New System.Windows.Forms.Button
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.W1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.W2.SuspendLayout()
        Me.Tab3.SuspendLayout()
        Me.W3.SuspendLayout()
        Me.Tab4.SuspendLayout()
        Me.W4.SuspendLayout()
        Me.Tab5.SuspendLayout()
        Me.GenWahl.SuspendLayout()
        CType(Me.GenBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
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
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Tab)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Size = New System.Drawing.Size(714, 307)
        Me.SC1.SplitterDistance = 448
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.Tab1)
        Me.Tab.Controls.Add(Me.Tab2)
        Me.Tab.Controls.Add(Me.Tab3)
        Me.Tab.Controls.Add(Me.Tab4)
        Me.Tab.Controls.Add(Me.Tab5)
        Me.Tab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.HotTrack = True
        Me.Tab.ImageList = Me.OFZTAB_IMAGELISTE
        Me.Tab.ItemSize = New System.Drawing.Size(85, 40)
        Me.Tab.Location = New System.Drawing.Point(0, 5)
        Me.Tab.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab.Name = "Tab"
        Me.Tab.Padding = New System.Drawing.Point(0, 0)
        Me.Tab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tab.SelectedIndex = 0
        Me.Tab.ShowToolTips = True
        Me.Tab.Size = New System.Drawing.Size(448, 260)
        Me.Tab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab.TabIndex = 13
        '
        'Tab1
        '
        Me.Tab1.BackColor = System.Drawing.Color.Transparent
        Me.Tab1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab1.Controls.Add(Me.W1)
        Me.Tab1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tab1.ImageIndex = 0
        Me.Tab1.Location = New System.Drawing.Point(4, 44)
        Me.Tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(440, 212)
        Me.Tab1.TabIndex = 0
        Me.Tab1.UseVisualStyleBackColor = True
        '
        'W1
        '
        Me.W1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.W1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.W1.ImageScalingSize = New System.Drawing.Size(72, 35)
        Me.W1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.W1_0, Me.W1_1, Me.W1_2, Me.W1_4, Me.W1_3, Me.W1_6, Me.W1_5, Me.W1_7, Me.W1_8, Me.W1_9, Me.W1_10, Me.W1_11})
        Me.W1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W1.Location = New System.Drawing.Point(0, 0)
        Me.W1.Name = "W1"
        Me.W1.Padding = New System.Windows.Forms.Padding(0)
        Me.W1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.W1.Size = New System.Drawing.Size(440, 212)
        Me.W1.TabIndex = 4
        Me.W1.Tag = "0"
        '
        'W1_0
        '
        Me.W1_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_0.Image = My.Resources.Resources.Ofz_W1b_01
        Me.W1_0.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_0.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_0.Name = "W1_0"
        Me.W1_0.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_0.Size = New System.Drawing.Size(86, 49)
        Me.W1_0.Tag = "0"
        '
        'W1_1
        '
        Me.W1_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_1.Image = My.Resources.Resources.Ofz_W1b_02
        Me.W1_1.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_1.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_1.Name = "W1_1"
        Me.W1_1.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_1.Size = New System.Drawing.Size(86, 49)
        Me.W1_1.Tag = "1"
        '
        'W1_2
        '
        Me.W1_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_2.Image = My.Resources.Resources.Ofz_W1b_03
        Me.W1_2.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_2.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_2.Name = "W1_2"
        Me.W1_2.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_2.Size = New System.Drawing.Size(86, 49)
        Me.W1_2.Tag = "2"
        '
        'W1_4
        '
        Me.W1_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_4.Image = My.Resources.Resources.Ofz_W1b_05
        Me.W1_4.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_4.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_4.Name = "W1_4"
        Me.W1_4.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_4.Size = New System.Drawing.Size(86, 49)
        Me.W1_4.Tag = "4"
        '
        'W1_3
        '
        Me.W1_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_3.Image = My.Resources.Resources.Ofz_W1b_04
        Me.W1_3.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_3.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_3.Name = "W1_3"
        Me.W1_3.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_3.Size = New System.Drawing.Size(86, 49)
        Me.W1_3.Tag = "3"
        '
        'W1_6
        '
        Me.W1_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_6.Image = My.Resources.Resources.Ofz_W1b_07
        Me.W1_6.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_6.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_6.Name = "W1_6"
        Me.W1_6.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_6.Size = New System.Drawing.Size(86, 49)
        Me.W1_6.Tag = "6"
        '
        'W1_5
        '
        Me.W1_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_5.Image = My.Resources.Resources.Ofz_W1b_06
        Me.W1_5.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_5.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_5.Name = "W1_5"
        Me.W1_5.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_5.Size = New System.Drawing.Size(86, 49)
        Me.W1_5.Tag = "5"
        '
        'W1_7
        '
        Me.W1_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_7.Image = My.Resources.Resources.Ofz_W1b_08
        Me.W1_7.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_7.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_7.Name = "W1_7"
        Me.W1_7.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_7.Size = New System.Drawing.Size(86, 49)
        Me.W1_7.Tag = "7"
        '
        'W1_8
        '
        Me.W1_8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_8.Image = My.Resources.Resources.Ofz_W1b_09
        Me.W1_8.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_8.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_8.Name = "W1_8"
        Me.W1_8.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_8.Size = New System.Drawing.Size(86, 49)
        Me.W1_8.Tag = "8"
        '
        'W1_9
        '
        Me.W1_9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_9.Image = My.Resources.Resources.Ofz_W1b_10
        Me.W1_9.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_9.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_9.Name = "W1_9"
        Me.W1_9.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_9.Size = New System.Drawing.Size(86, 49)
        Me.W1_9.Tag = "9"
        '
        'W1_10
        '
        Me.W1_10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_10.Image = My.Resources.Resources.Ofz_W1b_11
        Me.W1_10.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_10.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_10.Name = "W1_10"
        Me.W1_10.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_10.Size = New System.Drawing.Size(86, 49)
        Me.W1_10.Tag = "10"
        '
        'W1_11
        '
        Me.W1_11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1_11.Image = My.Resources.Resources.Ofz_W1b_12
        Me.W1_11.ImageTransparentColor = System.Drawing.Color.White
        Me.W1_11.Margin = New System.Windows.Forms.Padding(10)
        Me.W1_11.Name = "W1_11"
        Me.W1_11.Padding = New System.Windows.Forms.Padding(5)
        Me.W1_11.Size = New System.Drawing.Size(86, 49)
        Me.W1_11.Tag = "11"
        '
        'Tab2
        '
        Me.Tab2.BackColor = System.Drawing.Color.Transparent
        Me.Tab2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab2.Controls.Add(Me.W2)
        Me.Tab2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab2.ImageIndex = 2
        Me.Tab2.Location = New System.Drawing.Point(4, 44)
        Me.Tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(440, 212)
        Me.Tab2.TabIndex = 5
        Me.Tab2.UseVisualStyleBackColor = True
        '
        'W2
        '
        Me.W2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.W2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W2.ImageScalingSize = New System.Drawing.Size(72, 35)
        Me.W2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.W2_0, Me.W2_1, Me.W2_2, Me.W2_3, Me.W2_4, Me.W2_5, Me.W2_6, Me.W2_7, Me.W2_8, Me.W2_9, Me.W2_10, Me.W2_11})
        Me.W2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W2.Location = New System.Drawing.Point(0, 0)
        Me.W2.Name = "W2"
        Me.W2.Padding = New System.Windows.Forms.Padding(0)
        Me.W2.Size = New System.Drawing.Size(440, 212)
        Me.W2.TabIndex = 2
        '
        'W2_0
        '
        Me.W2_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_0.Image = My.Resources.Resources.Ofz_W1_01
        Me.W2_0.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_0.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_0.Name = "W2_0"
        Me.W2_0.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_0.Size = New System.Drawing.Size(86, 49)
        Me.W2_0.Tag = "0"
        '
        'W2_1
        '
        Me.W2_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_1.Image = My.Resources.Resources.Ofz_W1_02
        Me.W2_1.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_1.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_1.Name = "W2_1"
        Me.W2_1.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_1.Size = New System.Drawing.Size(86, 49)
        Me.W2_1.Tag = "1"
        '
        'W2_2
        '
        Me.W2_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_2.Image = My.Resources.Resources.Ofz_W1_03
        Me.W2_2.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_2.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_2.Name = "W2_2"
        Me.W2_2.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_2.Size = New System.Drawing.Size(86, 49)
        Me.W2_2.Tag = "2"
        '
        'W2_3
        '
        Me.W2_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_3.Image = My.Resources.Resources.Ofz_W1_04
        Me.W2_3.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_3.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_3.Name = "W2_3"
        Me.W2_3.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_3.Size = New System.Drawing.Size(86, 49)
        Me.W2_3.Tag = "3"
        '
        'W2_4
        '
        Me.W2_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_4.Image = My.Resources.Resources.Ofz_W1_05
        Me.W2_4.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_4.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_4.Name = "W2_4"
        Me.W2_4.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_4.Size = New System.Drawing.Size(86, 49)
        Me.W2_4.Tag = "4"
        '
        'W2_5
        '
        Me.W2_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_5.Image = My.Resources.Resources.Ofz_W1_06
        Me.W2_5.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_5.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_5.Name = "W2_5"
        Me.W2_5.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_5.Size = New System.Drawing.Size(86, 49)
        Me.W2_5.Tag = "5"
        '
        'W2_6
        '
        Me.W2_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_6.Image = My.Resources.Resources.Ofz_W1_07
        Me.W2_6.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_6.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_6.Name = "W2_6"
        Me.W2_6.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_6.Size = New System.Drawing.Size(86, 49)
        Me.W2_6.Tag = "6"
        '
        'W2_7
        '
        Me.W2_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_7.Image = My.Resources.Resources.Ofz_W1_08
        Me.W2_7.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_7.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_7.Name = "W2_7"
        Me.W2_7.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_7.Size = New System.Drawing.Size(86, 49)
        Me.W2_7.Tag = "7"
        '
        'W2_8
        '
        Me.W2_8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_8.Image = My.Resources.Resources.Ofz_W1_09
        Me.W2_8.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_8.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_8.Name = "W2_8"
        Me.W2_8.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_8.Size = New System.Drawing.Size(86, 49)
        Me.W2_8.Tag = "8"
        '
        'W2_9
        '
        Me.W2_9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_9.Image = My.Resources.Resources.Ofz_W1_10
        Me.W2_9.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_9.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_9.Name = "W2_9"
        Me.W2_9.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_9.Size = New System.Drawing.Size(86, 49)
        Me.W2_9.Tag = "9"
        '
        'W2_10
        '
        Me.W2_10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_10.Image = My.Resources.Resources.Ofz_W1_11
        Me.W2_10.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_10.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_10.Name = "W2_10"
        Me.W2_10.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_10.Size = New System.Drawing.Size(86, 49)
        Me.W2_10.Tag = "10"
        '
        'W2_11
        '
        Me.W2_11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2_11.Image = My.Resources.Resources.Ofz_W1_12
        Me.W2_11.ImageTransparentColor = System.Drawing.Color.White
        Me.W2_11.Margin = New System.Windows.Forms.Padding(10)
        Me.W2_11.Name = "W2_11"
        Me.W2_11.Padding = New System.Windows.Forms.Padding(5)
        Me.W2_11.Size = New System.Drawing.Size(86, 49)
        Me.W2_11.Tag = "11"
        '
        'Tab3
        '
        Me.Tab3.BackColor = System.Drawing.Color.Transparent
        Me.Tab3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab3.Controls.Add(Me.W3)
        Me.Tab3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab3.ImageIndex = 4
        Me.Tab3.Location = New System.Drawing.Point(4, 44)
        Me.Tab3.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Size = New System.Drawing.Size(440, 212)
        Me.Tab3.TabIndex = 4
        Me.Tab3.UseVisualStyleBackColor = True
        '
        'W3
        '
        Me.W3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.W3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W3.ImageScalingSize = New System.Drawing.Size(72, 35)
        Me.W3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.W3_0, Me.W3_1, Me.W3_2, Me.W3_3, Me.W3_4, Me.W3_5, Me.W3_6, Me.W3_7, Me.W3_8, Me.W3_9, Me.W3_11, Me.W3_10})
        Me.W3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W3.Location = New System.Drawing.Point(0, 0)
        Me.W3.Name = "W3"
        Me.W3.Padding = New System.Windows.Forms.Padding(0)
        Me.W3.Size = New System.Drawing.Size(440, 212)
        Me.W3.TabIndex = 2
        '
        'W3_0
        '
        Me.W3_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_0.Image = My.Resources.Resources.Ofz_W1A_01
        Me.W3_0.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_0.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_0.Name = "W3_0"
        Me.W3_0.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_0.Size = New System.Drawing.Size(86, 49)
        Me.W3_0.Tag = "0"
        '
        'W3_1
        '
        Me.W3_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_1.Image = My.Resources.Resources.Ofz_W1a_02
        Me.W3_1.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_1.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_1.Name = "W3_1"
        Me.W3_1.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_1.Size = New System.Drawing.Size(86, 49)
        Me.W3_1.Tag = "1"
        '
        'W3_2
        '
        Me.W3_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_2.Image = My.Resources.Resources.Ofz_W1a_03
        Me.W3_2.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_2.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_2.Name = "W3_2"
        Me.W3_2.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_2.Size = New System.Drawing.Size(86, 49)
        Me.W3_2.Tag = "2"
        '
        'W3_3
        '
        Me.W3_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_3.Image = My.Resources.Resources.Ofz_W1a_04
        Me.W3_3.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_3.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_3.Name = "W3_3"
        Me.W3_3.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_3.Size = New System.Drawing.Size(86, 49)
        Me.W3_3.Tag = "3"
        '
        'W3_4
        '
        Me.W3_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_4.Image = My.Resources.Resources.Ofz_W1a_05
        Me.W3_4.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_4.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_4.Name = "W3_4"
        Me.W3_4.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_4.Size = New System.Drawing.Size(86, 49)
        Me.W3_4.Tag = "4"
        '
        'W3_5
        '
        Me.W3_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_5.Image = My.Resources.Resources.Ofz_W1a_06
        Me.W3_5.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_5.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_5.Name = "W3_5"
        Me.W3_5.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_5.Size = New System.Drawing.Size(86, 49)
        Me.W3_5.Tag = "5"
        '
        'W3_6
        '
        Me.W3_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_6.Image = My.Resources.Resources.Ofz_W1a_07
        Me.W3_6.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_6.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_6.Name = "W3_6"
        Me.W3_6.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_6.Size = New System.Drawing.Size(86, 49)
        Me.W3_6.Tag = "6"
        '
        'W3_7
        '
        Me.W3_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_7.Image = My.Resources.Resources.Ofz_W1a_08
        Me.W3_7.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_7.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_7.Name = "W3_7"
        Me.W3_7.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_7.Size = New System.Drawing.Size(86, 49)
        Me.W3_7.Tag = "7"
        '
        'W3_8
        '
        Me.W3_8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_8.Image = My.Resources.Resources.Ofz_W1a_09
        Me.W3_8.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_8.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_8.Name = "W3_8"
        Me.W3_8.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_8.Size = New System.Drawing.Size(86, 49)
        Me.W3_8.Tag = "8"
        '
        'W3_9
        '
        Me.W3_9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_9.Image = My.Resources.Resources.Ofz_W1a_10
        Me.W3_9.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_9.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_9.Name = "W3_9"
        Me.W3_9.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_9.Size = New System.Drawing.Size(86, 49)
        Me.W3_9.Tag = "9"
        '
        'W3_11
        '
        Me.W3_11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_11.Image = My.Resources.Resources.Ofz_W1a_12
        Me.W3_11.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_11.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_11.Name = "W3_11"
        Me.W3_11.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_11.Size = New System.Drawing.Size(86, 49)
        Me.W3_11.Tag = "11"
        '
        'W3_10
        '
        Me.W3_10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3_10.Image = My.Resources.Resources.Ofz_W1a_11
        Me.W3_10.ImageTransparentColor = System.Drawing.Color.White
        Me.W3_10.Margin = New System.Windows.Forms.Padding(10)
        Me.W3_10.Name = "W3_10"
        Me.W3_10.Padding = New System.Windows.Forms.Padding(5)
        Me.W3_10.Size = New System.Drawing.Size(86, 49)
        Me.W3_10.Tag = "10"
        '
        'Tab4
        '
        Me.Tab4.BackColor = System.Drawing.Color.Transparent
        Me.Tab4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab4.Controls.Add(Me.W4)
        Me.Tab4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab4.ImageIndex = 6
        Me.Tab4.Location = New System.Drawing.Point(4, 44)
        Me.Tab4.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab4.Name = "Tab4"
        Me.Tab4.Size = New System.Drawing.Size(440, 212)
        Me.Tab4.TabIndex = 3
        Me.Tab4.UseVisualStyleBackColor = True
        '
        'W4
        '
        Me.W4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.W4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.W4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.W4.ImageScalingSize = New System.Drawing.Size(72, 35)
        Me.W4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.W4_0, Me.W4_1, Me.W4_2, Me.W4_3, Me.W4_4, Me.W4_5, Me.W4_6, Me.W4_7, Me.W4_8})
        Me.W4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W4.Location = New System.Drawing.Point(0, 0)
        Me.W4.Name = "W4"
        Me.W4.Padding = New System.Windows.Forms.Padding(0)
        Me.W4.Size = New System.Drawing.Size(440, 212)
        Me.W4.TabIndex = 2
        '
        'W4_0
        '
        Me.W4_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_0.Image = My.Resources.Resources.Ofz_W1c_01
        Me.W4_0.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_0.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_0.Name = "W4_0"
        Me.W4_0.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_0.Size = New System.Drawing.Size(86, 49)
        Me.W4_0.Tag = "0"
        '
        'W4_1
        '
        Me.W4_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_1.Image = My.Resources.Resources.Ofz_W1c_02
        Me.W4_1.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_1.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_1.Name = "W4_1"
        Me.W4_1.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_1.Size = New System.Drawing.Size(86, 49)
        Me.W4_1.Tag = "1"
        '
        'W4_2
        '
        Me.W4_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_2.Image = My.Resources.Resources.Ofz_W1c_03
        Me.W4_2.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_2.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_2.Name = "W4_2"
        Me.W4_2.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_2.Size = New System.Drawing.Size(86, 49)
        Me.W4_2.Tag = "2"
        '
        'W4_3
        '
        Me.W4_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_3.Image = My.Resources.Resources.Ofz_W1c_04
        Me.W4_3.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_3.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_3.Name = "W4_3"
        Me.W4_3.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_3.Size = New System.Drawing.Size(86, 49)
        Me.W4_3.Tag = "3"
        '
        'W4_4
        '
        Me.W4_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_4.Image = My.Resources.Resources.Ofz_W1c_05
        Me.W4_4.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_4.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_4.Name = "W4_4"
        Me.W4_4.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_4.Size = New System.Drawing.Size(86, 49)
        Me.W4_4.Tag = "4"
        '
        'W4_5
        '
        Me.W4_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.W4_5.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_5.Margin = New System.Windows.Forms.Padding(40, 10, 40, 10)
        Me.W4_5.Name = "W4_5"
        Me.W4_5.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_5.Size = New System.Drawing.Size(23, 14)
        Me.W4_5.Tag = "5"
        '
        'W4_6
        '
        Me.W4_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_6.Image = My.Resources.Resources.Ofz_W1c_06
        Me.W4_6.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_6.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_6.Name = "W4_6"
        Me.W4_6.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_6.Size = New System.Drawing.Size(86, 49)
        Me.W4_6.Tag = "6"
        '
        'W4_7
        '
        Me.W4_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_7.Image = My.Resources.Resources.Ofz_W1c_07
        Me.W4_7.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_7.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_7.Name = "W4_7"
        Me.W4_7.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_7.Size = New System.Drawing.Size(86, 49)
        Me.W4_7.Tag = "7"
        '
        'W4_8
        '
        Me.W4_8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W4_8.Image = My.Resources.Resources.Ofz_W1c_08
        Me.W4_8.ImageTransparentColor = System.Drawing.Color.White
        Me.W4_8.Margin = New System.Windows.Forms.Padding(10)
        Me.W4_8.Name = "W4_8"
        Me.W4_8.Padding = New System.Windows.Forms.Padding(5)
        Me.W4_8.Size = New System.Drawing.Size(86, 49)
        Me.W4_8.Tag = "8"
        '
        'Tab5
        '
        Me.Tab5.BackColor = System.Drawing.Color.Transparent
        Me.Tab5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab5.Controls.Add(Me.GenEin4)
        Me.Tab5.Controls.Add(Me.GenEin0)
        Me.Tab5.Controls.Add(Me.GenEin1)
        Me.Tab5.Controls.Add(Me.GenEin2)
        Me.Tab5.Controls.Add(Me.GenEinAk2)
        Me.Tab5.Controls.Add(Me.GenEinAk1)
        Me.Tab5.Controls.Add(Me.GenEinAk4)
        Me.Tab5.Controls.Add(Me.GenEinAk0)
        Me.Tab5.Controls.Add(Me.GenEin3)
        Me.Tab5.Controls.Add(Me.GenEinAk3)
        Me.Tab5.Controls.Add(Me.GenWahl)
        Me.Tab5.Controls.Add(Me.GenBild)
        Me.Tab5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab5.ImageIndex = 8
        Me.Tab5.Location = New System.Drawing.Point(4, 44)
        Me.Tab5.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab5.Name = "Tab5"
        Me.Tab5.Size = New System.Drawing.Size(440, 212)
        Me.Tab5.TabIndex = 6
        Me.Tab5.UseVisualStyleBackColor = True
        '
        'GenEin4
        '
        Me.GenEin4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GenEin4.BackColor = System.Drawing.SystemColors.Window
        Me.GenEin4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEin4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEin4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenEin4.Location = New System.Drawing.Point(161, 66)
        Me.GenEin4.MaxDropDownItems = 20
        Me.GenEin4.Name = "GenEin4"
        Me.GenEin4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEin4.Size = New System.Drawing.Size(276, 28)
        Me.GenEin4.TabIndex = 87
        '
        'GenEin0
        '
        Me.GenEin0.AcceptsReturn = True
        Me.GenEin0.BackColor = System.Drawing.Color.White
        Me.GenEin0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GenEin0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GenEin0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenEin0.Location = New System.Drawing.Point(79, 19)
        Me.GenEin0.MaxLength = 0
        Me.GenEin0.Name = "GenEin0"
        Me.GenEin0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEin0.Size = New System.Drawing.Size(35, 19)
        Me.GenEin0.TabIndex = 27
        Me.GenEin0.TabStop = False
        Me.GenEin0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GenEin1
        '
        Me.GenEin1.AcceptsReturn = True
        Me.GenEin1.BackColor = System.Drawing.Color.White
        Me.GenEin1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GenEin1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GenEin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenEin1.Location = New System.Drawing.Point(79, 54)
        Me.GenEin1.MaxLength = 0
        Me.GenEin1.Name = "GenEin1"
        Me.GenEin1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEin1.Size = New System.Drawing.Size(35, 19)
        Me.GenEin1.TabIndex = 26
        Me.GenEin1.TabStop = False
        Me.GenEin1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GenEin2
        '
        Me.GenEin2.AcceptsReturn = True
        Me.GenEin2.BackColor = System.Drawing.Color.White
        Me.GenEin2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GenEin2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GenEin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenEin2.Location = New System.Drawing.Point(41, 93)
        Me.GenEin2.MaxLength = 0
        Me.GenEin2.Name = "GenEin2"
        Me.GenEin2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEin2.Size = New System.Drawing.Size(35, 19)
        Me.GenEin2.TabIndex = 28
        Me.GenEin2.TabStop = False
        Me.GenEin2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GenEinAk2
        '
        Me.GenEinAk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenEinAk2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenEinAk2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEinAk2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEinAk2.Location = New System.Drawing.Point(20, 94)
        Me.GenEinAk2.Name = "GenEinAk2"
        Me.GenEinAk2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEinAk2.Size = New System.Drawing.Size(19, 19)
        Me.GenEinAk2.TabIndex = 86
        Me.GenEinAk2.TabStop = False
        Me.GenEinAk2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenEinAk2.UseVisualStyleBackColor = False
        '
        'GenEinAk1
        '
        Me.GenEinAk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenEinAk1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenEinAk1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEinAk1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEinAk1.Location = New System.Drawing.Point(57, 54)
        Me.GenEinAk1.Name = "GenEinAk1"
        Me.GenEinAk1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEinAk1.Size = New System.Drawing.Size(19, 19)
        Me.GenEinAk1.TabIndex = 85
        Me.GenEinAk1.TabStop = False
        Me.GenEinAk1.UseVisualStyleBackColor = False
        '
        'GenEinAk4
        '
        Me.GenEinAk4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenEinAk4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenEinAk4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEinAk4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEinAk4.Location = New System.Drawing.Point(131, 66)
        Me.GenEinAk4.Name = "GenEinAk4"
        Me.GenEinAk4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEinAk4.Size = New System.Drawing.Size(28, 28)
        Me.GenEinAk4.TabIndex = 84
        Me.GenEinAk4.TabStop = False
        Me.GenEinAk4.UseVisualStyleBackColor = False
        '
        'GenEinAk0
        '
        Me.GenEinAk0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenEinAk0.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenEinAk0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEinAk0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEinAk0.Location = New System.Drawing.Point(57, 19)
        Me.GenEinAk0.Name = "GenEinAk0"
        Me.GenEinAk0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEinAk0.Size = New System.Drawing.Size(19, 19)
        Me.GenEinAk0.TabIndex = 83
        Me.GenEinAk0.TabStop = False
        Me.GenEinAk0.UseVisualStyleBackColor = False
        '
        'GenEin3
        '
        Me.GenEin3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GenEin3.BackColor = System.Drawing.SystemColors.Window
        Me.GenEin3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEin3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEin3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenEin3.Location = New System.Drawing.Point(161, 17)
        Me.GenEin3.MaxDropDownItems = 20
        Me.GenEin3.Name = "GenEin3"
        Me.GenEin3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEin3.Size = New System.Drawing.Size(276, 28)
        Me.GenEin3.TabIndex = 81
        '
        'GenEinAk3
        '
        Me.GenEinAk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenEinAk3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenEinAk3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenEinAk3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GenEinAk3.Location = New System.Drawing.Point(131, 16)
        Me.GenEinAk3.Name = "GenEinAk3"
        Me.GenEinAk3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GenEinAk3.Size = New System.Drawing.Size(28, 28)
        Me.GenEinAk3.TabIndex = 82
        Me.GenEinAk3.TabStop = False
        Me.GenEinAk3.UseVisualStyleBackColor = False
        '
        'GenWahl
        '
        Me.GenWahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenWahl.Dock = System.Windows.Forms.DockStyle.None
        Me.GenWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.GenWahl.ImageScalingSize = New System.Drawing.Size(27, 24)
        Me.GenWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenWahl0, Me.GenWahl1, Me.GenWahl2})
        Me.GenWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.GenWahl.Location = New System.Drawing.Point(129, 123)
        Me.GenWahl.Name = "GenWahl"
        Me.GenWahl.Padding = New System.Windows.Forms.Padding(1)
        Me.GenWahl.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.GenWahl.Size = New System.Drawing.Size(104, 30)
        Me.GenWahl.Stretch = True
        Me.GenWahl.TabIndex = 31
        '
        'GenWahl0
        '
        Me.GenWahl0.BackColor = System.Drawing.Color.White
        Me.GenWahl0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GenWahl0.Image = My.Resources.Resources.OfzGen00
        Me.GenWahl0.ImageTransparentColor = System.Drawing.Color.White
        Me.GenWahl0.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.GenWahl0.Name = "GenWahl0"
        Me.GenWahl0.Size = New System.Drawing.Size(31, 28)
        Me.GenWahl0.Tag = "0"
        '
        'GenWahl1
        '
        Me.GenWahl1.BackColor = System.Drawing.Color.White
        Me.GenWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GenWahl1.Image = My.Resources.Resources.OfzGen01
        Me.GenWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.GenWahl1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.GenWahl1.Name = "GenWahl1"
        Me.GenWahl1.Size = New System.Drawing.Size(31, 28)
        Me.GenWahl1.Tag = "1"
        '
        'GenWahl2
        '
        Me.GenWahl2.BackColor = System.Drawing.Color.White
        Me.GenWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GenWahl2.Image = My.Resources.Resources.OfzGen02
        Me.GenWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.GenWahl2.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.GenWahl2.Name = "GenWahl2"
        Me.GenWahl2.Size = New System.Drawing.Size(31, 28)
        Me.GenWahl2.Tag = "2"
        '
        'GenBild
        '
        Me.GenBild.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GenBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GenBild.Location = New System.Drawing.Point(0, 0)
        Me.GenBild.Name = "GenBild"
        Me.GenBild.Size = New System.Drawing.Size(440, 212)
        Me.GenBild.TabIndex = 34
        Me.GenBild.TabStop = False
        '
        'OFZTAB_IMAGELISTE
        '
        Me.OFZTAB_IMAGELISTE.ImageStream = CType(resources.GetObject("OFZTAB_IMAGELISTE.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.OFZTAB_IMAGELISTE.TransparentColor = System.Drawing.Color.Transparent
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(0, "01_OfzTab01.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(1, "02_OfzTab01a.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(2, "03_OfzTab03.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(3, "04_OfzTab03a.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(4, "05_OfzTab02.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(5, "06_OfzTab02a.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(6, "07_OfzTab04.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(7, "08_OfzTab04a.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(8, "09_OfzTab05.gif")
        Me.OFZTAB_IMAGELISTE.Images.SetKeyName(9, "10_OfzTab05a.gif")
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(21, 21)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl_1_0, Me.Wahl_1_1, Me.Wahl_1_2, Me.Wahl_1_3, Me.Wahl_1_4, Me.Wahl_1_5, Me.Wahl_1_6, Me.Wahl_1_7, Me.Wahl_2_0, Me.Wahl_2_1, Me.Wahl_3_0, Me.Wahl_3_1})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Wahl.Location = New System.Drawing.Point(0, 265)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(2)
        Me.Wahl.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Wahl.Size = New System.Drawing.Size(448, 42)
        Me.Wahl.Stretch = True
        Me.Wahl.TabIndex = 14
        '
        'Wahl_1_0
        '
        Me.Wahl_1_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_0.Image = My.Resources.Resources.Ofz_W2_00
        Me.Wahl_1_0.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_0.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_0.Name = "Wahl_1_0"
        Me.Wahl_1_0.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_0.Tag = "0"
        '
        'Wahl_1_1
        '
        Me.Wahl_1_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_1.Image = My.Resources.Resources.Ofz_W2_01
        Me.Wahl_1_1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_1.Name = "Wahl_1_1"
        Me.Wahl_1_1.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_1.Tag = "1"
        '
        'Wahl_1_2
        '
        Me.Wahl_1_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_2.Image = My.Resources.Resources.Ofz_W2_02
        Me.Wahl_1_2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_2.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_2.Name = "Wahl_1_2"
        Me.Wahl_1_2.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_2.Tag = "2"
        '
        'Wahl_1_3
        '
        Me.Wahl_1_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_3.Image = My.Resources.Resources.Ofz_W2_03
        Me.Wahl_1_3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_3.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_3.Name = "Wahl_1_3"
        Me.Wahl_1_3.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_3.Tag = "3"
        '
        'Wahl_1_4
        '
        Me.Wahl_1_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_4.Image = My.Resources.Resources.Ofz_W2_04
        Me.Wahl_1_4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_4.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_4.Name = "Wahl_1_4"
        Me.Wahl_1_4.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_4.Tag = "4"
        '
        'Wahl_1_5
        '
        Me.Wahl_1_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_5.Image = My.Resources.Resources.Ofz_W2_05
        Me.Wahl_1_5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_5.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_5.Name = "Wahl_1_5"
        Me.Wahl_1_5.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_5.Tag = "5"
        '
        'Wahl_1_6
        '
        Me.Wahl_1_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_6.Image = My.Resources.Resources.Ofz_W2_06
        Me.Wahl_1_6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_6.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_6.Name = "Wahl_1_6"
        Me.Wahl_1_6.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_6.Tag = "6"
        '
        'Wahl_1_7
        '
        Me.Wahl_1_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_1_7.Image = My.Resources.Resources.Ofz_W2_07
        Me.Wahl_1_7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_1_7.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_1_7.Name = "Wahl_1_7"
        Me.Wahl_1_7.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_1_7.Tag = "7"
        '
        'Wahl_2_0
        '
        Me.Wahl_2_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_2_0.Image = My.Resources.Resources.Ofz_W3_00
        Me.Wahl_2_0.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_2_0.Margin = New System.Windows.Forms.Padding(30, 5, 0, 5)
        Me.Wahl_2_0.Name = "Wahl_2_0"
        Me.Wahl_2_0.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_2_0.Tag = "8"
        '
        'Wahl_2_1
        '
        Me.Wahl_2_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_2_1.Image = My.Resources.Resources.Ofz_W3_01
        Me.Wahl_2_1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_2_1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_2_1.Name = "Wahl_2_1"
        Me.Wahl_2_1.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_2_1.Tag = "9"
        '
        'Wahl_3_0
        '
        Me.Wahl_3_0.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Wahl_3_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_3_0.Image = My.Resources.Resources.Ofz_W4_01
        Me.Wahl_3_0.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_3_0.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_3_0.Name = "Wahl_3_0"
        Me.Wahl_3_0.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_3_0.Tag = "10"
        '
        'Wahl_3_1
        '
        Me.Wahl_3_1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Wahl_3_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl_3_1.Image = My.Resources.Resources.Ofz_W4_02
        Me.Wahl_3_1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl_3_1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Wahl_3_1.Name = "Wahl_3_1"
        Me.Wahl_3_1.Size = New System.Drawing.Size(25, 28)
        Me.Wahl_3_1.Tag = "11"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsFix, Me.mnuTsOk2, Me.mnuTMassStab})
        Me.mnuTS.Location = New System.Drawing.Point(1, 308)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(714, 42)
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
        'mnuTMassStab
        '
        Me.mnuTMassStab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTMassStab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTMassStab.Image = CType(resources.GetObject("mnuTMassStab.Image"), System.Drawing.Image)
        Me.mnuTMassStab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTMassStab.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
        Me.mnuTMassStab.Name = "mnuTMassStab"
        Me.mnuTMassStab.Size = New System.Drawing.Size(106, 28)
        Me.mnuTMassStab.Text = "mnuTMassStab"
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 305)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(714, 3)
        Me.StatusPanele.TabIndex = 5
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 81
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'OFZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(716, 351)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OFZ"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Oberflächenzeichen"
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.W1.ResumeLayout(False)
        Me.W1.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        Me.W2.ResumeLayout(False)
        Me.W2.PerformLayout()
        Me.Tab3.ResumeLayout(False)
        Me.Tab3.PerformLayout()
        Me.W3.ResumeLayout(False)
        Me.W3.PerformLayout()
        Me.Tab4.ResumeLayout(False)
        Me.Tab4.PerformLayout()
        Me.W4.ResumeLayout(False)
        Me.W4.PerformLayout()
        Me.Tab5.ResumeLayout(False)
        Me.Tab5.PerformLayout()
        Me.GenWahl.ResumeLayout(False)
        Me.GenWahl.PerformLayout()
        CType(Me.GenBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
