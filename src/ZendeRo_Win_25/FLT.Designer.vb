Namespace ZendeRo_Win_25
Partial Class FLT
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLT))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.WahlA = New System.Windows.Forms.ToolStrip()
        Me.WahlA1 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA2 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA3 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA4 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PE4 = New System.Windows.Forms.Panel()
        Me.T4W2 = New System.Windows.Forms.TextBox()
        Me.P4D2 = New System.Windows.Forms.PictureBox()
        Me.P4M2 = New System.Windows.Forms.PictureBox()
        Me.T4W5 = New System.Windows.Forms.TextBox()
        Me.T4W4 = New System.Windows.Forms.TextBox()
        Me.T4W3 = New System.Windows.Forms.TextBox()
        Me.T4W1 = New System.Windows.Forms.TextBox()
        Me.P4M5 = New System.Windows.Forms.PictureBox()
        Me.P4M4 = New System.Windows.Forms.PictureBox()
        Me.P4M3 = New System.Windows.Forms.PictureBox()
        Me.P4S = New System.Windows.Forms.PictureBox()
        Me.P4D1 = New System.Windows.Forms.PictureBox()
        Me.P4M1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PE3 = New System.Windows.Forms.Panel()
        Me.T3W2 = New System.Windows.Forms.TextBox()
        Me.P3D2 = New System.Windows.Forms.PictureBox()
        Me.P3M2 = New System.Windows.Forms.PictureBox()
        Me.T3W5 = New System.Windows.Forms.TextBox()
        Me.T3W4 = New System.Windows.Forms.TextBox()
        Me.T3W3 = New System.Windows.Forms.TextBox()
        Me.T3W1 = New System.Windows.Forms.TextBox()
        Me.P3M5 = New System.Windows.Forms.PictureBox()
        Me.P3M4 = New System.Windows.Forms.PictureBox()
        Me.P3M3 = New System.Windows.Forms.PictureBox()
        Me.P3S = New System.Windows.Forms.PictureBox()
        Me.P3D1 = New System.Windows.Forms.PictureBox()
        Me.P3M1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PE2 = New System.Windows.Forms.Panel()
        Me.T2W3 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PE1 = New System.Windows.Forms.Panel()
        Me.T1W3 = New System.Windows.Forms.TextBox()
        Me.T1W1 = New System.Windows.Forms.TextBox()
        Me.P1S = New System.Windows.Forms.PictureBox()
        Me.P1D1 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EingabeZurückSetzen = New System.Windows.Forms.Button()
        Me.mnuE1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuE1_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE1_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuD_Ab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuD_Leer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuD_mD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuM_Ab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuM_Leer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuM_M = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuM_L = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuM_S = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuE2_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuE2_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuS0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuS15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.WahlA.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PE4.SuspendLayout()
        CType(Me.P4D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4M2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4M5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4M4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4M3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4M1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PE3.SuspendLayout()
        CType(Me.P3D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3M2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3M5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3M4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3M3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3M1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PE2.SuspendLayout()
        Me.PE1.SuspendLayout()
        CType(Me.P1S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P1D1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuE1.SuspendLayout()
        Me.mnuD.SuspendLayout()
        Me.mnuM.SuspendLayout()
        Me.mnuE2.SuspendLayout()
        Me.mnuS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'WahlA
        '
        Me.WahlA.AutoSize = False
        Me.WahlA.BackColor = System.Drawing.Color.White
        Me.WahlA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlA1, Me.WahlA2, Me.WahlA3, Me.WahlA4})
        Me.WahlA.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlA.Location = New System.Drawing.Point(0, 0)
        Me.WahlA.Name = "WahlA"
        Me.WahlA.Padding = New System.Windows.Forms.Padding(0)
        Me.WahlA.Size = New System.Drawing.Size(638, 106)
        Me.WahlA.TabIndex = 0
        '
        'WahlA1
        '
        Me.WahlA1.AutoSize = False
        Me.WahlA1.DoubleClickEnabled = True
        Me.WahlA1.Image = My.Resources.Resources.FLT_W1_01
        Me.WahlA1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlA1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA1.Margin = New System.Windows.Forms.Padding(5, 5, 2, 2)
        Me.WahlA1.Name = "WahlA1"
        Me.WahlA1.Size = New System.Drawing.Size(120, 95)
        Me.WahlA1.Tag = "1"
        Me.WahlA1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'WahlA2
        '
        Me.WahlA2.AutoSize = False
        Me.WahlA2.DoubleClickEnabled = True
        Me.WahlA2.Image = My.Resources.Resources.FLT_W1_02
        Me.WahlA2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlA2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA2.Margin = New System.Windows.Forms.Padding(2, 5, 2, 2)
        Me.WahlA2.Name = "WahlA2"
        Me.WahlA2.Size = New System.Drawing.Size(120, 95)
        Me.WahlA2.Tag = "2"
        Me.WahlA2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'WahlA3
        '
        Me.WahlA3.AutoSize = False
        Me.WahlA3.DoubleClickEnabled = True
        Me.WahlA3.Image = My.Resources.Resources.FLT_W1_03
        Me.WahlA3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlA3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA3.Margin = New System.Windows.Forms.Padding(2, 5, 2, 2)
        Me.WahlA3.Name = "WahlA3"
        Me.WahlA3.Size = New System.Drawing.Size(120, 95)
        Me.WahlA3.Tag = "3"
        Me.WahlA3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'WahlA4
        '
        Me.WahlA4.AutoSize = False
        Me.WahlA4.DoubleClickEnabled = True
        Me.WahlA4.Image = My.Resources.Resources.FLT_W1_04
        Me.WahlA4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlA4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA4.Margin = New System.Windows.Forms.Padding(2, 5, 2, 2)
        Me.WahlA4.Name = "WahlA4"
        Me.WahlA4.Size = New System.Drawing.Size(120, 95)
        Me.WahlA4.Tag = "4"
        Me.WahlA4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTMassStab})
        Me.mnuTS.Location = New System.Drawing.Point(1, 288)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(855, 42)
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
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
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
        'mnuTMassStab
        '
        Me.mnuTMassStab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTMassStab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTMassStab.Image = CType(resources.GetObject("mnuTMassStab.Image"), System.Drawing.Image)
        Me.mnuTMassStab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTMassStab.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.mnuTMassStab.Name = "mnuTMassStab"
        Me.mnuTMassStab.Size = New System.Drawing.Size(106, 38)
        Me.mnuTMassStab.Text = "mnuTMassStab"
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
        Me.SC1.Panel1.Controls.Add(Me.PE4)
        Me.SC1.Panel1.Controls.Add(Me.PE3)
        Me.SC1.Panel1.Controls.Add(Me.PE2)
        Me.SC1.Panel1.Controls.Add(Me.PE1)
        Me.SC1.Panel1.Controls.Add(Me.WahlA)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.EingabeZurückSetzen)
        Me.SC1.Size = New System.Drawing.Size(855, 287)
        Me.SC1.SplitterDistance = 638
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'PE4
        '
        Me.PE4.Controls.Add(Me.T4W2)
        Me.PE4.Controls.Add(Me.P4D2)
        Me.PE4.Controls.Add(Me.P4M2)
        Me.PE4.Controls.Add(Me.T4W5)
        Me.PE4.Controls.Add(Me.T4W4)
        Me.PE4.Controls.Add(Me.T4W3)
        Me.PE4.Controls.Add(Me.T4W1)
        Me.PE4.Controls.Add(Me.P4M5)
        Me.PE4.Controls.Add(Me.P4M4)
        Me.PE4.Controls.Add(Me.P4M3)
        Me.PE4.Controls.Add(Me.P4S)
        Me.PE4.Controls.Add(Me.P4D1)
        Me.PE4.Controls.Add(Me.P4M1)
        Me.PE4.Controls.Add(Me.Panel2)
        Me.PE4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PE4.Location = New System.Drawing.Point(0, 244)
        Me.PE4.Name = "PE4"
        Me.PE4.Size = New System.Drawing.Size(638, 46)
        Me.PE4.TabIndex = 69
        '
        'T4W2
        '
        Me.T4W2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T4W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4W2.Location = New System.Drawing.Point(202, 7)
        Me.T4W2.Name = "T4W2"
        Me.T4W2.Size = New System.Drawing.Size(74, 22)
        Me.T4W2.TabIndex = 1
        '
        'P4D2
        '
        Me.P4D2.BackColor = System.Drawing.Color.White
        Me.P4D2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4D2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4D2.Location = New System.Drawing.Point(178, 7)
        Me.P4D2.Name = "P4D2"
        Me.P4D2.Size = New System.Drawing.Size(22, 22)
        Me.P4D2.TabIndex = 65
        Me.P4D2.TabStop = False
        '
        'P4M2
        '
        Me.P4M2.BackColor = System.Drawing.Color.White
        Me.P4M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4M2.Location = New System.Drawing.Point(277, 7)
        Me.P4M2.Name = "P4M2"
        Me.P4M2.Size = New System.Drawing.Size(22, 22)
        Me.P4M2.TabIndex = 64
        Me.P4M2.TabStop = False
        '
        'T4W5
        '
        Me.T4W5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T4W5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4W5.Location = New System.Drawing.Point(435, 7)
        Me.T4W5.Name = "T4W5"
        Me.T4W5.Size = New System.Drawing.Size(35, 22)
        Me.T4W5.TabIndex = 4
        '
        'T4W4
        '
        Me.T4W4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T4W4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4W4.Location = New System.Drawing.Point(369, 7)
        Me.T4W4.Name = "T4W4"
        Me.T4W4.Size = New System.Drawing.Size(35, 22)
        Me.T4W4.TabIndex = 3
        '
        'T4W3
        '
        Me.T4W3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T4W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4W3.Location = New System.Drawing.Point(305, 7)
        Me.T4W3.Name = "T4W3"
        Me.T4W3.Size = New System.Drawing.Size(35, 22)
        Me.T4W3.TabIndex = 2
        '
        'T4W1
        '
        Me.T4W1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T4W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4W1.Location = New System.Drawing.Point(77, 7)
        Me.T4W1.Name = "T4W1"
        Me.T4W1.Size = New System.Drawing.Size(74, 22)
        Me.T4W1.TabIndex = 0
        '
        'P4M5
        '
        Me.P4M5.BackColor = System.Drawing.Color.White
        Me.P4M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4M5.Location = New System.Drawing.Point(472, 7)
        Me.P4M5.Name = "P4M5"
        Me.P4M5.Size = New System.Drawing.Size(22, 22)
        Me.P4M5.TabIndex = 58
        Me.P4M5.TabStop = False
        '
        'P4M4
        '
        Me.P4M4.BackColor = System.Drawing.Color.White
        Me.P4M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4M4.Location = New System.Drawing.Point(406, 7)
        Me.P4M4.Name = "P4M4"
        Me.P4M4.Size = New System.Drawing.Size(22, 22)
        Me.P4M4.TabIndex = 56
        Me.P4M4.TabStop = False
        '
        'P4M3
        '
        Me.P4M3.BackColor = System.Drawing.Color.White
        Me.P4M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4M3.Location = New System.Drawing.Point(341, 7)
        Me.P4M3.Name = "P4M3"
        Me.P4M3.Size = New System.Drawing.Size(22, 22)
        Me.P4M3.TabIndex = 54
        Me.P4M3.TabStop = False
        '
        'P4S
        '
        Me.P4S.BackColor = System.Drawing.Color.White
        Me.P4S.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4S.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4S.Location = New System.Drawing.Point(26, 7)
        Me.P4S.Name = "P4S"
        Me.P4S.Size = New System.Drawing.Size(22, 22)
        Me.P4S.TabIndex = 53
        Me.P4S.TabStop = False
        '
        'P4D1
        '
        Me.P4D1.BackColor = System.Drawing.Color.White
        Me.P4D1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4D1.Location = New System.Drawing.Point(54, 7)
        Me.P4D1.Name = "P4D1"
        Me.P4D1.Size = New System.Drawing.Size(22, 22)
        Me.P4D1.TabIndex = 52
        Me.P4D1.TabStop = False
        '
        'P4M1
        '
        Me.P4M1.BackColor = System.Drawing.Color.White
        Me.P4M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P4M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4M1.Location = New System.Drawing.Point(152, 7)
        Me.P4M1.Name = "P4M1"
        Me.P4M1.Size = New System.Drawing.Size(22, 22)
        Me.P4M1.TabIndex = 51
        Me.P4M1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(22, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(477, 30)
        Me.Panel2.TabIndex = 67
        '
        'PE3
        '
        Me.PE3.Controls.Add(Me.T3W2)
        Me.PE3.Controls.Add(Me.P3D2)
        Me.PE3.Controls.Add(Me.P3M2)
        Me.PE3.Controls.Add(Me.T3W5)
        Me.PE3.Controls.Add(Me.T3W4)
        Me.PE3.Controls.Add(Me.T3W3)
        Me.PE3.Controls.Add(Me.T3W1)
        Me.PE3.Controls.Add(Me.P3M5)
        Me.PE3.Controls.Add(Me.P3M4)
        Me.PE3.Controls.Add(Me.P3M3)
        Me.PE3.Controls.Add(Me.P3S)
        Me.PE3.Controls.Add(Me.P3D1)
        Me.PE3.Controls.Add(Me.P3M1)
        Me.PE3.Controls.Add(Me.Panel1)
        Me.PE3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PE3.Location = New System.Drawing.Point(0, 198)
        Me.PE3.Name = "PE3"
        Me.PE3.Size = New System.Drawing.Size(638, 46)
        Me.PE3.TabIndex = 67
        '
        'T3W2
        '
        Me.T3W2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T3W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3W2.Location = New System.Drawing.Point(202, 12)
        Me.T3W2.Name = "T3W2"
        Me.T3W2.Size = New System.Drawing.Size(74, 22)
        Me.T3W2.TabIndex = 1
        '
        'P3D2
        '
        Me.P3D2.BackColor = System.Drawing.Color.White
        Me.P3D2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3D2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3D2.Location = New System.Drawing.Point(179, 12)
        Me.P3D2.Name = "P3D2"
        Me.P3D2.Size = New System.Drawing.Size(22, 22)
        Me.P3D2.TabIndex = 65
        Me.P3D2.TabStop = False
        '
        'P3M2
        '
        Me.P3M2.BackColor = System.Drawing.Color.White
        Me.P3M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3M2.Location = New System.Drawing.Point(277, 12)
        Me.P3M2.Name = "P3M2"
        Me.P3M2.Size = New System.Drawing.Size(22, 22)
        Me.P3M2.TabIndex = 64
        Me.P3M2.TabStop = False
        '
        'T3W5
        '
        Me.T3W5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T3W5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3W5.Location = New System.Drawing.Point(435, 12)
        Me.T3W5.Name = "T3W5"
        Me.T3W5.Size = New System.Drawing.Size(35, 22)
        Me.T3W5.TabIndex = 4
        '
        'T3W4
        '
        Me.T3W4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T3W4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3W4.Location = New System.Drawing.Point(369, 12)
        Me.T3W4.Name = "T3W4"
        Me.T3W4.Size = New System.Drawing.Size(35, 22)
        Me.T3W4.TabIndex = 3
        '
        'T3W3
        '
        Me.T3W3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T3W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3W3.Location = New System.Drawing.Point(305, 12)
        Me.T3W3.Name = "T3W3"
        Me.T3W3.Size = New System.Drawing.Size(35, 22)
        Me.T3W3.TabIndex = 2
        '
        'T3W1
        '
        Me.T3W1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T3W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3W1.Location = New System.Drawing.Point(77, 12)
        Me.T3W1.Name = "T3W1"
        Me.T3W1.Size = New System.Drawing.Size(74, 22)
        Me.T3W1.TabIndex = 0
        '
        'P3M5
        '
        Me.P3M5.BackColor = System.Drawing.Color.White
        Me.P3M5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3M5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3M5.Location = New System.Drawing.Point(472, 12)
        Me.P3M5.Name = "P3M5"
        Me.P3M5.Size = New System.Drawing.Size(22, 22)
        Me.P3M5.TabIndex = 58
        Me.P3M5.TabStop = False
        '
        'P3M4
        '
        Me.P3M4.BackColor = System.Drawing.Color.White
        Me.P3M4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3M4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3M4.Location = New System.Drawing.Point(406, 12)
        Me.P3M4.Name = "P3M4"
        Me.P3M4.Size = New System.Drawing.Size(22, 22)
        Me.P3M4.TabIndex = 56
        Me.P3M4.TabStop = False
        '
        'P3M3
        '
        Me.P3M3.BackColor = System.Drawing.Color.White
        Me.P3M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3M3.Location = New System.Drawing.Point(341, 12)
        Me.P3M3.Name = "P3M3"
        Me.P3M3.Size = New System.Drawing.Size(22, 22)
        Me.P3M3.TabIndex = 54
        Me.P3M3.TabStop = False
        '
        'P3S
        '
        Me.P3S.BackColor = System.Drawing.Color.White
        Me.P3S.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3S.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3S.Location = New System.Drawing.Point(26, 12)
        Me.P3S.Name = "P3S"
        Me.P3S.Size = New System.Drawing.Size(22, 22)
        Me.P3S.TabIndex = 53
        Me.P3S.TabStop = False
        '
        'P3D1
        '
        Me.P3D1.BackColor = System.Drawing.Color.White
        Me.P3D1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3D1.Location = New System.Drawing.Point(54, 12)
        Me.P3D1.Name = "P3D1"
        Me.P3D1.Size = New System.Drawing.Size(22, 22)
        Me.P3D1.TabIndex = 52
        Me.P3D1.TabStop = False
        '
        'P3M1
        '
        Me.P3M1.BackColor = System.Drawing.Color.White
        Me.P3M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P3M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3M1.Location = New System.Drawing.Point(152, 12)
        Me.P3M1.Name = "P3M1"
        Me.P3M1.Size = New System.Drawing.Size(22, 22)
        Me.P3M1.TabIndex = 51
        Me.P3M1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(22, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 30)
        Me.Panel1.TabIndex = 66
        '
        'PE2
        '
        Me.PE2.Controls.Add(Me.T2W3)
        Me.PE2.Controls.Add(Me.Panel3)
        Me.PE2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PE2.Location = New System.Drawing.Point(0, 152)
        Me.PE2.Name = "PE2"
        Me.PE2.Size = New System.Drawing.Size(638, 46)
        Me.PE2.TabIndex = 68
        '
        'T2W3
        '
        Me.T2W3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T2W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2W3.Location = New System.Drawing.Point(27, 12)
        Me.T2W3.Name = "T2W3"
        Me.T2W3.Size = New System.Drawing.Size(124, 22)
        Me.T2W3.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(22, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(134, 30)
        Me.Panel3.TabIndex = 67
        '
        'PE1
        '
        Me.PE1.Controls.Add(Me.T1W3)
        Me.PE1.Controls.Add(Me.T1W1)
        Me.PE1.Controls.Add(Me.P1S)
        Me.PE1.Controls.Add(Me.P1D1)
        Me.PE1.Controls.Add(Me.Panel4)
        Me.PE1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PE1.Location = New System.Drawing.Point(0, 106)
        Me.PE1.Name = "PE1"
        Me.PE1.Size = New System.Drawing.Size(638, 46)
        Me.PE1.TabIndex = 53
        '
        'T1W3
        '
        Me.T1W3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T1W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1W3.Location = New System.Drawing.Point(156, 12)
        Me.T1W3.Name = "T1W3"
        Me.T1W3.Size = New System.Drawing.Size(74, 22)
        Me.T1W3.TabIndex = 1
        '
        'T1W1
        '
        Me.T1W1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T1W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1W1.Location = New System.Drawing.Point(77, 12)
        Me.T1W1.Name = "T1W1"
        Me.T1W1.Size = New System.Drawing.Size(74, 22)
        Me.T1W1.TabIndex = 0
        '
        'P1S
        '
        Me.P1S.BackColor = System.Drawing.Color.White
        Me.P1S.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P1S.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P1S.Location = New System.Drawing.Point(26, 12)
        Me.P1S.Name = "P1S"
        Me.P1S.Size = New System.Drawing.Size(22, 22)
        Me.P1S.TabIndex = 53
        Me.P1S.TabStop = False
        '
        'P1D1
        '
        Me.P1D1.BackColor = System.Drawing.Color.White
        Me.P1D1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P1D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P1D1.Location = New System.Drawing.Point(54, 12)
        Me.P1D1.Name = "P1D1"
        Me.P1D1.Size = New System.Drawing.Size(22, 22)
        Me.P1D1.TabIndex = 52
        Me.P1D1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(22, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(215, 30)
        Me.Panel4.TabIndex = 67
        '
        'EingabeZurückSetzen
        '
        Me.EingabeZurückSetzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeZurückSetzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeZurückSetzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EingabeZurückSetzen.FlatAppearance.BorderSize = 0
        Me.EingabeZurückSetzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EingabeZurückSetzen.Image = My.Resources.Resources.mnuPV_loeschen
        Me.EingabeZurückSetzen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EingabeZurückSetzen.Location = New System.Drawing.Point(11, 242)
        Me.EingabeZurückSetzen.Name = "EingabeZurückSetzen"
        Me.EingabeZurückSetzen.Size = New System.Drawing.Size(193, 33)
        Me.EingabeZurückSetzen.TabIndex = 47
        Me.EingabeZurückSetzen.TabStop = False
        Me.EingabeZurückSetzen.Text = "EingabeZurückSetzen"
        Me.EingabeZurückSetzen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EingabeZurückSetzen.UseVisualStyleBackColor = False
        '
        'mnuE1
        '
        Me.mnuE1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuE1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuE1_0, Me.mnuE1_1, Me.mnuE1_2, Me.mnuE1_3, Me.mnuE1_4, Me.mnuE1_5, Me.mnuE1_6, Me.mnuE1_7, Me.mnuE1_8, Me.mnuE1_9, Me.mnuE1_10, Me.mnuE1_11})
        Me.mnuE1.Name = "mnuE1"
        Me.mnuE1.Size = New System.Drawing.Size(78, 268)
        '
        'mnuE1_0
        '
        Me.mnuE1_0.Image = My.Resources.Resources.mnuTsAus
        Me.mnuE1_0.Name = "mnuE1_0"
        Me.mnuE1_0.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_0.Tag = "0"
        '
        'mnuE1_1
        '
        Me.mnuE1_1.Name = "mnuE1_1"
        Me.mnuE1_1.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_1.Tag = "1"
        Me.mnuE1_1.Text = " "
        '
        'mnuE1_2
        '
        Me.mnuE1_2.Name = "mnuE1_2"
        Me.mnuE1_2.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_2.Tag = "2"
        '
        'mnuE1_3
        '
        Me.mnuE1_3.Name = "mnuE1_3"
        Me.mnuE1_3.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_3.Tag = "3"
        '
        'mnuE1_4
        '
        Me.mnuE1_4.Name = "mnuE1_4"
        Me.mnuE1_4.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_4.Tag = "4"
        '
        'mnuE1_5
        '
        Me.mnuE1_5.Name = "mnuE1_5"
        Me.mnuE1_5.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_5.Tag = "5"
        '
        'mnuE1_6
        '
        Me.mnuE1_6.Name = "mnuE1_6"
        Me.mnuE1_6.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_6.Tag = "6"
        '
        'mnuE1_7
        '
        Me.mnuE1_7.Name = "mnuE1_7"
        Me.mnuE1_7.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_7.Tag = "7"
        '
        'mnuE1_8
        '
        Me.mnuE1_8.Name = "mnuE1_8"
        Me.mnuE1_8.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_8.Tag = "8"
        '
        'mnuE1_9
        '
        Me.mnuE1_9.Name = "mnuE1_9"
        Me.mnuE1_9.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_9.Tag = "9"
        '
        'mnuE1_10
        '
        Me.mnuE1_10.Name = "mnuE1_10"
        Me.mnuE1_10.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_10.Tag = "10"
        '
        'mnuE1_11
        '
        Me.mnuE1_11.Name = "mnuE1_11"
        Me.mnuE1_11.Size = New System.Drawing.Size(77, 22)
        Me.mnuE1_11.Tag = "11"
        '
        'mnuD
        '
        Me.mnuD.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuD_Ab, Me.mnuD_Leer, Me.mnuD_mD})
        Me.mnuD.Name = "mnuD"
        Me.mnuD.Size = New System.Drawing.Size(72, 82)
        '
        'mnuD_Ab
        '
        Me.mnuD_Ab.Image = My.Resources.Resources.mnuTsAus
        Me.mnuD_Ab.Name = "mnuD_Ab"
        Me.mnuD_Ab.Size = New System.Drawing.Size(71, 26)
        Me.mnuD_Ab.Tag = "0"
        '
        'mnuD_Leer
        '
        Me.mnuD_Leer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.mnuD_Leer.Image = My.Resources.Resources.FLT_KREIS_LEER
        Me.mnuD_Leer.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuD_Leer.Name = "mnuD_Leer"
        Me.mnuD_Leer.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuD_Leer.Size = New System.Drawing.Size(71, 24)
        Me.mnuD_Leer.Tag = "1"
        '
        'mnuD_mD
        '
        Me.mnuD_mD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mnuD_mD.Image = My.Resources.Resources.FLT_DURCH
        Me.mnuD_mD.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuD_mD.Name = "mnuD_mD"
        Me.mnuD_mD.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuD_mD.Size = New System.Drawing.Size(71, 24)
        Me.mnuD_mD.Tag = "2"
        '
        'mnuM
        '
        Me.mnuM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuM.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuM_Ab, Me.mnuM_Leer, Me.mnuM_M, Me.mnuM_L, Me.mnuM_S})
        Me.mnuM.Name = "mnuD"
        Me.mnuM.Size = New System.Drawing.Size(166, 134)
        '
        'mnuM_Ab
        '
        Me.mnuM_Ab.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mnuM_Ab.Image = My.Resources.Resources.mnuTsAus
        Me.mnuM_Ab.Name = "mnuM_Ab"
        Me.mnuM_Ab.Size = New System.Drawing.Size(165, 26)
        Me.mnuM_Ab.Tag = "0"
        Me.mnuM_Ab.Text = "mnuM_Abbruch"
        '
        'mnuM_Leer
        '
        Me.mnuM_Leer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.mnuM_Leer.Image = My.Resources.Resources.FLT_KREIS_LEER
        Me.mnuM_Leer.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuM_Leer.Name = "mnuM_Leer"
        Me.mnuM_Leer.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuM_Leer.Size = New System.Drawing.Size(165, 24)
        Me.mnuM_Leer.Tag = "1"
        '
        'mnuM_M
        '
        Me.mnuM_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mnuM_M.Image = My.Resources.Resources.FLT_KREIS_M
        Me.mnuM_M.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuM_M.Name = "mnuM_M"
        Me.mnuM_M.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuM_M.Size = New System.Drawing.Size(165, 24)
        Me.mnuM_M.Tag = "2"
        '
        'mnuM_L
        '
        Me.mnuM_L.Image = My.Resources.Resources.FLT_KREIS_L
        Me.mnuM_L.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuM_L.Name = "mnuM_L"
        Me.mnuM_L.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuM_L.Size = New System.Drawing.Size(165, 24)
        Me.mnuM_L.Tag = "3"
        '
        'mnuM_S
        '
        Me.mnuM_S.Image = My.Resources.Resources.FLT_KREIS_S
        Me.mnuM_S.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuM_S.Name = "mnuM_S"
        Me.mnuM_S.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuM_S.Size = New System.Drawing.Size(165, 24)
        Me.mnuM_S.Tag = "4"
        '
        'mnuE2
        '
        Me.mnuE2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuE2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuE2_0, Me.mnuE2_1, Me.mnuE2_2, Me.mnuE2_3, Me.mnuE2_4, Me.mnuE2_5, Me.mnuE2_6, Me.mnuE2_7, Me.mnuE2_8, Me.mnuE2_9, Me.mnuE2_10})
        Me.mnuE2.Name = "mnuE1"
        Me.mnuE2.Size = New System.Drawing.Size(68, 246)
        '
        'mnuE2_0
        '
        Me.mnuE2_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.mnuE2_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuE2_0.Image = My.Resources.Resources.mnuTsAus
        Me.mnuE2_0.Name = "mnuE2_0"
        Me.mnuE2_0.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_0.Tag = "0"
        '
        'mnuE2_1
        '
        Me.mnuE2_1.Name = "mnuE2_1"
        Me.mnuE2_1.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_1.Tag = "1"
        '
        'mnuE2_2
        '
        Me.mnuE2_2.Name = "mnuE2_2"
        Me.mnuE2_2.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_2.Tag = "2"
        '
        'mnuE2_3
        '
        Me.mnuE2_3.Name = "mnuE2_3"
        Me.mnuE2_3.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_3.Tag = "3"
        '
        'mnuE2_4
        '
        Me.mnuE2_4.Name = "mnuE2_4"
        Me.mnuE2_4.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_4.Tag = "4"
        '
        'mnuE2_5
        '
        Me.mnuE2_5.Name = "mnuE2_5"
        Me.mnuE2_5.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_5.Tag = "5"
        '
        'mnuE2_6
        '
        Me.mnuE2_6.Name = "mnuE2_6"
        Me.mnuE2_6.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_6.Tag = "6"
        '
        'mnuE2_7
        '
        Me.mnuE2_7.Name = "mnuE2_7"
        Me.mnuE2_7.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_7.Tag = "7"
        '
        'mnuE2_8
        '
        Me.mnuE2_8.Name = "mnuE2_8"
        Me.mnuE2_8.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_8.Tag = "8"
        '
        'mnuE2_9
        '
        Me.mnuE2_9.Name = "mnuE2_9"
        Me.mnuE2_9.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_9.Tag = "9"
        '
        'mnuE2_10
        '
        Me.mnuE2_10.Name = "mnuE2_10"
        Me.mnuE2_10.Size = New System.Drawing.Size(67, 22)
        Me.mnuE2_10.Tag = "10"
        '
        'mnuS
        '
        Me.mnuS.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuS0, Me.mnuS1, Me.mnuS2, Me.mnuS3, Me.mnuS4, Me.mnuS5, Me.mnuS6, Me.mnuS7, Me.mnuS8, Me.mnuS9, Me.mnuS10, Me.mnuS11, Me.mnuS12, Me.mnuS13, Me.mnuS14, Me.mnuS15})
        Me.mnuS.Name = "mnuD"
        Me.mnuS.ShowItemToolTips = False
        Me.mnuS.Size = New System.Drawing.Size(122, 420)
        '
        'mnuS0
        '
        Me.mnuS0.BackColor = System.Drawing.SystemColors.Control
        Me.mnuS0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS0.Image = My.Resources.Resources.mnuTsAus
        Me.mnuS0.Name = "mnuS0"
        Me.mnuS0.Size = New System.Drawing.Size(121, 26)
        Me.mnuS0.Tag = "0"
        Me.mnuS0.Text = "mnuS0"
        '
        'mnuS1
        '
        Me.mnuS1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS1.Image = My.Resources.Resources.FLT_KREIS_LEER
        Me.mnuS1.Name = "mnuS1"
        Me.mnuS1.Size = New System.Drawing.Size(121, 26)
        Me.mnuS1.Tag = "1"
        '
        'mnuS2
        '
        Me.mnuS2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS2.Image = My.Resources.Resources.FLT_W2_01
        Me.mnuS2.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuS2.Name = "mnuS2"
        Me.mnuS2.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuS2.Size = New System.Drawing.Size(121, 24)
        Me.mnuS2.Tag = "2"
        '
        'mnuS3
        '
        Me.mnuS3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS3.Image = My.Resources.Resources.FLT_W2_02
        Me.mnuS3.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuS3.Name = "mnuS3"
        Me.mnuS3.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuS3.Size = New System.Drawing.Size(121, 24)
        Me.mnuS3.Tag = "3"
        '
        'mnuS4
        '
        Me.mnuS4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS4.Image = My.Resources.Resources.FLT_W2_03
        Me.mnuS4.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuS4.Name = "mnuS4"
        Me.mnuS4.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuS4.Size = New System.Drawing.Size(121, 24)
        Me.mnuS4.Tag = "4"
        '
        'mnuS5
        '
        Me.mnuS5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS5.Image = My.Resources.Resources.FLT_W2_04
        Me.mnuS5.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuS5.Name = "mnuS5"
        Me.mnuS5.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuS5.Size = New System.Drawing.Size(121, 24)
        Me.mnuS5.Tag = "5"
        '
        'mnuS6
        '
        Me.mnuS6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS6.Image = My.Resources.Resources.FLT_W2_05
        Me.mnuS6.Name = "mnuS6"
        Me.mnuS6.Size = New System.Drawing.Size(121, 26)
        Me.mnuS6.Tag = "6"
        '
        'mnuS7
        '
        Me.mnuS7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS7.Image = My.Resources.Resources.FLT_W2_06
        Me.mnuS7.Name = "mnuS7"
        Me.mnuS7.Size = New System.Drawing.Size(121, 26)
        Me.mnuS7.Tag = "7"
        '
        'mnuS8
        '
        Me.mnuS8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS8.Image = My.Resources.Resources.FLT_W2_07
        Me.mnuS8.Name = "mnuS8"
        Me.mnuS8.Size = New System.Drawing.Size(121, 26)
        Me.mnuS8.Tag = "8"
        '
        'mnuS9
        '
        Me.mnuS9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS9.Image = My.Resources.Resources.FLT_W2_08
        Me.mnuS9.Name = "mnuS9"
        Me.mnuS9.Size = New System.Drawing.Size(121, 26)
        Me.mnuS9.Tag = "9"
        '
        'mnuS10
        '
        Me.mnuS10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS10.Image = My.Resources.Resources.FLT_W2_09
        Me.mnuS10.Name = "mnuS10"
        Me.mnuS10.Size = New System.Drawing.Size(121, 26)
        Me.mnuS10.Tag = "10"
        '
        'mnuS11
        '
        Me.mnuS11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS11.Image = My.Resources.Resources.FLT_W2_10
        Me.mnuS11.Name = "mnuS11"
        Me.mnuS11.Size = New System.Drawing.Size(121, 26)
        Me.mnuS11.Tag = "11"
        '
        'mnuS12
        '
        Me.mnuS12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS12.Image = My.Resources.Resources.FLT_W2_11
        Me.mnuS12.Name = "mnuS12"
        Me.mnuS12.Size = New System.Drawing.Size(121, 26)
        Me.mnuS12.Tag = "12"
        '
        'mnuS13
        '
        Me.mnuS13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS13.Image = My.Resources.Resources.FLT_W2_12
        Me.mnuS13.Name = "mnuS13"
        Me.mnuS13.Size = New System.Drawing.Size(121, 26)
        Me.mnuS13.Tag = "13"
        '
        'mnuS14
        '
        Me.mnuS14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS14.Image = My.Resources.Resources.FLT_W2_13
        Me.mnuS14.Name = "mnuS14"
        Me.mnuS14.Size = New System.Drawing.Size(121, 26)
        Me.mnuS14.Tag = "14"
        '
        'mnuS15
        '
        Me.mnuS15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuS15.Image = My.Resources.Resources.FLT_W2_14
        Me.mnuS15.Name = "mnuS15"
        Me.mnuS15.Size = New System.Drawing.Size(121, 26)
        Me.mnuS15.Tag = "15"
        Me.mnuS15.Text = "mnuS15"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(1, 285)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(855, 3)
        Me.Panel5.TabIndex = 82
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
        'FLT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(857, 331)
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
        Me.Name = "FLT"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Formlagetoleranz"
        Me.WahlA.ResumeLayout(False)
        Me.WahlA.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PE4.ResumeLayout(False)
        Me.PE4.PerformLayout()
        CType(Me.P4D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4M2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4M5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4M4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4M3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4M1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PE3.ResumeLayout(False)
        Me.PE3.PerformLayout()
        CType(Me.P3D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3M2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3M5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3M4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3M3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3M1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PE2.ResumeLayout(False)
        Me.PE2.PerformLayout()
        Me.PE1.ResumeLayout(False)
        Me.PE1.PerformLayout()
        CType(Me.P1S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P1D1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuE1.ResumeLayout(False)
        Me.mnuD.ResumeLayout(False)
        Me.mnuM.ResumeLayout(False)
        Me.mnuE2.ResumeLayout(False)
        Me.mnuS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
