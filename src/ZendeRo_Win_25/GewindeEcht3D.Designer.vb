Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GewindeEcht3D
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ' -> Anmerkung: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    ' Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    ' Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GewindeEcht3D))
        SC1 = New System.Windows.Forms.SplitContainer()
        BrowserMGT = New System.Windows.Forms.Button()
        L3 = New System.Windows.Forms.ComboBox()
        Lg_BG_M = New System.Windows.Forms.Button()
        Lg_BG = New System.Windows.Forms.NumericUpDown()
        Lg_BG_T = New System.Windows.Forms.Label()
        Lg_BS_M = New System.Windows.Forms.Button()
        Lg_BS = New System.Windows.Forms.NumericUpDown()
        Lg_BS_T = New System.Windows.Forms.Label()
        G1_M3 = New System.Windows.Forms.Button()
        G1_M2 = New System.Windows.Forms.Button()
        aGG = New System.Windows.Forms.NumericUpDown()
        aGG_T = New System.Windows.Forms.Label()
        GA = New System.Windows.Forms.GroupBox()
        GA0 = New System.Windows.Forms.RadioButton()
        GA2 = New System.Windows.Forms.RadioButton()
        GA1 = New System.Windows.Forms.RadioButton()
        LGe = New System.Windows.Forms.CheckBox()
        F2 = New System.Windows.Forms.NumericUpDown()
        F2_T = New System.Windows.Forms.Label()
        F1 = New System.Windows.Forms.NumericUpDown()
        F1_T = New System.Windows.Forms.Label()
        L1 = New System.Windows.Forms.TreeView()
        G1_M1 = New System.Windows.Forms.Button()
        Lg = New System.Windows.Forms.NumericUpDown()
        Ha = New System.Windows.Forms.CheckBox()
        Lg_T = New System.Windows.Forms.Label()
        Ma = New System.Windows.Forms.CheckBox()
        L2 = New System.Windows.Forms.ComboBox()
        L2_T = New System.Windows.Forms.Label()
        InfoBild = New System.Windows.Forms.PictureBox()
        PanelOp = New System.Windows.Forms.Panel()
        KorrekturMaß = New System.Windows.Forms.NumericUpDown()
        KorrekturMaßT = New System.Windows.Forms.Label()
        TolInfo = New System.Windows.Forms.Label()
        De = New System.Windows.Forms.NumericUpDown()
        DezAnzeigeT = New System.Windows.Forms.Label()
        mnuTS = New System.Windows.Forms.ToolStrip()
        mnuTsAus = New System.Windows.Forms.ToolStripButton()
        mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        mnuTsMin = New System.Windows.Forms.ToolStripButton()
        mnuTsFix = New System.Windows.Forms.ToolStripButton()
        mnuTsErw = New System.Windows.Forms.ToolStripButton()
        mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        mnuStVideo = New System.Windows.Forms.ToolStripButton()
        TT = New System.Windows.Forms.ToolTip(components)
        ImageListGewindeEcht = New System.Windows.Forms.ImageList(components)
        Panel4 = New System.Windows.Forms.Panel()
        ESC = New System.Windows.Forms.Button()
        CType(SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        SC1.Panel1.SuspendLayout()
        SC1.Panel2.SuspendLayout()
        SC1.SuspendLayout()
        CType(Lg_BG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Lg_BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(aGG, System.ComponentModel.ISupportInitialize).BeginInit()
        GA.SuspendLayout()
        CType(F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelOp.SuspendLayout()
        CType(KorrekturMaß, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(De, System.ComponentModel.ISupportInitialize).BeginInit()
        mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        SC1.BackColor = System.Drawing.Color.FromArgb(CByte(150), CByte(150), CByte(150))
        SC1.Dock = System.Windows.Forms.DockStyle.Fill
        SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        SC1.Location = New System.Drawing.Point(1, 1)
        SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CByte(240), CByte(240), CByte(240))
        SC1.Panel1.Controls.Add(BrowserMGT)
        SC1.Panel1.Controls.Add(L3)
        SC1.Panel1.Controls.Add(Lg_BG_M)
        SC1.Panel1.Controls.Add(Lg_BG)
        SC1.Panel1.Controls.Add(Lg_BG_T)
        SC1.Panel1.Controls.Add(Lg_BS_M)
        SC1.Panel1.Controls.Add(Lg_BS)
        SC1.Panel1.Controls.Add(Lg_BS_T)
        SC1.Panel1.Controls.Add(G1_M3)
        SC1.Panel1.Controls.Add(G1_M2)
        SC1.Panel1.Controls.Add(aGG)
        SC1.Panel1.Controls.Add(aGG_T)
        SC1.Panel1.Controls.Add(GA)
        SC1.Panel1.Controls.Add(LGe)
        SC1.Panel1.Controls.Add(F2)
        SC1.Panel1.Controls.Add(F2_T)
        SC1.Panel1.Controls.Add(F1)
        SC1.Panel1.Controls.Add(F1_T)
        SC1.Panel1.Controls.Add(L1)
        SC1.Panel1.Controls.Add(G1_M1)
        SC1.Panel1.Controls.Add(Lg)
        SC1.Panel1.Controls.Add(Ha)
        SC1.Panel1.Controls.Add(Lg_T)
        SC1.Panel1.Controls.Add(Ma)
        SC1.Panel1.Controls.Add(L2)
        SC1.Panel1.Controls.Add(L2_T)
        '
        'SC1.Panel2
        '
        SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SC1.Panel2.Controls.Add(InfoBild)
        SC1.Panel2.Controls.Add(PanelOp)
        SC1.Size = New System.Drawing.Size(947, 521)
        SC1.SplitterDistance = 293
        SC1.SplitterWidth = 3
        SC1.TabIndex = 77
        '
        'BrowserMGT
        '
        BrowserMGT.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        BrowserMGT.BackColor = System.Drawing.Color.White
        BrowserMGT.BackgroundImage = My.Resources.Resources.BrowserGrafik
        BrowserMGT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        BrowserMGT.Cursor = System.Windows.Forms.Cursors.Hand
        BrowserMGT.FlatAppearance.BorderSize = 0
        BrowserMGT.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        BrowserMGT.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Highlight
        BrowserMGT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BrowserMGT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        BrowserMGT.Location = New System.Drawing.Point(245, 0)
        BrowserMGT.Margin = New System.Windows.Forms.Padding(0)
        BrowserMGT.Name = "BrowserMGT"
        BrowserMGT.Size = New System.Drawing.Size(32, 32)
        BrowserMGT.TabIndex = 108
        BrowserMGT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BrowserMGT.UseVisualStyleBackColor = False
        '
        'L3
        '
        L3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        L3.BackColor = System.Drawing.SystemColors.Window
        L3.Cursor = System.Windows.Forms.Cursors.Hand
        L3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        L3.DropDownWidth = 148
        L3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        L3.Location = New System.Drawing.Point(225, 242)
        L3.MaxDropDownItems = 20
        L3.Name = "L3"
        L3.RightToLeft = System.Windows.Forms.RightToLeft.No
        L3.Size = New System.Drawing.Size(62, 21)
        L3.TabIndex = 107
        '
        'Lg_BG_M
        '
        Lg_BG_M.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Lg_BG_M.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Lg_BG_M.BackgroundImage = My.Resources.Resources.mnuTsHil
        Lg_BG_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Lg_BG_M.Cursor = System.Windows.Forms.Cursors.Hand
        Lg_BG_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Lg_BG_M.ForeColor = System.Drawing.SystemColors.ControlText
        Lg_BG_M.Location = New System.Drawing.Point(270, 289)
        Lg_BG_M.Margin = New System.Windows.Forms.Padding(0)
        Lg_BG_M.Name = "Lg_BG_M"
        Lg_BG_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Lg_BG_M.Size = New System.Drawing.Size(16, 17)
        Lg_BG_M.TabIndex = 105
        Lg_BG_M.TabStop = False
        Lg_BG_M.UseVisualStyleBackColor = False
        '
        'Lg_BG
        '
        Lg_BG.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Lg_BG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Lg_BG.Cursor = System.Windows.Forms.Cursors.Hand
        Lg_BG.DecimalPlaces = 2
        Lg_BG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Lg_BG.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Lg_BG.Location = New System.Drawing.Point(120, 289)
        Lg_BG.Margin = New System.Windows.Forms.Padding(0)
        Lg_BG.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Lg_BG.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Lg_BG.Name = "Lg_BG"
        Lg_BG.Size = New System.Drawing.Size(134, 16)
        Lg_BG.TabIndex = 104
        Lg_BG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Lg_BG.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Lg_BG_T
        '
        Lg_BG_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Lg_BG_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Lg_BG_T.Cursor = System.Windows.Forms.Cursors.Default
        Lg_BG_T.Location = New System.Drawing.Point(6, 288)
        Lg_BG_T.Name = "Lg_BG_T"
        Lg_BG_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Lg_BG_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Lg_BG_T.Size = New System.Drawing.Size(281, 18)
        Lg_BG_T.TabIndex = 106
        Lg_BG_T.Text = "Lg_BG_T"
        Lg_BG_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lg_BS_M
        '
        Lg_BS_M.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Lg_BS_M.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Lg_BS_M.BackgroundImage = My.Resources.Resources.mnuTsHil
        Lg_BS_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Lg_BS_M.Cursor = System.Windows.Forms.Cursors.Hand
        Lg_BS_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Lg_BS_M.ForeColor = System.Drawing.SystemColors.ControlText
        Lg_BS_M.Location = New System.Drawing.Point(270, 313)
        Lg_BS_M.Margin = New System.Windows.Forms.Padding(0)
        Lg_BS_M.Name = "Lg_BS_M"
        Lg_BS_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Lg_BS_M.Size = New System.Drawing.Size(16, 17)
        Lg_BS_M.TabIndex = 102
        Lg_BS_M.TabStop = False
        Lg_BS_M.UseVisualStyleBackColor = False
        '
        'Lg_BS
        '
        Lg_BS.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Lg_BS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Lg_BS.Cursor = System.Windows.Forms.Cursors.Hand
        Lg_BS.DecimalPlaces = 2
        Lg_BS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Lg_BS.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Lg_BS.Location = New System.Drawing.Point(120, 313)
        Lg_BS.Margin = New System.Windows.Forms.Padding(0)
        Lg_BS.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Lg_BS.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Lg_BS.Name = "Lg_BS"
        Lg_BS.Size = New System.Drawing.Size(134, 16)
        Lg_BS.TabIndex = 101
        Lg_BS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Lg_BS.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Lg_BS_T
        '
        Lg_BS_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Lg_BS_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Lg_BS_T.Cursor = System.Windows.Forms.Cursors.Default
        Lg_BS_T.Location = New System.Drawing.Point(6, 312)
        Lg_BS_T.Name = "Lg_BS_T"
        Lg_BS_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Lg_BS_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Lg_BS_T.Size = New System.Drawing.Size(281, 18)
        Lg_BS_T.TabIndex = 103
        Lg_BS_T.Text = "Lg_BS_T"
        Lg_BS_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'G1_M3
        '
        G1_M3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        G1_M3.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        G1_M3.BackgroundImage = My.Resources.Resources.mnuTsHil
        G1_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        G1_M3.Cursor = System.Windows.Forms.Cursors.Hand
        G1_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        G1_M3.ForeColor = System.Drawing.SystemColors.ControlText
        G1_M3.Location = New System.Drawing.Point(271, 411)
        G1_M3.Margin = New System.Windows.Forms.Padding(0)
        G1_M3.Name = "G1_M3"
        G1_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        G1_M3.Size = New System.Drawing.Size(16, 17)
        G1_M3.TabIndex = 100
        G1_M3.TabStop = False
        G1_M3.UseVisualStyleBackColor = False
        '
        'G1_M2
        '
        G1_M2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        G1_M2.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        G1_M2.BackgroundImage = My.Resources.Resources.mnuTsHil
        G1_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        G1_M2.Cursor = System.Windows.Forms.Cursors.Hand
        G1_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        G1_M2.ForeColor = System.Drawing.SystemColors.ControlText
        G1_M2.Location = New System.Drawing.Point(271, 391)
        G1_M2.Margin = New System.Windows.Forms.Padding(0)
        G1_M2.Name = "G1_M2"
        G1_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        G1_M2.Size = New System.Drawing.Size(16, 17)
        G1_M2.TabIndex = 99
        G1_M2.TabStop = False
        G1_M2.UseVisualStyleBackColor = False
        '
        'aGG
        '
        aGG.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        aGG.BorderStyle = System.Windows.Forms.BorderStyle.None
        aGG.Cursor = System.Windows.Forms.Cursors.Hand
        aGG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        aGG.Location = New System.Drawing.Point(120, 433)
        aGG.Margin = New System.Windows.Forms.Padding(0)
        aGG.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        aGG.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        aGG.Name = "aGG"
        aGG.Size = New System.Drawing.Size(134, 16)
        aGG.TabIndex = 96
        aGG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        aGG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'aGG_T
        '
        aGG_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        aGG_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        aGG_T.Cursor = System.Windows.Forms.Cursors.Default
        aGG_T.Enabled = False
        aGG_T.Location = New System.Drawing.Point(6, 432)
        aGG_T.Name = "aGG_T"
        aGG_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        aGG_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        aGG_T.Size = New System.Drawing.Size(281, 18)
        aGG_T.TabIndex = 98
        aGG_T.Text = "aGG_T"
        aGG_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GA
        '
        GA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GA.Controls.Add(GA0)
        GA.Controls.Add(GA2)
        GA.Controls.Add(GA1)
        GA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GA.Location = New System.Drawing.Point(6, 338)
        GA.Name = "GA"
        GA.Size = New System.Drawing.Size(281, 47)
        GA.TabIndex = 95
        GA.TabStop = False
        GA.Text = "GA"
        '
        'GA0
        '
        GA0.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        GA0.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        GA0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GA0.Cursor = System.Windows.Forms.Cursors.Hand
        GA0.FlatAppearance.BorderSize = 0
        GA0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GA0.Location = New System.Drawing.Point(4, 18)
        GA0.Margin = New System.Windows.Forms.Padding(0)
        GA0.Name = "GA0"
        GA0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        GA0.Size = New System.Drawing.Size(80, 18)
        GA0.TabIndex = 92
        GA0.Text = "GA0"
        GA0.UseVisualStyleBackColor = False
        '
        'GA2
        '
        GA2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        GA2.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        GA2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GA2.Cursor = System.Windows.Forms.Cursors.Hand
        GA2.FlatAppearance.BorderSize = 0
        GA2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GA2.Location = New System.Drawing.Point(196, 18)
        GA2.Margin = New System.Windows.Forms.Padding(0)
        GA2.Name = "GA2"
        GA2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        GA2.Size = New System.Drawing.Size(80, 18)
        GA2.TabIndex = 94
        GA2.Text = "GA2"
        GA2.UseVisualStyleBackColor = False
        '
        'GA1
        '
        GA1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        GA1.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        GA1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GA1.Cursor = System.Windows.Forms.Cursors.Hand
        GA1.FlatAppearance.BorderSize = 0
        GA1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GA1.Location = New System.Drawing.Point(100, 18)
        GA1.Margin = New System.Windows.Forms.Padding(0)
        GA1.Name = "GA1"
        GA1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        GA1.Size = New System.Drawing.Size(80, 18)
        GA1.TabIndex = 93
        GA1.Text = "GA1"
        GA1.UseVisualStyleBackColor = False
        '
        'LGe
        '
        LGe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LGe.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        LGe.Cursor = System.Windows.Forms.Cursors.Hand
        LGe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        LGe.Location = New System.Drawing.Point(6, 453)
        LGe.Margin = New System.Windows.Forms.Padding(1)
        LGe.Name = "LGe"
        LGe.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        LGe.RightToLeft = System.Windows.Forms.RightToLeft.No
        LGe.Size = New System.Drawing.Size(281, 18)
        LGe.TabIndex = 91
        LGe.TabStop = False
        LGe.Text = "LGe"
        LGe.UseVisualStyleBackColor = False
        '
        'F2
        '
        F2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        F2.Cursor = System.Windows.Forms.Cursors.Hand
        F2.DecimalPlaces = 1
        F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        F2.Location = New System.Drawing.Point(120, 411)
        F2.Margin = New System.Windows.Forms.Padding(0)
        F2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        F2.Name = "F2"
        F2.Size = New System.Drawing.Size(134, 16)
        F2.TabIndex = 87
        F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'F2_T
        '
        F2_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        F2_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        F2_T.Cursor = System.Windows.Forms.Cursors.Default
        F2_T.Location = New System.Drawing.Point(6, 410)
        F2_T.Name = "F2_T"
        F2_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        F2_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        F2_T.Size = New System.Drawing.Size(280, 18)
        F2_T.TabIndex = 88
        F2_T.Text = "F2  x45°"
        F2_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F1
        '
        F1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        F1.Cursor = System.Windows.Forms.Cursors.Hand
        F1.DecimalPlaces = 1
        F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        F1.Location = New System.Drawing.Point(120, 391)
        F1.Margin = New System.Windows.Forms.Padding(0)
        F1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        F1.Name = "F1"
        F1.Size = New System.Drawing.Size(134, 16)
        F1.TabIndex = 85
        F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'F1_T
        '
        F1_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        F1_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        F1_T.Cursor = System.Windows.Forms.Cursors.Default
        F1_T.Location = New System.Drawing.Point(6, 390)
        F1_T.Name = "F1_T"
        F1_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        F1_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        F1_T.Size = New System.Drawing.Size(279, 18)
        F1_T.TabIndex = 86
        F1_T.Text = "F1  x45°"
        F1_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        F1_T.UseCompatibleTextRendering = True
        '
        'L1
        '
        L1.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        L1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        L1.Cursor = System.Windows.Forms.Cursors.Hand
        L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        L1.FullRowSelect = True
        L1.HideSelection = False
        L1.HotTracking = True
        L1.Indent = 5
        L1.ItemHeight = 100
        L1.LineColor = System.Drawing.Color.Silver
        L1.Location = New System.Drawing.Point(0, 0)
        L1.Margin = New System.Windows.Forms.Padding(0)
        L1.Name = "L1"
        L1.ShowLines = False
        L1.ShowPlusMinus = False
        L1.ShowRootLines = False
        L1.Size = New System.Drawing.Size(293, 238)
        L1.TabIndex = 81
        '
        'G1_M1
        '
        G1_M1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        G1_M1.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        G1_M1.BackgroundImage = My.Resources.Resources.mnuTsHil
        G1_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        G1_M1.Cursor = System.Windows.Forms.Cursors.Hand
        G1_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        G1_M1.ForeColor = System.Drawing.SystemColors.ControlText
        G1_M1.Location = New System.Drawing.Point(270, 266)
        G1_M1.Margin = New System.Windows.Forms.Padding(0)
        G1_M1.Name = "G1_M1"
        G1_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        G1_M1.Size = New System.Drawing.Size(16, 17)
        G1_M1.TabIndex = 60
        G1_M1.TabStop = False
        G1_M1.UseVisualStyleBackColor = False
        '
        'Lg
        '
        Lg.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Lg.DecimalPlaces = 2
        Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Lg.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Lg.Location = New System.Drawing.Point(120, 266)
        Lg.Margin = New System.Windows.Forms.Padding(0)
        Lg.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Lg.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Lg.Name = "Lg"
        Lg.Size = New System.Drawing.Size(134, 16)
        Lg.TabIndex = 58
        Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Lg.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Ha
        '
        Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Ha.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Ha.Location = New System.Drawing.Point(6, 473)
        Ha.Margin = New System.Windows.Forms.Padding(1)
        Ha.Name = "Ha"
        Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ha.Size = New System.Drawing.Size(281, 18)
        Ha.TabIndex = 78
        Ha.TabStop = False
        Ha.Text = "Ha"
        Ha.UseVisualStyleBackColor = False
        '
        'Lg_T
        '
        Lg_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Lg_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Lg_T.Cursor = System.Windows.Forms.Cursors.Default
        Lg_T.Location = New System.Drawing.Point(6, 265)
        Lg_T.Name = "Lg_T"
        Lg_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Lg_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Lg_T.Size = New System.Drawing.Size(281, 18)
        Lg_T.TabIndex = 62
        Lg_T.Text = "Lg_T"
        Lg_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ma
        '
        Ma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Ma.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        Ma.Cursor = System.Windows.Forms.Cursors.Hand
        Ma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Ma.Location = New System.Drawing.Point(6, 495)
        Ma.Margin = New System.Windows.Forms.Padding(1)
        Ma.Name = "Ma"
        Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ma.Size = New System.Drawing.Size(281, 18)
        Ma.TabIndex = 77
        Ma.TabStop = False
        Ma.Text = "Ma"
        Ma.UseVisualStyleBackColor = False
        '
        'L2
        '
        L2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        L2.BackColor = System.Drawing.SystemColors.Window
        L2.Cursor = System.Windows.Forms.Cursors.Hand
        L2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        L2.DropDownWidth = 148
        L2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        L2.Location = New System.Drawing.Point(120, 241)
        L2.MaxDropDownItems = 20
        L2.Name = "L2"
        L2.RightToLeft = System.Windows.Forms.RightToLeft.No
        L2.Size = New System.Drawing.Size(99, 21)
        L2.TabIndex = 51
        '
        'L2_T
        '
        L2_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        L2_T.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        L2_T.Cursor = System.Windows.Forms.Cursors.Default
        L2_T.Location = New System.Drawing.Point(6, 241)
        L2_T.Name = "L2_T"
        L2_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        L2_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        L2_T.Size = New System.Drawing.Size(281, 21)
        L2_T.TabIndex = 52
        L2_T.Text = "L2_T"
        L2_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoBild
        '
        InfoBild.BackColor = System.Drawing.Color.White
        InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        InfoBild.Location = New System.Drawing.Point(0, 0)
        InfoBild.Margin = New System.Windows.Forms.Padding(0)
        InfoBild.Name = "InfoBild"
        InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        InfoBild.Size = New System.Drawing.Size(651, 424)
        InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        InfoBild.TabIndex = 17
        InfoBild.TabStop = False
        '
        'PanelOp
        '
        PanelOp.BackColor = System.Drawing.Color.FromArgb(CByte(240), CByte(240), CByte(240))
        PanelOp.Controls.Add(KorrekturMaß)
        PanelOp.Controls.Add(KorrekturMaßT)
        PanelOp.Controls.Add(TolInfo)
        PanelOp.Controls.Add(De)
        PanelOp.Controls.Add(DezAnzeigeT)
        PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelOp.Location = New System.Drawing.Point(0, 424)
        PanelOp.Name = "PanelOp"
        PanelOp.Size = New System.Drawing.Size(651, 97)
        PanelOp.TabIndex = 48
        '
        'KorrekturMaß
        '
        KorrekturMaß.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        KorrekturMaß.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        KorrekturMaß.BorderStyle = System.Windows.Forms.BorderStyle.None
        KorrekturMaß.Cursor = System.Windows.Forms.Cursors.Hand
        KorrekturMaß.DecimalPlaces = 5
        KorrekturMaß.Enabled = False
        KorrekturMaß.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        KorrekturMaß.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        KorrekturMaß.Location = New System.Drawing.Point(86, 8)
        KorrekturMaß.Margin = New System.Windows.Forms.Padding(0)
        KorrekturMaß.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        KorrekturMaß.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        KorrekturMaß.Name = "KorrekturMaß"
        KorrekturMaß.Size = New System.Drawing.Size(83, 16)
        KorrekturMaß.TabIndex = 59
        KorrekturMaß.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KorrekturMaßT
        '
        KorrekturMaßT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        KorrekturMaßT.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        KorrekturMaßT.Enabled = False
        KorrekturMaßT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        KorrekturMaßT.Font = New System.Drawing.Font("Consolas", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        KorrekturMaßT.Location = New System.Drawing.Point(7, 8)
        KorrekturMaßT.Name = "KorrekturMaßT"
        KorrekturMaßT.Size = New System.Drawing.Size(165, 16)
        KorrekturMaßT.TabIndex = 49
        KorrekturMaßT.Text = "IstmaßT"
        '
        'TolInfo
        '
        TolInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TolInfo.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        TolInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        TolInfo.Font = New System.Drawing.Font("Consolas", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TolInfo.Location = New System.Drawing.Point(6, 28)
        TolInfo.Name = "TolInfo"
        TolInfo.Size = New System.Drawing.Size(638, 40)
        TolInfo.TabIndex = 48
        TolInfo.Text = "TolInfo"
        '
        'De
        '
        De.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        De.BorderStyle = System.Windows.Forms.BorderStyle.None
        De.Cursor = System.Windows.Forms.Cursors.Hand
        De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        De.Location = New System.Drawing.Point(612, 75)
        De.Margin = New System.Windows.Forms.Padding(0)
        De.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        De.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        De.Name = "De"
        De.Size = New System.Drawing.Size(32, 16)
        De.TabIndex = 47
        De.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        De.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DezAnzeigeT
        '
        DezAnzeigeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DezAnzeigeT.BackColor = System.Drawing.Color.FromArgb(CByte(230), CByte(230), CByte(230))
        DezAnzeigeT.Cursor = System.Windows.Forms.Cursors.Default
        DezAnzeigeT.Location = New System.Drawing.Point(6, 75)
        DezAnzeigeT.Name = "DezAnzeigeT"
        DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        DezAnzeigeT.Size = New System.Drawing.Size(639, 16)
        DezAnzeigeT.TabIndex = 46
        DezAnzeigeT.Text = "D1"
        DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        mnuTS.AutoSize = False
        mnuTS.BackColor = System.Drawing.Color.FromArgb(CByte(240), CByte(240), CByte(240))
        mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {mnuTsAus, mnuTsHilf, mnuTsMin, mnuTsFix, mnuTsErw, mnuTsOK0, mnuTsOK1, mnuTsOk2, mnuStVideo})
        mnuTS.Location = New System.Drawing.Point(1, 522)
        mnuTS.Name = "mnuTS"
        mnuTS.Padding = New System.Windows.Forms.Padding(2)
        mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        mnuTS.Size = New System.Drawing.Size(947, 42)
        mnuTS.TabIndex = 78
        '
        'mnuTsAus
        '
        mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        mnuTsAus.Name = "mnuTsAus"
        mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        mnuTsHilf.Name = "mnuTsHilf"
        mnuTsHilf.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsMin
        '
        mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsMin.Image = CType(resources.GetObject("mnuTsMin.Image"), System.Drawing.Image)
        mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        mnuTsMin.Name = "mnuTsMin"
        mnuTsMin.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsFix
        '
        mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        mnuTsFix.CheckOnClick = True
        mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsFix.Image = CType(resources.GetObject("mnuTsFix.Image"), System.Drawing.Image)
        mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        mnuTsFix.Name = "mnuTsFix"
        mnuTsFix.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsErw
        '
        mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        mnuTsErw.CheckOnClick = True
        mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsErw.Image = CType(resources.GetObject("mnuTsErw.Image"), System.Drawing.Image)
        mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        mnuTsErw.Name = "mnuTsErw"
        mnuTsErw.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsOK0
        '
        mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        mnuTsOK0.Name = "mnuTsOK0"
        mnuTsOK0.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsOK1
        '
        mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsOK1.Image = My.Resources.Resources.mnuTsOK1
        mnuTsOK1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        mnuTsOK1.Name = "mnuTsOK1"
        mnuTsOK1.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsOk2
        '
        mnuTsOk2.BackColor = System.Drawing.Color.FromArgb(CByte(240), CByte(240), CByte(240))
        mnuTsOk2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuTsOk2.Image = My.Resources.Resources.mnuTsOK2
        mnuTsOk2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        mnuTsOk2.ImageTransparentColor = System.Drawing.Color.White
        mnuTsOk2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        mnuTsOk2.Name = "mnuTsOk2"
        mnuTsOk2.Size = New System.Drawing.Size(36, 38)
        '
        'mnuStVideo
        '
        mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        mnuStVideo.Image = My.Resources.Resources.mnuStVideo
        mnuStVideo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        mnuStVideo.ImageTransparentColor = System.Drawing.Color.White
        mnuStVideo.Margin = New System.Windows.Forms.Padding(0)
        mnuStVideo.Name = "mnuStVideo"
        mnuStVideo.Size = New System.Drawing.Size(52, 38)
        '
        'TT
        '
        TT.IsBalloon = True
        TT.ShowAlways = True
        TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        TT.ToolTipTitle = "Info"
        '
        'ImageListGewindeEcht
        '
        ImageListGewindeEcht.ImageStream = CType(resources.GetObject("ImageListGewindeEcht.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageListGewindeEcht.TransparentColor = System.Drawing.Color.Transparent
        ImageListGewindeEcht.Images.SetKeyName(0, "01_Echtgewinde.gif")
        ImageListGewindeEcht.Images.SetKeyName(1, "02_Echtgewinde.gif")
        ImageListGewindeEcht.Images.SetKeyName(2, "03_Echtgewinde.gif")
        ImageListGewindeEcht.Images.SetKeyName(3, "04_Echtgewinde.gif")
        ImageListGewindeEcht.Images.SetKeyName(4, "05_Echtgewinde.gif")
        '
        'Panel4
        '
        Panel4.BackColor = System.Drawing.Color.FromArgb(CByte(150), CByte(150), CByte(150))
        Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel4.Location = New System.Drawing.Point(1, 519)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(947, 3)
        Panel4.TabIndex = 84
        '
        'ESC
        '
        ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ESC.Location = New System.Drawing.Point(0, 0)
        ESC.Name = "ESC"
        ESC.Size = New System.Drawing.Size(0, 0)
        ESC.TabIndex = 153
        ESC.Text = "ESC"
        ESC.UseVisualStyleBackColor = True
        '
        'GewindeEcht3D
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.Color.FromArgb(CByte(240), CByte(240), CByte(240))
        CancelButton = ESC
        ClientSize = New System.Drawing.Size(949, 565)
        Controls.Add(ESC)
        Controls.Add(Panel4)
        Controls.Add(SC1)
        Controls.Add(mnuTS)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        HelpButton = True
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "GewindeEcht3D"
        Padding = New System.Windows.Forms.Padding(1)
        Text = "GewindeEcht3D"
        SC1.Panel1.ResumeLayout(False)
        SC1.Panel2.ResumeLayout(False)
        CType(SC1, System.ComponentModel.ISupportInitialize).EndInit()
        SC1.ResumeLayout(False)
        CType(Lg_BG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Lg_BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(aGG, System.ComponentModel.ISupportInitialize).EndInit()
        GA.ResumeLayout(False)
        CType(F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        PanelOp.ResumeLayout(False)
        CType(KorrekturMaß, System.ComponentModel.ISupportInitialize).EndInit()
        CType(De, System.ComponentModel.ISupportInitialize).EndInit()
        mnuTS.ResumeLayout(False)
        mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As SplitContainer
    Public WithEvents Ha As CheckBox
    Public WithEvents Ma As CheckBox
    Friend WithEvents De As NumericUpDown
    Public WithEvents DezAnzeigeT As Label
    Public WithEvents InfoBild As PictureBox
    Public WithEvents G1_M1 As Button
    Friend WithEvents Lg As NumericUpDown
    Public WithEvents Lg_T As Label
    Public WithEvents L2 As ComboBox
    Public WithEvents L2_T As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents TT As ToolTip
    Friend WithEvents PanelOp As Panel
    Friend WithEvents L1 As TreeView
    Friend WithEvents F2 As NumericUpDown
    Public WithEvents F2_T As Label
    Friend WithEvents F1 As NumericUpDown
    Public WithEvents F1_T As Label
    Public WithEvents LGe As CheckBox
    Friend WithEvents ImageListGewindeEcht As ImageList
    Public WithEvents GA2 As RadioButton
    Public WithEvents GA1 As RadioButton
    Public WithEvents GA0 As RadioButton
    Friend WithEvents GA As GroupBox
    Friend WithEvents aGG As NumericUpDown
    Public WithEvents aGG_T As Label
    Public WithEvents G1_M3 As Button
    Public WithEvents G1_M2 As Button
    Public WithEvents Lg_BG_M As Button
    Friend WithEvents Lg_BG As NumericUpDown
    Public WithEvents Lg_BG_T As Label
    Public WithEvents Lg_BS_M As Button
    Friend WithEvents Lg_BS As NumericUpDown
    Public WithEvents Lg_BS_T As Label
    Public WithEvents L3 As ComboBox
    Friend WithEvents TolInfo As Label
    Friend WithEvents KorrekturMaß As NumericUpDown
    Friend WithEvents KorrekturMaßT As Label
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
